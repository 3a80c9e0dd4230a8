' Builds three hard-coded lists of update numbers, each stored in a module-level array of the
' partial MainProgram module with a matching counter. Each routine clears its counter and puts a
' placeholder value 1 at index 0. It then appends its fixed numbers from index 1 upward and
' finally sorts only the range from index 1, so the placeholder stays first. The routines share no
' state with each other and can run in any order, and rerunning one rewrites the same slots with
' the same values.
Imports System.Reflection
Imports System.Security.AccessControl
Partial Module MainProgram


#Region "Declaration of global variables"





#End Region

#Region "Dimension Arrays"


#End Region

#Region "Sub list and load available updates"

    ''' <summary>
    ''' Fills NET462_Updates with 87 update numbers at indices 1 to 87, behind the placeholder at
    ''' index 0, and leaves NumberOfNET462_updates at 87. The final entry is written without a
    ''' following increment. As a result the counter ends equal both to the number of real entries
    ''' and to the index of the last one, so every index from 0 through the counter is filled. The
    ''' array needs at least 88 elements, or an assignment raises IndexOutOfRangeException.
    ''' </summary>
    Public Sub Get_NET462_Updates()

        ' Starting from zero makes the sub rebuild the list from the beginning on every call
        ' instead of appending after a previous run's entries.
        NumberOfNET462_updates = 0

        'add dummy update just in case arrays are empty
        NET462_Updates(NumberOfNET462_updates) = 1
        ' The counter is now 1, so real numbers begin at index 1 and never overwrite the
        ' placeholder at index 0; the closing sort starts at index 1 for the same reason.
        NumberOfNET462_updates += 1


        ' Every entry uses the same two-step pattern: store at the current counter, then advance
        ' it. Entries need not be typed in numeric order, because the closing sort rearranges the
        ' whole range.
        NET462_Updates(NumberOfNET462_updates) = 3151864
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151865
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151866
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151867
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151868
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151871
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151873
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151874
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151876
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151878
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151880
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151882
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151884
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151886
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151887
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151890
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151892
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151893
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151894
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151895
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151896
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151897
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151898
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3151899
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3204802
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 3205378
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4014507
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4014546
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4014550
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4014587
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4014604
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4014656
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4020499
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4024847
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4033989
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4040972
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4041777
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4043763
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4054980
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4055001
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4073700
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4096417
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4098972
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4229727
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4338419
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4342315
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4344145
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4457034
        NumberOfNET462_updates += 1
        ' 4457015 is entered after the larger 4457034; the sort swaps them, so after the call
        ' 4457015 sits at the lower index.
        NET462_Updates(NumberOfNET462_updates) = 4457015
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4459941
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4467087
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4470639
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4480054
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4480095
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4483450
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4486545
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4502557
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4506996
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4511515
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4514364
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4515853
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4519571
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4524420
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4533011
        NumberOfNET462_updates += 1
        ' 4532931 comes after 4533011 in entry order; sorting moves 4532931 ahead of 4533011.
        NET462_Updates(NumberOfNET462_updates) = 4532931
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4534117
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4537488
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4552923
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4565622
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4569774
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4576614
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4578962
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4585214
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4597238
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 4601048
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 5001850
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 5003549
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 5004122
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 5004759
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 5006064
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 5007157
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 5008875
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 5010465
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 5012147
        NumberOfNET462_updates += 1
        NET462_Updates(NumberOfNET462_updates) = 5013623
        NumberOfNET462_updates += 1
        ' 5012130 is entered after 5013623; once sorted, the end of the range reads 5010465,
        ' 5012130, 5012147, 5013623, 5013643.
        NET462_Updates(NumberOfNET462_updates) = 5012130
        NumberOfNET462_updates += 1
        ' This line has no increment after it, and that is what makes the counter equal this
        ' slot's index. To add a number, put an increment after this line and write the new value
        ' below it, leaving the new last line without one. Omitting that increment would overwrite
        ' this entry. Ending with an increment would make the sort take in one slot beyond the
        ' data.
        NET462_Updates(NumberOfNET462_updates) = 5013643


        ' Sorts the 87 elements from index 1 in ascending order, covering indices 1 to 87. The
        ' placeholder at index 0 lies outside the range and stays where it is. Using the counter
        ' as the length works only because it equals the number of real entries. An ascending
        ' range is what Array.BinarySearch over the same index and length expects.
        Array.Sort(NET462_Updates, 1, NumberOfNET462_updates)

    End Sub

    ''' <summary>
    ''' Same scheme as the NET462 list, applied to NET470_Updates. It writes 82 numbers at indices 1
    ''' to 82 and leaves NumberOfNET470_updates at 82, so the array must have at least 83 elements.
    ''' Index 0 again holds the placeholder 1.
    ''' </summary>
    Public Sub Get_NET470_Updates()

        ' Clearing the counter first means a repeated call overwrites the same slots rather than
        ' growing the list.
        NumberOfNET470_updates = 0

        'add dummy update just in case arrays are empty
        NET470_Updates(NumberOfNET470_updates) = 1
        ' After this step the counter is 1, so the first real number goes to index 1 and the
        ' placeholder remains alone at index 0.
        NumberOfNET470_updates += 1


        ' The first 24 entries are consecutive-looking numbers already in ascending order. Later
        ' entries are mostly ascending too, but a few are not, so the final sort is still needed.
        NET470_Updates(NumberOfNET470_updates) = 3186539
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186540
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186541
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186543
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186544
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186545
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186546
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186547
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186548
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186549
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186550
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186552
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186553
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186554
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186555
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186556
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186557
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186558
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186561
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186562
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186563
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186564
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186565
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 3186566
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4024847
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4033989
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4035509
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4038922
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4040956
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4040972
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4041777
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4043763
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4054980
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4055001
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4073700
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4096417
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4098972
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4229727
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4338419
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4342315
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4344145
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4457034
        NumberOfNET470_updates += 1
        ' 4457015 follows 4457034 in entry order; after sorting they appear in ascending order,
        ' 4457015 first.
        NET470_Updates(NumberOfNET470_updates) = 4457015
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4459941
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4467087
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4470639
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4480054
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4480095
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4483450
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4486545
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4495585
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4502557
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4506996
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4511515
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4514364
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4515853
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4519571
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4524420
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4533011
        NumberOfNET470_updates += 1
        ' 4532931 is entered after 4533011, another pair the sort reverses.
        NET470_Updates(NumberOfNET470_updates) = 4532931
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4534117
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4537488
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4552923
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4565622
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4569774
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4576614
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4578962
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4585214
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4597238
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 4601048
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 5001850
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 5003549
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 5004122
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 5004759
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 5006064
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 5007157
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 5008875
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 5010465
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 5012147
        NumberOfNET470_updates += 1
        NET470_Updates(NumberOfNET470_updates) = 5013623
        NumberOfNET470_updates += 1
        ' 5012130 arrives after 5013623. Once sorted, the highest four entries run 5012130,
        ' 5012147, 5013623, 5013643, with 5013643 landing at index 82.
        NET470_Updates(NumberOfNET470_updates) = 5012130
        NumberOfNET470_updates += 1
        ' Last entry, deliberately without an increment, so NumberOfNET470_updates stays at 82,
        ' the index of this slot. Any new number must be added with an increment inserted before
        ' it.
        NET470_Updates(NumberOfNET470_updates) = 5013643

        ' Sorts exactly indices 1 to 82 ascending: start index 1, length equal to the counter.
        ' Index 0 is excluded, so the placeholder is never moved.
        Array.Sort(NET470_Updates, 1, NumberOfNET470_updates)

    End Sub

    ''' <summary>
    ''' Builds NET471_Updates the same way: the placeholder 1 at index 0, then 77 numbers at indices
    ''' 1 to 77, with NumberOfNET471_updates left at 77. The array therefore needs room for at least
    ''' 78 elements.
    ''' </summary>
    Public Sub Get_NET471_Updates()

        ' Resetting here makes each call independent of earlier ones; the same 77 values and the
        ' same counter result every time.
        NumberOfNET471_updates = 0

        'add dummy update just in case arrays are empty
        NET471_Updates(NumberOfNET471_updates) = 1
        ' Counter becomes 1, the index of the first real entry, keeping index 0 reserved for the
        ' placeholder.
        NumberOfNET471_updates += 1


        ' The opening 24 entries run from 4033369 to 4033392 in steps of one. After the sort they
        ' occupy indices 1 to 24, since they are the smallest real numbers in this list.
        NET471_Updates(NumberOfNET471_updates) = 4033369
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033370
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033371
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033372
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033373
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033374
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033375
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033376
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033377
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033378
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033379
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033380
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033381
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033382
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033383
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033384
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033385
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033386
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033387
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033388
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033389
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033390
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033391
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4033392
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4054182
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4054854
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4054980
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4055001
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4073700
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4096236
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4096417
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4098972
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4229727
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4338419
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4342315
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4344145
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4457034
        NumberOfNET471_updates += 1
        ' 4457015 is listed after 4457034, so the sort exchanges their positions.
        NET471_Updates(NumberOfNET471_updates) = 4457015
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4459941
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4467087
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4470639
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4480054
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4480095
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4483450
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4486545
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4495585
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4502557
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4506996
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4511515
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4514364
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4515853
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4519571
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4524420
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4533011
        NumberOfNET471_updates += 1
        ' 4532931 is entered after 4533011; ascending order after the sort puts 4532931 before it.
        NET471_Updates(NumberOfNET471_updates) = 4532931
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4534117
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4537488
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4552923
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4565622
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4569774
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4576614
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4578962
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4585214
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4597238
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 4601048
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 5001850
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 5003549
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 5004122
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 5004759
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 5006064
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 5007157
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 5008875
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 5010465
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 5012147
        NumberOfNET471_updates += 1
        NET471_Updates(NumberOfNET471_updates) = 5013623
        NumberOfNET471_updates += 1
        ' 5012130 is written after 5013623. After sorting, 5012130 lands just after 5010465 and
        ' before 5012147.
        NET471_Updates(NumberOfNET471_updates) = 5012130
        NumberOfNET471_updates += 1
        ' The closing entry omits the increment, so the counter remains 77, matching both the
        ' entry count and this slot's index. An extra increment here would widen the sort to
        ' include slot 78, which holds no entry from this sub.
        NET471_Updates(NumberOfNET471_updates) = 5013643

        ' Sorts indices 1 to 77 ascending and leaves the placeholder at index 0. The length
        ' depends on the counter being exactly the number of real entries.
        Array.Sort(NET471_Updates, 1, NumberOfNET471_updates)

    End Sub

#End Region

#Region "Comparing installed updates to available updates"


#End Region

End Module
