<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Get_Output_Options
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Get_Output_Options))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.CANCEL_Button = New System.Windows.Forms.Button()
        Me.Update_Link = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Action_Text = New System.Windows.Forms.Label()
        Me.Testlauf = New System.Windows.Forms.Label()
        Me.Filiale = New System.Windows.Forms.Label()
        Me.Create_copier = New System.Windows.Forms.CheckBox()
        Me.Create_Updater = New System.Windows.Forms.CheckBox()
        Me.Outputfilename = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FoundationIn = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.num_to_Add = New System.Windows.Forms.Label()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.DataLinesOut = New System.Windows.Forms.Label()
        Me.Output_Text = New System.Windows.Forms.Label()
        Me.Create_Remover = New System.Windows.Forms.CheckBox()
        Me.num_to_Remove = New System.Windows.Forms.Label()
        Me.Removed_Text = New System.Windows.Forms.Label()
        Me.UpdateListVersion = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Create_without_OK = New System.Windows.Forms.CheckBox()
        Me.spsuperseded_NOT_RUN = New System.Windows.Forms.Label()
        Me.Download_missing_updates = New System.Windows.Forms.CheckBox()
        Me.Working_Folder = New System.Windows.Forms.TextBox()
        Me.Repo_Folder = New System.Windows.Forms.TextBox()
        Me.Browse_Repo_Folder = New System.Windows.Forms.Button()
        Me.Browse_Working_Folder = New System.Windows.Forms.Button()
        Me.Repo_Folder_Check_Button = New System.Windows.Forms.Button()
        Me.CheckBox_Show_download_details = New System.Windows.Forms.CheckBox()
        Me.ShowOverview = New System.Windows.Forms.Button()
        Me.Working_Folder_not_found = New System.Windows.Forms.Label()
        Me.Repo_Folder_not_found = New System.Windows.Forms.Label()
        Me.Limit_to_75 = New System.Windows.Forms.CheckBox()
        Me.Num_of_acitve_thread_text = New System.Windows.Forms.Label()
        Me.Start_Stop_Download = New System.Windows.Forms.Button()
        Me.Max_threads_text = New System.Windows.Forms.Label()
        Me.ETA_time = New System.Windows.Forms.Label()
        Me.Check_for_KB5014025 = New System.Windows.Forms.CheckBox()
        Me.ignore_ppu_Remover = New System.Windows.Forms.CheckBox()
        Me.do_not_copy_pending_updates = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Working_Folder_Label = New System.Windows.Forms.Label()
        Me.DataLines = New System.Windows.Forms.Label()
        Me.Packs_in_text = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.BRITENIX_State = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Count = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Create_Outputfile_Notepad = New System.Windows.Forms.CheckBox()
        Me.Create_Outputfile_Excel = New System.Windows.Forms.CheckBox()
        Me.Program_to_Open_with_Icon = New System.Windows.Forms.Label()
        Me.OpenFile = New System.Windows.Forms.CheckBox()
        Me.Disable_Options_Msg = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Repo_Folder_Text = New System.Windows.Forms.Label()
        Me.MaxNumberofUpdates = New System.Windows.Forms.NumericUpDown()
        Me.limit_text = New System.Windows.Forms.Label()
        Me.UpDownBox_MaxNumberofThreads = New System.Windows.Forms.NumericUpDown()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Download_Rate = New System.Windows.Forms.Label()
        Me.Download_rate_text = New System.Windows.Forms.Label()
        Me.max_eta_text = New System.Windows.Forms.Label()
        Me.Threads_text = New System.Windows.Forms.Label()
        Me.KB5014025_TEXT = New System.Windows.Forms.Label()
        Me.Download_missing_updates_error = New System.Windows.Forms.Label()
        Me.Create_Copier_error = New System.Windows.Forms.Label()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxNumberofUpdates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDownBox_MaxNumberofThreads, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CANCEL_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(497, 598)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(167, 35)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.AutoSize = True
        Me.OK_Button.Enabled = False
        Me.OK_Button.Location = New System.Drawing.Point(4, 4)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 26)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Continue"
        '
        'CANCEL_Button
        '
        Me.CANCEL_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CANCEL_Button.AutoSize = True
        Me.CANCEL_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CANCEL_Button.Location = New System.Drawing.Point(87, 4)
        Me.CANCEL_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.CANCEL_Button.Name = "CANCEL_Button"
        Me.CANCEL_Button.Size = New System.Drawing.Size(75, 26)
        Me.CANCEL_Button.TabIndex = 1
        Me.CANCEL_Button.Text = "Exit"
        '
        'Update_Link
        '
        Me.Update_Link.AutoSize = True
        Me.Update_Link.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Update_Link.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update_Link.Location = New System.Drawing.Point(16, 604)
        Me.Update_Link.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Update_Link.Name = "Update_Link"
        Me.Update_Link.Size = New System.Drawing.Size(161, 20)
        Me.Update_Link.TabIndex = 1
        Me.Update_Link.TabStop = True
        Me.Update_Link.Text = Version_Check_text
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 139)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 18)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Select Options"
        '
        'Action_Text
        '
        Me.Action_Text.AutoSize = True
        Me.Action_Text.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Action_Text.Location = New System.Drawing.Point(16, 522)
        Me.Action_Text.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Action_Text.Name = "Action_Text"
        Me.Action_Text.Size = New System.Drawing.Size(211, 18)
        Me.Action_Text.TabIndex = 3
        Me.Action_Text.Text = "Creating BRITENIX-Remove.cmd :"
        Me.Action_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Testlauf
        '
        Me.Testlauf.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Testlauf.ForeColor = System.Drawing.Color.Red
        Me.Testlauf.Location = New System.Drawing.Point(192, 8)
        Me.Testlauf.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Testlauf.Name = "Testlauf"
        Me.Testlauf.Size = New System.Drawing.Size(357, 33)
        Me.Testlauf.TabIndex = 4
        Me.Testlauf.Text = "Testlauf"
        Me.Testlauf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Filiale
        '
        Me.Filiale.AutoSize = True
        Me.Filiale.Font = New System.Drawing.Font("Microsoft Sans Serif", 28.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Filiale.Location = New System.Drawing.Point(548, 8)
        Me.Filiale.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Filiale.Name = "Filiale"
        Me.Filiale.Size = New System.Drawing.Size(116, 52)
        Me.Filiale.TabIndex = 5
        Me.Filiale.Text = "BRITENIX"
        '
        'Create_copier
        '
        Me.Create_copier.AutoSize = True
        Me.Create_copier.Checked = True
        Me.Create_copier.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Create_copier.Location = New System.Drawing.Point(20, 316)
        Me.Create_copier.Margin = New System.Windows.Forms.Padding(4)
        Me.Create_copier.Name = "Create_copier"
        Me.Create_copier.Size = New System.Drawing.Size(89, 17)
        Me.Create_copier.TabIndex = 23
        Me.Create_copier.Text = "create &Copier"
        Me.ToolTip1.SetToolTip(Me.Create_copier, "Creates a cmd-file to copy updates " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "             with [BRITENIX-State] containing ADD from" & _
        " the repo to the working folder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "             " & _
        "Copy_Files_2_add.cmd")
        Me.Create_copier.UseVisualStyleBackColor = True
        '
        'Create_Updater
        '
        Me.Create_Updater.AutoSize = True
        Me.Create_Updater.Checked = True
        Me.Create_Updater.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Create_Updater.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Create_Updater.Location = New System.Drawing.Point(20, 344)
        Me.Create_Updater.Margin = New System.Windows.Forms.Padding(4)
        Me.Create_Updater.Name = "Create_Updater"
        Me.Create_Updater.Size = New System.Drawing.Size(97, 17)
        Me.Create_Updater.TabIndex = 28
        Me.Create_Updater.Text = "create &Updater"
        Me.ToolTip1.SetToolTip(Me.Create_Updater, "Creates commandlet that will install all missing updates." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  " & _
        "          Update.cmd")
        Me.Create_Updater.UseVisualStyleBackColor = True
        '
        'Outputfilename
        '
        Me.Outputfilename.AutoSize = True
        Me.Outputfilename.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Outputfilename.ForeColor = System.Drawing.Color.Blue
        Me.Outputfilename.Location = New System.Drawing.Point(90, 543)
        Me.Outputfilename.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Outputfilename.Name = "Outputfilename"
        Me.Outputfilename.Size = New System.Drawing.Size(112, 17)
        Me.Outputfilename.TabIndex = 20
        Me.Outputfilename.Text = "OutputFilename"
        Me.Outputfilename.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(20, 565)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(4)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(641, 27)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 65)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(232, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Foundation Type of InputFile is :"
        '
        'FoundationIn
        '
        Me.FoundationIn.AutoSize = True
        Me.FoundationIn.BackColor = System.Drawing.SystemColors.Control
        Me.FoundationIn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FoundationIn.ForeColor = System.Drawing.Color.Blue
        Me.FoundationIn.Location = New System.Drawing.Point(235, 65)
        Me.FoundationIn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FoundationIn.Name = "FoundationIn"
        Me.FoundationIn.Size = New System.Drawing.Size(101, 16)
        Me.FoundationIn.TabIndex = 8
        Me.FoundationIn.Text = "FoundationIn"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(404, 130)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 16)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "to Add :"
        '
        'num_to_Add
        '
        Me.num_to_Add.AutoSize = True
        Me.num_to_Add.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.num_to_Add.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.num_to_Add.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.num_to_Add.ForeColor = System.Drawing.Color.Blue
        Me.num_to_Add.Location = New System.Drawing.Point(546, 128)
        Me.num_to_Add.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.num_to_Add.Name = "num_to_Add"
        Me.num_to_Add.Size = New System.Drawing.Size(64, 23)
        Me.num_to_Add.TabIndex = 16
        Me.num_to_Add.Text = "toAdd"
        Me.num_to_Add.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.num_to_Add, "Number of packages to add")
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = My.Resources.Komms_Update_Checker1
        Me.LogoPictureBox.Location = New System.Drawing.Point(16, 8)
        Me.LogoPictureBox.Margin = New System.Windows.Forms.Padding(2)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(159, 51)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPictureBox.TabIndex = 6
        Me.LogoPictureBox.TabStop = False
        '
        'DataLinesOut
        '
        Me.DataLinesOut.AutoSize = True
        Me.DataLinesOut.BackColor = System.Drawing.SystemColors.Control
        Me.DataLinesOut.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DataLinesOut.ForeColor = System.Drawing.Color.Blue
        Me.DataLinesOut.Location = New System.Drawing.Point(546, 161)
        Me.DataLinesOut.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DataLinesOut.Name = "DataLinesOut"
        Me.DataLinesOut.Size = New System.Drawing.Size(98, 16)
        Me.DataLinesOut.TabIndex = 18
        Me.DataLinesOut.Text = "DatalinesOut"
        '
        'Output_Text
        '
        Me.Output_Text.AutoSize = True
        Me.Output_Text.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Output_Text.Location = New System.Drawing.Point(404, 161)
        Me.Output_Text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Output_Text.Name = "Output_Text"
        Me.Output_Text.Size = New System.Drawing.Size(111, 16)
        Me.Output_Text.TabIndex = 17
        Me.Output_Text.Text = "after Cleanup :"
        '
        'Create_Remover
        '
        Me.Create_Remover.AutoSize = True
        Me.Create_Remover.Checked = True
        Me.Create_Remover.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Create_Remover.Location = New System.Drawing.Point(19, 277)
        Me.Create_Remover.Margin = New System.Windows.Forms.Padding(4)
        Me.Create_Remover.Name = "Create_Remover"
        Me.Create_Remover.Size = New System.Drawing.Size(102, 17)
        Me.Create_Remover.TabIndex = 22
        Me.Create_Remover.Text = "create &Remover"
        Me.ToolTip1.SetToolTip(Me.Create_Remover, "Creates a cmd-file to remove packages " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "             with [BRITENIX-State] containing REMOVE or BAD" & _
        Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "             Remove_OLD.cmd")
        Me.Create_Remover.UseVisualStyleBackColor = True
        '
        'num_to_Remove
        '
        Me.num_to_Remove.AutoSize = True
        Me.num_to_Remove.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.num_to_Remove.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.num_to_Remove.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.num_to_Remove.ForeColor = System.Drawing.Color.Blue
        Me.num_to_Remove.Location = New System.Drawing.Point(546, 95)
        Me.num_to_Remove.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.num_to_Remove.Name = "num_to_Remove"
        Me.num_to_Remove.Size = New System.Drawing.Size(103, 23)
        Me.num_to_Remove.TabIndex = 14
        Me.num_to_Remove.Text = "toRemove"
        Me.num_to_Remove.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.num_to_Remove, "Number of packages that are marked as removable")
        '
        'Removed_Text
        '
        Me.Removed_Text.AutoSize = True
        Me.Removed_Text.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Removed_Text.Location = New System.Drawing.Point(404, 98)
        Me.Removed_Text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Removed_Text.Name = "Removed_Text"
        Me.Removed_Text.Size = New System.Drawing.Size(92, 16)
        Me.Removed_Text.TabIndex = 13
        Me.Removed_Text.Text = "to Remove :"
        '
        'UpdateListVersion
        '
        Me.UpdateListVersion.AutoSize = True
        Me.UpdateListVersion.BackColor = System.Drawing.Color.DarkBlue
        Me.UpdateListVersion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UpdateListVersion.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateListVersion.ForeColor = System.Drawing.Color.White
        Me.UpdateListVersion.Location = New System.Drawing.Point(255, 604)
        Me.UpdateListVersion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.UpdateListVersion.Name = "UpdateListVersion"
        Me.UpdateListVersion.Size = New System.Drawing.Size(165, 21)
        Me.UpdateListVersion.TabIndex = 2
        Me.UpdateListVersion.Text = "Update 2022-05-10"
        Me.UpdateListVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Create_without_OK
        '
        Me.Create_without_OK.AutoSize = True
        Me.Create_without_OK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Create_without_OK.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Create_without_OK.Location = New System.Drawing.Point(407, 467)
        Me.Create_without_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Create_without_OK.Name = "Create_without_OK"
        Me.Create_without_OK.Size = New System.Drawing.Size(185, 17)
        Me.Create_without_OK.TabIndex = 34
        Me.Create_without_OK.Text = "Skip ""OK"" packages in output file"
        Me.ToolTip1.SetToolTip(Me.Create_without_OK, "Use this option to get a quick overview")
        Me.Create_without_OK.UseVisualStyleBackColor = True
        '
        'spsuperseded_NOT_RUN
        '
        Me.spsuperseded_NOT_RUN.AutoSize = True
        Me.spsuperseded_NOT_RUN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spsuperseded_NOT_RUN.ForeColor = System.Drawing.Color.Red
        Me.spsuperseded_NOT_RUN.Location = New System.Drawing.Point(62, 90)
        Me.spsuperseded_NOT_RUN.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.spsuperseded_NOT_RUN.Name = "spsuperseded_NOT_RUN"
        Me.spsuperseded_NOT_RUN.Size = New System.Drawing.Size(229, 24)
        Me.spsuperseded_NOT_RUN.TabIndex = 9
        Me.spsuperseded_NOT_RUN.Text = "OLD Beta packages found"
        Me.ToolTip1.SetToolTip(Me.spsuperseded_NOT_RUN, "BETA packages are not removed")
        Me.spsuperseded_NOT_RUN.Visible = False
        '
        'Download_missing_updates
        '
        Me.Download_missing_updates.AutoSize = True
        Me.Download_missing_updates.Checked = True
        Me.Download_missing_updates.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Download_missing_updates.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Download_missing_updates.Location = New System.Drawing.Point(19, 414)
        Me.Download_missing_updates.Margin = New System.Windows.Forms.Padding(4)
        Me.Download_missing_updates.Name = "Download_missing_updates"
        Me.Download_missing_updates.Size = New System.Drawing.Size(152, 17)
        Me.Download_missing_updates.TabIndex = 30
        Me.Download_missing_updates.Text = "&Download missing updates"
        Me.ToolTip1.SetToolTip(Me.Download_missing_updates, "Only non superseded and BAD updates can be downloaded.")
        Me.Download_missing_updates.UseVisualStyleBackColor = True
        '
        'Working_Folder
        '
        Me.Working_Folder.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Working_Folder.HideSelection = False
        Me.Working_Folder.Location = New System.Drawing.Point(19, 240)
        Me.Working_Folder.Margin = New System.Windows.Forms.Padding(4)
        Me.Working_Folder.Name = "Working_Folder"
        Me.Working_Folder.Size = New System.Drawing.Size(323, 22)
        Me.Working_Folder.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.Working_Folder, "In this working folder the Updater does his work." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "In addition" & _
        " the commandlets are stored here.")
        Me.Working_Folder.WordWrap = False
        '
        'Repo_Folder
        '
        Me.Repo_Folder.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Repo_Folder.HideSelection = False
        Me.Repo_Folder.Location = New System.Drawing.Point(19, 194)
        Me.Repo_Folder.Margin = New System.Windows.Forms.Padding(4)
        Me.Repo_Folder.Name = "Repo_Folder"
        Me.Repo_Folder.Size = New System.Drawing.Size(323, 22)
        Me.Repo_Folder.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.Repo_Folder, "Here you point to the folder, where you store all your updates and hotfixes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "In " & _
        "addition the download will store the missing files here.")
        Me.Repo_Folder.WordWrap = False
        '
        'Browse_Repo_Folder
        '
        Me.Browse_Repo_Folder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Browse_Repo_Folder.ForeColor = System.Drawing.SystemColors.Control
        Me.Browse_Repo_Folder.Image = My.Resources.Open
        Me.Browse_Repo_Folder.Location = New System.Drawing.Point(346, 192)
        Me.Browse_Repo_Folder.Margin = New System.Windows.Forms.Padding(4)
        Me.Browse_Repo_Folder.Name = "Browse_Repo_Folder"
        Me.Browse_Repo_Folder.Size = New System.Drawing.Size(27, 27)
        Me.Browse_Repo_Folder.TabIndex = 25
        Me.Browse_Repo_Folder.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Browse_Repo_Folder, "Browse repository folder")
        Me.Browse_Repo_Folder.UseVisualStyleBackColor = True
        '
        'Browse_Working_Folder
        '
        Me.Browse_Working_Folder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Browse_Working_Folder.ForeColor = System.Drawing.SystemColors.Control
        Me.Browse_Working_Folder.Image = My.Resources.Open
        Me.Browse_Working_Folder.Location = New System.Drawing.Point(346, 238)
        Me.Browse_Working_Folder.Margin = New System.Windows.Forms.Padding(4)
        Me.Browse_Working_Folder.Name = "Browse_Working_Folder"
        Me.Browse_Working_Folder.Size = New System.Drawing.Size(27, 27)
        Me.Browse_Working_Folder.TabIndex = 27
        Me.Browse_Working_Folder.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Browse_Working_Folder, "Browse working folder")
        Me.Browse_Working_Folder.UseVisualStyleBackColor = True
        '
        'Repo_Folder_Check_Button
        '
        Me.Repo_Folder_Check_Button.AutoSize = True
        Me.Repo_Folder_Check_Button.FlatAppearance.BorderSize = 2
        Me.Repo_Folder_Check_Button.Location = New System.Drawing.Point(318, 163)
        Me.Repo_Folder_Check_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.Repo_Folder_Check_Button.Name = "Repo_Folder_Check_Button"
        Me.Repo_Folder_Check_Button.Size = New System.Drawing.Size(57, 27)
        Me.Repo_Folder_Check_Button.TabIndex = 45
        Me.Repo_Folder_Check_Button.Text = "Check"
        Me.Repo_Folder_Check_Button.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Repo_Folder_Check_Button, "Check or recheck the repository folder for missing files.")
        Me.Repo_Folder_Check_Button.UseVisualStyleBackColor = True
        '
        'CheckBox_Show_download_details
        '
        Me.CheckBox_Show_download_details.AutoSize = True
        Me.CheckBox_Show_download_details.Location = New System.Drawing.Point(220, 414)
        Me.CheckBox_Show_download_details.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_Show_download_details.Name = "CheckBox_Show_download_details"
        Me.CheckBox_Show_download_details.Size = New System.Drawing.Size(135, 17)
        Me.CheckBox_Show_download_details.TabIndex = 41
        Me.CheckBox_Show_download_details.Text = "&Show download details"
        Me.ToolTip1.SetToolTip(Me.CheckBox_Show_download_details, "Shows statistic for each currently downloaded file.")
        Me.CheckBox_Show_download_details.UseVisualStyleBackColor = True
        '
        'ShowOverview
        '
        Me.ShowOverview.AutoSize = True
        Me.ShowOverview.FlatAppearance.BorderSize = 2
        Me.ShowOverview.Location = New System.Drawing.Point(497, 517)
        Me.ShowOverview.Margin = New System.Windows.Forms.Padding(4)
        Me.ShowOverview.Name = "ShowOverview"
        Me.ShowOverview.Size = New System.Drawing.Size(106, 27)
        Me.ShowOverview.TabIndex = 36
        Me.ShowOverview.Text = "Show Overview"
        Me.ToolTip1.SetToolTip(Me.ShowOverview, "Shows the overview windows again.")
        Me.ShowOverview.UseVisualStyleBackColor = True
        '
        'Working_Folder_not_found
        '
        Me.Working_Folder_not_found.AutoSize = True
        Me.Working_Folder_not_found.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Working_Folder_not_found.ForeColor = System.Drawing.Color.Red
        Me.Working_Folder_not_found.Location = New System.Drawing.Point(188, 221)
        Me.Working_Folder_not_found.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Working_Folder_not_found.Name = "Working_Folder_not_found"
        Me.Working_Folder_not_found.Size = New System.Drawing.Size(127, 16)
        Me.Working_Folder_not_found.TabIndex = 40
        Me.Working_Folder_not_found.Text = "folder does not exist"
        Me.ToolTip1.SetToolTip(Me.Working_Folder_not_found, "You must create the working folder.")
        Me.Working_Folder_not_found.Visible = False
        '
        'Repo_Folder_not_found
        '
        Me.Repo_Folder_not_found.AutoSize = True
        Me.Repo_Folder_not_found.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Repo_Folder_not_found.ForeColor = System.Drawing.Color.Red
        Me.Repo_Folder_not_found.Location = New System.Drawing.Point(188, 174)
        Me.Repo_Folder_not_found.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Repo_Folder_not_found.Name = "Repo_Folder_not_found"
        Me.Repo_Folder_not_found.Size = New System.Drawing.Size(127, 16)
        Me.Repo_Folder_not_found.TabIndex = 38
        Me.Repo_Folder_not_found.Text = "folder does not exist"
        Me.ToolTip1.SetToolTip(Me.Repo_Folder_not_found, "You must create the repository folder.")
        Me.Repo_Folder_not_found.Visible = False
        '
        'Limit_to_75
        '
        Me.Limit_to_75.AutoSize = True
        Me.Limit_to_75.Checked = True
        Me.Limit_to_75.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Limit_to_75.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Limit_to_75.Location = New System.Drawing.Point(221, 344)
        Me.Limit_to_75.Margin = New System.Windows.Forms.Padding(4)
        Me.Limit_to_75.Name = "Limit_to_75"
        Me.Limit_to_75.Size = New System.Drawing.Size(59, 17)
        Me.Limit_to_75.TabIndex = 29
        Me.Limit_to_75.Text = "Limit to"
        Me.ToolTip1.SetToolTip(Me.Limit_to_75, "Adding a large number of packages (>75) may slow down the update process." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To avo" & _
        "id this you can limit the number of updates.")
        Me.Limit_to_75.UseVisualStyleBackColor = True
        '
        'Num_of_acitve_thread_text
        '
        Me.Num_of_acitve_thread_text.AutoSize = True
        Me.Num_of_acitve_thread_text.Location = New System.Drawing.Point(137, 452)
        Me.Num_of_acitve_thread_text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Num_of_acitve_thread_text.Name = "Num_of_acitve_thread_text"
        Me.Num_of_acitve_thread_text.Size = New System.Drawing.Size(27, 13)
        Me.Num_of_acitve_thread_text.TabIndex = 47
        Me.Num_of_acitve_thread_text.Text = "N/A"
        Me.ToolTip1.SetToolTip(Me.Num_of_acitve_thread_text, "the current number of downloads")
        '
        'Start_Stop_Download
        '
        Me.Start_Stop_Download.AutoSize = True
        Me.Start_Stop_Download.BackColor = System.Drawing.SystemColors.Control
        Me.Start_Stop_Download.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Start_Stop_Download.ForeColor = System.Drawing.Color.Green
        Me.Start_Stop_Download.Location = New System.Drawing.Point(220, 497)
        Me.Start_Stop_Download.Margin = New System.Windows.Forms.Padding(4)
        Me.Start_Stop_Download.Name = "Start_Stop_Download"
        Me.Start_Stop_Download.Size = New System.Drawing.Size(90, 27)
        Me.Start_Stop_Download.TabIndex = 48
        Me.Start_Stop_Download.Text = "Download"
        Me.ToolTip1.SetToolTip(Me.Start_Stop_Download, "Starts the download of missing updates.")
        Me.Start_Stop_Download.UseVisualStyleBackColor = False
        '
        'Max_threads_text
        '
        Me.Max_threads_text.AutoSize = True
        Me.Max_threads_text.Location = New System.Drawing.Point(252, 455)
        Me.Max_threads_text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Max_threads_text.Name = "Max_threads_text"
        Me.Max_threads_text.Size = New System.Drawing.Size(65, 13)
        Me.Max_threads_text.TabIndex = 50
        Me.Max_threads_text.Text = "Max threads"
        Me.ToolTip1.SetToolTip(Me.Max_threads_text, "Here you select the maximum number of simultaneous downloads.")
        '
        'ETA_time
        '
        Me.ETA_time.AutoSize = True
        Me.ETA_time.Location = New System.Drawing.Point(137, 496)
        Me.ETA_time.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ETA_time.Name = "ETA_time"
        Me.ETA_time.Size = New System.Drawing.Size(27, 13)
        Me.ETA_time.TabIndex = 53
        Me.ETA_time.Text = "N/A"
        Me.ToolTip1.SetToolTip(Me.ETA_time, "The maximum time it will take for all currently running downloads to finish." & _
        Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Note: downloads in the" & _
        " queue are not included." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Check_for_KB5014025
        '
        Me.Check_for_KB5014025.AutoSize = True
        Me.Check_for_KB5014025.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_for_KB5014025.Location = New System.Drawing.Point(41, 371)
        Me.Check_for_KB5014025.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_KB5014025.Name = "Check_for_KB5014025"
        Me.Check_for_KB5014025.Size = New System.Drawing.Size(167, 20)
        Me.Check_for_KB5014025.TabIndex = 94
        Me.Check_for_KB5014025.Text = "ADD 5014025 exclusive"
        Me.ToolTip1.SetToolTip(Me.Check_for_KB5014025, "5014025 must be installed exclusively")
        Me.Check_for_KB5014025.UseVisualStyleBackColor = True
        '
        'ignore_ppu_Remover
        '
        Me.ignore_ppu_Remover.AutoSize = True
        Me.ignore_ppu_Remover.Location = New System.Drawing.Point(135, 277)
        Me.ignore_ppu_Remover.Margin = New System.Windows.Forms.Padding(4)
        Me.ignore_ppu_Remover.Name = "ignore_ppu_Remover"
        Me.ignore_ppu_Remover.Size = New System.Drawing.Size(207, 17)
        Me.ignore_ppu_Remover.TabIndex = 98
        Me.ignore_ppu_Remover.Text = "don't try to remove possible permanent"
        Me.ToolTip1.SetToolTip(Me.ignore_ppu_Remover, resources.GetString("ignore_ppu_Remover.ToolTip"))
        Me.ignore_ppu_Remover.UseVisualStyleBackColor = True
        '
        'do_not_copy_pending_updates
        '
        Me.do_not_copy_pending_updates.AutoSize = True
        Me.do_not_copy_pending_updates.Location = New System.Drawing.Point(135, 319)
        Me.do_not_copy_pending_updates.Margin = New System.Windows.Forms.Padding(4)
        Me.do_not_copy_pending_updates.Name = "do_not_copy_pending_updates"
        Me.do_not_copy_pending_updates.Size = New System.Drawing.Size(126, 17)
        Me.do_not_copy_pending_updates.TabIndex = 99
        Me.do_not_copy_pending_updates.Text = "don't copy ""pending"""
        Me.ToolTip1.SetToolTip(Me.do_not_copy_pending_updates, "Updates that cause ""installation pending"" will not be copied.")
        Me.do_not_copy_pending_updates.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Green
        Me.Button1.Location = New System.Drawing.Point(318, 517)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 27)
        Me.Button1.TabIndex = 100
        Me.Button1.Text = "Donate"
        Me.ToolTip1.SetToolTip(Me.Button1, "Support the project.")
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Working_Folder_Label
        '
        Me.Working_Folder_Label.AutoSize = True
        Me.Working_Folder_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Working_Folder_Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Working_Folder_Label.Location = New System.Drawing.Point(16, 220)
        Me.Working_Folder_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Working_Folder_Label.Name = "Working_Folder_Label"
        Me.Working_Folder_Label.Size = New System.Drawing.Size(154, 16)
        Me.Working_Folder_Label.TabIndex = 39
        Me.Working_Folder_Label.Text = "Working folder      /up-dir:"
        '
        'DataLines
        '
        Me.DataLines.AutoSize = True
        Me.DataLines.BackColor = System.Drawing.SystemColors.Control
        Me.DataLines.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataLines.ForeColor = System.Drawing.Color.Blue
        Me.DataLines.Location = New System.Drawing.Point(544, 65)
        Me.DataLines.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DataLines.Name = "DataLines"
        Me.DataLines.Size = New System.Drawing.Size(88, 16)
        Me.DataLines.TabIndex = 12
        Me.DataLines.Text = "PackagesIn"
        '
        'Packs_in_text
        '
        Me.Packs_in_text.AutoSize = True
        Me.Packs_in_text.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Packs_in_text.Location = New System.Drawing.Point(404, 65)
        Me.Packs_in_text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Packs_in_text.Name = "Packs_in_text"
        Me.Packs_in_text.Size = New System.Drawing.Size(139, 16)
        Me.Packs_in_text.TabIndex = 11
        Me.Packs_in_text.Text = "current packages :"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.BRITENIX_State, Me.Count})
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(407, 185)
        Me.ListView1.Margin = New System.Windows.Forms.Padding(4)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(228, 200)
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView1.TabIndex = 31
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'BRITENIX_State
        '
        Me.BRITENIX_State.Text = "BRITENIX-State"
        Me.BRITENIX_State.Width = 132
        '
        'Count
        '
        Me.Count.Text = "Count"
        Me.Count.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Count.Width = 42
        '
        'Create_Outputfile_Notepad
        '
        Me.Create_Outputfile_Notepad.AutoSize = True
        Me.Create_Outputfile_Notepad.Enabled = False
        Me.Create_Outputfile_Notepad.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Create_Outputfile_Notepad.Location = New System.Drawing.Point(407, 441)
        Me.Create_Outputfile_Notepad.Margin = New System.Windows.Forms.Padding(4)
        Me.Create_Outputfile_Notepad.Name = "Create_Outputfile_Notepad"
        Me.Create_Outputfile_Notepad.Size = New System.Drawing.Size(165, 17)
        Me.Create_Outputfile_Notepad.TabIndex = 33
        Me.Create_Outputfile_Notepad.Text = "Create output file for &Notepad"
        Me.Create_Outputfile_Notepad.UseVisualStyleBackColor = True
        '
        'Create_Outputfile_Excel
        '
        Me.Create_Outputfile_Excel.AutoSize = True
        Me.Create_Outputfile_Excel.Checked = True
        Me.Create_Outputfile_Excel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Create_Outputfile_Excel.Enabled = False
        Me.Create_Outputfile_Excel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Create_Outputfile_Excel.Location = New System.Drawing.Point(407, 414)
        Me.Create_Outputfile_Excel.Margin = New System.Windows.Forms.Padding(4)
        Me.Create_Outputfile_Excel.Name = "Create_Outputfile_Excel"
        Me.Create_Outputfile_Excel.Size = New System.Drawing.Size(150, 17)
        Me.Create_Outputfile_Excel.TabIndex = 32
        Me.Create_Outputfile_Excel.Text = "Create output file for &Excel"
        Me.Create_Outputfile_Excel.UseVisualStyleBackColor = True
        '
        'Program_to_Open_with_Icon
        '
        Me.Program_to_Open_with_Icon.Image = My.Resources.Notepad
        Me.Program_to_Open_with_Icon.Location = New System.Drawing.Point(634, 488)
        Me.Program_to_Open_with_Icon.Margin = New System.Windows.Forms.Padding(0)
        Me.Program_to_Open_with_Icon.Name = "Program_to_Open_with_Icon"
        Me.Program_to_Open_with_Icon.Size = New System.Drawing.Size(36, 36)
        Me.Program_to_Open_with_Icon.TabIndex = 19
        '
        'OpenFile
        '
        Me.OpenFile.AutoSize = True
        Me.OpenFile.Checked = True
        Me.OpenFile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OpenFile.Enabled = False
        Me.OpenFile.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OpenFile.Location = New System.Drawing.Point(407, 494)
        Me.OpenFile.Margin = New System.Windows.Forms.Padding(4)
        Me.OpenFile.Name = "OpenFile"
        Me.OpenFile.Size = New System.Drawing.Size(155, 17)
        Me.OpenFile.TabIndex = 35
        Me.OpenFile.Text = "&Open  output file with Excel"
        Me.OpenFile.UseVisualStyleBackColor = True
        '
        'Disable_Options_Msg
        '
        Me.Disable_Options_Msg.AutoSize = True
        Me.Disable_Options_Msg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Disable_Options_Msg.ForeColor = System.Drawing.Color.Red
        Me.Disable_Options_Msg.Location = New System.Drawing.Point(62, 114)
        Me.Disable_Options_Msg.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Disable_Options_Msg.Name = "Disable_Options_Msg"
        Me.Disable_Options_Msg.Size = New System.Drawing.Size(261, 18)
        Me.Disable_Options_Msg.TabIndex = 10
        Me.Disable_Options_Msg.Text = "Some options are disabled due to beta"
        Me.Disable_Options_Msg.Visible = False
        '
        'Repo_Folder_Text
        '
        Me.Repo_Folder_Text.AutoSize = True
        Me.Repo_Folder_Text.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Repo_Folder_Text.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Repo_Folder_Text.Location = New System.Drawing.Point(16, 174)
        Me.Repo_Folder_Text.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Repo_Folder_Text.Name = "Repo_Folder_Text"
        Me.Repo_Folder_Text.Size = New System.Drawing.Size(174, 16)
        Me.Repo_Folder_Text.TabIndex = 37
        Me.Repo_Folder_Text.Text = "Repository folder   /repo-dir:"
        '
        'MaxNumberofUpdates
        '
        Me.MaxNumberofUpdates.Location = New System.Drawing.Point(296, 342)
        Me.MaxNumberofUpdates.Margin = New System.Windows.Forms.Padding(4)
        Me.MaxNumberofUpdates.Maximum = New Decimal(New Integer() {125, 0, 0, 0})
        Me.MaxNumberofUpdates.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.MaxNumberofUpdates.Name = "MaxNumberofUpdates"
        Me.MaxNumberofUpdates.Size = New System.Drawing.Size(48, 20)
        Me.MaxNumberofUpdates.TabIndex = 44
        Me.MaxNumberofUpdates.Value = New Decimal(New Integer() {75, 0, 0, 0})
        '
        'limit_text
        '
        Me.limit_text.AutoSize = True
        Me.limit_text.Location = New System.Drawing.Point(353, 346)
        Me.limit_text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.limit_text.Name = "limit_text"
        Me.limit_text.Size = New System.Drawing.Size(25, 13)
        Me.limit_text.TabIndex = 46
        Me.limit_text.Text = "files"
        '
        'UpDownBox_MaxNumberofThreads
        '
        Me.UpDownBox_MaxNumberofThreads.Location = New System.Drawing.Point(336, 451)
        Me.UpDownBox_MaxNumberofThreads.Margin = New System.Windows.Forms.Padding(4)
        Me.UpDownBox_MaxNumberofThreads.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.UpDownBox_MaxNumberofThreads.Name = "UpDownBox_MaxNumberofThreads"
        Me.UpDownBox_MaxNumberofThreads.Size = New System.Drawing.Size(38, 20)
        Me.UpDownBox_MaxNumberofThreads.TabIndex = 43
        Me.UpDownBox_MaxNumberofThreads.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Timer1
        '
        '
        'Download_Rate
        '
        Me.Download_Rate.AutoSize = True
        Me.Download_Rate.Location = New System.Drawing.Point(137, 475)
        Me.Download_Rate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Download_Rate.Name = "Download_Rate"
        Me.Download_Rate.Size = New System.Drawing.Size(27, 13)
        Me.Download_Rate.TabIndex = 49
        Me.Download_Rate.Text = "N/A"
        '
        'Download_rate_text
        '
        Me.Download_rate_text.AutoSize = True
        Me.Download_rate_text.Location = New System.Drawing.Point(36, 475)
        Me.Download_rate_text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Download_rate_text.Name = "Download_rate_text"
        Me.Download_rate_text.Size = New System.Drawing.Size(82, 13)
        Me.Download_rate_text.TabIndex = 51
        Me.Download_rate_text.Text = "Download rate :"
        '
        'max_eta_text
        '
        Me.max_eta_text.AutoSize = True
        Me.max_eta_text.Location = New System.Drawing.Point(36, 496)
        Me.max_eta_text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.max_eta_text.Name = "max_eta_text"
        Me.max_eta_text.Size = New System.Drawing.Size(88, 13)
        Me.max_eta_text.TabIndex = 52
        Me.max_eta_text.Text = "max eta threads :"
        '
        'Threads_text
        '
        Me.Threads_text.AutoSize = True
        Me.Threads_text.Location = New System.Drawing.Point(36, 452)
        Me.Threads_text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Threads_text.Name = "Threads_text"
        Me.Threads_text.Size = New System.Drawing.Size(52, 13)
        Me.Threads_text.TabIndex = 54
        Me.Threads_text.Text = "Threads :"
        '
        'KB5014025_TEXT
        '
        Me.KB5014025_TEXT.AutoSize = True
        Me.KB5014025_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.KB5014025_TEXT.Location = New System.Drawing.Point(211, 375)
        Me.KB5014025_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.KB5014025_TEXT.Name = "KB5014025_TEXT"
        Me.KB5014025_TEXT.Size = New System.Drawing.Size(63, 13)
        Me.KB5014025_TEXT.TabIndex = 95
        Me.KB5014025_TEXT.Text = "not installed"
        '
        'Download_missing_updates_error
        '
        Me.Download_missing_updates_error.AutoSize = True
        Me.Download_missing_updates_error.ForeColor = System.Drawing.Color.Red
        Me.Download_missing_updates_error.Location = New System.Drawing.Point(207, 417)
        Me.Download_missing_updates_error.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Download_missing_updates_error.Name = "Download_missing_updates_error"
        Me.Download_missing_updates_error.Size = New System.Drawing.Size(109, 26)
        Me.Download_missing_updates_error.TabIndex = 96
        Me.Download_missing_updates_error.Text = "create repo folder " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to enable downloader"
        Me.Download_missing_updates_error.Visible = False
        '
        'Create_Copier_error
        '
        Me.Create_Copier_error.AutoSize = True
        Me.Create_Copier_error.ForeColor = System.Drawing.Color.Red
        Me.Create_Copier_error.Location = New System.Drawing.Point(132, 316)
        Me.Create_Copier_error.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Create_Copier_error.Name = "Create_Copier_error"
        Me.Create_Copier_error.Size = New System.Drawing.Size(140, 26)
        Me.Create_Copier_error.TabIndex = 97
        Me.Create_Copier_error.Text = "create repo and work folder " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to enable copier"
        Me.Create_Copier_error.Visible = False
        '
        'Get_Output_Options
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(110.0!, 110.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CancelButton = Me.CANCEL_Button
        Me.ClientSize = New System.Drawing.Size(680, 645)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.do_not_copy_pending_updates)
        Me.Controls.Add(Me.ignore_ppu_Remover)
        Me.Controls.Add(Me.KB5014025_TEXT)
        Me.Controls.Add(Me.Check_for_KB5014025)
        Me.Controls.Add(Me.Threads_text)
        Me.Controls.Add(Me.ETA_time)
        Me.Controls.Add(Me.max_eta_text)
        Me.Controls.Add(Me.Download_rate_text)
        Me.Controls.Add(Me.Max_threads_text)
        Me.Controls.Add(Me.Download_Rate)
        Me.Controls.Add(Me.Start_Stop_Download)
        Me.Controls.Add(Me.Num_of_acitve_thread_text)
        Me.Controls.Add(Me.limit_text)
        Me.Controls.Add(Me.Repo_Folder_Check_Button)
        Me.Controls.Add(Me.MaxNumberofUpdates)
        Me.Controls.Add(Me.UpDownBox_MaxNumberofThreads)
        Me.Controls.Add(Me.Download_missing_updates)
        Me.Controls.Add(Me.Limit_to_75)
        Me.Controls.Add(Me.Repo_Folder_not_found)
        Me.Controls.Add(Me.Working_Folder_not_found)
        Me.Controls.Add(Me.Browse_Working_Folder)
        Me.Controls.Add(Me.Working_Folder_Label)
        Me.Controls.Add(Me.Repo_Folder_Text)
        Me.Controls.Add(Me.Browse_Repo_Folder)
        Me.Controls.Add(Me.Repo_Folder)
        Me.Controls.Add(Me.Working_Folder)
        Me.Controls.Add(Me.Disable_Options_Msg)
        Me.Controls.Add(Me.spsuperseded_NOT_RUN)
        Me.Controls.Add(Me.ShowOverview)
        Me.Controls.Add(Me.Create_without_OK)
        Me.Controls.Add(Me.Create_Outputfile_Notepad)
        Me.Controls.Add(Me.Create_Outputfile_Excel)
        Me.Controls.Add(Me.Program_to_Open_with_Icon)
        Me.Controls.Add(Me.OpenFile)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.DataLines)
        Me.Controls.Add(Me.Packs_in_text)
        Me.Controls.Add(Me.CheckBox_Show_download_details)
        Me.Controls.Add(Me.UpdateListVersion)
        Me.Controls.Add(Me.num_to_Remove)
        Me.Controls.Add(Me.Removed_Text)
        Me.Controls.Add(Me.Create_Remover)
        Me.Controls.Add(Me.DataLinesOut)
        Me.Controls.Add(Me.num_to_Add)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.FoundationIn)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Outputfilename)
        Me.Controls.Add(Me.Create_Updater)
        Me.Controls.Add(Me.Create_copier)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.Filiale)
        Me.Controls.Add(Me.Testlauf)
        Me.Controls.Add(Me.Action_Text)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Update_Link)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Output_Text)
        Me.Controls.Add(Me.Download_missing_updates_error)
        Me.Controls.Add(Me.Create_Copier_error)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(105, 102)
        Me.Name = "Get_Output_Options"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Output Options"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxNumberofUpdates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDownBox_MaxNumberofThreads, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents CANCEL_Button As System.Windows.Forms.Button
    Friend WithEvents Update_Link As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Action_Text As System.Windows.Forms.Label
    Friend WithEvents Testlauf As System.Windows.Forms.Label
    Friend WithEvents Filiale As System.Windows.Forms.Label
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Create_copier As System.Windows.Forms.CheckBox
    Friend WithEvents Create_Updater As System.Windows.Forms.CheckBox
    Friend WithEvents Outputfilename As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FoundationIn As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents num_to_Add As System.Windows.Forms.Label
    Friend WithEvents DataLinesOut As System.Windows.Forms.Label
    Friend WithEvents Output_Text As System.Windows.Forms.Label
    Friend WithEvents Create_Remover As System.Windows.Forms.CheckBox
    Friend WithEvents num_to_Remove As System.Windows.Forms.Label
    Friend WithEvents Removed_Text As System.Windows.Forms.Label
    Friend WithEvents UpdateListVersion As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DataLines As System.Windows.Forms.Label
    Friend WithEvents Packs_in_text As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents BRITENIX_State As System.Windows.Forms.ColumnHeader
    Friend WithEvents Count As System.Windows.Forms.ColumnHeader
    Friend WithEvents Create_without_OK As System.Windows.Forms.CheckBox
    Friend WithEvents Create_Outputfile_Notepad As System.Windows.Forms.CheckBox
    Friend WithEvents Create_Outputfile_Excel As System.Windows.Forms.CheckBox
    Friend WithEvents Program_to_Open_with_Icon As System.Windows.Forms.Label
    Friend WithEvents OpenFile As System.Windows.Forms.CheckBox
    Friend WithEvents ShowOverview As System.Windows.Forms.Button
    Friend WithEvents spsuperseded_NOT_RUN As System.Windows.Forms.Label
    Friend WithEvents Disable_Options_Msg As System.Windows.Forms.Label
    Friend WithEvents Working_Folder As System.Windows.Forms.TextBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Repo_Folder As System.Windows.Forms.TextBox
    Friend WithEvents Browse_Repo_Folder As System.Windows.Forms.Button
    Friend WithEvents Repo_Folder_Text As System.Windows.Forms.Label
    Friend WithEvents Working_Folder_Label As System.Windows.Forms.Label
    Friend WithEvents Browse_Working_Folder As System.Windows.Forms.Button
    Friend WithEvents Working_Folder_not_found As System.Windows.Forms.Label
    Friend WithEvents Repo_Folder_not_found As System.Windows.Forms.Label
    Friend WithEvents Limit_to_75 As System.Windows.Forms.CheckBox
    Friend WithEvents Download_missing_updates As System.Windows.Forms.CheckBox
    Friend WithEvents MaxNumberofUpdates As System.Windows.Forms.NumericUpDown
    Friend WithEvents Repo_Folder_Check_Button As System.Windows.Forms.Button
    Friend WithEvents limit_text As System.Windows.Forms.Label
    Friend WithEvents UpDownBox_MaxNumberofThreads As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_of_acitve_thread_text As System.Windows.Forms.Label
    Friend WithEvents Start_Stop_Download As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Download_Rate As System.Windows.Forms.Label
    Friend WithEvents CheckBox_Show_download_details As System.Windows.Forms.CheckBox
    Friend WithEvents Max_threads_text As System.Windows.Forms.Label
    Friend WithEvents Download_rate_text As System.Windows.Forms.Label
    Friend WithEvents max_eta_text As System.Windows.Forms.Label
    Friend WithEvents ETA_time As System.Windows.Forms.Label
    Friend WithEvents Threads_text As System.Windows.Forms.Label
    Friend WithEvents KB5014025_TEXT As System.Windows.Forms.Label
    Friend WithEvents Check_for_KB5014025 As System.Windows.Forms.CheckBox
    Friend WithEvents Download_missing_updates_error As System.Windows.Forms.Label
    Friend WithEvents Create_Copier_error As System.Windows.Forms.Label
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents ignore_ppu_Remover As System.Windows.Forms.CheckBox
    Friend WithEvents do_not_copy_pending_updates As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
