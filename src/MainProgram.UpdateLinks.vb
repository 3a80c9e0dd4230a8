Imports System.IO


Partial Module MainProgram


    ''' <summary>
    ''' Rebuilds Update_Link from scratch for the running foundation, as chosen by
    ''' Foundation_is_arm, Foundation_is_x86 and Foundation_is_x64. On return, records fill slots 1
    ''' to AnzUpdateLinks, sorted ascending by Nr, and slot 0 is not part of the list. Update_Link
    ''' must already be allocated with room for every record: it is filled by index and only resized
    ''' after the sort.
    ''' </summary>
    Public Sub Get_Update_Links()
        ' Index into Update_Link_To_Add for the merge loop near the end. That loop runs s from 1
        ' to the final value of j, so only filled slots are read and the rest of the 301-slot
        ' array is never touched. It is declared here at method level, while the other counters,
        ' named i, are declared in their For statements. After the merge loop ends it is not read
        ' again.
        Dim s As Integer
        ' Slots 0 to 300; slot 0 stays unused because j is raised before each write. The loops and
        ' fixed entries below add 220 entries on x86 (27+27+35+27+23+23 from the loops, 45 fixed,
        ' 13 in the non-ARM branch), 193 on x64 and 46 on ARM. That leaves 80 free slots on x86
        ' before an IndexOutOfRangeException.
        Dim Update_Link_To_Add(300) As Update_links
        ' Counts the entries written so far into Update_Link_To_Add, and is also the slot of the
        ' last one, because every write comes after j = j + 1. The count runs on through three
        ' stages: the six range loops, the fixed list shared by all foundations, and the
        ' per-foundation entries inside the If below. Each stage therefore appends after the
        ' previous one. Example on x64: the loops leave j at 135 because the second loop adds
        ' nothing there, the fixed list fills slots 136 to 180, and 2761936 lands in slot 181.
        Dim j As Integer
        ' Running number for the six range loops. Each loop sets it to its first number, and the
        ' body both stores it in Nr and concatenates it into the file name, so a record's path
        ' always names its own number. Example: in the third loop, nr 3151870 gives a record with
        ' Nr 3151870 and an x64 path ending in "Windows8.1-KB3151870-x86-x64.exe". It is a Long,
        ' the same type as the sort keys built at the end.
        Dim nr As Long


        ' the indiviual filters
        j = 0
        'Not availible: 3200679

        ' .NET KB's that are .msu with nested cab
        nr = 3045595
        ' Do ... Loop Until tests after the body, so the range is inclusive and the body runs once
        ' even if the start lies past the end. 3045595 to 3045621 gives 27 numbers. On ARM the
        ' loop still walks the whole range but adds nothing.
        Do
            ' On ARM j is not raised, so the add list has no gap there. The next entry written,
            ' the first of the fixed list, still lands in slot 1, and the merge loop, which reads
            ' slots 1 to j, sees no empty slot.
            If Foundation_is_arm = False Then
                ' Example on x86 and x64: the first pass writes slot 1 for 3045595 and the last
                ' pass writes slot 27 for 3045621. Every later stage on those foundations starts
                ' from 27.
                j = j + 1
                ' Only Nr and cab are set, no paths. In the merge, each number either raises cab
                ' on an existing record or, being new, becomes an "OLD for BAD" filler. None of
                ' 3045595 to 3045621 appear in the lists below, so on x86 and x64 all 27 become
                ' fillers.
                Update_Link_To_Add(j).Nr = nr
                Update_Link_To_Add(j).cab = True
            End If
            ' The increment sits outside the If and is the only step that moves nr toward the end
            ' of the range. Placed inside the If, on ARM nr would never change and Loop Until nr >
            ' 3045621 would never become true. The five loops below use the same layout.
            nr = nr + 1
        Loop Until nr > 3045621

        ' .NET KB's not cab
        nr = 3102468
        ' Second range, 3102468 to 3102494 inclusive, 27 numbers. The number just below it,
        ' 3102467, is not part of this loop. It is written separately in the non-ARM branch, where
        ' its cab flag follows Foundation_is_x86. None of the 27 numbers occurs in the
        ' hand-written list, so on x86 each of them is new in the merge.
        Do
            ' x86 only: on x64 and ARM the whole range is skipped, so these 27 numbers do not
            ' appear there at all.
            If Foundation_is_x86 = True Then
                j = j + 1
                ' On x86, j continues from 27, so this loop fills slots 28 to 54 and the third
                ' loop starts at slot 55. On x64 nothing is written here, and the third loop
                ' starts at slot 28.
                Update_Link_To_Add(j).Nr = nr
                ' The x86 field gets a path below, so on x86 the merge appends this entry
                ' unchanged as a new record carrying cab True and the full file path, instead of
                ' turning it into a filler. On x64 and ARM the loop writes nothing, so there is
                ' nothing from it to merge.
                Update_Link_To_Add(j).cab = True
                ' x64 and arm are set to "" rather than left Nothing, so the tag-stripping loop
                ' after the merge never meets a Nothing string. Unlike the hand-written entries,
                ' the x86 value is a full file path under BRITENIX_path, not a folder name.
                Update_Link_To_Add(j).x64 = ""
                ' .NET 3.0. 3.51 does not work from original on W8.1. x64, so we need to link to the OLD files
                Update_Link_To_Add(j).x86 = BRITENIX_path & "/x64 and x86/OLD for BAD/Windows8.1-KB" & nr & "-x86-x64.exe"
                Update_Link_To_Add(j).arm = ""
            End If
            ' Increment outside the If, as in every range loop. On x64 and ARM the loop still
            ' counts through to 3102494 and ends instead of spinning on the first number.
            nr = nr + 1
        Loop Until nr > 3102494
        ' Third range, 3151865 to 3151899 inclusive, 35 numbers, the largest of the six. None of
        ' them is in the hand-written list, so on x86 and x64 each entry is appended in the merge
        ' with its file path. 3151864, one below the start, is added later with cab only and no
        ' path, so it becomes a filler instead.
        nr = 3151865
        Do
            If Foundation_is_arm = False Then
                ' On x86 this loop fills slots 55 to 89, after the 54 entries of the first two
                ' loops. On x64 it fills slots 28 to 62, because the second loop wrote nothing
                ' there.
                j = j + 1
                Update_Link_To_Add(j).Nr = nr
                Update_Link_To_Add(j).cab = True
                ' One file name ending in -x86-x64 serves both architectures, so x86 copies the
                ' x64 string. arm is set to "" so that no field stays Nothing.
                Update_Link_To_Add(j).x64 = BRITENIX_path & "/x64 and x86/Windows8.1-KB" & nr & "-x86-x64.exe"
                ' x86 is copied from x64 after x64 is built, so for this range both fields hold
                ' the same path. The merge tests only the field of the running foundation, x64 on
                ' x64 and x86 on x86, and finds a non-empty string either way, so the entry is
                ' appended on both foundations.
                Update_Link_To_Add(j).x86 = Update_Link_To_Add(j).x64
                Update_Link_To_Add(j).arm = ""
            End If
            nr = nr + 1
        Loop Until nr > 3151899
        ' Fourth range, 3186540 to 3186566 inclusive, 27 numbers, built the same way as the third.
        ' Here too the number just below the start, 3186539, is written later without a path and
        ' ends as a filler on x86 and x64, while these 27 keep their file paths.
        nr = 3186540
        Do
            If Foundation_is_arm = False Then
                ' Slots 90 to 116 on x86 and 63 to 89 on x64, continuing straight from the third
                ' loop.
                j = j + 1
                Update_Link_To_Add(j).Nr = nr
                Update_Link_To_Add(j).cab = True
                Update_Link_To_Add(j).x64 = BRITENIX_path & "/x64 and x86/Windows8.1-KB" & nr & "-x86-x64.exe"
                Update_Link_To_Add(j).x86 = Update_Link_To_Add(j).x64
                Update_Link_To_Add(j).arm = ""
            End If
            nr = nr + 1
        Loop Until nr > 3186566
        ' Fifth range, 4033370 to 4033392 inclusive, 23 numbers. 4033369, just below it, is added
        ' later without a path, and the hand-written 4033428 lies above the range. No number here
        ' meets an existing record, so on x86 and x64 all 23 are appended in the merge with their
        ' file paths.
        nr = 4033370
        Do
            If Foundation_is_arm = False Then
                ' Slots 117 to 139 on x86 and 90 to 112 on x64.
                j = j + 1
                Update_Link_To_Add(j).Nr = nr
                Update_Link_To_Add(j).cab = True
                ' Example: nr 4033370 gives BRITENIX_path followed by "/x64 and
                ' x86/Windows8.1-KB4033370-x86-x64.exe". The segment "/x64 and x86" is none of the
                ' tags removed after the merge.
                Update_Link_To_Add(j).x64 = BRITENIX_path & "/x64 and x86/Windows8.1-KB" & nr & "-x86-x64.exe"
                Update_Link_To_Add(j).x86 = Update_Link_To_Add(j).x64
                Update_Link_To_Add(j).arm = ""
            End If
            nr = nr + 1
        Loop Until nr > 4033392
        ' Sixth range, 4486106 to 4486128 inclusive, 23 numbers. 4486105, one below the start,
        ' belongs to no loop. It stays a hand-written record with Net480 folders on every
        ' foundation, and on x86 and x64 it only gains cab from an add entry written later.
        nr = 4486106
        Do
            ' 4486106 to 4486128 also appear in the hand-written list with LP folders. Because
            ' this entry carries paths, the merge replaces those records with this one on x86 and
            ' x64.
            If Foundation_is_arm = False Then
                ' Slots 140 to 162 on x86 and 113 to 135 on x64. These are the last loop entries,
                ' which is why the fixed list starts at 163 and 136.
                j = j + 1
                Update_Link_To_Add(j).Nr = nr
                Update_Link_To_Add(j).cab = True
                Update_Link_To_Add(j).x64 = BRITENIX_path & "/x64 and x86/Windows8.1-KB" & nr & "-x86-x64.exe"
                Update_Link_To_Add(j).x86 = Update_Link_To_Add(j).x64
                Update_Link_To_Add(j).arm = ""
            End If
            nr = nr + 1
        Loop Until nr > 4486128
        ' .NET Failed patches
        j = j + 1
        ' This fixed list runs on every foundation, ARM included, and sets no paths. Some numbers
        ' are already in the lists below: 2890660, 2932246, 3012997, 3034394, 3048100, 4021918,
        ' 4036479 and 5001088 on x86 and x64, and 3012997 and 2936897 on ARM. Those only get cab
        ' raised. The rest become "OLD for BAD" fillers.
        Update_Link_To_Add(j).Nr = 2882342
        ' The fixed list starts wherever the loops left j. Its first entry, 2882342, sits in slot
        ' 163 on x86 after 162 loop entries, in slot 136 on x64 after 135, and in slot 1 on ARM,
        ' where every loop adds nothing. Each following entry repeats the same raise-then-write
        ' steps, so j always names the entry just written.
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2882351
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2887535
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2887536
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2887537
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2890139
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2890141
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2890142
        Update_Link_To_Add(j).cab = True
        j = j + 1
        ' On ARM the hand-written list has no 2890660. There this entry is new, has no arm path
        ' and has cab True, so it becomes a filler with the three "OLD for BAD" folders. On x86
        ' and x64 it meets an existing record instead.
        Update_Link_To_Add(j).Nr = 2890660
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2891213
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2891214
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2891300
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2892082
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2895233
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2897942
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2898464
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2902816
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2907800
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2913253
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2914220
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2917488
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2917931
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2917932
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2920540
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2930169
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2930294
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2932246
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2933810
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2933811
        Update_Link_To_Add(j).cab = True
        j = j + 1
        ' On x86 and x64 the hand-written list has no 2936897, so there this entry becomes an "OLD
        ' for BAD" filler. On ARM it meets the ARM record of the same number.
        Update_Link_To_Add(j).Nr = 2936897
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2953600
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2958263
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2958265
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 2967162
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 3012997
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 3024995
        Update_Link_To_Add(j).cab = True
        j = j + 1
        ' On x86 and x64 this entry meets the hand-written 3034394 with its "DVD" folders. The
        ' entry carries no path, so the record keeps those folders and only gains cab True.
        Update_Link_To_Add(j).Nr = 3034394
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 3036216
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 3048100
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 3158626
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 4021918
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 4036479
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 4057903
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 4072650
        Update_Link_To_Add(j).cab = True
        j = j + 1
        Update_Link_To_Add(j).Nr = 5001088 'some Updates superceding here must be added because of WurInitialize
        ' Last of the 45 fixed entries. After it j stands at 207 on x86, 180 on x64 and 45 on ARM,
        ' and the per-foundation add entries inside the If below continue from there.
        Update_Link_To_Add(j).cab = True
        ' we need to add superseding updates, but filter to only those WURInitialize needs
        ' Otherwise single Updates depending on Cab=True get marked as LOOSE
        ' and Updates were no x86 or x64 or arm URLs were specified get lost

        For i As Integer = 0 To Update_Link.Length - 1
            ' Every slot is cleared, not just the old count, so nothing from an earlier call leaks
            ' in. Every path field also starts as "" rather than Nothing. Entries below that set
            ' only one architecture rely on this for the other fields.
            Update_Link(i).Nr = 0
            ' The loop bound is read from Update_Link itself. If the array were Nothing,
            ' Update_Link.Length would throw a NullReferenceException before any record is
            ' written. Clearing up to the current length also wipes any records left past the new
            ' count by an earlier call that produced more of them.
            Update_Link(i).x86 = ""
            Update_Link(i).x64 = ""
            Update_Link(i).arm = ""
            Update_Link(i).cab = False
            ' Both flags start False in every slot. The merge only ever sets cab or gz to True,
            ' never back, so after this reset a record ends with cab True only in two cases: an
            ' add entry for its number had cab True, or the record itself was appended from the
            ' add list.
            Update_Link(i).gz = False
        Next

        ' AnzUpdateLinks is both the record count and the index of the last record, because
        ' records live in slots 1 to AnzUpdateLinks.
        AnzUpdateLinks = 0
        ' Slot 0 lies outside the list: the merge search, the tag loop and the sort all start at
        ' 1. A k of 0 in the merge therefore means "not found".
        Update_Link(0).Nr = 1

        ' x86 and x64 share this list. An entry with only x64 set, such as the "Server" folders,
        ' keeps x86 as "" from the reset. An entry with only x86 set keeps x64 as "".
        If Foundation_is_arm = False Then

            ' Every hand-written record uses the same two steps: raise AnzUpdateLinks, then write
            ' into that slot. The counter therefore always names the last filled slot, and the
            ' first record goes to slot 1. The writes go by index with no length check, so each
            ' slot must already exist.
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 917607
            Update_Link(AnzUpdateLinks).x64 = "Client/Additions"
            ' Here x64 and x86 carry the same folder, so the update sits in the same place on both
            ' foundations. In many records below they differ: x64 names a "Client and Server"
            ' folder and x86 the matching "Client" folder, as in 2790621 next.
            Update_Link(AnzUpdateLinks).x86 = "Client/Additions"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2693643
            Update_Link(AnzUpdateLinks).x64 = "Client/RSAT"
            Update_Link(AnzUpdateLinks).x86 = "Client/RSAT"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2790621
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Additions"
            Update_Link(AnzUpdateLinks).x86 = "Client/Additions"
            AnzUpdateLinks = AnzUpdateLinks + 1
            ' Only x64 is set. On x86 this record stays in the list with an empty x86 folder.
            Update_Link(AnzUpdateLinks).Nr = 2828230
            Update_Link(AnzUpdateLinks).x64 = "Server/Additions"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2877939
            ' Only x64 is set, as in the record above. The text " (NON .msu)" is none of the tags
            ' removed after the merge, so the x64 folder reaches the final list as
            ' "Server/Additions (NON .msu)".
            Update_Link(AnzUpdateLinks).x64 = "Server/Additions (NON .msu)"
            ' Not availible: 2890660
            AnzUpdateLinks = AnzUpdateLinks + 1
            ' No path is set. The fixed add list also carries 2890660, so after the merge this
            ' record has cab True and still no folder.
            Update_Link(AnzUpdateLinks).Nr = 2890660
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2894852
            ' Neither "/Net35" nor "/Satisfy WU" is among the tags stripped after the merge. Those
            ' tags are "/VMdriver", the version tags from "/Net451" to "/Net480", and
            ' "/GroupPolicy", "/AD LDS", "/BPA" and "/NFS". So "Client and Server/Net35/Satisfy
            ' WU" and "Client/Net35/Satisfy WU" stay exactly as written.
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35/Satisfy WU"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35/Satisfy WU"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2898847
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2898850
            ' This is the only non-ARM record with "/Net451", and the strip loop turns its folders
            ' into "Client and Server" and "Client". The ARM list writes the same number with a
            ' plain "Client", so every foundation ends with an untagged folder for it.
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net451"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net451"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2899189
            Update_Link(AnzUpdateLinks).x64 = "Client/Additions"
            Update_Link(AnzUpdateLinks).x86 = "Client/Additions"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2908802
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2913236
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2919355
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2929699
            Update_Link(AnzUpdateLinks).x64 = "Client/Additions"
            Update_Link(AnzUpdateLinks).x86 = "Client/Additions"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2932046
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            ' Also in the fixed add list, so it ends with cab True. "/DVD" is not among the
            ' stripped tags and stays in the folder.
            Update_Link(AnzUpdateLinks).Nr = 2932246
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/DVD"
            Update_Link(AnzUpdateLinks).x86 = "Client/DVD"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2934018
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            ' No folder is set, and no add entry carries 2937220. On x86 and x64 this record
            ' therefore keeps all three folders as "" and cab False through the merge and reaches
            ' the final list that way.
            Update_Link(AnzUpdateLinks).Nr = 2937220
            ' Not availible: 2937592
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2937592
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Satisfy WU"
            Update_Link(AnzUpdateLinks).x86 = "Client/Satisfy WU"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2938439
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Satisfy WU"
            Update_Link(AnzUpdateLinks).x86 = "Client/Satisfy WU"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2938772
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2954879
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2966826
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2966828
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2968296
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2968599
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Satisfy WU"
            Update_Link(AnzUpdateLinks).x86 = "Client/Satisfy WU"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2972103
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2973201
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Satisfy WU"
            Update_Link(AnzUpdateLinks).x86 = "Client/Satisfy WU"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2978122
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35/Satisfy WU"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35/Satisfy WU"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2978742
            Update_Link(AnzUpdateLinks).x64 = "Client/WMC/Satisfy WU"
            Update_Link(AnzUpdateLinks).x86 = "Client/WMC/Satisfy WU"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2982998
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/IIS/Satisfy WU"
            Update_Link(AnzUpdateLinks).x86 = "Client/IIS/Satisfy WU"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2989930
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2990967
            ' "/not integratable" is not a stripped tag, so this folder and the other "not
            ' integratable" folders below pass the tag loop unchanged.
            Update_Link(AnzUpdateLinks).x64 = "Client/not integratable"
            Update_Link(AnzUpdateLinks).x86 = "Client/not integratable"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2990999
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/IE11"
            Update_Link(AnzUpdateLinks).x86 = "Client/IE11"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2996883
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/server or RSAT"
            Update_Link(AnzUpdateLinks).x86 = "Client/RSAT"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2999226
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Satisfy WU"
            Update_Link(AnzUpdateLinks).x86 = "Client/Satisfy WU"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3000059
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3000483
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3000850
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3003385
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3003667
            Update_Link(AnzUpdateLinks).x64 = "Client/Additions"
            Update_Link(AnzUpdateLinks).x86 = "Client/Additions"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3004070
            ' Only x64 is set, so on x86 this record keeps x86 as "" from the reset and stays in
            ' the list with an empty x86 folder. The other plain "Server" records below behave the
            ' same way.
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3004544
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3004545
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Satisfy WU"
            Update_Link(AnzUpdateLinks).x86 = "Client/Satisfy WU"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3009016
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3012235
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3012702
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            ' Also in the fixed add list, so it ends with cab True while keeping "Client and
            ' Server/LP" and "Client/LP".
            Update_Link(AnzUpdateLinks).Nr = 3012997
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3013040
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3013108
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/server or RSAT"
            Update_Link(AnzUpdateLinks).x86 = "Client/RSAT"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3013172
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3013531
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3013538
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3013769
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3013791
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3013816
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3014136
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3014176
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3015354
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3015696
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3016407
            ' Only x64 is set, so on x86 the record keeps x86 as "". "/cluster" is not a stripped
            ' tag, so the folder ends as "Server/cluster".
            Update_Link(AnzUpdateLinks).x64 = "Server/cluster"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3018133
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3019270
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3019274
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3019276
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3019978
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3020370
            Update_Link(AnzUpdateLinks).x64 = "Client"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3020393
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3020773
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3021128
            Update_Link(AnzUpdateLinks).x64 = "Client/not integratable"
            Update_Link(AnzUpdateLinks).x86 = "Client/not integratable"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3022776
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3023219
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3024260
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3024680
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3024681
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3024751
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3024755
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3027113
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3027174
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3029348
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3029606
            Update_Link(AnzUpdateLinks).x64 = "Client"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3030736
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/IIS"
            Update_Link(AnzUpdateLinks).x86 = "Client/IIS"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3031420
            Update_Link(AnzUpdateLinks).x64 = "Server/cluster"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3031989
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3034394
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/DVD"
            Update_Link(AnzUpdateLinks).x86 = "Client/DVD"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3036202
            Update_Link(AnzUpdateLinks).x64 = "Client/embedded"
            Update_Link(AnzUpdateLinks).x86 = "Client/embedded"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3036606
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3036612
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3037576
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3038022
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3038256
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Additions"
            Update_Link(AnzUpdateLinks).x86 = "Client/Additions"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3040017
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3042121
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3042825
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3044108
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3044374
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3044673
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3044759
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3045682
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Additions"
            Update_Link(AnzUpdateLinks).x86 = "Client/Additions"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3045717
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3045719
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3045999
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3046017
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3046339
            ' The folder begins with "Client and Server", yet only x64 is set, so on x86 this
            ' record keeps an empty x86 folder. "/Hyper-V" passes the tag loop unchanged.
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Hyper-V"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3046480
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3046481
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3046737
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3047154
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3047254
            Update_Link(AnzUpdateLinks).x64 = "Client"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3048100
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/DVD"
            Update_Link(AnzUpdateLinks).x86 = "Client/DVD"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3048803
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3050205
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3053744
            Update_Link(AnzUpdateLinks).x64 = "Client"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3053863
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3053946
            Update_Link(AnzUpdateLinks).x64 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3054203
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3054256
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3054464
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3055323
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3056347
            Update_Link(AnzUpdateLinks).x64 = "Client"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3059317
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3060793
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3061493
            Update_Link(AnzUpdateLinks).x64 = "Client"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3061512
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3062760
            Update_Link(AnzUpdateLinks).x64 = "Client"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3063843
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/not integratable"
            Update_Link(AnzUpdateLinks).x86 = "Client/not integratable"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3064059
            Update_Link(AnzUpdateLinks).x64 = "Client"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3064209
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3066044
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/DVD"
            Update_Link(AnzUpdateLinks).x86 = "Client/DVD"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3067699
            Update_Link(AnzUpdateLinks).x64 = "Client"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3069129
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3071675
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3071756
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3071787
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3072307
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3073630
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3074545
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3075610
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3075872
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3076949
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3078405
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3078627
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3078689
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3078919
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3080149
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3080780
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3080800
            Update_Link(AnzUpdateLinks).x64 = "Client"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3082808
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3083669
            Update_Link(AnzUpdateLinks).x64 = "Client/not integratable"
            Update_Link(AnzUpdateLinks).x86 = "Client/not integratable"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3084135
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3084905
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3086255
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3086795
            Update_Link(AnzUpdateLinks).x64 = "Client"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3087137
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3087856
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Hyper-V"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3091057
            Update_Link(AnzUpdateLinks).x64 = "Server/cluster"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3091297
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3093272
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3094486
            ' x64 gets "Client and Server" but no x86 folder is written, so on x86 the record
            ' keeps x86 as "". The same holds, among others, for 3123245, 3133043, 3145432 and
            ' 4535680 below.
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3097992
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3100473
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3101705
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3102429
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3102770
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3103616
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3103696
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3103709
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3108326
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3109103
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3109156
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3109560
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3110329
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3114025
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3115224
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3121261
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3123245
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3126030
            Update_Link(AnzUpdateLinks).x64 = "Client"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3126434
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3126587
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3127060
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3127222
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3133043
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3133690
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Hyper-V"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3134179
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3134812
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/server or RSAT"
            Update_Link(AnzUpdateLinks).x86 = "Client/RSAT"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3134813
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3137728
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3137923
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3138910
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3138962
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3139914
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3140185
            Update_Link(AnzUpdateLinks).x64 = "Client/not WMC"
            Update_Link(AnzUpdateLinks).x86 = "Client/not WMC"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3140219
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3140234
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3145384
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3145432
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3146604
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3146723
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3146751
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3150513
            Update_Link(AnzUpdateLinks).x64 = "Client/Additions/Satisfy WU"
            Update_Link(AnzUpdateLinks).x86 = "Client/Additions/Satisfy WU"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3156059
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3159398
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3161102
            Update_Link(AnzUpdateLinks).x64 = "Client"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3161949
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3172614
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3175024
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3178539
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3179574
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3191564
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Additions"
            Update_Link(AnzUpdateLinks).x86 = "Client/Additions"
            AnzUpdateLinks = AnzUpdateLinks + 1
            ' Nr comes from Last_NET46_RollupFix_KB, not from a literal, and the sort places it by
            ' its value. "/Net461" is stripped later, leaving "Client and Server" and "Client".
            Update_Link(AnzUpdateLinks).Nr = Last_NET46_RollupFix_KB
            ' If Last_NET46_RollupFix_KB holds a number that an add entry also carries, the merge
            ' treats this record like any literal one. A path-less add entry only raises cab on
            ' it, while an add entry with a path replaces it whole. If the value equals another
            ' number written in this list, the list holds that number twice.
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net461"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net461"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4016754
            Update_Link(AnzUpdateLinks).x64 = "Client/not integratable"
            Update_Link(AnzUpdateLinks).x86 = "Client/not integratable"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4054999
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35/Satisfy WU"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35/Satisfy WU"
            AnzUpdateLinks = AnzUpdateLinks + 1
            ' 4486105 is also in the non-ARM add list with cab True and no path, so the merge only
            ' raises cab here. The folders end as "Client and Server" and "Client" once "/Net480"
            ' is stripped.
            Update_Link(AnzUpdateLinks).Nr = 4486105
            ' On x86 and x64 the non-ARM add entry for 4486105 carries no path, so this record
            ' keeps these folders through the merge and only loses the "/Net480" tag afterwards.
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486106
            ' On x86 and x64 the sixth loop above adds 4486106 to 4486128 again, each with a full
            ' BRITENIX_path file path. The merge then replaces each of these records wholesale, so
            ' these LP folders do not reach the final list there.
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486107
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486108
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486109
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486110
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486111
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486112
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486113
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486114
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486115
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486116
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486117
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486118
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486119
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486120
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486121
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486122
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486123
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486124
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486125
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486126
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486127
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486128
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/LP/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/LP/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4535680
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4567409
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Additions"
            Update_Link(AnzUpdateLinks).x86 = "Client/Additions"
            AnzUpdateLinks = AnzUpdateLinks + 1
            ' Also in the fixed add list, so this record ends with cab True. "/VMdriver" is
            ' stripped later, leaving "Client and Server" and "Client".
            Update_Link(AnzUpdateLinks).Nr = 5001088
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/VMdriver"
            Update_Link(AnzUpdateLinks).x86 = "Client/VMdriver"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 5008868
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 5013631
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net480"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net480"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 5013638
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net35"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net35"
            AnzUpdateLinks = AnzUpdateLinks + 1
            ' Nr comes from Last_RollupFix_KB and is sorted by its value like any literal.
            Update_Link(AnzUpdateLinks).Nr = Last_RollupFix_KB
            ' The folders carry no tag, so this record passes the tag loop as "Client and Server"
            ' and "Client". Like the Last_NET46_RollupFix_KB record, the merge finds it by value,
            ' so an add entry with the same number would update it.
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 5014025
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/not integratable"
            Update_Link(AnzUpdateLinks).x86 = "Client/not integratable"
            AnzUpdateLinks = AnzUpdateLinks + 1
            ' From here on the numbers no longer rise; for example, 2976978 follows 5014025. Order
            ' in this list does not change the result. The merge search is linear over all
            ' records, and Array.Sort at the end reorders every record by Nr.
            Update_Link(AnzUpdateLinks).Nr = 2976978
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Additions"
            Update_Link(AnzUpdateLinks).x86 = "Client/Additions"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2938066
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/server or RSAT"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2967917
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2978002
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2994290
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2995518
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2962409
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/server or RSAT"
            Update_Link(AnzUpdateLinks).x86 = "Client/RSAT"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3014442
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3021910
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/not integratable" ' must be besides NET 4.6.1 in integrate_dotnet()
            Update_Link(AnzUpdateLinks).x86 = "Client/not integratable"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3023869
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Hyper-V"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3031598
            ' Only x86 is set, here and for 3093571 and 3172729 below. On x64 these records keep
            ' x64 as "" and stay in the list with an empty x64 folder.
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3045634
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3045685
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3060681
            Update_Link(AnzUpdateLinks).x64 = "Server"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2970653
            Update_Link(AnzUpdateLinks).x64 = "Server/cluster"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3047280
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            ' x64 and x86 point to differently named folders here, "Client and Server" and
            ' "Client/RSAT". Neither contains a stripped tag, so both are kept as written.
            Update_Link(AnzUpdateLinks).x86 = "Client/RSAT"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3054290
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/DVD"
            Update_Link(AnzUpdateLinks).x86 = "Client/DVD"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3093571
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3147071
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3172729
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3138602
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3109976
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3003057
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/IE11"
            Update_Link(AnzUpdateLinks).x86 = "Client/IE11"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3061817
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3077715
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3088956
            ' Worked case for the tag loop: "Client and Server/Net460" becomes "Client and Server"
            ' and "Client/Net460" becomes "Client", so after stripping this record looks like the
            ' untagged records around it.
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/Net460"
            Update_Link(AnzUpdateLinks).x86 = "Client/Net460"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3092627
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3092688
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/server or RSAT"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3109976
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3138602
            Update_Link(AnzUpdateLinks).x64 = "Client and Server"
            Update_Link(AnzUpdateLinks).x86 = "Client" ' formerly Client and Server, therefore we need to download, not to copy here in integrate_31_32()
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3184143
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/not integratable"
            Update_Link(AnzUpdateLinks).x86 = "Client/not integratable"
            AnzUpdateLinks = AnzUpdateLinks + 1
            ' Also in the fixed add list, so it ends with cab True. After stripping, the folder is
            ' "Client and Server".
            Update_Link(AnzUpdateLinks).Nr = 4021918
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/VMdriver"
            Update_Link(AnzUpdateLinks).x86 = "Client/VMdriver"
            AnzUpdateLinks = AnzUpdateLinks + 1
            ' Same as the record above: cab is raised by the fixed add list, and "/VMdriver" is
            ' stripped.
            Update_Link(AnzUpdateLinks).Nr = 4036479
            Update_Link(AnzUpdateLinks).x64 = "Client and Server/VMdriver"
            Update_Link(AnzUpdateLinks).x86 = "Client/VMdriver"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4033428
            Update_Link(AnzUpdateLinks).x64 = "Client and Server" ' there haven't been x86 versions of these END November 2016 patches

            ' On x86 the fixed list ended at slot 207, so this entry goes to slot 208 and the
            ' non-ARM entries run to slot 220. On x64 they run from slot 181 to slot 193.
            j = j + 1
            ' Non-ARM only. It carries no path, so it becomes a filler record, because no record
            ' above has this number.
            Update_Link_To_Add(j).Nr = 2761936
            Update_Link_To_Add(j).cab = True
            ' NET Failed patches
            j = j + 1
            ' 2938772 is already in the list above, so only its cab flag is raised.
            Update_Link_To_Add(j).Nr = 2938772
            Update_Link_To_Add(j).cab = True
            j = j + 1
            ' None of the nine numbers from 2939471 to 4033369 in this run has a hand-written
            ' record above, and none falls inside a range loop. 3151864, 3186539 and 4033369 each
            ' sit one below a loop's start. On x86 and x64 each of these nine entries therefore
            ' becomes a filler with the three "OLD for BAD" folders.
            Update_Link_To_Add(j).Nr = 2939471
            Update_Link_To_Add(j).cab = True
            j = j + 1
            Update_Link_To_Add(j).Nr = 3037623
            Update_Link_To_Add(j).cab = True
            j = j + 1
            Update_Link_To_Add(j).Nr = 3004908
            Update_Link_To_Add(j).cab = True
            j = j + 1
            Update_Link_To_Add(j).Nr = 3063284
            Update_Link_To_Add(j).cab = True
            j = j + 1
            Update_Link_To_Add(j).Nr = 3071740
            Update_Link_To_Add(j).cab = True
            j = j + 1
            Update_Link_To_Add(j).Nr = 3063110
            Update_Link_To_Add(j).cab = True
            j = j + 1
            Update_Link_To_Add(j).Nr = 3151864
            Update_Link_To_Add(j).cab = True
            j = j + 1
            Update_Link_To_Add(j).Nr = 3186539
            Update_Link_To_Add(j).cab = True
            j = j + 1
            Update_Link_To_Add(j).Nr = 4033369 ' superseded by 4048438
            Update_Link_To_Add(j).cab = True

            ' 3102467 lies one below the second loop's range, so it meets neither a loop entry nor
            ' a hand-written record and is always new in the merge. Its outcome then depends on
            ' cab alone.
            j = j + 1
            ' On x64 cab is False and no path is set, so the merge drops this number. Only x86
            ' keeps it, as an "OLD for BAD" filler.
            Update_Link_To_Add(j).Nr = 3102467
            Update_Link_To_Add(j).cab = Foundation_is_x86 ' for some reason, W8.1. installed here, is cab. the non-cab version was removed by MSFT?

            j = j + 1
            ' Already in the list above with Net480 folders, so this only raises cab on that
            ' record.
            Update_Link_To_Add(j).Nr = 4486105
            Update_Link_To_Add(j).cab = True

        Else
            ' ARM branch: only arm is set, so x86 and x64 stay "" from the reset. 2769299 gets no
            ' folder at all.
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2769299
            ' Not availible: 2898850. Urpsprungslink has fehler (cab 200, aber inhalt 404). Selbstgemachtes
            AnzUpdateLinks = AnzUpdateLinks + 1
            ' On ARM 2898850 gets a plain "Client", while the non-ARM list files it under
            ' "/Net451". After the tag loop every foundation ends with a plain "Client" or "Client
            ' and Server" folder for this number.
            Update_Link(AnzUpdateLinks).Nr = 2898850
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2899189
            Update_Link(AnzUpdateLinks).arm = "Client/Additions"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2919355
            ' Most ARM records use a plain "Client" with no tag, which passes the tag loop
            ' unchanged and is the folder they keep in the final list.
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2932046
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2934018
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            ' No folder is set. 2936897 is also in the fixed add list, so it ends with cab True.
            Update_Link(AnzUpdateLinks).Nr = 2936897
            ' Not availible: 2937592
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2937592
            ' "/Satisfy WU" is not stripped, so this and the other "Client/Satisfy WU" ARM folders
            ' stay as written.
            Update_Link(AnzUpdateLinks).arm = "Client/Satisfy WU"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2938439
            Update_Link(AnzUpdateLinks).arm = "Client/Satisfy WU"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2954879
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2971239
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2989930
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2994290
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2995518
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3000483
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3000850
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3003667
            Update_Link(AnzUpdateLinks).arm = "Client/Additions"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3004545
            Update_Link(AnzUpdateLinks).arm = "Client/Satisfy WU"
            ' Not availible: 3010788
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3010788
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3012235
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            ' Also in the fixed add list, so it ends with cab True and keeps "Client/LP".
            Update_Link(AnzUpdateLinks).Nr = 3012997
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3013172
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3013531
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3013538
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3013769
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3013816
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3014442
            Update_Link(AnzUpdateLinks).arm = "Client/Satisfy WU"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3015696
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3018133
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3019978
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3020370
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3023266
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3024751
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3024755
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3029606
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3033055
            Update_Link(AnzUpdateLinks).arm = "Client/Satisfy WU"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3033446
            Update_Link(AnzUpdateLinks).arm = "Client/Satisfy WU"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3036612
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3038002
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3042085
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3044374
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3044673
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3045717
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3045719
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3045999
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3046017
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3046737
            Update_Link(AnzUpdateLinks).arm = "Client"
            ' Not availible: 3046743
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3046743
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3047254
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3053863
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3054256
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3054464
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3055323
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3056347
            Update_Link(AnzUpdateLinks).arm = "Client"
            ' Not availible: 3058168
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3058168
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3059317
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3061493
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3061512
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3062760
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3063843
            Update_Link(AnzUpdateLinks).arm = "Client/not integratable"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3064059
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3071756
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3076949
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3078405
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3080149
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3080800
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3084135
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3087137
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3091297
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3097667
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3100473
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3102429
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3103616
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3103696
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3103709
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3109103
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3110329
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3121261
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3124280
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3126030
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3126434
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3126587
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3137728
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3138910
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3139914
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3140219
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3140234
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3145384
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3146604
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3146723
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3146751
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3156059
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3159398
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3161949
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3172614
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3172729
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3175024
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3178539
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3179574
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            ' On ARM this variable's record gets "Client" with no "/Net461" tag, so nothing is
            ' stripped. x86 and x64 reach the same plain folder only after the tag loop removes
            ' their "/Net461".
            Update_Link(AnzUpdateLinks).Nr = Last_NET46_RollupFix_KB
            Update_Link(AnzUpdateLinks).arm = "Client"

            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486105
            ' "/Net480" is stripped later, so the folder ends as "Client".
            Update_Link(AnzUpdateLinks).arm = "Client/Net480"

            ' .NET newest Arm KB for 4.8 Patch Rollup
            AnzUpdateLinks = AnzUpdateLinks + 1
            ' On ARM the sixth loop is skipped, so these 23 records keep "Client/LP". They are the
            ' only ones in that range whose folder survives the merge.
            Update_Link(AnzUpdateLinks).Nr = 4486106
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486107
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486108
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486109
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486110
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486111
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486112
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486113
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486114
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486115
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486116
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486117
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486118
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486119
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486120
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486121
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486122
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486123
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486124
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486125
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486126
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486127
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 4486128
            Update_Link(AnzUpdateLinks).arm = "Client/LP"
            ' END .NET 4.8 Arm
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 5013631
            ' "/Net480" is stripped after the merge, so 5013631 ends on ARM with "Client". This
            ' matches the plain folders that x86 and x64 get once their own "/Net480" is removed.
            Update_Link(AnzUpdateLinks).arm = "Client/Net480"

            AnzUpdateLinks = AnzUpdateLinks + 1
            ' As on x86 and x64, Nr comes from Last_RollupFix_KB and the record is sorted by that
            ' value. Its "Client" folder has no tag to strip.
            Update_Link(AnzUpdateLinks).Nr = Last_RollupFix_KB
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 5014025
            Update_Link(AnzUpdateLinks).arm = "Client/not integratable"

            AnzUpdateLinks = AnzUpdateLinks + 1
            ' As in the non-ARM list, the numbers from here no longer rise, and the final
            ' Array.Sort orders them. The merge does not depend on order, because it searches
            ' every record.
            Update_Link(AnzUpdateLinks).Nr = 2962409
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2967917
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 2978002
            Update_Link(AnzUpdateLinks).arm = "Client"

            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3003057
            ' "/IE11" is not a stripped tag, so this ARM record keeps "Client/IE11", just as x86
            ' keeps it for the same number.
            Update_Link(AnzUpdateLinks).arm = "Client/IE11"
            ' not availible: 2903206
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3021910
            ' On ARM 3021910 goes into "Client/not integratable", as on x86, and the tag loop
            ' leaves that folder as it is.
            Update_Link(AnzUpdateLinks).arm = "Client/not integratable"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3045634
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3045685
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3077715
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3109976
            Update_Link(AnzUpdateLinks).arm = "Client"
            AnzUpdateLinks = AnzUpdateLinks + 1
            Update_Link(AnzUpdateLinks).Nr = 3138602
            Update_Link(AnzUpdateLinks).arm = "Client" ' formerly Client and Server, therefore we need to download, not to copy here in integrate_31_32()

            ' On ARM j stands at 45 after the fixed list, so this entry takes slot 46 and is the
            ' last add entry there. The merge loop then runs s from 1 to 46.
            j = j + 1
            ' 3034394 is already in the fixed add list. This second copy finds the record made by
            ' the first and only raises cab again.
            Update_Link_To_Add(j).Nr = 3034394
            Update_Link_To_Add(j).cab = True
        End If
        ' end if arm

        If IE12_is_installed = False Then
        End If

        ' add the KB's we added to the building array to the real array
        ' then sort the real array
        ' copy the real array back to the building array
        ' make the building array the real array
        ' as long as they are not part of the array
        For s = 1 To j
            ' In VB, a Dim inside a loop body without an initializer is not reset on each pass; it
            ' keeps the value from the previous pass. The explicit k = 0 below is what makes a
            ' miss read as "not found" for this add entry. Without it, a miss would reuse the slot
            ' matched by the previous entry and overwrite that record.
            Dim k As Integer
            ' k = 0 doubles as "not found", which holds only because the search never looks at
            ' slot 0.
            k = 0
            ' The search runs up to the current AnzUpdateLinks, which grows inside this loop. A
            ' number listed twice in Update_Link_To_Add (3034394 on ARM) therefore finds the
            ' record made by its first copy, so the list gets one record, not two. The search
            ' stops at the first match, so if Update_Link holds a number twice, only the earlier
            ' copy is ever updated here. The cost is j times the list length, a few hundred by a
            ' few hundred.
            For i As Integer = 1 To AnzUpdateLinks
                ' Example on x64: add entry 3012997, with cab True and no path, is compared with
                ' each record in slot order until it meets the hand-written 3012997. k takes that
                ' slot, the path test in the update branch fails, and only cab is raised, so the
                ' record keeps its "LP" folders.
                If Update_Link(i).Nr = Update_Link_To_Add(s).Nr Then
                    k = i
                    Exit For
                End If
            Next
            ' A new number is appended either with its own paths or as a filler. A number already
            ' present is updated in place instead.
            If k = 0 Then ' KB not yet in Update_Links
                ' An unset string field in Update_Link_To_Add is Nothing, and VB's = treats
                ' Nothing as equal to "", so an unset path counts as empty here. Only the path for
                ' the running foundation matters. An entry with just an x86 path is taken on x86,
                ' but on x64 it falls through to the cab test below.
                If (Foundation_is_x64 = True And Not Update_Link_To_Add(s).x64 = "") Or
                    (Foundation_is_x86 = True And Not Update_Link_To_Add(s).x86 = "") Or
                    (Foundation_is_arm = True And Not Update_Link_To_Add(s).arm = "") Then
                    ' KB is for this Foundation_system
                    AnzUpdateLinks = AnzUpdateLinks + 1
                    ' Appends the add entry as it stands. gz is never set in the add list, so it
                    ' arrives as False.
                    Update_Link(AnzUpdateLinks) = Update_Link_To_Add(s)
                Else
                    ' KB is not for this Foundation_system, but is a superseding KB
                    If Update_Link_To_Add(s).cab = True Then ' superseding KB for files in cab
                        ' Reached only when the number is new and has no path for this foundation.
                        ' All three paths get the filler folder whatever the foundation, so the
                        ' record never carries an empty or Nothing path into the tag loop. A new,
                        ' path-less entry with cab False reaches neither branch and is dropped
                        ' entirely.
                        AnzUpdateLinks = AnzUpdateLinks + 1
                        ' The whole add entry is copied first, which brings over Nr and cab True,
                        ' and then the three path fields are overwritten with the filler folders,
                        ' whatever they held. Example on x86: 3102467 has cab True and no path and
                        ' is not in the list, so it ends here as Nr 3102467 with cab True, x86
                        ' "Client/OLD for BAD" and x64 "Client and Server/OLD for BAD". If none of
                        ' the three Foundation flags is True, no entry passes the path test above,
                        ' so every new entry with cab True ends here, loop entries included.
                        Update_Link(AnzUpdateLinks) = Update_Link_To_Add(s)
                        ' this is only a filler for LOOSE
                        Update_Link(AnzUpdateLinks).arm = "Client/OLD for BAD"
                        Update_Link(AnzUpdateLinks).x86 = "Client/OLD for BAD"
                        Update_Link(AnzUpdateLinks).x64 = "Client and Server/OLD for BAD" ' added because of Cluster with IE11 flag together with Client. dont trigger LOOSE detection in ScanDirectory_for_FilesFolders
                    End If
                End If
            Else ' KB in Update_Links
                ' add info to main array Update_Link().foundation
                If Not Update_Link_To_Add(s).x64 = "" Or Not Update_Link_To_Add(s).x86 = "" Or
                        Not Update_Link_To_Add(s).arm = "" Then
                    ' When the add entry carries any path, the whole record at k is replaced, so
                    ' the folder strings written in the list above are lost. On x86 and x64 this
                    ' happens to 4486106 to 4486128: "Client and Server/LP/Net480" gives way to
                    ' the BRITENIX_path file path from the sixth loop. An add entry with no path
                    ' leaves the record untouched and only passes on its flags below.
                    Update_Link(k) = Update_Link_To_Add(s)
                End If
                ' Flags are only raised here, never cleared. These lines matter for add entries
                ' with no path, which left the hand-written record and its folders in place.
                If Update_Link_To_Add(s).cab = True Then Update_Link(k).cab = True
                If Update_Link_To_Add(s).gz = True Then Update_Link(k).gz = True
            End If
        Next

        ' j is reused as the loop counter, so from here on it no longer holds the number of
        ' entries in Update_Link_To_Add.
        For j = 1 To AnzUpdateLinks
            ' remove /VMdriver from paths
            Update_Link(j).x86 = Update_Link(j).x86.Replace("/VMdriver", "")
            ' Each field is stripped on its own and the result assigned back, because
            ' String.Replace does not change the string it is called on. It returns a new string
            ' with every occurrence removed, and a field without the tag comes back with the same
            ' text.
            Update_Link(j).x64 = Update_Link(j).x64.Replace("/VMdriver", "")
            Update_Link(j).arm = Update_Link(j).arm.Replace("/VMdriver", "")
            ' remove .NET versions from path name
            Update_Link(j).x86 = Update_Link(j).x86.Replace("/Net451", "")
            ' Example: "Client and Server/Net451" becomes "Client and Server", and "Client/Net451"
            ' becomes "Client".
            Update_Link(j).x64 = Update_Link(j).x64.Replace("/Net451", "")
            ' Replace matches by ordinal, case-sensitive comparison, so only the exact text
            ' "/Net451" is removed. A folder spelled "/NET451" or "/net451" would pass unchanged.
            Update_Link(j).arm = Update_Link(j).arm.Replace("/Net451", "")
            Update_Link(j).x86 = Update_Link(j).x86.Replace("/Net452", "")
            ' Example: "Client/VMdriver" loses its tag in the first group above and then passes
            ' this group and every later one unchanged, because none of them finds a match in
            ' "Client".
            Update_Link(j).x64 = Update_Link(j).x64.Replace("/Net452", "")
            Update_Link(j).arm = Update_Link(j).arm.Replace("/Net452", "")
            Update_Link(j).x86 = Update_Link(j).x86.Replace("/Net460", "")
            ' The filler folders "Client/OLD for BAD" and "Client and Server/OLD for BAD" hold
            ' none of the tags, so records made as fillers in the merge leave this loop as they
            ' entered it.
            Update_Link(j).x64 = Update_Link(j).x64.Replace("/Net460", "")
            Update_Link(j).arm = Update_Link(j).arm.Replace("/Net460", "")
            Update_Link(j).x86 = Update_Link(j).x86.Replace("/Net461", "")
            Update_Link(j).x64 = Update_Link(j).x64.Replace("/Net461", "")
            Update_Link(j).arm = Update_Link(j).arm.Replace("/Net461", "")
            Update_Link(j).x86 = Update_Link(j).x86.Replace("/Net462", "")
            Update_Link(j).x64 = Update_Link(j).x64.Replace("/Net462", "")
            Update_Link(j).arm = Update_Link(j).arm.Replace("/Net462", "")
            Update_Link(j).x86 = Update_Link(j).x86.Replace("/Net470", "")
            Update_Link(j).x64 = Update_Link(j).x64.Replace("/Net470", "")
            Update_Link(j).arm = Update_Link(j).arm.Replace("/Net470", "")
            Update_Link(j).x86 = Update_Link(j).x86.Replace("/Net471", "")
            Update_Link(j).x64 = Update_Link(j).x64.Replace("/Net471", "")
            Update_Link(j).arm = Update_Link(j).arm.Replace("/Net471", "")
            Update_Link(j).x86 = Update_Link(j).x86.Replace("/Net472", "")
            Update_Link(j).x64 = Update_Link(j).x64.Replace("/Net472", "")
            Update_Link(j).arm = Update_Link(j).arm.Replace("/Net472", "")
            ' Example: "Client and Server/LP/Net480" becomes "Client and Server/LP", and
            ' "Client/Net480" becomes "Client".
            Update_Link(j).x86 = Update_Link(j).x86.Replace("/Net480", "")
            ' On x86 and x64 the records that still hold "/Net480" at this point are 4486105 and
            ' 5013631. 4486106 to 4486128 no longer do, because the merge replaced them with the
            ' file paths from the sixth loop. On ARM the same two numbers carry "Client/Net480"
            ' and end as "Client".
            Update_Link(j).x64 = Update_Link(j).x64.Replace("/Net480", "")
            Update_Link(j).arm = Update_Link(j).arm.Replace("/Net480", "")

            ' set proper display name for AD Management Pack: 2990211
            Update_Link(j).x86 = Update_Link(j).x86.Replace("/GroupPolicy", "")
            Update_Link(j).x64 = Update_Link(j).x64.Replace("/GroupPolicy", "")
            Update_Link(j).arm = Update_Link(j).arm.Replace("/GroupPolicy", "")

            ' fix proper name, set back from "Client and Server" because of MSFT error. Only availible for x64
            Update_Link(j).x86 = Update_Link(j).x86.Replace("/AD LDS", "")
            ' x64 drops the whole "/server or AD LDS", while x86 and arm drop only "/AD LDS".
            ' "Client and Server/server or AD LDS" becomes "Client and Server"; removing just "/AD
            ' LDS" there would leave "Client and Server/server or". "/server or RSAT" is not
            ' touched by either.
            Update_Link(j).x64 = Update_Link(j).x64.Replace("/server or AD LDS", "")
            Update_Link(j).arm = Update_Link(j).arm.Replace("/AD LDS", "")

            ' correct BPA in WorkstationToolsPack
            Update_Link(j).x64 = Update_Link(j).x64.Replace("/BPA", "")

            ' correct NFS in EnterpriseToolsPack
            Update_Link(j).x86 = Update_Link(j).x86.Replace("/NFS", "")
            ' "/NFS" is removed as a substring, so any folder segment that merely starts with
            ' "NFS" is shortened too.
            Update_Link(j).x64 = Update_Link(j).x64.Replace("/NFS", "")
            Update_Link(j).arm = Update_Link(j).arm.Replace("/NFS", "")
        Next

        ' sort
        Dim sort_Nr(AnzUpdateLinks - 1) As Long
        ' Both sort arrays are 0-based with one element per record, so element i stands for slot i
        ' + 1 of Update_Link.
        Dim sort_Index(AnzUpdateLinks - 1) As Long
        ' Update_Link1 keeps the 1-based layout, and its slot 0 stays a default record.
        Dim Update_Link1(AnzUpdateLinks) As Update_links
        For i As Integer = 0 To AnzUpdateLinks - 1
            ' Slot i + 1 goes to index i, so slot 0, which lies outside the list, never reaches
            ' the sort. Example: with records in slots 1 to 3, sort_Nr(0) to sort_Nr(2) take their
            ' numbers and sort_Index starts as {1, 2, 3}.
            sort_Nr(i) = Update_Link(i + 1).Nr
            ' sort_Index holds the record's position in Update_Link, so after sorting it says
            ' which old slot goes into each new one.
            sort_Index(i) = i + 1
        Next
        ' Array.Sort with a key array and an item array reorders sort_Index along with sort_Nr,
        ' ascending by number. Example: Nr {3034394, 2761936, 3012997} at indices {1, 2, 3} gives
        ' indices {2, 3, 1}. The sort is not stable, so two records with the same Nr may come out
        ' in either order.
        Array.Sort(sort_Nr, sort_Index)
        ' After the sort, sort_Index(i - 1) names the old slot of the record that belongs in new
        ' slot i, so new slot 1 receives the smallest Nr. In the example above, new slots 1, 2 and
        ' 3 take old slots 2, 3 and 1, in Nr order 2761936, 3012997, 3034394.
        For i As Integer = 1 To AnzUpdateLinks
            ' CInt narrows the Long index back for array access; the values run from 1 to
            ' AnzUpdateLinks.
            Update_Link1(i) = Update_Link(CInt(sort_Index(i - 1)))
        Next
        ' ReDim without Preserve throws the old contents away and sets the length to
        ' AnzUpdateLinks + 1. Slot 0 gets the default record, so the 1 written to
        ' Update_Link(0).Nr earlier does not survive. The fill above never grows the array, and
        ' the reset loop only walks its existing length. A later call therefore fits only if it
        ' yields no more records than this one.
        ReDim Update_Link(AnzUpdateLinks)
        For i As Integer = 1 To AnzUpdateLinks
            ' Update_Link1 only holds the sorted records while Update_Link is reallocated. After
            ' this loop the records sit in slots 1 to AnzUpdateLinks of Update_Link in ascending
            ' Nr, and Update_Link1 is not used again.
            Update_Link(i) = Update_Link1(i)
        Next

    End Sub


End Module
