Partial Module DownloadLinks

    ''' <summary>
    ''' Appends four entries to the shared table: three for 2919355, which share Nr and differ only
    ''' in VersionText and links, and one for 3000850. Get_Direct_Links calls it first, right after
    ''' resetting the counter, so on a fresh build these four fill slots 1 to 4 until the sort moves
    ''' them.
    ''' </summary>
    Public Sub Get_Direct_Links_big_not_on_BRITENIX()

        ' The counter is raised before use, so entries start at index 1 and slot 0 stays unused.
        ' Every later loop over the table runs from 1 to AnzDirectLinks.
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2919355
        Direct_Link(AnzDirectLinks).VersionText = "6.3.1.10"
        ' The marker text keeps each link a non-Nothing string, which ReplaceLink needs when the
        ' rewrite loop reaches this entry. It holds neither host fragment that the loop rewrites,
        ' so it comes through unchanged.
        Direct_Link(AnzDirectLinks).x64 = "no download link"
        Direct_Link(AnzDirectLinks).x86 = "no download link"
        Direct_Link(AnzDirectLinks).arm = "no download link"

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2919355
        Direct_Link(AnzDirectLinks).VersionText = "6.3.1.12"
        Direct_Link(AnzDirectLinks).x64 = "no download link"
        Direct_Link(AnzDirectLinks).x86 = "no download link"
        Direct_Link(AnzDirectLinks).arm = "no download link"

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2919355
        Direct_Link(AnzDirectLinks).VersionText = "6.3.1.14"
        ' Only this third 2919355 entry carries real files for all three platforms. The two
        ' earlier versions have the marker text in every link.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2014/02/windows8.1-kb2919355-x64_e6f4da4d33564419065a7370865faacf9b40ff72.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/crup/2014/02/windows8.1-kb2919355-x86_de9df31e42fe034c9a763328326e5852c2b4963d.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/crup/2014/02/windows8.1-kb2919355-arm_a6119d3e5ddd1a233a09dd79d91067de7b826f85.msu"
        ' allways_use_this_link is written only on the two entries of this method that have real
        ' links. The two marker-only entries above never assign it, so they keep whatever the slot
        ' already held.
        Direct_Link(AnzDirectLinks).allways_use_this_link = True

        AnzDirectLinks += 1
        ' No VersionText is written for 3000850, and Set_Filename has no Case for this KB, so no
        ' version string affects how its file is named.
        Direct_Link(AnzDirectLinks).Nr = 3000850
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3000850-x64_94a08e535c004b860e9434fbd1e2d293583620a2.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3000850-x86_28cb632e527e2e78ff59432779cd3b9539bc896f.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3000850-arm_18ee162cf68d6c3e0e127c4692bf8b2d7f57b890.msu"
        Direct_Link(AnzDirectLinks).allways_use_this_link = True

    End Sub

    ''' <summary>
    ''' Rebuilds the shared Direct_Link table in four stages. It resets the counter, lets each
    ''' builder append its entries, rewrites two host fragments in every link, and then reorders the
    ''' table by Nr in place. Afterwards slots 1 to AnzDirectLinks hold the entries in ascending KB
    ''' order and slot 0 is unused.
    ''' </summary>
    Public Sub Get_Direct_Links()

        ' Resetting the counter makes each call rebuild the table from scratch instead of
        ' appending to an earlier one.
        AnzDirectLinks = 0
        ' Get_Direct_Links_big_not_on_BRITENIX and Get_Direct_Links_40 both raise AnzDirectLinks
        ' before writing, so each appends after whatever came before. The calls fill the table in
        ' this order, and the sort at the end makes the final order depend on Nr rather than on
        ' the order of the calls.
        Get_Direct_Links_big_not_on_BRITENIX()
        Get_Direct_Links_09_27()
        Get_Direct_Links_28()
        Get_Direct_Links_32()
        Get_Direct_Links_40()
        Get_Direct_Links_41()
        Get_Direct_Links_42()
        Get_Direct_Links_43()
        Get_Direct_Links_44()
        Get_Direct_Links_45()
        Get_Direct_Links_46()
        Get_Direct_Links_50()

        ' The rewrite covers slots 1 to AnzDirectLinks only. It runs after every builder has
        ' finished and before the sort, and it does not visit slot 0 or any slot above the count.
        For i = 1 To AnzDirectLinks
            If Direct_Link(i).Nr = 999994 Then
                i = i
            End If

            ' This is a plain substring replace on all three architecture links. Any link
            ' containing the old host text is rewritten, and a link without it is left as it is.
            ReplaceLink(Direct_Link(i), "http://hotfixv4.microsoft.com", "https://hotfixv4.trafficmanager.net")
            ' This rewrite runs on the result of the first rewrite for the same entry. A link
            ' holding neither fragment is left as it is, and that is the case for every link
            ' written in Get_Direct_Links_40.
            ReplaceLink(Direct_Link(i), "http://fg.v4", "http://fg.ds")
        Next

        ' srt and rank are zero-based with AnzDirectLinks slots, while Direct_Link and Update2
        ' keep the 1-based layout with slot 0 unused. With no entries, srt is an empty array and
        ' the loops do nothing.
        Dim srt(AnzDirectLinks - 1) As Int64
        Dim rank() As Int64
        ReDim rank(AnzDirectLinks - 1)
        ' Update2 uses the same 1-based layout as Direct_Link, so position i of the copy becomes
        ' slot i of the rebuilt table. Its slot 0 is never written.
        Dim Update2(AnzDirectLinks) As Update_links

        ' Worked example with AnzDirectLinks = 3: srt(0), srt(1) and srt(2) get the Nr of slots 1,
        ' 2 and 3, and rank gets 1, 2 and 3. Before the sort, rank(i) therefore names the slot
        ' that srt(i) came from, and the sort keeps each pair together.
        For i = 0 To AnzDirectLinks - 1
            srt(i) = Direct_Link(i + 1).Nr
            rank(i) = i + 1
        Next
        ' Array.Sort(keys, items) moves each rank entry along with its key, so rank ends up
        ' holding the original 1-based indices in KB order. Example: Nr values 3000850, 2919355,
        ' 2919355 give rank 2, 3, 1 or 3, 2, 1. The sort is not stable, so entries sharing a KB
        ' number, such as the three 2919355 versions, may come out in any order among themselves.
        Array.Sort(srt, rank)
        For i = 1 To AnzDirectLinks
            ' rank(i - 1) turns the zero-based sorted position back into a Direct_Link slot. With
            ' rank 2, 3, 1 after the sort, Update2(1) gets slot 2, Update2(2) gets slot 3 and
            ' Update2(3) gets slot 1.
            Update2(i) = Direct_Link(rank(i - 1))
        Next
        ' ReDim without Preserve drops the old contents, which is why the sorted copy in Update2
        ' was built first. Afterwards the upper bound equals AnzDirectLinks, so there is no spare
        ' slot for further entries until the array is enlarged.
        ReDim Direct_Link(AnzDirectLinks)
        ' The copy back fills slots 1 to AnzDirectLinks of the resized table and leaves slot 0 as
        ' ReDim created it.
        For i = 1 To AnzDirectLinks
            Direct_Link(i) = Update2(i)
        Next

    End Sub

    ''' <summary>
    ''' ByRef makes the rewritten fields go back into the caller's array element. Every entry must
    ''' have x64, x86 and arm set to a non-Nothing string, even if only "no download link", because
    ''' Replace and ToLower are called on each.
    ''' </summary>
    Public Sub ReplaceLink(ByRef Direct_Link As Update_links, oldString As String, newString As String)

        ' Each Replace returns the link unchanged when oldString does not occur, so calling this
        ' on every entry alters only the links that contain the fragment. Every occurrence is
        ' replaced, not just the first.
        Direct_Link.x64 = Direct_Link.x64.Replace(oldString, newString)
        Direct_Link.x86 = Direct_Link.x86.Replace(oldString, newString)
        Direct_Link.arm = Direct_Link.arm.Replace(oldString, newString)
        If Direct_Link.x64.ToLower.Contains("hotfixv4") Then
            Dim a = 1
        End If
        If Direct_Link.arm.ToLower.Contains("hotfixv4") Then
            Dim a = 1
        End If
        If Direct_Link.x86.ToLower.Contains("hotfixv4") Then
            Dim a = 1
        End If

    End Sub

    ''' <summary>
    ''' Returning early when the name already carries the new suffix keeps repeated calls from
    ''' stacking it. "a.msu" becomes "a-r2.msu" once, and a second call leaves it alone, where a
    ''' plain Replace would give "a-r2-r2.msu". Replace also changes every occurrence of olds, not
    ''' only the extension.
    ''' </summary>
    Public Function Set_Revision(ByRef filename As String, olds As String, news As String) As String
        ' Contains is case-sensitive, so a name with "-R2.MSU" in capitals does not count as
        ' already revised. In the ".cab" to ".msu" case for 3005608, a name that already contains
        ' ".msu" is returned unchanged before Replace runs.
        If filename.Contains(news) Then Return filename
        ' Example: "pkg.cab" with olds ".cab" and news "-r2.cab" becomes "pkg-r2.cab". "pkg.msu"
        ' with the same arguments comes back unchanged, because Replace finds no ".cab" to change.
        Return filename.Replace(olds, news)
    End Function

    ''' <summary>
    ''' Returns the file name to store for a package. This is Pack.filename as it is, unless its KB
    ''' and VersionText match a reissue listed below; in that case a revision or beta suffix goes
    ''' before the extension.
    ''' </summary>
    Function Set_Filename(ByRef Pack As Package) As String

        ' filename starts as Pack.filename, and every branch below builds its result from
        ' Pack.filename again, never from an earlier result. Two matching branches therefore could
        ' not stack their suffixes; the last one to run would decide the name.
        Dim filename = Pack.filename
        Set_Filename = ""

        ' Select Case runs only the first Case whose list contains Pack.KB. There is no Case Else,
        ' so a KB that is not listed keeps its plain name.
        Select Case Pack.KB


            Case 917607
                ' An empty branch marks a version that keeps the unchanged name. VersionText is
                ' compared as an exact string, so a version not written exactly as listed also
                ' keeps the plain name.
                If Pack.VersionText = "6.3.0.1" Then
                ElseIf Pack.VersionText = "6.3.1.0" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                End If


            Case 2898785
                If Pack.VersionText = "6.3.1.1" Then
                ElseIf Pack.VersionText = "6.3.1.5" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                End If


            Case 2919355
                If Pack.VersionText = "6.3.1.10" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-beta1.msu")
                End If
                If Pack.VersionText = "6.3.1.12" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-beta2.msu")
                End If
                If Pack.VersionText = "6.3.1.14" Then
                Else
                End If


            Case 2919442
                If Pack.VersionText = "6.3.1.3" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-beta1.msu")
                End If
                If Pack.VersionText = "6.3.1.5" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-beta2.msu")
                End If
                If Pack.VersionText = "6.3.1.7" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-beta3.msu")
                End If
                If Pack.VersionText = "6.3.1.8" Then
                Else
                End If


            Case 2932046
                If Pack.VersionText = "6.3.1.2" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-beta1.msu")
                Else
                End If
                If Pack.VersionText = "6.3.1.5" Then
                Else
                End If


            Case 2939087
                If Pack.VersionText = "6.3.1.0" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-beta1.msu")
                Else
                End If
                If Pack.VersionText = "6.3.1.1" Then
                Else
                End If


            Case 2966828
                If Pack.VersionText = "6.3.1.4" Then
                Else
                End If
                If Pack.VersionText = "6.3.1.5" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                End If


            Case 2969357, 3006601
                If Pack.VersionText = "6.3.1.0" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-beta1.msu")
                Else
                End If
                If Pack.VersionText = "6.3.1.3" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-beta2.msu")
                Else
                End If
                If Pack.VersionText = "6.3.1.17" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-beta3.msu")
                Else
                End If
                If Pack.VersionText = "6.3.1.24" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-beta4.msu")
                Else
                End If


            Case 2976978
                If Pack.VersionText = "6.3.1.1" Then
                Else
                End If
                If Pack.VersionText = "6.3.2.1" Then
                Else
                End If
                If Pack.VersionText = "6.3.2.5" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If
                If Pack.VersionText = "6.3.3.5" Then
                Else
                End If
                If Pack.VersionText = "6.3.4.0" Then
                Else
                End If
                If Pack.VersionText = "6.3.5.3" Then
                Else
                End If
                If Pack.VersionText = "6.3.6.2" Then
                Else
                End If
                If Pack.VersionText = "6.3.7.5" Then
                Else
                End If
                If Pack.VersionText = "6.3.7.7" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If
                If Pack.VersionText = "6.3.8.5" Then
                Else
                End If
                If Pack.VersionText = "6.3.9.3" Then
                Else
                End If
                If Pack.VersionText = "6.3.10.0" Then
                Else
                End If
                If Pack.VersionText = "6.3.11.2" Then
                Else
                End If
                If Pack.VersionText = "6.3.11.3" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                End If
                If Pack.VersionText = "6.3.12.2" Then
                Else
                End If
                If Pack.VersionText = "6.3.13.5" Then
                Else
                End If
                If Pack.VersionText = "6.3.14.0" Then
                Else
                End If
                If Pack.VersionText = "6.3.14.3" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If
                If Pack.VersionText = "6.3.15.3" Then
                Else
                End If
                If Pack.VersionText = "6.3.15.4" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If
                If Pack.VersionText = "6.3.16.7" Then
                Else
                End If
                If Pack.VersionText = "6.3.17.1" Then
                Else
                End If
                If Pack.VersionText = "6.3.18.1" Then
                Else
                End If
                If Pack.VersionText = "6.3.19.0" Then
                Else
                End If
                If Pack.VersionText = "6.3.20.3" Then
                Else
                End If
                If Pack.VersionText = "6.3.21.1" Then
                Else
                End If
                If Pack.VersionText = "6.3.22.3" Then
                Else
                End If
                If Pack.VersionText = "6.3.22.10" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If
                If Pack.VersionText = "6.3.23.2" Then
                Else
                End If
                If Pack.VersionText = "6.3.23.5" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If
                ' The revision number is written by hand for each version and is not computed from
                ' the version string. A new reissue therefore needs its own If with the suffix it
                ' should get.
                If Pack.VersionText = "6.3.23.7" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r3.msu")
                Else
                End If
                If Pack.VersionText = "6.3.24.1" Then
                Else
                End If


            Case 2999226
                If Pack.VersionText = "6.3.1.3" Then
                Else
                End If
                If Pack.VersionText = "6.3.1.4" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If
                If Pack.VersionText = "6.3.1.5" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r3.msu")
                Else
                End If
                If Pack.VersionText = "6.3.1.7" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r4.msu")
                Else
                End If
                If Pack.VersionText = "6.3.1.8" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r5.msu")
                Else
                End If
                If Pack.VersionText = "6.3.1.9" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r6.msu")
                Else
                End If


            Case 3005608
                If Pack.VersionText = "6.3.1.1" Then
                    filename = Set_Revision(Pack.filename, ".cab", ".msu")
                Else
                End If
                If Pack.VersionText = "6.3.1.2" Then
                    ' Both branches end with the same "-r2.cab" suffix: "pkg.msu" becomes
                    ' "pkg-r2.cab" through the first branch, and "pkg.cab" becomes "pkg-r2.cab"
                    ' through the second. EndsWith checks only the end of the name, unlike the
                    ' Contains test used for 4486105.
                    If Pack.filename.EndsWith(".msu") = True Then
                        filename = Set_Revision(Pack.filename, ".msu", "-r2.cab")
                    Else
                        filename = Set_Revision(Pack.filename, ".cab", "-r2.cab")
                    End If
                Else
                End If


            ' Versions for this KB use the 7.2.9600.n form. They are compared as exact text like
            ' the others, so only 7.2.9600.739 gets -beta1.
            Case 3006193
                If Pack.VersionText = "7.2.9600.739" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-beta1.msu")
                Else
                End If


            Case 3006601
                If Pack.VersionText = "6.3.1.24" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-beta1.msu")
                Else
                End If


            Case 3020338
                If Pack.VersionText = "6.3.1.0" Then
                Else
                End If
                If Pack.VersionText = "6.3.1.1" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If


            Case 3035583
                If Pack.VersionText = "6.3.1.15" Then
                Else
                End If
                If Pack.VersionText = "6.3.1.29" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If
                If Pack.VersionText = "6.3.1.45" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r3.msu")
                Else
                End If
                If Pack.VersionText = "6.3.2.16" Then
                Else
                End If
                If Pack.VersionText = "6.3.2.26" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If
                If Pack.VersionText = "6.3.3.1" Then
                Else
                End If
                If Pack.VersionText = "6.3.2.5" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If
                If Pack.VersionText = "6.3.2.15" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r3.msu")
                Else
                End If
                If Pack.VersionText = "6.3.2.17" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r4.msu")
                Else
                End If
                If Pack.VersionText = "6.3.4.1" Then
                Else
                End If


            ' Like 3006193, 3037315 has a single 7.2.9600.n version, and it gets -beta1.
            Case 3037315
                If Pack.VersionText = "7.2.9600.800" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-beta1.msu")
                Else
                End If


            Case 3048043
                If Pack.VersionText = "6.3.1.0" Then
                Else
                End If
                If Pack.VersionText = "6.3.1.1" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If


            Case 3055381
                If Pack.VersionText = "7.2.9600.853" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-beta1.msu")
                Else
                End If


            Case 3066437
                If Pack.VersionText = "7.2.9600.933" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-beta1.msu")
                Else
                End If


            Case 3072318
                If Pack.VersionText = "6.3.1.11" Then
                Else
                End If
                If Pack.VersionText = "6.3.1.12" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If
                If Pack.VersionText = "6.3.2.0" Then
                Else
                End If
                If Pack.VersionText = "6.3.2.1" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If


            Case 3103709
                If Pack.VersionText = "6.3.2.1" Then
                Else
                End If
                If Pack.VersionText = "6.3.2.2" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If


            Case 3123862
                If Pack.VersionText = "6.3.1.2" Then
                Else
                End If
                If Pack.VersionText = "6.3.1.4" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If


            Case 3127226
                If Pack.VersionText = "6.3.1.0" Then
                Else
                End If
                If Pack.VersionText = "6.3.1.1" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If


            Case 3135998
                If Pack.VersionText = "6.3.1.137" Then
                Else
                End If
                If Pack.VersionText = "6.3.1.144" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If


            Case 3150513
                If Pack.VersionText = "6.3.1.1" Then
                Else
                End If
                If Pack.VersionText = "6.3.1.2" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If


            Case 3156422
                If Pack.VersionText = "7.2.9600.1187" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-beta1.msu")
                Else
                End If


            ' Versions here use the 6.3.9600.n form. 6.3.9600.18398 gets -r2 and 6.3.9600.18339
            ' keeps the plain name.
            Case 3158626
                If Pack.VersionText = "6.3.9600.18339" Then
                Else
                End If
                If Pack.VersionText = "6.3.9600.18398" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If


            ' These two KBs are told apart by Foundation_is_arm, not by VersionText. Every version
            ' of 4056895 gets -r2 on arm, and every version of 4338419 gets -r2 elsewhere.
            Case 4056895
                ' Foundation_is_arm is read each time Set_Filename runs, so the same package gets
                ' a different name if the flag changes between calls.
                If Foundation_is_arm Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If


            Case 4338419
                If Foundation_is_arm = False Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If
            ' For 4486105, 6.3.1.2825 keeps the plain name. 6.3.1.2992 and 6.3.1.3179 add -r2 or
            ' -r3 and keep the file's own extension.
            Case 4486105
                If Pack.VersionText = "6.3.1.2825" Then
                Else
                End If
                If Pack.VersionText = "6.3.1.2992" Then
                    ' The suffix follows the file's own extension. Contains matches ".msu"
                    ' anywhere in the name, not only at the end.
                    If Pack.filename.Contains(".msu") Then
                        filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                    Else
                        ' Example: "pkg.cab" for 6.3.1.2992 becomes "pkg-r2.cab". A name that
                        ' holds neither ".msu" nor ".cab" also reaches this branch and comes back
                        ' unchanged.
                        filename = Set_Revision(Pack.filename, ".cab", "-r2.cab")
                    End If
                Else
                End If
                If Pack.VersionText = "6.3.1.3179" Then
                    If Pack.filename.Contains(".msu") Then
                        filename = Set_Revision(Pack.filename, ".msu", "-r3.msu")
                    Else
                        filename = Set_Revision(Pack.filename, ".cab", "-r3.cab")
                    End If
                Else


                End If

            ' Only ".cab" is replaced here, so a name for 6.3.9600.19456 without ".cab" comes back
            ' unchanged.
            Case 4072650
                If Pack.VersionText = "6.3.9600.18907" Then
                Else
                End If
                If Pack.VersionText = "6.3.9600.19456" Then
                    filename = Set_Revision(Pack.filename, ".cab", "-r2.cab")
                Else
                End If

            ' This KB's version strings start with 9600 rather than 6.3, and only the exact text
            ' 9600.19652.1.6 gets -r2.
            Case 4541509
                If Pack.VersionText = "9600.19651.1.5" Then
                Else
                End If
                If Pack.VersionText = "9600.19652.1.6" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If

            ' 4565585 here and 4565588 below have the same two-version shape: the second listed
            ' version gets -r2 and the first keeps the plain name.
            Case 4565585
                If Pack.VersionText = "6.3.1.2695" Then
                Else
                End If
                If Pack.VersionText = "6.3.1.2766" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If
            Case 4565588
                If Pack.VersionText = "6.3.1.3255" Then
                Else
                End If
                If Pack.VersionText = "6.3.1.3326" Then
                    filename = Set_Revision(Pack.filename, ".msu", "-r2.msu")
                Else
                End If

        End Select


        ' When no KB or version matched, this is Pack.filename unchanged. The empty string set at
        ' the start is never returned.
        Return filename

    End Function

End Module
