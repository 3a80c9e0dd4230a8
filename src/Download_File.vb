' Runs one file download into a folder the user picks, through a FileDownloader, and shows its
' progress, bit rate and remaining time. The download button checks the folder and URL, locks the
' inputs, creates the downloader and subscribes to its progress event. The downloader's events
' then record the size and start time, update the bar and this thread's slot in the shared rate
' and time-remaining arrays, and finally put the window into a complete, failed or aborted state.
' A Cancel_Button caption of "Close" marks that end state. Window changes run under SyncLock on
' Download_Rates_of_Threads, and a timer polls the global cancel flag and the detail-visibility
' setting.
Option Strict On


Imports System.Threading
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Imports Microsoft.VisualBasic

Public Class Download_File
    ''' <summary>
    ''' Set when the size is obtained; the progress handler measures elapsed time from it.
    ''' </summary>
    Dim DownloadStartTime As DateTime
    ''' <summary>
    ''' Time of the last progress redraw, used to throttle updates to one per 200 ms.
    ''' </summary>
    Dim ShownAt As DateTime
    Dim FileSize As Long
    ''' <summary>
    ''' Thread_number indexes this window's slot in Download_Rates_of_Threads and
    ''' Download_Ticks_Remaining; it is shown only when above zero. URL3 is passed unchanged to the
    ''' downloader.
    ''' </summary>
    Public Thread_number As Integer, URL3 As String = ""
    ''' <summary>
    ''' The size, completion, failure and cancel events are bound by Handles clauses; the progress
    ''' event is bound only by the AddHandler in cmdDownload_Direct.
    ''' </summary>
    Private WithEvents _Downloader As FileDownloader
    Private Sub Browse_Browse_Download_Dir_Click(sender As Object, e As EventArgs) Handles Browse_Download_Dir.Click
        Dim FileSelector As New FolderBrowserDialog()
        Dim new_download_dir As String
        With FileSelector
            .ShowNewFolderButton = True
            If My.Computer.FileSystem.DirectoryExists(Download_Dir.Text) Then
                .SelectedPath = Download_Dir.Text
            End If
            .Description = "Select the download/repository folder"
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                If .SelectedPath <> "" Then
                    Download_Dir.Text = ""
                    Download_Dir.Text = .SelectedPath
                End If
            End If
        End With
        ' Clearing the box and then restoring the path forces TextChanged to fire even when the
        ' path is unchanged, so the folder check and the download button's state are re-evaluated.
        new_download_dir = Download_Dir.Text
        Download_Dir.Text = ""
        Download_Dir.Text = new_download_dir
    End Sub
    Private Sub Download_Dir_TextChanged(sender As Object, e As EventArgs) Handles Download_Dir.TextChanged
        Static Default_BackColor As Drawing.Color
        ' On the first call the static is still empty, so it captures the box's original colour
        ' for restoring after a red warning.
        If Default_BackColor = Nothing Then Default_BackColor = Download_Dir.BackColor
        If My.Computer.FileSystem.DirectoryExists(Download_Dir.Text) Then
            Download_Dir.BackColor = Default_BackColor
            Download_folder_not_found.Visible = False
            ' A valid folder is not enough; the download also needs a URL.
            cmdDownload.Enabled = URL1.Text <> ""
        Else
            Download_Dir.BackColor = System.Drawing.Color.Red
            cmdDownload.Enabled = False
            Download_folder_not_found.Visible = True
        End If
    End Sub
    Private Sub cmdDownload_Click(sender As Object, e As EventArgs) Handles cmdDownload.Click
        ' Mono: this window's text and drawing change only under the drawing lock that every thread
        ' takes (see Get_Output_Options.Download_File_thread); so do the handlers below.
        SyncLock Download_Rates_of_Threads
            PictureBox1.Image = My.Resources.BRITENIX_104x115_fest
            Me.DialogResult = DialogResult.OK
            ErrorMSG.Text = String.Empty
        End SyncLock
        cmdDownload_Direct()
    End Sub
    Sub cmdDownload_Direct()
        Try
            ' The same checks as Download_Dir_TextChanged, repeated because this can be called
            ' without the button.
            If My.Computer.FileSystem.DirectoryExists(Download_Dir.Text) And URL1.Text <> "" Then
                SyncLock Download_Rates_of_Threads ' Mono (see cmdDownload_Click)
                    Cancel_Button.Text = "Cancel"  'just to reset the button incase coming from a failed download
                    cmdDownload.Enabled = False 'turn off the download button incase coming from a failed download
                    Browse_Download_Dir.Enabled = False
                    Download_Dir.Enabled = False

                    If Thread_number > 0 Then Thread.Text = CStr(Thread_number)
                End SyncLock

                _Downloader = New FileDownloader()
                AddHandler _Downloader.AmountDownloadedChanged, AddressOf _Downloader_AmountDownloadedChanged
                ' Trailing backslashes are trimmed from the folder before it is passed on.
                _Downloader.DownloadFileWithProgress(URL1.Text, URL2.Text, URL3, Download_Dir.Text.TrimEnd(CChar("\")), Thread_number, URL_show.Text)
            End If
        Catch thraderror As System.Threading.ThreadAbortException
        Catch ex As Exception
            MessageBox.Show("Error: cmdDownload_Direct" & vbCrLf & ex.Message & vbCrLf & vbCrLf & "Download of <" & URL1.Text & ">failed!")
            cmdDownload.Enabled = True
            Browse_Download_Dir.Enabled = True
            Download_Dir.Enabled = True
            Cancel_Button.Text = "Close"
        Finally
            ' Runs whether the call returns or throws, so this thread's slot in the shared rate
            ' array is not left holding a stale rate.
            Download_Rates_of_Threads(Thread_number) = 0
        End Try
    End Sub
    Private Sub Download_File_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub _Downloader_FileDownloadSizeObtained(iFileSize As Long, URL_num As Integer) Handles _Downloader.FileDownloadSizeObtained
        SyncLock Download_Rates_of_Threads ' Mono (see cmdDownload_Click)
            ProgBar.Value = 0
            ' A maximum of 1000 gives the bar a resolution of a tenth of a percent.
            ProgBar.Maximum = 1000
        End SyncLock
        FileSize = iFileSize
        DownloadStartTime = Now()
        ' Starting ShownAt at the start time makes the first redraw wait 200 ms.
        ShownAt = DownloadStartTime
    End Sub

    Private Sub _Downloader_AmountDownloadedChanged(iNewProgress As Long)
        Dim Elapsed As TimeSpan = Now() - DownloadStartTime
        ' Shown five times a second, the first 200 ms after the start (a rate from the first block
        ' alone is far too high): every 512 bytes slowed the download and, under Mono, raced the
        ' other threads' drawing.
        If (Now() - ShownAt).TotalMilliseconds < 200 And iNewProgress < FileSize Then Exit Sub
        ShownAt = Now()
        Dim Rate As Long = 0
        ' Under Mono the download threads' windows must not measure and draw their text at the same
        ' time.
        SyncLock Download_Rates_of_Threads
            ' For example, 500,000 of 2,000,000 bytes gives 500,000*1000\2,000,000 = 250. Math.Min
            ' keeps the value in range if more arrives than the reported size.
            If FileSize > 0 Then ProgBar.Value = CInt(Math.Min(ProgBar.Maximum, iNewProgress * ProgBar.Maximum \ FileSize))
            ' Bytes times 8 over seconds gives bits per second: 500,000 bytes in 4 s gives
            ' 1,000,000.
            If Elapsed.TotalSeconds > 0 Then Rate = CLng(iNewProgress * 8 / Elapsed.TotalSeconds)
            Download_Rates_of_Threads(Thread_number) = Rate
            ' Remaining bits over the rate: (2,000,000-500,000)*8/1,000,000 = 12 s, shown as
            ' 00:00:12. This is skipped while the rate is zero, so no division by zero occurs.
            If Rate > 0 Then Download_Ticks_Remaining(Thread_number) = TimeSpan.FromSeconds((FileSize - iNewProgress) * 8 / Rate)
            lblProgress.Text = FormatFileSize(iNewProgress, False) & " of " & FormatFileSize(FileSize, False)
            Ratexxx.Text = FormatFileSize(Rate, True) & "it/sec"
            ' Once an end state has set the caption to "Close", a late progress event cannot
            ' overwrite "complete", "failed" or "aborted".
            If Cancel_Button.Text <> "Close" Then Diftime.Text = Download_Ticks_Remaining(Thread_number).ToString("hh\:mm\:ss")
            Application.DoEvents()
        End SyncLock
    End Sub

    Private Sub _Downloader_FileDownloadCompletes() Handles _Downloader.FileDownloadCompletes
        SyncLock Download_Rates_of_Threads ' Mono (see cmdDownload_Click)
            Dim ZERO_ticks As TimeSpan = New TimeSpan(0)
            ProgBar.Value = ProgBar.Maximum
            Me.Text = "100% download complete"
            Diftime.Text = "complete"
            Cancel_Button.Text = "Close"
            Download_Rates_of_Threads(Thread_number) = 0
            Download_Ticks_Remaining(Thread_number) = ZERO_ticks
        End SyncLock
    End Sub
    Private Sub _Downloader_FileDownloadFailed(ex As System.Exception, errorMessage As String) Handles _Downloader.FileDownloadFailed
        SyncLock Download_Rates_of_Threads ' Mono (see cmdDownload_Click)
            If Not IsNothing(ex) Then
                errorMessage = ex.Message
            End If
            ErrorMSG.Text = "Download error: " & vbCrLf & errorMessage & vbCrLf
            ' A failure reporting no download link disables Restart, since retrying cannot help;
            ' any other failure invites a retry.
            If Not errorMessage.Contains("no download link") Then
                cmdDownload.Enabled = True
                ErrorMSG.Text &= "Try again"
            Else
                cmdDownload.Enabled = False
            End If
            Me.Text = "Failed Download"
            cmdDownload.Text = "Restart"
            Cancel_Button.Text = "Close"
            Diftime.Text = "failed"
            PictureBox1.Image = My.Resources.BRITENIX_104x115_ani
            Download_Rates_of_Threads(Thread_number) = 0
            ' Every failure offers the search link; clicking it closes the window with Diftime set
            ' to "search".
            Search_Link.Enabled = True
            Search_Link.Visible = True
        End SyncLock
    End Sub
    Private Sub _Downloader_ALLFileDownloadsCanceld() Handles _Downloader.ALLFileDownloadsCancelled
        SyncLock Download_Rates_of_Threads ' Mono (see cmdDownload_Click)
            ErrorMSG.Text = "All downloads aborted "
            Me.Text = "Aborted Download"
            cmdDownload.Enabled = False
            cmdDownload.Text = "Cancel"
            Cancel_Button.Text = "Close"
            Diftime.Text = "aborted"
            Download_Rates_of_Threads(Thread_number) = 0
        End SyncLock
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        PictureBox1.Image = My.Resources.BRITENIX_104x115_ani
        ' "Close" is set by the complete, failed, aborted and cancelled paths, so a click after
        ' any of them closes the window instead of cancelling.
        If Cancel_Button.Text = "Close" Then
            Diftime.Text = ""
            Me.Close()
        Else
            If _Downloader IsNot Nothing Then
                ' Cancelling only sets the downloader's flag; the download stops when the
                ' downloader acts on it.
                _Downloader.CancelDownload = True
            End If
            Me.Text = "Cancelled Download"
            Diftime.Text = "cancelled"
            Cancel_Button.Text = "Close"
            cmdDownload.Enabled = True
            cmdDownload.Text = "Restart"
            Download_Rates_of_Threads(Thread_number) = 0
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        SyncLock Download_Rates_of_Threads
            Application.DoEvents()
            ' Mono: a waiting dialog holds the lock (see Get_Output_Options.Download_File_thread)
            ' and lends it to the other threads most of the time.
            If Me.Modal Then Monitor.Wait(Download_Rates_of_Threads, 450)
        End SyncLock
        ' Mono's ShowDialog disables every open form, this one too when it was shown before.
        If Me.Modal Then Me.Enabled = True
        ' A global cancel-all closes every download window at its next tick and stops its timer.
        If Equals(cancel_all_downloads, 1) Then
            cmdDownload.Enabled = False
            Diftime.Text = "aborted"
            Download_Rates_of_Threads(Thread_number) = 0
            Timer1.Stop()
            Me.Close()
        Else
            Dim show_this As Boolean
            ' The shared setting is read under its own lock and copied, so the visibility logic
            ' below uses one consistent value.
            SyncLock show_download_details
                show_this = show_download_details = "TRUE"
            End SyncLock
            ' Shows a hidden window when details are turned on. Otherwise, a visible window is
            ' hidden when details are off, but only while its download is still running, so end
            ' states stay on screen.
            If show_this And Me.Visible = False Then
                Me.Visible = True
            ElseIf Me.Visible = show_this = False AndAlso Cancel_Button.Text <> "Close" Then
                Me.Visible = show_this
            End If
        End If
    End Sub

    Private Sub Search_Link_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Search_Link.LinkClicked
        Diftime.Text = "search"
        Me.Close()
    End Sub

End Class
