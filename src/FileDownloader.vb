''' <summary>
''' Downloads a file over HTTP from up to three candidate links, probing links with a short request,
''' streaming the chosen one into a temporary file and copying the result into a target folder,
''' unpacking gzip, zip or self-extracting archives on the way. DownloadFileWithProgress drives the
''' whole path: it calls FileExists to pick a link, Decompress_File for .gz links and
''' ShellWithErrorLevelCode for self-extractors. Progress, size, completion, cancellation and
''' failure reach the caller through events; the main method catches its exceptions and returns
''' False instead of throwing. The fields hold the state of one download, so each call overwrites
''' what the previous one left, and the read-only properties read it back.
''' </summary>
Public Class FileDownloader

    ''' <summary>
    ''' Carries the running byte count, capped at the size the server announced, so a listener never
    ''' sees more than the reported total.
    ''' </summary>
    Public Event AmountDownloadedChanged(ByVal iNewProgress As Long)
    ''' <summary>
    ''' Raised once per download before any data is streamed; urlNum tells which of the three links
    ''' (1, 2 or 3) is being fetched, and the size is the response's ContentLength, which is -1 when
    ''' the server sends none.
    ''' </summary>
    Public Event FileDownloadSizeObtained(ByVal iFileSize As Long, ByVal urlNum As Integer)
    Public Event FileDownloadCompletes()
    Public Event ALLFileDownloadsCancelled()
    ''' <summary>
    ''' Raised either with an exception and an empty message (request or I/O errors) or with Nothing
    ''' and a short message for checks this class makes itself.
    ''' </summary>
    Public Event FileDownloadFailed(ByVal ex As Exception, ByVal msg As String)
    ''' <summary>
    ''' Sent as both the User-Agent and the From header, but only for links under one specific host
    ''' prefix.
    ''' </summary>
    Private Const BRITENIX_UserAgent As String = "BRITENIX8.1"

    Private myCurrentFilename As String = String.Empty
    Private myCurrentFilenameFullPath As String = String.Empty
    Private myCurrentFileSize As Long = 0
    ''' <summary>
    ''' Taken from the response's Last-Modified header and later stamped on the copied file as its
    ''' last-write time.
    ''' </summary>
    Private myCurrentFileDate As Date = Nothing
    ''' <summary>
    ''' Temporary download target; the Finally block of DownloadFileWithProgress deletes it, so it
    ''' never outlives the call.
    ''' </summary>
    Private myTempFilename As String = String.Empty
    ''' <summary>
    ''' Second temp file used only while gunzipping; cleared once its content becomes the main temp
    ''' file.
    ''' </summary>
    Private myTempFilename2 As String = String.Empty
    ''' <summary>
    ''' Extraction folder for archives, removed with all contents in the Finally block.
    ''' </summary>
    Private myTempFolder As String = String.Empty
    ''' <summary>
    ''' Reset to False at the start of every download and checked after each buffer read; set by
    ''' CancelDownload or by the shared cancel-all flag.
    ''' </summary>
    Private myDownload_cancelled As Boolean = False

    Public ReadOnly Property CurrentFile() As String
        '-----------------------------------------------------------------------------
        ' Procedure   : CurrentFile
        ' DateTime    : 06.03.2007, 20:34
        ' Purpose     : the current (or last downloaded) file's filename
        '-----------------------------------------------------------------------------

        Get
            CurrentFile = myCurrentFilename
        End Get
    End Property

    Public ReadOnly Property CurrentFileFullPath() As String
        '-----------------------------------------------------------------------------
        ' Procedure   : CurrentFileFullPath
        ' DateTime    : 06.03.2007, 20:34
        ' Purpose     : the current (or last downloaded) file's full path
        '-----------------------------------------------------------------------------

        Get
            CurrentFileFullPath = myCurrentFilenameFullPath
        End Get
    End Property

    Public ReadOnly Property CurrentFileSize() As String
        '-----------------------------------------------------------------------------
        ' Procedure   : CurrentFileSize
        ' DateTime    : 06.03.2007, 20:34
        ' Purpose     : the current (or last downloaded) file's size
        '-----------------------------------------------------------------------------

        Get
            CurrentFileSize = myCurrentFileSize
        End Get
    End Property

    Public WriteOnly Property CancelDownload() As Boolean
        '-----------------------------------------------------------------------------
        ' Procedure   : CancelDownload
        ' DateTime    : 06.03.2007, 20:34
        ' Purpose     : only used to cancel the download. Any other changes to this property will be disregarded
        '-----------------------------------------------------------------------------

        Set(ByVal bNewValue As Boolean)
            myDownload_cancelled = True
        End Set
    End Property

    Public Function FileExists(ByVal URL As String) As file_exsists
        '-----------------------------------------------------------------------------
        ' Procedure   : FileExists
        ' DateTime    : 06.03.2007, 20:34
        ' Purpose     : will check if the file exists and determine its size
        '-----------------------------------------------------------------------------

        Dim oURL As Uri = New Uri(URL)
        Dim oResponse As Net.HttpWebResponse
        FileExists = file_exsists.unkown
        Try
            Dim oRequest As Net.HttpWebRequest = Net.WebRequest.Create(oURL)
            ' One-second timeout keeps the probe short.
            oRequest.Timeout = 1000
            If URL.StartsWith("http://downloads.example/") Then
                oRequest.UserAgent = BRITENIX_UserAgent
                oRequest.Headers("From") = oRequest.UserAgent
            End If
            ' A GET is used, but the response is closed right after its headers are read and the
            ' request is aborted, so only the length is taken and the body is not kept.
            oRequest.Method = "GET"
            oResponse = DirectCast(oRequest.GetResponse, Net.HttpWebResponse)
            ' Side effect: stores the announced length in the shared field, which CurrentFileSize
            ' exposes until the real download replaces it.
            myCurrentFileSize = oResponse.ContentLength
            oResponse.Close()
            oRequest.Abort()
            ' A length of 0 leaves the result unkown, while a missing length (-1) counts as found;
            ' for example a server that streams without Content-Length still yields found.
            If Not myCurrentFileSize = 0 Then
                FileExists = file_exsists.found
            End If
        Catch we As Net.WebException
            ' Only three web failure kinds are classified; any other status, and any non-web
            ' exception caught below, leaves the result unkown.
            If Not we.Response Is Nothing Then
                we.Response.Close()
            End If
            ' A 404 is recognised by the exception's message text, together with the ProtocolError
            ' status.
            If we.Status = Net.WebExceptionStatus.ProtocolError And we.Message.Contains("404") Then
                FileExists = file_exsists.not_found
            End If
            If we.Status = Net.WebExceptionStatus.TrustFailure Then
                FileExists = file_exsists.trust_fail
            End If
            If we.Status = Net.WebExceptionStatus.Timeout Then
                FileExists = file_exsists.time_out
            End If
        Catch ex As Exception

        End Try

    End Function

    Public Function DownloadFileWithProgress(ByVal URL1 As String, ByVal URL2 As String, ByVal URL3 As String, ByVal Location As String, ByVal Thread_number As Integer, ByVal filename As String) As Boolean
        '-----------------------------------------------------------------------------
        ' Procedure   : DownloadFileWithProgress
        ' DateTime    : 06.03.2007, 20:34
        ' Purpose     : downloads file from URL provided while raising events during
        ' the download process
        '-----------------------------------------------------------------------------

        Dim oFile As IO.FileStream
        Dim oURL As Uri
        Dim oRequest As Net.HttpWebRequest
        Dim oResponse As Net.HttpWebResponse
        Dim oResponseStream As IO.Stream
        Dim arrData() As Byte
        Dim iBytesRead As Integer
        Dim iTotalBytesRead As Long
        Dim BufferLen As Integer = 512
        Dim Skip_Third_Link As Boolean = False
        Dim FileExistOfLink As file_exsists


        ' Defaults for every early exit: the download counts as failed and not cancelled until
        ' shown otherwise.
        DownloadFileWithProgress = False
        myDownload_cancelled = False
        ' This thread's rate slot is zeroed at the start and again after streaming, so a finished
        ' or failed thread stops contributing a rate.
        Download_Rates_of_Threads(Thread_number) = 0
        Dim urlnum As Integer = 1


        Try
            ' ReDim with 512 gives 513 elements; reads fill at most the first 512.
            ReDim arrData(BufferLen)
            Skip_Third_Link = False
            ' Bad or placeholder first links fail before any network request is made.
            If URL1 = "" Then
                RaiseEvent FileDownloadFailed(Nothing, "bad link")
                DownloadFileWithProgress = False
                Exit Function
            End If
            If URL1.StartsWith("no download link") Then
                RaiseEvent FileDownloadFailed(Nothing, "no download link")
                DownloadFileWithProgress = False
                Exit Function
            End If
            ' Chooses the link to fetch; each pass probes URL1, and rewrites or fallbacks replace
            ' URL1 and loop again until a link is accepted.
            Do
                FileExistOfLink = file_exsists.unkown

                ' see if the file exists
                FileExistOfLink = FileExists(URL1)
                ' When this particular host fails on certificate trust or times out, its prefix is
                ' swapped for an alternate host and the probe repeats; the rewritten URL no longer
                ' matches the prefix, so this happens at most once.
                If URL1.StartsWith("https://hotfixv4.trafficmanager.net") And (FileExistOfLink = file_exsists.trust_fail Or FileExistOfLink = file_exsists.time_out) Then
                    URL1 = URL1.Replace("https://hotfixv4.trafficmanager.net", "https://hotfixv4.microsoft.com")
                    Continue Do
                ElseIf FileExistOfLink = file_exsists.not_found Then
                    ' Same idea for a 404 on another prefix: rewrite once and probe again.
                    If URL1.StartsWith("http://fg.ds") Then
                        URL1 = URL1.Replace("http://fg.ds", "http://fg.v4")
                        Continue Do
                    End If


                    ' A first link carrying the marker text never falls back to the third link.
                    If URL1.Contains("OLD for BAD") Then Skip_Third_Link = True
                    ' Trace: URL1 gives 404, URL3 is set and URL2 is unmarked, so URL3 is probed
                    ' next as link 3; if URL3 also gives 404, Skip_Third_Link is now True and the
                    ' Else branch takes URL2 as link 2.
                    If (Not Skip_Third_Link) And (Not URL2.Contains("OLD for BAD")) And (Not URL3 = "") Then
                        URL1 = URL3
                        urlnum = 3
                        Skip_Third_Link = True
                    Else
                        ' URL2 is taken without a probe; if it is empty, URL1 stays as the failing
                        ' link and the request below raises the error.
                        If Not URL2 = "" Then
                            If URL2.StartsWith("no download link") Then
                                RaiseEvent FileDownloadFailed(Nothing, "no download link")
                                DownloadFileWithProgress = False
                                Exit Function
                            End If
                            URL1 = URL2
                            urlnum = 2
                        End If
                        Exit Do
                    End If
                Else
                    ' Found, unkown and unhandled statuses all proceed with the current URL1.
                    Exit Do
                End If
            Loop


            ' get the download url
            oURL = New Uri(URL1)
            ' prepare the web request
            oRequest = DirectCast(Net.WebRequest.Create(oURL), Net.HttpWebRequest)
            ' Ten-second timeout for obtaining the response and for each stream read.
            oRequest.Timeout = 10000
            If URL1.StartsWith("http://downloads.example/") Then
                oRequest.UserAgent = BRITENIX_UserAgent
                oRequest.Headers("From") = oRequest.UserAgent
            End If
            ' Pumps pending window messages while holding the lock on the rates array, the same
            ' object other code locks on when it updates rates.
            SyncLock Download_Rates_of_Threads ' (see Download_File._Downloader_AmountDownloadedChanged)
                Windows.Forms.Application.DoEvents()
            End SyncLock
            ' get the web response (containing the file)
            oResponse = DirectCast(oRequest.GetResponse, Net.HttpWebResponse)
            ' prepare file for writing
            myCurrentFilename = filename
            ' May be -1 when the server sends no length; later steps treat a negative size as
            ' unknown.
            myCurrentFileSize = oResponse.ContentLength
            myCurrentFileDate = oResponse.LastModified.ToLocalTime
            ' Target path is built with a backslash, so Location should not end in one.
            myCurrentFilenameFullPath = Location & "\" & myCurrentFilename

            ' Data always lands in a temp file first, so a failed or cancelled download never
            ' leaves a partial file at the target.
            myTempFilename = My.Computer.FileSystem.GetTempFileName
            oFile = New IO.FileStream(myTempFilename, IO.FileMode.Create, IO.FileAccess.Write)

            RaiseEvent FileDownloadSizeObtained(myCurrentFileSize, urlnum)

            ' stream the response into the file
            oResponseStream = oResponse.GetResponseStream

            Do
                ' Read returns 0 only at the end of the stream, which ends the loop.
                iBytesRead = oResponseStream.Read(arrData, 0, BufferLen)
                oFile.Write(arrData, 0, iBytesRead)
                iTotalBytesRead += iBytesRead

                ' Caps progress at the announced size so a listener's total is never exceeded.
                If myCurrentFileSize <= iTotalBytesRead Then
                    ' notify of progress
                    RaiseEvent AmountDownloadedChanged(myCurrentFileSize)
                Else
                    ' notify of progress
                    RaiseEvent AmountDownloadedChanged(iTotalBytesRead)
                End If

                ' The shared cancel-all flag stops this download as well, checked once per buffer.
                If Object.Equals(cancel_all_downloads, 1) Then
                    myDownload_cancelled = True
                End If

            Loop Until iBytesRead = 0 Or myDownload_cancelled = True

            ' Streaming has ended, normally or by cancel, so this thread no longer reports a rate.
            Download_Rates_of_Threads(Thread_number) = 0


            ' end the stream and close the file
            oResponseStream.Close()
            ' The file must be closed before its length is measured below, so every buffered write
            ' is counted.
            oFile.Close()
            oResponse.Close()
            oRequest.Abort()


            ' A cancelled download deletes its data and returns False without raising
            ' FileDownloadFailed.
            If myDownload_cancelled Then
                ' delete the downloaded data 
                If IO.File.Exists(myTempFilename) Then
                    IO.File.Delete(myTempFilename)
                End If

                ' ALLFileDownloadsCancelled is raised only when the cancel came from the shared
                ' flag, not from CancelDownload.
                If Object.Equals(cancel_all_downloads, 1) Then
                    RaiseEvent ALLFileDownloadsCancelled()
                End If
                DownloadFileWithProgress = False
                Exit Function

            End If


            ' did the file complete downloading? 
            If IO.File.Exists(myTempFilename) Then
                ' yes
                Dim FFileSize As Long
                Dim Fi As System.IO.FileInfo

                Fi = My.Computer.FileSystem.GetFileInfo(myTempFilename)
                FFileSize = Fi.Length
                ' Size check is skipped when the length is unknown; for example, an announced 1000
                ' bytes against 998 written fails with "Bad File Size", while -1 announced accepts
                ' any length.
                If myCurrentFileSize >= 0 AndAlso Not FFileSize = myCurrentFileSize Then
                    ' No.... file didn't download correctly
                    If IO.File.Exists(myTempFilename) Then
                        ' delete the corrupted file
                        IO.File.Delete(myTempFilename)
                    End If

                    RaiseEvent FileDownloadFailed(Nothing, "Bad File Size")
                    DownloadFileWithProgress = False
                    Exit Function

                End If

                ' The decompressed copy replaces the downloaded one, so all later steps and the
                ' cleanup work on myTempFilename alone.
                If URL1.EndsWith(".gz") Then
                    ' the file is compressed... decompress
                    myTempFilename2 = My.Computer.FileSystem.GetTempFileName()
                    Decompress_File(myTempFilename, myTempFilename2)
                    If System.IO.File.Exists(myTempFilename) Then
                        System.IO.File.Delete(myTempFilename)
                    End If

                    myTempFilename = myTempFilename2
                    myTempFilename2 = String.Empty
                End If

                ' Archive links are unpacked into a fresh folder and only the requested filename
                ' is copied out of it.
                If URL1.EndsWith("_zip.exe") Or URL1.Contains("x86-x64") Then
                    ' self extractor
                    Do
                        ' A GUID plus the thread number gives a folder name no other thread uses;
                        ' the loop retries until the name is free.
                        myTempFolder = System.IO.Path.GetTempPath & Guid.NewGuid.ToString & Str(Thread_number).Trim
                    Loop Until My.Computer.FileSystem.DirectoryExists(myTempFolder) = False
                    If My.Computer.FileSystem.DirectoryExists(myTempFolder) Then
                        My.Computer.FileSystem.DeleteDirectory(myTempFolder, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    End If
                    My.Computer.FileSystem.CreateDirectory(myTempFolder)
                    If URL1.Contains("x86-x64") Then
                        Dim x64directory As String = ""
                        Dim ErrorLevel As Integer = 0
                        ' The SHA-1 of the file is rendered as uppercase hex without dashes and
                        ' must match the "_<hex>.EXE" ending of the uppercased link, or the
                        ' program is never run.
                        If URL1.StartsWith("http://") Then
                            ' over plain HTTP only the SHA-1 that ends the link's name vouches for the program run below
                            Using Downloaded As IO.FileStream = IO.File.OpenRead(myTempFilename)
                                If Not UCase(URL1).EndsWith("_" & BitConverter.ToString(Security.Cryptography.SHA1.Create().ComputeHash(Downloaded)).Replace("-", "") & ".EXE") Then
                                    RaiseEvent FileDownloadFailed(Nothing, "Bad File Hash")
                                    DownloadFileWithProgress = False
                                    Exit Function
                                End If
                            End Using
                        End If
                        ' The temp file gets an .exe extension so it can be started as a program.
                        Dim new_temp_filename As String = myTempFilename & ".exe"
                        IO.File.Move(myTempFilename, new_temp_filename)
                        myTempFilename = new_temp_filename
                        ' Links naming that platform version get one extractor's switches (output
                        ' folder via -o), all others another's (quiet extraction via /x:).
                        If URL1.Contains("Windows8.1") Then
                            ErrorLevel = ShellWithErrorLevelCode(myTempFilename, "-y -o" & Chr(34) & myTempFolder & Chr(34))
                        Else
                            ErrorLevel = ShellWithErrorLevelCode(myTempFilename, "/q /x:" & Chr(34) & myTempFolder & Chr(34))
                        End If
                        ' A nonzero exit code from the extractor fails the download; the Finally
                        ' block still removes the folder and temp file.
                        If Not ErrorLevel = 0 Then
                            RaiseEvent FileDownloadFailed(Nothing, "Error extracting file")
                            DownloadFileWithProgress = False
                            Exit Function
                        End If
                        ' On a 64-bit system the extracted file with an "x64-" prefix is chosen
                        ' instead of the plain name.
                        If Foundation_is_x64 Then
                            x64directory = "x64-"
                        End If
                        System.IO.File.Copy(myTempFolder & "\" & x64directory & filename, myCurrentFilenameFullPath, True)
                    Else
                        ' Plain zip archives are unpacked with the framework's ZipFile, throwing
                        ' if the folder already holds a same-named entry.
                        IO.Compression.ZipFile.ExtractToDirectory(myTempFilename, myTempFolder)
                        System.IO.File.Copy(myTempFolder & "\" & filename, myCurrentFilenameFullPath, True)
                    End If
                Else
                    System.IO.File.Copy(myTempFilename, myCurrentFilenameFullPath, True)
                    ' Only a direct copy keeps the server's modification date; extracted files
                    ' keep whatever date the copy gives them.
                    System.IO.File.SetLastWriteTime(myCurrentFilenameFullPath, myCurrentFileDate)
                End If
            End If



            ' Reached only after every step above succeeded; any exception skips it and reaches a
            ' Catch instead.
            RaiseEvent FileDownloadCompletes()
            DownloadFileWithProgress = True
        Catch weberror As Net.WebException
            ' The error response is closed so its connection is released before failure is
            ' reported.
            If Not weberror.Response Is Nothing Then
                weberror.Response.Close()
            End If

            ' The file is closed first because an open handle would stop the temp file from being
            ' deleted.
            If Not oFile Is Nothing Then
                oFile.Close()
                oFile = Nothing
            End If
            If System.IO.File.Exists(myTempFilename) Then
                ' delete the corrupted file
                IO.File.Delete(myTempFilename)
            End If
            RaiseEvent FileDownloadFailed(weberror, "")
            DownloadFileWithProgress = False
        Catch ex As Exception
            If Not oFile Is Nothing Then
                oFile.Close()
                oFile = Nothing
            End If
            If System.IO.File.Exists(myTempFilename) Then
                ' delete the corrupted file
                IO.File.Delete(myTempFilename)
            End If
            RaiseEvent FileDownloadFailed(ex, "")
            DownloadFileWithProgress = False
        Finally
            ' Runs on success, failure and every early exit: closes network objects and removes
            ' the temp folder and both temp files, so only the copy at the target path remains.
            If Not oResponseStream Is Nothing Then
                oResponseStream.Close()
            End If
            If Not oResponse Is Nothing Then
                oResponse.Close()
            End If
            If Not myTempFolder = String.Empty Then
                If My.Computer.FileSystem.DirectoryExists(myTempFolder) Then
                    My.Computer.FileSystem.DeleteDirectory(myTempFolder, FileIO.DeleteDirectoryOption.DeleteAllContents)
                End If

            End If
            If System.IO.File.Exists(myTempFilename2) Then
                System.IO.File.Delete(myTempFilename2)
            End If
            If System.IO.File.Exists(myTempFilename) Then
                System.IO.File.Delete(myTempFilename)
            End If

        End Try
    End Function

    ''' <summary>
    ''' Starts the program with a hidden window, blocks until it exits and returns its exit code,
    ''' which the caller treats as failure when nonzero.
    ''' </summary>
    Function ShellWithErrorLevelCode(ProcessPath As String, Arguments As String) As Integer
        Dim Return_Value As Integer = 0
        Dim P As New Process
        P.StartInfo.Arguments = Arguments
        P.StartInfo.FileName = ProcessPath
        P.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        P.Start()
        P.WaitForExit()
        Return_Value = P.ExitCode
        P.Close()
        Return Return_Value
    End Function

    ''' <summary>
    ''' Gunzips Reference_file into newFileName, creating or overwriting the destination; a file
    ''' that is not valid gzip throws, which the caller reports as a failure.
    ''' </summary>
    Private Sub Decompress_File(ByRef Reference_file As String, ByRef newFileName As String)
        Dim SourceLcn As New IO.FileInfo(Reference_file)
        Using SourceDll1 As IO.FileStream = SourceLcn.OpenRead
            Using SN As IO.FileStream = System.IO.File.Create(newFileName)

                ' Disposing the gzip stream also closes the source stream it wraps, and the outer
                ' Using blocks then close the destination.
                Using decompressedStream As New IO.Compression.GZipStream(SourceDll1, IO.Compression.CompressionMode.Decompress)

                    decompressedStream.CopyTo(SN) 'Writes the uncompressed Stream to the destination file.
                End Using
            End Using
        End Using
    End Sub


    ''' <summary>
    ''' unkown (0) is the default and also the result for any failure that is not classified.
    ''' </summary>
    Public Enum file_exsists
        unkown = 0
        found = 1
        not_found = 2
        trust_fail = 3
        time_out = 4
    End Enum
End Class
