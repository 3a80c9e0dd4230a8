' Holds the program-wide state for building update lists and install scripts, plus the procedures
' that work on it. The state covers KB-number arrays per category paired with NumberOf or Anz
' counters, installed and option flags, and the shared option objects. The procedures treat
' Package arrays as starting at index 1. SortPack orders such an array by KB, then by name or file
' name, then by version, and it uses FindFirst to find each run of equal KBs. FindFirst in turn
' expects the array already in ascending KB order. Create_Updater_cmd writes .cmd scripts from
' resource templates into the folder held by getout.
Imports System.ComponentModel
Imports System.IO
Imports System.Math

Partial Module MainProgram
    Public Const Melnetia_Update_List_version As String = "Update 2022-05-10"
    Public Const Melnetia_Update_List_version_DATE As Double = 8.681498702029443E+16
    Public Const BritenixDownloadUrl As String = "http://www.tool-home.example/download"
    Public Const BritenixSearchUrl As String = "http://www.tool-home.example/searchapi1.php?pattern="
    Public Const BritenixW81VersionFile As String = "https://www.tool-home.example/version/BRITENIX_W81.txt"
    Public Const britenix_special As String = "http://www.tool-home.example/"
    Public Const Update_HistoryUrl As String = "https://support.microsoft.com/help/24717"
    Public Const no_download_link As String = "no download link"

    Public Version_Check_text As String = "check for new version"
    Public download_GM_Updates As Boolean = False
    Public BRITENIX_path As String = "http://www.tool-home.example/win8.1"

    ''' <summary>
    ''' Superseded, Update_Link and Direct_Link are declared with bound 3000, which in VB gives 3001
    ''' slots (0 to 3000); their counters start at 0.
    ''' </summary>
    Public AnzSuperseded As Integer = 0
    Public Superseded(3000) As Super
    Public AnzUpdateLinks As Integer = 0
    Public Update_Link(3000) As Update_links
    Public NumberOfSpezi As Integer = 0
    Public PackSpezi(2000) As Package
    Public Direct_Link(3000) As Update_links
    Public AnzDirectLinks As Integer = 0

    ''' <summary>
    ''' SatisfyWU_Updates is read from 1 to NumberOfSatisfyWU_Updates by Set_SatisfyWU_update_flag,
    ''' so that count may be at most 50 and slot 0 is not read there.
    ''' </summary>
    Public NumberOfSatisfyWU_Updates As Integer = 0
    Public SatisfyWU_Updates(50) As Long
    Public NumberOfPermanent_updates As Integer = 0
    Public Permanent_update(50) As Long
    Public NumberOfResources_updates As Integer = 0
    Public Resources_update(500) As Long
    ''' <summary>
    ''' LDR_Updates_to_Keep is read the same way from 1 to NumberOfLDR_Updates_to_Keep, so that
    ''' count may be at most 10; its KBs mark LDR packages, while the list above marks only non-LDR
    ''' ones.
    ''' </summary>
    Public NumberOfLDR_Updates_to_Keep As Integer = 0
    Public LDR_Updates_to_Keep(10) As Long
    Public Beta_Updates(100) As Long
    Public NumberOfGM_Updates As Integer = 0
    Public GM_UPDATES(4000) As Long
    Public IE11_Updates(200) As Long
    Public Flash_Updates(150) As Long
    Public RollupFix_Updates(200) As Long
    Public SSU_Updates(50) As Long
    Public IE12_Updates(5) As Long
    Public RSAT_Updates(50) As Long
    Public ADLDS_Updates(50) As Long
    Public WIF_Updates(50) As Long
    Public WUC_Updates(50) As Long
    Public Embedded_Updates(50) As Long
    Public Other_Addition_Updates(50) As KB_and_Name
    Public Cluster_Updates(100) As Long
    Public Essentials_Updates(100) As Long
    Public DesktopExperience_Updates(100) As Long
    Public MediaPackServer_Updates(50) As Long
    Public remoteFX_Updates(10) As Long
    Public wmp_Network_sharing_Updates(30) As Long
    Public HyperV_Updates(60) As Long
    Public HybridCloud_Updates(30) As Long
    Public BPA_Updates(30) As KB_and_Name
    Public Driver_Updates(100) As Long
    Public IIS_Updates(30) As Long
    Public NFS_Updates(30) As Long
    Public MSMQ_Updates(30) As Long
    Public SNMP_Updates(30) As Long
    Public SUA_Updates(30) As Long
    Public NET35_Updates(100) As Long
    Public NET451_Updates(100) As Long
    Public NET452_Updates(150) As Long
    Public NET460_Updates(150) As Long
    Public NET461_Updates(150) As Long
    Public NET462_Updates(150) As Long
    Public NET470_Updates(150) As Long
    Public NET471_Updates(150) As Long
    Public NET472_Updates(150) As Long
    Public NET480_Updates(150) As Long
    Public GroupP_Updates(30) As Long
    Public VMdriver_Updates(100) As Long
    Public DVD_Prohibition_updates(20) As Long

    Public Version0 As Version

    Public Pack0 As Package

    ''' <summary>
    ''' These counters have no initializer, so VB starts them at 0 like the explicitly set counters
    ''' above.
    ''' </summary>
    Public NumberOfBeta_updates As Integer
    Public NumberOfIE11_updates As Integer
    Public NumberOfFlash_updates As Integer
    Public NumberOfRollupFix_updates As Integer
    Public NumberOfSSU_updates As Integer
    Public NumberOfIE12_updates As Integer
    Public NumberOfRSAT_updates As Integer
    Public NumberOfADLDS_updates As Integer
    Public NumberOfWIF_updates As Integer
    Public NumberOfWUC_updates As Integer
    Public NumberOfEmbedded_updates As Integer
    Public NumberOfOther_Addition_updates As Integer
    Public NumberOfCluster_updates As Integer
    Public NumberOfEssentials_updates As Integer
    Public NumberOfDesktopExperience_updates As Integer
    Public NumberOfMediaPackServer_updates As Integer
    Public NumberOfremoteFX_updates As Integer
    Public NumberOfwmp_Network_sharing_updates As Integer
    Public NumberOfHyperV_updates As Integer
    Public NumberOfHybridCloud_updates As Integer
    Public NumberOfBPA_updates As Integer
    Public NumberOfDriver_updates As Integer
    Public NumberOfIIS_updates As Integer
    Public NumberOfNFS_updates As Integer
    Public NumberOfMSMQ_updates As Integer
    Public NumberOfSNMP_updates As Integer
    Public NumberOfSUA_updates As Integer
    Public NumberOfNET35_updates As Integer
    Public NumberOfNET451_updates As Integer
    Public NumberOfNET452_updates As Integer
    Public NumberOfNET460_updates As Integer
    Public NumberOfNET461_updates As Integer
    Public NumberOfNET462_updates As Integer
    Public NumberOfNET470_updates As Integer
    Public NumberOfNET471_updates As Integer
    Public NumberOfNET472_updates As Integer
    Public NumberOfNET480_updates As Integer
    Public NumberOfGroupP_updates As Integer
    Public NumberOfVMdriver_updates As Integer
    Public Number_Of_DVD_Prohibition_updates As Integer

    Public super_ADD() As Integer
    ''' <summary>
    ''' Count of filled PackInput entries; Set_SatisfyWU_update_flag reads PackInput from 1 through
    ''' this value.
    ''' </summary>
    Public DataLines As Integer

    Const Last_Rollup_is_preview As Boolean = False
    Const KB2919442_is_Superseded As Boolean = True

    Public Last_RollupFix_KB_is_installed As Boolean = False
    Public KB2919442_is_Installed As Boolean = False
    Public KB2969339_is_Installed As Boolean = False
    Public KB2975061_is_Installed As Boolean = False
    Public KB2989647_is_Installed As Boolean = False
    Public KB3012199_is_Installed As Boolean = False
    Public KB3021910_is_Installed As Boolean = False
    Public KB3173424_is_Installed As Boolean = False '+KB3112343 Full NB: full versions only
    Public KB4504418_is_Installed As Boolean = False
    Public KB4512938_is_Installed As Boolean = False
    Public KB4521864_is_Installed As Boolean = False
    Public KB4524445_is_Installed As Boolean = False
    Public KB4540725_is_Installed As Boolean = False
    Public KB4562253_is_Installed As Boolean = False
    Public KB4566425_is_Installed As Boolean = False
    Public KB5001403_is_Installed As Boolean = False
    Public KB5012672_is_Installed As Boolean = False
    Public KB5014025_is_Installed As Boolean = False

    Public KB3042058_is_Installed As Boolean = False
    Public KB3038256_is_Installed As Boolean = False
    Public KB2976978_higher_version_is_Installed As Boolean = False
    Public KB4338419_is_Installed As Boolean = False
    Public KB2919355_is_Installed As Boolean = False '+KB2959977 Partial NB: Partial versions only

    Public KB2919355_is_Full_Installed As Boolean = False

    Public KB2993651_is_installed As Boolean = False
    Public KB2937220_is_installed As Boolean = False
    Public KB3000850_is_Installed As Boolean = False
    Public KB3158626_is_installed As Boolean = False '08-15-2015 - KB3058515 (OS Build 9600.18265)
    Public KB3088956_is_installed As Boolean = False
    Public KB3166740_is_installed As Boolean = False
    Public KB3166740_or_KB3088956 As Long = 0
    Public KB4054566_is_installed As Boolean = False

    Public UseStartComponentCleanup As Boolean = False

    Public MediaCenter_is_Installed As Boolean = False
    Public Install_manual_first As Boolean = False
    Public BRITENIX_updates_for_current_System As Boolean = False

    Public Install_time_length_of_input_file As Integer

    Private Counters_in(50) As Integer
    Private Counters_new(50) As Integer
    Private Counters_remove(50) As Integer
    Private Counters_ADD(50) As Integer

    Public Check_for_superseded As Boolean = True
    Public Check_for_GDR_if_LDR_present As Boolean = False
    Public Open_in_Excel_possible As Boolean = False
    Public Open_in_Notepad_possible As Boolean = False
    Public Open_in_CSVFileView_possible As Boolean = False

    Public CancelClicked As Boolean
    Public OKClicked As Boolean
    Public JaClicked As Boolean
    Public NeinClicked As Boolean

    ''' <summary>
    ''' Edition codes run 1 to 9 and 12 to 24, and W2012R2FoundationTest is the negative of
    ''' W2012R2Foundation.
    ''' </summary>
    Public Const W81x64 As Integer = 1
    Public Const W81x86 As Integer = 2
    Public Const W81arm As Integer = 3
    Public Const W2012R2core As Integer = 4
    Public Const W2012R2server As Integer = 5
    Public Const W2012R2HyperV As Integer = 6
    Public Const W2012R2Foundation As Integer = 7
    Public Const W2012R2FoundationTest As Integer = -7
    Public Const W2012R2StorageStd As Integer = 8
    Public Const W2012R2StorageWG As Integer = 9
    Public Const W81PE_arm As Integer = 12

    Public Const W2012R2MPS As Integer = 13
    Public Const W2012R2EssentialsSBS As Integer = 14
    Public Const W81PE_x64_WINRE As Integer = 15
    Public Const W81PE_x86_WINRE As Integer = 16
    Public Const W81PE_arm_WINRE As Integer = 17
    Public Const W81PE_x64_BOOT1 As Integer = 18
    Public Const W81PE_x86_BOOT1 As Integer = 19
    Public Const W81PE_arm_BOOT1 As Integer = 20
    Public Const W81PE_x64_BOOT2 As Integer = 21
    Public Const W81PE_x86_BOOT2 As Integer = 22
    Public Const W81PE_arm_BOOT2 As Integer = 23
    Public Const W81PE_W2012R2_BOOT2 As Integer = 24

    Public Const Win8_SP1_KB_number As Integer = 1

    Public Const SystemReadiness As String = "SystemReadiness"
    Public Const WinHelp As String = "WinHelp"
    Public Const LockDownManager As String = "LockDown Manager"
    Public Const EssConnector As String = "2012R2 Esssentials Connector"
    Public Const NTBackup As String = "NTBackup"
    Public Const BrowserChoice As String = "BrowserChoice"
    Public Const CameraCodec As String = "Microsoft Camera Codec"
    Public Const Telemetry As String = "Telemetry"
    Public Const WindowsActivation As String = "WindowsActivation"
    Public Const WinMan As String = "WMF 5.x"
    Public Const GetWindowsX As String = "Get Windows X"
    Public Const ServerAdditions As String = "ServerAdditions"
    Public Const ServerBPA As String = "ServerBPA"
    Public Const LockDownManagerDisabler As String = "LockDown Manager Disabler"
    Public Const HybirdCloudStorage As String = "Hybrid Claud Storage"
    Public Const RSAT As String = "RSAT"
    Public Const MediaPackServer As String = "Media Pack Server"

    ''' <summary>
    ''' Starts at 0, which is none of the edition codes above.
    ''' </summary>
    Public FoundationTypeInp As Integer = 0
    Public Foundation_is_Server As Boolean = False
    Public Foundation_is_PE As Boolean = False
    Public Foundation_is_Client As Boolean = False
    Public Foundation_is_arm As Boolean = False
    Public Foundation_is_x86 As Boolean = False
    Public Foundation_is_x64 As Boolean = False
    Public Foundation_is_Embedded As Boolean = False
    Public Foundation_is_Core As Boolean = False

    Public Foundation_is_Domain_Controller_Possible As Boolean = False
    Public Foundation_is_Cluster_Server_Possible As Boolean = False
    Public Foundation_is_VMDriver_Possible As Boolean = False
    Public Foundation_is_HyperV_Possible As Boolean = False
    Public Foundation_is_WMP_Possible As Boolean = False

    Public IE12_is_installed As Boolean = False
    Public IE11_is_installed As Boolean = False
    Public RSAT_is_installed As Boolean = False
    Public ADLDS_is_installed As Boolean = False
    Public VPC_is_installed As Boolean = False
    Public WIF_is_installed As Boolean = False
    Public WUC_is_installed As Boolean = False
    Public Other_Addition_is_installed As Boolean = False
    Public Other_Addition_Txt As String = ""
    Public SystemReadiness_is_installed As Boolean = False
    Public WinHelp_is_installed As Boolean = False
    Public LockDownManager_is_installed As Boolean = False
    Public EssConnector_is_installed As Boolean = False
    Public NTBackup_is_installed As Boolean = False
    Public BrowserChoice_is_installed As Boolean = False
    Public CameraCodec_is_installed As Boolean = False
    Public Telemetry_is_installed As Boolean = False
    Public WindowsActivation_is_installed As Boolean = False
    Public WinMan_is_installed As Boolean = False
    Public GetWindowsX_is_installed As Boolean = False
    Public ServerAddition_is_installed As Boolean = False
    Public HybridCloud_is_installed As Boolean = False
    Public MediaPackServer_is_installed As Boolean = False
    Public ServerBPA_is_installed As Boolean = False
    Public ServerBPA_Txt As String = ""
    Public RTM_FILES_FOUND As Boolean = False

    Public WinType(25) As String
    Public anztyps As Integer = 0
    Public TYPEN(100) As BRITENIX_TYPE
    Public Updates_to_Add As Integer = 0

    Public PackInput(3000) As Package

    ''' <summary>
    ''' Starts at 3; the per-thread rate and time arrays below have 11 slots each (0 to 10).
    ''' </summary>
    Public MaxNumberofThreads As Integer = 3
    Public cancel_all_downloads As Integer = 0
    ''' <summary>
    ''' Holds the text "FALSE", not a Boolean.
    ''' </summary>
    Public show_download_details As String = "FALSE"
    Public Number_of_Threads_Running As Integer = 0
    Public Download_Rates_of_Threads(10) As Long
    Public Download_Ticks_Remaining(10) As TimeSpan


    Public Do_not_check_for_new_version As Boolean = False
    Public Do_not_check_CBS_LOG As Boolean = False
    Public Remove_Preview_SatisfyWU_updates As Boolean = True
    Public USE_cab_Files As Boolean = False
    Public DVD_Image As Boolean = False
    Public VHD_Drive As Boolean = False


    ''' <summary>
    ''' Each language table has 101 slots and is paired with the Number_of field that follows it.
    ''' </summary>
    Public Language_codes(100) As Language_type
    Public Number_of_Language_Codes As Integer = 0

    Public Language_installed(100) As Language_type
    Public Number_of_Language_installed As Integer = 0
    Public IE12_Language_installed(100) As Language_type
    Public IE12_Number_of_Language_installed As Integer = 0

    Public Number_of_LIPPacks As Integer = 0
    Public English_LP_installed As Boolean = False
    Public English_LP_installedRef As Boolean = False

    Public Dorteto_version As Boolean = False
    Public Remove_Staged As Boolean = False
    Public ReADD_Staged As Boolean = False
    Public readd_ALL As Boolean = False
    Public Pending_updates_exists As Boolean = False

    Public Number_of_BAD_input_Packages As Integer = 0
    Public Number_of_BAD_RTM_input_Packages As Integer = 0
    Public InputEditionName As String = ""

    'global options setting for W8_Inst.exe
    Public getop1 As New Get_Check_Options1
    ''' <summary>
    ''' getout supplies Working_Folder, the root for every script Create_Updater_cmd writes, and its
    ''' Outputfilename.Text is overwritten with the path of each script as it is built.
    ''' </summary>
    Public getop2 As New Get_Check_Options2
    Public getout As New Get_Output_Options

    ''' <summary>
    ''' Marks is_SatisfyWU_update in two arrays in one call: the module's PackInput (entries 1 to
    ''' DataLines) and the given PackRef (entries 1 to DataLinesRef). Non-LDR packages are matched
    ''' against SatisfyWU_Updates and LDR packages against LDR_Updates_to_Keep, and both set the
    ''' same flag. The flag is only ever set to True here, so a package flagged by an earlier call
    ''' stays flagged.
    ''' </summary>
    Sub Set_SatisfyWU_update_flag(ByRef PackRef() As Package, ByRef DataLinesRef As Integer)
        'Not applicable to packages in the .csv file

        Dim i As Integer
        Dim j As Integer


        ' The outer loop walks the KB list and the inner loops walk both package arrays, so the
        ' work grows with the list length times the two array lengths.
        For j = 1 To NumberOfSatisfyWU_Updates
            For i = 1 To DataLines
                ' PackInput is matched on the absolute KB, so an entry stored as -2919355 matches
                ' 2919355; PackRef below compares the KB as stored.
                If Math.Abs(PackInput(i).KB) = SatisfyWU_Updates(j) And PackInput(i).LDR_Pack = False Then   'added 12.02.2017
                    PackInput(i).is_SatisfyWU_update = True
                End If
            Next
            For i = 1 To DataLinesRef
                If PackRef(i).KB = SatisfyWU_Updates(j) And PackRef(i).LDR_Pack = False Then    'added 12.02.2017
                    PackRef(i).is_SatisfyWU_update = True
                End If
            Next
        Next

        ' Same scan with the LDR test reversed, so a KB present in both lists marks both its LDR
        ' and its non-LDR packages.
        For j = 1 To NumberOfLDR_Updates_to_Keep
            For i = 1 To DataLines
                If Math.Abs(PackInput(i).KB) = LDR_Updates_to_Keep(j) And PackInput(i).LDR_Pack = True Then   'added 12.02.2017
                    PackInput(i).is_SatisfyWU_update = True
                End If
            Next
            For i = 1 To DataLinesRef
                If PackRef(i).KB = LDR_Updates_to_Keep(j) And PackRef(i).LDR_Pack = True Then  'added 12.02.2017
                    PackRef(i).is_SatisfyWU_update = True
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Checks a comma-separated KB list against Pack(1..DataLines), returns 1, 0 or -1 as the
    ''' inline note says, and hands back the missing KBs in Not_updated joined by ", ". Only entries
    ''' with Is_added_from_Ref False count as installed. The DataLines parameter hides the module
    ''' field of the same name.
    ''' </summary>
    Function test_if_all_newest_updates_are_installed(ByRef Pack() As Package, _
                                                      ByVal DataLines As Long, _
                                                      ByVal New_updates As String, _
                                                      ByRef Not_updated As String _
                                                     ) As Integer '1 = no updates missed, -1 = none installed, 0 = at least one update missed


        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        ' Parsed KBs are stored from index 1, so the list fits at most 150 KBs.
        Dim Not_installed(150) As Long
        Dim is_installed As Boolean
        Dim k1 As Integer

        test_if_all_newest_updates_are_installed = -1

        j = 0
        Not_updated = ""

        ' New_updates is ByVal, so cutting it down here leaves the caller's string as it was. Val
        ' skips leading blanks, so "123, 456" gives 123 and 456, and an empty item between two
        ' commas gives 0. An empty New_updates leaves j at 0, and the function then returns 1.
        Do Until Len(New_updates) <= 0
            k = InStr(New_updates, ",")   'test if more than one update i.e. a comma exists in New_updates
            j = j + 1 'counts number of updates 
            If k = 0 Then 'if only one update is left 
                Not_installed(j) = Val(New_updates)
                Exit Do
            End If
            Not_installed(j) = Val(Mid(New_updates, 1, k - 1))
            New_updates = Mid(New_updates, k + 1)

        Loop
        'number of new updates loop  
        For k1 = 1 To j
            is_installed = False
            For i = 1 To DataLines
                ' The first matching entry ends the search; a KB found only among entries added
                ' from the reference list counts as not installed.
                If Pack(i).KB = Not_installed(k1) And Pack(i).Is_added_from_Ref = False Then
                    is_installed = True  'update is installed
                    Exit For
                End If
            Next i

            If is_installed = False Then
                If Not_updated = "" Then
                    ' The Long becomes text by implicit conversion; later KBs are joined with ",
                    ' ".
                    Not_updated = Not_installed(k1)
                Else
                    Not_updated = Not_updated & ", " & Not_installed(k1)
                End If

            End If
        Next k1

        ' -1 is returned when the number of missing KBs equals the number of KBs listed, whatever
        ' separator the input used.
        Select Case True
            ' Example: for "111,222,333" with only 222 installed, Not_updated is "111, 333", Split
            ' gives two parts against j = 3, so the result is 0; with none installed there are
            ' three parts and the result is -1.
            Case Not_updated = ""
                test_if_all_newest_updates_are_installed = 1
            Case UBound(Split(Not_updated, ",")) + 1 = j
                test_if_all_newest_updates_are_installed = -1
            Case Else
                test_if_all_newest_updates_are_installed = 0
        End Select


    End Function

    ''' <summary>
    ''' Deletes the file only if it exists, so a missing file is not an error.
    ''' </summary>
    Sub delete_file(ByVal filename_and_path As String)

retry:
        Try
            If My.Computer.FileSystem.FileExists(filename_and_path) Then
                My.Computer.FileSystem.DeleteFile(filename_and_path)
            End If


        Catch ex As Exception

            ' Err is filled from the caught exception; on error 57 Retry jumps back to retry and
            ' Cancel ends the whole program through End, while any other exception is caught and
            ' the sub returns without a message.
            If Err.Number = 57 Then
                Dim reply As Integer


                reply = MsgBox(Err.Description + ControlChars.NewLine + ControlChars.NewLine, _
                                     MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question)

                If reply = MsgBoxResult.Retry Then
                    GoTo retry
                Else
                    End
                End If

            End If
        End Try


    End Sub

    ''' <summary>
    ''' Builds one .cmd from a resource template. Type is "Normal", "LDR", "Manual" or "SCC", and
    ''' DVD_PATH is used only when DVD_Image is True. A part after "_" (as in "Normal_2") names a
    ''' further script of that type, with its own subfolder.
    ''' </summary>
    Sub Create_Updater_cmd(ByVal type As String, _
                           ByVal DVD_PATH As String)

        Dim inputstrings() As String
        Dim reply As Integer
        Dim Write As System.IO.StreamWriter = Nothing
        Dim i As Integer
        Dim ErrorToString As Exception

        Dim AsciiEncoding As New System.Text.ASCIIEncoding() 'this gets around file encoding problem

        ' Only the part of type before the first "_" picks the branch, compared in upper case.
        Select Case UCase(type.Split("_"c)(0))
            Case "NORMAL", "LDR", "MANUAL"

                getout.Outputfilename.Text = getout.Working_Folder.Text + "\" + "update_" + type + ".cmd"
                ' The resource is chosen case-sensitively, unlike the Select above. Only types
                ' starting with exactly "Normal" or "Manual" get their own templates; "LDR" and any
                ' other casing of the three names use Update_LDR. The same type text also names the
                ' output file and its subfolder.
                If type.StartsWith("Normal") Then
                    inputstrings = My.Resources.Update_Normal.Split({ControlChars.NewLine}, StringSplitOptions.None)
                ElseIf type.StartsWith("Manual") Then
                    inputstrings = My.Resources.Update_Manual.Split({ControlChars.NewLine}, StringSplitOptions.None)
                Else
                    inputstrings = My.Resources.Update_LDR.Split({ControlChars.NewLine}, StringSplitOptions.None)
                End If

            Case "SCC"

                ' SCC always writes StartComponentCleanup.cmd, whatever follows the "_" in type.
                getout.Outputfilename.Text = getout.Working_Folder.Text + "\" + "StartComponentCleanup.cmd"
                inputstrings = My.Resources.StartComponentCleanup.Split({ControlChars.NewLine}, StringSplitOptions.None)
        End Select

        If inputstrings.Length = 0 Then
            Exit Sub
        End If

        ' Both folders exist before the writer opens. The subfolder is named by the full type
        ' text, so SCC also gets a folder of that name. Every script itself is written to the
        ' working folder, not into the subfolder.
        If My.Computer.FileSystem.DirectoryExists(getout.Working_Folder.Text) = False Then
            My.Computer.FileSystem.CreateDirectory(getout.Working_Folder.Text)
        End If

        If My.Computer.FileSystem.DirectoryExists(getout.Working_Folder.Text + "\" + type) = False Then
            My.Computer.FileSystem.CreateDirectory(getout.Working_Folder.Text + "\" + type)
        End If

retry:

        Try

            ' Append is False, so an existing script of the same name is replaced; the ASCII
            ' encoding turns any character outside ASCII, such as one in a folder name, into "?".
            Write = My.Computer.FileSystem.OpenTextFileWriter(getout.Outputfilename.Text, False, AsciiEncoding)

        Catch ex As Exception
            ' Only error 57 offers Retry or Cancel, and Cancel ends the program through End. Other
            ' errors are shown and no script is written.
            If Err.Number = 57 Then
                reply = MsgBox(Err.Description + ControlChars.NewLine + ControlChars.NewLine, _
                                     MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question)

                If reply = MsgBoxResult.Retry Then
                    GoTo retry
                Else
                    End
                End If

            Else
                MsgBox(Err.Description, MsgBoxStyle.Critical)
                Exit Sub
            End If



        End Try

        'write the header 
        For i = 0 To 5
            Write.WriteLine(inputstrings(i))
        Next


        Write.WriteLine("        set Work_Folder=" + getout.Working_Folder.Text)

        'copy the underlieing file instructions
        If DVD_Image = False Then
            For i = 7 To inputstrings.Length - 1
                Write.WriteLine(inputstrings(i))
            Next
        Else
            ' DVD_PATH is written right after /image: with no quotes added.
            Write.WriteLine("        set Option=/image:" + DVD_PATH)
            For i = 13 To inputstrings.Length - 1
                Write.WriteLine(inputstrings(i))
            Next
        End If
        ' Every type but SCC, compared in upper case, gets a closing echo that ends with Chr(7),
        ' the bell character, and a pause that waits for a key.
        If UCase(type) <> "SCC" Then

            Write.WriteLine("        echo    " + type + " updates are installed" + Chr(7))
            Write.WriteLine("        pause")
        End If
        ' Close flushes the buffered text to disk; the script is incomplete until then.
        Write.Close()

    End Sub
    ''' <summary>
    ''' Sorts Pack(1..datalines) in place in up to three passes. The first orders by KB ascending.
    ''' The second orders within each KB by Name, or by filename and then Name when SortbyFilename
    ''' is True, which ends the sort there. The third orders within each KB and Name by the
    ''' CompVersion result, with ReleaseType breaking ties. Pack(0) is neither read nor written.
    ''' </summary>
    Sub SortPack(ByRef datalines As Long, ByRef Pack() As Package, Optional SortbyFilename As Boolean = False)

        ' Keys and original positions are held 0-based while Pack is 1-based, hence the ii + 1;
        ' with datalines 0 both arrays are empty and no entry moves.
        Dim KB_array(datalines - 1) As Long
        Dim KBsort(datalines - 1) As Long

        Dim ii As Long
        Dim jj As Long
        Dim j1 As Long
        Dim FirstIndex As Long
        Dim LastIndex As Long
        Dim Found As Long

        Dim PackTemp(datalines) As Package

        'sort after KB first 
        For ii = 0 To datalines - 1
            KB_array(ii) = Pack(ii + 1).KB
            KBsort(ii) = ii + 1
        Next
        ' Array.Sort reorders KBsort along with the keys, giving the original position of each
        ' entry in KB order; it is not a stable sort, so entries with equal KBs may change their
        ' relative order, which the passes below settle.
        Array.Sort(KB_array, KBsort)

        ' The copy goes through PackTemp because writing into Pack directly would overwrite
        ' entries still to be read.
        For ii = 1 To datalines
            PackTemp(ii) = Pack(KBsort(ii - 1))
        Next ii
        For ii = 1 To datalines
            Pack(ii) = PackTemp(ii)
        Next
        For ii = 1 To datalines - 1
            ' FindFirst from ii finds the run of entries with this KB, and only runs of two or
            ' more need ordering. Example: positions 3 and 4 both holding KB 5000, with names "B"
            ' and "A", give FirstIndex 3, LastIndex 4 and Found 2, and the swap puts "A" first.
            FirstIndex = FindFirst(Pack(ii).KB, "nocheck", "nocheck", "nocheck", Pack, ii, datalines, LastIndex, Found)

            If Found > 1 Then

                ' Pairwise exchange sort: any later entry that sorts before position jj is swapped
                ' into it, so after each jj the smallest remaining entry sits there; PackTemp(0)
                ' is the scratch slot for the swap.
                For jj = FirstIndex To LastIndex - 1
                    For j1 = jj + 1 To LastIndex

                        If SortbyFilename Then
                            Select Case Pack(j1).filename
                                Case Is < Pack(jj).filename
                                    PackTemp(0) = Pack(j1)
                                    Pack(j1) = Pack(jj)
                                    Pack(jj) = PackTemp(0)
                                Case Is = Pack(jj).filename
                                    If Pack(j1).Name < Pack(jj).Name Then
                                        PackTemp(0) = Pack(j1)
                                        Pack(j1) = Pack(jj)
                                        Pack(jj) = PackTemp(0)
                                    End If
                            End Select
                        Else
                            Select Case Pack(j1).Name
                                Case Is < Pack(jj).Name

                                    PackTemp(0) = Pack(j1)
                                    Pack(j1) = Pack(jj)
                                    Pack(jj) = PackTemp(0)
                            End Select
                        End If
                    Next
                Next
                ' Setting the loop variable to the run's end makes Next continue after the run, so
                ' each run is ordered once.
                ii = LastIndex
            End If
        Next

        ' A filename sort stops after the second pass, so no version ordering is applied.
        If SortbyFilename = True Then
            Exit Sub
        End If

        For ii = 1 To datalines - 1
            ' The Name filter narrows the run to entries sharing both KB and Name; the name pass
            ' has made those entries adjacent, which the swaps between FirstIndex and LastIndex
            ' rely on.
            FirstIndex = FindFirst(Pack(ii).KB, Pack(ii).Name, "nocheck", "nocheck", Pack, ii, datalines, LastIndex, Found)

            If Found > 1 Then

                For jj = FirstIndex To LastIndex - 1
                    For j1 = jj + 1 To LastIndex
                        ' When CompVersion returns 1 for the later entry against the one at jj,
                        ' they are swapped. When it returns 0, the entry with the greater
                        ' ReleaseType string moves up. Any other result leaves the pair as it is.
                        Select Case CompVersion(Pack(j1).Version, Pack(jj).Version)
                            Case 1
                                PackTemp(0) = Pack(j1)
                                Pack(j1) = Pack(jj)
                                Pack(jj) = PackTemp(0)
                            Case 0
                                Select Case (Pack(j1).ReleaseType > Pack(jj).ReleaseType)
                                    Case True
                                        PackTemp(0) = Pack(j1)
                                        Pack(j1) = Pack(jj)
                                        Pack(jj) = PackTemp(0)
                                End Select
                        End Select
                    Next
                Next
                ii = LastIndex
            End If

        Next


    End Sub

    ''' <summary>
    ''' Scans Pack from StartIndex to EndIndex for entries whose absolute KB equals KBsearch and
    ''' that pass each filter. A filter given as "nocheck" is skipped, so a Name equal to "nocheck",
    ''' as passed by SortPack's version pass, also acts as no filter. Returns the first matching
    ''' index, sets LastFound to the last and NumFound to the count, all 0 when nothing matches.
    ''' </summary>
    Function FindFirst(ByVal KBsearch As Long, _
                       ByVal NameSearch As String, _
                       ByVal VersionSearch As String, _
                       ByVal ReleaseTypeSearch As String, _
                       ByRef Pack() As Package, _
                       ByVal StartIndex As Long, _
                       ByVal EndIndex As Long, _
                       ByRef LastFound As Long, _
                       ByRef NumFound As Long) As Long

        Dim i As Long

        ' If StartIndex is greater than EndIndex the loop does not run and all three results stay
        ' 0.
        FindFirst = 0
        LastFound = 0
        NumFound = 0

        For i = StartIndex To EndIndex
            If Math.Abs(Pack(i).KB) = KBsearch And _
               (Pack(i).ReleaseType = ReleaseTypeSearch Or ReleaseTypeSearch = "nocheck") And _
               (Pack(i).VersionText = VersionSearch Or VersionSearch = "nocheck") Then

                If NameSearch = "nocheck" Then
                    If FindFirst = 0 Then
                        FindFirst = i
                    End If
                    LastFound = i
                    NumFound = NumFound + 1
                ElseIf Pack(i).Name = NameSearch Then
                    If FindFirst = 0 Then
                        FindFirst = i
                    End If
                    LastFound = i
                    NumFound = NumFound + 1
                End If
            End If
            ' The scan stops at the first entry with a larger KB, so it sees every match only when
            ' Pack is in ascending KB order, as SortPack's first pass makes it; matches need not
            ' be adjacent when filters skip entries in between.
            If Pack(i).KB > KBsearch Then
                Exit For
            End If
        Next

    End Function
End Module
