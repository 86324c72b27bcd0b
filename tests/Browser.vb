''' <summary>
''' What the tests share: one thread for every window, as the program has, and a page server on
''' 127.0.0.1 that the stand-in web engine reaches through the proxy setting.
''' </summary>
Module Browser
    Friend Const HomeAddress As String = "http://www.learningplanet.com/index.asp"
    ' Every address that the server was asked for, in order.
    Friend ReadOnly Requests As New ConcurrentQueue(Of String)
    ' Every address whose load completed in the window that Open made last.
    Friend ReadOnly Completed As New List(Of String)
    Private ReadOnly Work As New BlockingCollection(Of Action)

    Sub New()
        Dim server As New TcpListener(IPAddress.Loopback, 0)
        server.Start()
        Environment.SetEnvironmentVariable("http_proxy", "http://" & server.LocalEndpoint.ToString)
        Environment.SetEnvironmentVariable("MONO_BROWSER_ENGINE", "webkit")
        Start(Sub() Serve(server))
        Start(Sub()
                  For Each item As Action In Work.GetConsumingEnumerable()
                      item()
                  Next
              End Sub)
    End Sub

    Private Sub Start(ByVal body As ThreadStart)
        Dim worker As New Thread(body)
        worker.IsBackground = True
        worker.Start()
    End Sub

    ''' <summary>
    ''' Answers each request with a small page; an address with "slow" in it after one second.
    ''' </summary>
    Private Sub Serve(ByVal server As TcpListener)
        Do
            Using client As TcpClient = server.AcceptTcpClient()
                Try
                    Dim stream As NetworkStream = client.GetStream()
                    Dim reader As New StreamReader(stream)
                    Dim address As String = reader.ReadLine().Split(" "c)(1)
                    Do While reader.ReadLine() <> ""
                    Loop
                    Requests.Enqueue(address)
                    If address.Contains("slow") Then Thread.Sleep(1000)
                    Dim body As String = "<html><body>" & address & "</body></html>"
                    Dim answer As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Length: " & body.Length & vbCrLf &
                                                                  "Connection: close" & vbCrLf & vbCrLf & body)
                    stream.Write(answer, 0, answer.Length)
                Catch ex As IOException
                    ' The engine dropped the request.
                End Try
            End Using
        Loop
    End Sub

    ''' <summary>
    ''' Runs a test on the windows' thread, closes the windows it left, and hands on its failure.
    ''' </summary>
    Sub Run(ByVal test As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             test()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         End Try
                         For Each window As Form In Application.OpenForms.Cast(Of Form).ToList()
                             window.Dispose()
                         Next
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Lets the windows work until done holds; fails after ten seconds.
    ''' </summary>
    Sub WaitFor(ByVal done As Func(Of Boolean))
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Do Until done()
            If clock.Elapsed.TotalSeconds > 10 Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Lets the windows work for a while, for what must not happen.
    ''' </summary>
    Sub Pause(ByVal milliseconds As Integer)
        Dim clock As Stopwatch = Stopwatch.StartNew()
        WaitFor(Function() clock.ElapsedMilliseconds > milliseconds)
    End Sub

    ''' <summary>
    ''' Opens the main window as the program does, and waits for its home page to load.
    ''' </summary>
    Function Open() As Form1
        Completed.Clear()
        Dim window As New Form1
        AddHandler window.wWeb.DocumentCompleted, Sub(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Completed.Add(e.Url.ToString)
        window.Show()
        WaitFor(Function() Completed.Count = 1)
        Return window
    End Function

    ''' <summary>
    ''' Clicks, then checks that the address was fetched, its load completed and the address box shows it.
    ''' </summary>
    Sub Loads(ByVal window As Form1, ByVal click As Action, ByVal address As String)
        Dim count As Integer = Completed.Count
        click()
        WaitFor(Function() Completed.Count > count)
        Assert.Equal(address, Completed.Last())
        Assert.Equal(address, Requests.Last())
        Assert.Equal(address, window.cboURL.Text)
    End Sub

    ''' <summary>
    ''' Clicks, then checks that nothing was fetched and the address box still shows the address.
    ''' </summary>
    Sub Stays(ByVal window As Form1, ByVal click As Action, ByVal address As String)
        Dim count As Integer = Requests.Count
        click()
        Pause(300)
        Assert.Equal(count, Requests.Count)
        Assert.Equal(address, window.cboURL.Text)
    End Sub
End Module
