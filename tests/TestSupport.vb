Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A local python3 http.server on 127.0.0.1 over a temporary folder, for the jobs that download.
''' </summary>
Public NotInheritable Class LocalServer
    Implements IDisposable

    Public ReadOnly Folder As String
    Public ReadOnly Port As Integer
    Private ReadOnly server As Process

    Public Sub New()
        Folder = Path.Combine(Path.GetTempPath(), "obteza-www-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        server = Process.Start(New ProcessStartInfo("python3", "-m http.server --bind 127.0.0.1 " & Port) With {.WorkingDirectory = Folder, .UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True})
        For Attempt As Integer = 1 To 50
            Try
                Using Client As New TcpClient("127.0.0.1", Port)
                    Exit For
                End Using
            Catch ex As SocketException
                Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Function Url(ByVal name As String) As String
        Return "http://127.0.0.1:" & Port & "/" & name
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            server.Kill()
        Catch ex As Exception
        End Try
    End Sub
End Class
