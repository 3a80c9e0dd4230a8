''' <summary>
''' Modal yes/no prompt: on load both answer flags are cleared and the two text boxes are copied
''' into SaveText, and each button sets exactly one flag before closing. Any box that started
''' non-empty is held at that saved text. The link label opens a web address with the system's
''' default handler.
''' </summary>
Public Class ProgramStart
  Dim SaveText(1) As String  ''Text in TextBox1/2

  Private Sub YES_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YES_Button.Click
    ' Only the yes path sets DialogResult explicitly.
    Me.DialogResult = DialogResult.OK
    JaClicked = True
    NeinClicked = False
    Me.Close()
  End Sub

  Private Sub No_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NO_Button.Click
    JaClicked = False
    NeinClicked = True
    Me.Close()
  End Sub

  Private Sub Linklabel_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click
    System.Diagnostics.Process.Start("http://software-portal.example/download")
  End Sub

  Private Sub Dialog1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    JaClicked = False
    NeinClicked = False

    SaveText(0) = TextBox1.Text
    SaveText(1) = TextBox2.Text

    YES_Button.Focus()
  End Sub

  Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
    ' Nothing compares equal to "" in VB, so a box that started empty stays editable; otherwise
    ' any edit is overwritten with the saved text.
    If SaveText(0) <> "" Then TextBox1.Text = SaveText(0)
  End Sub

  Private Sub TextBox1_Leave(sender As Object, e As EventArgs) Handles TextBox1.Leave
    ' Clearing raises TextChanged, which writes the saved text straight back, so the box does not
    ' end up empty.
    If SaveText(0) <> "" Then TextBox1.Text = ""
  End Sub

  Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
    If SaveText(1) <> "" Then TextBox2.Text = SaveText(1)
  End Sub

  Private Sub TextBox2_Leave(sender As Object, e As EventArgs) Handles TextBox2.Leave
    If SaveText(1) <> "" Then TextBox2.Text = ""
  End Sub

End Class
