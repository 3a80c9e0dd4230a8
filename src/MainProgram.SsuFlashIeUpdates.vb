Partial Module MainProgram

    ''' <summary>
    ''' Rebuilds SSU_Updates on every call. Slot 0 gets the placeholder 1, the numbers go in slots 1
    ''' to 18, and NumberOfSSU_updates ends at 18.
    ''' </summary>
    Public Sub Get_SSU_Updates()
        ' Resetting the count to 0 makes a repeat call overwrite the previous list instead of
        ' appending to it. Every Get_ sub below starts the same way.
        NumberOfSSU_updates = 0

        ' Slot 0 holds 1 in every list and is left out of the sort, so real entries always start
        ' at index 1.
        SSU_Updates(NumberOfSSU_updates) = 1
        ' With the count at 1 here, each later write lands one slot past the previous one.
        ' Eighteen numbers follow, so SSU_Updates needs at least 19 slots (0 to 18). A shorter
        ' array makes one of the writes below throw IndexOutOfRangeException, and the sort is
        ' never reached.
        NumberOfSSU_updates = NumberOfSSU_updates + 1

        'For W6_2_SSU_Updates()
        SSU_Updates(NumberOfSSU_updates) = 2904440
        ' Each entry takes the same two steps: write at the current count, then advance it.
        ' Between entries the count therefore names the next free slot. Here 2904440 has just gone
        ' into slot 1, and the count moves to 2 for 2919442.
        NumberOfSSU_updates = NumberOfSSU_updates + 1
        SSU_Updates(NumberOfSSU_updates) = 2919442
        NumberOfSSU_updates = NumberOfSSU_updates + 1
        SSU_Updates(NumberOfSSU_updates) = 2969339
        NumberOfSSU_updates = NumberOfSSU_updates + 1
        SSU_Updates(NumberOfSSU_updates) = 2975061
        NumberOfSSU_updates = NumberOfSSU_updates + 1
        SSU_Updates(NumberOfSSU_updates) = 2989647
        NumberOfSSU_updates = NumberOfSSU_updates + 1
        SSU_Updates(NumberOfSSU_updates) = 3012199
        NumberOfSSU_updates = NumberOfSSU_updates + 1
        SSU_Updates(NumberOfSSU_updates) = 3021910
        NumberOfSSU_updates = NumberOfSSU_updates + 1
        SSU_Updates(NumberOfSSU_updates) = 3173424
        ' The eight numbers of the first group now fill slots 1 to 8, and the count is 9, which is
        ' where the next group's first number goes. Group labels neither reset nor offset the
        ' count.
        NumberOfSSU_updates = NumberOfSSU_updates + 1

        'For W8_0_SSU_Updates()
        SSU_Updates(NumberOfSSU_updates) = 4504418
        ' 4504418 went into slot 9, so this group of seven fills slots 9 to 15. Every SSU number
        ' is written in ascending order, from 2904440 up to 5014025, so the final sort leaves each
        ' one in the slot it was written to.
        NumberOfSSU_updates = NumberOfSSU_updates + 1
        SSU_Updates(NumberOfSSU_updates) = 4512938
        NumberOfSSU_updates = NumberOfSSU_updates + 1
        SSU_Updates(NumberOfSSU_updates) = 4521864
        NumberOfSSU_updates = NumberOfSSU_updates + 1
        SSU_Updates(NumberOfSSU_updates) = 4524445
        NumberOfSSU_updates = NumberOfSSU_updates + 1
        SSU_Updates(NumberOfSSU_updates) = 4540725
        NumberOfSSU_updates = NumberOfSSU_updates + 1
        SSU_Updates(NumberOfSSU_updates) = 4562253
        NumberOfSSU_updates = NumberOfSSU_updates + 1
        SSU_Updates(NumberOfSSU_updates) = 4566425
        ' The count leaves this group at 16, the slot that receives 5001403.
        NumberOfSSU_updates = NumberOfSSU_updates + 1

        'For W8_1_SSU_Updates()
        SSU_Updates(NumberOfSSU_updates) = 5001403
        ' 5001403 sits in slot 16 and 5012672 in slot 17. The count reaches 18 here and is not
        ' advanced again, so the last number takes slot 18 and the count equals the number of real
        ' entries.
        NumberOfSSU_updates = NumberOfSSU_updates + 1
        SSU_Updates(NumberOfSSU_updates) = 5012672
        NumberOfSSU_updates = NumberOfSSU_updates + 1
        ' No increment follows the last entry, so the count ends equal to its index. To append,
        ' first add an increment line after this assignment, then the new assignment. A new
        ' assignment added without the increment overwrites 5014025.
        SSU_Updates(NumberOfSSU_updates) = 5014025

        ' Sorts the range starting at index 1 with length count, which covers slots 1 to count,
        ' here 1 to 18. Starting at 0 with the same length would pull the placeholder into the
        ' sort and leave slot 18 unsorted.
        Array.Sort(SSU_Updates, 1, NumberOfSSU_updates)
    End Sub

    ''' <summary>
    ''' Same layout as the SSU list: placeholder 1 in slot 0, numbers from slot 1, and the count
    ''' left equal to the index of the last number.
    ''' </summary>
    Public Sub Get_Flash_Updates()
        ' Flash_Updates receives 91 numbers after the placeholder, so it needs at least 92 slots
        ' (0 to 91). Setting the count to 0 before any write puts the placeholder in slot 0 even
        ' when an earlier call left the count at 91.
        NumberOfFlash_updates = 0
        Flash_Updates(NumberOfFlash_updates) = 1
        ' From here the count equals the slot about to be written, so the first number, 2880289,
        ' goes into slot 1.
        NumberOfFlash_updates = NumberOfFlash_updates + 1

        Flash_Updates(NumberOfFlash_updates) = 2880289
        ' Apart from two adjacent pairs near the end of this list, no Flash number is smaller than
        ' the one written before it. The final sort therefore moves only those four values, and
        ' every other entry keeps the slot it is written to.
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 2886439
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 2889543
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 2898108
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 2907997
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 2916626
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 2929825
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 2934802
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 2938527
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 2942844
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 2957151
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 2961887
        ' 2961887 has just gone into slot 12, and the count moves to 13 for 2966072. Each value's
        ' slot is one more than the number of values written before it in this sub, not counting
        ' the placeholder.
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 2966072
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 2974008
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 2982794
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 2987114
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 2999249
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3001237
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3004150
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3008925
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3018943
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3021953
        ' 3021953 is in slot 22 at this point, and the count moves to 23.
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3024663
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3033408
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3035034
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3044132
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3049508
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3061904
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3065820
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3065823
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3074219
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3079777
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3087040
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3087916
        ' The first run ends here with its 34th number in slot 34, and the count becomes 35.
        NumberOfFlash_updates = NumberOfFlash_updates + 1

        ' Writing continues at slot 35 from the count carried over. The blank line above marks no
        ' boundary, because only the count decides where a value is stored.
        Flash_Updates(NumberOfFlash_updates) = 3087916
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3089023
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3099406
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3103688
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3105216
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3119147
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3132372
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3133431
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3135782
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3144756
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3154132
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3157993
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3163207
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3167685
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3174060
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3188128
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3194343
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3201860
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3202790
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3209498
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 3214628
        ' After 3214628 in slot 55, the count becomes 56, the slot that takes 4010250 at the start
        ' of the next labelled group.
        NumberOfFlash_updates = NumberOfFlash_updates + 1

        'For W8_0_Flash_Updates()
        Flash_Updates(NumberOfFlash_updates) = 4010250
        ' This group of 19 numbers fills slots 56 to 74. The values jump from 4103729 to 4287903
        ' and 4338832, but the size of a gap between values has no effect on storage: each value
        ' still goes into the next slot.
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4014329
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4018483
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4020821
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4022730
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4025376
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4034662
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4038806
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4048951
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4049179
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4051613
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4053577
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4056887
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4074595
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4088785
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4093110
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4103729
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4287903
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4338832
        ' The count leaves this group at 75, where 4343902 is written next.
        NumberOfFlash_updates = NumberOfFlash_updates + 1

        'For W8_1_Flash_Updates()
        Flash_Updates(NumberOfFlash_updates) = 4343902
        ' This last group holds 17 numbers in slots 75 to 91.
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4457146
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4462930
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4467694
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4477029
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        ' 4471331 follows the larger 4477029. The final sort puts them in order, so entries can be
        ' added here in any order.
        Flash_Updates(NumberOfFlash_updates) = 4471331
        ' Sort trace for the pair above: 4477029 sits in slot 79 and 4471331 in slot 80. No other
        ' Flash number lies between them, so after Array.Sort they simply trade slots and 4471331
        ' ends in slot 79.
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4480979
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4487038
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4489907
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4493478
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4497932
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4503308
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4516115
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4537759
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4561600
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        Flash_Updates(NumberOfFlash_updates) = 4580325
        ' 4580325 has just gone into slot 90. The count becomes 91, which is both the slot for the
        ' final value and, because nothing follows it, the length handed to the sort.
        NumberOfFlash_updates = NumberOfFlash_updates + 1
        ' This is the last Flash entry and has no increment after it. Appending needs one added
        ' first, or the new value replaces 4577586.
        Flash_Updates(NumberOfFlash_updates) = 4577586

        ' Puts slots 1 to NumberOfFlash_updates in ascending order, so 4577586 ends up ahead of
        ' 4580325.
        Array.Sort(Flash_Updates, 1, NumberOfFlash_updates)
    End Sub

    ''' <summary>
    ''' The group labels below are only markers. The final sort means neither the order of the
    ''' groups nor the order inside them affects the result.
    ''' </summary>
    Public Sub Get_IE11_Updates()
        ' IE11_Updates receives 126 numbers after the placeholder, so it needs at least 127 slots
        ' (0 to 126). Resetting the count first keeps a repeat call from carrying on past slot
        ' 126.
        NumberOfIE11_updates = 0
        IE11_Updates(NumberOfIE11_updates) = 1
        ' With the count at 1, the ten unlabelled numbers that follow fill slots 1 to 10.
        NumberOfIE11_updates = NumberOfIE11_updates + 1

        IE11_Updates(NumberOfIE11_updates) = 2884101
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 2898742
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        ' 2888505 follows the larger 2898742. This is harmless because of the sort at the end.
        IE11_Updates(NumberOfIE11_updates) = 2888505
        ' Sort trace for the pair above: 2898742 is in slot 2 and 2888505 in slot 3. No other IE11
        ' number lies between them, so 2884101 stays in slot 1, 2888505 moves to slot 2 and
        ' 2898742 moves to slot 3.
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 2898785
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 2901549
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 2909210
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 2909921
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 2925418
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 2936068
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 2956283
        ' The count is now 11, so 2953522 goes into slot 11. That value is smaller than 2956283 in
        ' slot 10, so after the sort the numbers under one label no longer form a single block.
        NumberOfIE11_updates = NumberOfIE11_updates + 1

        'W61_IE9_updates
        IE11_Updates(NumberOfIE11_updates) = 2953522
        ' This group fills slots 11 to 15. Its last value, 2957689 in slot 15, is smaller than the
        ' three written just before it, so the sort moves it ahead of them.
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 2961851
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 2964358
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 2964444
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 2957689
        ' The count is 16 here, and the next label's three numbers take slots 16 to 18.
        NumberOfIE11_updates = NumberOfIE11_updates + 1

        'W61_IE10_updates
        IE11_Updates(NumberOfIE11_updates) = 2962872
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 2963950
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 2963952
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        'WB2_IE10_updates
        IE11_Updates(NumberOfIE11_updates) = 2976627
        ' In this stretch the labels switch between two names several times. Each switch is only a
        ' comment, and the count runs on without a break from slot 19 to slot 23.
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 2991509
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        'W61_IE10_updates
        IE11_Updates(NumberOfIE11_updates) = 2977629
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        'WB2_IE10_updates
        IE11_Updates(NumberOfIE11_updates) = 2990999
        NumberOfIE11_updates = NumberOfIE11_updates + 1

        'W61_IE10_updates
        IE11_Updates(NumberOfIE11_updates) = 2987107
        ' After the sort, slots 19 to 23 hold 2976627, 2977629, 2987107, 2990999 and 2991509.
        ' Every number in slots 1 to 18 is smaller and every later one is larger, so these five
        ' are ordered only among themselves.
        NumberOfIE11_updates = NumberOfIE11_updates + 1

        'MBS1_IE10_Updates()
        IE11_Updates(NumberOfIE11_updates) = 3003057
        ' The three numbers under this label fill slots 24 to 26.
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3008923
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3025390
        NumberOfIE11_updates = NumberOfIE11_updates + 1

        'W61_IE11_Updates
        IE11_Updates(NumberOfIE11_updates) = 3021952
        ' 3025390 in slot 26 is larger than 3021952 in slot 27, and no other IE11 number lies
        ' between them, so the sort swaps the two.
        NumberOfIE11_updates = NumberOfIE11_updates + 1

        'W61_IE11_Updates
        IE11_Updates(NumberOfIE11_updates) = 3034196
        ' This group holds 33 numbers in slots 28 to 60, the longest run under one label. Several
        ' are written out of order, for example 3036197 in slot 29 ahead of 3032359 in slot 30.
        ' The single sort at the end orders all of them.
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3036197
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3032359
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3038314
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3049563
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3064921
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3058515
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3065008
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3065822
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3074886
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3075516
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3072449
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3078071
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3082849
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3087985
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3087038
        ' 3087985 in slot 42 and 3087038 in slot 43 are another reversed pair. Nothing else in the
        ' list lies between them, so the sort swaps them.
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3093983
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3100773
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3110711
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3119070
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3104002
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3119137
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3125446
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3124275
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3134814
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3141092
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3139929
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3148198
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3154070
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3160005
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3170106
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3175443
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3185319
        ' 3185319 has gone into slot 60, and the count becomes 61 for the next group.
        NumberOfIE11_updates = NumberOfIE11_updates + 1

        'W81_IE11_Updates()
        IE11_Updates(NumberOfIE11_updates) = 3200006
        ' This group fills slots 61 to 83. It opens with 3200006, 3199375 and 3192665 in falling
        ' order. All three are larger than 3185319 in slot 60 and smaller than 3210694 in slot 64,
        ' so the sort only reverses them within slots 61 to 63.
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3199375
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3192665
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 3210694
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4012204
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4014661
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4016446
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4021558
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4025252
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4032782
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4034733
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4036586
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4040685
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4047206
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4056568
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4074736
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4089187
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4092946
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4052978
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4018271
        ' 4052978 sits in slot 79 and 4018271 in slot 80, and both are smaller than some numbers
        ' written earlier in this group. 4018271 falls between 4016446 and 4021558, so the sort
        ' moves it down among them.
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4103768
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4230450
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4339093
        ' 4339093 sits in slot 83, and the count moves to 84.
        NumberOfIE11_updates = NumberOfIE11_updates + 1

        'W81_IE11_Updates()
        IE11_Updates(NumberOfIE11_updates) = 4343205
        ' This run has the same label as the group above, but it is a separate block of seven that
        ' carries on at slot 84 and ends at slot 90.
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4457426
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4463376
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4462949
        ' 4463376 in slot 86 and 4462949 in slot 87 are reversed. Nothing lies between them, so
        ' the sort swaps them.
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4466536
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4470199
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4483187
        ' 4483187 is in slot 90. The next label's first value, 4480965, goes into slot 91 and is
        ' smaller, so the sort moves it ahead of 4483187.
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        'W8_0_IE11_Updates()
        IE11_Updates(NumberOfIE11_updates) = 4480965
        ' This group of 19 fills slots 91 to 109.
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4486474
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4491113
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4489873
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4493435
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4498206
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4505050
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4503259
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4508646
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4507434
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4510979
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4511872
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4516046
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4522007
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4524135
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4519974
        ' 4524135 in slot 105 and 4519974 in slot 106 come after 4522007 in slot 104. With 4516046
        ' below them and 4525106 above, the sort rewrites slots 104 to 106 as 4519974, 4522007 and
        ' 4524135.
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4525106
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4530677
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4534251
        ' 4534251 is in slot 109, and the count becomes 110.
        NumberOfIE11_updates = NumberOfIE11_updates + 1

        'W8_0_IE11_Updates & W8_1_IE11_Updates()
        IE11_Updates(NumberOfIE11_updates) = 4537767
        ' These nine numbers take slots 110 to 118. They are written in ascending order, every
        ' earlier number is smaller and every later one is larger, so the sort leaves them in
        ' place.
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4540671
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4550905
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4556798
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4561603
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4565479
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4571687
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4577010
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 4586768
        ' The count reaches 119, where 5000800 opens the final group.
        NumberOfIE11_updates = NumberOfIE11_updates + 1

        'W81_IE11_Updates()
        IE11_Updates(NumberOfIE11_updates) = 5000800
        ' The final group fills slots 119 to 126. These are the largest IE11 values and are
        ' written in ascending order, so after the sort they still occupy slots 119 to 126
        ' unchanged.
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 5003165
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 5003636
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 5004233
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 5005036
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 5005563
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        IE11_Updates(NumberOfIE11_updates) = 5006671
        ' 5006671 goes into slot 125. The count becomes 126, which the last value uses as its slot
        ' and the sort takes as its length.
        NumberOfIE11_updates = NumberOfIE11_updates + 1
        ' This is the last IE11 entry and has no increment after it. Any new entry needs an
        ' increment inserted before it.
        IE11_Updates(NumberOfIE11_updates) = 5011486

        ' Covers slots 1 to NumberOfIE11_updates and leaves the placeholder in slot 0 where it is.
        Array.Sort(IE11_Updates, 1, NumberOfIE11_updates)
    End Sub

    ''' <summary>
    ''' This list only holds the placeholder. The count stays 0, so the list is empty on every call.
    ''' </summary>
    Public Sub Get_IE12_Updates()
        ' The count serves only as the index for the placeholder and is never raised, so it stays
        ' 0. Slots 1 and above are never written here, so they keep whatever they held before and
        ' lie outside the range that a count of 0 describes.
        NumberOfIE12_updates = 0
        IE12_Updates(NumberOfIE12_updates) = 1
        ' A zero length at index 1 is accepted as long as the array has at least one slot. It
        ' sorts nothing.
        Array.Sort(IE12_Updates, 1, NumberOfIE12_updates)
    End Sub

    ''' <summary>
    ''' Before the edition check, this list holds 26 numbers in slots 1 to 26, and
    ''' NumberOfRSAT_updates is 26.
    ''' </summary>
    Public Sub Get_RSAT_Updates()
        ' The 26 numbers are written before the edition check, so RSAT_Updates needs at least 27
        ' slots (0 to 26), even when the flags later empty the list.
        NumberOfRSAT_updates = 0
        RSAT_Updates(NumberOfRSAT_updates) = 1
        ' The first six numbers, in slots 1 to 6, have no label. 2928120 in slot 4 is smaller than
        ' 2929930 in slot 3, and nothing lies between them, so the two trade places in the sort.
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1

        RSAT_Updates(NumberOfRSAT_updates) = 2693643
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1
        RSAT_Updates(NumberOfRSAT_updates) = 2923122
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1
        RSAT_Updates(NumberOfRSAT_updates) = 2929930
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1
        RSAT_Updates(NumberOfRSAT_updates) = 2928120
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1
        RSAT_Updates(NumberOfRSAT_updates) = 2953557
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1
        RSAT_Updates(NumberOfRSAT_updates) = 2954185
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1

        'W61_RSAT_Updates()
        RSAT_Updates(NumberOfRSAT_updates) = 2961899
        ' This group fills slots 7 to 13. 2961899 in slot 7 is larger than 2938066 and 2957701
        ' written right after it, so when the list is sorted it moves to slot 9.
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1
        RSAT_Updates(NumberOfRSAT_updates) = 2938066
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1
        RSAT_Updates(NumberOfRSAT_updates) = 2957701
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1
        RSAT_Updates(NumberOfRSAT_updates) = 2996883
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1
        RSAT_Updates(NumberOfRSAT_updates) = 3013108
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1
        RSAT_Updates(NumberOfRSAT_updates) = 3047733
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1
        RSAT_Updates(NumberOfRSAT_updates) = 3060682
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1

        'W62_RSAT_Updates()
        RSAT_Updates(NumberOfRSAT_updates) = 3068362
        ' This group takes slots 14 to 17. 3044546 in slot 15 is smaller than 3068362 in slot 14
        ' and than 3047733 and 3060682 from the group above.
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1
        RSAT_Updates(NumberOfRSAT_updates) = 3044546
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1
        RSAT_Updates(NumberOfRSAT_updates) = 3084093
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1
        RSAT_Updates(NumberOfRSAT_updates) = 3092002
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1

        'MBS1_RSAT_Updates()
        RSAT_Updates(NumberOfRSAT_updates) = 3092005
        ' The three numbers under this label take slots 18 to 20. 3084463 in slot 20 ends in slot
        ' 19 after the sort, between 3084093 and 3092002.
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1
        RSAT_Updates(NumberOfRSAT_updates) = 3095113
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1
        RSAT_Updates(NumberOfRSAT_updates) = 3084463
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1

        'W62_RSAT_Updates()
        RSAT_Updates(NumberOfRSAT_updates) = 3134812
        ' 3134812 and 3062567 take slots 21 and 22. 3062567 drops to slot 16 in the sorted order.
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1
        RSAT_Updates(NumberOfRSAT_updates) = 3062567
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1

        'W61_RSAT_Updates()
        RSAT_Updates(NumberOfRSAT_updates) = 3146601
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1

        ' This entry has no label of its own and is stored at slot 24 like any other, because
        ' labels play no part in where a value goes.
        RSAT_Updates(NumberOfRSAT_updates) = 3148812
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1

        'For W81_RSAT_Updates()
        RSAT_Updates(NumberOfRSAT_updates) = 3159706
        ' The count is 26 after this line. When neither flag is set, the sort moves 2962409 from
        ' slot 26 to slot 10, right after 2961899, and moves 3159706 from slot 25 to slot 26 as
        ' the largest value.
        NumberOfRSAT_updates = NumberOfRSAT_updates + 1
        ' This is the last RSAT entry, with no increment after it. It is smaller than most earlier
        ' entries, and the sort moves it to its place.
        RSAT_Updates(NumberOfRSAT_updates) = 2962409

        ' when you see below: RSAT_Updates = 0, remember the first value = 1. Not ZERO.
        If Foundation_is_Server = True Or Foundation_is_PE = True Then
            ' Server and preinstallation editions get an empty list through the count alone. The
            ' 26 numbers stay in slots 1 to 26, so the following sort covers zero slots and leaves
            ' them unsorted. Either flag being True is enough to empty the list.
            NumberOfRSAT_updates = 0
        End If

        'Now sort the array:
        Array.Sort(RSAT_Updates, 1, NumberOfRSAT_updates)
    End Sub

    ''' <summary>
    ''' Holds 13 numbers in slots 1 to 13, with the placeholder in slot 0. NumberOfADLDS_updates is
    ''' 13 unless the server flag clears it.
    ''' </summary>
    Public Sub Get_ADLDS_Updates()
        ' Thirteen numbers are written whatever the server flag says, so ADLDS_Updates needs at
        ' least 14 slots (0 to 13).
        NumberOfADLDS_updates = 0
        ADLDS_Updates(NumberOfADLDS_updates) = 1
        ' The count is now 1, so 2914387 goes into slot 1.
        NumberOfADLDS_updates = NumberOfADLDS_updates + 1

        ADLDS_Updates(NumberOfADLDS_updates) = 2914387
        ' Every ADLDS number is written in ascending order, from 2914387 in slot 1 to 3184471 in
        ' slot 13, so when the list is not emptied the final sort leaves the slots as written.
        NumberOfADLDS_updates = NumberOfADLDS_updates + 1
        ADLDS_Updates(NumberOfADLDS_updates) = 3018775
        NumberOfADLDS_updates = NumberOfADLDS_updates + 1
        ADLDS_Updates(NumberOfADLDS_updates) = 3025087
        NumberOfADLDS_updates = NumberOfADLDS_updates + 1
        ADLDS_Updates(NumberOfADLDS_updates) = 3039095
        NumberOfADLDS_updates = NumberOfADLDS_updates + 1
        ADLDS_Updates(NumberOfADLDS_updates) = 3042816
        NumberOfADLDS_updates = NumberOfADLDS_updates + 1
        ADLDS_Updates(NumberOfADLDS_updates) = 3047646
        NumberOfADLDS_updates = NumberOfADLDS_updates + 1
        ADLDS_Updates(NumberOfADLDS_updates) = 3070083
        NumberOfADLDS_updates = NumberOfADLDS_updates + 1
        ADLDS_Updates(NumberOfADLDS_updates) = 3080777
        NumberOfADLDS_updates = NumberOfADLDS_updates + 1
        ADLDS_Updates(NumberOfADLDS_updates) = 3083038
        NumberOfADLDS_updates = NumberOfADLDS_updates + 1
        ADLDS_Updates(NumberOfADLDS_updates) = 3106637
        NumberOfADLDS_updates = NumberOfADLDS_updates + 1
        ADLDS_Updates(NumberOfADLDS_updates) = 3160352
        NumberOfADLDS_updates = NumberOfADLDS_updates + 1
        ' This is the last ADLDS entry, with no increment after it. Appending needs an increment
        ' added first.
        ADLDS_Updates(NumberOfADLDS_updates) = 3184471

        ' Only the server flag empties this list. A preinstallation edition keeps all 13 entries,
        ' which differs from the RSAT rule above.
        If Foundation_is_Server = True Then
            ' On a server the 13 numbers stay in slots 1 to 13, but the count of 0 makes the sort
            ' below cover nothing, and anything that reads the list through its count sees it as
            ' empty.
            NumberOfADLDS_updates = 0
        End If

        'Now sort the array:
        Array.Sort(ADLDS_Updates, 1, NumberOfADLDS_updates)
    End Sub

    ''' <summary>
    ''' Only the placeholder is written and the count stays 0, so the list is always empty here. The
    ''' sort then covers a zero-length range.
    ''' </summary>
    Public Sub Get_WIF_Updates()
        ' Slot 0 is written through a literal index rather than through the count. The two refer
        ' to the same slot only because the count has just been set to 0, and the sort then gets a
        ' length of 0.
        NumberOfWIF_updates = 0
        'WIF is only for W7
        WIF_Updates(0) = 1

        'Now sort the array:
        Array.Sort(WIF_Updates, 1, NumberOfWIF_updates)
    End Sub

    ''' <summary>
    ''' Same as the WIF list: only the placeholder in slot 0, a count of 0, and a sort that changes
    ''' nothing.
    ''' </summary>
    Public Sub Get_WUC_Updates()
        ' As in the WIF sub, the literal index 0 and the count of 0 point at the same slot. Slots
        ' from 1 upward are never written here and keep whatever they held, outside the empty
        ' range that the count describes.
        NumberOfWUC_updates = 0
        'This only applies to W7
        WUC_Updates(0) = 1

        'Now sort the array:
        Array.Sort(WUC_Updates, 1, NumberOfWUC_updates)
    End Sub

End Module
