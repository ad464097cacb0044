Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>The generated client against the stub service, started here on a free loopback port.</summary>
Public Class FileSyncWebServiceTests
    Implements IDisposable

    ''' <summary>
    ''' A python3 stub service started for each test instance and killed in Dispose.
    ''' </summary>
    Private ReadOnly stub As Process
    Private ReadOnly url As String

    Public Sub New()
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        ' Walks up from the test binaries' folder, one parent at a time, until it reaches a folder
        ' that contains "stubs".
        Do Until Directory.Exists(Path.Combine(dir, "stubs"))
            dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Dim versions As String = Path.GetTempFileName()
        ' The stub reads one name=version pair per line; PCS1121 is the name the tests query.
        File.WriteAllText(versions, "PCS1121=2.0.1.0" & vbLf & "OTHER=9" & vbLf)
        Dim port As Integer = FreePort()
        url = "http://127.0.0.1:" & port & "/FileSyncWebService.asmx"
        ' Standard output is redirected so the constructor can read the stub's output, and
        ' UseShellExecute must be False for that redirection.
        stub = Process.Start(New ProcessStartInfo("python3", String.Format("""{0}"" --port {1} --versions ""{2}""", Path.Combine(dir, "stubs", "FileSyncWebService.py"), port, versions)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Blocks until the stub writes its first line of output, so the tests do not call the URL
        ' before the stub has written anything.
        stub.StandardOutput.ReadLine()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        stub.Kill()
    End Sub

    Private Shared Function FreePort() As Integer
        ' Port 0 makes the system choose an unused loopback port, which is read back and then
        ' released by Stop.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        FreePort = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
    End Function

    Private Function Client(address As String) As FileSyncWebService
        ' Setting Url here overrides whatever address the constructor took from the config file.
        Return New FileSyncWebService() With {.Url = address}
    End Function

    <Fact>
    Public Sub SynchronousCallReturnsTheListedVersionOrNothingForAnUnknownName()
        Assert.Equal("2.0.1.0", Client(url).GetScalarQueryVersionByAPName("PCS1121"))
        ' A name missing from the versions file comes back as an empty string, not Nothing.
        Assert.Equal("", Client(url).GetScalarQueryVersionByAPName("NOT-LISTED"))
    End Sub

    <Fact>
    Public Sub AsynchronousCallRaisesCompletedWithTheVersion()
        Dim received As GetScalarQueryVersionByAPNameCompletedEventArgs = Nothing
        Dim done As New ManualResetEvent(False)
        Dim svc As FileSyncWebService = Client(url)
        AddHandler svc.GetScalarQueryVersionByAPNameCompleted, Sub(sender, e)
                                                                  received = e
                                                                  done.Set()
                                                              End Sub
        svc.GetScalarQueryVersionByAPNameAsync("PCS1121", "state")
        ' WaitOne returns False if the handler has not run within 20 seconds, which fails the test
        ' instead of letting it hang.
        Assert.True(done.WaitOne(20000))
        Assert.Null(received.Error)
        ' The user state given to the Async call comes back unchanged in the event arguments.
        Assert.Equal("state", received.UserState)
        Assert.Equal("2.0.1.0", received.Result)
    End Sub

    <Fact>
    Public Sub UnreachableServiceCarriesTheErrorAndResultThrows()
        Dim received As GetScalarQueryVersionByAPNameCompletedEventArgs = Nothing
        Dim done As New ManualResetEvent(False)
        ' A freshly freed port with no listener, so the connection is refused and the call fails
        ' with a WebException.
        Dim svc As FileSyncWebService = Client("http://127.0.0.1:" & FreePort() & "/FileSyncWebService.asmx")
        AddHandler svc.GetScalarQueryVersionByAPNameCompleted, Sub(sender, e)
                                                                  received = e
                                                                  done.Set()
                                                              End Sub
        svc.GetScalarQueryVersionByAPNameAsync("PCS1121")
        Assert.True(done.WaitOne(20000))
        Assert.IsType(Of WebException)(received.Error)
        ' Reading Result after a failed call throws TargetInvocationException rather than
        ' returning a value.
        Assert.Throws(Of Reflection.TargetInvocationException)(Function() received.Result)
    End Sub
End Class
