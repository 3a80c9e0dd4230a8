Imports System.Diagnostics.CodeAnalysis

Partial Module MainProgram

    ''' <summary>
    ''' This fixed KB number is stored in the 4.6.1 list by Get_NET461_Updates. Changing it changes
    ''' that list entry and, after sorting, its position. 4014551 currently falls between 4014510
    ''' and 4014556.
    ''' </summary>
    Private Const Last_NET46_RollupFix_KB As Long = 4014551

    ''' <summary>
    ''' Appends one download-link record for KB. Nothing checks whether the KB is already present,
    ''' so registering the same number twice gives two records. The ByRef parameters are only read,
    ''' so callers' variables never change and literals can be passed. Empty strings are stored as
    ''' given.
    ''' </summary>
    Public Sub Set_UpdateLinks(ByRef KB As Long, ByRef x64 As String, ByRef x86 As String, ByRef arm As String)
        ' The increment comes before the write, so the first record lands at index 1 and the
        ' counter always equals the last used index. If Update_Link is too short, the exception is
        ' raised after this increment, which leaves the counter one past the last written record.
        ' Nothing here resets the counter, so a second registration pass appends after the first.
        AnzUpdateLinks += 1

        ' Fills the slot just reserved by the increment. If the array is reused, an existing
        ' record in that slot has all four fields overwritten.
        With Update_Link(AnzUpdateLinks)
            .Nr = KB
            .x64 = x64
            .x86 = x86
            .arm = arm
        End With
    End Sub


    ''' <summary>
    ''' Rebuilds every per-release list. The four fillers shown here each reset and touch only their
    ''' own array and counter, so their order relative to each other does not change their results.
    ''' </summary>
    Public Sub Get_NET_Updates()
        Get_NET451_Updates()
        Get_NET452_Updates()
        Get_NET460_Updates()
        Get_NET461_Updates()
        Get_NET462_Updates()
        Get_NET470_Updates()
        Get_NET471_Updates()
        Get_NET472_Updates()
        Get_NET480_Updates()
    End Sub


    ''' <summary>
    ''' Fills NET451_Updates with the target entry and the known KB numbers, then sorts the KB part.
    ''' Calling it again rebuilds the list from index 0 instead of appending. Slots beyond the new
    ''' count, left over from an earlier and longer run, are not cleared. The SuppressMessage
    ''' attribute affects only analysis tooling, not behavior.
    ''' </summary>
    <SuppressMessage("ReSharper", "CommentTypo", Justification:="Is German, isn't it?")>
    Public Sub Get_NET451_Updates()
        ' The counter doubles as the next write index while the lines below run, and as the entry
        ' count once they finish.
        NumberOfNET451_updates = 0

        ' .NET 4.5.1 Hotfixes
        NET451_Updates(NumberOfNET451_updates) = 1 : NumberOfNET451_updates += 1    ' 4.5.1 target (1)
        ' First real KB number. It goes to index 1 because the target entry took index 0.
        NET451_Updates(NumberOfNET451_updates) = 2894856 : NumberOfNET451_updates += 1 ' 4.5.2	(1)	Hotfix for .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1	X	X	No	KB2894844
        NET451_Updates(NumberOfNET451_updates) = 2898850 : NumberOfNET451_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1	X	-	Yes	KB2898850
        NET451_Updates(NumberOfNET451_updates) = 2898871 : NumberOfNET451_updates += 1 ' 4.5.2	(1)	Hotfix for .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1	X	X	No	KB2898871
        NET451_Updates(NumberOfNET451_updates) = 2901101 : NumberOfNET451_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1	X	-	Yes	KB2901101
        NET451_Updates(NumberOfNET451_updates) = 2901128 : NumberOfNET451_updates += 1 ' 4.5.2	(1)	Hotfix for .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1	X	X	No	KB2901128
        NET451_Updates(NumberOfNET451_updates) = 2908387 : NumberOfNET451_updates += 1 ' 4.5.2	(1)	Hotfix for .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1	X	X	No	KB2908387
        NET451_Updates(NumberOfNET451_updates) = 2925384 : NumberOfNET451_updates += 1 ' 4.5.2	(1)	Hotfix for .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: August 2014	X	X	No	KB2925384
        NET451_Updates(NumberOfNET451_updates) = 2931366 : NumberOfNET451_updates += 1 ' 4.5.2	(1)	Hotfix for .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: November 2014	X	X	No	KB2931366
        NET451_Updates(NumberOfNET451_updates) = 2936386 : NumberOfNET451_updates += 1 ' 4.5.2	(1)	Hotfix for .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: January 2015	X	X	No	KB2936386
        ' The last entry has no increment, so the counter ends on its index (10) rather than one
        ' past it. To append a KB after this line, first add ": NumberOfNET451_updates += 1" to
        ' this line and leave the new last line without it. Otherwise the new number overwrites
        ' this one.
        NET451_Updates(NumberOfNET451_updates) = 2937674 ' 4.5.2	(1)	Hotfix for .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: February 2015	X	X	No	KB2937674

        ' Sorts from index 1 for a length equal to the counter, here Array.Sort(arr, 1, 10)
        ' covering indices 1 to 10. Starting at 1 keeps the target entry fixed at index 0.
        ' Duplicates are kept side by side; nothing removes them.
        Array.Sort(NET451_Updates, 1, NumberOfNET451_updates)
    End Sub

    ''' <summary>
    ''' Same pattern as the 4.5.1 filler, for NET452_Updates: reset the counter, put the target
    ''' entry at index 0, write 115 KB numbers at indices 1 to 115, then sort that range.
    ''' </summary>
    <SuppressMessage("ReSharper", "CommentTypo", Justification:="Is German, isn't it?")>
    Public Sub Get_NET452_Updates()
        ' Reset first, so a repeated call rewrites the list from the start instead of appending to
        ' it.
        NumberOfNET452_updates = 0

        ' The target entry with value 1 sits at index 0. The Array.Sort call at the end starts at
        ' index 1 and never moves it.
        NET452_Updates(NumberOfNET452_updates) = 1 : NumberOfNET452_updates += 1 ' 4.5.2 target (1)
        ' .NET 4.5.2 Hotfixes
        NET452_Updates(NumberOfNET452_updates) = 2934497 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934497
        NET452_Updates(NumberOfNET452_updates) = 2934498 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934498
        NET452_Updates(NumberOfNET452_updates) = 2934499 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934499
        NET452_Updates(NumberOfNET452_updates) = 2934500 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934500
        NET452_Updates(NumberOfNET452_updates) = 2934501 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934501
        NET452_Updates(NumberOfNET452_updates) = 2934502 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934502
        NET452_Updates(NumberOfNET452_updates) = 2934503 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934503
        NET452_Updates(NumberOfNET452_updates) = 2934504 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934504
        NET452_Updates(NumberOfNET452_updates) = 2934505 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934505
        NET452_Updates(NumberOfNET452_updates) = 2934506 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934506
        NET452_Updates(NumberOfNET452_updates) = 2934507 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934507
        NET452_Updates(NumberOfNET452_updates) = 2934508 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934508
        NET452_Updates(NumberOfNET452_updates) = 2934509 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934509
        NET452_Updates(NumberOfNET452_updates) = 2934510 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934510
        NET452_Updates(NumberOfNET452_updates) = 2934511 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934511
        NET452_Updates(NumberOfNET452_updates) = 2934512 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934512
        NET452_Updates(NumberOfNET452_updates) = 2934513 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934513
        NET452_Updates(NumberOfNET452_updates) = 2934514 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934514
        NET452_Updates(NumberOfNET452_updates) = 2934515 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934515
        NET452_Updates(NumberOfNET452_updates) = 2934516 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934516
        NET452_Updates(NumberOfNET452_updates) = 2934517 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934517
        NET452_Updates(NumberOfNET452_updates) = 2934518 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934518
        NET452_Updates(NumberOfNET452_updates) = 2934519 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934519
        NET452_Updates(NumberOfNET452_updates) = 2934520 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2014	X	-	Yes	KB2934520
        NET452_Updates(NumberOfNET452_updates) = 2962806 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: March 10, 2015	X	-	Yes	KB2962806
        NET452_Updates(NumberOfNET452_updates) = 2977302 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: March 10, 2015	X	-	Yes	KB2977302
        NET452_Updates(NumberOfNET452_updates) = 2977765 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: March 10, 2015	X	-	Yes	KB2977765
        NET452_Updates(NumberOfNET452_updates) = 2978041 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: March 10, 2015	X	-	Yes	KB2978041
        NET452_Updates(NumberOfNET452_updates) = 2978126 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: March 10, 2015	X	-	Yes	KB2978126
        NET452_Updates(NumberOfNET452_updates) = 2979576 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: March 10, 2015	X	-	Yes	KB2979576
        NET452_Updates(NumberOfNET452_updates) = 2996566 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: April 10, 2015	X	-	Yes	KB2996566
        NET452_Updates(NumberOfNET452_updates) = 3011110 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: July 14, 2015 	X	-	Yes	KB3011110
        NET452_Updates(NumberOfNET452_updates) = 3022667 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: July 14, 2015 	X	-	Yes	KB3022667
        NET452_Updates(NumberOfNET452_updates) = 3023222 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: July 14, 2015 	X	-	Yes	KB3023222
        NET452_Updates(NumberOfNET452_updates) = 3032663 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: August 11, 2015	X	-	Yes	KB3032663
        NET452_Updates(NumberOfNET452_updates) = 3035802 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: September 14, 2015	X	-	Yes	KB3035802
        NET452_Updates(NumberOfNET452_updates) = 3037579 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: November 10, 2015	X	-	Yes	KB3037579
        NET452_Updates(NumberOfNET452_updates) = 3064710 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1: December 9, 2015	X	-	Yes	KB3064710
        NET452_Updates(NumberOfNET452_updates) = 3074228 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 for Windows 8.1 and Windows RT 8.1 - February 16, 2016	X	-	Yes	KB3074228
        NET452_Updates(NumberOfNET452_updates) = 3074548 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 - March 8, 2016	X	-	Yes	KB3074548
        NET452_Updates(NumberOfNET452_updates) = 3078642 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 - March 8, 2016	X	-	Yes	KB3078642
        NET452_Updates(NumberOfNET452_updates) = 3088950 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 - April 12, 2016	X	-	Yes	KB3088950
        NET452_Updates(NumberOfNET452_updates) = 3095332 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 - May 10, 2016	X	-	Yes	KB3095332
        NET452_Updates(NumberOfNET452_updates) = 3097997 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 - May 2016	X	-	Yes	KB3097997
        NET452_Updates(NumberOfNET452_updates) = 3098779 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 - June 2016	X	-	Yes	KB3098779
        NET452_Updates(NumberOfNET452_updates) = 3099842 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 - June 2016	X	-	Yes	KB3099842
        NET452_Updates(NumberOfNET452_updates) = 3122654 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 - August 9 2016	X	-	Yes	KB3122654
        NET452_Updates(NumberOfNET452_updates) = 3127226 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 - August 9 2016	X	-	Yes	KB3127226
        NET452_Updates(NumberOfNET452_updates) = 3135994 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 - September 13 2016	X	-	Yes	KB3135994
        NET452_Updates(NumberOfNET452_updates) = 3139543 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 - September-October 2016	X	-	Yes	KB3139543
        NET452_Updates(NumberOfNET452_updates) = 3142030 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 - September-October 2016	X	-	Yes	KB3142030
        NET452_Updates(NumberOfNET452_updates) = 3146709 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Hotfix for the .NET Framework 4.5.2 - November 2016	X	-	Yes	KB3146709
        NET452_Updates(NumberOfNET452_updates) = 3154521 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for .NET Framework 4.5.2 - December 2016	X	-	Yes	KB3154521
        NET452_Updates(NumberOfNET452_updates) = 3163291 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for .NET Framework 4.5.2 - January 2017	X	-	Yes	KB3163291
        NET452_Updates(NumberOfNET452_updates) = 3166735 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for .NET Framework 4.5.2 - February 2017	X	-	Yes	KB3166735
        NET452_Updates(NumberOfNET452_updates) = 3179944 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for .NET Framework 4.5.2 - April 2017	X	-	Yes	KB3179944
        NET452_Updates(NumberOfNET452_updates) = 3195361 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for .NET Framework 4.5.2 - June 2017	X	-	Yes	KB3195361
        NET452_Updates(NumberOfNET452_updates) = 3210137 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for .NET Framework 4.5.2 - July 2017	X	-	Yes	KB3210137
        NET452_Updates(NumberOfNET452_updates) = 3216968 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for .NET Framework 4.5.2 - August 2017	X	-	Yes	KB3216968
        NET452_Updates(NumberOfNET452_updates) = 4014512 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for .NET Framework 4.5.2 - December 2017                  	X	-	Yes	KB4014512
        NET452_Updates(NumberOfNET452_updates) = 4014555 : NumberOfNET452_updates += 1 ' 4.5.2	(2)	Update for .NET Framework 4.5.2 - December 2017	X	-	Yes	KB4014555
        NET452_Updates(NumberOfNET452_updates) = 4014562 : NumberOfNET452_updates += 1 ' 4.5.2	(2)	Update for .NET Framework 4.5.2 - December 2017                  	X	-	Yes	KB4014562
        NET452_Updates(NumberOfNET452_updates) = 4014595 : NumberOfNET452_updates += 1 ' 4.5.2	(2)	Update for .NET Framework 4.5.2 - December 2017	X	-	Yes	KB4014595
        NET452_Updates(NumberOfNET452_updates) = 4014611 : NumberOfNET452_updates += 1 ' 4.5.2	(2)	Update for .NET Framework 4.5.2 - December 2017                  	X	-	Yes	KB4014611
        NET452_Updates(NumberOfNET452_updates) = 4020505 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for .NET Framework 4.5.2 - January 2018	X	-	Yes	KB4020505
        NET452_Updates(NumberOfNET452_updates) = 4024843 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for .NET Framework 4.5.2 - March 2018	X	-	Yes	KB4024843
        NET452_Updates(NumberOfNET452_updates) = 4033991 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - May 2018	X      	-	Yes	KB4033991
        NET452_Updates(NumberOfNET452_updates) = 4040958 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - June 2018	X      	-	Yes	KB4040958
        NET452_Updates(NumberOfNET452_updates) = 4040974 : NumberOfNET452_updates += 1 ' 4.5.2	(2)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - June 2018	X      	-	Yes	KB4040974
        NET452_Updates(NumberOfNET452_updates) = 4054170 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - July 2018	X      	-	Yes	KB4054170
        NET452_Updates(NumberOfNET452_updates) = 4054990 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - August 2018	X      	-	Yes	KB4054990
        NET452_Updates(NumberOfNET452_updates) = 4054993 : NumberOfNET452_updates += 1 ' 4.5.2	(2)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - August 2018	X      	-	Yes	KB4054993
        NET452_Updates(NumberOfNET452_updates) = 4095517 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - April 2019	X      	-	Yes	KB4095517
        NET452_Updates(NumberOfNET452_updates) = 4095876 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - April 2019	X      	-	Yes	KB4095876
        NET452_Updates(NumberOfNET452_updates) = 4098974 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - May 2019	X      	-	Yes	KB4098974
        NET452_Updates(NumberOfNET452_updates) = 4338415 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security Only Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - July 2019	X      	-	Yes	KB4338415
        NET452_Updates(NumberOfNET452_updates) = 4338600 : NumberOfNET452_updates += 1 ' 4.5.2	(2)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - July 2019	X      	-	Yes	KB4338600
        NET452_Updates(NumberOfNET452_updates) = 4342317 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - August 2019	X      	-	Yes	KB4342317
        NET452_Updates(NumberOfNET452_updates) = 4344147 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - September 2019	X      	-	Yes	KB4344147
        NET452_Updates(NumberOfNET452_updates) = 4344171 : NumberOfNET452_updates += 1 ' 4.5.2	(2)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - September 2019	X      	-	Yes	KB4344171
        NET452_Updates(NumberOfNET452_updates) = 4346408 : NumberOfNET452_updates += 1 ' 4.5.2	(2)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - October 2019	X      	-	Yes	KB4346408
        NET452_Updates(NumberOfNET452_updates) = 4457028 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - January 2020	X      	-	Yes	KB4457028
        NET452_Updates(NumberOfNET452_updates) = 4457036 : NumberOfNET452_updates += 1 ' 4.5.2	(2)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - January 2020	X      	-	Yes	KB4457036
        ' This number is entered after the larger 4457036, so source order is not numeric order.
        ' The final Array.Sort places 4457009 before 4457028 and 4457036. For the same reason, new
        ' entries can be added in any order.
        NET452_Updates(NumberOfNET452_updates) = 4457009 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security Only Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - January 2020	X      	-	Yes	KB4457009
        NET452_Updates(NumberOfNET452_updates) = 4459943 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security Only Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - February 2020	X      	-	Yes	KB4459943
        NET452_Updates(NumberOfNET452_updates) = 4470491 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security Only Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - March 2020	X      	-	Yes	KB4470491
        NET452_Updates(NumberOfNET452_updates) = 4470622 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security and Quality Rollup for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - March 2020	X      	-	Yes	KB4470622
        NET452_Updates(NumberOfNET452_updates) = 4480057 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security Only Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - April 2020	X      	-	Yes	KB4480057
        NET452_Updates(NumberOfNET452_updates) = 4480074 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security and Quality Rollup for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - April 2020	X      	-	Yes	KB4480074
        NET452_Updates(NumberOfNET452_updates) = 4483472 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security and Quality Rollup for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - May 2020	X      	-	Yes	KB4483472
        ' 4483453 is smaller than 4483472 on the line above. Several Security Only and Rollup
        ' pairs below follow the same pattern, and only the final sort puts them in ascending
        ' order.
        NET452_Updates(NumberOfNET452_updates) = 4483453 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security Only Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - May 2020	X      	-	Yes	KB4483453
        NET452_Updates(NumberOfNET452_updates) = 4488667 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security and Quality Rollup for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - June 2020	X      	-	Yes	KB4488667
        NET452_Updates(NumberOfNET452_updates) = 4495592 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security and Quality Rollup for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - July 2020	X      	-	Yes	KB4495592
        NET452_Updates(NumberOfNET452_updates) = 4495589 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security Only Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - July 2020	X      	-	Yes	KB4495589
        NET452_Updates(NumberOfNET452_updates) = 4506964 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security and Quality Rollup for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - August 2020	X      	-	Yes	KB4506964
        NET452_Updates(NumberOfNET452_updates) = 4506999 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - August 2020	X      	-	Yes	KB4506999
        NET452_Updates(NumberOfNET452_updates) = 4514367 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Cumulative Security and Quality Rollup for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - September 2020	X      	-	Yes	KB4514367
        NET452_Updates(NumberOfNET452_updates) = 4514341 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Cumulative Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - September 2020	X      	-	Yes	KB4514341
        NET452_Updates(NumberOfNET452_updates) = 4532927 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Cumulative Security and Quality Rollup Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - October 2020	X      	-	Yes	KB4532927
        NET452_Updates(NumberOfNET452_updates) = 4532962 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Cumulative Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - October 2020	X      	-	Yes	KB4532962
        NET452_Updates(NumberOfNET452_updates) = 4534120 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Cumulative Security and Quality Rollup Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, as well as Microsoft .NET Framework 4.5.2 - November 2020	X      	-	Yes	KB4534120
        NET452_Updates(NumberOfNET452_updates) = 4537491 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Cumulative Security and Quality Rollup Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1, as well as Microsoft .NET Framework 4.5.2 - December 2020	X      	-	Yes	KB4537491
        NET452_Updates(NumberOfNET452_updates) = 4552967 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Cumulative Security and Quality Rollup Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1, as well as Microsoft .NET Framework 4.5.2 - January 2021	X      	-	Yes	KB4552967
        NET452_Updates(NumberOfNET452_updates) = 4552946 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Cumulative Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1, as well as Microsoft .NET Framework 4.5.2 - January 2021	X      	-	Yes	KB4552946
        NET452_Updates(NumberOfNET452_updates) = 4565581 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1, and Microsoft .NET Framework 4.5.2 - April 2021	X      	-	Yes	KB4565581
        NET452_Updates(NumberOfNET452_updates) = 4565614 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1, and Microsoft .NET Framework 4.5.2 - April 2021	X      	-	Yes	KB4565614
        NET452_Updates(NumberOfNET452_updates) = 4569741 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1, and Microsoft .NET Framework 4.5.2 - May 2021	X      	-	Yes	KB4569741
        NET452_Updates(NumberOfNET452_updates) = 4569778 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1, and Microsoft .NET Framework 4.5.2 - May 2021	X      	-	Yes	KB4569778
        NET452_Updates(NumberOfNET452_updates) = 4578984 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security and Quality Rollup for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1, and Microsoft .NET Framework 4.5.2 - June 8, 2021	X      	-	Yes	KB4578984
        NET452_Updates(NumberOfNET452_updates) = 4578956 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1, and Microsoft .NET Framework 4.5.2 - June 8, 2021	X      	-	Yes	KB4578956
        NET452_Updates(NumberOfNET452_updates) = 5008893 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security Only Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.5.2 - August 12, 2022	X      	-	Yes	KB5008893
        NET452_Updates(NumberOfNET452_updates) = 5008870 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security and Quality Rollup for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.5.2 - August 12, 2022	X      	-	Yes	KB5008870
        NET452_Updates(NumberOfNET452_updates) = 5011261 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security and Quality Rollup for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.5.2 - September 13, 2022	X      	-	Yes	KB5011261
        NET452_Updates(NumberOfNET452_updates) = 5012155 : NumberOfNET452_updates += 1 ' 4.5.2	(1)	Security Only Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.5.2 - September 13, 2022	X      	-	Yes	KB5012155
        ' Last entry without an increment, so NumberOfNET452_updates ends at 115, the index of
        ' this value. Append new KBs below only after giving this line its own increment.
        NET452_Updates(NumberOfNET452_updates) = 5012142 ' 4.5.2	(1)	Security Only Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.5.2 - September 13, 2022	X      	-	Yes	KB5012142

        ' Sorts the 115 KB numbers at indices 1 to 115. Before sorting, index 115 holds 5012142;
        ' afterwards it holds the largest value, 5012155. Anything reading NET452_Updates before
        ' this call would see source order.
        Array.Sort(NET452_Updates, 1, NumberOfNET452_updates)
    End Sub

    ''' <summary>
    ''' Builds NET460_Updates the same way: target entry at index 0, 33 KB numbers at indices 1 to
    ''' 33, then a sort of that range.
    ''' </summary>
    <SuppressMessage("ReSharper", "CommentTypo", Justification:="Is German, isn't it?")>
    Public Sub Get_NET460_Updates()
        ' Reset before filling, so repeated calls rebuild the list rather than append to it.
        NumberOfNET460_updates = 0

        ' .NET 4.6.0 Hotfixes
        NET460_Updates(NumberOfNET460_updates) = 1 : NumberOfNET460_updates += 1 ' 4.6.0 target
        ' First real KB number in this list, written to index 1.
        NET460_Updates(NumberOfNET460_updates) = 2969357 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1 and Windows RT 8.1: November 10, 2015	X	-	Yes	KB2969357
        NET460_Updates(NumberOfNET460_updates) = 3006601 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: November 20, 2015	X	-	Yes	KB3006601
        NET460_Updates(NumberOfNET460_updates) = 3045563 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045563
        NET460_Updates(NumberOfNET460_updates) = 3045595 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for .NET Framework 4.6 on Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2	X	X	Yes	KB3045595
        NET460_Updates(NumberOfNET460_updates) = 3045596 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045596
        NET460_Updates(NumberOfNET460_updates) = 3045598 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for .NET Framework 4.6 on Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: March 15, 2016	X	X	Yes	KB3045598
        NET460_Updates(NumberOfNET460_updates) = 3045599 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045599
        NET460_Updates(NumberOfNET460_updates) = 3045600 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045600
        NET460_Updates(NumberOfNET460_updates) = 3045601 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045601
        NET460_Updates(NumberOfNET460_updates) = 3045602 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045602
        NET460_Updates(NumberOfNET460_updates) = 3045603 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045603
        NET460_Updates(NumberOfNET460_updates) = 3045605 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045605
        NET460_Updates(NumberOfNET460_updates) = 3045607 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045607
        NET460_Updates(NumberOfNET460_updates) = 3045609 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045609
        NET460_Updates(NumberOfNET460_updates) = 3045610 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045610
        NET460_Updates(NumberOfNET460_updates) = 3045611 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045611
        NET460_Updates(NumberOfNET460_updates) = 3045612 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045612
        NET460_Updates(NumberOfNET460_updates) = 3045613 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045613
        NET460_Updates(NumberOfNET460_updates) = 3045614 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045614
        NET460_Updates(NumberOfNET460_updates) = 3045615 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045615
        NET460_Updates(NumberOfNET460_updates) = 3045616 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045616
        NET460_Updates(NumberOfNET460_updates) = 3045617 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045617
        NET460_Updates(NumberOfNET460_updates) = 3045618 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045618
        NET460_Updates(NumberOfNET460_updates) = 3045619 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045619
        NET460_Updates(NumberOfNET460_updates) = 3045620 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045620
        NET460_Updates(NumberOfNET460_updates) = 3045621 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: December 9, 2015	X	-	Yes	KB3045621
        NET460_Updates(NumberOfNET460_updates) = 3074232 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: February 16, 2016 	X	-	Yes	KB3074232
        NET460_Updates(NumberOfNET460_updates) = 3074553 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: January 13, 2016 	X	-	Yes	KB3074553
        NET460_Updates(NumberOfNET460_updates) = 3083185 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: January 13, 2016 	X	-	Yes	KB3083185
        NET460_Updates(NumberOfNET460_updates) = 3088956 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: April 12, 2016 	X	-	Yes	KB3088956
        NET460_Updates(NumberOfNET460_updates) = 3095337 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: May 10, 2016 	X	-	Yes	KB3095337
        NET460_Updates(NumberOfNET460_updates) = 3098000 : NumberOfNET460_updates += 1 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: May 24, 2016 	X	-	Yes	KB3098000
        ' The last entry has no increment, so the counter stays at 33, the index of 3099849.
        ' Before appending a KB after this line, this line needs ": NumberOfNET460_updates += 1".
        NET460_Updates(NumberOfNET460_updates) = 3099849 ' 4.6	(1)	Hotfix for the .NET Framework 4.6 for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: May 31, 2016 	X	-	Yes	KB3099849

        ' These 33 numbers are already entered in ascending order, so the sort changes nothing
        ' today. It keeps the list ascending when later entries are added out of order.
        Array.Sort(NET460_Updates, 1, NumberOfNET460_updates)
    End Sub

    ''' <summary>
    ''' Builds NET461_Updates: target entry at index 0, then 101 KB numbers at indices 1 to 101,
    ''' then a sort. One of the 101 numbers comes from Last_NET46_RollupFix_KB.
    ''' </summary>
    <SuppressMessage("ReSharper", "CommentTypo", Justification:="Is German, isn't it?")>
    Public Sub Get_NET461_Updates()
        ' Reset first. The counter is the next write index during filling and the final entry
        ' count afterwards.
        NumberOfNET461_updates = 0

        ' .NET 4.6.1 Hotfixes
        NET461_Updates(NumberOfNET461_updates) = 1 : NumberOfNET461_updates += 1 ' 4.6.1 target
        ' First real KB number, written to index 1.
        NET461_Updates(NumberOfNET461_updates) = 3098785 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for .NET Framework 4.6.1 - May 2016	X	X	No	KB3098785
        NET461_Updates(NumberOfNET461_updates) = 3102467 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102467
        NET461_Updates(NumberOfNET461_updates) = 3102468 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102468
        NET461_Updates(NumberOfNET461_updates) = 3102469 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102469
        NET461_Updates(NumberOfNET461_updates) = 3102470 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102470
        NET461_Updates(NumberOfNET461_updates) = 3102471 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102471
        NET461_Updates(NumberOfNET461_updates) = 3102472 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102472
        NET461_Updates(NumberOfNET461_updates) = 3102473 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102473
        NET461_Updates(NumberOfNET461_updates) = 3102474 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102474
        NET461_Updates(NumberOfNET461_updates) = 3102476 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102476
        NET461_Updates(NumberOfNET461_updates) = 3102477 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102477
        NET461_Updates(NumberOfNET461_updates) = 3102478 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102478
        NET461_Updates(NumberOfNET461_updates) = 3102479 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102479
        NET461_Updates(NumberOfNET461_updates) = 3102480 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102480
        NET461_Updates(NumberOfNET461_updates) = 3102481 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102481
        NET461_Updates(NumberOfNET461_updates) = 3102482 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102482
        NET461_Updates(NumberOfNET461_updates) = 3102483 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102483
        NET461_Updates(NumberOfNET461_updates) = 3102486 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102486
        NET461_Updates(NumberOfNET461_updates) = 3102487 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102487
        NET461_Updates(NumberOfNET461_updates) = 3102489 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102489
        NET461_Updates(NumberOfNET461_updates) = 3102490 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102490
        NET461_Updates(NumberOfNET461_updates) = 3102491 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102491
        NET461_Updates(NumberOfNET461_updates) = 3102492 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102492
        NET461_Updates(NumberOfNET461_updates) = 3102493 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102493
        NET461_Updates(NumberOfNET461_updates) = 3102494 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for .NET Framework 4.6.1 - July 2016	X	X	No	KB3102494
        NET461_Updates(NumberOfNET461_updates) = 3120239 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Hotfix for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: September 6, 2016	X	-	Yes	KB3120239
        NET461_Updates(NumberOfNET461_updates) = 3122660 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for Windows 8.1, Windows RT 8.1 and Windows Server 2012 R2 - August 9 2016	X	-	Yes	KB3122660
        NET461_Updates(NumberOfNET461_updates) = 3127231 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for Windows 8.1, Windows RT 8.1 and Windows Server 2012 R2 - September 13 2016	X	-	Yes	KB3127231
        NET461_Updates(NumberOfNET461_updates) = 3135998 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for Windows 8.1, Windows RT 8.1, and Windows Server 2012 R2: September 13, 2016	X	-	Yes	KB3135998
        NET461_Updates(NumberOfNET461_updates) = 3139550 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for Windows 8.1, Windows RT 8.1 and Windows Server 2012 R2 - September-October 2016	X	-	Yes	KB3139550
        NET461_Updates(NumberOfNET461_updates) = 3142036 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for Windows 8.1, Windows RT 8.1 and Windows Server 2012 R2 - September-October 2016	X	-	Yes	KB3142036
        NET461_Updates(NumberOfNET461_updates) = 3146715 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Update for Windows 8.1, Windows RT 8.1 and Windows Server 2012 R2 - November 2016	X	-	Yes	KB3146715
        NET461_Updates(NumberOfNET461_updates) = 3154528 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for .NET Framework 4.6.1 - December 2016	X	-	Yes	KB3154528
        NET461_Updates(NumberOfNET461_updates) = 3164024 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for .NET Framework 4.6.1 - February 2016	X	-	Yes	KB3164024
        NET461_Updates(NumberOfNET461_updates) = 3166740 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for .NET Framework 4.6.1 - March 2016	X	-	Yes	KB3166740
        NET461_Updates(NumberOfNET461_updates) = 3179948 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for .NET Framework 4.6.1 - April 2016	X	-	Yes	KB3179948
        NET461_Updates(NumberOfNET461_updates) = 3195387 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for .NET Framework 4.6.1 - June 2017	X	-	Yes	KB3195387
        NET461_Updates(NumberOfNET461_updates) = 3210135 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for .NET Framework - August 2017	X	-	Yes	KB3210135
        NET461_Updates(NumberOfNET461_updates) = 3216975 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for .NET Framework - September 2017	X	-	Yes	KB3216975
        NET461_Updates(NumberOfNET461_updates) = 4011984 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for .NET Framework 4.6.1 - November 2017	X	-	Yes	KB4011984
        NET461_Updates(NumberOfNET461_updates) = 4014510 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for .NET Framework 4.6.1 - December 2017	X	-	Yes	KB4014510
        ' The value comes from the module constant, not a literal, so editing the constant changes
        ' this entry. It is counted and sorted like every other entry.
        NET461_Updates(NumberOfNET461_updates) = Last_NET46_RollupFix_KB : NumberOfNET461_updates += 1 ' 4.6.2 (1)	Update for .NET Framework 4.6.2 - December 2017	X	-	Yes	KB4014551
        NET461_Updates(NumberOfNET461_updates) = 4014556 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for .NET Framework 4.6.1 - December 2017	X	-	Yes	KB4014556
        NET461_Updates(NumberOfNET461_updates) = 4014590 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for .NET Framework 4.6.1 - December 2017	X	-	Yes	KB4014590
        NET461_Updates(NumberOfNET461_updates) = 4014604 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for .NET Framework 4.6.1 - December 2017	X	-	Yes	KB4014604
        NET461_Updates(NumberOfNET461_updates) = 4020502 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for .NET Framework 4.6.1 - January 2018	X	-	Yes	KB4020502
        NET461_Updates(NumberOfNET461_updates) = 4024847 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for .NET Framework 4.6.1 - March 2018	X	-	Yes	KB4024847
        NET461_Updates(NumberOfNET461_updates) = 4033989 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for Microsoft Windows 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - May 2018	X			Yes	KB4033989
        NET461_Updates(NumberOfNET461_updates) = 4040972 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for Microsoft Windows 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - June 2018	X			Yes	KB4040972
        NET461_Updates(NumberOfNET461_updates) = 4041777 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for Microsoft Windows 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - July 2018	X			Yes	KB4041777
        NET461_Updates(NumberOfNET461_updates) = 4043763 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for Microsoft Windows 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - July 2018	X			Yes	KB4043763
        NET461_Updates(NumberOfNET461_updates) = 4054980 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for Microsoft Windows 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - August 2018	X			Yes	KB4054980
        NET461_Updates(NumberOfNET461_updates) = 4055001 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for Microsoft Windows 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - August 2018	X			Yes	KB4055001
        NET461_Updates(NumberOfNET461_updates) = 4073700 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - November 2018   X          -       Yes     KB4073700
        NET461_Updates(NumberOfNET461_updates) = 4096417 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - April 2019	X       -       Yes     KB4096417
        NET461_Updates(NumberOfNET461_updates) = 4098972 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - May 2019	X       -       Yes     KB4098972
        NET461_Updates(NumberOfNET461_updates) = 4229727 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - April 2019    X       -       Yes     KB4229727
        NET461_Updates(NumberOfNET461_updates) = 4338419 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Only Update for Microsoft Windows 8.1, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - July 2019 X       -       Yes     KB4338419
        NET461_Updates(NumberOfNET461_updates) = 4342315 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - August 2019   KB4342315
        NET461_Updates(NumberOfNET461_updates) = 4344145 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - September 2019  X  -   Yes	KB4344145
        NET461_Updates(NumberOfNET461_updates) = 4457034 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - December 2019 X          - Yes	KB4457034
        ' 4457015 follows the larger 4457034; the sort at the end reorders them.
        NET461_Updates(NumberOfNET461_updates) = 4457015 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - January 2020       Yes.    KB4457015
        NET461_Updates(NumberOfNET461_updates) = 4457041 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - January 2020 	Yes	KB4457041
        NET461_Updates(NumberOfNET461_updates) = 4467087 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - February 2020	Yes	KB4467087
        NET461_Updates(NumberOfNET461_updates) = 4470639 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - March 2020	Yes	KB4470639
        NET461_Updates(NumberOfNET461_updates) = 4480054 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - April 2020	Yes	KB4480054
        NET461_Updates(NumberOfNET461_updates) = 4480095 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - April 2020	Yes	KB4480095
        NET461_Updates(NumberOfNET461_updates) = 4483450 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security and Quality Rollup for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - May 2020	Yes	KB4483450
        NET461_Updates(NumberOfNET461_updates) = 4486545 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - June 2020	Yes	KB4486545
        NET461_Updates(NumberOfNET461_updates) = 4495585 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security and Quality Rollup for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - July 2020	Yes	KB4495585
        NET461_Updates(NumberOfNET461_updates) = 4502557 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - September 2020	Yes	KB4502557
        NET461_Updates(NumberOfNET461_updates) = 4506996 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security and Quality Rollup for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - August 2020	Yes	KB4506996
        NET461_Updates(NumberOfNET461_updates) = 4511515 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - September 2020	Yes	KB4511515
        NET461_Updates(NumberOfNET461_updates) = 4514364 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Security and Quality Rollup Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - September 2020	Yes	KB4514364
        NET461_Updates(NumberOfNET461_updates) = 4515853 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Security and Quality Rollup Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - September 2020	Yes	KB4515853
        NET461_Updates(NumberOfNET461_updates) = 4519571 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Security and Quality Rollup Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1, and Microsoft .NET Framework 4.6.1 - November 2020	Yes	KB4519571
        NET461_Updates(NumberOfNET461_updates) = 4524420 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Security and Quality Rollup Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1, and Microsoft .NET Framework 4.6.1 - September 2020	Yes	KB4524420
        NET461_Updates(NumberOfNET461_updates) = 4533011 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Security Update Only for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1, and Microsoft .NET Framework 4.6.1 - October 2020	Yes	KB4533011
        ' 4532931 is below 4533011 on the previous line, so source order here is not numeric.
        NET461_Updates(NumberOfNET461_updates) = 4532931 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Security and Quality Rollup Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1, and Microsoft .NET Framework 4.6.1 - October 2020	Yes	KB4532931
        NET461_Updates(NumberOfNET461_updates) = 4534117 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Security Update Only for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1, and Microsoft .NET Framework 4.6.1 - November 2020	Yes	KB4534117
        NET461_Updates(NumberOfNET461_updates) = 4537488 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Security and Quality Rollup Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1, and Microsoft .NET Framework 4.6.1 - November 2020	Yes	KB4537488
        NET461_Updates(NumberOfNET461_updates) = 4552923 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Security and Quality Rollup Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1, and Microsoft .NET Framework 4.6.1 - January 2021	Yes	KB4552923
        NET461_Updates(NumberOfNET461_updates) = 4565622 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1 and Microsoft .NET Framework 4.6.1 - April 2021	Yes	KB4565622
        NET461_Updates(NumberOfNET461_updates) = 4569774 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1 and Microsoft .NET Framework 4.6.1 - May 2021	Yes	KB4569774
        NET461_Updates(NumberOfNET461_updates) = 4576614 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security and Quality Rollup for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1 and Microsoft .NET Framework 4.6.1 - June 2021	Yes	KB4576614
        NET461_Updates(NumberOfNET461_updates) = 4578962 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Security Update Only for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1 and Microsoft .NET Framework 4.6.1 - June 2021	Yes	KB4578962
        NET461_Updates(NumberOfNET461_updates) = 4585214 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security and Quality Rollup for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1 and Microsoft .NET Framework 4.6.1 - July 2021	Yes	KB4585214
        NET461_Updates(NumberOfNET461_updates) = 4597238 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Cumulative Security Update Only for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, Windows RT 8.1 and Microsoft .NET Framework 4.6.1 - October 2021	Yes	KB4597238
        NET461_Updates(NumberOfNET461_updates) = 4601048 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - November 9, 2021	Yes	KB4601048
        NET461_Updates(NumberOfNET461_updates) = 5001850 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - February 8, 2022	Yes	KB5001850
        NET461_Updates(NumberOfNET461_updates) = 5003549 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - March 8, 2022	Yes	KB5003549
        NET461_Updates(NumberOfNET461_updates) = 5004122 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Update for Windows 8.1, Windows 8.1 Embedded Standard, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - April 12, 2022	Yes	KB5004122
        NET461_Updates(NumberOfNET461_updates) = 5004759 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security and Quality Rollup for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - May 10, 2022	Yes	KB5004759
        NET461_Updates(NumberOfNET461_updates) = 5006064 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security and Quality Rollup for Windows 8.1, Windows 8.1 Embedded Standard, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - June 14, 2022	Yes	KB5006064
        NET461_Updates(NumberOfNET461_updates) = 5007157 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security and Quality Rollup for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - June 29, 2022	Yes	KB5007157
        NET461_Updates(NumberOfNET461_updates) = 5008875 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - August 12, 2022	Yes	KB5008875
        NET461_Updates(NumberOfNET461_updates) = 5010465 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - September 13, 2022	Yes	KB5010465
        NET461_Updates(NumberOfNET461_updates) = 5012147 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - October 11, 2022	Yes	KB5012147
        NET461_Updates(NumberOfNET461_updates) = 5013623 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - December 20, 2022	Yes	KB5013623
        ' 5012130 is smaller than 5012147, 5013623 and the other larger numbers above it. After
        ' sorting it moves ahead of 5012147 and 5013623, just after 5010465.
        NET461_Updates(NumberOfNET461_updates) = 5012130 : NumberOfNET461_updates += 1 ' 4.6.1 (1)	Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - October 11, 2022	Yes	KB5012130
        ' Final entry without an increment, so NumberOfNET461_updates ends at 101, the index of
        ' 5013643. To append, first add the increment to this line.
        NET461_Updates(NumberOfNET461_updates) = 5013643 ' 4.6.1 (1)	Security Only Update for Microsoft Windows 8.1, Windows 8.1 Embedded Standard, Windows RT 8.1, Windows Server 2012 R2, and Microsoft .NET Framework 4.6.1 - December 20, 2022	Yes	KB5013643

        ' Sorts indices 1 to 101. Afterwards 5013643 stays last as the largest value, and the tail
        ' reads 5010465, 5012130, 5012147, 5013623, 5013643.
        Array.Sort(NET461_Updates, 1, NumberOfNET461_updates)
    End Sub

End Module
