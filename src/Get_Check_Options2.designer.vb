<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Get_Check_Options2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Get_Check_Options2))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.CANCEL_Button = New System.Windows.Forms.Button()
        Me.Update_Link = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Action_Text = New System.Windows.Forms.Label()
        Me.Testlauf = New System.Windows.Forms.Label()
        Me.Filiale = New System.Windows.Forms.Label()
        Me.CheckBox_superseded = New System.Windows.Forms.CheckBox()
        Me.Check_GDR_LDR = New System.Windows.Forms.CheckBox()
        Me.Outputfilename = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FoundationIn = New System.Windows.Forms.Label()
        Me.FoundationRef = New System.Windows.Forms.Label()
        Me.Packs_in_text = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DataLines = New System.Windows.Forms.Label()
        Me.DataLinesRef = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MissingPackages = New System.Windows.Forms.Label()
        Me.Superseded_Text = New System.Windows.Forms.Label()
        Me.Superseded_NUM = New System.Windows.Forms.Label()
        Me.GDRLDR_NUM = New System.Windows.Forms.Label()
        Me.GDRLDR_Text = New System.Windows.Forms.Label()
        Me.DataLinesOut = New System.Windows.Forms.Label()
        Me.Output_Text = New System.Windows.Forms.Label()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Num_of_Bad_Found = New System.Windows.Forms.Label()
        Me.spsuperseded_NOT_RUN = New System.Windows.Forms.Label()
        Me.BF_NUM = New System.Windows.Forms.Label()
        Me.New_NUM = New System.Windows.Forms.Label()
        Me.Removed_NUM = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBox_SatisfyWU = New System.Windows.Forms.CheckBox()
        Me.CheckBox_BF = New System.Windows.Forms.CheckBox()
        Me.USE_IIS = New System.Windows.Forms.CheckBox()
        Me.USE_MSMQ = New System.Windows.Forms.CheckBox()
        Me.USE_NFS = New System.Windows.Forms.CheckBox()
        Me.USE_SNMP = New System.Windows.Forms.CheckBox()
        Me.USE_SUA = New System.Windows.Forms.CheckBox()
        Me.UpdateListVersion = New System.Windows.Forms.Label()
        Me.New_Text = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Cluster_NUM = New System.Windows.Forms.Label()
        Me.Driver_NUM = New System.Windows.Forms.Label()
        Me.Embedded_NUM = New System.Windows.Forms.Label()
        Me.remoteFX_NUM = New System.Windows.Forms.Label()
        Me.NFS_NUM = New System.Windows.Forms.Label()
        Me.MSMQ_NUM = New System.Windows.Forms.Label()
        Me.IIS_NUM = New System.Windows.Forms.Label()
        Me.HyperV_NUM = New System.Windows.Forms.Label()
        Me.SNMP_NUM = New System.Windows.Forms.Label()
        Me.SUA_NUM = New System.Windows.Forms.Label()
        Me.WMP_NUM = New System.Windows.Forms.Label()
        Me.NoCat_NUM = New System.Windows.Forms.Label()
        Me.BF_Text = New System.Windows.Forms.Label()
        Me.Removed_Text = New System.Windows.Forms.Label()
        Me.ShowTotal = New System.Windows.Forms.Button()
        Me.USE_Cluster = New System.Windows.Forms.CheckBox()
        Me.USE_HyperV = New System.Windows.Forms.CheckBox()
        Me.USE_remoteFX = New System.Windows.Forms.CheckBox()
        Me.USE_WMP = New System.Windows.Forms.CheckBox()
        Me.USE_Embedded = New System.Windows.Forms.CheckBox()
        Me.USE_Driver = New System.Windows.Forms.CheckBox()
        Me.USE_NoCat = New System.Windows.Forms.CheckBox()
        Me.USE_GroupP = New System.Windows.Forms.CheckBox()
        Me.GroupP_NUM = New System.Windows.Forms.Label()
        Me.USE_VMdriver = New System.Windows.Forms.CheckBox()
        Me.VMdriver_NUM = New System.Windows.Forms.Label()
        Me.HideOverview = New System.Windows.Forms.Button()
        Me.USE_NET35 = New System.Windows.Forms.CheckBox()
        Me.NET35_NUM = New System.Windows.Forms.Label()
        Me.CheckBox_Remove_preview_SatisfyWU = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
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
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(167, 33)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(4, 4)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 24)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Continue"
        '
        'CANCEL_Button
        '
        Me.CANCEL_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CANCEL_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CANCEL_Button.Location = New System.Drawing.Point(87, 4)
        Me.CANCEL_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.CANCEL_Button.Name = "CANCEL_Button"
        Me.CANCEL_Button.Size = New System.Drawing.Size(75, 24)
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
        Me.Update_Link.Text = MainProgram.Version_Check_text
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 382)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 18)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Select Options"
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
        Me.Testlauf.Text = "Select Check Options 2"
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
        'CheckBox_superseded
        '
        Me.CheckBox_superseded.AutoSize = True
        Me.CheckBox_superseded.Checked = True
        Me.CheckBox_superseded.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_superseded.Location = New System.Drawing.Point(16, 406)
        Me.CheckBox_superseded.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_superseded.Name = "CheckBox_superseded"
        Me.CheckBox_superseded.Size = New System.Drawing.Size(160, 17)
        Me.CheckBox_superseded.TabIndex = 10
        Me.CheckBox_superseded.Text = "remove &superseded updates"
        Me.CheckBox_superseded.UseVisualStyleBackColor = True
        '
        'Check_GDR_LDR
        '
        Me.Check_GDR_LDR.AutoSize = True
        Me.Check_GDR_LDR.Enabled = False
        Me.Check_GDR_LDR.Location = New System.Drawing.Point(16, 479)
        Me.Check_GDR_LDR.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_GDR_LDR.Name = "Check_GDR_LDR"
        Me.Check_GDR_LDR.Size = New System.Drawing.Size(273, 17)
        Me.Check_GDR_LDR.TabIndex = 11
        Me.Check_GDR_LDR.Text = "only install the &LDR package of a GDR/LDR update"
        Me.ToolTip1.SetToolTip(Me.Check_GDR_LDR, resources.GetString("Check_GDR_LDR.ToolTip"))
        Me.Check_GDR_LDR.UseVisualStyleBackColor = True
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
        Me.Label3.Size = New System.Drawing.Size(224, 16)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Foundation Type of InputFile is"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 90)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(236, 16)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Foundation Type of Reference is"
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
        'Packs_in_text
        '
        Me.Packs_in_text.AutoSize = True
        Me.Packs_in_text.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Packs_in_text.Location = New System.Drawing.Point(404, 65)
        Me.Packs_in_text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Packs_in_text.Name = "Packs_in_text"
        Me.Packs_in_text.Size = New System.Drawing.Size(128, 16)
        Me.Packs_in_text.TabIndex = 19
        Me.Packs_in_text.Text = "Packages found :"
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
        Me.DataLines.Size = New System.Drawing.Size(88, 16)
        Me.DataLines.TabIndex = 21
        Me.DataLines.Text = "PackagesIn"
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
        Me.DataLinesRef.Size = New System.Drawing.Size(99, 16)
        Me.DataLinesRef.TabIndex = 22
        Me.DataLinesRef.Text = "PackagesRef"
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
        Me.ToolTip1.SetToolTip(Me.MissingPackages, "Number of missing packages")
        Me.MissingPackages.Visible = False
        '
        'Superseded_Text
        '
        Me.Superseded_Text.AutoSize = True
        Me.Superseded_Text.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Superseded_Text.Location = New System.Drawing.Point(404, 194)
        Me.Superseded_Text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Superseded_Text.Name = "Superseded_Text"
        Me.Superseded_Text.Size = New System.Drawing.Size(102, 16)
        Me.Superseded_Text.TabIndex = 25
        Me.Superseded_Text.Text = "Superseded :"
        Me.Superseded_Text.Visible = False
        '
        'Superseded_NUM
        '
        Me.Superseded_NUM.AutoSize = True
        Me.Superseded_NUM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Superseded_NUM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Superseded_NUM.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Superseded_NUM.ForeColor = System.Drawing.Color.Blue
        Me.Superseded_NUM.Location = New System.Drawing.Point(546, 191)
        Me.Superseded_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Superseded_NUM.Name = "Superseded_NUM"
        Me.Superseded_NUM.Size = New System.Drawing.Size(96, 23)
        Me.Superseded_NUM.TabIndex = 26
        Me.Superseded_NUM.Text = "Supersed"
        Me.Superseded_NUM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Superseded_NUM, "Number of superseded packages found in InputFile  +added -removed")
        Me.Superseded_NUM.Visible = False
        '
        'GDRLDR_NUM
        '
        Me.GDRLDR_NUM.AutoSize = True
        Me.GDRLDR_NUM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GDRLDR_NUM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GDRLDR_NUM.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GDRLDR_NUM.ForeColor = System.Drawing.Color.Blue
        Me.GDRLDR_NUM.Location = New System.Drawing.Point(546, 255)
        Me.GDRLDR_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.GDRLDR_NUM.Name = "GDRLDR_NUM"
        Me.GDRLDR_NUM.Size = New System.Drawing.Size(89, 23)
        Me.GDRLDR_NUM.TabIndex = 28
        Me.GDRLDR_NUM.Text = "GDRLDR"
        Me.GDRLDR_NUM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.GDRLDR_NUM, "Number of GDR/LDR packages found in InputFile  +added -removed")
        '
        'GDRLDR_Text
        '
        Me.GDRLDR_Text.AutoSize = True
        Me.GDRLDR_Text.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GDRLDR_Text.Location = New System.Drawing.Point(404, 259)
        Me.GDRLDR_Text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.GDRLDR_Text.Name = "GDRLDR_Text"
        Me.GDRLDR_Text.Size = New System.Drawing.Size(117, 16)
        Me.GDRLDR_Text.TabIndex = 27
        Me.GDRLDR_Text.Text = "GDR  and  LDR :"
        '
        'DataLinesOut
        '
        Me.DataLinesOut.AutoSize = True
        Me.DataLinesOut.BackColor = System.Drawing.SystemColors.Control
        Me.DataLinesOut.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DataLinesOut.ForeColor = System.Drawing.Color.Blue
        Me.DataLinesOut.Location = New System.Drawing.Point(546, 356)
        Me.DataLinesOut.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DataLinesOut.Name = "DataLinesOut"
        Me.DataLinesOut.Size = New System.Drawing.Size(98, 16)
        Me.DataLinesOut.TabIndex = 31
        Me.DataLinesOut.Text = "DatalinesOut"
        Me.DataLinesOut.Visible = False
        '
        'Output_Text
        '
        Me.Output_Text.AutoSize = True
        Me.Output_Text.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Output_Text.Location = New System.Drawing.Point(404, 356)
        Me.Output_Text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Output_Text.Name = "Output_Text"
        Me.Output_Text.Size = New System.Drawing.Size(107, 16)
        Me.Output_Text.TabIndex = 30
        Me.Output_Text.Text = "in Output file :"
        Me.Output_Text.Visible = False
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
        Me.ToolTip1.SetToolTip(Me.Num_of_Bad_Found, "Number of BAD packages found.")
        Me.Num_of_Bad_Found.Visible = False
        '
        'spsuperseded_NOT_RUN
        '
        Me.spsuperseded_NOT_RUN.AutoSize = True
        Me.spsuperseded_NOT_RUN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spsuperseded_NOT_RUN.ForeColor = System.Drawing.Color.Red
        Me.spsuperseded_NOT_RUN.Location = New System.Drawing.Point(62, 111)
        Me.spsuperseded_NOT_RUN.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.spsuperseded_NOT_RUN.Name = "spsuperseded_NOT_RUN"
        Me.spsuperseded_NOT_RUN.Size = New System.Drawing.Size(229, 24)
        Me.spsuperseded_NOT_RUN.TabIndex = 52
        Me.spsuperseded_NOT_RUN.Text = "OLD Beta packages found"
        Me.ToolTip1.SetToolTip(Me.spsuperseded_NOT_RUN, "BETA packages are not removed")
        '
        'BF_NUM
        '
        Me.BF_NUM.AutoSize = True
        Me.BF_NUM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BF_NUM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BF_NUM.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BF_NUM.ForeColor = System.Drawing.Color.Blue
        Me.BF_NUM.Location = New System.Drawing.Point(546, 222)
        Me.BF_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BF_NUM.Name = "BF_NUM"
        Me.BF_NUM.Size = New System.Drawing.Size(87, 23)
        Me.BF_NUM.TabIndex = 43
        Me.BF_NUM.Text = "BF_NUM"
        Me.BF_NUM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.BF_NUM, "Number of 'forced LDR install' packages found in InputFile  +added -removed")
        '
        'New_NUM
        '
        Me.New_NUM.AutoSize = True
        Me.New_NUM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.New_NUM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.New_NUM.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.New_NUM.ForeColor = System.Drawing.Color.Blue
        Me.New_NUM.Location = New System.Drawing.Point(546, 319)
        Me.New_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.New_NUM.Name = "New_NUM"
        Me.New_NUM.Size = New System.Drawing.Size(102, 23)
        Me.New_NUM.TabIndex = 39
        Me.New_NUM.Text = "New_NUM"
        Me.New_NUM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.New_NUM, "Number of packages to add")
        '
        'Removed_NUM
        '
        Me.Removed_NUM.AutoSize = True
        Me.Removed_NUM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Removed_NUM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Removed_NUM.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Removed_NUM.ForeColor = System.Drawing.Color.Blue
        Me.Removed_NUM.Location = New System.Drawing.Point(546, 286)
        Me.Removed_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Removed_NUM.Name = "Removed_NUM"
        Me.Removed_NUM.Size = New System.Drawing.Size(86, 23)
        Me.Removed_NUM.TabIndex = 94
        Me.Removed_NUM.Text = "Remove"
        Me.Removed_NUM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Removed_NUM, "Number of packages that are marked as removable")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 150)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(216, 18)
        Me.Label2.TabIndex = 96
        Me.Label2.Text = "Check for feature packages"
        Me.ToolTip1.SetToolTip(Me.Label2, "Note:  Usage of features is not checked !!")
        '
        'CheckBox_SatisfyWU
        '
        Me.CheckBox_SatisfyWU.AutoSize = True
        Me.CheckBox_SatisfyWU.Checked = True
        Me.CheckBox_SatisfyWU.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_SatisfyWU.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox_SatisfyWU.Location = New System.Drawing.Point(16, 431)
        Me.CheckBox_SatisfyWU.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_SatisfyWU.Name = "CheckBox_GDR_LDR_to_keep"
        Me.CheckBox_SatisfyWU.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox_SatisfyWU.TabIndex = 109
        Me.CheckBox_SatisfyWU.Text = "use ""Satisfy WU updates"""
        Me.ToolTip1.SetToolTip(Me.CheckBox_SatisfyWU, resources.GetString("CheckBox_GDR_LDR_to_keep.ToolTip"))
        Me.CheckBox_SatisfyWU.UseVisualStyleBackColor = True
        '
        'CheckBox_BF
        '
        Me.CheckBox_BF.AutoSize = True
        Me.CheckBox_BF.Checked = True
        Me.CheckBox_BF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_BF.Location = New System.Drawing.Point(16, 455)
        Me.CheckBox_BF.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_BF.Name = "CheckBox_BF"
        Me.CheckBox_BF.Size = New System.Drawing.Size(195, 17)
        Me.CheckBox_BF.TabIndex = 86
        Me.CheckBox_BF.Text = "forced installation of LDR packages"
        Me.CheckBox_BF.UseVisualStyleBackColor = True
        '
        'USE_IIS
        '
        Me.USE_IIS.AutoSize = True
        Me.USE_IIS.Checked = True
        Me.USE_IIS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.USE_IIS.Location = New System.Drawing.Point(16, 176)
        Me.USE_IIS.Margin = New System.Windows.Forms.Padding(4)
        Me.USE_IIS.Name = "USE_IIS"
        Me.USE_IIS.Size = New System.Drawing.Size(39, 17)
        Me.USE_IIS.TabIndex = 87
        Me.USE_IIS.Text = "IIS"
        Me.USE_IIS.UseVisualStyleBackColor = True
        '
        'USE_MSMQ
        '
        Me.USE_MSMQ.AutoSize = True
        Me.USE_MSMQ.Checked = True
        Me.USE_MSMQ.CheckState = System.Windows.Forms.CheckState.Checked
        Me.USE_MSMQ.Location = New System.Drawing.Point(16, 198)
        Me.USE_MSMQ.Margin = New System.Windows.Forms.Padding(4)
        Me.USE_MSMQ.Name = "USE_MSMQ"
        Me.USE_MSMQ.Size = New System.Drawing.Size(59, 17)
        Me.USE_MSMQ.TabIndex = 88
        Me.USE_MSMQ.Text = "MSMQ"
        Me.USE_MSMQ.UseVisualStyleBackColor = True
        '
        'USE_NFS
        '
        Me.USE_NFS.AutoSize = True
        Me.USE_NFS.Checked = True
        Me.USE_NFS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.USE_NFS.Location = New System.Drawing.Point(16, 220)
        Me.USE_NFS.Margin = New System.Windows.Forms.Padding(4)
        Me.USE_NFS.Name = "USE_NFS"
        Me.USE_NFS.Size = New System.Drawing.Size(47, 17)
        Me.USE_NFS.TabIndex = 89
        Me.USE_NFS.Text = "NFS"
        Me.USE_NFS.UseVisualStyleBackColor = True
        '
        'USE_SNMP
        '
        Me.USE_SNMP.AutoSize = True
        Me.USE_SNMP.Checked = True
        Me.USE_SNMP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.USE_SNMP.Location = New System.Drawing.Point(16, 242)
        Me.USE_SNMP.Margin = New System.Windows.Forms.Padding(4)
        Me.USE_SNMP.Name = "USE_SNMP"
        Me.USE_SNMP.Size = New System.Drawing.Size(57, 17)
        Me.USE_SNMP.TabIndex = 90
        Me.USE_SNMP.Text = "SNMP"
        Me.USE_SNMP.UseVisualStyleBackColor = True
        '
        'USE_SUA
        '
        Me.USE_SUA.AutoSize = True
        Me.USE_SUA.Checked = True
        Me.USE_SUA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.USE_SUA.Location = New System.Drawing.Point(16, 264)
        Me.USE_SUA.Margin = New System.Windows.Forms.Padding(4)
        Me.USE_SUA.Name = "USE_SUA"
        Me.USE_SUA.Size = New System.Drawing.Size(48, 17)
        Me.USE_SUA.TabIndex = 91
        Me.USE_SUA.Text = "SUA"
        Me.USE_SUA.UseVisualStyleBackColor = True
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
        Me.UpdateListVersion.Size = New System.Drawing.Size(164, 21)
        Me.UpdateListVersion.TabIndex = 32
        Me.UpdateListVersion.Text = "Update 2022-05-10"
        Me.UpdateListVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'New_Text
        '
        Me.New_Text.AutoSize = True
        Me.New_Text.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.New_Text.Location = New System.Drawing.Point(404, 323)
        Me.New_Text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.New_Text.Name = "New_Text"
        Me.New_Text.Size = New System.Drawing.Size(60, 16)
        Me.New_Text.TabIndex = 38
        Me.New_Text.Text = "to Add :"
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
        'Timer2
        '
        '
        'Cluster_NUM
        '
        Me.Cluster_NUM.AutoSize = True
        Me.Cluster_NUM.ForeColor = System.Drawing.Color.Blue
        Me.Cluster_NUM.Location = New System.Drawing.Point(286, 178)
        Me.Cluster_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Cluster_NUM.Name = "Cluster_NUM"
        Me.Cluster_NUM.Size = New System.Drawing.Size(70, 13)
        Me.Cluster_NUM.TabIndex = 61
        Me.Cluster_NUM.Text = "Cluster_NUM"
        '
        'Driver_NUM
        '
        Me.Driver_NUM.AutoSize = True
        Me.Driver_NUM.ForeColor = System.Drawing.Color.Blue
        Me.Driver_NUM.Location = New System.Drawing.Point(286, 331)
        Me.Driver_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Driver_NUM.Name = "Driver_NUM"
        Me.Driver_NUM.Size = New System.Drawing.Size(66, 13)
        Me.Driver_NUM.TabIndex = 65
        Me.Driver_NUM.Text = "Driver_NUM"
        '
        'Embedded_NUM
        '
        Me.Embedded_NUM.AutoSize = True
        Me.Embedded_NUM.ForeColor = System.Drawing.Color.Blue
        Me.Embedded_NUM.Location = New System.Drawing.Point(286, 309)
        Me.Embedded_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Embedded_NUM.Name = "Embedded_NUM"
        Me.Embedded_NUM.Size = New System.Drawing.Size(89, 13)
        Me.Embedded_NUM.TabIndex = 67
        Me.Embedded_NUM.Text = "Embedded_NUM"
        '
        'remoteFX_NUM
        '
        Me.remoteFX_NUM.AutoSize = True
        Me.remoteFX_NUM.ForeColor = System.Drawing.Color.Blue
        Me.remoteFX_NUM.Location = New System.Drawing.Point(286, 200)
        Me.remoteFX_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.remoteFX_NUM.Name = "remoteFX_NUM"
        Me.remoteFX_NUM.Size = New System.Drawing.Size(83, 13)
        Me.remoteFX_NUM.TabIndex = 77
        Me.remoteFX_NUM.Text = "remoteFX_NUM"
        '
        'NFS_NUM
        '
        Me.NFS_NUM.AutoSize = True
        Me.NFS_NUM.ForeColor = System.Drawing.Color.Blue
        Me.NFS_NUM.Location = New System.Drawing.Point(98, 222)
        Me.NFS_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.NFS_NUM.Name = "NFS_NUM"
        Me.NFS_NUM.Size = New System.Drawing.Size(59, 13)
        Me.NFS_NUM.TabIndex = 75
        Me.NFS_NUM.Text = "NFS_NUM"
        '
        'MSMQ_NUM
        '
        Me.MSMQ_NUM.AutoSize = True
        Me.MSMQ_NUM.ForeColor = System.Drawing.Color.Blue
        Me.MSMQ_NUM.Location = New System.Drawing.Point(98, 200)
        Me.MSMQ_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MSMQ_NUM.Name = "MSMQ_NUM"
        Me.MSMQ_NUM.Size = New System.Drawing.Size(71, 13)
        Me.MSMQ_NUM.TabIndex = 73
        Me.MSMQ_NUM.Text = "MSMQ_NUM"
        '
        'IIS_NUM
        '
        Me.IIS_NUM.AutoSize = True
        Me.IIS_NUM.ForeColor = System.Drawing.Color.Blue
        Me.IIS_NUM.Location = New System.Drawing.Point(98, 178)
        Me.IIS_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.IIS_NUM.Name = "IIS_NUM"
        Me.IIS_NUM.Size = New System.Drawing.Size(51, 13)
        Me.IIS_NUM.TabIndex = 71
        Me.IIS_NUM.Text = "IIS_NUM"
        '
        'HyperV_NUM
        '
        Me.HyperV_NUM.AutoSize = True
        Me.HyperV_NUM.ForeColor = System.Drawing.Color.Blue
        Me.HyperV_NUM.Location = New System.Drawing.Point(98, 309)
        Me.HyperV_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HyperV_NUM.Name = "HyperV_NUM"
        Me.HyperV_NUM.Size = New System.Drawing.Size(73, 13)
        Me.HyperV_NUM.TabIndex = 69
        Me.HyperV_NUM.Text = "HyperV_NUM"
        '
        'SNMP_NUM
        '
        Me.SNMP_NUM.AutoSize = True
        Me.SNMP_NUM.ForeColor = System.Drawing.Color.Blue
        Me.SNMP_NUM.Location = New System.Drawing.Point(98, 244)
        Me.SNMP_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SNMP_NUM.Name = "SNMP_NUM"
        Me.SNMP_NUM.Size = New System.Drawing.Size(69, 13)
        Me.SNMP_NUM.TabIndex = 79
        Me.SNMP_NUM.Text = "SNMP_NUM"
        '
        'SUA_NUM
        '
        Me.SUA_NUM.AutoSize = True
        Me.SUA_NUM.ForeColor = System.Drawing.Color.Blue
        Me.SUA_NUM.Location = New System.Drawing.Point(98, 266)
        Me.SUA_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SUA_NUM.Name = "SUA_NUM"
        Me.SUA_NUM.Size = New System.Drawing.Size(60, 13)
        Me.SUA_NUM.TabIndex = 81
        Me.SUA_NUM.Text = "SUA_NUM"
        '
        'WMP_NUM
        '
        Me.WMP_NUM.AutoSize = True
        Me.WMP_NUM.ForeColor = System.Drawing.Color.Blue
        Me.WMP_NUM.Location = New System.Drawing.Point(98, 287)
        Me.WMP_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.WMP_NUM.Name = "WMP_NUM"
        Me.WMP_NUM.Size = New System.Drawing.Size(65, 13)
        Me.WMP_NUM.TabIndex = 83
        Me.WMP_NUM.Text = "WMP_NUM"
        '
        'NoCat_NUM
        '
        Me.NoCat_NUM.AutoSize = True
        Me.NoCat_NUM.ForeColor = System.Drawing.Color.Blue
        Me.NoCat_NUM.Location = New System.Drawing.Point(286, 353)
        Me.NoCat_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.NoCat_NUM.Name = "NoCat_NUM"
        Me.NoCat_NUM.Size = New System.Drawing.Size(68, 13)
        Me.NoCat_NUM.TabIndex = 85
        Me.NoCat_NUM.Text = "NoCat_NUM"
        '
        'BF_Text
        '
        Me.BF_Text.AutoSize = True
        Me.BF_Text.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BF_Text.Location = New System.Drawing.Point(404, 227)
        Me.BF_Text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BF_Text.Name = "BF_Text"
        Me.BF_Text.Size = New System.Drawing.Size(144, 16)
        Me.BF_Text.TabIndex = 92
        Me.BF_Text.Text = "Forced LDR install :"
        '
        'Removed_Text
        '
        Me.Removed_Text.AutoSize = True
        Me.Removed_Text.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Removed_Text.Location = New System.Drawing.Point(404, 291)
        Me.Removed_Text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Removed_Text.Name = "Removed_Text"
        Me.Removed_Text.Size = New System.Drawing.Size(92, 16)
        Me.Removed_Text.TabIndex = 93
        Me.Removed_Text.Text = "to Remove :"
        '
        'ShowTotal
        '
        Me.ShowTotal.AutoSize = True
        Me.ShowTotal.FlatAppearance.BorderSize = 2
        Me.ShowTotal.Location = New System.Drawing.Point(285, 506)
        Me.ShowTotal.Margin = New System.Windows.Forms.Padding(4)
        Me.ShowTotal.Name = "ShowTotal"
        Me.ShowTotal.Size = New System.Drawing.Size(106, 27)
        Me.ShowTotal.TabIndex = 95
        Me.ShowTotal.Text = "Show Totals"
        Me.ShowTotal.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ShowTotal.UseVisualStyleBackColor = True
        '
        'USE_Cluster
        '
        Me.USE_Cluster.AutoSize = True
        Me.USE_Cluster.Checked = True
        Me.USE_Cluster.CheckState = System.Windows.Forms.CheckState.Checked
        Me.USE_Cluster.Location = New System.Drawing.Point(205, 176)
        Me.USE_Cluster.Margin = New System.Windows.Forms.Padding(4)
        Me.USE_Cluster.Name = "USE_Cluster"
        Me.USE_Cluster.Size = New System.Drawing.Size(58, 17)
        Me.USE_Cluster.TabIndex = 97
        Me.USE_Cluster.Text = "Cluster"
        Me.USE_Cluster.UseVisualStyleBackColor = True
        '
        'USE_HyperV
        '
        Me.USE_HyperV.AutoSize = True
        Me.USE_HyperV.Checked = True
        Me.USE_HyperV.CheckState = System.Windows.Forms.CheckState.Checked
        Me.USE_HyperV.Location = New System.Drawing.Point(16, 307)
        Me.USE_HyperV.Margin = New System.Windows.Forms.Padding(4)
        Me.USE_HyperV.Name = "USE_HyperV"
        Me.USE_HyperV.Size = New System.Drawing.Size(64, 17)
        Me.USE_HyperV.TabIndex = 98
        Me.USE_HyperV.Text = "Hyper-V"
        Me.USE_HyperV.UseVisualStyleBackColor = True
        '
        'USE_remoteFX
        '
        Me.USE_remoteFX.AutoSize = True
        Me.USE_remoteFX.Checked = True
        Me.USE_remoteFX.CheckState = System.Windows.Forms.CheckState.Checked
        Me.USE_remoteFX.Enabled = False
        Me.USE_remoteFX.Location = New System.Drawing.Point(205, 198)
        Me.USE_remoteFX.Margin = New System.Windows.Forms.Padding(4)
        Me.USE_remoteFX.Name = "USE_remoteFX"
        Me.USE_remoteFX.Size = New System.Drawing.Size(71, 17)
        Me.USE_remoteFX.TabIndex = 99
        Me.USE_remoteFX.Text = "remoteFX"
        Me.USE_remoteFX.UseVisualStyleBackColor = True
        '
        'USE_WMP
        '
        Me.USE_WMP.AutoSize = True
        Me.USE_WMP.Checked = True
        Me.USE_WMP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.USE_WMP.Location = New System.Drawing.Point(16, 285)
        Me.USE_WMP.Margin = New System.Windows.Forms.Padding(4)
        Me.USE_WMP.Name = "USE_WMP"
        Me.USE_WMP.Size = New System.Drawing.Size(55, 17)
        Me.USE_WMP.TabIndex = 101
        Me.USE_WMP.Text = "Media"
        Me.USE_WMP.UseVisualStyleBackColor = True
        '
        'USE_Embedded
        '
        Me.USE_Embedded.AutoSize = True
        Me.USE_Embedded.Checked = True
        Me.USE_Embedded.CheckState = System.Windows.Forms.CheckState.Checked
        Me.USE_Embedded.Enabled = False
        Me.USE_Embedded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.USE_Embedded.Location = New System.Drawing.Point(205, 307)
        Me.USE_Embedded.Margin = New System.Windows.Forms.Padding(4)
        Me.USE_Embedded.Name = "USE_Embedded"
        Me.USE_Embedded.Size = New System.Drawing.Size(62, 17)
        Me.USE_Embedded.TabIndex = 102
        Me.USE_Embedded.Text = "Embed."
        Me.USE_Embedded.UseVisualStyleBackColor = True
        '
        'USE_Driver
        '
        Me.USE_Driver.AutoSize = True
        Me.USE_Driver.Checked = True
        Me.USE_Driver.CheckState = System.Windows.Forms.CheckState.Checked
        Me.USE_Driver.Enabled = False
        Me.USE_Driver.Location = New System.Drawing.Point(205, 329)
        Me.USE_Driver.Margin = New System.Windows.Forms.Padding(4)
        Me.USE_Driver.Name = "USE_Driver"
        Me.USE_Driver.Size = New System.Drawing.Size(54, 17)
        Me.USE_Driver.TabIndex = 103
        Me.USE_Driver.Text = "Driver"
        Me.USE_Driver.UseVisualStyleBackColor = True
        '
        'USE_NoCat
        '
        Me.USE_NoCat.AutoSize = True
        Me.USE_NoCat.Checked = True
        Me.USE_NoCat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.USE_NoCat.Enabled = False
        Me.USE_NoCat.Location = New System.Drawing.Point(205, 351)
        Me.USE_NoCat.Margin = New System.Windows.Forms.Padding(4)
        Me.USE_NoCat.Name = "USE_NoCat"
        Me.USE_NoCat.Size = New System.Drawing.Size(62, 17)
        Me.USE_NoCat.TabIndex = 104
        Me.USE_NoCat.Text = "No Cat."
        Me.USE_NoCat.UseVisualStyleBackColor = True
        '
        'USE_GroupP
        '
        Me.USE_GroupP.AutoSize = True
        Me.USE_GroupP.Checked = True
        Me.USE_GroupP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.USE_GroupP.Enabled = False
        Me.USE_GroupP.Location = New System.Drawing.Point(205, 264)
        Me.USE_GroupP.Margin = New System.Windows.Forms.Padding(4)
        Me.USE_GroupP.Name = "USE_GroupP"
        Me.USE_GroupP.Size = New System.Drawing.Size(62, 17)
        Me.USE_GroupP.TabIndex = 105
        Me.USE_GroupP.Text = "GroupP"
        Me.USE_GroupP.UseVisualStyleBackColor = True
        '
        'GroupP_NUM
        '
        Me.GroupP_NUM.AutoSize = True
        Me.GroupP_NUM.ForeColor = System.Drawing.Color.Blue
        Me.GroupP_NUM.Location = New System.Drawing.Point(286, 266)
        Me.GroupP_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.GroupP_NUM.Name = "GroupP_NUM"
        Me.GroupP_NUM.Size = New System.Drawing.Size(74, 13)
        Me.GroupP_NUM.TabIndex = 106
        Me.GroupP_NUM.Text = "GroupP_NUM"
        '
        'USE_VMdriver
        '
        Me.USE_VMdriver.AutoSize = True
        Me.USE_VMdriver.Checked = True
        Me.USE_VMdriver.CheckState = System.Windows.Forms.CheckState.Checked
        Me.USE_VMdriver.Location = New System.Drawing.Point(205, 285)
        Me.USE_VMdriver.Margin = New System.Windows.Forms.Padding(4)
        Me.USE_VMdriver.Name = "USE_VMdriver"
        Me.USE_VMdriver.Size = New System.Drawing.Size(68, 17)
        Me.USE_VMdriver.TabIndex = 107
        Me.USE_VMdriver.Text = "VMdriver"
        Me.USE_VMdriver.UseVisualStyleBackColor = True
        '
        'VMdriver_NUM
        '
        Me.VMdriver_NUM.AutoSize = True
        Me.VMdriver_NUM.ForeColor = System.Drawing.Color.Blue
        Me.VMdriver_NUM.Location = New System.Drawing.Point(286, 287)
        Me.VMdriver_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.VMdriver_NUM.Name = "VMdriver_NUM"
        Me.VMdriver_NUM.Size = New System.Drawing.Size(80, 13)
        Me.VMdriver_NUM.TabIndex = 108
        Me.VMdriver_NUM.Text = "VMdriver_NUM"
        '
        'HideOverview
        '
        Me.HideOverview.AutoSize = True
        Me.HideOverview.FlatAppearance.BorderSize = 2
        Me.HideOverview.Location = New System.Drawing.Point(49, 506)
        Me.HideOverview.Margin = New System.Windows.Forms.Padding(4)
        Me.HideOverview.Name = "HideOverview"
        Me.HideOverview.Size = New System.Drawing.Size(106, 27)
        Me.HideOverview.TabIndex = 110
        Me.HideOverview.Text = "Hide Overview"
        Me.HideOverview.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.HideOverview.UseVisualStyleBackColor = True
        Me.HideOverview.Visible = False
        '
        'USE_NET35
        '
        Me.USE_NET35.AutoSize = True
        Me.USE_NET35.Checked = True
        Me.USE_NET35.CheckState = System.Windows.Forms.CheckState.Checked
        Me.USE_NET35.Location = New System.Drawing.Point(16, 351)
        Me.USE_NET35.Margin = New System.Windows.Forms.Padding(4)
        Me.USE_NET35.Name = "USE_NET35"
        Me.USE_NET35.Size = New System.Drawing.Size(60, 17)
        Me.USE_NET35.TabIndex = 112
        Me.USE_NET35.Text = "NET35"
        Me.USE_NET35.UseVisualStyleBackColor = True
        '
        'NET35_NUM
        '
        Me.NET35_NUM.AutoSize = True
        Me.NET35_NUM.ForeColor = System.Drawing.Color.Blue
        Me.NET35_NUM.Location = New System.Drawing.Point(98, 353)
        Me.NET35_NUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.NET35_NUM.Name = "NET35_NUM"
        Me.NET35_NUM.Size = New System.Drawing.Size(72, 13)
        Me.NET35_NUM.TabIndex = 111
        Me.NET35_NUM.Text = "NET35_NUM"
        '
        'CheckBox_Remove_preview_SatisfyWU
        '
        Me.CheckBox_Remove_preview_SatisfyWU.AutoSize = True
        Me.CheckBox_Remove_preview_SatisfyWU.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox_Remove_preview_SatisfyWU.Location = New System.Drawing.Point(205, 431)
        Me.CheckBox_Remove_preview_SatisfyWU.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_Remove_preview_SatisfyWU.Name = "CheckBox_Remove_preview_SatisfyWU"
        Me.CheckBox_Remove_preview_SatisfyWU.Size = New System.Drawing.Size(311, 17)
        Me.CheckBox_Remove_preview_SatisfyWU.TabIndex = 113
        Me.CheckBox_Remove_preview_SatisfyWU.Text = "ignore ""Satisfy WU"" updates only needed for preview rollups"
        Me.ToolTip1.SetToolTip(Me.CheckBox_Remove_preview_SatisfyWU, resources.GetString("CheckBox_Remove_preview_SatisfyWU.ToolTip"))
        Me.CheckBox_Remove_preview_SatisfyWU.UseVisualStyleBackColor = True
        '
        'Get_Check_Options2
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(110.0!, 110.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.CancelButton = Me.CANCEL_Button
        Me.ClientSize = New System.Drawing.Size(680, 645)
        Me.Controls.Add(Me.CheckBox_Remove_preview_SatisfyWU)
        Me.Controls.Add(Me.USE_NET35)
        Me.Controls.Add(Me.NET35_NUM)
        Me.Controls.Add(Me.BF_NUM)
        Me.Controls.Add(Me.HideOverview)
        Me.Controls.Add(Me.CheckBox_SatisfyWU)
        Me.Controls.Add(Me.VMdriver_NUM)
        Me.Controls.Add(Me.USE_VMdriver)
        Me.Controls.Add(Me.GroupP_NUM)
        Me.Controls.Add(Me.USE_GroupP)
        Me.Controls.Add(Me.USE_NoCat)
        Me.Controls.Add(Me.USE_Driver)
        Me.Controls.Add(Me.USE_Embedded)
        Me.Controls.Add(Me.USE_WMP)
        Me.Controls.Add(Me.USE_remoteFX)
        Me.Controls.Add(Me.USE_HyperV)
        Me.Controls.Add(Me.USE_Cluster)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ShowTotal)
        Me.Controls.Add(Me.Removed_NUM)
        Me.Controls.Add(Me.Removed_Text)
        Me.Controls.Add(Me.BF_Text)
        Me.Controls.Add(Me.USE_SUA)
        Me.Controls.Add(Me.USE_SNMP)
        Me.Controls.Add(Me.USE_NFS)
        Me.Controls.Add(Me.USE_MSMQ)
        Me.Controls.Add(Me.USE_IIS)
        Me.Controls.Add(Me.CheckBox_BF)
        Me.Controls.Add(Me.NoCat_NUM)
        Me.Controls.Add(Me.WMP_NUM)
        Me.Controls.Add(Me.SUA_NUM)
        Me.Controls.Add(Me.SNMP_NUM)
        Me.Controls.Add(Me.remoteFX_NUM)
        Me.Controls.Add(Me.NFS_NUM)
        Me.Controls.Add(Me.MSMQ_NUM)
        Me.Controls.Add(Me.IIS_NUM)
        Me.Controls.Add(Me.HyperV_NUM)
        Me.Controls.Add(Me.Embedded_NUM)
        Me.Controls.Add(Me.Driver_NUM)
        Me.Controls.Add(Me.Cluster_NUM)
        Me.Controls.Add(Me.spsuperseded_NOT_RUN)
        Me.Controls.Add(Me.Num_of_Bad_Found)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.New_NUM)
        Me.Controls.Add(Me.New_Text)
        Me.Controls.Add(Me.UpdateListVersion)
        Me.Controls.Add(Me.DataLinesOut)
        Me.Controls.Add(Me.GDRLDR_NUM)
        Me.Controls.Add(Me.GDRLDR_Text)
        Me.Controls.Add(Me.Superseded_NUM)
        Me.Controls.Add(Me.Superseded_Text)
        Me.Controls.Add(Me.MissingPackages)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.DataLinesRef)
        Me.Controls.Add(Me.DataLines)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Packs_in_text)
        Me.Controls.Add(Me.FoundationRef)
        Me.Controls.Add(Me.FoundationIn)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Outputfilename)
        Me.Controls.Add(Me.Check_GDR_LDR)
        Me.Controls.Add(Me.CheckBox_superseded)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.Filiale)
        Me.Controls.Add(Me.Testlauf)
        Me.Controls.Add(Me.Action_Text)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Update_Link)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Output_Text)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(104, 102)
        Me.Name = "Get_Check_Options2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Check Options"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents CheckBox_superseded As System.Windows.Forms.CheckBox
    Friend WithEvents Check_GDR_LDR As System.Windows.Forms.CheckBox
    Friend WithEvents Outputfilename As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FoundationIn As System.Windows.Forms.Label
    Friend WithEvents FoundationRef As System.Windows.Forms.Label
    Friend WithEvents Packs_in_text As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DataLines As System.Windows.Forms.Label
    Friend WithEvents DataLinesRef As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MissingPackages As System.Windows.Forms.Label
    Friend WithEvents Superseded_Text As System.Windows.Forms.Label
    Friend WithEvents Superseded_NUM As System.Windows.Forms.Label
    Friend WithEvents GDRLDR_NUM As System.Windows.Forms.Label
    Friend WithEvents GDRLDR_Text As System.Windows.Forms.Label
    Friend WithEvents DataLinesOut As System.Windows.Forms.Label
    Friend WithEvents Output_Text As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents UpdateListVersion As System.Windows.Forms.Label
    Friend WithEvents New_NUM As System.Windows.Forms.Label
    Friend WithEvents New_Text As System.Windows.Forms.Label
    Friend WithEvents Num_of_Bad_Found As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BF_NUM As System.Windows.Forms.Label
    Friend WithEvents spsuperseded_NOT_RUN As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Cluster_NUM As System.Windows.Forms.Label
    Friend WithEvents Driver_NUM As System.Windows.Forms.Label
    Friend WithEvents Embedded_NUM As System.Windows.Forms.Label
    Friend WithEvents remoteFX_NUM As System.Windows.Forms.Label
    Friend WithEvents NFS_NUM As System.Windows.Forms.Label
    Friend WithEvents MSMQ_NUM As System.Windows.Forms.Label
    Friend WithEvents IIS_NUM As System.Windows.Forms.Label
    Friend WithEvents HyperV_NUM As System.Windows.Forms.Label
    Friend WithEvents SNMP_NUM As System.Windows.Forms.Label
    Friend WithEvents SUA_NUM As System.Windows.Forms.Label
    Friend WithEvents WMP_NUM As System.Windows.Forms.Label
    Friend WithEvents NoCat_NUM As System.Windows.Forms.Label
    Friend WithEvents CheckBox_BF As System.Windows.Forms.CheckBox
    Friend WithEvents USE_IIS As System.Windows.Forms.CheckBox
    Friend WithEvents USE_MSMQ As System.Windows.Forms.CheckBox
    Friend WithEvents USE_NFS As System.Windows.Forms.CheckBox
    Friend WithEvents USE_SNMP As System.Windows.Forms.CheckBox
    Friend WithEvents USE_SUA As System.Windows.Forms.CheckBox
    Friend WithEvents BF_Text As System.Windows.Forms.Label
    Friend WithEvents Removed_Text As System.Windows.Forms.Label
    Friend WithEvents Removed_NUM As System.Windows.Forms.Label
    Friend WithEvents ShowTotal As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents USE_Cluster As System.Windows.Forms.CheckBox
    Friend WithEvents USE_HyperV As System.Windows.Forms.CheckBox
    Friend WithEvents USE_remoteFX As System.Windows.Forms.CheckBox
    Friend WithEvents USE_WMP As System.Windows.Forms.CheckBox
    Friend WithEvents USE_Embedded As System.Windows.Forms.CheckBox
    Friend WithEvents USE_Driver As System.Windows.Forms.CheckBox
    Friend WithEvents USE_NoCat As System.Windows.Forms.CheckBox
    Friend WithEvents USE_GroupP As System.Windows.Forms.CheckBox
    Friend WithEvents GroupP_NUM As System.Windows.Forms.Label
    Friend WithEvents USE_VMdriver As System.Windows.Forms.CheckBox
    Friend WithEvents VMdriver_NUM As System.Windows.Forms.Label
    Friend WithEvents CheckBox_SatisfyWU As System.Windows.Forms.CheckBox
    Friend WithEvents HideOverview As System.Windows.Forms.Button
    Friend WithEvents USE_NET35 As System.Windows.Forms.CheckBox
    Friend WithEvents NET35_NUM As System.Windows.Forms.Label
    Friend WithEvents CheckBox_Remove_preview_SatisfyWU As System.Windows.Forms.CheckBox
End Class
