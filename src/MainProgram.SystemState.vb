' Helpers that inspect and record the state of a Windows system, either the running one or an
' offline image. Language lists and PackInput are module-level arrays used from index 1, each
' paired with a counter, and the Add and Remove routines change them in place.
' Check_version_status_of_pack matches each input package against a sorted reference list and
' writes its status back into PackInput. The shared DVD_Image flag makes the file lookups read
' under an image path instead of the live Windows directory. The other functions read the file
' system, registry, process list and current identity to report trace files, versions, admin
' rights and pending restarts.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Environment
Imports Microsoft.Win32
Imports System.Security.Principal
Imports System.Net.NetworkInformation

Partial Module MainProgram

    ''' <summary>
    ''' Linear search over slots 1 to the counter; an exact match leaves the list unchanged, so each
    ''' language is stored once.
    ''' </summary>
    Public Sub Add_language_if_not_exists(Language As String)
        For i = 1 To Number_of_Language_installed
            If Language_installed(i).LongL = Language Then
                Exit Sub
            End If
        Next

        ' The counter is raised before the write, so the new entry lands in the next 1-based slot
        ' and slot 0 is never used.
        Number_of_Language_installed += 1
        Language_installed(Number_of_Language_installed).LongL = Language
    End Sub

    Public Sub Add_IE12_language_if_not_exists(Language As String)
        For i = 1 To IE12_Number_of_Language_installed
            If IE12_Language_installed(i).LongL = Language Then
                Exit Sub
            End If
        Next

        IE12_Number_of_Language_installed += 1
        IE12_Language_installed(IE12_Number_of_Language_installed).LongL = Language
    End Sub

    ''' <summary>
    ''' Nothing is deleted and the counter stays the same: only the first matching entry is flagged
    ''' do_not_show, and an absent language does nothing.
    ''' </summary>
    Public Sub Remove_language_if_exists(Language As String)
        For i = 1 To Number_of_Language_installed
            If Language_installed(i).LongL = Language Then
                Language_installed(i).do_not_show = True
                Exit Sub
            End If
        Next
    End Sub

    Public Function Check_for_pending_updates(ByRef Pack() As Package, DataLines As Integer) As Boolean
        Dim result As Boolean = False

        For i = 1 To DataLines
            ' The match is case-insensitive and on a substring, so any state text containing
            ' "pending" counts and the scan stops at the first hit.
            If Pack(i).State.ToUpper.Contains("PENDING") Then
                Return True
            End If
        Next

        Return result
    End Function

    Public Function KB4338419_r1_traces_found(DVD_PATH As String) As Boolean
        Dim AnyFile As Integer
        Dim Winsxs As Integer
        Dim Manifest As Integer

        Dim FileList As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        Dim date1 As Date
        Dim one_file As String

        Dim SystemDirectory As String

        ' With an image, quotes are stripped from the given path and "\Windows" is appended;
        ' otherwise the live %windir% is used.
        If DVD_Image = True Then
            SystemDirectory = DVD_PATH.Replace(Chr(34), "") & "\Windows"
        Else
            SystemDirectory = Environment.GetEnvironmentVariable("windir")
        End If

        Dim searchlocation = SystemDirectory & "\System32\catroot\{F750E6C3-38EE-11D1-85E5-00C04FC295EE}"
        ' The folder is listed twice, first only to count the matches and then to walk them.
        AnyFile = My.Computer.FileSystem.GetFiles(
            searchlocation, FileIO.SearchOption.SearchTopLevelOnly, "*4338419*").Count
        If AnyFile > 0 Then
            FileList = My.Computer.FileSystem.GetFiles(
                searchlocation, FileIO.SearchOption.SearchTopLevelOnly, "*4338419*")
            AnyFile = 0
            For Each one_file In FileList
                date1 = My.Computer.FileSystem.GetFileInfo(one_file).LastWriteTimeUtc.Date
                ' Only a catalog file whose UTC last-write date is 15 June 2018 counts; matching
                ' files with other dates fall through to the WinSxS checks.
                If date1 = Date.ParseExact("15.06.2018", "dd.MM.yyyy", Nothing) Then
                    Return True
                End If
            Next
        End If

        searchlocation = SystemDirectory & "\WinSxS"
        Winsxs = My.Computer.FileSystem.GetDirectories(
                    searchlocation, FileIO.SearchOption.SearchTopLevelOnly,
                        "*msil_presentationframework-systemdata_b77a5c561934e089_4.0.9680.17010_*").Count

        ' The first directory or manifest found with the pattern is enough; the three checks run
        ' in order and return early.
        If Winsxs <> 0 Then Return True

        searchlocation = SystemDirectory & "\WinSxS\Manifests"
        Manifest = My.Computer.FileSystem.GetFiles(
                 searchlocation, FileIO.SearchOption.SearchTopLevelOnly,
                         "*msil_presentationframework-systemdata_b77a5c561934e089_4.0.9680.17010_*").Count

        If Manifest <> 0 Then Return True

        Return False
    End Function

    ''' <summary>
    ''' Gives each package of PackInput(1 to Datalines) its status against PackRef(1 to DataLinesRef),
    ''' both sorted: "OK", "REMOVE" when superseded (a newer version in the reference, DISM's
    ''' "Superseded" state, or known to a KB table but no longer in the reference), "unknown" when no
    ''' table knows it. "BAD" stays. The Is_…_update flags are set on the way.
    ''' </summary>
    Public Sub Check_version_status_of_pack(ByRef PackRef() As Package, DataLinesRef As Integer,
                                            Datalines As Integer)

        Dim Ret_code&
        Dim Download_State As Long
        Dim Processed_Version As Long

        Dim kk% = 1
        Dim Max% = Datalines
        For k = kk To Max
            ' The sign of KB is dropped with Math.Abs, so a negative KB is looked up like its
            ' positive value.
            Ret_code = FindFirst(Math.Abs(PackInput(k).KB), PackInput(k).Name,
                    "nocheck", "nocheck",
                    PackRef, 1, DataLinesRef, Download_State,
                    Processed_Version)
            ' An LDR package whose KB the reference holds only in its GDR form is found by that form.
            If Processed_Version = 0 And PackInput(k).LDR_Pack Then
                ' Mid strips the first three characters, the length of "BF_", from the name before
                ' the second lookup.
                Ret_code = FindFirst(Math.Abs(PackInput(k).KB), Mid(PackInput(k).Name, Len("BF_") + 1), "nocheck", "nocheck",
                                     PackRef, 1, DataLinesRef, Download_State, Processed_Version)
            End If
            ' Set_Update_Flags runs for every package, found or not, and its result decides the
            ' "unknown" and table-known cases below.
            Dim Known As Boolean = Set_Update_Flags(PackInput(k))

            With PackInput(k)
            Select Case Processed_Version
                Case Is > 0
                    ' PackRef is sorted, so Ret_code is the newest version the reference holds.
                    .higher_version_exists = CompVersion(.Version, PackRef(Ret_code).Version) < 0
                    .Is_Superseded = .higher_version_exists Or .State = "Superseded"
                Case 0
                    ' A package a KB table knows but the reference no longer holds is superseded.
                    .Is_Superseded = Known

            End Select
            ' Permanent and resource updates are never removed as superseded.
            If .StatusOfPack = "BAD" Then
            ElseIf Processed_Version = 0 And Not Known Then
                ' Example: Processed_Version 0 and Known False gives "unknown"; Known True instead
                ' makes Is_Superseded True, so the next branch can give "REMOVE".
                .StatusOfPack = "unknown"
            ElseIf .Is_Superseded And Not In_Table(Permanent_update, NumberOfPermanent_updates, .KB) And
                   Not In_Table(Resources_update, NumberOfResources_updates, .KB) Then
                .StatusOfPack = "REMOVE"
            Else
                .StatusOfPack = "OK"
            End If
            End With
        Next k
    End Sub

    Public Function GetFileVersion(filename As String, DVD_Path As String,
                                   ByRef Full_FileName As String) As Version
        Dim attributes As FileAttributes
        Dim Corrected_Path_to_prg As String
        Const temp$ = "information.txt"
        Const ReleaseInfo$ = "ReleaseInfo.txt"

        Corrected_Path_to_prg = DVD_Path
        GetFileVersion.Major = 0
        GetFileVersion.Minor = 0
        GetFileVersion.Build = 0
        GetFileVersion.Revision = 0

        If DVD_Image = False Then
            Full_FileName = Environment.SystemDirectory & "\" & filename
        Else
            ' Only a quoted path gets a trailing backslash added; an unquoted image path is joined
            ' as it stands, so it must already end in a separator.
            If Corrected_Path_to_prg.Contains(Chr(34)) Then
                Corrected_Path_to_prg = Corrected_Path_to_prg.Replace(Chr(34), "") & "\"
            End If

            Full_FileName = Corrected_Path_to_prg & "windows\system32\" & filename
        End If

        If My.Computer.FileSystem.FileExists(Full_FileName) = False Then
            Exit Function
        End If

        Dim _fileInfo = FileVersionInfo.GetVersionInfo(Full_FileName)
        ' The product version text, not the file version, is turned into the result by
        ' VersionText_to_Version.
        GetFileVersion = VersionText_to_Version(_fileInfo.ProductVersion)
    End Function

    Public Function HasUserAdminRights() As Boolean
        ' Any exception while reading the identity is treated as no admin rights.
        Try
            Dim security As WindowsIdentity = WindowsIdentity.GetCurrent()
            Dim principal As WindowsPrincipal = New WindowsPrincipal(security)
            Return principal.IsInRole(WindowsBuiltInRole.Administrator)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function checkRegKey(handler As String, name As String, ByRef default_val As Object) _
            As Boolean
        ' GetValue returns Nothing here both when the key or the value is missing, and then the
        ' function returns False and leaves default_val unchanged.
        Dim Return_val As Object = My.Computer.Registry.GetValue(handler, name, Nothing)

        checkRegKey = False
        ' The types must match exactly, so an Integer default only matches a registry value read
        ' as Int32; a value of another type leaves default_val unchanged.
        If (Return_val IsNot Nothing) AndAlso (Return_val.[GetType]() Is default_val.[GetType]()) Then
            ' If return value is equal to default_val then return true, otherwise false
            If (Return_val.Equals(default_val)) Then
                checkRegKey = True
            End If

            ' return the actual value from registry
            default_val = Return_val
        End If
    End Function

    Public Function AV_Reg_KEY_FOR_ROLLUP_IS_ok() As Boolean
        Dim Registry_key As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\QualityCompat"
        Dim Entry_Key As String = "cadca5fe-87d3-4b96-b7fb-a231484277cc"
        Dim DWORD_val As Integer = 0

        ' DWORD_val starts at 0, so the result is True only when the entry exists as a DWORD equal
        ' to 0.
        Return checkRegKey(Registry_key, Entry_Key, DWORD_val)
    End Function

    Private Sub Create_CSVFileView_if_not_exists()
        Dim CSVEmbeddedFileName$ = "CSVFileView.exe"
        Dim formerdateCreated = New DateTime(635128136000000000)

        ' The file is written only when it is absent from the current working directory, and its
        ' last-write time is then set to a fixed moment.
        If My.Computer.FileSystem.FileExists(CSVEmbeddedFileName) = False Then

            Dim BinaryFile() As Byte = Nothing

            My.Computer.FileSystem.WriteAllBytes(CSVEmbeddedFileName, BinaryFile, False)
            My.Computer.FileSystem.GetFileInfo(CSVEmbeddedFileName).LastWriteTime = formerdateCreated
        End If
    End Sub

    Private Function Exchange_is_running() As Boolean
        ' Stops at the first process whose name contains either substring; the comparison is
        ' case-sensitive.
        For Each clsProcess As Process In Process.GetProcesses()
            If clsProcess.ProcessName.Contains(".Exchange") Then
                Return True
            End If

            If clsProcess.ProcessName.Contains("MsExchange") Then
                Return True
            End If
        Next

        Return False
    End Function

    Private Function Restart_pending(Optional ByRef RestartCause As String = "") As Boolean
        Dim Restart As Boolean = False
        Dim Key As Microsoft.Win32.RegistryKey

        ' Cleared first so the caller gets an empty cause when no restart is needed.
        RestartCause = ""

        Key = Registry.LocalMachine.OpenSubKey(
            "SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Component Based Servicing\\RebootPending")

        If Key IsNot Nothing Then
            Restart = True
            RestartCause = "Reboot pending (Component Based Servicing)"
            Key.Close()
        End If

        Key = Registry.LocalMachine.OpenSubKey(
            "SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\WindowsUpdate\\Auto Update\\RebootRequired")

        If Key IsNot Nothing Then
            Restart = True
            If RestartCause <> "" Then
                ' Each further cause goes on a new line, so the message lists every source found.
                RestartCause = RestartCause & vbLf
            End If
            RestartCause = RestartCause & "Reboot required (Auto Update)"
            Key.Close()
        End If

        Dim sessionManagerKey As String = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager"
        ' The value is read as a string array and is only checked for existence, not for how many
        ' operations it holds.
        Dim values As String() = My.Computer.Registry.GetValue(sessionManagerKey, "PendingFileRenameOperations", Nothing)

        If values IsNot Nothing Then
            If RestartCause <> "" Then
                RestartCause = RestartCause & vbLf
            End If

            RestartCause = RestartCause & "Pending File Rename Operations (Session Manager)"
            Restart = True
        End If

        If Restart = True Then
            ' The warning box is shown here whenever any source is found, in addition to the
            ' returned flag.
            MsgBox("You should restart your computer:" & vbLf & vbLf & RestartCause, vbExclamation)
        End If

        Return Restart
    End Function

End Module
