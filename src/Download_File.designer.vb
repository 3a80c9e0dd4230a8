<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Download_File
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Download_File))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.URL1 = New System.Windows.Forms.TextBox()
        Me.URL2 = New System.Windows.Forms.TextBox()
        Me.URL_show = New System.Windows.Forms.TextBox()
        Me.Download_Dir = New System.Windows.Forms.TextBox()
        Me.cmdDownload = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.ProgBar = New System.Windows.Forms.ProgressBar()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.Diftime = New System.Windows.Forms.Label()
        Me.Ratexxx = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Browse_Download_Dir = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Download_folder_not_found = New System.Windows.Forms.Label()
        Me.KBnumber = New System.Windows.Forms.Label()
        Me.ErrorMSG = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Thread = New System.Windows.Forms.Label()
        Me.Search_Link = New System.Windows.Forms.LinkLabel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.BRITENIX_104x115_fest
        Me.PictureBox1.Location = New System.Drawing.Point(436, 10)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0, 0, 7, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(115, 127)
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'URL1
        '
        Me.URL1.Enabled = False
        Me.URL1.Location = New System.Drawing.Point(16, 10)
        Me.URL1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.URL1.Name = "URL"
        Me.URL1.Size = New System.Drawing.Size(409, 20)
        Me.URL1.TabIndex = 16
        Me.URL1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.URL1.Visible = False
        '
        'URL2
        '
        Me.URL2.Enabled = False
        Me.URL2.Location = New System.Drawing.Point(16, 10)
        Me.URL2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.URL2.Name = "URL"
        Me.URL2.Size = New System.Drawing.Size(409, 20)
        Me.URL2.TabIndex = 16
        Me.URL2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.URL2.Visible = False
        '
        'URL_show
        '
        Me.URL_show.Enabled = False
        Me.URL_show.Location = New System.Drawing.Point(16, 10)
        Me.URL_show.Margin = New System.Windows.Forms.Padding(4)
        Me.URL_show.Name = "URL_show"
        Me.URL_show.Size = New System.Drawing.Size(409, 20)
        Me.URL_show.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.URL_show, "Enter URL of file")
        '
        'Download_Dir
        '
        Me.Download_Dir.Location = New System.Drawing.Point(16, 44)
        Me.Download_Dir.Margin = New System.Windows.Forms.Padding(4)
        Me.Download_Dir.Name = "Download_Dir"
        Me.Download_Dir.Size = New System.Drawing.Size(374, 20)
        Me.Download_Dir.TabIndex = 17
        Me.Download_Dir.Text = "Download dir"
        Me.ToolTip1.SetToolTip(Me.Download_Dir, "Enter folder to download to")
        '
        'cmdDownload
        '
        Me.cmdDownload.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdDownload.Location = New System.Drawing.Point(339, 107)
        Me.cmdDownload.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdDownload.Name = "cmdDownload"
        Me.cmdDownload.Size = New System.Drawing.Size(79, 26)
        Me.cmdDownload.TabIndex = 18
        Me.cmdDownload.Text = "Download"
        Me.ToolTip1.SetToolTip(Me.cmdDownload, "Start Download")
        '
        'Cancel_Button
        '
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Cancel_Button.Location = New System.Drawing.Point(339, 140)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(79, 26)
        Me.Cancel_Button.TabIndex = 19
        Me.Cancel_Button.Text = "Cancel"
        '
        'ProgBar
        '
        Me.ProgBar.Location = New System.Drawing.Point(16, 79)
        Me.ProgBar.Margin = New System.Windows.Forms.Padding(4)
        Me.ProgBar.Name = "ProgBar"
        Me.ProgBar.Size = New System.Drawing.Size(410, 18)
        Me.ProgBar.Step = 1
        Me.ProgBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgBar.TabIndex = 20
        '
        'lblProgress
        '
        Me.lblProgress.Location = New System.Drawing.Point(16, 105)
        Me.lblProgress.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(300, 18)
        Me.lblProgress.TabIndex = 21
        Me.lblProgress.Text = "#Progress"
        '
        'Diftime
        '
        Me.Diftime.AutoSize = True
        Me.Diftime.Location = New System.Drawing.Point(234, 148)
        Me.Diftime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Diftime.Name = "Diftime"
        Me.Diftime.Size = New System.Drawing.Size(26, 15)
        Me.Diftime.TabIndex = 23
        Me.Diftime.Text = "N/A"
        Me.ToolTip1.SetToolTip(Me.Diftime, "estimated time arrival")
        '
        'Ratexxx
        '
        Me.Ratexxx.AutoSize = True
        Me.Ratexxx.Location = New System.Drawing.Point(234, 125)
        Me.Ratexxx.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Ratexxx.Name = "Ratexxx"
        Me.Ratexxx.Size = New System.Drawing.Size(26, 15)
        Me.Ratexxx.TabIndex = 22
        Me.Ratexxx.Text = "N/A"
        '
        'Browse_Download_Dir
        '
        Me.Browse_Download_Dir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Browse_Download_Dir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Browse_Download_Dir.ForeColor = System.Drawing.SystemColors.Control
        Me.Browse_Download_Dir.Image = My.Resources.Open
        Me.Browse_Download_Dir.Location = New System.Drawing.Point(398, 40)
        Me.Browse_Download_Dir.Margin = New System.Windows.Forms.Padding(4)
        Me.Browse_Download_Dir.Name = "Browse_Download_Dir"
        Me.Browse_Download_Dir.Size = New System.Drawing.Size(26, 26)
        Me.Browse_Download_Dir.TabIndex = 105
        Me.ToolTip1.SetToolTip(Me.Browse_Download_Dir, "Browse download folder")
        Me.Browse_Download_Dir.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(193, 148)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 15)
        Me.Label1.TabIndex = 107
        Me.Label1.Text = "eta:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(193, 125)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 15)
        Me.Label2.TabIndex = 106
        Me.Label2.Text = "speed:"
        '
        'Download_folder_not_found
        '
        Me.Download_folder_not_found.AutoSize = True
        Me.Download_folder_not_found.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Download_folder_not_found.ForeColor = System.Drawing.Color.Red
        Me.Download_folder_not_found.Location = New System.Drawing.Point(297, 34)
        Me.Download_folder_not_found.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Download_folder_not_found.Name = "Download_folder_not_found"
        Me.Download_folder_not_found.Size = New System.Drawing.Size(102, 12)
        Me.Download_folder_not_found.TabIndex = 108
        Me.Download_folder_not_found.Text = "the folder does not exist"
        Me.Download_folder_not_found.Visible = False
        '
        'KBnumber
        '
        Me.KBnumber.AutoSize = True
        Me.KBnumber.Location = New System.Drawing.Point(16, 128)
        Me.KBnumber.Margin = New System.Windows.Forms.Padding(0)
        Me.KBnumber.Name = "KBnumber"
        Me.KBnumber.Size = New System.Drawing.Size(26, 15)
        Me.KBnumber.TabIndex = 109
        Me.KBnumber.Text = "N/A"
        '
        'ErrorMSG
        '
        Me.ErrorMSG.AutoSize = True
        Me.ErrorMSG.Location = New System.Drawing.Point(16, 168)
        Me.ErrorMSG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ErrorMSG.Name = "ErrorMSG"
        Me.ErrorMSG.Size = New System.Drawing.Size(0, 15)
        Me.ErrorMSG.TabIndex = 110
        '
        'Thread
        '
        Me.Thread.AutoSize = True
        Me.Thread.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Thread.Location = New System.Drawing.Point(475, 151)
        Me.Thread.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Thread.Name = "Thread"
        Me.Thread.Size = New System.Drawing.Size(0, 18)
        Me.Thread.TabIndex = 111
        '
        'Search_Link
        '
        Me.Search_Link.AutoSize = True
        Me.Search_Link.Enabled = False
        Me.Search_Link.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Search_Link.Location = New System.Drawing.Point(16, 145)
        Me.Search_Link.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Search_Link.Name = "Search_Link"
        Me.Search_Link.Size = New System.Drawing.Size(161, 20)
        Me.Search_Link.TabIndex = 112
        Me.Search_Link.TabStop = True
        Me.Search_Link.Text = "search for missing file"
        Me.Search_Link.Visible = False
        Me.Search_Link.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Download_File
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(106.0!, 106.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(567, 199)
        Me.Controls.Add(Me.Search_Link)
        Me.Controls.Add(Me.Thread)
        Me.Controls.Add(Me.ErrorMSG)
        Me.Controls.Add(Me.KBnumber)
        Me.Controls.Add(Me.Download_Dir)
        Me.Controls.Add(Me.Download_folder_not_found)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Browse_Download_Dir)
        Me.Controls.Add(Me.Diftime)
        Me.Controls.Add(Me.Ratexxx)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.ProgBar)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.cmdDownload)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.URL_show)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Download_File"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Download File"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents URL1 As System.Windows.Forms.TextBox
    Friend WithEvents URL2 As System.Windows.Forms.TextBox
    Friend WithEvents URL_show As System.Windows.Forms.TextBox
    Friend WithEvents Download_Dir As System.Windows.Forms.TextBox
    Friend WithEvents cmdDownload As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ProgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents Diftime As System.Windows.Forms.Label
    Friend WithEvents Ratexxx As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Browse_Download_Dir As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Download_folder_not_found As System.Windows.Forms.Label
    Friend WithEvents KBnumber As System.Windows.Forms.Label
    Friend WithEvents ErrorMSG As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Thread As System.Windows.Forms.Label
    Friend WithEvents Search_Link As System.Windows.Forms.LinkLabel
End Class
