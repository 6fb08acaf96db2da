' Stand-in for the update server updates.example, which can't be had here: a small HTTP server on
' 127.0.0.1 that answers GET with the files of its own folder (files/Version.txt,
' files/ChangeLog.txt, download.html). The program reaches it through http_proxy, so a request
' line carries the whole address: GET http://updates.example/files/Version.txt HTTP/1.1.
' Run: mono UpdateServer.exe [port], 8080 unless told.
Public Module UpdateServer
    Sub Main(ByVal args() As String)
        Start(If(args.Length > 0, CInt(args(0)), 8080), AppDomain.CurrentDomain.BaseDirectory)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Serves the files of strFolder on 127.0.0.1:intPort until the listener returned is stopped.
    ''' </summary>
    Public Function Start(ByVal intPort As Integer, ByVal strFolder As String) As Net.Sockets.TcpListener
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, intPort)
        listener.Start()
        Dim thrServe As New Threading.Thread(Sub()
                                                 Try
                                                     Do
                                                         Using client As Net.Sockets.TcpClient = listener.AcceptTcpClient()
                                                             Answer(client.GetStream(), strFolder)
                                                         End Using
                                                     Loop
                                                 Catch ex As Net.Sockets.SocketException
                                                     ' The listener was stopped.
                                                 End Try
                                             End Sub)
        thrServe.IsBackground = True
        thrServe.Start()
        Return listener
    End Function

    Private Sub Answer(ByVal stream As IO.Stream, ByVal strFolder As String)
        Dim reader As New IO.StreamReader(stream)
        Dim strRequest() As String = reader.ReadLine().Split(" "c)
        Do While reader.ReadLine() <> String.Empty
        Loop
        Dim strFile As String = IO.Path.Combine(strFolder, New Uri(New Uri("http://localhost/"), strRequest(1)).AbsolutePath.TrimStart("/"c))
        Dim bytBody() As Byte = {}
        Dim strStatus As String = "404 Not Found"
        If strRequest(0) = "GET" AndAlso IO.File.Exists(strFile) Then
            bytBody = IO.File.ReadAllBytes(strFile)
            strStatus = "200 OK"
        End If
        Dim bytHead() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & strStatus & vbCrLf & "Content-Length: " & bytBody.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(bytHead, 0, bytHead.Length)
        stream.Write(bytBody, 0, bytBody.Length)
    End Sub
End Module
