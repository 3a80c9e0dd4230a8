''' <summary>
''' Shows the donation dialog modally with a fixed message below blank lines, optionally topmost,
''' then disposes it once closed.
''' </summary>
Module Donate_Info
    Public Sub Display_DonateInfo(Optional ByVal topmost As Boolean = False)
        Dim dblInfoText As String = ""
        Dim frmError As New DisplayDonate
        frmError.TopMost = topmost

        dblInfoText = "" & vbCrLf & vbCrLf & vbCrLf & vbCrLf
        dblInfoText += vbCrLf & "Donations are always appreciated! " & vbCrLf
        frmError.Label1.Text = dblInfoText
        frmError.ShowDialog()
        frmError.Dispose()
    End Sub
End Module
