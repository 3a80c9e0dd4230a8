<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgramStart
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProgramStart))
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
    Me.YES_Button = New System.Windows.Forms.Button()
    Me.NO_Button = New System.Windows.Forms.Button()
    Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Testlauf = New System.Windows.Forms.Label()
    Me.Filiale = New System.Windows.Forms.Label()
    Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
    Me.TextBox1 = New System.Windows.Forms.TextBox()
    Me.TextBox2 = New System.Windows.Forms.TextBox()
    Me.UpdateListVersion = New System.Windows.Forms.Label()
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
    Me.TableLayoutPanel1.Controls.Add(Me.YES_Button, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.NO_Button, 1, 0)
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(434, 257)
    Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 1
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(148, 31)
    Me.TableLayoutPanel1.TabIndex = 0
    '
    'YES_Button
    '
    Me.YES_Button.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.YES_Button.Font = New System.Drawing.Font("Segoe UI", 7.471698!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.YES_Button.Location = New System.Drawing.Point(4, 4)
    Me.YES_Button.Margin = New System.Windows.Forms.Padding(4)
    Me.YES_Button.Name = "YES_Button"
    Me.YES_Button.Size = New System.Drawing.Size(66, 23)
    Me.YES_Button.TabIndex = 0
    Me.YES_Button.Text = "Yes"
    '
    'NO_Button
    '
    Me.NO_Button.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.NO_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.NO_Button.Font = New System.Drawing.Font("Segoe UI", 7.471698!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.NO_Button.Location = New System.Drawing.Point(78, 4)
    Me.NO_Button.Margin = New System.Windows.Forms.Padding(4)
    Me.NO_Button.Name = "NO_Button"
    Me.NO_Button.Size = New System.Drawing.Size(66, 23)
    Me.NO_Button.TabIndex = 1
    Me.NO_Button.Text = "No"
    '
    'LinkLabel1
    '
    Me.LinkLabel1.AutoSize = True
    Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 10.18868!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LinkLabel1.Location = New System.Drawing.Point(17, 263)
    Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
    Me.LinkLabel1.Name = "LinkLabel1"
    Me.LinkLabel1.Size = New System.Drawing.Size(141, 19)
    Me.LinkLabel1.TabIndex = 2
    Me.LinkLabel1.TabStop = True
    Me.LinkLabel1.Text = MainProgram.Version_Check_text
    Me.LinkLabel1.Cursor = System.Windows.Forms.Cursors.Hand
    '
    'Label1
    '
    Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(17, 52)
    Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(559, 175)
    Me.Label1.TabIndex = 4
    Me.Label1.Text = "Label1"
    '
    'Label2
    '
    Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.Location = New System.Drawing.Point(431, 239)
    Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(146, 15)
    Me.Label2.TabIndex = 3
    Me.Label2.Text = "Read and Understood"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Testlauf
    '
    Me.Testlauf.AutoSize = True
    Me.Testlauf.Font = New System.Drawing.Font("Segoe UI", 18.33962!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Testlauf.ForeColor = System.Drawing.Color.Red
    Me.Testlauf.Location = New System.Drawing.Point(190, 7)
    Me.Testlauf.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
    Me.Testlauf.Name = "Testlauf"
    Me.Testlauf.Size = New System.Drawing.Size(124, 35)
    Me.Testlauf.TabIndex = 5
    Me.Testlauf.Text = "TESTLAUF"
    '
    'Filiale
    '
    Me.Filiale.AutoSize = True
    Me.Filiale.Font = New System.Drawing.Font("Segoe UI", 29.20755!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Filiale.Location = New System.Drawing.Point(478, 7)
    Me.Filiale.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
    Me.Filiale.Name = "Filiale"
    Me.Filiale.Size = New System.Drawing.Size(97, 52)
    Me.Filiale.TabIndex = 6
    Me.Filiale.Text = "BRITENIX"
    Me.Filiale.Visible = False
    '
    'LogoPictureBox
    '
    Me.LogoPictureBox.Image = My.Resources.Resources.Komms_Update_Checker1
    Me.LogoPictureBox.Location = New System.Drawing.Point(17, 7)
    Me.LogoPictureBox.Margin = New System.Windows.Forms.Padding(2)
    Me.LogoPictureBox.Name = "LogoPictureBox"
    Me.LogoPictureBox.Size = New System.Drawing.Size(139, 44)
    Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.LogoPictureBox.TabIndex = 6
    Me.LogoPictureBox.TabStop = False
    '
    'TextBox1
    '
    Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox1.HideSelection = False
    Me.TextBox1.Location = New System.Drawing.Point(21, 171)
    Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
    Me.TextBox1.Name = "TextBox1"
    Me.TextBox1.Size = New System.Drawing.Size(556, 22)
    Me.TextBox1.TabIndex = 8
    Me.TextBox1.TabStop = False
    Me.TextBox1.WordWrap = False
    '
    'TextBox2
    '
    Me.TextBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox2.HideSelection = False
    Me.TextBox2.Location = New System.Drawing.Point(21, 205)
    Me.TextBox2.Margin = New System.Windows.Forms.Padding(4)
    Me.TextBox2.Name = "TextBox2"
    Me.TextBox2.Size = New System.Drawing.Size(556, 22)
    Me.TextBox2.TabIndex = 9
    Me.TextBox2.TabStop = False
    Me.TextBox2.WordWrap = False
    '
    'UpdateListVersion
    '
    Me.UpdateListVersion.AutoSize = True
    Me.UpdateListVersion.BackColor = System.Drawing.Color.DarkBlue
    Me.UpdateListVersion.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UpdateListVersion.ForeColor = System.Drawing.Color.White
    Me.UpdateListVersion.Location = New System.Drawing.Point(223, 263)
    Me.UpdateListVersion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.UpdateListVersion.Name = "UpdateListVersion"
    Me.UpdateListVersion.Size = New System.Drawing.Size(132, 17)
    Me.UpdateListVersion.TabIndex = 33
    Me.UpdateListVersion.Text = "Update 2022-05-10"
    Me.UpdateListVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'ProgramStart
    '
    Me.AcceptButton = Me.YES_Button
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
    Me.AutoSize = True
    Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.CancelButton = Me.NO_Button
    Me.ClientSize = New System.Drawing.Size(593, 298)
    Me.Controls.Add(Me.UpdateListVersion)
    Me.Controls.Add(Me.TextBox2)
    Me.Controls.Add(Me.TextBox1)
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
    Me.Name = "ProgramStart"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Security Advice"
    Me.TopMost = True
    Me.TableLayoutPanel1.ResumeLayout(False)
    CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents YES_Button As System.Windows.Forms.Button
  Friend WithEvents NO_Button As System.Windows.Forms.Button
  Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Testlauf As System.Windows.Forms.Label
  Friend WithEvents Filiale As System.Windows.Forms.Label
  Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
  Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
  Friend WithEvents UpdateListVersion As System.Windows.Forms.Label

End Class
