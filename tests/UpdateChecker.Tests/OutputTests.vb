''' <summary>
''' The output after the check: getout's list, the repository count, the output file, the update
''' scripts, the copier and the remover, each on rows set up here as the check leaves them.
''' </summary>
<Collection("MainProgram")>
Public Class OutputTests
    ''' <summary>
    ''' The identity and file name use the absolute KB, so a negative BAD KB still gives a name of
    ''' digits, and the link is stored with its own double quotes.
    ''' </summary>
    Private Shared Function Pack(KB As Long, Status As String, Optional LDR As Boolean = False) As Package
        Dim p As Package = Nothing
        p.KB = KB
        p.Name = CStr(KB)
        p.State = "Installed"
        p.StatusOfPack = Status
        p.StatusInfoOfPack = ""
        p.Identity = "Package_for_KB" & Math.Abs(KB) & "~31bf3856ad364e35~amd64~~6.3.1.0"
        p.Plattform = "x64"
        p.filename = "Windows8.1-KB" & Math.Abs(KB) & "-x64.msu"
        p.Down_load_path1 = """http://localhost/" & p.filename & """"
        p.LDR_Pack = LDR
        Return p
    End Function

    ''' <summary>
    ''' Puts the rows into PackInput, the ones to add into super_ADD, and gives getout a fresh
    ''' repository and working folder; returns the folder holding both.
    ''' </summary>
    Private Shared Function SetUp(ParamArray Packs() As Package) As String
        ' PackInput, DataLines and the add list are module state shared in the MainProgram
        ' collection, so each test sets them fresh.
        DataLines = Packs.Length
        ' super_ADD holds, from index 1, the PackInput indices of rows to add, and Updates_to_Add
        ' is its count; rows OK, ADD, ADD give super_ADD(1)=2, super_ADD(2)=3 and a count of 2.
        super_ADD = New Integer(3000) {}
        Updates_to_Add = 0
        For i As Integer = 1 To Packs.Length
            PackInput(i) = Packs(i - 1)
            ' Contains rather than equality means mixed states such as OK/ADD and REMOVE/ADD are
            ' also added.
            If Packs(i - 1).StatusOfPack.Contains("ADD") Then
                Updates_to_Add += 1
                super_ADD(Updates_to_Add) = i
            End If
        Next
        DVD_Image = False
        Dim Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(Folder, "repo"))
        Directory.CreateDirectory(Path.Combine(Folder, "work"))
        getout.Testlauf.Text = "Testlauf"
        ' Each test gets its own repo and work folders, so files written by one test never count
        ' in another.
        getout.Repo_Folder.Text = Path.Combine(Folder, "repo")
        getout.Working_Folder.Text = Path.Combine(Folder, "work")
        Return Folder
    End Function

    <Fact>
    Public Sub States_are_listed_with_their_counts_and_KB_flags_come_from_the_listing()
        Dim added As Package = Pack(5014025, "ADD")
        added.Is_added_from_Ref = True
        ' Four rows in three states, OK twice, REMOVE once and ADD once, give three list rows.
        SetUp(Pack(2919355, "OK"), Pack(2919442, "OK"), Pack(3000850, "REMOVE"), added)
        Prepare_getout()
        ' Each list row is keyed by its state with the count from the second column; ToDictionary
        ' would throw if a state appeared twice.
        Dim Rows = getout.ListView1.Items.Cast(Of System.Windows.Forms.ListViewItem).ToDictionary(Function(r) r.Text, Function(r) r.SubItems(1).Text)
        Assert.Equal(3, Rows.Count)
        Assert.Equal("2", Rows("OK"))
        Assert.Equal("1", Rows("REMOVE"))
        ' KB2919355 is marked installed by its OK row, while KB5014025, present only as a row to
        ' add from the reference, is not.
        Assert.True(KB2919355_is_Installed)
        Assert.False(KB5014025_is_Installed)
        Assert.False(Open_in_Excel_possible)
    End Sub

    <Fact>
    Public Sub Repository_check_counts_missing_and_wrong_sized_files()
        Dim nolink As Package = Pack(3000852, "ADD")
        ' This row has no link to download from.
        nolink.Down_load_path1 = ""
        ' Of four ADD rows, two get files of a few bytes below, one has none and one has no link,
        ' and the check is expected to count 2.
        Dim Folder As String = SetUp(Pack(3000850, "ADD"), Pack(2919355, "ADD"), Pack(3000851, "ADD"), nolink)
        File.WriteAllText(Path.Combine(Folder, "repo", "Windows8.1-KB3000850-x64.msu"), "x")
        File.WriteAllText(Path.Combine(Folder, "repo", "Windows8.1-KB2919355-x64.msu"), "too small")
        Assert.Equal(2, getout.Check_Repository())
    End Sub

    <Fact>
    Public Sub Enable_rules_wait_for_both_folders_then_offer_KB5014025_exclusive()
        Dim Folder As String = SetUp(Pack(5014025, "ADD"))
        File.WriteAllText(Path.Combine(Folder, "repo", "Windows8.1-KB5014025-x64.msu"), "x")
        ' Both folders are cleared before the load, so the first enable rules run with no folder
        ' to check.
        getout.Repo_Folder.Text = ""
        getout.Working_Folder.Text = ""
        getout.Create_Updater.Checked = True
        getout.Limit_to_75.Checked = True
        getout.Create_Remover.Checked = True
        KB2919355_is_Installed = True
        KB5014025_is_Installed = False
        Pending_updates_exists = False
        Number_of_BAD_input_Packages = 0
        RTM_FILES_FOUND = False
        Pending_updates_exists = False
        Number_of_BAD_input_Packages = 0
        RTM_FILES_FOUND = False
        getout.Testlauf.Text = "Select Output Options"
        ' Calling the load handler directly applies its defaults and enable rules without showing
        ' the form.
        getout.Get_Options_Load(getout, EventArgs.Empty)
        Assert.True(getout.Create_Outputfile_Notepad.Checked And Not getout.Create_Outputfile_Excel.Checked)
        ' Without a repository folder the updater is disabled even though it is checked.
        Assert.False(getout.Create_Updater.Enabled)
        ' The assertions after each text change rely on the folder boxes' change handlers updating
        ' the form at once.
        getout.Repo_Folder.Text = Path.Combine(Folder, "repo")
        Assert.Equal("No files missing", getout.Repo_Folder_not_found.Text)
        Assert.False(getout.Create_copier.Enabled)
        ' Without a working folder the copier stays disabled and its error label asks for one.
        Assert.StartsWith("create working folder", getout.Create_Copier_error.Text)
        getout.Working_Folder.Text = Path.Combine(Folder, "work")
        ' With KB2919355 installed and KB5014025 not, the KB5014025 option is offered and checked
        ' once both folders are set.
        Assert.True(getout.Check_for_KB5014025.Enabled And getout.Check_for_KB5014025.Checked)
        ' While that option is checked the remover is disabled; unchecking it restores the remover
        ' with its earlier check, and the updater and limit keep theirs.
        Assert.False(getout.Create_Remover.Enabled)
        getout.Check_for_KB5014025.Checked = False
        Assert.True(getout.Create_Remover.Enabled And getout.Create_Remover.Checked)
        Assert.True(getout.Create_Updater.Checked)
        Assert.True(getout.Limit_to_75.Checked)
    End Sub

    <Fact>
    Public Sub Output_file_for_Excel_lists_the_rows_and_can_skip_OK()
        Dim Folder As String = SetUp(Pack(2919355, "OK"), Pack(3000850, "REMOVE"), Pack(3000851, "OK/ADD"))
        getout.Create_Outputfile_Excel.Checked = True
        getout.OpenFile.Checked = False
        ' Rows whose state is only OK are left out, but OK/ADD stays, so the file holds a header
        ' and two rows.
        getout.Create_without_OK.Checked = True
        Write_Outputfile()
        Dim Lines() As String = File.ReadAllLines(Path.Combine(Folder, "work", "BRITENIX-Output.csv"))
        ' Fields are separated by the current culture's list separator, so the expected lines are
        ' built with it rather than a fixed comma.
        Dim Sep As String = Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator
        Assert.Equal(3, Lines.Length)
        Assert.StartsWith("""KB""" & Sep & """Name""", Lines(0))
        Assert.StartsWith("""3000850""" & Sep, Lines(1))
        Assert.Contains("""REMOVE""", Lines(1))
        Assert.EndsWith("""Windows8.1-KB3000850-x64.msu""" & Sep & """http://localhost/Windows8.1-KB3000850-x64.msu""", Lines(1))
        Assert.Contains("""OK/ADD""", Lines(2))
    End Sub

    <Fact>
    Public Sub Update_scripts_are_split_at_the_limit()
        Dim Packs As New List(Of Package)
        ' KBs 3000001 to 3000027 give 27 normal rows, and one LDR row follows.
        For KB As Long = 3000001 To 3000027
            Packs.Add(Pack(KB, "ADD"))
        Next
        Packs.Add(Pack(2976978, "ADD", True))
        Dim Work As String = Path.Combine(SetUp(Packs.ToArray()), "work")
        getout.Create_copier.Checked = False
        getout.Create_Updater.Checked = True
        getout.Limit_to_75.Checked = True
        ' With a limit of 25, the 27 normal rows go to update_Normal.cmd and update_Normal_2.cmd
        ' (25 + 2), so no third script, and the single LDR row gets update_LDR.cmd.
        getout.MaxNumberofUpdates.Value = 25
        Write_Updates("")
        Assert.True(File.Exists(Path.Combine(Work, "update_Normal.cmd")))
        Assert.False(File.Exists(Path.Combine(Work, "update_Normal_3.cmd")))
        Assert.True(File.Exists(Path.Combine(Work, "update_LDR.cmd")))
        Assert.False(File.Exists(Path.Combine(Work, "update_Manual.cmd")))
        Dim Script As String = File.ReadAllText(Path.Combine(Work, "update_Normal_2.cmd"))
        ' The script names the working folder and adds each package with DISM online, one per loop
        ' variable %%f.
        Assert.Contains("set Work_Folder=" & Work, Script)
        Assert.Contains("set Option=/online", Script)
        Assert.Contains("dism %Option% /Add-Package /PackagePath:""%%f""", Script)
        Assert.Contains("dism %Option% /Cleanup-Image /StartComponentCleanup", File.ReadAllText(Path.Combine(Work, "StartComponentCleanup.cmd")))
    End Sub

    <Fact>
    Public Sub Copier_copies_by_type_and_leaves_out_pending_and_missing_files()
        ' 3000851 gets no file in repo, and 3004545, though its file is there, is expected to be
        ' left out as pending.
        Dim Folder As String = SetUp(Pack(3000850, "ADD"), Pack(2976978, "ADD/GDR", True), Pack(3000851, "ADD"), Pack(3004545, "ADD"))
        For Each KB As String In {"3000850", "2976978", "3004545"}
            File.WriteAllText(Path.Combine(Folder, "repo", "Windows8.1-KB" & KB & "-x64.msu"), KB)
        Next
        getout.Create_Updater.Checked = False
        getout.Create_copier.Checked = True
        getout.Limit_to_75.Checked = False
        getout.do_not_copy_pending_updates.Checked = True
        Write_Updates("")
        ' Folder.Length + 6 strips the folder, a separator, work and the next separator, leaving
        ' paths such as LDR\Windows8.1-KB2976978-x64.msu.
        Dim Copied = Directory.GetFiles(Path.Combine(Folder, "work"), "*", SearchOption.AllDirectories).Select(Function(f) f.Substring(Folder.Length + 6))
        ' LDR rows go to an LDR subfolder and the others to Normal, and sorting fixes the order
        ' for comparison.
        Assert.Equal({Path.Combine("LDR", "Windows8.1-KB2976978-x64.msu"), Path.Combine("Normal", "Windows8.1-KB3000850-x64.msu")}, Copied.OrderBy(Function(f) f))
    End Sub

    <Fact>
    Public Sub Remover_removes_REMOVE_and_BAD_rows_but_not_permanent_ones()
        Dim Folder As String = SetUp(Pack(2919355, "OK"), Pack(3000850, "REMOVE"), Pack(2976978, "REMOVE/ADD", True),
                                     Pack(-1234567, "BAD"), Pack(9999999, "unknown/REMOVE"), Pack(2998527, "REMOVE"))
        getout.Create_Remover.Checked = True
        ' With this box checked, 2998527 is expected to stay out of the script despite its REMOVE
        ' state.
        getout.ignore_ppu_Remover.Checked = True
        Write_Remover("")
        Dim Lines() As String = File.ReadAllLines(Path.Combine(Folder, "work", "BRITENIX-Remove.cmd"))
        Assert.Contains("set Option=/online", Lines)
        ' The command text up to and including Package_for_KB is 57 characters, so Substring(57,
        ' 7) takes the seven-digit KB, which shows the BAD row as 1234567 since its identity uses
        ' the absolute value.
        Dim Removed = Lines.Where(Function(l) l.StartsWith("dism %Option% /Remove-Package /PackageName:Package_for_KB")).Select(Function(l) l.Substring(57, 7))
        ' Removals follow row order, the OK row is not removed, and REMOVE/ADD and unknown/REMOVE
        ' count as removals.
        Assert.Equal({"3000850", "2976978", "1234567", "9999999"}, Removed)
    End Sub
End Class
