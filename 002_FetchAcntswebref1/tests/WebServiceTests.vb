''' <summary>
''' Calls the back end asynchronously through WebService: against the stand-in of the back end on
''' port 8081, against an address where nothing listens, and against one that never answers.
''' </summary>
Public NotInheritable Class WebServiceTests
    Implements IDisposable

    Private ReadOnly work As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly standIn As Process

    Public Sub New()
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WebServiceStandIn.exe") & """ 8081 " & work)
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        standIn = Process.Start(start)
        Assert.NotNull(standIn.StandardOutput.ReadLine())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        standIn.Kill()
        Directory.Delete(work, True)
    End Sub

    Private Shared Sub UploadAccounts(ByVal code As String, ByVal data As String, ByVal stage As String)
        Dim envelope = <Envelope xmlns="http://schemas.xmlsoap.org/soap/envelope/"><Body><UpdateAccountsDataHttp xmlns="http://tempuri.org/">
                           <code><%= code %></code><keyword>kw</keyword><data><%= data %></data><stage><%= stage %></stage>
                       </UpdateAccountsDataHttp></Body></Envelope>
        Using client As New WebClient()
            client.Headers("Content-Type") = "text/xml; charset=utf-8"
            client.UploadString("http://localhost:8081/WebService.asmx", envelope.ToString())
        End Using
    End Sub

    ''' <summary>Starts GetAccountsDataAsync, cancels it when asked, and waits for its completion.</summary>
    Private Shared Function Fetch(ByVal service As WebService, ByVal code As String, ByVal userState As Object, Optional ByVal cancel As Boolean = False) As GetAccountsDataCompletedEventArgs
        Dim completed As GetAccountsDataCompletedEventArgs = Nothing
        Dim done As New ManualResetEvent(False)
        ' The handler is attached before the call starts, so the completion cannot be raised
        ' unseen.
        AddHandler service.GetAccountsDataCompleted, Sub(sender, e)
                                                         completed = e
                                                         done.Set()
                                                     End Sub
        service.GetAccountsDataAsync(code, "kw", userState)
        ' The cancel uses the same userState that started the call; the completion is still
        ' raised, so the wait below still ends.
        If cancel Then service.CancelAsync(userState)
        ' A completion that does not arrive within 30 seconds fails the test instead of hanging
        ' it.
        Assert.True(done.WaitOne(30000))
        Return completed
    End Function

    <Fact>
    Public Sub CompletedEventGivesTheUploadedAccountsAndTheUserState()
        UploadAccounts("C1", "A", "1")
        UploadAccounts("C1", " a1 a2", "2")
        UploadAccounts("C1", "B", "3")
        Dim state As New Object()

        Dim e = Fetch(New WebService() With {.Url = "http://localhost:8081/WebService.asmx"}, "C1", state)

        ' Of the three uploads for C1, only the stage 2 data is returned, followed by a line feed.
        Assert.Equal(" a1 a2" & vbLf, e.Result)
        Assert.Same(state, e.UserState)
    End Sub

    <Fact>
    Public Sub FailedCallRethrowsFromResult()
        Dim e = Fetch(New WebService() With {.Url = "http://127.0.0.1:1/WebService.asmx"}, "C1", Nothing)

        Assert.NotNull(e.Error)
        ' When the call failed, reading Result throws TargetInvocationException instead of
        ' returning a value.
        Assert.Throws(Of TargetInvocationException)(Function() e.Result)
    End Sub

    <Fact>
    Public Sub CancelledCallRethrowsFromResult()
        ' Port 0 lets the system choose a free port. Nothing ever accepts on this listener, so the
        ' call gets no answer and stays pending until it is cancelled.
        Dim silent As New TcpListener(IPAddress.Loopback, 0)
        silent.Start()
        Try
            Dim e = Fetch(New WebService() With {.Url = "http://127.0.0.1:" & CType(silent.LocalEndpoint, IPEndPoint).Port & "/WebService.asmx"}, "C1", "call 1", cancel:=True)

            Assert.True(e.Cancelled)
            Assert.Equal("call 1", e.UserState)
            ' On a cancelled call, Result throws InvalidOperationException.
            Assert.Throws(Of InvalidOperationException)(Function() e.Result)
        Finally
            silent.Stop()
        End Try
    End Sub
End Class
