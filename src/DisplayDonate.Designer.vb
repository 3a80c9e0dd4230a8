<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DisplayDonate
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
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(DisplayDonate))
        Label1 = New Label()
        Testlauf = New Label()
        Filiale = New Label()
        LogoPictureBox = New PictureBox()
        OK_Button = New Button()
        Label6 = New Label()
        Button2 = New Button()
        Button1 = New Button()
        Label5 = New Label()
        PictureBox3 = New PictureBox()
        PictureBox2 = New PictureBox()
        PictureBox1 = New PictureBox()
        Label4 = New Label()
        TextBox3 = New TextBox()
        Label3 = New Label()
        TextBox2 = New TextBox()
        Label2 = New Label()
        TextBox1 = New TextBox()
        ToolTip1 = New ToolTip(components)
        CType(LogoPictureBox, ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox3, ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox2, ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Drawing.Font("Lucida Console", 11F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        Label1.ForeColor = Drawing.Color.DarkGreen
        Label1.Location = New Point(0, 0)
        Label1.Margin = New Padding(2, 0, 2, 0)
        Label1.Name = "Label1"
        Label1.Padding = New Padding(25, 0, 15, 0)
        Label1.Size = New Size(88, 17)
        Label1.TabIndex = 2
        Label1.Text = "TEST"
        ' 
        ' Testlauf
        ' 
        Testlauf.Anchor = AnchorStyles.Top
        Testlauf.AutoSize = True
        Testlauf.Font = New Drawing.Font("Microsoft Sans Serif", 18F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        Testlauf.ForeColor = Drawing.Color.Green
        Testlauf.Location = New Point(229, 8)
        Testlauf.Margin = New Padding(2, 0, 2, 0)
        Testlauf.Name = "Testlauf"
        Testlauf.Size = New Size(255, 32)
        Testlauf.TabIndex = 4
        Testlauf.Text = "Support the project"
        Testlauf.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Filiale
        ' 
        Filiale.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Filiale.AutoSize = True
        Filiale.Font = New Drawing.Font("Microsoft Sans Serif", 28.2F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        Filiale.Location = New Point(543, 8)
        Filiale.Margin = New Padding(2, 0, 2, 0)
        Filiale.Name = "Filiale"
        Filiale.Size = New Size(116, 52)
        Filiale.TabIndex = 5
        Filiale.Text = "BRITENIX"
        ' 
        ' LogoPictureBox
        ' 
        LogoPictureBox.Image = My.Resources.Resources.Jallevel_Update_Checker1
        LogoPictureBox.Location = New Point(19, 8)
        LogoPictureBox.Margin = New Padding(2)
        LogoPictureBox.Name = "LogoPictureBox"
        LogoPictureBox.Size = New Size(160, 50)
        LogoPictureBox.SizeMode = PictureBoxSizeMode.StretchImage
        LogoPictureBox.TabIndex = 6
        LogoPictureBox.TabStop = False
        ' 
        ' OK_Button
        ' 
        OK_Button.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        OK_Button.AutoSize = True
        OK_Button.Font = New Drawing.Font("Microsoft Sans Serif", 9F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        OK_Button.Location = New Point(557, 285)
        OK_Button.Margin = New Padding(4)
        OK_Button.Name = "OK_Button"
        OK_Button.Size = New Size(87, 34)
        OK_Button.TabIndex = 0
        OK_Button.Text = "Thank You"
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Font = New Drawing.Font("Microsoft Sans Serif", 10F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        Label6.Location = New Point(38, 248)
        Label6.Name = "Label6"
        Label6.Size = New Size(72, 20)
        Label6.TabIndex = 34
        Label6.Text = "Amazon:"
        ' 
        ' Button2
        ' 
        Button2.Image = My.Resources.Resources.amazon_logo
        Button2.Location = New Point(116, 240)
        Button2.Name = "Button2"
        Button2.Size = New Size(130, 37)
        Button2.TabIndex = 33
        ToolTip1.SetToolTip(Button2, "Link to Amazon.de gift card")
        Button2.UseVisualStyleBackColor = True
        ' 
        ' Button1
        ' 
        Button1.Image = CType(resources.GetObject("Button1.Image"), Drawing.Image)
        Button1.Location = New Point(116, 283)
        Button1.Name = "Button1"
        Button1.Size = New Size(130, 37)
        Button1.TabIndex = 32
        ToolTip1.SetToolTip(Button1, "Link to PayPal donate")
        Button1.UseVisualStyleBackColor = True
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Font = New Drawing.Font("Microsoft Sans Serif", 10F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        Label5.Location = New Point(49, 291)
        Label5.Name = "Label5"
        Label5.Size = New Size(61, 20)
        Label5.TabIndex = 31
        Label5.Text = "PayPal:"
        ' 
        ' PictureBox3
        ' 
        PictureBox3.ErrorImage = Nothing
        PictureBox3.Image = My.Resources.Resources.ETC
        PictureBox3.Location = New Point(476, 199)
        PictureBox3.Margin = New Padding(2)
        PictureBox3.Name = "PictureBox3"
        PictureBox3.Size = New Size(26, 23)
        PictureBox3.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox3.TabIndex = 30
        PictureBox3.TabStop = False
        ' 
        ' PictureBox2
        ' 
        PictureBox2.ErrorImage = Nothing
        PictureBox2.Image = My.Resources.Resources.ETH
        PictureBox2.InitialImage = Nothing
        PictureBox2.Location = New Point(476, 160)
        PictureBox2.Margin = New Padding(2)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New Size(26, 23)
        PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox2.TabIndex = 29
        PictureBox2.TabStop = False
        ' 
        ' PictureBox1
        ' 
        PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), Drawing.Image)
        PictureBox1.Location = New Point(476, 124)
        PictureBox1.Margin = New Padding(2)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(26, 23)
        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox1.TabIndex = 28
        PictureBox1.TabStop = False
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Font = New Drawing.Font("Microsoft Sans Serif", 10F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        Label4.Location = New Point(66, 199)
        Label4.Name = "Label4"
        Label4.Size = New Size(44, 20)
        Label4.TabIndex = 27
        Label4.Text = "ETC:"
        ' 
        ' TextBox3
        ' 
        TextBox3.Font = New Drawing.Font("Microsoft Sans Serif", 9F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        TextBox3.Location = New Point(116, 199)
        TextBox3.Name = "TextBox3"
        TextBox3.Size = New Size(355, 23)
        TextBox3.TabIndex = 26
        TextBox3.Text = "0x0000000000000000000000000000000000000002"
        ToolTip1.SetToolTip(TextBox3, "Ethereum classic address")
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Font = New Drawing.Font("Microsoft Sans Serif", 10F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        Label3.Location = New Point(66, 160)
        Label3.Name = "Label3"
        Label3.Size = New Size(45, 20)
        Label3.TabIndex = 25
        Label3.Text = "ETH:"
        ' 
        ' TextBox2
        ' 
        TextBox2.Font = New Drawing.Font("Microsoft Sans Serif", 9F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        TextBox2.Location = New Point(116, 160)
        TextBox2.Name = "TextBox2"
        TextBox2.Size = New Size(355, 23)
        TextBox2.TabIndex = 24
        TextBox2.Text = "0x0000000000000000000000000000000000000001"
        ToolTip1.SetToolTip(TextBox2, "Ethereum address")
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Font = New Drawing.Font("Microsoft Sans Serif", 10F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        Label2.Location = New Point(66, 124)
        Label2.Name = "Label2"
        Label2.Size = New Size(44, 20)
        Label2.TabIndex = 23
        Label2.Text = "BTC:"
        ' 
        ' TextBox1
        ' 
        TextBox1.Font = New Drawing.Font("Microsoft Sans Serif", 9F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        TextBox1.Location = New Point(116, 124)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New Size(355, 23)
        TextBox1.TabIndex = 22
        TextBox1.Text = "1ExampleBtcDonationAddress0000000"
        ToolTip1.SetToolTip(TextBox1, "Bitcoin address")
        ' 
        ' DisplayDonate
        ' 
        AcceptButton = OK_Button
        AutoScaleDimensions = New SizeF(110F, 110F)
        AutoScaleMode = AutoScaleMode.Dpi
        AutoSize = True
        AutoSizeMode = AutoSizeMode.GrowAndShrink
        ClientSize = New Size(674, 339)
        Controls.Add(Label6)
        Controls.Add(Button2)
        Controls.Add(Button1)
        Controls.Add(Label5)
        Controls.Add(PictureBox3)
        Controls.Add(PictureBox2)
        Controls.Add(PictureBox1)
        Controls.Add(Label4)
        Controls.Add(TextBox3)
        Controls.Add(Label3)
        Controls.Add(TextBox2)
        Controls.Add(Label2)
        Controls.Add(TextBox1)
        Controls.Add(LogoPictureBox)
        Controls.Add(Filiale)
        Controls.Add(Testlauf)
        Controls.Add(OK_Button)
        Controls.Add(Label1)
        Icon = CType(resources.GetObject("$this.Icon"), Drawing.Icon)
        Margin = New Padding(4)
        Name = "DisplayDonate"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Update Information"
        CType(LogoPictureBox, ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox3, ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox2, ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Testlauf As Label
    Friend WithEvents Filiale As Label
    Friend WithEvents LogoPictureBox As PictureBox
    Friend WithEvents OK_Button As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents ToolTip1 As ToolTip
End Class
