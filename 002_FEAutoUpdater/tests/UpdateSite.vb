Imports System.Net.Sockets

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the stand-in update site from stubs/ on a free port of 127.0.0.1 and points the updater's
''' requests at it through the http_proxy setting.
''' </summary>
Public Class UpdateSite
    Implements IDisposable

    Public ReadOnly Stubs As String
    Private ReadOnly server As Process

    Public Sub New()
        Stubs = AppDomain.CurrentDomain.BaseDirectory
        ' Climbs parent folders from the test binaries until one holds stubs; at the root
        ' GetDirectoryName returns Nothing and Path.Combine throws.
        Do Until Directory.Exists(Path.Combine(Stubs, "stubs"))
            Stubs = Path.GetDirectoryName(Stubs)
        Loop
        Stubs = Path.Combine(Stubs, "stubs")
        ' Port 0 lets the OS choose a free port, which is read and released for the Python server
        ' to bind.
        Dim listener As New TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        server = Process.Start(New ProcessStartInfo("python3", """" & Path.Combine(Stubs, "update-site", "server.py") & """ " & port) With {.UseShellExecute = False})
        ' Tries to connect up to 100 times, 100 ms apart (about 10 s), stopping at the first
        ' success.
        For i = 1 To 100
            Try
                Using client As New TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As SocketException
                Thread.Sleep(100)
            End Try
        Next
        ' Only this process's environment changes, so the updater picks the proxy up within the
        ' test run.
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port & "/")
    End Sub

    Public ReadOnly Property Version As String
        Get
            ' Read on each access, so it reflects the file's current content, trailing newline
            ' included.
            Return File.ReadAllText(Path.Combine(Stubs, "update-site", "files", "version.txt"))
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
    End Sub
End Class
