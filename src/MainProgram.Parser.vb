' Reads a package listing made by the deployment image servicing tool, checks its first thirteen
' lines against expected header text, and turns each data row into a Package stored in PackInput
' from index 1. Get_Data_From_File first picks the text encoding and scans for error output from
' the tool. It then learns the column layout from the dashed separator row and uses those bar
' positions to cut every data row into identity, state, release type and install time. The
' identity is split on "~" into name, hex code, platform, language and version, and the name
' chooses a KB number, a download file name and flags. Besides its ByRef outputs it writes many
' module-level flags, most of which are left alone for the reference-file type, and ErrorText is
' emptied only when the whole listing parses.
Partial Module MainProgram

    ''' <summary>
    ''' Passing FileType "ReferenceFile " (with its trailing space) skips reading FileIn, so ainput
    ''' must already hold the listing lines, and the module flags guarded by that type are not
    ''' touched. PackInput must have a slot for every data row above index 0, and line11words needs
    ''' indexes 1 to 4. The Foundation-Package and ServerCore-FullServer rows only choose a type
    ''' while FoundationType is 0, so a nonzero value passed in is kept by them.
    ''' </summary>
    Public Sub Get_Data_From_File(ByVal FileIn As String, ByRef DataLines As Long, ByRef PackInput() As Package,
                                  ByRef FoundationType As Integer, ByRef Language As String, ByRef line11words() As String, ByRef English_lp_installed As Boolean, ByVal FileType As String, ByRef ErrorText As String,
                                  ByRef EditionName As String, Optional ByRef ainput() As String = Nothing)
        Dim h As Long
        Dim t1 As String

        Dim CheckLine() As String
        ' Indexes 1 to 3 receive the 1-based positions of the three bars in the separator row and
        ' index 0 receives that row's length. Every data row is cut at these positions.
        Dim line11length() As Integer = New Integer(3) {}
        ReDim CheckLine(30)
        ' ErrorText holds a failure message from the start. Each check rewrites it before a
        ' possible Exit Sub, and only the step after the last row clears it, so callers can test
        ' it for emptiness.
        ErrorText = "Bad File Format" & vbCrLf
        Try
            ' CheckLine(1) to (11) hold the expected starts of the header lines, counted from 1.
            ' Slots 12 to 17 hold the title row, the prefixes used to sort data rows and the last line.
            CheckLine(1) = "Current Edition :"
            CheckLine(2) = ""
            CheckLine(3) = "Deployment Image Servicing and Management tool"
            CheckLine(4) = "Version: "
            CheckLine(5) = ""
            CheckLine(6) = "Image Version: 6.3.9600."
            CheckLine(7) = ""
            CheckLine(8) = "Packages listing:"
            CheckLine(9) = ""
            CheckLine(10) = ""
            CheckLine(11) = "----------------------------------------------------------------------------------------------------------------- | ---------- | --------------- | ----------------"
            CheckLine(12) = "Package Identity                                                                                                  | State      | Release Type    | Install Time"
            CheckLine(13) = CheckLine(9)
            ' Data rows that start with this prefix are top-level packages, and the prefix is cut
            ' off before the name is read.
            CheckLine(14) = "Microsoft-Windows-"
            ' Data rows that start with this prefix are KB packages. The name that follows must be
            ' a plain number, optionally ending in _BF.
            CheckLine(15) = "Package_for_KB"
            CheckLine(16) = ""
            CheckLine(17) = "The operation completed successfully."
            ' Both encodings are created up front, and MyEncoding picks one before the text reader
            ' opens.
            Dim Myunicode As New System.Text.UnicodeEncoding
            Dim myAscII As New System.Text.ASCIIEncoding
            Dim MyEncoding As System.Text.Encoding
            ' ASCII is the default, and only a UTF-16 byte order mark switches it.
            MyEncoding = myAscII

            ' Reference input arrives already split in ainput, so opening the file, encoding
            ' detection and the error-output scans are skipped for it.
            If FileType <> "ReferenceFile " Then
                ' LockWrite lets others read FileIn but not write it while the first line is
                ' sampled.
                FileOpen(1, FileIn, OpenMode.Binary, OpenAccess.Read, OpenShare.LockWrite)
                h = 0
                If Not EOF(1) Then

                    ' The first line is read only to test for the byte order mark. The whole file
                    ' is read again below with the chosen encoding.
                    t1 = LineInput(1)
                    ' Chr(255) & Chr(254) is the little-endian UTF-16 byte order mark. A first
                    ' line that is exactly those two characters makes the reader below decode the
                    ' file as Unicode.
                    If t1 = Chr(255) & Chr(254) Then
                        MyEncoding = Myunicode
                    End If
                End If
                ' Number 1 must be released before the file is opened again as a text reader and
                ' before a later call reuses number 1 with FileOpen.
                FileClose(1)

                Dim objReader As IO.StreamReader
                ' The reader decodes with MyEncoding and is closed before any parsing starts.
                objReader = My.Computer.FileSystem.OpenTextFileReader(FileIn, MyEncoding)
                ' Splitting on vbCr alone leaves a leading vbLf on every later element of a CRLF
                ' file. The error scans below allow for it, and the header and row loops strip it
                ' from the next element before reading it.
                ainput = objReader.ReadToEnd.Split(vbCr)
                objReader.Close()
                If ainput.Length >= 1 Then
                    t1 = ainput(h)
                End If
                ' First scan: it goes past element 1 only if that element is exactly "Error: 740",
                ' and then gathers up to seven following elements into ErrorText. h ends at 0 when
                ' element 1 is anything else. It ends at 2 or more when that error line was
                ' followed by other lines, which leads to the Exit Sub below.
                While h < ainput.Length - 1 And h < 7
                    t1 = ainput(h + 1)
                    ' The "h = 0" test means only element 1 is checked for the error text. Later
                    ' elements are collected without checking.
                    If t1 <> "Error: 740" And h = 0 Then Exit While
                    h += 1
                    ErrorText = ErrorText & vbCrLf & t1
                End While
                ' An h of 0 or 1 means no error block was collected, so a second scan looks for
                ' any "Error: " line. With more collected lines the method leaves with them as its
                ' message.
                If h <= 1 Then
                    Dim HasError As Boolean = False
                    ErrorText = "Bad File Format" & vbCrLf
                    h = 0
                    ' Scans elements 1 to 10. Checking the prefix at position 2 as well catches
                    ' lines that still carry the vbLf left by the split.
                    While h < ainput.Length - 1 And h < 10
                        t1 = ainput(h + 1)
                        If Mid$(t1, 1, Len("Error: ")) = "Error: " Or Mid$(t1, 2, Len("Error: ")) = "Error: " Then
                            HasError = True
                            ' Each error line restarts the message, so any text collected before
                            ' the last "Error: " line among the first ten is dropped.
                            ErrorText = "Dism Error" & vbCrLf
                        End If
                        h += 1
                        ' Skips empty elements and those that hold only the leftover vbLf.
                        If t1 <> "" And t1.Length <> 1 Then
                            ErrorText &= t1
                        End If
                    End While
                    ' Without an "Error: " line the method goes on to the header checks, and the
                    ' ErrorText built here is replaced there.
                    If HasError Then
                        ' After an error is seen, up to two more elements (indexes 11 and 12) are
                        ' appended, and the method leaves with the "Dism Error" message.
                        While h < ainput.Length - 1 And h < 12
                            t1 = ainput(h + 1)
                            h += 1
                            If t1 <> "" And t1.Length <> 1 Then
                                ErrorText &= t1
                            End If
                        End While
                        Exit Sub
                    End If
                Else
                    ' Leaves with "Bad File Format" followed by the lines collected after "Error:
                    ' 740".
                    Exit Sub
                End If
            End If
            ' A listing without the edition line gets one inserted at index 0, so the header count
            ' below still lines up. In that case EditionName keeps the caller's value.
            If ainput(0).StartsWith("Current Edition : ") = False Then
                ' Grows the array by one slot. The loop then shifts every element up by one, from
                ' the end down, before slot 0 is overwritten.
                ReDim Preserve ainput(ainput.Length)
                h = ainput.Length - 1
                While h >= 1
                    ainput(h) = ainput(h - 1)
                    h -= 1
                End While
                ainput(0) = "Current Edition : "
            Else
                ' The edition text after the prefix is later tested for "Core" and
                ' "ProfessionalWMC". The server edition checks read ainput(0) directly instead.
                EditionName = ainput(0).Replace("Current Edition : ", "")
            End If
            Dim templine As Long
            ' DataLines counts stored rows and is also the last filled index of PackInput.
            DataLines = 0
            templine = 0
            Dim Txt1 As String
            For h = 1 To 13
                ' A listing shorter than 13 elements fails here, and the message names the header
                ' line that is missing.
                If templine >= ainput.Length Then
                    ErrorText = "Bad File Format" & vbCrLf & "unexpected end of file in line : " & h
                    Exit Sub
                End If
                Txt1 = ainput(templine)
                templine = templine + 1
                ' Index h is the element after the one just read, so the vbLf is removed one step
                ' ahead. Element 0 never needs this because it follows no vbCr.
                If h < ainput.Length AndAlso Left$(ainput(h), 1) = vbLf Then
                    ainput(h) = Mid$(ainput(h), 2)
                End If
                ' Preset so that any failed check in the Select below leaves the line number and
                ' its content in ErrorText.
                ErrorText = "Bad File Format" & vbCrLf & vbCrLf & "at line " & h & " of inputfile!" & vbCrLf & vbCrLf & "Line content: " & vbCrLf & Txt1
                Select Case h
                    Case 11
                        ' Example: for the row "----- | ---- | --- | --" the bars are at 7, 14 and
                        ' 20 and the length is 23. A row with fewer than three bars fails.
                        line11length(1) = InStr(Txt1, "|")
                        If line11length(1) = 0 Then
                            Exit Sub
                        End If
                        line11length(2) = InStr(line11length(1) + 1, Txt1, "|")
                        If line11length(2) = 0 Then
                            Exit Sub
                        End If
                        line11length(3) = InStr(line11length(2) + 1, Txt1, "|")
                        If line11length(3) = 0 Then
                            Exit Sub
                        End If
                        line11length(0) = Len(Txt1)
                        ' Rebuilds the row from the positions found: 7, 14, 20 and 23 give 5, 4, 3
                        ' and 2 dashes joined by " | ", which is the same row again. The
                        ' comparison below therefore accepts any column widths, but only dash runs
                        ' separated by exactly " | ".
                        CheckLine(11) = StrDup(line11length(1) - 2, "-") & " | " &
                                    StrDup(line11length(2) - line11length(1) - 3, "-") & " | " &
                                    StrDup(line11length(3) - line11length(2) - 3, "-") & " | " &
                                    StrDup(line11length(0) - line11length(3) - 1, "-")

                        CheckLine(12) = Replace(CheckLine(11), "-", " ")
                        If Mid$(Txt1, 1, Len(CheckLine(h))) <> CheckLine(h) Then
                            Exit Sub
                        End If
                    Case 12
                        ' These are the column cuts used for every later row. Column 1 is
                        ' characters 1 to p1-1, column 2 starts at p1+2 with length p2-p1-2,
                        ' column 3 is cut the same way, and column 4 runs from p3+2 to the end.
                        ' With bars at 7, 14 and 20 the columns are 1-6, 9-13, 16-19 and 22
                        ' onward.
                        line11words(1) = RTrim(Mid$(Txt1, 1, line11length(1) - 1))
                        line11words(2) = RTrim(Mid$(Txt1, line11length(1) + 2, line11length(2) - line11length(1) - 2))
                        line11words(3) = RTrim(Mid$(Txt1, line11length(2) + 2, line11length(3) - line11length(2) - 2))
                        line11words(4) = RTrim(Mid$(Txt1, line11length(3) + 2))
                        ' The titles are written into the template at the same column starts, and
                        ' the template is then compared with the row. This checks that the title
                        ' row's bars sit in the separator row's columns. Mid$ assignment never
                        ' lengthens the template.
                        Mid$(CheckLine(12), 1) = line11words(1)

                        Mid$(CheckLine(12), line11length(1) + 2) = line11words(2)

                        Mid$(CheckLine(12), line11length(2) + 2) = line11words(3)

                        Mid$(CheckLine(12), line11length(3) + 2) = line11words(4)
                        CheckLine(12) = RTrim(CheckLine(12))
                        If Mid$(Txt1, 1, Len(CheckLine(h))) <> CheckLine(h) Then
                            Exit Sub
                        End If
                    Case 2, 5, 7, 13
                        If Mid$(Txt1, 1, Len(CheckLine(h))) <> CheckLine(h) Then
                            Exit Sub
                        End If
                    Case 4
                        If Mid$(Txt1, 1, Len(CheckLine(h))) <> CheckLine(h) Then
                            ErrorText = "Bad Dism version" & vbCrLf & vbCrLf & "at line " & h & " of inputfile!" & vbCrLf & vbCrLf & "Line content: " & vbCrLf & Txt1
                            Exit Sub
                        End If
                    Case 1, 3 'checklangauge
                        Dim check1 As String
                        check1 = Mid$(Txt1, 1, Len(CheckLine(h)))
                        If check1 = CheckLine(h) Then
                            Language = "English"
                            GoTo skip_lang_check
                        End If
                        ErrorText = vbCrLf & vbCrLf & vbCrLf & "Unsupported Language or BAD packages.txt format" &
                            vbCrLf & "Use the '/ENGLISH' switch to create Packages.Txt" &
                            vbCrLf & vbCrLf & "Make sure the 1. line starts with 'Current Edition :'" & vbCrLf
                        Exit Sub
skip_lang_check:

                    Case 6, 8, 9, 10
                        'nothing to check
                End Select
            Next

            ' Width of the install-time column plus three. The last column starts at p3+2, so in
            ' the example 23 - 22 + 1 gives 2 dashes, and 5 characters are read from each row.
            ' This lets time text longer than the dash run still fit.
            Dim InstallTime_length As Integer = line11length(0) - (line11length(3) + 2) + 1 + 3 'InstallTime 3 extra digit
            ' Only the listing being examined, not a reference file, records its time width and
            ' the MediaCenter_is_Installed flag in module variables.
            If FileType <> "ReferenceFile " Then Install_time_length_of_input_file = InstallTime_length
            If FileType <> "ReferenceFile " Then
                If EditionName.Contains("ProfessionalWMC") Then MediaCenter_is_Installed = True
            End If
            ' From here h counts the file line of the current row for the error message.
            h = 13
            Dim InstallTimeText As String
            ' Rows are read until the array ends or an element is empty. The blank line before the
            ' closing message becomes empty once its vbLf is stripped, so the footer is never
            ' parsed as a row.
            Do While templine < ainput.Length
                Dim MyPack As Package
                ' Each row starts from Pack0, so fields not set below, such as StatusOfPack and
                ' possibly Language, keep Pack0's values.
                MyPack = Pack0
                ErrorText = "Bad File Format" & vbCrLf & "unexpected end of file in line : " & h + 1
                Txt1 = ainput(templine)
                templine = templine + 1
                ' Strips the vbLf from the next element now, which is what lets the empty test
                ' below end the loop.
                If templine < ainput.Length AndAlso Left$(ainput(templine), 1) = vbLf Then
                    ainput(templine) = Mid$(ainput(templine), 2)
                End If
                ' An empty element ends the rows, and everything after it is ignored.
                If Len(Txt1) = 0 Then Exit Do 'EOF
                ' Identity is not trimmed. It keeps the padding up to the space before the first
                ' bar, and that trailing space is what ends the version text parsed below.
                MyPack.Identity = Mid$(Txt1, 1, line11length(1) - 1)
                ' State and ReleaseType use the same cuts learned from the separator row, and both
                ' are right-trimmed.
                MyPack.State = Mid$(Txt1, line11length(1) + 2, line11length(2) - line11length(1) - 2)
                MyPack.State = RTrim(MyPack.State)
                MyPack.ReleaseType = Mid$(Txt1, line11length(2) + 2, line11length(3) - line11length(2) - 2)
                MyPack.ReleaseType = RTrim(MyPack.ReleaseType)
                ' The install time is read with the widened length from above and trimmed. An
                ' empty cell gives an empty InstallTime.
                If RTrim(Mid$(Txt1, line11length(3) + 2, InstallTime_length)) <> "" Then
                    InstallTimeText = RTrim(Mid$(Txt1, line11length(3) + 2, InstallTime_length))
                    If InstallTime_length <= 16 Then
                        MyPack.InstallTime = InstallTimeText
                    Else
                        MyPack.InstallTime = InstallTimeText
                    End If
                Else
                    MyPack.InstallTime = ""
                End If
                If MyPack.InstallTime.Contains("?") Then MyPack.InstallTime = MyPack.InstallTime.Replace("?", "")
                Dim found_a_topLevelPack As Boolean = False
                Dim found_a_KBPack As Boolean = False
                Dim LDR_Pack As Boolean = False
                Dim checkname As String = ""
                ' Rows starting with the CheckLine(14) prefix are top-level, and checkname is the
                ' identity without that prefix.
                If Mid$(Txt1, 1, Len(CheckLine(14))) = CheckLine(14) Then
                    found_a_topLevelPack = True
                    checkname = Mid$(MyPack.Identity, Len(CheckLine(14)) + 1)

                End If
                ' This identity is renamed while it is parsed so that it does not trip the
                ' "_for_KB" test below. It then falls through to top level, where its name matches
                ' one of the language cases, and it is renamed back after classification.
                If Txt1.StartsWith("LanguagePack-Update_for_KB2919355") Then
                    MyPack.Identity = MyPack.Identity.Replace("LanguagePack-Update_for_KB2919355", "LanguagePack-Update_KB2919355")
                End If
                ' For KB rows, checkname is what follows the prefix, so "1234567~..." gives the
                ' name 1234567.
                If Mid$(Txt1, 1, Len(CheckLine(15))) = CheckLine(15) Then
                    found_a_KBPack = True
                    checkname = Mid$(MyPack.Identity, Len(CheckLine(15)) + 1)
                Else
                    Dim pp As Long
                    ' Any other identity that contains "_for_KB" is also a KB row, but it starts
                    ' out marked BAD. Its checkname begins after "_for_KB".
                    pp = InStr(MyPack.Identity, "_for_KB")
                    If pp > 0 Then
                        found_a_KBPack = True
                        checkname = Mid$(MyPack.Identity, pp + Len("_for_KB"))
                        MyPack.StatusOfPack = "BAD"
                    End If
                End If

                ' Anything else is top-level with the whole identity as checkname, so its name is
                ' the text before the first "~".
                If Not found_a_topLevelPack And Not found_a_KBPack Then
                    found_a_topLevelPack = True
                    checkname = Mid$(MyPack.Identity, 1)

                End If
                RTrim(MyPack.Identity)
                Dim cp As Long
                ' The identity fields are separated by "~". A row with no "~" makes cp 0, so Mid$
                ' gets a length of -1 and throws, and the Catch turns that into ErrorText.
                cp = InStr(checkname, "~")
                MyPack.Name = Mid$(checkname, 1, cp - 1)
                checkname = Mid$(checkname, cp + 1)
                ' A name ending in _BF marks an LDR package. It stays good only if it is a number
                ' followed directly by _BF: "1234567_BF" passes, while "12a_BF" gives "12_BF" and
                ' is marked BAD.
                If Right(MyPack.Name, Len("_BF")) = "_BF" Then
                    LDR_Pack = True
                    MyPack.LDR_Pack = True
                    If Val(MyPack.Name) & "_BF" <> MyPack.Name Then
                        MyPack.StatusOfPack = "BAD"
                    End If
                End If
                ' KB rows get their KB from the name. A good LDR name becomes "BF_" plus the
                ' number, so 1234567_BF gives KB 1234567 and the name BF_1234567.
                If found_a_KBPack Then
                    If LDR_Pack And MyPack.StatusOfPack <> "BAD" Then
                        MyPack.KB = CLng(Val(Mid$(MyPack.Name, 1, Len(MyPack.Name) - Len("_BF"))))
                        MyPack.Name = "BF_" & MyPack.KB
                    Else
                        Dim Pack_Name_Test As String
                        ' Val stops at the first non-numeric character, so comparing its text with
                        ' the name tests whether the name is a plain number.
                        Pack_Name_Test = Val(MyPack.Name)
                        If Pack_Name_Test <> MyPack.Name Or MyPack.StatusOfPack = "BAD" Then
                            ' A name such as "1234567-TopLevel" is reclassified as top-level with
                            ' KB 1234567 and skips the BAD handling. Because its KB is already
                            ' nonzero, Case Else below does not replace it with -1.
                            If Pack_Name_Test & "-TopLevel" = MyPack.Name Then
                                found_a_KBPack = False
                                found_a_topLevelPack = True
                                MyPack.KB = Pack_Name_Test
                                GoTo Pack_is_verified
                            End If
                            If LDR_Pack Then MyPack.Name = "BF_" & Pack_Name_Test
                            ' The remaining non-numeric or BAD KB names get a negative KB. Later
                            ' lookups and file names use Math.Abs, so the sign only marks the
                            ' state.
                            MyPack.KB = CLng(-CDbl(Pack_Name_Test))
                            MyPack.StatusOfPack = "BAD"
                        Else
                            ' A plain numeric name becomes the KB.
                            MyPack.KB = MyPack.Name
                        End If
                    End If
Pack_is_verified:

                End If

                cp = InStr(checkname, "~")
                ' The second field is parsed as base 16. Text that is not hex throws and ends
                ' parsing through the Catch.
                MyPack.HexCode = Convert.ToInt64(Mid$(checkname, 1, cp - 1), 16)
                checkname = Mid$(checkname, cp + 1)

                cp = InStr(checkname, "~")
                MyPack.Plattform = Mid$(checkname, 1, cp - 1)
                checkname = Mid$(checkname, cp + 1)
                ' amd64 is stored as x64, the spelling the file names and platform cases below
                ' use.
                If MyPack.Plattform = "amd64" Then MyPack.Plattform = "x64"
                cp = InStr(checkname, "~")
                ' The language field is taken only when Language is still empty. An empty field
                ' ("~~") gives cp 1 and an empty language.
                If MyPack.Language = "" Then
                    If cp <= 1 Then MyPack.Language = "" Else MyPack.Language = Mid$(checkname, 1, cp - 1)
                End If
                ' If no "~" remains, cp is 0 and checkname is kept whole for the version parsing.
                checkname = Mid$(checkname, cp + 1)

                ' The version field ends at the first space, which is the column padding kept in
                ' Identity.
                cp = InStr(checkname, " ")
                MyPack.VersionText = Mid$(checkname, 1, cp - 1)

                ' The version is split into four parts at the dots, with the last part ending at
                ' the space. For example, "6.3.9600.16384 " gives 6, 3, 9600 and 16384.
                cp = InStr(checkname, ".")
                MyPack.Version.Major = Mid$(checkname, 1, cp - 1)
                checkname = Mid$(checkname, cp + 1)
                cp = InStr(checkname, ".")
                MyPack.Version.Minor = Mid$(checkname, 1, cp - 1)
                checkname = Mid$(checkname, cp + 1)

                cp = InStr(checkname, ".")
                MyPack.Version.Build = Mid$(checkname, 1, cp - 1)
                checkname = Mid$(checkname, cp + 1)

                cp = InStr(checkname, " ")
                MyPack.Version.Revision = Mid$(checkname, 1, cp - 1)
                ' Top-level rows are recognised by name. Most cases set a KB and a download file
                ' name from the version, and a few set FoundationType or module flags. KB rows
                ' skip this and get a file name from their number in the Else branch.
                If found_a_topLevelPack Then

                    Select Case MyPack.Name

                        Case ""

                        ' Each language update case fixes the language and a per-language KB, and
                        ' builds the name "Windows8.1-KB<KB>-<platform>.msu".
                        Case "LanguagePack-Update_KB2919355_nl-nl"
                            MyPack.Language = "nl-nl"
                            MyPack.KB = 2938258
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_pl-pl"
                            MyPack.Language = "pl-pl"
                            MyPack.KB = 2938296
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_pt-br"
                            MyPack.Language = "pt-br"
                            MyPack.KB = 2938298
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_pt-pt"
                            MyPack.Language = "pt-pt"
                            MyPack.KB = 2938301
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_ro-ro"
                            MyPack.Language = "ro-ro"
                            MyPack.KB = 2938304
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_sl-si"
                            MyPack.Language = "sl-si"
                            MyPack.KB = 2938306
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_ru-ru"
                            MyPack.Language = "ru-ru"
                            MyPack.KB = 2938307
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_sk-sk"
                            MyPack.Language = "sk-sk"
                            MyPack.KB = 2938308
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_sr-latn-rs"
                            MyPack.Language = "sr-latn-rs"
                            MyPack.KB = 2938311
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_sv-se"
                            MyPack.Language = "sv-se"
                            MyPack.KB = 2938312
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_th-th"
                            MyPack.Language = "th-th"
                            MyPack.KB = 2938313
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_tr-tr"
                            MyPack.Language = "tr-tr"
                            MyPack.KB = 2938315
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_uk-ua"
                            MyPack.Language = "uk-ua"
                            MyPack.KB = 2938317
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_zh-cn"
                            MyPack.Language = "zh-cn"
                            MyPack.KB = 2938318
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_zh-hk"
                            MyPack.Language = "zh-hk"
                            MyPack.KB = 2938320
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_zh-tw"
                            MyPack.Language = "zh-tw"
                            MyPack.KB = 2938321
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_en-us"
                            MyPack.Language = "en-us"
                            MyPack.KB = 2938322
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_ar-sa"
                            MyPack.Language = "ar-sa"
                            MyPack.KB = 2938323
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_bg-bg"
                            MyPack.Language = "bg-bg"
                            MyPack.KB = 2938324
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_cs-cz"
                            MyPack.Language = "cs-cz"
                            MyPack.KB = 2938325
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_da-dk"
                            MyPack.Language = "da-dk"
                            MyPack.KB = 2938326
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_de-de"
                            MyPack.Language = "de-de"
                            MyPack.KB = 2938327
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_el-gr"
                            MyPack.Language = "el-gr"
                            MyPack.KB = 2938328
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_en-gb"
                            MyPack.Language = "en-gb"
                            MyPack.KB = 2938329
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_es-es"
                            MyPack.Language = "es-es"
                            MyPack.KB = 2938330
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_et-ee"
                            MyPack.Language = "et-ee"
                            MyPack.KB = 2938332
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_fi-fi"
                            MyPack.Language = "fi-fi"
                            MyPack.KB = 2938333
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_fr-fr"
                            MyPack.Language = "fr-fr"
                            MyPack.KB = 2938334
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_he-il"
                            MyPack.Language = "he-il"
                            MyPack.KB = 2938335
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_hr-hr"
                            MyPack.Language = "hr-hr"
                            MyPack.KB = 2938336
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_hu-hu"
                            MyPack.Language = "hu-hu"
                            MyPack.KB = 2938339
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_it-it"
                            MyPack.Language = "it-it"
                            MyPack.KB = 2938340
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_ja-jp"
                            MyPack.Language = "ja-jp"
                            MyPack.KB = 2938341
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_ko-kr"
                            MyPack.Language = "ko-kr"
                            MyPack.KB = 2938344
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_lt-lt"
                            MyPack.Language = "lt-lt"
                            MyPack.KB = 2938345
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_lv-lv"
                            MyPack.Language = "lv-lv"
                            MyPack.KB = 2938347
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "LanguagePack-Update_KB2919355_nb-no"
                            MyPack.Language = "nb-no"
                            MyPack.KB = 2938348
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"

                        ' The version decides the KB. Versions not listed keep the earlier KB, and
                        ' only some versions get a file name. Each "If Not ... Then / Else" runs
                        ' its Else only on an exact version match.
                        Case "WIN8IP-Microsoft-Windows-WMI-Providers", "WinMan-WinIP-Package-TopLevel"
                            If MyPack.VersionText = "7.2.9600.566" Then MyPack.KB = 2894868
                            If MyPack.VersionText = "7.2.9600.605" Then MyPack.KB = 2894868
                            If MyPack.VersionText = "7.2.9600.670" Then MyPack.KB = 2969050
                            If MyPack.VersionText = "7.2.9600.739" Then MyPack.KB = 3006193
                            If MyPack.VersionText = "7.2.9600.800" Then MyPack.KB = 3037315
                            If MyPack.VersionText = "7.2.9600.853" Then MyPack.KB = 3055381
                            If MyPack.VersionText = "7.2.9600.933" Then MyPack.KB = 3066437
                            If Not MyPack.VersionText = "7.2.9600.1008" Then
                            Else
                                MyPack.KB = 3094174
                                ' WinMan_is_installed is set only for versions 1008, 1023 and
                                ' 16384, and only for non-reference files.
                                If FileType <> "ReferenceFile " Then WinMan_is_installed = True
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                            End If
                            If Not MyPack.VersionText = "7.2.9600.1023" Then
                            Else
                                If FileType <> "ReferenceFile " Then WinMan_is_installed = True
                                MyPack.KB = 3134758
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                            End If
                            If MyPack.VersionText = "7.2.9600.1187" Then
                                MyPack.KB = 3156422
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                            End If
                            If MyPack.VersionText = "7.2.9600.16384" Then
                                If FileType <> "ReferenceFile " Then WinMan_is_installed = True
                                MyPack.KB = 3191564
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                            End If

                        ' This name always gets the same KB and file name, whatever the version.
                        Case "WinPE-FontSupport-WinRE-Package"
                            MyPack.KB = 2932246
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "WinPE-Rejuv-Package"
                            ' At the base version 6.3.9600.16384 these WinPE rows get KB 1 and set
                            ' FoundationType from the platform. They assign without checking for
                            ' 0, so a later row of this kind overrides an earlier one.
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 1
                                Select Case MyPack.Plattform
                                    Case "x86"
                                        FoundationType = W81PE_x86_WINRE
                                    Case "x64"
                                        FoundationType = W81PE_x64_WINRE
                                    Case "arm"
                                        FoundationType = W81PE_arm_WINRE
                                End Select
                            End If
                        Case "WinPE-Setup-Server-Package"
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 1
                                FoundationType = W81PE_W2012R2_BOOT2
                            End If
                        Case "WinPE-Setup-Client-Package"
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 1
                                Select Case MyPack.Plattform
                                    Case "x86"
                                        FoundationType = W81PE_x86_BOOT2
                                    Case "x64"
                                        FoundationType = W81PE_x64_BOOT2
                                    Case "arm"
                                        FoundationType = W81PE_arm_BOOT2
                                End Select
                            End If
                        Case "Common-Foundation-Package"
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 1
                                Select Case MyPack.Plattform
                                    Case "x86"
                                        FoundationType = W81PE_x86_BOOT1
                                    Case "x64"
                                        FoundationType = W81PE_x64_BOOT1
                                    Case "arm"
                                        FoundationType = W81PE_arm_BOOT1
                                End Select
                            End If
                        ' Add-on rows mark the package. For non-reference files they also set the
                        ' add-on flags and append the add-on name to Other_Addition_Txt once. The
                        ' Contains test on the name plus vbCrLf stops duplicates, because every
                        ' entry ends with vbCrLf.
                        Case "Embedded-EmbeddedLockdown-Package-TopLevel"
                            MyPack.Is_Other_Addition_update = True
                            MyPack.Is_Other_Addition_name = LockDownManager
                            If FileType <> "ReferenceFile " Then
                                Other_Addition_is_installed = True
                                LockDownManager_is_installed = True
                                If Not Other_Addition_Txt.Contains(MyPack.Is_Other_Addition_name & vbCrLf) Then
                                    Other_Addition_Txt &= MyPack.Is_Other_Addition_name & vbCrLf
                                End If
                            End If
                            ' Each listed lockdown version maps to one KB, and other versions keep
                            ' the earlier KB.
                            If MyPack.VersionText = "7.3.9600.17276" Then
                                MyPack.KB = 3038256
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                            End If
                            If MyPack.VersionText = "7.3.9600.17116" Then
                                MyPack.KB = 2959936
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                            End If
                            If MyPack.VersionText = "7.3.9600.16511" Then
                                MyPack.KB = 2932354
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                            End If
                        Case "WinPE-LanguagePack-Package"
                            ' Language pack rows register their language for non-reference files.
                            ' Only the exact casing en-US also sets English_lp_installed.
                            If FileType <> "ReferenceFile " Then
                                If MyPack.Language = "en-US" Then English_lp_installed = True
                                Add_language_if_not_exists(MyPack.Language)
                            End If
                            ' WinPE language packs at the base version get KB 1.
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 1
                            End If

                        Case "Client-LanguagePack-Package"
                            If FileType <> "ReferenceFile " Then
                                If MyPack.Language = "en-US" Then English_lp_installed = True
                                Add_language_if_not_exists(MyPack.Language)
                            End If
                            ' Client, LIP and Server language packs at the base version share one
                            ' KB.
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 2839636
                            End If
                        Case "LIP-LanguagePack-Package"
                            If FileType <> "ReferenceFile " Then
                                Add_language_if_not_exists(MyPack.Language)
                            End If
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 2839636
                            End If
                        Case "Foundation-Package"
                            ' The client foundation row gates the whole listing. Versions starting
                            ' 6.1 or 6.2, and any version other than 6.3.9600.16384, leave with a
                            ' message.
                            If MyPack.VersionText.StartsWith("6.1.") Then
                                ErrorText = vbCrLf & vbCrLf & vbCrLf & "Win7 not supported! " &
                                    vbCrLf & "Use BRITENIX for Win7! "
                                Exit Sub
                            End If
                            If MyPack.VersionText.StartsWith("6.2.") Then
                                ErrorText = vbCrLf & vbCrLf & vbCrLf & "Win8.0 not supported! " &
                                    vbCrLf & "Use BRITENIX for Win8! "
                                Exit Sub
                            End If
                            If MyPack.VersionText <> "6.3.9600.16384" Then
                                ErrorText = vbCrLf & vbCrLf & vbCrLf & "Win8.1 not found or version not supported! " &
                                    vbCrLf & "Send """ & FileIn & """ to Melnetia, if Win8 is installed!"
                                Exit Sub
                            End If

                            ' FoundationType is filled only if no earlier row set it, so the order
                            ' of rows decides between a WinPE type and a client type.
                            ' Foundation_is_Client is set here for reference files too.
                            If FoundationType = 0 Then
                                Foundation_is_Client = True
                                If FileType <> "ReferenceFile " Then
                                    ' Core is recognised only when the edition text is exactly
                                    ' "Core".
                                    Foundation_is_Core = (EditionName = "Core")
                                End If

                                Select Case MyPack.Plattform
                                    Case "x86"
                                        FoundationType = W81x86
                                    Case "x64"
                                        FoundationType = W81x64
                                    Case "arm"
                                        FoundationType = W81arm
                                        Foundation_is_arm = True
                                End Select
                            End If
                            ' A foundation row that passes the version gates always gets KB 1.
                            MyPack.KB = 1
                        Case "Client-Refresh-LanguagePack-Package"
                            If FileType <> "ReferenceFile " Then
                                If MyPack.Language = "en-US" Then English_lp_installed = True
                                Add_language_if_not_exists(MyPack.Language)
                            End If
                            ' The name gets the language appended, for example
                            ' Client-Refresh-LanguagePack-Package-de-DE, and the file name uses
                            ' the lower-case language.
                            MyPack.Name = MyPack.Name & "-" & MyPack.Language
                            If MyPack.VersionText = "6.3.1.0" Then
                                MyPack.KB = 3012997
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & "-" & MyPack.Language.ToLower & "-client.msu"
                            End If
                        Case "Server-Refresh-LanguagePack-Package"
                            If FileType <> "ReferenceFile " Then
                                If MyPack.Language = "en-US" Then English_lp_installed = True
                                Add_language_if_not_exists(MyPack.Language)
                            End If
                            MyPack.Name = MyPack.Name & "-" & MyPack.Language
                            If MyPack.VersionText = "6.3.1.0" Then
                                MyPack.KB = 3012997
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & "-" & MyPack.Language.ToLower & "-server.msu"
                            End If
                        Case "Server-LanguagePack-Package"
                            If FileType <> "ReferenceFile " Then
                                If MyPack.Language = "en-US" Then English_lp_installed = True
                                Add_language_if_not_exists(MyPack.Language)
                            End If
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 2839636
                            End If

                        Case "ServerCore-FullServer-Package"
                            ' The server foundation row uses the same version gates as the client
                            ' row. The edition line then picks a server type while none is set
                            ' yet, and an unknown edition gives -7.
                            If MyPack.VersionText.StartsWith("6.1.") Then
                                ErrorText = vbCrLf & vbCrLf & vbCrLf & "Win2008R2 not supported! " &
                                    vbCrLf & "Use BRITENIX for Win7! "
                                Exit Sub
                            End If
                            If MyPack.VersionText.StartsWith("6.2.") Then
                                ErrorText = vbCrLf & vbCrLf & vbCrLf & "Win8.0 not supported! " &
                                    vbCrLf & "Use BRITENIX for Win8! "
                                Exit Sub
                            End If
                            If MyPack.VersionText <> "6.3.9600.16384" Then
                                ErrorText = vbCrLf & vbCrLf & vbCrLf & "W2012R2 server not found or version not supported! " &
                                    vbCrLf & "Send """ & FileIn & """ to Melnetia, if Win8 is installed!"
                                Exit Sub
                            End If

                            If FoundationType = 0 Then
                                ' Compared with ainput(0), the full edition line, rather than with
                                ' EditionName.
                                Select Case ainput(0)
                                    Case "Current Edition : ServerWinFoundation"
                                        FoundationType = W2012R2Foundation
                                    Case "Current Edition : ServerStorageStandard"
                                        FoundationType = W2012R2StorageStd
                                    Case "Current Edition : ServerStorageWorkgroup"
                                        FoundationType = W2012R2StorageWG
                                    Case "Current Edition : ServerDatacenter", "Current Edition : ServerStandard"
                                        FoundationType = W2012R2core
                                    Case Else
                                        FoundationType = -7
                                End Select
                            End If
                            ' A server foundation row that passes the gates always gets KB 1.
                            MyPack.KB = 1
                        Case "BCD-Template-Server-Package"
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 1
                            End If
                            Dim EEdition As String
                            ' Only the first 32 characters of the edition line are compared, the
                            ' length of "Current Edition : ServerSolution", so any edition
                            ' starting with ServerMultiPoi also matches. This case, and the
                            ' Hyper-V and server SKU cases below, set FoundationType even if one
                            ' was already chosen.
                            EEdition = Mid$(ainput(0), 1, Len("Current Edition : ServerSolution"))
                            Select Case EEdition
                                Case "Current Edition : ServerSolution"
                                    FoundationType = W2012R2EssentialsSBS
                                Case "Current Edition : ServerMultiPoi"
                                    FoundationType = W2012R2MPS
                                Case Else
                                    FoundationType = -7
                            End Select
                        Case "BCD-Template-Hyper-V-Package"
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 1
                            End If
                            FoundationType = W2012R2HyperV

                        Case "ServerCore-Package", "ServerCore-SKU-Foundation-Package"
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 1
                            End If

                        Case "Security-SPP-Component-SKU-Enterprise-GVLK-Package"
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 1
                            End If
                            MyPack.StatusInfoOfPack = "This is a package for W8.1 Enterprise. "

                        Case "Branding-CoreConnected-Package",
                                "Branding-CoreConnectedSingleLanguage-Package", "Branding-ProfessionalStudent-Package",
                                "Editions-CoreConnected-Package", "Editions-CoreConnectedSingleLanguage-Package",
                                "Editions-ProfessionalStudent-Package"
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 1
                            End If
                        Case "Security-SPP-Component-SKU-Professional-GVLK-Package"
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 1
                            End If
                        Case "Security-SPP-Component-SKU-ServerStandard-GVLK-Package"
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 1
                            End If
                            FoundationType = W2012R2core
                        Case "Security-SPP-Component-SKU-ServerDatacenter-GVLK-Package"
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 1
                            End If
                            FoundationType = W2012R2core
                        Case "MediaFeaturePack-OOB-Package-TopLevel"
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 2929699
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                            End If
                        Case "RemoteServerAdministrationTools-Package-TopLevel"
                            ' RSAT rows are always flagged as RSAT updates. RSAT_is_installed is
                            ' set only for non-reference files, and the KB only at the base
                            ' version.
                            If FileType <> "ReferenceFile " Then RSAT_is_installed = True
                            MyPack.Is_RSAT_update = True
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 2693643
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                            End If
                        Case "CameraCodec-Package"

                            ' Follows the same add-on pattern as the lockdown case, with two
                            ' versions mapped to different KBs.
                            MyPack.Is_Other_Addition_update = True
                            MyPack.Is_Other_Addition_name = CameraCodec
                            If FileType <> "ReferenceFile " Then
                                Other_Addition_is_installed = True
                                CameraCodec_is_installed = True
                                If Not Other_Addition_Txt.Contains(MyPack.Is_Other_Addition_name & vbCrLf) Then
                                    Other_Addition_Txt &= MyPack.Is_Other_Addition_name & vbCrLf
                                End If
                            End If
                            If MyPack.VersionText = "6.3.9489.0" Then
                                MyPack.KB = 2859675
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                            End If
                            If MyPack.VersionText = "6.3.9600.16453" Then
                                MyPack.KB = 2899189
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                            End If
                        Case "WSEClient-Win8_1-Package-TopLevel"
                            MyPack.Is_Other_Addition_name = EssConnector
                            MyPack.Is_Other_Addition_update = True
                            If FileType <> "ReferenceFile " Then
                                Other_Addition_is_installed = True
                                EssConnector_is_installed = True
                                If Not Other_Addition_Txt.Contains(MyPack.Is_Other_Addition_name & vbCrLf) Then
                                    Other_Addition_Txt &= MyPack.Is_Other_Addition_name & vbCrLf
                                End If
                            End If
                            If MyPack.VersionText = "7.3.9600.16384" Then
                                MyPack.KB = 2790621
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                            End If
                        Case "ServerEssentials-MediaPack-Package-TopLevel"
                            ' MediaPackServer_is_installed is set for any version, but the KB and
                            ' file name only at the base version.
                            If FileType <> "ReferenceFile " Then MediaPackServer_is_installed = True
                            If MyPack.VersionText = "6.3.9600.16384" Then
                                MyPack.KB = 2877939
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform
                                ' readd_ALL switches the extension between .msu and .exe.
                                If readd_ALL Then MyPack.filename = MyPack.filename & ".msu" Else MyPack.filename = MyPack.filename & ".exe"
                            End If
                        Case "HybridCloudStorage-Appliance-Package-TopLevel"
                            ' HybridCloud_is_installed is set for any version, but the KB and file
                            ' name only for one version.
                            If FileType <> "ReferenceFile " Then HybridCloud_is_installed = True
                            If MyPack.VersionText = "7.3.9600.17400" Then
                                MyPack.KB = 2828230
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                            End If
                        Case "Microsoft-Hyper-V-Integration-Services-Package-2"
                            ' Each listed version maps to one .cab file name. Two pairs of
                            ' versions share a KB, and the later version of each pair gets an -r2
                            ' file name.
                            If MyPack.VersionText = "6.3.9600.16385" Then
                                MyPack.KB = 2761936
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".cab"
                            End If
                            If MyPack.VersionText = "6.3.9600.17388" Then
                                MyPack.KB = 3004908
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".cab"
                            End If
                            If MyPack.VersionText = "6.3.9600.17681" Then
                                MyPack.KB = 3037623
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".cab"
                            End If
                            If MyPack.VersionText = "6.3.9600.17728" Then
                                MyPack.KB = 3024995
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".cab"
                            End If
                            If MyPack.VersionText = "6.3.9600.17831" Then
                                MyPack.KB = 3063284
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".cab"
                            End If
                            If MyPack.VersionText = "6.3.9600.17903" Then
                                MyPack.KB = 3071740
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".cab"
                            End If
                            If MyPack.VersionText = "6.3.9600.18080" Then
                                MyPack.KB = 3063110
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".cab"
                            End If
                            If MyPack.VersionText = "6.3.9600.18339" Then
                                MyPack.KB = 3158626
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".cab"
                            End If
                            If MyPack.VersionText = "6.3.9600.18398" Then
                                MyPack.KB = 3158626
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & "-r2.cab"
                            End If
                            If MyPack.VersionText = "6.3.9600.18692" Then
                                MyPack.KB = 4021918
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".cab"
                            End If
                            If MyPack.VersionText = "6.3.9600.18792" Then
                                MyPack.KB = 4036479
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".cab"
                            End If
                            If MyPack.VersionText = "6.3.9600.18892" Then
                                MyPack.KB = 4057903
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".cab"
                            End If
                            If MyPack.VersionText = "6.3.9600.18907" Then
                                MyPack.KB = 4072650
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".cab"
                            End If
                            If MyPack.VersionText = "6.3.9600.19456" Then
                                MyPack.KB = 4072650
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & "-r2.cab"
                            End If
                            If MyPack.VersionText = "6.3.9600.19984" Then
                                MyPack.KB = 5001088
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".cab"
                            End If
                        Case "Winhelp-Update-Client-TopLevel"
                            MyPack.Is_Other_Addition_name = WinHelp
                            MyPack.Is_Other_Addition_update = True
                            If FileType <> "ReferenceFile " Then
                                Other_Addition_is_installed = True
                                WinHelp_is_installed = True
                                If Not Other_Addition_Txt.Contains(MyPack.Is_Other_Addition_name & vbCrLf) Then
                                    Other_Addition_Txt &= MyPack.Is_Other_Addition_name & vbCrLf
                                End If
                            End If
                            ' This add-on always gets the same KB and file name.
                            MyPack.KB = 917607
                            MyPack.filename = "Windows8.1-KB" & MyPack.KB & "-" & MyPack.Plattform & ".msu"
                        Case "Package_for_RollupFix"
                            Dim VersionText As String
                            ' The first 11 characters, for example "9600.18459." from
                            ' "9600.18459.1.3", select the KB. A version shorter than 11
                            ' characters throws and ends parsing through the Catch.
                            VersionText = MyPack.VersionText.Substring(0, Len("9600.18149."))

                            Select Case VersionText
                                Case "9600.18459."
                                    MyPack.KB = 3185279
                                Case "9600.18509."
                                    MyPack.KB = 3185331
                                Case "9600.18512."
                                    MyPack.KB = 3192404
                                Case "9600.18528."
                                    MyPack.KB = 3197874
                                Case "9600.18533."
                                    MyPack.KB = 3197875
                                Case "9600.18545."
                                    MyPack.KB = 3205401
                                Case "9600.18619."
                                    MyPack.KB = 4012216
                                Case "9600.18621."
                                    MyPack.KB = 4012219
                                Case "9600.18654."
                                    MyPack.KB = 4015550
                                Case "9600.18655."
                                    MyPack.KB = 4015553
                                Case "9600.18684."
                                    MyPack.KB = 4019215
                                Case "9600.18687."
                                    MyPack.KB = 4019217
                                Case "9600.18720."
                                    MyPack.KB = 4022726
                                Case "9600.18734."
                                    MyPack.KB = 4022720
                                Case "9600.18756."
                                    MyPack.KB = 4025336
                                Case "9600.18757."
                                    MyPack.KB = 4025335
                                Case "9600.18778."
                                    MyPack.KB = 4034681
                                Case "9600.18779."
                                    MyPack.KB = 4034663
                                Case "9600.18797."
                                    MyPack.KB = 4039871
                                Case "9600.18809."
                                    MyPack.KB = 4038792
                                Case "9600.18810."
                                    MyPack.KB = 4038792
                                Case "9600.18821."
                                    MyPack.KB = 4038774
                                Case "9600.18822."
                                    MyPack.KB = 4041693
                                Case "9600.18833."
                                    MyPack.KB = 4041685
                                Case "9600.18856."
                                    MyPack.KB = 4048958
                                Case "9600.18872."
                                    MyPack.KB = 4050946
                                Case "9600.18874."
                                    MyPack.KB = 4054519
                                Case "9600.18894."
                                    MyPack.KB = 4056895
                                Case "9600.18909."
                                    MyPack.KB = 4057401
                                Case "9600.18937."
                                    MyPack.KB = 4074594
                                Case "9600.18952."
                                    MyPack.KB = 4075212
                                Case "9600.18964."
                                    MyPack.KB = 4088876
                                Case "9600.18971."
                                    MyPack.KB = 4088882
                                Case "9600.18993."
                                    MyPack.KB = 4093114
                                Case "9600.18994."
                                    MyPack.KB = 4093121
                                Case "9600.19023."
                                    MyPack.KB = 4103725
                                Case "9600.19024."
                                    MyPack.KB = 4103724
                                Case "9600.19036."
                                    MyPack.KB = 4284815
                                Case "9600.19038."
                                    MyPack.KB = 4284863
                                Case "9600.19069."
                                    MyPack.KB = 4338815
                                Case "9600.19099."
                                    MyPack.KB = 4338831
                                Case "9600.19102."
                                    MyPack.KB = 4343898
                                Case "9600.19104."
                                    MyPack.KB = 4343891
                                Case "9600.19134."
                                    MyPack.KB = 4457129
                                Case "9600.19137."
                                    MyPack.KB = 4457133
                                Case "9600.19155."
                                    MyPack.KB = 4462926
                                Case "9600.19156."
                                    MyPack.KB = 4462921
                                Case "9600.19182."
                                    MyPack.KB = 4467697
                                Case "9600.19204."
                                    MyPack.KB = 4467695
                                Case "9600.19206."
                                    MyPack.KB = 4471320
                                Case "9600.19235."
                                    MyPack.KB = 4480963
                                Case "9600.19237."
                                    MyPack.KB = 4480969
                                Case "9600.19268."
                                    MyPack.KB = 4487000
                                Case "9600.19296."
                                    MyPack.KB = 4487016
                                Case "9600.19302."
                                    MyPack.KB = 4489881
                                Case "9600.19323."
                                    MyPack.KB = 4489893
                                Case "9600.19327."
                                    MyPack.KB = 4493446
                                Case "9600.19332."
                                    MyPack.KB = 4493443
                                Case "9600.19356."
                                    MyPack.KB = 4499151
                                Case "9600.19375."
                                    MyPack.KB = 4499182
                                Case "9600.19377."
                                    MyPack.KB = 4503276
                                Case "9600.19399."
                                    MyPack.KB = 4503283
                                Case "9600.19401."
                                    MyPack.KB = 4507448
                                Case "9600.19404."
                                    MyPack.KB = 4507463
                                Case "9600.19431."
                                    MyPack.KB = 4512488
                                Case "9600.19460."
                                    MyPack.KB = 4512478
                                Case "9600.19463."
                                    MyPack.KB = 4516067
                                Case "9600.19496."
                                    MyPack.KB = 4516041
                                Case "9600.19503."
                                    MyPack.KB = 4524156
                                Case "9600.19505."
                                    MyPack.KB = 4520005
                                Case "9600.19507."
                                    MyPack.KB = 4520012
                                Case "9600.19542."
                                    MyPack.KB = 4525243
                                Case "9600.19544."
                                    MyPack.KB = 4525252
                                Case "9600.19573."
                                    MyPack.KB = 4530702
                                Case "9600.19599."
                                    MyPack.KB = 4534297
                                Case "9600.19626."
                                    MyPack.KB = 4534324
                                Case "9600.19629."
                                    MyPack.KB = 4537821
                                Case "9600.19630."
                                    MyPack.KB = 4537819
                                Case "9600.19651."
                                    MyPack.KB = 4541509
                                Case "9600.19652."
                                    MyPack.KB = 4541509
                                Case "9600.19653."
                                    MyPack.KB = 4541334
                                Case "9600.19676."
                                    MyPack.KB = 4550961
                                Case "9600.19679."
                                    MyPack.KB = 4550958
                                Case "9600.19701."
                                    MyPack.KB = 4556846
                                Case "9600.19728."
                                    MyPack.KB = 4561666
                                Case "9600.19756."
                                    MyPack.KB = 4565541
                                Case "9600.19785."
                                    MyPack.KB = 4571703
                                Case "9600.19817."
                                    MyPack.KB = 4577066
                                Case "9600.19847."
                                    MyPack.KB = 4580347
                                Case "9600.19873."
                                    MyPack.KB = 4586845
                                Case "9600.19893."
                                    MyPack.KB = 4592484
                                Case "9600.19920."
                                    MyPack.KB = 4598285
                                Case "9600.19941."
                                    MyPack.KB = 4601384
                                Case "9600.19968."
                                    MyPack.KB = 5000848
                                Case "9600.19995."
                                    MyPack.KB = 5001382
                                Case "9600.20018."
                                    MyPack.KB = 5003209
                                Case "9600.20045."
                                    MyPack.KB = 5003671
                                Case "9600.20046."
                                    MyPack.KB = 5004954
                                Case "9600.20069."
                                    MyPack.KB = 5004298
                                Case "9600.20094."
                                    MyPack.KB = 5005076
                                Case "9600.20120."
                                    MyPack.KB = 5005613
                                Case "9600.20144."
                                    MyPack.KB = 5006714
                                Case "9600.20174."
                                    MyPack.KB = 5007247
                                Case "9600.20207."
                                    MyPack.KB = 5008263
                                Case "9600.20246."
                                    MyPack.KB = 5009624
                                Case "9600.20269."
                                    MyPack.KB = 5010419
                                Case "9600.20303."
                                    MyPack.KB = 5011564
                                Case "9600.20337."
                                    MyPack.KB = 5012670
                                Case "9600.20371."
                                    ' The newest known prefix takes its KB from Last_RollupFix_KB.
                                    MyPack.KB = Last_RollupFix_KB
                            End Select

                            ' The name becomes "RollupFix" plus Minor, for example RollupFix
                            ' 18459. The file name gets "-v" plus Build when Build exceeds 1, so
                            ' Build 2 on x64 gives Windows8.1-KB<KB>-v2-x64.msu. An unlisted
                            ' prefix leaves KB as it was, and a file name is built only if that KB
                            ' is above zero.
                            MyPack.Name = "RollupFix"
                            If MyPack.KB > 0 Then
                                MyPack.Name = MyPack.Name & " " & MyPack.Version.Minor
                                MyPack.filename = "Windows8.1-KB" & MyPack.KB
                                If MyPack.Version.Build > 1 Then
                                    MyPack.filename = MyPack.filename & "-v" & MyPack.Version.Build
                                End If
                                MyPack.filename = MyPack.filename & "-" & MyPack.Plattform & ".msu"
                            End If

                        Case Else
                            ' Unlisted names starting with WinPE- get KB 1.
                            If Mid$(MyPack.Name, 1, Len("WinPE-")) = "WinPE-" Then
                                MyPack.KB = 1 'WinPE x86/64/arm
                            End If

                            ' Unlisted names starting with Package_ are marked BAD and take the
                            ' negated number that starts three characters after the last "_", so
                            ' Package_x_KB1234567 gives -1234567. For LDR names the backward
                            ' search starts three characters before the end, so the trailing _BF
                            ' is skipped and Val drops it.
                            If Mid$(MyPack.Name, 1, Len("Package_")) = "Package_" Then
                                MyPack.StatusOfPack = "BAD"
                                If LDR_Pack Then
                                    MyPack.KB = CLng(-Val(Mid$(MyPack.Name, InStrRev(MyPack.Name, "_", MyPack.Name.Length - 3) + Len("_KB"))))
                                Else
                                    ' CDbl throws on a tail that is not numeric, which ends
                                    ' parsing through the Catch.
                                    MyPack.KB = CLng(-CDbl(Mid$(MyPack.Name, InStrRev(MyPack.Name, "_") + Len("_KB"))))
                                End If
                                ' The message names the same extracted tail. A start of -1 makes
                                ' InStrRev search the whole name for non-LDR names.
                                MyPack.StatusInfoOfPack = "A Problem has occurred during the installation of this " & MyPack.ReleaseType & ". " &
                                    "You must remove " & Mid$(MyPack.Name, InStrRev(MyPack.Name, "_", If(LDR_Pack, MyPack.Name.Length - 3, -1)) + Len("_KB")) & " and then try to add it again!"
                            Else
                                ' Other unrecognised top-level names get KB -1 unless a KB was
                                ' already set, as happens for the -TopLevel names.
                                If MyPack.KB = 0 Then MyPack.KB = -1
                            End If
                    End Select
                Else
                    ' KB rows build their file name from the absolute KB, so BAD rows still name a
                    ' file. It adds -v<Build> when Build exceeds 1, then the platform and any
                    ' language: KB -1234567, Build 1, x64 and no language give
                    ' Windows8.1-KB1234567-x64.msu.
                    MyPack.filename = "Windows8.1-KB" & Math.Abs(MyPack.KB)
                    If MyPack.Version.Build > 1 Then
                        MyPack.filename = MyPack.filename & "-v" & MyPack.Version.Build
                    End If
                    MyPack.filename = MyPack.filename & "-" & MyPack.Plattform
                    If MyPack.Language <> "" Then
                        MyPack.filename = MyPack.filename & "-" & MyPack.Language & ".msu"
                    Else
                        MyPack.filename = MyPack.filename & ".msu"
                    End If
                End If 'topLevel
                ' Restores the identity renamed before classification, so stored rows keep the
                ' text from the listing.
                If MyPack.Identity.StartsWith("LanguagePack-Update_KB2919355") Then
                    MyPack.Identity = MyPack.Identity.Replace("LanguagePack-Update_KB2919355", "LanguagePack-Update_for_KB2919355")
                End If
                Dim i As Long
                ' IE12_Updates and the other lists below are read from index 1 to their counts. An
                ' IE12 match also needs major version 11 and minor version 4.
                For i = 1 To NumberOfIE12_updates
                    If (Math.Abs(MyPack.KB) = IE12_Updates(i) And MyPack.Version.Major = 11 And MyPack.Version.Minor = 4) Then
                        MyPack.Is_IE12_update = True
                        Exit For
                    End If
                Next
                For i = 1 To NumberOfIE11_updates
                    If (Math.Abs(MyPack.KB) = IE11_Updates(i)) Then
                        MyPack.Is_IE11_update = True
                        ' Every matching KB marks the row, but only major version 10 sets
                        ' IE11_is_installed, and only for non-reference files.
                        If Not MyPack.Version.Major = 10 Then
                            Exit For
                        End If
                        If FileType <> "ReferenceFile " Then
                            IE11_is_installed = True
                        End If
                        Exit For
                    End If
                Next


                ' The first matching add-on KB wins. Other_Addition_is_installed, the per-add-on
                ' flags and Other_Addition_Txt change only for non-reference files.
                For i = 1 To NumberOfOther_Addition_updates
                    If (Math.Abs(MyPack.KB) = Other_Addition_Updates(i).kb) Then
                        MyPack.Is_Other_Addition_update = True
                        ' The add-on name comes from the table and replaces any name a top-level
                        ' case set.
                        MyPack.Is_Other_Addition_name = Other_Addition_Updates(i).name

                        If FileType <> "ReferenceFile " Then
                            Other_Addition_is_installed = True
                            ' Each named add-on sets its own flag and appends its name to
                            ' Other_Addition_Txt once. Names with no case here still set
                            ' Other_Addition_is_installed.
                            Select Case Other_Addition_Updates(i).name
                                Case BrowserChoice
                                    BrowserChoice_is_installed = True
                                    If Not Other_Addition_Txt.Contains(MyPack.Is_Other_Addition_name & vbCrLf) Then
                                        Other_Addition_Txt &= MyPack.Is_Other_Addition_name & vbCrLf
                                    End If
                                Case SystemReadiness
                                    SystemReadiness_is_installed = True
                                    If Not Other_Addition_Txt.Contains(MyPack.Is_Other_Addition_name & vbCrLf) Then
                                        Other_Addition_Txt &= MyPack.Is_Other_Addition_name & vbCrLf
                                    End If
                                Case CameraCodec
                                    CameraCodec_is_installed = True
                                    If Not Other_Addition_Txt.Contains(MyPack.Is_Other_Addition_name & vbCrLf) Then
                                        Other_Addition_Txt &= MyPack.Is_Other_Addition_name & vbCrLf
                                    End If
                                Case GetWindowsX
                                    ' Foundation_is_Client and Foundation_is_arm are set by the
                                    ' Foundation-Package row, so rows before that row see whatever
                                    ' those flags held before.
                                    If Foundation_is_Client And Not Foundation_is_arm Then
                                        If Not Other_Addition_Txt.Contains(MyPack.Is_Other_Addition_name & vbCrLf) Then
                                            Other_Addition_Txt &= MyPack.Is_Other_Addition_name & vbCrLf
                                        End If
                                    End If
                                Case Telemetry
                                    ' The match above used Math.Abs, but this test compares the
                                    ' signed KB, so a BAD row carrying the negated number does not
                                    ' set the telemetry flag.
                                    If MyPack.KB = 2976978 And FileType <> "ReferenceFile " Then
                                        If Foundation_is_Client Then
                                            Telemetry_is_installed = True
                                            If Not Other_Addition_Txt.Contains(MyPack.Is_Other_Addition_name & vbCrLf) Then
                                                Other_Addition_Txt &= MyPack.Is_Other_Addition_name & vbCrLf
                                            End If
                                            Other_Addition_is_installed = True
                                        End If
                                    End If
                                Case Else
                                    i = i
                            End Select
                        End If
                        Exit For
                    End If
                Next

                ' DataLines is raised before storing, so rows land at PackInput(1) onward and
                ' index 0 is never written. An array that is too small throws and ends parsing
                ' through the Catch.
                DataLines += 1
                h += 1

                PackInput(DataLines) = MyPack
            Loop
            ' Reached only after every row has parsed, and the empty ErrorText is the success
            ' signal.
            ErrorText = ""
        Catch ex As Exception
            h = h
            ' The exception message replaces any prepared text. Rows, counts and module flags
            ' written before the failure stay as they were.
            ErrorText = ex.Message
        Finally

        End Try
    End Sub

End Module
