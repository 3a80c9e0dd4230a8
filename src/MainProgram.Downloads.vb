Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Security.Principal
Imports System.Net
Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.Reflection
Imports System.IO.Compression

Partial Module MainProgram

    ''' <summary>
    ''' Writes a gzip copy of Reference_file next to it, named with ".gz" appended. File.Create
    ''' replaces any existing archive of that name. The archive then gets the source file's last
    ''' write time, so both files show the same timestamp. The ByRef parameter is never reassigned.
    ''' </summary>
    Public Sub Compress_File(ByRef Reference_file As String)
        Dim Last_Write_Time As DateTime
        Dim originalFileInfo = New FileInfo(Reference_file)

        Using originalFileStream = originalFileInfo.OpenRead()
            Dim compressedFileName = originalFileInfo.FullName & ".gz"

            Using compressedFileStream = File.Create(compressedFileName)
                Using compressionStream = New GZipStream(compressedFileStream, CompressionMode.Compress)
                    originalFileStream.CopyTo(compressionStream)

                    Console.WriteLine("Compressed {0} from {1} to {2} bytes.",
                                          originalFileInfo.Name, originalFileInfo.Length.ToString(),
                                          compressedFileStream.Length.ToString())
                End Using
            End Using
            'set same timestamp
            Last_Write_Time = My.Computer.FileSystem.GetFileInfo(Reference_file).LastWriteTime
            ' This runs only after the compressed stream has been disposed. Set any earlier, the
            ' timestamp would be overwritten by the final block GZipStream writes when it closes.
            File.SetLastWriteTime(compressedFileName, Last_Write_Time)
        End Using
    End Sub

    ''' <summary>
    ''' Works the other way from Compress_File. It reads Reference_file as gzip data and writes the
    ''' uncompressed bytes to newFileName, which File.Create creates or truncates. Input that is not
    ''' gzip data makes the copy throw, leaving newFileName only partly written. On success the
    ''' result takes the source file's last write time.
    ''' </summary>
    Private Sub Decompress_File(ByRef Reference_file As String, ByVal newFileName As String)
        Dim Last_Write_Time As DateTime

        Dim originalFileInfo = New FileInfo(Reference_file)

        Using originalFileStream = originalFileInfo.OpenRead()
            'read original file
            Dim currentFileName As String = originalFileInfo.FullName
            'create destination file

            Using decompressedFileStream = File.Create(newFileName)
                'create gzipstream           
                Using decompressionStream = New GZipStream(originalFileStream, CompressionMode.Decompress)
                    'copy
                    decompressionStream.CopyTo(decompressedFileStream)

                    Console.WriteLine("Decompressed: {0}", originalFileInfo.Name)

                End Using
            End Using

            'set same timestamp
            Last_Write_Time = My.Computer.FileSystem.GetFileInfo(Reference_file).LastWriteTime
            ' As in Compress_File, the timestamp is set after the output stream has closed, so
            ' that closing it cannot change the write time again.
            File.SetLastWriteTime(newFileName, Last_Write_Time)
        End Using
    End Sub


    ''' <summary>
    ''' Returns 0 when HasUserAdminRights is true and 1 otherwise; the initial -1 is never returned.
    ''' The ByRef flags are only ever set to True here, never cleared, so callers must pass them in
    ''' as False. The flags are filled from the version data returned by GetVersionEx2.
    ''' </summary>
    Public Function Test_if_user_has_admin_rights(ByRef Win81_installed As Boolean,
                                                  ByRef WinSP1_installed As Boolean,
                                                  ByRef WinServer_running As Boolean,
                                                  ByRef Win7_or_Win8_installed As Boolean,
                                                  ByVal WinVerText As String) As Integer
        Dim admin_result As Integer = -1
        Dim Path As String = System.Environment.GetEnvironmentVariable("windir") & "\system32\dism.exe"
        Dim osInfoEx As OSVERSIONINFOEX = New OSVERSIONINFOEX()
        ' In the OSVERSIONINFOEX convention, the size field must hold the marshalled structure
        ' size before the call, so the API can tell which layout it was given.
        osInfoEx.OSVersionInfoSize = Marshal.SizeOf(osInfoEx)

        LibWrap.GetVersionEx2(osInfoEx)

        ' Example: version 6.1 or 6.2 sets Win7_or_Win8_installed. A minor version of 2 also meets
        ' the next test, so a 6.2 result can set both flag groups.
        If osInfoEx.MajorVersion = 6 And (osInfoEx.MinorVersion = 1 Or osInfoEx.MinorVersion = 2) Then
            Win7_or_Win8_installed = True
        End If

        ' Example: 6.3 with a WinVerText of "Windows 8.1" sets Win81_installed. The same numbers
        ' with a text starting "Windows 10" set nothing in this block. The service pack and server
        ' flags are only examined inside this block.
        If osInfoEx.MajorVersion = 6 And (osInfoEx.MinorVersion = 3 Or osInfoEx.MinorVersion = 2) And
            Not (WinVerText.StartsWith("Windows 10")) Then
            Win81_installed = True

            If osInfoEx.ServicePackMajor = 1 Then WinSP1_installed = True

            ' ProductType 2 (domain controller) and 3 (server) count as server systems; 1
            ' (workstation) leaves WinServer_running unchanged.
            If osInfoEx.ProductType = 2 Or osInfoEx.ProductType = 3 Then
                WinServer_running = True
            End If
        End If

        If HasUserAdminRights() Then
            admin_result = 0
        Else
            admin_result = 1
        End If

        Return admin_result
    End Function

    ''' <summary>
    ''' Downloads a short version text from the address in BritenixW81VersionFile and compares it
    ''' with the running assembly's version. The result goes into Version_Check_text. When the
    ''' remote version is newer, the user is offered a download that runs on a background thread.
    ''' Every exception is swallowed. The Finally block still copies Version_Check_text to three
    ''' forms, so after a failure they show whatever text it held before.
    ''' </summary>
    Public Sub New_version_avalible()
        Dim temp_filepath As URL_Filepath
        Dim version_link As String = ""
        Try
            Dim hwrq As HttpWebRequest
            Dim hwrs As HttpWebResponse
            Dim Version_Uri As Uri
            Dim FileSize As Integer
            Dim lastmodify As DateTime

            Version_Uri = New Uri(BritenixW81VersionFile)
            hwrq = DirectCast(HttpWebRequest.Create(Version_Uri), HttpWebRequest)
            ' After 5 seconds without a response, GetResponse throws a WebException. It is caught
            ' silently, so the check simply ends.
            hwrq.Timeout = 5000
            hwrs = DirectCast(hwrq.GetResponse(), HttpWebResponse)
            If (hwrs.StatusCode = HttpStatusCode.OK) Then
                lastmodify = hwrs.LastModified.ToLocalTime
                FileSize = CInt(hwrs.ContentLength)

                Dim Stream_for_version_controll As Stream
                Dim Stream_reader_version_controll As StreamReader
                Stream_for_version_controll = hwrs.GetResponseStream
                Stream_reader_version_controll = New StreamReader(Stream_for_version_controll)

                Dim Cbuffer(256) As Char
                Dim Nbytes As Integer

                ' Read returns the number of characters actually read, at most 256, and only that
                ' many are kept as version_link.
                Nbytes = Stream_reader_version_controll.Read(Cbuffer, 0, 256)
                version_link = Convert.ToString(Cbuffer).Substring(0, Nbytes)

                Stream_reader_version_controll.Close()
                Stream_for_version_controll.Close()
                hwrs.Close()

                Dim Version_now As Version = VersionText_to_Version(version_link)
                Dim Program_version As Version = GetProgramVersion()

                ' Only a result of 1 jumps to the download offer. A result of 0 or -1 sets the
                ' status text and falls through to the check below. A result of 2 has no body, so
                ' the status text keeps its previous value.
                Select Case CompVersion(Version_now, Program_version)
                    Case 1 'New Version available AND version is ok
                        Version_Check_text = "new version available"
                        GoTo New_version_found
                    Case 0 'no new version available
                        Version_Check_text = "version is up-to-date"
                    Case -1 'no new version available
                        Version_Check_text = "version is pre-release"
                    Case 2
                End Select

                'Aktualisierung lauft
                If (version_link.EndsWith("m")) Then
                    ' This block can be reached only when no newer version was found, because case
                    ' 1 jumps past it. A fetched text ending in "m" shows a modal notice before
                    ' the method returns.
                    Dim Error_mess_info As DisplayError = New DisplayError
                    Dim ErrorMessage As String

                    ErrorMessage = "I'm currently updating the repository!" &
                    vbCrLf & "Not all updates will be found!" & vbCrLf & vbCrLf & "A new BRITENIX version will be available soon!"
                    Error_mess_info.Testlauf.Text = "INFO"
                    Error_mess_info.Text = "Info Message"
                    Error_mess_info.Label1.Text = ErrorMessage
                    Error_mess_info.OK_Button.Text = "Continue"
                    Error_mess_info.ShowDialog()
                    Error_mess_info.OK_Button.Text = "Exit"
                End If

            End If
            hwrs.Close()
            Exit Sub

' The " m" marker is stripped here, so the file and link names below are built from the bare
' version text.
New_version_found:
            'New Version available
            version_link = version_link.Replace(" m", "")
            hwrs.Close()
            ' The check uses the current working directory, which is also where the download is
            ' saved. If that zip already exists, the user gets an information message instead of
            ' the download prompt.
            If File.Exists(IO.Directory.GetCurrentDirectory() & "\BRITENIX W8.1 UpdateChecker-Beta-v." & version_link & ".zip") = False Then
                Dim Download_Answer As MsgBoxResult = MsgBox("New BRITENIX for Win8.1 version " & version_link & " available! " & vbCrLf & "Download this version ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "New BRITENIX for Win8.1")

                Dim Download_Thread As Thread
                ' Answering No leaves the method with the status text already set to "new version
                ' available".
                If Download_Answer = MsgBoxResult.Yes Then
                    ' The download object gets the shared getout form before its thread starts.
                    ' The thread method receives temp_filepath as its single object argument
                    ' through Thread.Start.
                    Dim download As Table.Download = New Table.Download
                    download.getout = getout
                    Download_Thread = New Thread(AddressOf download.DownLoad_BRITENIX_Version)
                    ' The download runs at the lowest priority so that it yields to the interface
                    ' thread.
                    Download_Thread.Priority = ThreadPriority.Lowest 'niedriges Prio
                    temp_filepath.URL1 = "https://patch-portal.example/download/BRITENIX W8.1 UpdateChecker-Beta-v." & version_link & ".zip"
                    temp_filepath.URL2 = ""
                    temp_filepath.URL3 = ""
                    temp_filepath.FilePath = IO.Directory.GetCurrentDirectory()
                    temp_filepath.InfoText = "BRITENIX W8.1 version " & version_link
                    temp_filepath.wait_for_close_pressed = True 'User muss bestatigen
                    temp_filepath.thread_number = 0
                    temp_filepath.FileName = "BRITENIX W8.1 v." & version_link & ".zip"
                    temp_filepath.Name_to_show = "BRITENIX W8.1 UpdateChecker-Beta-v." & version_link & ".zip"

                    ' The flag is set before Start, so it is already in place when the download
                    ' thread begins.
                    show_download_details = "TRUE"
                    Download_Thread.Start(temp_filepath)
                    ' Exit Sub inside Try still runs the Finally block, so the labels are updated
                    ' on this path too.
                    Exit Sub
                End If
            Else
                MsgBox("You are using an old BRITENIX W8.1 version!" & vbCrLf & vbCrLf & "You already have downloaded the most recent version! ", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Nothing)
            End If

        Catch ex As Exception
        Finally
            ' The Finally block runs on every path: normal exit, Exit Sub, and swallowed
            ' exceptions.
            getop1.Update_Link.Text = Version_Check_text
            getop2.Update_Link.Text = Version_Check_text
            getout.Update_Link.Text = Version_Check_text
        End Try
    End Sub

    ''' <summary>
    ''' Splits VersionText at up to three dots into Major, Minor, Build and Revision. Each piece
    ''' goes through Val, which reads leading digits and gives 0 for an empty or non-numeric piece.
    ''' Once the dots run out the remaining text becomes empty, so the missing parts are 0. Example:
    ''' "2.5.17 m" gives 2, 5, 17 (Val stops at the "m") and 0. In "1.2.3.4.5", everything after the
    ''' fourth dot is ignored. A piece too large for Integer makes CInt throw an OverflowException.
    ''' </summary>
    Public Function VersionText_to_Version(ByVal VersionText As String) As Version
        Dim Parsed_Version As Version
        Dim pos As Integer

        pos = VersionText.IndexOf(".")

        If pos <> -1 Then
            Parsed_Version.Major = CInt(Val(VersionText.Substring(0, pos)))
            VersionText = VersionText.Substring(pos + 1)
        Else
            Parsed_Version.Major = CInt(Val(VersionText))
            VersionText = ""
        End If

        pos = VersionText.IndexOf(".")
        If pos <> -1 Then
            Parsed_Version.Minor = CInt(Val(VersionText.Substring(0, pos)))
            VersionText = VersionText.Substring(pos + 1)
        Else
            Parsed_Version.Minor = CInt(Val(VersionText))
            VersionText = ""
        End If

        pos = VersionText.IndexOf(".")
        If pos <> -1 Then
            Parsed_Version.Build = CInt(Val(VersionText.Substring(0, pos)))
            VersionText = VersionText.Substring(pos + 1)
        Else
            Parsed_Version.Build = CInt(Val(VersionText))
            VersionText = ""
        End If

        pos = VersionText.IndexOf(".")
        If pos <> -1 Then
            Parsed_Version.Revision = CInt(Val(VersionText.Substring(0, pos)))
        Else
            Parsed_Version.Revision = CInt(Val(VersionText))
        End If

        Return Parsed_Version
    End Function

    ''' <summary>
    ''' Copies the four parts of the assembly version into the same Version type that
    ''' VersionText_to_Version fills, so CompVersion compares like with like.
    ''' </summary>
    Public Function GetProgramVersion() As Version
        Dim Program_version As Version
        Program_version.Major = My.Application.Info.Version.Major
        Program_version.Minor = My.Application.Info.Version.Minor
        Program_version.Build = My.Application.Info.Version.Build
        Program_version.Revision = My.Application.Info.Version.Revision

        Return Program_version
    End Function

    ''' <summary>
    ''' Fills the download paths of each selected update from the link tables loaded by the two
    ''' calls below. The primary path is a quoted folder path or a direct link. Direct links go into
    ''' the primary or secondary path, and the fallback folder into the third path. BRITENIX_path is
    ''' extended with an architecture folder on every call, so it must hold only the base path
    ''' beforehand.
    ''' </summary>
    Public Sub build_download_links()
        Dim gz_found As Boolean
        Dim force_direct_link As Boolean
        Get_Update_Links()
        DownloadLinks.Get_Direct_Links()

        getop2.Action_Text.Text = "Finishing download links"
        getop2.Update()
        ' DoEvents lets the label repaint before the long loop blocks the interface thread.
        Application.DoEvents()

        If Foundation_is_arm = True Then BRITENIX_path = BRITENIX_path & "/arm/"
        If Foundation_is_x86 = True Then BRITENIX_path = BRITENIX_path & "/x86/"
        If Foundation_is_x64 = True Then BRITENIX_path = BRITENIX_path & "/x64/"

        Dim i As Integer
        Dim new_name As String = ""
        Dim old_name As String = ""
        Dim Nr As Integer = 0

        ' Entries 1 to Updates_to_Add are always processed. After them, further super_ADD entries
        ' are taken up to the first zero.
        i = Updates_to_Add
        While super_ADD(i + 1) <> 0
            i += 1
        End While

        For x As Integer = 1 To i
            PackInput(super_ADD(x)).Down_load_path2 = ""
            PackInput(super_ADD(x)).Down_load_path3 = ""
            ' new_name holds the original file name of the previous entry. A repeat takes over
            ' old_name, the previous entry's final name, and clears its own primary path. Example:
            ' "a.msu" renamed to "a.cab" makes a following "a.msu" become "a.cab". A repeat also
            ' reuses the previous entry's gz_found value.
            If PackInput(super_ADD(x)).filename = new_name Then
                PackInput(super_ADD(x)).filename = old_name
                PackInput(super_ADD(x)).Down_load_path1 = ""
            Else
                new_name = PackInput(super_ADD(x)).filename
                old_name = PackInput(super_ADD(x)).filename
                Dim link_found As Boolean = False
                gz_found = False

                ' The scan stops once an entry's Nr exceeds the KB number, so Update_Link must be
                ' sorted by Nr in ascending order. The KB number is compared as an absolute value,
                ' so negative values match too.
                For n As Integer = 1 To AnzUpdateLinks

                    If Math.Abs(PackInput(super_ADD(x)).KB) = Update_Link(n).Nr Then
                        ' A matching entry with no link for the current architecture ends the scan
                        ' with link_found still False. Later entries with the same Nr are never
                        ' tried.
                        If Foundation_is_x86 = True And Update_Link(n).x86 = "" Then Exit For
                        If Foundation_is_x64 = True And Update_Link(n).x64 = "" Then Exit For
                        If Foundation_is_arm = True And Update_Link(n).arm = "" Then Exit For

                        link_found = True
                        ' The .cab rename stays in filename, and a repeat of this entry inherits
                        ' it through old_name.
                        If Update_Link(n).cab = True Then
                            PackInput(super_ADD(x)).filename = PackInput(super_ADD(x)).filename.Replace(".msu", ".cab")
                        End If

                        gz_found = Update_Link(n).gz

                        ' If more than one architecture flag is set, the x64 link wins because it
                        ' is assigned last.
                        If Foundation_is_arm = True Then PackInput(super_ADD(x)).Down_load_path1 = Update_Link(n).arm
                        If Foundation_is_x86 = True Then PackInput(super_ADD(x)).Down_load_path1 = Update_Link(n).x86
                        If Foundation_is_x64 = True Then PackInput(super_ADD(x)).Down_load_path1 = Update_Link(n).x64

                        'OLD for BAD
                        If UCase(PackInput(super_ADD(x)).filename).Contains("OLD") Then
                            ' A file name containing "OLD" in any letter case replaces the
                            ' architecture link with the fallback folder.
                            PackInput(super_ADD(x)).Down_load_path1 = Set_downloadfrom_folder_to_OLD_for_BAD()
                        End If

                        If PackInput(super_ADD(x)).Down_load_path1 = "" Then
                            ' Continue For continues the inner n loop, so a later entry with the
                            ' same number may still supply a path. link_found stays True whether
                            ' or not one does.
                            Continue For 'steigt eine Ebene hoher
                        ElseIf PackInput(super_ADD(x)).Down_load_path1.StartsWith("http") Then
                            ' An absolute http link skips the folder prefix, the quoting, the .gz
                            ' suffix and the higher_version_exists check, and goes straight to the
                            ' direct-link lookup.
                            GoTo Load_from_2D_array
                        ElseIf PackInput(super_ADD(x)).Is_IE12_update Then
                            ' Example: "IE11/x" becomes "IE12/x", and "IE12/x/LP" when the entry
                            ' has a language.
                            PackInput(super_ADD(x)).Down_load_path1 = PackInput(super_ADD(x)).Down_load_path1.Replace("IE11", "IE12")
                            If PackInput(super_ADD(x)).Language <> "" Then
                                PackInput(super_ADD(x)).Down_load_path1 = PackInput(super_ADD(x)).Down_load_path1 & "/LP"
                            End If
                        ElseIf PackInput(super_ADD(x)).Is_IE11_update Then
                            PackInput(super_ADD(x)).Down_load_path1 = PackInput(super_ADD(x)).Down_load_path1.Replace("IE12", "IE11")
                        End If

                        ' The relative folder becomes a full path under BRITENIX_path, which
                        ' already ends in the architecture folder.
                        PackInput(super_ADD(x)).Down_load_path1 = BRITENIX_path & PackInput(super_ADD(x)).Down_load_path1 & "/"
                        Exit For

                    ElseIf Math.Abs(PackInput(super_ADD(x)).KB) < Update_Link(n).Nr Then
                        Exit For
                    End If
                Next

                If link_found = True And PackInput(super_ADD(x)).higher_version_exists = True Then
                    PackInput(super_ADD(x)).Down_load_path1 = Set_downloadfrom_folder_to_OLD_for_BAD()
                    PackInput(super_ADD(x)).Down_load_path1 = BRITENIX_path & PackInput(super_ADD(x)).Down_load_path1 & "/"

                ElseIf link_found = False And (PackInput(super_ADD(x)).StatusOfPack.Contains("BAD") Or PackInput(super_ADD(x)).StatusOfPack = "ADD" Or PackInput(super_ADD(x)).StatusOfPack = "ADD/GDR") Then
                    PackInput(super_ADD(x)).Down_load_path1 = Set_downloadfrom_folder_to_OLD_for_BAD()
                    PackInput(super_ADD(x)).Down_load_path1 = BRITENIX_path & PackInput(super_ADD(x)).Down_load_path1 & "/"

                ElseIf link_found = False Then
                    GoTo Next_update
                End If

                ' Example: a folder path P, a file "a.cab" and gz_found give the quoted path
                ' "Pa.cab.gz".
                PackInput(super_ADD(x)).Down_load_path1 = Chr(34) & PackInput(super_ADD(x)).Down_load_path1 &
                                       PackInput(super_ADD(x)).filename
                If gz_found Then
                    PackInput(super_ADD(x)).Down_load_path1 = PackInput(super_ADD(x)).Down_load_path1 & ".gz"
                End If
                PackInput(super_ADD(x)).Down_load_path1 = PackInput(super_ADD(x)).Down_load_path1 & Chr(34)
            End If
Load_from_2D_array:
            ' The flag is cleared before each lookup, so a True from an earlier entry cannot carry
            ' over.
            force_direct_link = False
            Dim temp_result As String = DownloadLinks.Find_in_Direct_Links(PackInput(super_ADD(x)), force_direct_link)
            ' The third path gets a fallback-folder copy unless the primary path already uses that
            ' folder or a direct link is forced. It uses the current gz_found value, which may
            ' come from an earlier entry.
            If (PackInput(super_ADD(x)).Down_load_path1.Contains("OLD for BAD")) = False And force_direct_link = False Then
                PackInput(super_ADD(x)).Down_load_path3 = Chr(34) & BRITENIX_path & Set_downloadfrom_folder_to_OLD_for_BAD() & "/" &
                                      PackInput(super_ADD(x)).filename
                If gz_found Then
                    PackInput(super_ADD(x)).Down_load_path3 = PackInput(super_ADD(x)).Down_load_path3 & ".gz"
                End If
                PackInput(super_ADD(x)).Down_load_path3 = PackInput(super_ADD(x)).Down_load_path3 & Chr(34)
            End If

            ' A forced direct link replaces the primary path. When the primary path points to the
            ' fallback folder and the direct link is not no_download_link, the folder path moves
            ' to the second slot and the direct link takes the primary slot. Otherwise the direct
            ' link becomes the second path.
            If temp_result <> "" Then
                If force_direct_link = True Then
                    PackInput(super_ADD(x)).Down_load_path1 = temp_result
                ElseIf PackInput(super_ADD(x)).Down_load_path1.Contains("OLD for BAD") And (temp_result = no_download_link) = False Then
                    PackInput(super_ADD(x)).Down_load_path2 = PackInput(super_ADD(x)).Down_load_path1
                    PackInput(super_ADD(x)).Down_load_path1 = temp_result
                Else
                    PackInput(super_ADD(x)).Down_load_path2 = temp_result
                End If
            End If

            Nr += 1
Next_update:
            ' Runs for skipped entries as well, so the next repeat always inherits this entry's
            ' final file name.
            old_name = PackInput(super_ADD(x)).filename
        Next
    End Sub

    ''' <summary>
    ''' Returns the fallback folder for the current architecture. x64 is checked last, so it wins
    ''' when several flags are set. With no flag set the result is empty.
    ''' </summary>
    Public Function Set_downloadfrom_folder_to_OLD_for_BAD() As String
        Dim Download_from_folder As String = ""

        If Foundation_is_arm = True Then
            Download_from_folder = "Client/OLD for BAD"
        End If
        If Foundation_is_x86 = True Then
            Download_from_folder = "Client/OLD for BAD"
        End If
        If Foundation_is_x64 = True Then
            Download_from_folder = "Client and Server/OLD for BAD"
        End If

        Set_downloadfrom_folder_to_OLD_for_BAD = Download_from_folder
    End Function

    ''' <summary>
    ''' Picks the largest unit whose count is below 1024. bit switches the suffix between "B" and
    ''' "b". Example: 1600 gives 1.5625, formatted as "2 KB". 5,000,000 gives 4882.8 K, so the MB
    ''' branch returns "4.77 MB". Negative sizes take the first branch. Any formatting exception
    ''' falls back to the plain number.
    ''' </summary>
    Public Function FormatFileSize(ByVal Size As Long, ByVal bit As Boolean) As String

        Try

            Const K As Integer = 1024
            Const M As Integer = 1024 * K
            Const G As Long = 1024 * M
            Const T As Long = 1024 * G
            Dim separator As Char = "B"c
            If bit = True Then separator = "b"c

            If Size < K Then
                Return (Size.ToString("D") & " " & separator)
            End If

            If (Size / K) < K Then
                Return ((Size / K).ToString("#") & " K" & separator)
            End If

            If (Size / K) < M Then
                Return ((Size / M).ToString("#.00") & " M" & separator)
            End If

            If (Size / K) < G Then
                Return ((Size / G).ToString("#.0000") & " G" & separator)
            End If

            Return ((Size / T).ToString("#.00000") & " T" & separator)

        Catch ex As Exception
            Return Size.ToString()
        End Try

    End Function

    ''' <summary>
    ''' Builds one Update_links entry whose file names follow a fixed pattern under britenix_special
    ''' and the hex form of Melnetia_Update_List_version_DATE. Example: KB 123 with version "2" and
    ''' x64 ends in "-KB123-v2-x64.msu". Version "IE12" instead adds an "IE12-" prefix and leaves
    ''' ver empty. Architectures passed as False keep an empty link.
    ''' </summary>
    Public Function build_sonderlink(ByVal kb_num As Long, ByVal version As String,
                                     ByVal x86 As Boolean, ByVal x64 As Boolean, ByVal arm As Boolean) As Update_links
        Dim sonder_link As Update_links
        Dim hex_value As String = Hex(Melnetia_Update_List_version_DATE)
        Dim ie12_update As String = ""

        If version = "IE12" Then
            ie12_update = "IE12-"
            version = ""
        End If

        If version <> "" Then version = "-v" & version

        sonder_link.x86 = ""
        sonder_link.x64 = ""
        sonder_link.arm = ""

        sonder_link.ver = version
        sonder_link.cab = False
        sonder_link.gz = False
        sonder_link.Nr = kb_num
        sonder_link.VersionText = ""
        sonder_link.revision = ""
        sonder_link.allways_use_this_link = False

        If x86 = True Then sonder_link.x86 = britenix_special & hex_value & "/" & ie12_update & "Windows8.1-KB" & kb_num & version & "-x86.msu"
        If x64 = True Then sonder_link.x64 = britenix_special & hex_value & "/" & ie12_update & "Windows8.1-KB" & kb_num & version & "-x64.msu"
        If arm = True Then sonder_link.arm = britenix_special & hex_value & "/" & ie12_update & "Windows8.1-KB" & kb_num & version & "-arm.msu"

        Return sonder_link
    End Function

    ''' <summary>
    ''' With is_long_code True, maps a long code to its short form; with False, maps short to long.
    ''' The table entries 1 to Number_of_Language_Codes are searched in order and the first match is
    ''' returned. An unknown code returns an empty string.
    ''' </summary>
    Public Function Convert_Language_Code_to_download_code(ByVal Language_Code As String, ByVal is_long_code As Boolean) As String
        Dim Language_Code_for_download As String = ""
        Dim n As Integer = 0

        If is_long_code Then
            For n = 1 To Number_of_Language_Codes
                If Language_Code = Language_codes(n).LongL Then
                    Language_Code_for_download = Language_codes(n).ShortL
                    Exit For
                End If
            Next

        Else
            For n = 1 To Number_of_Language_Codes
                If Language_Code = Language_codes(n).ShortL Then
                    Language_Code_for_download = Language_codes(n).LongL
                    Exit For
                End If
            Next

        End If

        Return Language_Code_for_download
    End Function
End Module
