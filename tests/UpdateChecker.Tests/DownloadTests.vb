''' <summary>
''' Downloads through FileDownloader from the stand-in server (stubs/StandInServer), which the
''' requests reach as their proxy.
''' </summary>
Public Class DownloadTests
    ''' <summary>
    ''' Direct is the only link whose file Start_StandIn writes, so requests for it succeed, while
    ''' OnBritenix has no file behind it and the second test expects a 404 for it.
    ''' </summary>
    Private Const Direct As String = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3000850-x64_94a08e535c004b860e9434fbd1e2d293583620a2.msu"
    Private Const OnBritenix As String = "http://www.tool-home.example/win8.1/x64/Client and Server/Windows8.1-KB3000850-x64.msu"
    ''' <summary>
    ''' FileName is the name each download is saved under in repo, whichever link it was fetched
    ''' from.
    ''' </summary>
    Private Const FileName As String = "Windows8.1-KB3000850-x64.msu"
    ''' <summary>
    ''' Served becomes the served file's write time in UTC, and the first test expects the
    ''' downloaded copy to carry the same time.
    ''' </summary>
    Private Shared ReadOnly Served As New DateTime(2014, 11, 11, 18, 0, 0, DateTimeKind.Utc)

    ''' <summary>
    ''' Holds Direct (100000 bytes) in a new temp folder, serves it on a free loopback port and
    ''' returns the folder's empty repo\ for the downloads.
    ''' </summary>
    Private Shared Function Start_StandIn(ByRef server As StandInServer.StandInServer) As String
        ' A fresh GUID folder keeps runs apart and lets the Finally blocks remove everything with
        ' one recursive Directory.Delete.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString)
        ' Host first, then the path without its leading slash, places the file at
        ' folder\host\c\msdownload\..., the layout under the folder the server is given as its
        ' root.
        Dim file As String = Path.Combine(folder, New Uri(Direct).Host, New Uri(Direct).AbsolutePath.TrimStart("/"c))
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        ' VB array bounds are upper indices, so New Byte(99999) holds 100000 zero bytes, the
        ' length the tests compare against.
        System.IO.File.WriteAllBytes(file, New Byte(99999) {})
        System.IO.File.SetLastWriteTimeUtc(file, Served)
        ' Port 0 asks for a free port, and the port in use is read back from server.Port after
        ' Start to build the proxy address.
        server = New StandInServer.StandInServer(folder, 0)
        server.Start()
        ' DefaultWebProxy is process-wide, so any request using the default proxy now goes through
        ' the server until another Start_StandIn replaces it.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & server.Port & "/")
        ' repo lies inside the temp folder, so GetDirectoryName(repo) is what the tests delete,
        ' and it starts empty so any file found there came from a download.
        Return Directory.CreateDirectory(Path.Combine(folder, "repo")).FullName
    End Function

    <Fact>
    Public Sub FileDownloader_fetches_a_file_with_its_size_and_date()
        ' server is filled ByRef by Start_StandIn, which runs before the Try, so Finally only runs
        ' once the server exists.
        Dim server As StandInServer.StandInServer = Nothing
        Dim repo As String = Start_StandIn(server)
        Try
            ' Empty second and third links leave Direct as the only source.
            Assert.True(New FileDownloader().DownloadFileWithProgress(Direct, "", "", repo, 1, FileName))
            Dim got As New FileInfo(Path.Combine(repo, FileName))
            Assert.Equal(100000L, got.Length)
            ' Equal write times show that the copy took the served file's date rather than the
            ' time of the download.
            Assert.Equal(Served, got.LastWriteTimeUtc)
        Finally
            server.Stop()
            Directory.Delete(Path.GetDirectoryName(repo), True)
        End Try
    End Sub

    <Fact>
    Public Sub A_404_on_the_first_link_is_fetched_from_the_next_and_on_all_fails()
        Dim server As StandInServer.StandInServer = Nothing
        Dim repo As String = Start_StandIn(server)
        Try
            ' The first link fails for lack of a file, so a True result with 100000 bytes shows
            ' the downloader went on to Direct.
            Assert.True(New FileDownloader().DownloadFileWithProgress(OnBritenix, Direct, "", repo, 1, FileName))
            Assert.Equal(100000L, New FileInfo(Path.Combine(repo, FileName)).Length)
            ' A third link that also has no file does not stop the download from succeeding
            ' through Direct.
            Assert.True(New FileDownloader().DownloadFileWithProgress(OnBritenix, Direct, OnBritenix & ".gone", repo, 1, FileName))

            Dim failure As String = ""
            Dim downloader As New FileDownloader()
            ' The handler keeps the exception message so the 404 can be checked after the call
            ' returns False.
            AddHandler downloader.FileDownloadFailed, Sub(ex, msg) failure = ex.Message
            Assert.False(downloader.DownloadFileWithProgress(OnBritenix, "", "", repo, 1, "lacking.msu"))
            Assert.Contains("404", failure)
            ' A failed download leaves no file under the requested name in repo.
            Assert.False(System.IO.File.Exists(Path.Combine(repo, "lacking.msu")))
        Finally
            server.Stop()
            Directory.Delete(Path.GetDirectoryName(repo), True)
        End Try
    End Sub

    <Fact>
    Public Sub An_x86_x64_program_over_plain_HTTP_runs_only_when_its_link_names_its_SHA1()
        Dim server As StandInServer.StandInServer = Nothing
        Dim repo As String = Start_StandIn(server)
        Try
            ' 3000 zero bytes act as the program, and its SHA-1 in upper-case hex without dashes
            ' is what a matching link must carry.
            Dim Program() As Byte = New Byte(2999) {}
            Dim Hash As String = BitConverter.ToString(Security.Cryptography.SHA1.Create().ComputeHash(Program)).Replace("-", "")
            Dim Failures As New List(Of String)
            ' The first pass names the real hash and the second forty zeros, which do not match
            ' it.
            For Each Named As String In {Hash, StrDup(40, "0"c)}
                Dim Link As String = "http://download.windowsupdate.com/d/ftpk/NDP471-KB4033342-x86-x64-AllOS-ARA_" & Named & ".exe"
                ' The file goes where the server resolves this link: host, then d\ftpk, under the
                ' folder that also holds repo.
                Dim file As String = Path.Combine(Path.GetDirectoryName(repo), "download.windowsupdate.com", "d", "ftpk", Path.GetFileName(Link))
                Directory.CreateDirectory(Path.GetDirectoryName(file))
                System.IO.File.WriteAllBytes(file, Program)
                Dim downloader As New FileDownloader()
                ' A new downloader per pass still adds to the same list, so Failures(0) and
                ' Failures(1) hold the first and second pass's messages.
                AddHandler downloader.FileDownloadFailed, Sub(ex, msg) Failures.Add(msg)
                Assert.False(downloader.DownloadFileWithProgress(Link, "", "", repo, 1, "lp.msu"))
            Next
            ' here the matching program is run and fails as it can't run on this system
            Assert.NotEqual("Bad File Hash", Failures(0))
            ' Only the mismatched hash gives Bad File Hash, while the matching one fails for
            ' another reason.
            Assert.Equal("Bad File Hash", Failures(1))
        Finally
            server.Stop()
            Directory.Delete(Path.GetDirectoryName(repo), True)
        End Try
    End Sub

    <Fact>
    Public Sub The_version_check_asks_its_host_through_a_TLS_tunnel()
        Dim server As StandInServer.StandInServer = Nothing
        Dim repo As String = Start_StandIn(server)
        ' The server's request lines are read from console output, so the original writer is kept
        ' and restored in Finally.
        Dim Shown As TextWriter = Console.Out
        Dim Requests As New StringWriter()
        ' TextWriter.Synchronized serialises writes, as the server may write while the check runs.
        Console.SetOut(TextWriter.Synchronized(Requests))
        Try
            New_version_avalible()
            ' A CONNECT to port 443 shows the check made an HTTPS request through the proxy, and
            ' the trailing space ends the host:port part.
            Assert.Contains("CONNECT www.tool-home.example:443 ", Requests.ToString())
        Finally
            Console.SetOut(Shown)
            server.Stop()
            Directory.Delete(Path.GetDirectoryName(repo), True)
        End Try
    End Sub
End Class
