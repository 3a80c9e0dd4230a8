Partial Module MainProgram

    ''' <summary>
    ''' Excel as the App Paths key of a Windows system names it; empty when it is not there.
    ''' </summary>
    Private Excel_Program As String = ""

    ''' <summary>
    ''' After the check: shows getout with the states and their counts and waits for OK or Cancel.
    ''' Cancel ends the program. OK writes what getout asks for into the working folder, then the
    ''' form locks itself as "Program End" until it is left.
    ''' </summary>
    Sub Run_Output()
        Prepare_getout()
        getout.ProgressBar1.Visible = False
        getout.Action_Text.Visible = False
        getout.Outputfilename.Visible = False
        getout.Testlauf.Text = "Select Output Options"
        getout.Show()
        Wait_for_getout()
        If getout.DialogResult <> DialogResult.OK Then End

        ' The image's folder is not known to the program, so for an image the scripts take it as
        ' their first argument.
        Write_Output("""%~1""")

        getout.Testlauf.Text = "Program End"
        getout.Get_Options_Load(getout, EventArgs.Empty)
        Wait_for_getout()
    End Sub

    ''' <summary>
    ''' Pumps messages until getout's OK (which sets its DialogResult with JaClicked) or its Cancel
    ''' (which closes it with NeinClicked). JaClicked and NeinClicked alone would also answer to the
    ''' buttons of the overview forms.
    ''' </summary>
    Private Sub Wait_for_getout()
        getout.DialogResult = DialogResult.None
        Do While getout.Visible And getout.DialogResult <> DialogResult.OK
            ' Mono: Windows Forms and its drawing serve one thread at a time; the download threads
            ' take the same lock (see Get_Output_Options.Download_File_thread).
            SyncLock Download_Rates_of_Threads
                Application.DoEvents()
            End SyncLock
            System.Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Sets what getout's Load reads: the programs that can open the output file, the KB flags from
    ''' the listing, and one ListView1 row per status (TYPEN(1..anztyps)) with its count.
    ''' </summary>
    Sub Prepare_getout()
        Excel_Program = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\excel.exe", "", "") & ""
        Open_in_Excel_possible = Excel_Program <> "" AndAlso My.Computer.FileSystem.FileExists(Excel_Program)
        Open_in_Notepad_possible = My.Computer.FileSystem.FileExists(Environment.SystemDirectory & "\notepad.exe")
        Open_in_CSVFileView_possible = My.Computer.FileSystem.FileExists("CSVFileView.exe")

        Dim Not_installed As String = ""
        KB2919355_is_Installed = test_if_all_newest_updates_are_installed(PackInput, DataLines, "2919355", Not_installed) = 1
        KB3021910_is_Installed = test_if_all_newest_updates_are_installed(PackInput, DataLines, "3021910", Not_installed) = 1
        KB5014025_is_Installed = test_if_all_newest_updates_are_installed(PackInput, DataLines, "5014025", Not_installed) = 1

        anztyps = 0
        For i As Integer = 1 To DataLines
            Dim t As Integer = 1
            Do While t <= anztyps AndAlso TYPEN(t).Text <> PackInput(i).StatusOfPack
                t += 1
            Loop
            If t > anztyps Then
                anztyps = t
                TYPEN(t).Text = PackInput(i).StatusOfPack
                TYPEN(t).Anz = 0
            End If
            TYPEN(t).Anz += 1
        Next
        getout.ListView1.Items.Clear()
        For t As Integer = 1 To anztyps
            getout.ListView1.Items.Add(New ListViewItem(New String() {TYPEN(t).Text, TYPEN(t).Anz}))
        Next

        getout.FoundationIn.Text = getop2.FoundationIn.Text
        getout.DataLines.Text = getop2.DataLines.Text
        getout.num_to_Add.Text = getop2.New_NUM.Text
        getout.num_to_Remove.Text = getop2.Removed_NUM.Text
        getout.DataLinesOut.Text = getop2.DataLinesOut.Text
    End Sub

    ''' <summary>
    ''' Writes into getout's working folder what its boxes ask for. DVD_PATH names the image when
    ''' DVD_Image is set.
    ''' </summary>
    Sub Write_Output(ByVal DVD_PATH As String)
        getout.ProgressBar1.Visible = True
        getout.Action_Text.Visible = True
        getout.Outputfilename.Visible = True
        If getout.Create_Outputfile_Notepad.Checked Or getout.Create_Outputfile_Excel.Checked Then Write_Outputfile()
        If getout.Create_Updater.Checked Or getout.Create_copier.Checked Then Write_Updates(DVD_PATH)
        If getout.Create_Remover.Checked Then Write_Remover(DVD_PATH)
    End Sub

    ''' <summary>
    ''' One line per package row of the check: a CSV in the list separator of the culture for
    ''' Excel, tab separated text for Notepad or CSVView. Create_without_OK leaves out the rows
    ''' that are only "OK".
    ''' </summary>
    Sub Write_Outputfile()
        Dim Excel As Boolean = getout.Create_Outputfile_Excel.Checked
        Dim Separator As String = vbTab
        If Excel Then Separator = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator
        Dim Field As Func(Of String, String) = Function(Text) If(Excel, """" & (Text & "").Replace("""", """""") & """", Text)
        Dim Lines As New List(Of String)
        Lines.Add(String.Join(Separator, {"KB", "Name", "Version", "State", "BRITENIX-State", "Status info", "File name", "Download link"}.Select(Field)))

        getout.Action_Text.Text = "Creating output file :"
        getout.Outputfilename.Text = System.IO.Path.Combine(getout.Working_Folder.Text, "BRITENIX-Output" & If(Excel, ".csv", ".txt"))
        getout.ProgressBar1.Maximum = Math.Max(DataLines, 1)
        For i As Integer = 1 To DataLines
            getout.ProgressBar1.Value = i
            With PackInput(i)
                If getout.Create_without_OK.Checked And .StatusOfPack.StartsWith("OK") And Not .StatusOfPack.Contains("ADD") Then Continue For
                Lines.Add(String.Join(Separator, {CStr(Math.Abs(.KB)), .Name, .VersionText, .State, .StatusOfPack, .StatusInfoOfPack,
                                                  .filename, (.Down_load_path1 & "").Trim(""""c)}.Select(Field)))
            End With
        Next
        System.IO.File.WriteAllLines(getout.Outputfilename.Text, Lines, System.Text.Encoding.Default)

        If getout.OpenFile.Checked Then
            Dim Program As String = Excel_Program
            If Not Excel Then Program = If(Open_in_CSVFileView_possible, "CSVFileView.exe", Environment.SystemDirectory & "\notepad.exe")
            Process.Start(Program, """" & getout.Outputfilename.Text & """")
        End If
    End Sub

    ''' <summary>
    ''' Sorts the updates to add (super_ADD from 1 up to its first 0 after Updates_to_Add) into the
    ''' types "Normal", "LDR" and "Manual", with at most MaxNumberofUpdates per script when
    ''' Limit_to_75 is checked: the rest go to "Normal_2" and so on. The copier copies each file from
    ''' the repository into Working_Folder\type; the updater writes one script per type and part,
    ''' and StartComponentCleanup.cmd unless an update that prevents it is kept back. With
    ''' Check_for_KB5014025 only that update is taken.
    ''' </summary>
    Sub Write_Updates(ByVal DVD_PATH As String)
        Dim Last As Integer = Updates_to_Add
        Do While super_ADD(Last + 1) <> 0
            Last += 1
        Loop
        Dim Max_per_Script As Integer = Integer.MaxValue
        If getout.Limit_to_75.Checked Then Max_per_Script = getout.MaxNumberofUpdates.Value
        Dim Count As New Dictionary(Of String, Integer) From {{"Normal", 0}, {"LDR", 0}, {"Manual", 0}}
        Dim SCC_kept_back As Boolean = False

        getout.Action_Text.Text = "Copying updates :"
        getout.ProgressBar1.Maximum = Math.Max(Last, 1)
        For i As Integer = 1 To Last
            getout.ProgressBar1.Value = i
            Dim Update As Package = PackInput(super_ADD(i))
            If getout.Check_for_KB5014025.Checked And Math.Abs(Update.KB) <> 5014025 Then Continue For
            ' True only while "don't copy pending" is checked: the update is left out.
            If Is_Update_that_prevents_StartComponentCleanup_Updates(Update) Then
                SCC_kept_back = True
                Continue For
            End If
            Dim Type As String = If(Update.Is_manual, "Manual", If(Update.LDR_Pack, "LDR", "Normal"))
            Count(Type) += 1
            Dim Part As Integer = (Count(Type) - 1) \ Max_per_Script + 1
            If Part > 1 Then Type = Type & "_" & Part

            If getout.Create_copier.Checked Then
                Dim Source As String = getout.Repo_Folder.Text & "\" & Update.filename
                If USE_cab_Files And Not My.Computer.FileSystem.FileExists(Source) Then Source = Source.Replace(".msu", ".cab")
                getout.Outputfilename.Text = getout.Working_Folder.Text & "\" & Type & "\" & System.IO.Path.GetFileName(Source)
                If My.Computer.FileSystem.FileExists(Source) Then My.Computer.FileSystem.CopyFile(Source, getout.Outputfilename.Text, True)
            End If
            getout.Update()
        Next

        If Not getout.Create_Updater.Checked Then Exit Sub
        getout.Action_Text.Text = "Creating update scripts :"
        For Each Type As String In Count.Keys
            For Part As Integer = 1 To If(Count(Type) = 0, 0, (Count(Type) - 1) \ Max_per_Script + 1)
                Create_Updater_cmd(Type & If(Part > 1, "_" & Part, ""), DVD_PATH)
            Next
        Next
        If Not SCC_kept_back Then Create_Updater_cmd("SCC", DVD_PATH)
    End Sub

    ''' <summary>
    ''' Writes BRITENIX-Remove.cmd, which removes with DISM every package whose status is to remove
    ''' (REMOVE or BAD), leaving out possible permanent ones when ignore_ppu_Remover is checked.
    ''' </summary>
    Sub Write_Remover(ByVal DVD_PATH As String)
        Dim Lines As New List(Of String) From {"@echo off", "rem BRITENIX-Remove.cmd removes the packages that the check found to remove.",
                                               "set Option=" & If(DVD_Image, "/image:" & DVD_PATH, "/online")}
        getout.Action_Text.Text = "Creating BRITENIX-Remove.cmd :"
        getout.Outputfilename.Text = System.IO.Path.Combine(getout.Working_Folder.Text, "BRITENIX-Remove.cmd")
        For i As Integer = 1 To DataLines
            With PackInput(i)
                If Not (.StatusOfPack.Contains("REMOVE") Or .StatusOfPack.Contains("BAD")) Then Continue For
                If getout.ignore_ppu_Remover.Checked AndAlso Possible_Permanent_Update(PackInput(i), getout.Working_Folder.Text) Then Continue For
                Lines.Add("dism %Option% /Remove-Package /PackageName:" & .Identity.Trim() & " /NoRestart")
            End With
        Next
        Lines.Add("echo    packages are removed" & Chr(7))
        Lines.Add("pause")
        System.IO.File.WriteAllLines(getout.Outputfilename.Text, Lines, New System.Text.ASCIIEncoding())
    End Sub
End Module
