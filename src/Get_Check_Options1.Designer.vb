<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Get_Check_Options1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Get_Check_Options1))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.CANCEL_Button = New System.Windows.Forms.Button()
        Me.Update_Link = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Action_Text = New System.Windows.Forms.Label()
        Me.Testlauf = New System.Windows.Forms.Label()
        Me.Filiale = New System.Windows.Forms.Label()
        Me.Outputfilename = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FoundationIn = New System.Windows.Forms.Label()
        Me.FoundationRef = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DataLines = New System.Windows.Forms.Label()
        Me.DataLinesRef = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MissingPackages = New System.Windows.Forms.Label()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Check_for_IE11 = New System.Windows.Forms.CheckBox()
        Me.Do_not_ignore_any = New System.Windows.Forms.CheckBox()
        Me.Num_of_Bad_Found = New System.Windows.Forms.Label()
        Me.Check_for_RSAT = New System.Windows.Forms.CheckBox()
        Me.Check_for_VPC = New System.Windows.Forms.CheckBox()
        Me.spsuperseded_NOT_RUN = New System.Windows.Forms.Label()
        Me.Check_for_CameraCodec = New System.Windows.Forms.CheckBox()
        Me.ADD_LP = New System.Windows.Forms.ListBox()
        Me.Check_Ignore_Hotfix = New System.Windows.Forms.CheckBox()
        Me.WUC_TEXT = New System.Windows.Forms.Label()
        Me.Check_for_IE12 = New System.Windows.Forms.CheckBox()
        Me.Check_for_HybridCloud = New System.Windows.Forms.CheckBox()
        Me.Check_for_MediaPackServer = New System.Windows.Forms.CheckBox()
        Me.Check_for_ServerBPA = New System.Windows.Forms.CheckBox()
        Me.Check_for_ServerAddition = New System.Windows.Forms.CheckBox()
        Me.Check_for_WIF = New System.Windows.Forms.CheckBox()
        Me.Check_for_ADLDS = New System.Windows.Forms.CheckBox()
        Me.UpdateListVersion = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.IE11_TEXT = New System.Windows.Forms.Label()
        Me.RSAT_TEXT = New System.Windows.Forms.Label()
        Me.ADLDS_TEXT = New System.Windows.Forms.Label()
        Me.WIF_TEXT = New System.Windows.Forms.Label()
        Me.VPC_TEXT = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Check_for_WUC = New System.Windows.Forms.CheckBox()
        Me.Other_Addition_TEXT = New System.Windows.Forms.Label()
        Me.Check_for_Other_Addition = New System.Windows.Forms.CheckBox()
        Me.Check_for_WinHelp = New System.Windows.Forms.CheckBox()
        Me.Check_for_LockDownManager = New System.Windows.Forms.CheckBox()
        Me.Check_for_SystemReadiness = New System.Windows.Forms.CheckBox()
        Me.Check_for_EssConnector = New System.Windows.Forms.CheckBox()
        Me.Check_for_NTBackup = New System.Windows.Forms.CheckBox()
        Me.Check_for_BrowserChoice = New System.Windows.Forms.CheckBox()
        Me.Check_for_WinMan = New System.Windows.Forms.CheckBox()
        Me.Check_for_GetWindowsX = New System.Windows.Forms.CheckBox()
        Me.Check_for_WindowsActivation = New System.Windows.Forms.CheckBox()
        Me.SystemReadiness_TEXT = New System.Windows.Forms.Label()
        Me.WinMan_TEXT = New System.Windows.Forms.Label()
        Me.WinHelp_TEXT = New System.Windows.Forms.Label()
        Me.LockDownManager_TEXT = New System.Windows.Forms.Label()
        Me.EssConnector_TEXT = New System.Windows.Forms.Label()
        Me.NTBackup_TEXT = New System.Windows.Forms.Label()
        Me.BrowserChoice_TEXT = New System.Windows.Forms.Label()
        Me.WindowsActivation_TEXT = New System.Windows.Forms.Label()
        Me.GetWindowsX_TEXT = New System.Windows.Forms.Label()
        Me.HybridCloud_TEXT = New System.Windows.Forms.Label()
        Me.MediaPackServer_TEXT = New System.Windows.Forms.Label()
        Me.ServerBPA_TEXT = New System.Windows.Forms.Label()
        Me.ServerAddition_TEXT = New System.Windows.Forms.Label()
        Me.IE12_TEXT = New System.Windows.Forms.Label()
        Me.CameraCodec_TEXT = New System.Windows.Forms.Label()
        Me.Check_for_Telemetry = New System.Windows.Forms.CheckBox()
        Me.Telemetry_TEXT = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ReAdd_LP_Updates = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(169, 35)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.AutoSize = True
        Me.OK_Button.Location = New System.Drawing.Point(4, 4)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(76, 26)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Continue"
        '
        'CANCEL_Button
        '
        Me.CANCEL_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CANCEL_Button.AutoSize = True
        Me.CANCEL_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CANCEL_Button.Location = New System.Drawing.Point(88, 4)
        Me.CANCEL_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.CANCEL_Button.Name = "CANCEL_Button"
        Me.CANCEL_Button.Size = New System.Drawing.Size(76, 26)
        Me.CANCEL_Button.TabIndex = 1
        Me.CANCEL_Button.Text = "Exit"
        '
        'Update_Link
        '
        Me.Update_Link.AutoSize = True
        Me.Update_Link.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update_Link.Location = New System.Drawing.Point(16, 604)
        Me.Update_Link.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Update_Link.Name = "Update_Link"
        Me.Update_Link.Size = New System.Drawing.Size(161, 20)
        Me.Update_Link.TabIndex = 1
        Me.Update_Link.TabStop = True
        Me.Update_Link.Text = MainProgram.Version_Check_text
        Me.Update_Link.Cursor = Cursors.Hand
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 171)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 18)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Select Additions"
        '
        'Action_Text
        '
        Me.Action_Text.AutoSize = True
        Me.Action_Text.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Action_Text.Location = New System.Drawing.Point(16, 522)
        Me.Action_Text.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Action_Text.Name = "Action_Text"
        Me.Action_Text.Size = New System.Drawing.Size(186, 18)
        Me.Action_Text.TabIndex = 3
        Me.Action_Text.Text = "Creating BRITENIX-Outputfile:"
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
        Me.Testlauf.Text = "Select Check Options 1"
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
        'Outputfilename
        '
        Me.Outputfilename.AutoSize = True
        Me.Outputfilename.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Outputfilename.ForeColor = System.Drawing.Color.Blue
        Me.Outputfilename.Location = New System.Drawing.Point(90, 543)
        Me.Outputfilename.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Outputfilename.Name = "Outputfilename"
        Me.Outputfilename.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Outputfilename.Size = New System.Drawing.Size(112, 17)
        Me.Outputfilename.TabIndex = 13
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
        Me.ProgressBar1.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 65)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(216, 16)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Foundation Type of InputFile :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 90)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(228, 16)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Foundation Type of Reference :"
        '
        'FoundationIn
        '
        Me.FoundationIn.AutoSize = True
        Me.FoundationIn.BackColor = System.Drawing.SystemColors.Control
        Me.FoundationIn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FoundationIn.ForeColor = System.Drawing.Color.Blue
        Me.FoundationIn.Location = New System.Drawing.Point(241, 65)
        Me.FoundationIn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FoundationIn.Name = "FoundationIn"
        Me.FoundationIn.Size = New System.Drawing.Size(101, 16)
        Me.FoundationIn.TabIndex = 17
        Me.FoundationIn.Text = "FoundationIn"
        '
        'FoundationRef
        '
        Me.FoundationRef.AutoSize = True
        Me.FoundationRef.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FoundationRef.ForeColor = System.Drawing.Color.Blue
        Me.FoundationRef.Location = New System.Drawing.Point(241, 90)
        Me.FoundationRef.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FoundationRef.Name = "FoundationRef"
        Me.FoundationRef.Size = New System.Drawing.Size(112, 16)
        Me.FoundationRef.TabIndex = 18
        Me.FoundationRef.Text = "FoundationRef"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(404, 65)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 16)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Packages found :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(404, 90)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 16)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Packages found :"
        '
        'DataLines
        '
        Me.DataLines.AutoSize = True
        Me.DataLines.BackColor = System.Drawing.SystemColors.Control
        Me.DataLines.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataLines.ForeColor = System.Drawing.Color.Blue
        Me.DataLines.Location = New System.Drawing.Point(542, 65)
        Me.DataLines.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DataLines.Name = "DataLines"
        Me.DataLines.Size = New System.Drawing.Size(73, 16)
        Me.DataLines.TabIndex = 21
        Me.DataLines.Text = "Datalines"
        '
        'DataLinesRef
        '
        Me.DataLinesRef.AutoSize = True
        Me.DataLinesRef.BackColor = System.Drawing.SystemColors.Control
        Me.DataLinesRef.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataLinesRef.ForeColor = System.Drawing.Color.Blue
        Me.DataLinesRef.Location = New System.Drawing.Point(542, 90)
        Me.DataLinesRef.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DataLinesRef.Name = "DataLinesRef"
        Me.DataLinesRef.Size = New System.Drawing.Size(97, 16)
        Me.DataLinesRef.TabIndex = 22
        Me.DataLinesRef.Text = "DatalinesRef"
        Me.ToolTip1.SetToolTip(Me.DataLinesRef, "Packages in Reference + Extra Packages - ignored Packages")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(404, 119)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 16)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Missing :"
        Me.Label8.Visible = False
        '
        'MissingPackages
        '
        Me.MissingPackages.AutoSize = True
        Me.MissingPackages.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MissingPackages.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MissingPackages.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissingPackages.ForeColor = System.Drawing.Color.Blue
        Me.MissingPackages.Location = New System.Drawing.Point(546, 117)
        Me.MissingPackages.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MissingPackages.Name = "MissingPackages"
        Me.MissingPackages.Size = New System.Drawing.Size(79, 23)
        Me.MissingPackages.TabIndex = 24
        Me.MissingPackages.Text = "Missing"
        Me.MissingPackages.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MissingPackages.Visible = False
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = My.Resources.Resources.Jallevel_Update_Checker1
        Me.LogoPictureBox.Location = New System.Drawing.Point(16, 8)
        Me.LogoPictureBox.Margin = New System.Windows.Forms.Padding(2)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(159, 51)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPictureBox.TabIndex = 6
        Me.LogoPictureBox.TabStop = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 250
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ShowAlways = True
        Me.ToolTip1.StripAmpersands = True
        '
        'Check_for_IE11
        '
        Me.Check_for_IE11.AutoSize = True
        Me.Check_for_IE11.Enabled = False
        Me.Check_for_IE11.Location = New System.Drawing.Point(36, 197)
        Me.Check_for_IE11.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_IE11.Name = "Check_for_IE11"
        Me.Check_for_IE11.Size = New System.Drawing.Size(48, 17)
        Me.Check_for_IE11.TabIndex = 35
        Me.Check_for_IE11.Text = "IE11"
        Me.ToolTip1.SetToolTip(Me.Check_for_IE11, "IE12 not found. You cannot uncheck this.")
        Me.Check_for_IE11.UseVisualStyleBackColor = True
        '
        'Do_not_ignore_any
        '
        Me.Do_not_ignore_any.AutoSize = True
        Me.Do_not_ignore_any.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Do_not_ignore_any.Location = New System.Drawing.Point(158, 171)
        Me.Do_not_ignore_any.Margin = New System.Windows.Forms.Padding(4)
        Me.Do_not_ignore_any.Name = "Do_not_ignore_any"
        Me.Do_not_ignore_any.Size = New System.Drawing.Size(283, 20)
        Me.Do_not_ignore_any.TabIndex = 37
        Me.Do_not_ignore_any.Text = "Don't &ignore any packages of the reference"
        Me.ToolTip1.SetToolTip(Me.Do_not_ignore_any, "BRITENIX normally ignores some packages of the reference with low relevance." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This option should only be checked for special" & _
        " pur" & _
        "poses.")
        Me.Do_not_ignore_any.UseVisualStyleBackColor = True
        '
        'Num_of_Bad_Found
        '
        Me.Num_of_Bad_Found.AutoSize = True
        Me.Num_of_Bad_Found.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Num_of_Bad_Found.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Num_of_Bad_Found.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Num_of_Bad_Found.ForeColor = System.Drawing.Color.Red
        Me.Num_of_Bad_Found.Location = New System.Drawing.Point(546, 149)
        Me.Num_of_Bad_Found.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Num_of_Bad_Found.Name = "Num_of_Bad_Found"
        Me.Num_of_Bad_Found.Size = New System.Drawing.Size(2, 23)
        Me.Num_of_Bad_Found.TabIndex = 41
        Me.Num_of_Bad_Found.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Num_of_Bad_Found, "Number of BAD packages found." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BRITENIX is in a" & _
        " BAD-repair mode." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Most of t" & _
        "he features are disabled." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.Num_of_Bad_Found.Visible = False
        '
        'Check_for_RSAT
        '
        Me.Check_for_RSAT.AutoSize = True
        Me.Check_for_RSAT.Location = New System.Drawing.Point(36, 243)
        Me.Check_for_RSAT.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_RSAT.Name = "Check_for_RSAT"
        Me.Check_for_RSAT.Size = New System.Drawing.Size(55, 17)
        Me.Check_for_RSAT.TabIndex = 34
        Me.Check_for_RSAT.Text = "&RSAT"
        Me.ToolTip1.SetToolTip(Me.Check_for_RSAT, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.Check_for_RSAT.UseVisualStyleBackColor = True
        '
        'Check_for_VPC
        '
        Me.Check_for_VPC.AutoSize = True
        Me.Check_for_VPC.Enabled = False
        Me.Check_for_VPC.Location = New System.Drawing.Point(36, 312)
        Me.Check_for_VPC.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_VPC.Name = "Check_for_VPC"
        Me.Check_for_VPC.Size = New System.Drawing.Size(47, 17)
        Me.Check_for_VPC.TabIndex = 48
        Me.Check_for_VPC.Text = "&VPC"
        Me.ToolTip1.SetToolTip(Me.Check_for_VPC, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.Check_for_VPC.UseVisualStyleBackColor = True
        Me.Check_for_VPC.Visible = False
        '
        'spsuperseded_NOT_RUN
        '
        Me.spsuperseded_NOT_RUN.AutoSize = True
        Me.spsuperseded_NOT_RUN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spsuperseded_NOT_RUN.ForeColor = System.Drawing.Color.Red
        Me.spsuperseded_NOT_RUN.Location = New System.Drawing.Point(62, 111)
        Me.spsuperseded_NOT_RUN.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.spsuperseded_NOT_RUN.Name = "spsuperseded_NOT_RUN"
        Me.spsuperseded_NOT_RUN.Size = New System.Drawing.Size(228, 24)
        Me.spsuperseded_NOT_RUN.TabIndex = 52
        Me.spsuperseded_NOT_RUN.Text = "OLD beta packages found"
        Me.ToolTip1.SetToolTip(Me.spsuperseded_NOT_RUN, "BETA packages are not removed")
        '
        'Check_for_CameraCodec
        '
        Me.Check_for_CameraCodec.AutoSize = True
        Me.Check_for_CameraCodec.Enabled = False
        Me.Check_for_CameraCodec.Location = New System.Drawing.Point(430, 335)
        Me.Check_for_CameraCodec.Margin = New System.Windows.Forms.Padding(4, 4, 0, 4)
        Me.Check_for_CameraCodec.Name = "Check_for_CameraCodec"
        Me.Check_for_CameraCodec.Size = New System.Drawing.Size(96, 17)
        Me.Check_for_CameraCodec.TabIndex = 84
        Me.Check_for_CameraCodec.Text = "Camera Codec"
        Me.ToolTip1.SetToolTip(Me.Check_for_CameraCodec, "Bulldozer Performance update")
        Me.Check_for_CameraCodec.UseVisualStyleBackColor = True
        '
        'ADD_LP
        '
        Me.ADD_LP.FormattingEnabled = True
        Me.ADD_LP.Location = New System.Drawing.Point(269, 245)
        Me.ADD_LP.Margin = New System.Windows.Forms.Padding(4)
        Me.ADD_LP.Name = "ADD_LP"
        Me.ADD_LP.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ADD_LP.Size = New System.Drawing.Size(63, 56)
        Me.ADD_LP.TabIndex = 90
        Me.ToolTip1.SetToolTip(Me.ADD_LP, "You can add (not remove) LPs here")
        Me.ADD_LP.Visible = False
        '
        'Check_Ignore_Hotfix
        '
        Me.Check_Ignore_Hotfix.AutoSize = True
        Me.Check_Ignore_Hotfix.Enabled = False
        Me.Check_Ignore_Hotfix.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_Ignore_Hotfix.Location = New System.Drawing.Point(15, 144)
        Me.Check_Ignore_Hotfix.Name = "Check_Ignore_Hotfix"
        Me.Check_Ignore_Hotfix.Size = New System.Drawing.Size(116, 20)
        Me.Check_Ignore_Hotfix.TabIndex = 101
        Me.Check_Ignore_Hotfix.Text = "Ignore Hotfixes"
        Me.ToolTip1.SetToolTip(Me.Check_Ignore_Hotfix, "BRITENIX normally includes all all hotfixes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use this option, if you want to ignore the" & _
        "m.")
        Me.Check_Ignore_Hotfix.UseVisualStyleBackColor = True
        Me.Check_Ignore_Hotfix.Visible = False
        '
        'WUC_TEXT
        '
        Me.WUC_TEXT.AutoSize = True
        Me.WUC_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.WUC_TEXT.Location = New System.Drawing.Point(155, 360)
        Me.WUC_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.WUC_TEXT.Name = "WUC_TEXT"
        Me.WUC_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.WUC_TEXT.TabIndex = 54
        Me.WUC_TEXT.Text = "not found"
        Me.WUC_TEXT.Visible = False
        '
        'Check_for_IE12
        '
        Me.Check_for_IE12.AutoSize = True
        Me.Check_for_IE12.Location = New System.Drawing.Point(36, 220)
        Me.Check_for_IE12.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_IE12.Name = "Check_for_IE12"
        Me.Check_for_IE12.Size = New System.Drawing.Size(48, 17)
        Me.Check_for_IE12.TabIndex = 88
        Me.Check_for_IE12.Text = "IE12"
        Me.Check_for_IE12.UseVisualStyleBackColor = True
        Me.Check_for_IE12.Visible = False
        '
        'Check_for_HybridCloud
        '
        Me.Check_for_HybridCloud.AutoSize = True
        Me.Check_for_HybridCloud.Enabled = False
        Me.Check_for_HybridCloud.Location = New System.Drawing.Point(59, 435)
        Me.Check_for_HybridCloud.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_HybridCloud.Name = "Check_for_HybridCloud"
        Me.Check_for_HybridCloud.Size = New System.Drawing.Size(120, 17)
        Me.Check_for_HybridCloud.TabIndex = 65
        Me.Check_for_HybridCloud.Text = "HybridCloudStorage"
        Me.Check_for_HybridCloud.UseVisualStyleBackColor = True
        '
        'Check_for_MediaPackServer
        '
        Me.Check_for_MediaPackServer.AutoSize = True
        Me.Check_for_MediaPackServer.Enabled = False
        Me.Check_for_MediaPackServer.Location = New System.Drawing.Point(59, 458)
        Me.Check_for_MediaPackServer.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_MediaPackServer.Name = "Check_for_MediaPackServer"
        Me.Check_for_MediaPackServer.Size = New System.Drawing.Size(83, 17)
        Me.Check_for_MediaPackServer.TabIndex = 66
        Me.Check_for_MediaPackServer.Text = "Media Pack"
        Me.Check_for_MediaPackServer.UseVisualStyleBackColor = True
        '
        'Check_for_ServerBPA
        '
        Me.Check_for_ServerBPA.AutoSize = True
        Me.Check_for_ServerBPA.Enabled = False
        Me.Check_for_ServerBPA.Location = New System.Drawing.Point(59, 481)
        Me.Check_for_ServerBPA.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_ServerBPA.Name = "Check_for_ServerBPA"
        Me.Check_for_ServerBPA.Size = New System.Drawing.Size(78, 17)
        Me.Check_for_ServerBPA.TabIndex = 67
        Me.Check_for_ServerBPA.Text = "ServerBPA"
        Me.Check_for_ServerBPA.UseVisualStyleBackColor = True
        Me.Check_for_ServerBPA.Visible = False
        '
        'Check_for_ServerAddition
        '
        Me.Check_for_ServerAddition.AutoSize = True
        Me.Check_for_ServerAddition.Enabled = False
        Me.Check_for_ServerAddition.Location = New System.Drawing.Point(36, 412)
        Me.Check_for_ServerAddition.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_ServerAddition.Name = "Check_for_ServerAddition"
        Me.Check_for_ServerAddition.Size = New System.Drawing.Size(125, 17)
        Me.Check_for_ServerAddition.TabIndex = 36
        Me.Check_for_ServerAddition.Text = "ALL &Server Additions"
        Me.Check_for_ServerAddition.UseVisualStyleBackColor = True
        '
        'Check_for_WIF
        '
        Me.Check_for_WIF.AutoSize = True
        Me.Check_for_WIF.Enabled = False
        Me.Check_for_WIF.Location = New System.Drawing.Point(36, 335)
        Me.Check_for_WIF.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_WIF.Name = "Check_for_WIF"
        Me.Check_for_WIF.Size = New System.Drawing.Size(46, 17)
        Me.Check_for_WIF.TabIndex = 46
        Me.Check_for_WIF.Text = "&WIF"
        Me.Check_for_WIF.UseVisualStyleBackColor = True
        Me.Check_for_WIF.Visible = False
        '
        'Check_for_ADLDS
        '
        Me.Check_for_ADLDS.AutoSize = True
        Me.Check_for_ADLDS.Enabled = False
        Me.Check_for_ADLDS.Location = New System.Drawing.Point(36, 266)
        Me.Check_for_ADLDS.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_ADLDS.Name = "Check_for_ADLDS"
        Me.Check_for_ADLDS.Size = New System.Drawing.Size(65, 17)
        Me.Check_for_ADLDS.TabIndex = 33
        Me.Check_for_ADLDS.Text = "&AD LDS"
        Me.Check_for_ADLDS.UseVisualStyleBackColor = True
        Me.Check_for_ADLDS.Visible = False
        '
        'UpdateListVersion
        '
        Me.UpdateListVersion.AutoSize = True
        Me.UpdateListVersion.BackColor = System.Drawing.Color.DarkBlue
        Me.UpdateListVersion.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateListVersion.ForeColor = System.Drawing.Color.White
        Me.UpdateListVersion.Location = New System.Drawing.Point(255, 604)
        Me.UpdateListVersion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.UpdateListVersion.Name = "UpdateListVersion"
        Me.UpdateListVersion.Size = New System.Drawing.Size(165, 21)
        Me.UpdateListVersion.TabIndex = 32
        Me.UpdateListVersion.Text = "Update 2022-05-10"
        Me.UpdateListVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(404, 152)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(45, 16)
        Me.Label14.TabIndex = 40
        Me.Label14.Text = "BAD :"
        Me.Label14.Visible = False
        '
        'Timer1
        '
        '
        'IE11_TEXT
        '
        Me.IE11_TEXT.AutoSize = True
        Me.IE11_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.IE11_TEXT.Location = New System.Drawing.Point(155, 199)
        Me.IE11_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.IE11_TEXT.Name = "IE11_TEXT"
        Me.IE11_TEXT.Size = New System.Drawing.Size(77, 13)
        Me.IE11_TEXT.TabIndex = 42
        Me.IE11_TEXT.Text = "IE12 not found"
        Me.IE11_TEXT.Visible = False
        '
        'RSAT_TEXT
        '
        Me.RSAT_TEXT.AutoSize = True
        Me.RSAT_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.RSAT_TEXT.Location = New System.Drawing.Point(155, 245)
        Me.RSAT_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RSAT_TEXT.Name = "RSAT_TEXT"
        Me.RSAT_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.RSAT_TEXT.TabIndex = 43
        Me.RSAT_TEXT.Text = "not found"
        '
        'ADLDS_TEXT
        '
        Me.ADLDS_TEXT.AutoSize = True
        Me.ADLDS_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.ADLDS_TEXT.Location = New System.Drawing.Point(155, 268)
        Me.ADLDS_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ADLDS_TEXT.Name = "ADLDS_TEXT"
        Me.ADLDS_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.ADLDS_TEXT.TabIndex = 44
        Me.ADLDS_TEXT.Text = "not found"
        Me.ADLDS_TEXT.Visible = False
        '
        'WIF_TEXT
        '
        Me.WIF_TEXT.AutoSize = True
        Me.WIF_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.WIF_TEXT.Location = New System.Drawing.Point(155, 337)
        Me.WIF_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.WIF_TEXT.Name = "WIF_TEXT"
        Me.WIF_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.WIF_TEXT.TabIndex = 47
        Me.WIF_TEXT.Text = "not found"
        Me.WIF_TEXT.Visible = False
        '
        'VPC_TEXT
        '
        Me.VPC_TEXT.AutoSize = True
        Me.VPC_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.VPC_TEXT.Location = New System.Drawing.Point(155, 314)
        Me.VPC_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.VPC_TEXT.Name = "VPC_TEXT"
        Me.VPC_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.VPC_TEXT.TabIndex = 49
        Me.VPC_TEXT.Text = "not found"
        Me.VPC_TEXT.Visible = False
        '
        'Timer2
        '
        '
        'Check_for_WUC
        '
        Me.Check_for_WUC.AutoSize = True
        Me.Check_for_WUC.Enabled = False
        Me.Check_for_WUC.Location = New System.Drawing.Point(36, 358)
        Me.Check_for_WUC.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_WUC.Name = "Check_for_WUC"
        Me.Check_for_WUC.Size = New System.Drawing.Size(52, 17)
        Me.Check_for_WUC.TabIndex = 53
        Me.Check_for_WUC.Text = "W&UC"
        Me.Check_for_WUC.UseVisualStyleBackColor = True
        Me.Check_for_WUC.Visible = False
        '
        'Other_Addition_TEXT
        '
        Me.Other_Addition_TEXT.AutoSize = True
        Me.Other_Addition_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.Other_Addition_TEXT.Location = New System.Drawing.Point(427, 220)
        Me.Other_Addition_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Other_Addition_TEXT.Name = "Other_Addition_TEXT"
        Me.Other_Addition_TEXT.Size = New System.Drawing.Size(124, 13)
        Me.Other_Addition_TEXT.TabIndex = 57
        Me.Other_Addition_TEXT.Text = "no Other Additions found"
        Me.Other_Addition_TEXT.Visible = False
        '
        'Check_for_Other_Addition
        '
        Me.Check_for_Other_Addition.AutoSize = True
        Me.Check_for_Other_Addition.Enabled = False
        Me.Check_for_Other_Addition.Location = New System.Drawing.Point(407, 197)
        Me.Check_for_Other_Addition.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_Other_Addition.Name = "Check_for_Other_Addition"
        Me.Check_for_Other_Addition.Size = New System.Drawing.Size(121, 17)
        Me.Check_for_Other_Addition.TabIndex = 56
        Me.Check_for_Other_Addition.Text = "ALL &other  Additions"
        Me.Check_for_Other_Addition.UseVisualStyleBackColor = True
        '
        'Check_for_WinHelp
        '
        Me.Check_for_WinHelp.AutoSize = True
        Me.Check_for_WinHelp.Enabled = False
        Me.Check_for_WinHelp.Location = New System.Drawing.Point(430, 266)
        Me.Check_for_WinHelp.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_WinHelp.Name = "Check_for_WinHelp"
        Me.Check_for_WinHelp.Size = New System.Drawing.Size(67, 17)
        Me.Check_for_WinHelp.TabIndex = 58
        Me.Check_for_WinHelp.Text = "WinHelp"
        Me.Check_for_WinHelp.UseVisualStyleBackColor = True
        '
        'Check_for_LockDownManager
        '
        Me.Check_for_LockDownManager.AutoSize = True
        Me.Check_for_LockDownManager.Location = New System.Drawing.Point(430, 289)
        Me.Check_for_LockDownManager.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_LockDownManager.Name = "Check_for_LockDownManager"
        Me.Check_for_LockDownManager.Size = New System.Drawing.Size(123, 17)
        Me.Check_for_LockDownManager.TabIndex = 59
        Me.Check_for_LockDownManager.Text = "LockDown Manager"
        Me.Check_for_LockDownManager.UseVisualStyleBackColor = True
        '
        'Check_for_SystemReadiness
        '
        Me.Check_for_SystemReadiness.AutoSize = True
        Me.Check_for_SystemReadiness.Enabled = False
        Me.Check_for_SystemReadiness.Location = New System.Drawing.Point(430, 381)
        Me.Check_for_SystemReadiness.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_SystemReadiness.Name = "Check_for_SystemReadiness"
        Me.Check_for_SystemReadiness.Size = New System.Drawing.Size(110, 17)
        Me.Check_for_SystemReadiness.TabIndex = 60
        Me.Check_for_SystemReadiness.Text = "SystemReadiness"
        Me.Check_for_SystemReadiness.UseVisualStyleBackColor = True
        Me.Check_for_SystemReadiness.Visible = False
        '
        'Check_for_EssConnector
        '
        Me.Check_for_EssConnector.AutoSize = True
        Me.Check_for_EssConnector.Enabled = False
        Me.Check_for_EssConnector.Location = New System.Drawing.Point(430, 312)
        Me.Check_for_EssConnector.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_EssConnector.Name = "Check_for_EssConnector"
        Me.Check_for_EssConnector.Size = New System.Drawing.Size(132, 17)
        Me.Check_for_EssConnector.TabIndex = 61
        Me.Check_for_EssConnector.Text = "Server Ess. Connector"
        Me.Check_for_EssConnector.UseVisualStyleBackColor = True
        '
        'Check_for_NTBackup
        '
        Me.Check_for_NTBackup.AutoSize = True
        Me.Check_for_NTBackup.Enabled = False
        Me.Check_for_NTBackup.Location = New System.Drawing.Point(430, 358)
        Me.Check_for_NTBackup.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_NTBackup.Name = "Check_for_NTBackup"
        Me.Check_for_NTBackup.Size = New System.Drawing.Size(78, 17)
        Me.Check_for_NTBackup.TabIndex = 62
        Me.Check_for_NTBackup.Text = "NTBackup"
        Me.Check_for_NTBackup.UseVisualStyleBackColor = True
        Me.Check_for_NTBackup.Visible = False
        '
        'Check_for_BrowserChoice
        '
        Me.Check_for_BrowserChoice.AutoSize = True
        Me.Check_for_BrowserChoice.Location = New System.Drawing.Point(430, 243)
        Me.Check_for_BrowserChoice.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_BrowserChoice.Name = "Check_for_BrowserChoice"
        Me.Check_for_BrowserChoice.Size = New System.Drawing.Size(97, 17)
        Me.Check_for_BrowserChoice.TabIndex = 63
        Me.Check_for_BrowserChoice.Text = "BrowserChoice"
        Me.Check_for_BrowserChoice.UseVisualStyleBackColor = True
        '
        'Check_for_WinMan
        '
        Me.Check_for_WinMan.AutoSize = True
        Me.Check_for_WinMan.Enabled = False
        Me.Check_for_WinMan.Location = New System.Drawing.Point(36, 289)
        Me.Check_for_WinMan.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_WinMan.Name = "Check_for_WinMan"
        Me.Check_for_WinMan.Size = New System.Drawing.Size(70, 17)
        Me.Check_for_WinMan.TabIndex = 64
        Me.Check_for_WinMan.Text = "WMF 5.x"
        Me.Check_for_WinMan.UseVisualStyleBackColor = True
        '
        'Check_for_GetWindowsX
        '
        Me.Check_for_GetWindowsX.AutoSize = True
        Me.Check_for_GetWindowsX.Enabled = False
        Me.Check_for_GetWindowsX.Location = New System.Drawing.Point(430, 450)
        Me.Check_for_GetWindowsX.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_GetWindowsX.Name = "Check_for_GetWindowsX"
        Me.Check_for_GetWindowsX.Size = New System.Drawing.Size(100, 17)
        Me.Check_for_GetWindowsX.TabIndex = 68
        Me.Check_for_GetWindowsX.Text = "Get Windows X"
        Me.Check_for_GetWindowsX.UseVisualStyleBackColor = True
        '
        'Check_for_WindowsActivation
        '
        Me.Check_for_WindowsActivation.AutoSize = True
        Me.Check_for_WindowsActivation.Enabled = False
        Me.Check_for_WindowsActivation.Location = New System.Drawing.Point(430, 404)
        Me.Check_for_WindowsActivation.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_for_WindowsActivation.Name = "Check_for_WindowsActivation"
        Me.Check_for_WindowsActivation.Size = New System.Drawing.Size(117, 17)
        Me.Check_for_WindowsActivation.TabIndex = 69
        Me.Check_for_WindowsActivation.Text = "WindowsActivation"
        Me.Check_for_WindowsActivation.UseVisualStyleBackColor = True
        Me.Check_for_WindowsActivation.Visible = False
        '
        'SystemReadiness_TEXT
        '
        Me.SystemReadiness_TEXT.AutoSize = True
        Me.SystemReadiness_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.SystemReadiness_TEXT.Location = New System.Drawing.Point(594, 383)
        Me.SystemReadiness_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SystemReadiness_TEXT.Name = "SystemReadiness_TEXT"
        Me.SystemReadiness_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.SystemReadiness_TEXT.TabIndex = 70
        Me.SystemReadiness_TEXT.Text = "not found"
        Me.SystemReadiness_TEXT.Visible = False
        '
        'WinMan_TEXT
        '
        Me.WinMan_TEXT.AutoSize = True
        Me.WinMan_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.WinMan_TEXT.Location = New System.Drawing.Point(155, 291)
        Me.WinMan_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.WinMan_TEXT.Name = "WinMan_TEXT"
        Me.WinMan_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.WinMan_TEXT.TabIndex = 71
        Me.WinMan_TEXT.Text = "not found"
        '
        'WinHelp_TEXT
        '
        Me.WinHelp_TEXT.AutoSize = True
        Me.WinHelp_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.WinHelp_TEXT.Location = New System.Drawing.Point(594, 268)
        Me.WinHelp_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.WinHelp_TEXT.Name = "WinHelp_TEXT"
        Me.WinHelp_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.WinHelp_TEXT.TabIndex = 72
        Me.WinHelp_TEXT.Text = "not found"
        '
        'LockDownManager_TEXT
        '
        Me.LockDownManager_TEXT.AutoSize = True
        Me.LockDownManager_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.LockDownManager_TEXT.Location = New System.Drawing.Point(594, 291)
        Me.LockDownManager_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LockDownManager_TEXT.Name = "LockDownManager_TEXT"
        Me.LockDownManager_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.LockDownManager_TEXT.TabIndex = 73
        Me.LockDownManager_TEXT.Text = "not found"
        '
        'EssConnector_TEXT
        '
        Me.EssConnector_TEXT.AutoSize = True
        Me.EssConnector_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.EssConnector_TEXT.Location = New System.Drawing.Point(594, 315)
        Me.EssConnector_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EssConnector_TEXT.Name = "EssConnector_TEXT"
        Me.EssConnector_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.EssConnector_TEXT.TabIndex = 74
        Me.EssConnector_TEXT.Text = "not found"
        '
        'NTBackup_TEXT
        '
        Me.NTBackup_TEXT.AutoSize = True
        Me.NTBackup_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.NTBackup_TEXT.Location = New System.Drawing.Point(594, 360)
        Me.NTBackup_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.NTBackup_TEXT.Name = "NTBackup_TEXT"
        Me.NTBackup_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.NTBackup_TEXT.TabIndex = 75
        Me.NTBackup_TEXT.Text = "not found"
        Me.NTBackup_TEXT.Visible = False
        '
        'BrowserChoice_TEXT
        '
        Me.BrowserChoice_TEXT.AutoSize = True
        Me.BrowserChoice_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.BrowserChoice_TEXT.Location = New System.Drawing.Point(594, 245)
        Me.BrowserChoice_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BrowserChoice_TEXT.Name = "BrowserChoice_TEXT"
        Me.BrowserChoice_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.BrowserChoice_TEXT.TabIndex = 76
        Me.BrowserChoice_TEXT.Text = "not found"
        '
        'WindowsActivation_TEXT
        '
        Me.WindowsActivation_TEXT.AutoSize = True
        Me.WindowsActivation_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.WindowsActivation_TEXT.Location = New System.Drawing.Point(594, 406)
        Me.WindowsActivation_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.WindowsActivation_TEXT.Name = "WindowsActivation_TEXT"
        Me.WindowsActivation_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.WindowsActivation_TEXT.TabIndex = 77
        Me.WindowsActivation_TEXT.Text = "not found"
        Me.WindowsActivation_TEXT.Visible = False
        '
        'GetWindowsX_TEXT
        '
        Me.GetWindowsX_TEXT.AutoSize = True
        Me.GetWindowsX_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.GetWindowsX_TEXT.Location = New System.Drawing.Point(594, 452)
        Me.GetWindowsX_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.GetWindowsX_TEXT.Name = "GetWindowsX_TEXT"
        Me.GetWindowsX_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.GetWindowsX_TEXT.TabIndex = 78
        Me.GetWindowsX_TEXT.Text = "not found"
        '
        'HybridCloud_TEXT
        '
        Me.HybridCloud_TEXT.AutoSize = True
        Me.HybridCloud_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.HybridCloud_TEXT.Location = New System.Drawing.Point(200, 437)
        Me.HybridCloud_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HybridCloud_TEXT.Name = "HybridCloud_TEXT"
        Me.HybridCloud_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.HybridCloud_TEXT.TabIndex = 79
        Me.HybridCloud_TEXT.Text = "not found"
        Me.HybridCloud_TEXT.Visible = False
        '
        'MediaPackServer_TEXT
        '
        Me.MediaPackServer_TEXT.AutoSize = True
        Me.MediaPackServer_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.MediaPackServer_TEXT.Location = New System.Drawing.Point(200, 460)
        Me.MediaPackServer_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MediaPackServer_TEXT.Name = "MediaPackServer_TEXT"
        Me.MediaPackServer_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.MediaPackServer_TEXT.TabIndex = 80
        Me.MediaPackServer_TEXT.Text = "not found"
        '
        'ServerBPA_TEXT
        '
        Me.ServerBPA_TEXT.AutoSize = True
        Me.ServerBPA_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.ServerBPA_TEXT.Location = New System.Drawing.Point(200, 483)
        Me.ServerBPA_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ServerBPA_TEXT.Name = "ServerBPA_TEXT"
        Me.ServerBPA_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.ServerBPA_TEXT.TabIndex = 81
        Me.ServerBPA_TEXT.Text = "not found"
        Me.ServerBPA_TEXT.Visible = False
        '
        'ServerAddition_TEXT
        '
        Me.ServerAddition_TEXT.AutoSize = True
        Me.ServerAddition_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.ServerAddition_TEXT.Location = New System.Drawing.Point(184, 415)
        Me.ServerAddition_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ServerAddition_TEXT.Name = "ServerAddition_TEXT"
        Me.ServerAddition_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.ServerAddition_TEXT.TabIndex = 82
        Me.ServerAddition_TEXT.Text = "not found"
        '
        'IE12_TEXT
        '
        Me.IE12_TEXT.AutoSize = True
        Me.IE12_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.IE12_TEXT.Location = New System.Drawing.Point(155, 222)
        Me.IE12_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.IE12_TEXT.Name = "IE12_TEXT"
        Me.IE12_TEXT.Size = New System.Drawing.Size(62, 13)
        Me.IE12_TEXT.TabIndex = 83
        Me.IE12_TEXT.Text = "IE12 found "
        Me.IE12_TEXT.Visible = False
        '
        'CameraCodec_TEXT
        '
        Me.CameraCodec_TEXT.AutoSize = True
        Me.CameraCodec_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.CameraCodec_TEXT.Location = New System.Drawing.Point(594, 337)
        Me.CameraCodec_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CameraCodec_TEXT.Name = "CameraCodec_TEXT"
        Me.CameraCodec_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.CameraCodec_TEXT.TabIndex = 85
        Me.CameraCodec_TEXT.Text = "not found"
        '
        'Check_for_Telemetry
        '
        Me.Check_for_Telemetry.AutoSize = True
        Me.Check_for_Telemetry.Enabled = False
        Me.Check_for_Telemetry.Location = New System.Drawing.Point(430, 473)
        Me.Check_for_Telemetry.Margin = New System.Windows.Forms.Padding(4, 4, 0, 4)
        Me.Check_for_Telemetry.Name = "Check_for_Telemetry"
        Me.Check_for_Telemetry.Size = New System.Drawing.Size(72, 17)
        Me.Check_for_Telemetry.TabIndex = 86
        Me.Check_for_Telemetry.Text = "Telemetry"
        Me.Check_for_Telemetry.UseVisualStyleBackColor = True
        '
        'Telemetry_TEXT
        '
        Me.Telemetry_TEXT.AutoSize = True
        Me.Telemetry_TEXT.ForeColor = System.Drawing.Color.Blue
        Me.Telemetry_TEXT.Location = New System.Drawing.Point(594, 475)
        Me.Telemetry_TEXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Telemetry_TEXT.Name = "Telemetry_TEXT"
        Me.Telemetry_TEXT.Size = New System.Drawing.Size(52, 13)
        Me.Telemetry_TEXT.TabIndex = 87
        Me.Telemetry_TEXT.Text = "not found"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(251, 222)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 16)
        Me.Label2.TabIndex = 91
        Me.Label2.Text = "Add  IE12  LPs"
        Me.Label2.Visible = False
        '
        'ReAdd_LP_Updates
        '
        Me.ReAdd_LP_Updates.AutoSize = True
        Me.ReAdd_LP_Updates.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReAdd_LP_Updates.ForeColor = System.Drawing.Color.Red
        Me.ReAdd_LP_Updates.Location = New System.Drawing.Point(430, 519)
        Me.ReAdd_LP_Updates.Margin = New System.Windows.Forms.Padding(4, 4, 0, 4)
        Me.ReAdd_LP_Updates.Name = "ReAdd_LP_Updates"
        Me.ReAdd_LP_Updates.Size = New System.Drawing.Size(211, 20)
        Me.ReAdd_LP_Updates.TabIndex = 102
        Me.ReAdd_LP_Updates.Text = "re-add LP related updates"
        Me.ReAdd_LP_Updates.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.ForeColor = System.Drawing.Color.DarkGreen
        Me.Button1.Location = New System.Drawing.Point(269, 518)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(119, 23)
        Me.Button1.TabIndex = 113
        Me.Button1.Text = "Satisfy WU Info Page"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Get_Check_Options1
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(110.0!, 110.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CancelButton = Me.CANCEL_Button
        Me.ClientSize = New System.Drawing.Size(680, 645)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ReAdd_LP_Updates)
        Me.Controls.Add(Me.Check_Ignore_Hotfix)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ADD_LP)
        Me.Controls.Add(Me.Check_for_IE12)
        Me.Controls.Add(Me.Check_for_Telemetry)
        Me.Controls.Add(Me.Telemetry_TEXT)
        Me.Controls.Add(Me.Check_for_CameraCodec)
        Me.Controls.Add(Me.CameraCodec_TEXT)
        Me.Controls.Add(Me.IE12_TEXT)
        Me.Controls.Add(Me.ServerAddition_TEXT)
        Me.Controls.Add(Me.ServerBPA_TEXT)
        Me.Controls.Add(Me.MediaPackServer_TEXT)
        Me.Controls.Add(Me.HybridCloud_TEXT)
        Me.Controls.Add(Me.GetWindowsX_TEXT)
        Me.Controls.Add(Me.WindowsActivation_TEXT)
        Me.Controls.Add(Me.BrowserChoice_TEXT)
        Me.Controls.Add(Me.NTBackup_TEXT)
        Me.Controls.Add(Me.EssConnector_TEXT)
        Me.Controls.Add(Me.LockDownManager_TEXT)
        Me.Controls.Add(Me.WinHelp_TEXT)
        Me.Controls.Add(Me.WinMan_TEXT)
        Me.Controls.Add(Me.SystemReadiness_TEXT)
        Me.Controls.Add(Me.Check_for_WindowsActivation)
        Me.Controls.Add(Me.Check_for_GetWindowsX)
        Me.Controls.Add(Me.Check_for_ServerBPA)
        Me.Controls.Add(Me.Check_for_MediaPackServer)
        Me.Controls.Add(Me.Check_for_HybridCloud)
        Me.Controls.Add(Me.Check_for_WinMan)
        Me.Controls.Add(Me.Check_for_BrowserChoice)
        Me.Controls.Add(Me.Check_for_NTBackup)
        Me.Controls.Add(Me.Check_for_EssConnector)
        Me.Controls.Add(Me.Check_for_SystemReadiness)
        Me.Controls.Add(Me.Check_for_LockDownManager)
        Me.Controls.Add(Me.Check_for_WinHelp)
        Me.Controls.Add(Me.Other_Addition_TEXT)
        Me.Controls.Add(Me.Check_for_Other_Addition)
        Me.Controls.Add(Me.WUC_TEXT)
        Me.Controls.Add(Me.Check_for_WUC)
        Me.Controls.Add(Me.spsuperseded_NOT_RUN)
        Me.Controls.Add(Me.VPC_TEXT)
        Me.Controls.Add(Me.Check_for_VPC)
        Me.Controls.Add(Me.WIF_TEXT)
        Me.Controls.Add(Me.Check_for_WIF)
        Me.Controls.Add(Me.ADLDS_TEXT)
        Me.Controls.Add(Me.RSAT_TEXT)
        Me.Controls.Add(Me.IE11_TEXT)
        Me.Controls.Add(Me.Num_of_Bad_Found)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Do_not_ignore_any)
        Me.Controls.Add(Me.Check_for_ServerAddition)
        Me.Controls.Add(Me.Check_for_IE11)
        Me.Controls.Add(Me.Check_for_RSAT)
        Me.Controls.Add(Me.Check_for_ADLDS)
        Me.Controls.Add(Me.UpdateListVersion)
        Me.Controls.Add(Me.MissingPackages)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.DataLinesRef)
        Me.Controls.Add(Me.DataLines)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.FoundationRef)
        Me.Controls.Add(Me.FoundationIn)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Outputfilename)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.Filiale)
        Me.Controls.Add(Me.Testlauf)
        Me.Controls.Add(Me.Action_Text)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Update_Link)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(105, 102)
        Me.Name = "Get_Check_Options1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Check Options"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents CANCEL_Button As Button
    Friend WithEvents Update_Link As LinkLabel
    Friend WithEvents Label1 As Label
    Friend WithEvents Action_Text As Label
    Friend WithEvents Testlauf As Label
    Friend WithEvents Filiale As Label
    Friend WithEvents LogoPictureBox As PictureBox
    Friend WithEvents Outputfilename As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents FoundationIn As Label
    Friend WithEvents FoundationRef As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents DataLines As Label
    Friend WithEvents DataLinesRef As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents MissingPackages As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents UpdateListVersion As Label
    Friend WithEvents Check_for_ADLDS As CheckBox
    Friend WithEvents Check_for_RSAT As CheckBox
    Friend WithEvents Check_for_IE11 As CheckBox
    Friend WithEvents Check_for_ServerAddition As CheckBox
    Friend WithEvents Do_not_ignore_any As CheckBox
    Friend WithEvents Num_of_Bad_Found As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents IE11_TEXT As Label
    Friend WithEvents RSAT_TEXT As Label
    Friend WithEvents ADLDS_TEXT As Label
    Friend WithEvents WIF_TEXT As Label
    Friend WithEvents Check_for_WIF As CheckBox
    Friend WithEvents VPC_TEXT As Label
    Friend WithEvents Check_for_VPC As CheckBox
    Friend WithEvents spsuperseded_NOT_RUN As Label
    Friend WithEvents Timer2 As Timer
    Friend WithEvents WUC_TEXT As Label
    Friend WithEvents Check_for_WUC As CheckBox
    Friend WithEvents Other_Addition_TEXT As Label
    Friend WithEvents Check_for_Other_Addition As CheckBox
    Friend WithEvents Check_for_WinHelp As CheckBox
    Friend WithEvents Check_for_LockDownManager As CheckBox
    Friend WithEvents Check_for_SystemReadiness As CheckBox
    Friend WithEvents Check_for_EssConnector As CheckBox
    Friend WithEvents Check_for_NTBackup As CheckBox
    Friend WithEvents Check_for_BrowserChoice As CheckBox
    Friend WithEvents Check_for_WinMan As CheckBox
    Friend WithEvents Check_for_HybridCloud As CheckBox
    Friend WithEvents Check_for_MediaPackServer As CheckBox
    Friend WithEvents Check_for_ServerBPA As CheckBox
    Friend WithEvents Check_for_GetWindowsX As CheckBox
    Friend WithEvents Check_for_WindowsActivation As CheckBox
    Friend WithEvents SystemReadiness_TEXT As Label
    Friend WithEvents WinMan_TEXT As Label
    Friend WithEvents WinHelp_TEXT As Label
    Friend WithEvents LockDownManager_TEXT As Label
    Friend WithEvents EssConnector_TEXT As Label
    Friend WithEvents NTBackup_TEXT As Label
    Friend WithEvents BrowserChoice_TEXT As Label
    Friend WithEvents WindowsActivation_TEXT As Label
    Friend WithEvents GetWindowsX_TEXT As Label
    Friend WithEvents HybridCloud_TEXT As Label
    Friend WithEvents MediaPackServer_TEXT As Label
    Friend WithEvents ServerBPA_TEXT As Label
    Friend WithEvents ServerAddition_TEXT As Label
    Friend WithEvents IE12_TEXT As Label
    Friend WithEvents CameraCodec_TEXT As Label
    Friend WithEvents Check_for_CameraCodec As CheckBox
    Friend WithEvents Check_for_Telemetry As CheckBox
    Friend WithEvents Telemetry_TEXT As Label
    Friend WithEvents Check_for_IE12 As CheckBox
    Friend WithEvents ADD_LP As ListBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Check_Ignore_Hotfix As CheckBox
    Friend WithEvents ReAdd_LP_Updates As CheckBox
    Friend WithEvents Button1 As Button
End Class
