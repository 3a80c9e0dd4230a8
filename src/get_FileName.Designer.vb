<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Get_FileName
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Get_FileName))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.CANCEL_Button = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Testlauf = New System.Windows.Forms.Label()
        Me.Filiale = New System.Windows.Forms.Label()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.FileName = New System.Windows.Forms.TextBox()
        Me.Browse_Button = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.UpdateListVersion = New System.Windows.Forms.Label()
        Me.No_admin_rights_warning = New System.Windows.Forms.Label()
        Me.DVD_ONLINE_TEXT = New System.Windows.Forms.Label()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(479, 284)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(162, 33)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.AutoSize = True
        Me.OK_Button.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.OK_Button.Location = New System.Drawing.Point(4, 4)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(73, 25)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'CANCEL_Button
        '
        Me.CANCEL_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CANCEL_Button.AutoSize = True
        Me.CANCEL_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CANCEL_Button.Location = New System.Drawing.Point(85, 4)
        Me.CANCEL_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.CANCEL_Button.Name = "CANCEL_Button"
        Me.CANCEL_Button.Size = New System.Drawing.Size(73, 25)
        Me.CANCEL_Button.TabIndex = 1
        Me.CANCEL_Button.Text = "Cancel"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(12, 290)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(161, 20)
        Me.LinkLabel1.TabIndex = 1
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = Version_Check_text
        Me.LinkLabel1.Cursor = Cursors.Hand

        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 57)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(617, 117)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 193)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(622, 21)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Enter Filename :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Testlauf
        '
        Me.Testlauf.AutoSize = True
        Me.Testlauf.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Testlauf.ForeColor = System.Drawing.Color.Red
        Me.Testlauf.Location = New System.Drawing.Point(210, 8)
        Me.Testlauf.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Testlauf.Name = "Testlauf"
        Me.Testlauf.Size = New System.Drawing.Size(154, 31)
        Me.Testlauf.TabIndex = 7
        Me.Testlauf.Text = "TESTLAUF"
        '
        'Filiale
        '
        Me.Filiale.AutoSize = True
        Me.Filiale.Font = New System.Drawing.Font("Microsoft Sans Serif", 28.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Filiale.Location = New System.Drawing.Point(528, 8)
        Me.Filiale.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Filiale.Name = "Filiale"
        Me.Filiale.Size = New System.Drawing.Size(108, 48)
        Me.Filiale.TabIndex = 8
        Me.Filiale.Text = "BRITENIX"
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = My.Resources.Jallevel_Update_Checker1
        Me.LogoPictureBox.Location = New System.Drawing.Point(19, 8)
        Me.LogoPictureBox.Margin = New System.Windows.Forms.Padding(2)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(154, 49)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPictureBox.TabIndex = 6
        Me.LogoPictureBox.TabStop = False
        '
        'FileName
        '
        Me.FileName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileName.HideSelection = False
        Me.FileName.Location = New System.Drawing.Point(19, 216)
        Me.FileName.Margin = New System.Windows.Forms.Padding(4)
        Me.FileName.Name = "FileName"
        Me.FileName.Size = New System.Drawing.Size(580, 21)
        Me.FileName.TabIndex = 4
        Me.FileName.TabStop = False
        Me.FileName.Text = "packages.txt"
        Me.FileName.WordWrap = False
        '
        'Browse_Button
        '
        Me.Browse_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Browse_Button.ForeColor = System.Drawing.SystemColors.Control
        Me.Browse_Button.Image = My.Resources.Open
        Me.Browse_Button.Location = New System.Drawing.Point(608, 213)
        Me.Browse_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.Browse_Button.Name = "Browse_Button"
        Me.Browse_Button.Size = New System.Drawing.Size(26, 26)
        Me.Browse_Button.TabIndex = 2
        Me.Browse_Button.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'UpdateListVersion
        '
        Me.UpdateListVersion.AutoSize = True
        Me.UpdateListVersion.BackColor = System.Drawing.Color.DarkBlue
        Me.UpdateListVersion.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateListVersion.ForeColor = System.Drawing.Color.White
        Me.UpdateListVersion.Location = New System.Drawing.Point(246, 290)
        Me.UpdateListVersion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.UpdateListVersion.Name = "UpdateListVersion"
        Me.UpdateListVersion.Size = New System.Drawing.Size(149, 19)
        Me.UpdateListVersion.TabIndex = 3
        Me.UpdateListVersion.Text = "Update 2022-05-10"
        Me.UpdateListVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        '
        'No_admin_rights_warning
        '
        Me.No_admin_rights_warning.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.No_admin_rights_warning.ForeColor = System.Drawing.Color.Red
        Me.No_admin_rights_warning.Location = New System.Drawing.Point(196, 170)
        Me.No_admin_rights_warning.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.No_admin_rights_warning.Name = "No_admin_rights_warning"
        Me.No_admin_rights_warning.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.No_admin_rights_warning.Size = New System.Drawing.Size(442, 14)
        Me.No_admin_rights_warning.TabIndex = 9
        Me.No_admin_rights_warning.Text = "You don't have admin rights. You must create the packages.txt file externally!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.No_admin_rights_warning.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DVD_ONLINE_TEXT
        '
        Me.DVD_ONLINE_TEXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DVD_ONLINE_TEXT.ForeColor = System.Drawing.Color.Red
        Me.DVD_ONLINE_TEXT.Location = New System.Drawing.Point(479, 248)
        Me.DVD_ONLINE_TEXT.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.DVD_ONLINE_TEXT.Name = "DVD_ONLINE_TEXT"
        Me.DVD_ONLINE_TEXT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DVD_ONLINE_TEXT.Size = New System.Drawing.Size(158, 26)
        Me.DVD_ONLINE_TEXT.TabIndex = 10
        Me.DVD_ONLINE_TEXT.Text = "DVD-Image"
        Me.DVD_ONLINE_TEXT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Get_FileName
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(106.0!, 106.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CancelButton = Me.CANCEL_Button
        Me.ClientSize = New System.Drawing.Size(655, 329)
        Me.Controls.Add(Me.DVD_ONLINE_TEXT)
        Me.Controls.Add(Me.No_admin_rights_warning)
        Me.Controls.Add(Me.UpdateListVersion)
        Me.Controls.Add(Me.Browse_Button)
        Me.Controls.Add(Me.FileName)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.Filiale)
        Me.Controls.Add(Me.Testlauf)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Get_FileName"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enter File Name"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents CANCEL_Button As Button
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Testlauf As Label
    Friend WithEvents Filiale As Label
    Friend WithEvents LogoPictureBox As PictureBox
    Friend WithEvents FileName As TextBox
    Friend WithEvents Browse_Button As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents UpdateListVersion As Label
    Friend WithEvents No_admin_rights_warning As Label
    Friend WithEvents DVD_ONLINE_TEXT As Label
End Class
