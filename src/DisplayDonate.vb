''' <summary>
''' A dialog that asks for donations. On load it starts a half-second timer that makes Testlauf
''' blink, colours Label1 red or green depending on whether Testlauf shows the error marker, and
''' enlarges the layout on screens shorter than 1024 pixels. It clears MainProgram.JaClicked on load
''' and sets it only when OK is pressed, so the caller can tell confirmation apart from any other
''' way of closing. Labels and buttons open external donation pages in the default browser, and
''' three text boxes snap back to fixed text. The timer is stopped on close and disposed with the
''' form.
''' </summary>
Public Class DisplayDonate
    Dim timer1 As New Timer
    Private Sub YES_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        MainProgram.JaClicked = True
        timer1.Enabled = False
        timer1.Stop()
        Me.Close()
    End Sub
    Private Sub DisplayDonate_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        timer1.Stop()
    End Sub
    Private Sub DisplayDonate_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        timer1.Dispose()
    End Sub
    Private Sub DisplayInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The handler is attached on each load; a Windows Forms timer ticks on the UI thread, so
        ' timer1_timer can change controls directly.
        AddHandler timer1.Tick, AddressOf timer1_timer
        timer1.Interval = 500
        timer1.Enabled = False
        timer1.Start()
        timer1.Enabled = True
        If Testlauf.Text = "!!! ERROR !!!" Then
            Label1.ForeColor = Drawing.Color.Red
        Else
            Label1.ForeColor = Drawing.Color.Green
        End If
        'Modifiekation der Grösse der Label Buchstaben, falls es ein kleiner Screen ist
        'Aber nur, falls es KEIN hochauflösender Bildschirm ist
        Dim Hoehe As Integer
        Hoehe = Screen.PrimaryScreen.Bounds.Height
        If Hoehe < 1024 Then
            With Label1
                Dim FontSize = .Font.Size
                ' Scales by 1.3 times the screen height over 1024; at a height of 768, a 10-point
                ' font becomes 9.75 points.
                Dim Font1 = New Drawing.Font(.Font.FontFamily, FontSize * 1.3 * Hoehe / 1024)
                Dim p = .Padding
                ' The extra top padding shrinks as the screen grows; at 768 it adds 10240/768 ≈
                ' 13.3, which rounds to 13.
                .Padding = New Padding(p.Left, p.Top + 10240 / Hoehe, p.Right, p.Bottom)
                Me.WindowState = FormWindowState.Maximized
                .Font = Font1
            End With
        End If
        MainProgram.JaClicked = False
    End Sub
    ''' <summary>
    ''' Flips visibility on every tick, so Testlauf blinks once per second.
    ''' </summary>
    Private Sub timer1_timer()
        If Testlauf.Visible Then
            Testlauf.Visible = False
        Else
            Testlauf.Visible = True
        End If
    End Sub
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Reassigning the fixed text undoes any edit made in the box.
        Me.TextBox1.Text = "1ExampleBtcDonationAddress0000000"
    End Sub
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        Me.TextBox2.Text = "0x0000000000000000000000000000000000000001"
    End Sub
    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        Me.TextBox3.Text = "0x0000000000000000000000000000000000000002"
    End Sub
    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        PayPal()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        PayPal()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Amazon()
    End Sub
    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click
        Amazon()
    End Sub
    Private Sub Amazon()
        Process.Start("https://www.amazon.de/Amazon-Gutschein-E-Mail-Verschiedene-Motive/dp/BT00DHI7X8/ref=sr_1_9?ie=UTF8&qid=1500030733&sr=8-9&language=en_GB")
    End Sub
    Private Sub PayPal()
        Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_donations&business=donate%40mail%2eexample&lc=GB&item_name=BRITENIX%20donation&no_note=1&no_shipping=1&rm=1&return=http%3a%2f%2fapp%2eexample&cancel_return=http%3a%2f%2fapp%2eexample&currency_code=EUR&bn=PP%2dDonationsBF%3abtn_donateCC_LG%2egif%3aNonHosted")
    End Sub

End Class
