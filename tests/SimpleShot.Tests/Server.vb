Imports System.Net
Imports System.Net.Sockets

'Startet einen Server (den Stand-in des Webservers oder den FTP-Server) auf Loopback und beendet ihn wieder.
Public Class Server
    Implements IDisposable
    ''' <summary>
    ''' The server process; Dispose ends it.
    ''' </summary>
    Private ReadOnly prozess As Process
    ''' <summary>
    ''' Collects every line the process writes to stdout and stderr; both handlers run on pool
    ''' threads, so every access locks it.
    ''' </summary>
    Private ReadOnly ausgabe As New Text.StringBuilder

    Public Sub New(ByVal programm As String, ByVal argumente As String, ByVal port As Integer)
        ' Both streams are redirected and then drained asynchronously below, so a full pipe cannot
        ' stall the child.
        Dim info As New ProcessStartInfo(programm, argumente) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        prozess = Process.Start(info)
        ' The handlers are attached before BeginOutputReadLine and BeginErrorReadLine so no early
        ' line is lost.
        AddHandler prozess.OutputDataReceived, Sub(s, e) Append(e.Data)
        AddHandler prozess.ErrorDataReceived, Sub(s, e) Append(e.Data)
        prozess.BeginOutputReadLine()
        prozess.BeginErrorReadLine()
        ' Polls the port every 100 ms for up to 20 s until a TCP connection succeeds, so the
        ' server is listening when the constructor returns; on timeout the exception carries the
        ' output captured so far.
        Dim ende As DateTime = DateTime.Now.AddSeconds(20)
        Do
            Try
                Using client As New TcpClient("127.0.0.1", port)
                End Using
                Exit Do
            Catch ex As SocketException
                If DateTime.Now > ende Then Throw New TimeoutException(programm & " " & argumente & ": " & Output)
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Sub

    Public Shared Function ShotSite(ByVal port As Integer, ByVal ordner As String, ByVal neueste As String) As Server
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ShotSite.exe")
        ' Paths are quoted so folders with spaces stay one argument; ShotSite takes port, folder
        ' and newest version in that order.
        Return New Server("mono", """" & exe & """ " & port & " """ & ordner & """ " & neueste, port)
    End Function

    Public Shared Function Ftp(ByVal port As Integer, ByVal ordner As String) As Server
        ' Runs pyftpdlib on loopback with write permission, the given root folder and one user
        ' whose name and password the upload test sets.
        Return New Server("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & port & " -w -d """ & ordner & """ -u simpleshot -P geheim", port)
    End Function

    Public Shared Function FreePort() As Integer
        ' Port 0 lets the system pick a free port; the listener is stopped at once, so the port is
        ' only likely, not certain, to be free when a server binds it.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        FreePort = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
    End Function

    Private Sub Append(ByVal zeile As String)
        SyncLock ausgabe
            ausgabe.AppendLine(zeile)
        End SyncLock
    End Sub

    Public ReadOnly Property Output As String
        Get
            SyncLock ausgabe
                Return ausgabe.ToString()
            End SyncLock
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Kills the process only if it is still running, then waits until it has ended.
        If Not prozess.HasExited Then prozess.Kill()
        prozess.WaitForExit()
    End Sub
End Class
