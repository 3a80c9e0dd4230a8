<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DisplayError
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DisplayError))
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Testlauf = New System.Windows.Forms.Label()
        Me.Filiale = New System.Windows.Forms.Label()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.UpdateListVersion = New System.Windows.Forms.Label()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.LinkLabel1.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(19, 70)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(617, 177)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "TEST"
        '
        'Testlauf
        '
        Me.Testlauf.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Testlauf.ForeColor = System.Drawing.Color.Red
        Me.Testlauf.Location = New System.Drawing.Point(178, 8)
        Me.Testlauf.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Testlauf.Name = "Testlauf"
        Me.Testlauf.Size = New System.Drawing.Size(299, 32)
        Me.Testlauf.TabIndex = 4
        Me.Testlauf.Text = "!!! ERROR !!!"
        Me.Testlauf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Filiale
        '
        Me.Filiale.AutoSize = True
        Me.Filiale.Font = New System.Drawing.Font("Microsoft Sans Serif", 28.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Filiale.Location = New System.Drawing.Point(528, 8)
        Me.Filiale.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Filiale.Name = "Filiale"
        Me.Filiale.Size = New System.Drawing.Size(108, 48)
        Me.Filiale.TabIndex = 5
        Me.Filiale.Text = "BRITENIX"
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = Global.UpdateChecker.My.Resources.Resources.Jallevel_Update_Checker1
        Me.LogoPictureBox.Location = New System.Drawing.Point(19, 8)
        Me.LogoPictureBox.Margin = New System.Windows.Forms.Padding(2)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(154, 49)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPictureBox.TabIndex = 6
        Me.LogoPictureBox.TabStop = False
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(564, 283)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(74, 26)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Exit"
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
        Me.UpdateListVersion.TabIndex = 34
        Me.UpdateListVersion.Text = "Update 2022-05-10"
        Me.UpdateListVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DisplayError
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(106.0!, 106.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(655, 329)
        Me.Controls.Add(Me.UpdateListVersion)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.Filiale)
        Me.Controls.Add(Me.Testlauf)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DisplayError"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "An Error occurred"
        Me.TopMost = True
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Testlauf As System.Windows.Forms.Label
    Friend WithEvents Filiale As System.Windows.Forms.Label
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents UpdateListVersion As System.Windows.Forms.Label

End Class
