Public Class DisplayInfo
    Private timer1 As New System.Windows.Forms.Timer
    ''' <summary>
    ''' Only this handler sets JaClicked to True, and Load resets it to False, so after the dialog
    ''' closes the flag tells whether OK was pressed; the timer is stopped before closing.
    ''' </summary>
    Private Sub YES_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        JaClicked = True
        timer1.Enabled = False
        timer1.Stop()
        Me.Close()
    End Sub
    Private Sub Linklabel_click(sender As Object, e As EventArgs) Handles LinkLabel1.Click
        Process.Start("http://www.product-site.example/download")
    End Sub
    Private Sub Historylabel_click(sender As Object, e As EventArgs) Handles UpdateListVersion.Click
        Process.Start("https://support.microsoft.com/help/24717")
    End Sub

    Private Sub DisplayInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddHandler timer1.Tick, AddressOf timer1_timer  'create eventhandler
        timer1.Interval = 500               'in milliseconds
        timer1.Enabled = False
        ' From here on, every 500 ms tick runs timer1_timer on the UI thread until OK or
        ' FormClosed stops it.
        timer1.Start()
        timer1.Enabled = True

        ' Testlauf starts as "INFO", so Label1 stays green unless a caller sets the error text
        ' first.
        If Testlauf.Text = "!!! ERROR !!!" Then
            Label1.ForeColor = Color.Red
        Else
            Label1.ForeColor = Color.Green
        End If

        Dim i As Integer
        i = Screen.PrimaryScreen.Bounds.Height
        ' Below 1024 pixels of screen height, font size and top padding scale with height.
        ' Example: at 768 high, 11 pt becomes 11*1.3*768/1024 ≈ 10.7 pt, and top padding grows by
        ' 10240/768 ≈ 13.
        If i < 1024 Then
            Dim f As Font
            Dim d As Single
            d = Label1.Font.Size
            f = New Font(Label1.Font.FontFamily, d * 1.3 * i / 1024)
            Dim v As Padding
            v = Label1.Padding
            Label1.Padding = New Padding(v.Left, v.Top + 10240 / i, v.Right, v.Bottom)
            ' The window is maximized only when the screen is under 1024 pixels high, together
            ' with the enlarged font and padding.
            Me.WindowState = FormWindowState.Maximized
            Label1.Font = f
        End If
        ' This reset clears a True left from an earlier showing of the form, so only an OK press
        ' during this showing counts.
        JaClicked = False
    End Sub

    ''' <summary>
    ''' This stops the timer for closes that skip OK too, such as the title-bar close button.
    ''' </summary>
    Private Sub DisplayInfo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        timer1.Enabled = False
        timer1.Stop()
    End Sub

    ''' <summary>
    ''' Each tick flips Testlauf's visibility, so at 500 ms per tick the text blinks, half a second
    ''' shown and half hidden.
    ''' </summary>
    Private Sub timer1_timer()

        If Testlauf.Visible = True Then
            Testlauf.Visible = False
        Else
            Testlauf.Visible = True
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub

End Class
