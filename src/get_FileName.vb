''' <summary>
''' A dialog that collects a package file path in the FileName box, either typed or picked with the
''' Browse button, which opens a file dialog filtered to .txt files. SaveText(0) keeps the last
''' non-empty path, set when the form loads and on each leave of the box, so an emptied box gets
''' that path back. The OK and Cancel buttons set the JaClicked and NeinClicked flags as an opposite
''' pair before closing, and only OK sets DialogResult.
''' </summary>
Public Class Get_FileName

    Public SaveText(1) As String

    Private Sub YES_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        DialogResult = Windows.Forms.DialogResult.OK
        JaClicked = True
        NeinClicked = False
        Me.Close()
    End Sub

    Private Sub No_Button_Click(sender As Object, e As EventArgs) Handles CANCEL_Button.Click
        JaClicked = False
        NeinClicked = True
        Me.Close()
    End Sub


    Private Sub Linklabel_click(sender As Object, e As EventArgs) Handles LinkLabel1.Click
        Process.Start("http://software-site.example/download")
    End Sub

    Private Sub Get_Packages_FileName_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both flags are cleared on load, so neither reads True until a button is clicked.
        JaClicked = False
        NeinClicked = False
        SaveText(0) = FileName.Text
    End Sub

    Private Sub LogoPictureBox_Click(sender As Object, e As EventArgs) Handles LogoPictureBox.Click

    End Sub

    Private Sub Browse_Button_Click(sender As Object, e As EventArgs) Handles Browse_Button.Click

        Dim OpenDialog As New OpenFileDialog

        OpenDialog.Filter = "packages files|*.txt"
        OpenDialog.Title = "select package file"
        OpenDialog.Multiselect = False

        If OpenDialog.ShowDialog = DialogResult.OK Then

            ' A chosen path only replaces the box text when it is non-empty.
            If OpenDialog.FileName <> "" Then
                Me.FileName.Text = OpenDialog.FileName
            End If

        End If

    End Sub

    Private Sub FileName_Leave(sender As Object, e As EventArgs) Handles FileName.Leave
        ' For example, clearing "a.txt" and tabbing away puts "a.txt" back, while any non-empty
        ' text becomes the new saved value.
        If (FileName.Text = "") Then
            FileName.Text = SaveText(0)
        Else
            SaveText(0) = FileName.Text

            FileName.Text = ""
            FileName.Text = SaveText(0)
        End If
    End Sub

End Class
