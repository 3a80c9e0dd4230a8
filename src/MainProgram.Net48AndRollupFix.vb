Imports Microsoft.VisualBasic.CompilerServices
Imports System.Reflection
Imports System.Security.Permissions


Partial Module MainProgram



    ''' <summary>
    ''' Fills NET472_Updates with 1 at index 0, then the 87 known .NET Framework 4.7.2 update
    ''' numbers at indices 1 through 87, and finally sorts that range in ascending order. The array
    ''' needs an upper bound of at least 87. Calling this again resets the counter and overwrites
    ''' the same slots, so repeated calls give the same result.
    ''' </summary>
    Public Sub Get_NET472_Updates()

        ' The counter doubles as the write index, so it must be reset before the first assignment.
        ' Otherwise a second call would append after the previous contents, or run past the end of
        ' the array.
        NumberOfNET472_updates = 0

        ' Index 0 always gets 1 and is left out of every sort range, so it stays first. Real
        ' knowledge-base numbers start at index 1.
        NET472_Updates(NumberOfNET472_updates) = 1
        ' Moving the counter from 0 to 1 is what sends the first update number to index 1. From
        ' here each assign-then-increment pair writes at the counter and then raises it, so
        ' between pairs the counter names the next free slot, one past the entry just written.
        NumberOfNET472_updates += 1

        ' The array and counter are not declared in this method, so what they hold when it returns
        ' stays visible to the rest of the module. The array must already be allocated: if it is
        ' Nothing, the write at index 0 raises NullReferenceException. If it is too short, a later
        ' write raises IndexOutOfRangeException, which leaves the counter at the failing index and
        ' the earlier slots filled but unsorted.
        NET472_Updates(NumberOfNET472_updates) = 4054566
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054567
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054568
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054569
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054570
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054571
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054572
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054573
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054574
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054575
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054576
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054577
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054578
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054579
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054580
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054581
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054582
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054583
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054584
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054585
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054586
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054587
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054588
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4054589
        NumberOfNET472_updates += 1

        ' The 24 consecutive numbers written so far, 4054566 through 4054589, sit at indices 1 to
        ' 24 and are already ascending. This entry, at index 25, and every entry after it is
        ' larger than all of them, so the sort leaves those 24 slots as written.
        NET472_Updates(NumberOfNET472_updates) = 4338419
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4338605
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4342315
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4344145
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4344166
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4346406
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4457026
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4457034
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4457015
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4459941
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4467087
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4470499
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4470639
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4480054
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4480071
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4480095
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4483469
        NumberOfNET472_updates += 1

        ' 4483450 is written at index 42, right after the larger 4483469 at index 41. The entry
        ' before the pair is smaller and the entry after it is larger, so sorting simply swaps the
        ' two: 4483450 ends at 41 and 4483469 at 42.
        NET472_Updates(NumberOfNET472_updates) = 4483450
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4486545
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4488665
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4495585
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4495586
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4502557
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4506962
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4506996
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4511515
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4514338
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4514364
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4515853
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4519571
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4524420
        NumberOfNET472_updates += 1

        ' A three-way reordering happens here. 4533011 goes to index 56, then 4532931 to 57 and
        ' 4532970 to 58. All three fall between the neighbouring values 4524420 and 4534117, so
        ' after sorting 4532931 is at 56, 4532970 at 57 and 4533011 at 58.
        NET472_Updates(NumberOfNET472_updates) = 4533011
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4532931
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4532970
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4534117
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4537488
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4552959
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4552923
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4565585
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4565622
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4569739
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4569774
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4576614
        NumberOfNET472_updates += 1

        ' Nothing checks for repeats. If a number were written twice, it would take two slots and
        ' raise the counter twice, and both copies would end up side by side after the sort.
        NET472_Updates(NumberOfNET472_updates) = 4578986
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4578962
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4585214
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4597238
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4601048
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 4601094
        NumberOfNET472_updates += 1

        ' The 14 numbers from here to the end, this one included, are all larger than every
        ' 4-million entry above. After sorting they therefore fill the top of the range, indices
        ' 74 through 87, in ascending order.
        NET472_Updates(NumberOfNET472_updates) = 5001850
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 5003549
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 5004122
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 5004759
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 5006064
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 5007157
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 5008875
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 5008895
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 5010465
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 5011263
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 5012147
        NumberOfNET472_updates += 1

        NET472_Updates(NumberOfNET472_updates) = 5013623
        NumberOfNET472_updates += 1

        ' 5012130 lands at index 86, after the larger 5012147 at 84 and 5013623 at 85. Sorting
        ' moves it down to index 84, shifts those two up to 85 and 86, and leaves 5011263 at 83.
        ' Only the order inside indices 1 to 87 changes; no value is lost or added.
        NET472_Updates(NumberOfNET472_updates) = 5012130
        NumberOfNET472_updates += 1

        ' The last entry has no increment after it, so the counter ends equal to this entry's
        ' index (87) rather than the number of filled slots (88). If an increment were added here,
        ' the sort range would take in the empty slot after this entry. In a freshly dimensioned
        ' array that slot holds 0, which would sort to index 1 and push a real number beyond the
        ' counted range.
        NET472_Updates(NumberOfNET472_updates) = 5013643
        ' The range starts at 1 so the entry at index 0 stays in place, and its length equals the
        ' counter because the counter is the top filled index. Here that is indices 1 through 87,
        ' which sorts all 87 knowledge-base numbers. Sorting is needed because the entries above
        ' are not added in ascending order; for example, 4457034 is added before 4457015.
        Array.Sort(NET472_Updates, 1, NumberOfNET472_updates)

    End Sub

    ''' <summary>
    ''' Fills NET480_Updates with 1 at index 0, then the known .NET Framework 4.8 update numbers at
    ''' indices 1 through 69. The counter ends at 69, so the array needs an upper bound of at least
    ''' 69.
    ''' </summary>
    Public Sub Get_NET480_Updates()

        ' The counter is reset here because it is the write index for every assignment that
        ' follows.
        NumberOfNET480_updates = 0

        ' As in the other lists, index 0 holds 1, and the knowledge-base numbers start at index 1.
        NET480_Updates(NumberOfNET480_updates) = 1
        ' Raising the counter to 1 puts the first update number at index 1. Each call restarts the
        ' counter at 0 and rewrites the same slots, 0 through 69, so a second call gives the same
        ' contents. Slots above 69, if the array has any, are never touched.
        NumberOfNET480_updates += 1

        ' As in the 4.7.2 list, an unallocated or too-short array makes one of these writes throw.
        ' The list is then left partly filled and unsorted, and the counter holds the index that
        ' failed.
        NET480_Updates(NumberOfNET480_updates) = 4486105
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486106
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486107
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486108
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486109
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486110
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486111
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486112
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486113
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486114
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486115
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486116
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486117
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486118
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486119
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486120
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486121
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486122
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486123
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486124
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486125
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486126
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486127
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4486128
        NumberOfNET480_updates += 1

        ' The 24 numbers 4486105 through 4486128 written above fill indices 1 to 24 in ascending
        ' order. This entry, at index 25, and all later ones are larger, so the sort does not move
        ' that block.
        NET480_Updates(NumberOfNET480_updates) = 4495624
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4495625
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4502567
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4506955
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4506993
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4511524
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4514331
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4514361
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4515846
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4519567
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4530745
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4531181
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4533004
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4532940
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4532951
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4534134
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4537482
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4552933
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4552962
        NumberOfNET480_updates += 1

        ' 4565635 is written at index 44, and the smaller 4565588 follows at 45. Both fall between
        ' their neighbours 4552962 and 4569753, so sorting swaps them: 4565588 ends at 44 and
        ' 4565635 at 45.
        NET480_Updates(NumberOfNET480_updates) = 4565635
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4565588
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4569753
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4569732
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4576486
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4576489
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4578989
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4578976
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4585212
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4597253
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4601058
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 4601092
        NumberOfNET480_updates += 1

        ' The 14 numbers from here to the last write, including this one, are each larger than
        ' every entry written earlier. After sorting they fill indices 56 through 69.
        NET480_Updates(NumberOfNET480_updates) = 5001845
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 5003545
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 5004118
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 5004754
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 5006067
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 5007154
        NumberOfNET480_updates += 1

        ' 5008897 is written before the smaller 5008883. This is another pair that only the
        ' closing sort puts in ascending order.
        NET480_Updates(NumberOfNET480_updates) = 5008897
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 5008883
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 5010462
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 5011266
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 5012124
        NumberOfNET480_updates += 1

        NET480_Updates(NumberOfNET480_updates) = 5012144
        NumberOfNET480_updates += 1

        ' 5013631 is written at index 68 and 5013616 at index 69. Because 5013616 is the smaller
        ' of the two, they swap in the sort. The largest number in this list, 5013631, therefore
        ' ends at index 69, not the value written last.
        NET480_Updates(NumberOfNET480_updates) = 5013631
        ' This increment lifts the counter to 69, the index of the final write. Because index 0
        ' holds 1 rather than an update number, 69 is also the count of update numbers, which is
        ' why it serves directly as the sort length below.
        NumberOfNET480_updates += 1

        ' There is no increment after this final entry, so the counter ends equal to its index
        ' (69).
        NET480_Updates(NumberOfNET480_updates) = 5013616
        ' Array.Sort with a start index and a length reorders elements in place, here indices 1
        ' through 69, so index 0 keeps 1. The call needs 1 + 69 = 70 elements and throws
        ' ArgumentException if the array is shorter. In that case, though, the write at index 69
        ' would already have failed. Without this sort, pairs such as 5008897 and 5008883, or
        ' 4569753 and 4569732, would keep their written order.
        Array.Sort(NET480_Updates, 1, NumberOfNET480_updates)

    End Sub


    ''' <summary>
    ''' Fills RollupFix_Updates with 1 at index 0, then the 107 known monthly rollup numbers at
    ''' indices 1 through 107, with Last_RollupFix_KB as the last one written. It then sorts that
    ''' range in ascending order. The array needs an upper bound of at least 107.
    ''' </summary>
    Public Sub Get_RollupFix_Updates()

        ' The counter is the write index for every assignment below, so it must start at 0 before
        ' index 0 is written.
        NumberOfRollupFix_updates = 0

        ' Index 0 holds 1 and stays outside the sort range, so rollup numbers occupy only indices
        ' 1 through the counter.
        RollupFix_Updates(NumberOfRollupFix_updates) = 1
        ' Stepping the counter to 1 directs the first rollup number to index 1. After that, 106
        ' assign-then-increment pairs fill indices 1 to 106 before the constant is written at 107.
        NumberOfRollupFix_updates += 1

        ' The array has to exist before this call; a Nothing array fails at index 0, and a short
        ' one fails partway, leaving the counter at that index. The value written last is read
        ' from Last_RollupFix_KB rather than written as a literal, so changing that constant alone
        ' changes the final entry without touching the counter or sort logic.
        RollupFix_Updates(NumberOfRollupFix_updates) = 3185279
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 3185331
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 3192404
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 3197874
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 3197875
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 3205401
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4012216
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4012219
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4015550
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4015553
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4019215
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4019217
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4022720
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4022726
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4025335
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4025336
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4034663
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4034681
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4038774
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4038792
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4039871
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4041685
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4041693
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4048958
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4050946
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4054519
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4056895
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4057401
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4074594
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4075212
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4088876
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4088882
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4093114
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4093121
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4103724
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4103725
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4284815
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4284863
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4338815
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4338831
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4343891
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4343898
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4457129
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4457133
        NumberOfRollupFix_updates += 1

        ' Up to this point, indices 1 through 44 rise steadily from 3185279 to 4457133. Every
        ' later literal is larger than all of them, so sorting leaves those 44 slots as written.
        ' This entry, 4462926 at index 45, is the first to be followed by a smaller number,
        ' 4462921, and the two trade places when sorted.
        RollupFix_Updates(NumberOfRollupFix_updates) = 4462926
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4462921
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4467697
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4467695
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4471320
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4480963
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4480969
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4487000
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4487016
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4489881
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4489893
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4493446
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4493443
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4499151
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4499182
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4503276
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4503283
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4507448
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4507463
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4512488
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4512478
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4516067
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4516041
        NumberOfRollupFix_updates += 1

        ' 4524156 moves by two slots rather than one. It is written at index 68, ahead of 4520005
        ' at 69 and 4520012 at 70. The entries around this group are smaller before it and larger
        ' after it, so after sorting 4520005 is at 68, 4520012 at 69 and 4524156 at 70.
        RollupFix_Updates(NumberOfRollupFix_updates) = 4524156
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4520005
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4520012
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4525243
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4525252
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4530702
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4534297
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4534324
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4537821
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4537819
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4541509
        NumberOfRollupFix_updates += 1

        ' 4541334 follows the larger 4541509. Likewise 4550958 follows 4550961, and 4537819
        ' follows 4537821 just above. Each such pair is ordered only by the final sort, so new
        ' pairs can be added here in any order.
        RollupFix_Updates(NumberOfRollupFix_updates) = 4541334
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4550961
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4550958
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4556846
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4561666
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4565541
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4571703
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4577066
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4580347
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4586845
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4592484
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4598285
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 4601384
        NumberOfRollupFix_updates += 1

        ' The fifteen literals written from here onward, starting at index 92, are each larger
        ' than every entry at indices 1 to 91. Whatever value Last_RollupFix_KB holds, sorting can
        ' therefore move none of them below index 92.
        RollupFix_Updates(NumberOfRollupFix_updates) = 5000848
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 5001382
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 5003209
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 5003671
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 5004954
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 5004298
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 5005076
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 5005613
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 5006714
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 5007247
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 5008263
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 5009624
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 5010419
        NumberOfRollupFix_updates += 1

        RollupFix_Updates(NumberOfRollupFix_updates) = 5011564
        NumberOfRollupFix_updates += 1

        ' 5012670 is the last value written by an assign-then-increment pair; it goes to index
        ' 106.
        RollupFix_Updates(NumberOfRollupFix_updates) = 5012670
        ' This increment leaves the counter at 107, so the constant is written to index 107. The
        ' same number then serves as the sort length, covering every rollup slot and leaving index
        ' 0 alone.
        NumberOfRollupFix_updates += 1

        ' This is the final rollup entry, so it is not followed by an increment and the counter
        ' stays at its index, 107. New rollup numbers go above this line as assign-then-increment
        ' pairs. The constant must stay last so the counter matches the top filled index.
        RollupFix_Updates(NumberOfRollupFix_updates) = Last_RollupFix_KB
        ' The sort covers indices 1 through 107, so the 107 rollup numbers end up in ascending
        ' order while index 0 keeps 1. Without the sort the order is wrong in places; for example,
        ' 4524156 is added before 4520005, and 5004954 before 5004298. Last_RollupFix_KB is larger
        ' than every other entry, so after sorting it sits at index 107.
        Array.Sort(RollupFix_Updates, 1, NumberOfRollupFix_updates)

    End Sub


End Module
