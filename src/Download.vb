Namespace Table
    ''' <summary>
    ''' Downloads a new program version: New_version_avalible starts DownLoad_BRITENIX_Version as
    ''' a thread with the URL_Filepath of the zip.
    ''' </summary>
    Public Class Download
        Public getout As Get_Output_Options

        Public Sub DownLoad_BRITENIX_Version(ByVal arg As Object)
            getout.Download_File_thread(CType(arg, URL_Filepath))
        End Sub
    End Class
End Namespace
