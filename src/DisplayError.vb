''' <summary>
''' Dialog that reports either an error or a plain message. On load it colours Label1 red and plays
''' the Hand sound when Testlauf shows the error marker, otherwise green with the Asterisk sound. A
''' 500 ms timer then toggles Testlauf's visibility so it blinks. OK sets JaClicked and an OK
''' result, closing stops the timer, and disposal frees it.
''' </summary>
Public Class DisplayError
    Private timer1 As New System.Windows.Forms.Timer

    Private Sub YES_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' Reset to False on each load, so it records only this showing.
        JaClicked = True
        timer1.Enabled = False
        timer1.Stop()
        Me.Close()
    End Sub
    Private Sub DisplayError_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        timer1.Enabled = False
        timer1.Stop()
    End Sub
    Private Sub DisplayError_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        timer1.Dispose()
    End Sub
    Private Sub Linklabel_click(sender As Object, e As EventArgs) Handles LinkLabel1.Click
        Process.Start("http://www.product-site.example/download")
    End Sub
    Private Sub DisplayError1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The handler is added on every Load, and the timer runs until the form closes.
        AddHandler timer1.Tick, AddressOf timer1_timer  'create eventhandler
        timer1.Interval = 500               'in milliseconds
        timer1.Enabled = False
        timer1.Start()
        timer1.Enabled = True
        If Testlauf.Text = "!!! ERROR !!!" Then
            Label1.ForeColor = Color.Red
            System.Media.SystemSounds.Hand.Play()
        Else
            Label1.ForeColor = Color.Green
            System.Media.SystemSounds.Asterisk.Play()
        End If
        JaClicked = False
    End Sub
    Private Sub timer1_timer()
        If Testlauf.Visible = True Then
            Testlauf.Visible = False
        Else
            Testlauf.Visible = True
        End If
    End Sub
End Class
