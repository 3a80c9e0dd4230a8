' Decides how individual updates are handled by checking their KB numbers against built-in lists.
' Every lookup uses the absolute value of Package.KB, so the sign of a stored KB never affects a
' match. All three lists depend on module-wide state: the Foundation_is_* image flags, DVD_Image,
' and the option checkboxes on getout. ADD_Partial_Updates and Test_MDN_DVD2 walk the 1-based
' PackInput table up to DataLines, so that table must be filled before either is called.
' Possible_Permanent_Update calls Test_MDN_DVD2 each time it builds its built-in list, which
' rescans the whole table.
Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.VisualBasic.CompilerServices
Imports Microsoft.Win32
Partial Module MainProgram


    ''' <summary>
    ''' Returns True only when both copier options are ticked and the update's KB is in the
    ''' StartComponentCleanup list for the current image. For example, KB -3004545 becomes 3004545,
    ''' matches the first entry and returns True.
    ''' </summary>
    Function Is_Update_that_prevents_StartComponentCleanup_Updates(ByVal update As Package) As Boolean

        Const Last_RollupFix_KB As Long = 5014011UI
        Dim KB As Long = Math.Abs(update.KB)
        ' Both checkboxes must be ticked; otherwise no update is flagged, whatever its KB.
        If Not (getout.Create_copier.Checked And getout.do_not_copy_pending_updates.Checked) Then Return False
        ' The integer literals are stored as strings in this array. The loop below converts them
        ' back to Long before comparing.
        Dim prevent_Clean() As String = {3004545, 3013769, 3022776, 3048469, 3082343, 3084905,
        3091402, 3115224, 3146723, 3147071, 3153171, 3156418, 3161606, 3170377, 3172614, 3175024, 3179574, Last_RollupFix_KB, 4056898, 4073576} '   win 8
        Dim len = prevent_Clean.Length
        ' The list always grows by exactly one of two extra sets, chosen by Foundation_is_PE, so
        ' PE and non-PE images never share those tail entries.
        If Not Foundation_is_PE Then
            Dim added() As String = {3013538, 3013816, 3031598, 3047280, 3053946, 3074548, 3077715,
                                     3078405, 3100474, 3101694, 3109099, 3112148, 3137691, 3148851,
                                     3145432, 3162835, 3191564}    '   win 7
            Array.Resize(prevent_Clean, len + added.Length)
            added.CopyTo(prevent_Clean, len)
        Else
            Dim added() As String = {2962409, 3000850}    '   win 8 pe
            Array.Resize(prevent_Clean, len + added.Length)
            added.CopyTo(prevent_Clean, len)
        End If
        For i As Integer = 0 To prevent_Clean.Length - 1
            Dim v As Long = 0UI
            ' If an entry cannot be converted, v stays 0, and the check below skips it instead of
            ' stopping the scan.
            Try
                v = prevent_Clean(i)
            Catch ex As Exception
                i = i
            End Try
            ' Zero is never treated as a match, even if the update's KB is 0.
            If v <> 0UI Then If v = KB Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Marks pending-install updates that have to be installed again after the given feature or
    ''' package type is added. Type is passed ByRef but is only read here, to pick the KB list and
    ''' to build the status message.
    ''' </summary>
    Sub ADD_Partial_Updates(ByRef [Type] As String)
        Dim cnt = 0
        Const Last_RollupFix_KB As Long = 5014011UI
        ' Add_array is filled from index 1, and cnt counts the entries used. The largest case,
        ' RSAT on x64, uses 20 of the 101 slots.
        Dim Add_array(100) As Long
        Dim KB As Long
        Select Case [Type]
            ' Types with empty cases leave cnt at 0, so the marking loop does nothing for them.
            Case CameraCodec
            Case WinHelp, BrowserChoice, LockDownManager, GetWindowsX
            Case Telemetry
                cnt += 1
                Add_array(cnt) = Last_RollupFix_KB
            Case EssConnector
                If Foundation_is_x86 Then
                    cnt += 1
                    Add_array(cnt) = 2919355
                End If
            Case HybirdCloudStorage
            ' "VMdriver" and "VMDRIVER" are separate cases, and each is matched only when Type
            ' carries that exact text.
            Case "VMdriver"
                cnt += 1
                Add_array(cnt) = Last_RollupFix_KB
                cnt += 1
                Add_array(cnt) = 4073576
            Case "IIS"
                cnt += 1
                Add_array(cnt) = Last_RollupFix_KB
            Case "NFS"
                cnt += 1
                Add_array(cnt) = Last_RollupFix_KB
            Case "CLUSTER"
                cnt += 1
                Add_array(cnt) = Last_RollupFix_KB
            Case "Hyper-V"
                cnt += 1
                Add_array(cnt) = Last_RollupFix_KB
                cnt += 1
                Add_array(cnt) = 4073576
            Case WinMan
                cnt += 1
                Add_array(cnt) = Last_RollupFix_KB
            Case MediaPackServer
                cnt += 1
                Add_array(cnt) = 3000850  ' collection change
                cnt += 1
                Add_array(cnt) = 3110329  ' collection change
                cnt += 1
                Add_array(cnt) = 3126587
                cnt += 1
                Add_array(cnt) = Last_RollupFix_KB
            Case "IE11"
                cnt += 1
                Add_array(cnt) = Last_RollupFix_KB
            Case "MSMQ"
                cnt += 1
                Add_array(cnt) = Last_RollupFix_KB
                cnt += 1
                Add_array(cnt) = 4073576
            Case "REMOTEFX"
                cnt += 1
                Add_array(cnt) = Last_RollupFix_KB
            Case "VMDRIVER"
                cnt += 1
                Add_array(cnt) = Last_RollupFix_KB
            ' RSAT adds five extra KBs only on x64, so x86 images get 15 entries and x64 images
            ' get 20.
            Case RSAT
                cnt += 1
                Add_array(cnt) = 2919355
                cnt += 1
                Add_array(cnt) = 2934018
                cnt += 1
                Add_array(cnt) = 2962409
                cnt += 1
                Add_array(cnt) = 2967917
                cnt += 1
                Add_array(cnt) = 3000850
                cnt += 1
                Add_array(cnt) = 3012997
                cnt += 1
                Add_array(cnt) = 3013769
                cnt += 1
                Add_array(cnt) = 3022776
                cnt += 1
                Add_array(cnt) = 3047280
                cnt += 1
                Add_array(cnt) = 3062567
                If Foundation_is_x64 Then
                    cnt += 1
                    Add_array(cnt) = 3084463
                    cnt += 1
                    Add_array(cnt) = 3091402
                    cnt += 1
                    Add_array(cnt) = 3092005
                    cnt += 1
                    Add_array(cnt) = 3092688
                    cnt += 1
                    Add_array(cnt) = 3095113
                End If
                cnt += 1
                Add_array(cnt) = 3100473
                cnt += 1
                Add_array(cnt) = 3156418
                cnt += 1
                Add_array(cnt) = 3161606
                cnt += 1
                Add_array(cnt) = 3172614
                cnt += 1
                Add_array(cnt) = Last_RollupFix_KB
            Case "WUC"
                cnt += 1
                Add_array(cnt) = 4033428  ' in July rollup for Win 8.1 Foundation x64
                cnt += 1
                Add_array(cnt) = Last_RollupFix_KB
        End Select
        ' Each listed KB is compared against every PackInput line, so one KB can mark several
        ' lines, for instance duplicates of the same package.
        For i = 1 To cnt
            For c = 1 To DataLines
                KB = Math.Abs(PackInput(c).KB)
                ' Lines whose State does not contain "Install" keep their current status even when
                ' the KB matches.
                If KB = Add_array(i) AndAlso PackInput(c).State.Contains("Install") Then
                    PackInput(c).StatusOfPack = "ADD"
                    PackInput(c).StatusInfoOfPack = "This update must be re-installed after installation of " & [Type] & ". "
                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Returns True when the update's KB is on the ignore list, either read from ignore.txt in
    ''' UpdatePath or built in code for the current image.
    ''' </summary>
    Function Possible_Permanent_Update(ByVal update As Package, ByVal UpdatePath As String) As Boolean
        ' The array starts with 201 empty slots. Its length stays 201 unless ignore.txt is read,
        ' and the check below relies on that.
        Dim ignorebadupdates(200) As String
        Dim KB As Long = Math.Abs(update.KB)
        Dim Unicode As New UnicodeEncoding
        Dim ascii As New ASCIIEncoding
        Dim tformat As Encoding = ascii
        Dim txtfilename = UpdatePath & "\ignore.txt"
        ' When the file exists, its whole text replaces the array, split on carriage returns only.
        ' Each piece then counts as one entry.
        If My.Computer.FileSystem.FileExists(txtfilename) Then
            Dim Reader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(txtfilename, tformat)
            ignorebadupdates = Reader.ReadToEnd().Split(New Char() {Chr(13)})
            Reader.Close()
        End If
        Dim K As Integer
        Dim D As Integer
        ' A length of 201 means no file was read, so the built-in list is written starting at
        ' index 0 and K tracks the last slot filled.
        If ignorebadupdates.Length = 0 Or ignorebadupdates.Length = 201 Then
            K = 0
            ignorebadupdates(K) = 3001237 ' w2k8r2 security update causes failure
            K += 1
            ignorebadupdates(K) = 2998527 ' an important Win 8.1 fix that breaks dism and causes reboot problem before the next fix.
            K += 1
            ignorebadupdates(K) = 2987107 ' v6.3.1 fix makes mess of windows defender on windows 8 which breaks windows update
            K += 1
            ignorebadupdates(K) = 2981580
            K += 1
            ignorebadupdates(K) = 2977629
            K += 1
            ignorebadupdates(K) = 2966407
            K += 1
            ignorebadupdates(K) = 2958263
            K += 1
            ignorebadupdates(K) = 2939153
            K += 1
            ignorebadupdates(K) = 2931366
            K += 1
            ignorebadupdates(K) = 2931358 ' change it back to KB3020369 if 916 removed.
            K += 1
            ignorebadupdates(K) = 2973351
            K += 1
            ignorebadupdates(K) = 2937592
            K += 1
            ignorebadupdates(K) = 2938439
            K += 1
            ignorebadupdates(K) = 2968599
            If Foundation_is_PE Then
                K += 1
                ignorebadupdates(K) = 2961072
                K += 1
                ignorebadupdates(K) = 3005608
                K += 1
                ignorebadupdates(K) = 2967917
            End If
            ' This block applies only to client images that are neither ARM nor PE.
            If Not Foundation_is_arm And Not Foundation_is_Server And Not Foundation_is_PE Then
                K += 1
                ignorebadupdates(K) = 2976627
                K += 1
                ignorebadupdates(K) = 2971203
                K += 1
                ignorebadupdates(K) = 2965500 ' 916 removed
                K += 1
                ignorebadupdates(K) = 2965142
                K += 1
                ignorebadupdates(K) = 2962140
                K += 1
                ignorebadupdates(K) = 2961072
                K += 1
                ignorebadupdates(K) = 2958262
                If DVD_Image Then
                    ' These two KBs are added only when the update being tested is that same KB
                    ' with this exact version and state. So they count as permanent only in that
                    ' one case.
                    If KB = 2959936 AndAlso (update.VersionText = "7.3.9600.17116" And update.State = "Installed") Then
                        K += 1
                        ignorebadupdates(K) = 2959936
                    End If
                    If KB = 2976978 AndAlso (update.VersionText = "6.3.2.1" And (update.State = "Installed" Or update.State = "Superseded")) Then
                        K += 1
                        ignorebadupdates(K) = 2976978
                    End If

                End If

            End If
            ' When the package set looks like the MDN DVD2, its 18 KBs are also ignored. These are
            ' the same 18 KBs that Test_MDN_DVD2 counts.
            If Test_MDN_DVD2() Then
                K += 1 : ignorebadupdates(K) = 2959626
                K += 1 : ignorebadupdates(K) = 2962872
                K += 1 : ignorebadupdates(K) = 2980654
                K += 1 : ignorebadupdates(K) = 2966870
                K += 1 : ignorebadupdates(K) = 2967162
                K += 1 : ignorebadupdates(K) = 2990532
                K += 1 : ignorebadupdates(K) = 2969817
                K += 1 : ignorebadupdates(K) = 2971850
                K += 1 : ignorebadupdates(K) = 2972280
                K += 1 : ignorebadupdates(K) = 2955164
                K += 1 : ignorebadupdates(K) = 2950153
                K += 1 : ignorebadupdates(K) = 2939576
                K += 1 : ignorebadupdates(K) = 2956575
                K += 1 : ignorebadupdates(K) = 2993651
                K += 1 : ignorebadupdates(K) = 2979582
                K += 1 : ignorebadupdates(K) = 2974008
                K += 1 : ignorebadupdates(K) = 2973201
                K += 1 : ignorebadupdates(K) = 2964718
            End If

            ' K is the index of the last entry written, so D = K + 1 is the number of filled
            ' entries. With no conditional entries, K is 13 and D is 14.
            D = K + 1
        Else
            ' With a file, every split piece is checked, including empty ones, which the zero test
            ' below skips.
            D = ignorebadupdates.Length
        End If

        ' Entries that cannot be converted, or that are empty, leave v at 0 and are never matched.
        For i As Integer = 0 To D - 1
            Dim v As Long = 0UI
            Try
                v = ignorebadupdates(i)
            Catch ex As Exception
                i = i
            End Try
            If v <> 0UI Then If v = KB Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Counts the PackInput lines, excluding those added from Ref, whose KB is one of the 18
    ''' listed. It returns True once at least 10 are present.
    ''' </summary>
    Function Test_MDN_DVD2() As Boolean
        Dim D As Integer
        For i As Integer = 1 To DataLines
            With PackInput(i)
                ' Lines added from Ref are skipped, so only packages that were really supplied
                ' count toward the threshold.
                If Not PackInput(i).Is_added_from_Ref Then
                    Dim KB = Math.Abs(.KB)
                    Select Case KB
                        Case 2959626,
                             2962872,
                             2980654,
                             2966870,
                             2967162,
                             2990532,
                             2969817,
                             2971850,
                             2972280,
                             2955164,
                             2950153,
                             2939576,
                             2956575,
                             2993651,
                             2979582,
                             2974008,
                             2973201,
                             2964718
                            D += 1 'When using the MDN DVD2 to create DVD1 we must not process these updates.
                    End Select
                End If
            End With
        Next
        ' Duplicate lines for one KB each add to D. For example, 10 matching lines give True even
        ' if they cover fewer than 10 distinct KBs.
        Return Not D < 10
    End Function

End Module
