Partial Module MainProgram

    ''' <summary>
    ''' The program's start: the security advice, the version check, the listing's file name, then
    ''' reading the listing.
    ''' </summary>
    Sub Main()
        Application.EnableVisualStyles()

        ' The start dialog sets the shared JaClicked flag. If it is closed any other way, the
        ' program ends right after it, before the version check runs.
        Dim start As New ProgramStart
        start.Label1.Text = "This program compares the DISM package listing of a Windows 8.1 or Server 2012 R2 system or image with its reference, and writes scripts that add and remove packages with DISM. " &
            "Read the scripts before you run them as administrator, and make a backup of the system or image first."
        start.ShowDialog()
        If Not JaClicked Then End

        New_version_avalible()

        Dim Win81_installed As Boolean = False
        Dim WinSP1_installed As Boolean = False
        Dim WinServer_running As Boolean = False
        Dim Win7_or_Win8_installed As Boolean = False
        ' The four flags come back ByRef from the rights test. A nonzero result shows the no-admin
        ' warning in the next dialog and also stops DISM from being run.
        Dim admin_result As Integer = Test_if_user_has_admin_rights(Win81_installed, WinSP1_installed, WinServer_running,
                                                                    Win7_or_Win8_installed, My.Computer.Info.OSFullName)
        Dim getfile As New Get_FileName
        getfile.No_admin_rights_warning.Visible = admin_result <> 0
        getfile.DVD_ONLINE_TEXT.Visible = Not Win81_installed
        getfile.ShowDialog()
        If Not JaClicked Then End

        ' A new listing is written by DISM into the chosen file only on a running Windows 8.1 with
        ' admin rights. Otherwise the file named in the dialog must already hold a listing.
        If Win81_installed And admin_result = 0 Then
            ShellWithErrorLevelCode("cmd.exe", "/c dism.exe /online /get-packages /english > """ & getfile.FileName.Text & """")
        End If

        ' The update tables are filled before the listing is read and checked.
        Get_IE11_Updates()
        Get_IE12_Updates()
        Get_Other_Addition_Updates()

        Dim ErrorText As String = ""
        ' On a failed read the parser's message is shown and the program ends without checking
        ' anything.
        If Not Read_Listing(getfile.FileName.Text, ErrorText) Then
            Dim Error_mess As New DisplayError
            Error_mess.Label1.Text = ErrorText
            Error_mess.ShowDialog()
            End
        End If
        ' The check, the download links and the output run in this order on the same file name.
        Run_Check(getfile.FileName.Text)
        build_download_links()
        Run_Output()
    End Sub

    ''' <summary>
    ''' Reads the package listing FileIn into PackInput(1..DataLines) and sets the input
    ''' foundation and edition. Returns False with the parser's message in ErrorText.
    ''' </summary>
    Function Read_Listing(ByVal FileIn As String, ByRef ErrorText As String) As Boolean
        Dim Language As String = ""
        Dim line11words(4) As String
        ' The parser fills the shared DataLines, PackInput, FoundationTypeInp,
        ' English_LP_installed and InputEditionName. Language and line11words are local and
        ' dropped.
        Get_Data_From_File(FileIn, DataLines, PackInput, FoundationTypeInp, Language, line11words,
                           English_LP_installed, "InputFile", ErrorText, InputEditionName)
        ' Success is judged only by ErrorText being empty once the parser returns.
        Return ErrorText = ""
    End Function
End Module
