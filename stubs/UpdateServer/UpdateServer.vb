' Stand-in for the trainer's update server. The trainer reaches it as an HTTP proxy
' (http_proxy=http://127.0.0.1:PORT), so the addresses in its code stay as they are: every request
' is answered with the file of the same name from the served folder, or 404.
' Start: mono UpdateServer.exe [folder] [port]   (default: its own folder, port 8631)
Public Module UpdateServer
    Public Sub Main(ByVal args() As String)
        Dim strOrdner As String = If(args.Length > 0, args(0), AppDomain.CurrentDomain.BaseDirectory)
        Dim intPort As Integer = If(args.Length > 1, CInt(args(1)), 8631)
        Dim listener As New TcpListener(IPAddress.Loopback, intPort)
        listener.Start()
        Console.WriteLine("Serving " & strOrdner & " on 127.0.0.1:" & intPort)
        Do
            Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream)
                Dim strAnfrage() As String = (reader.ReadLine() & "").Split(" "c)
                While reader.ReadLine() <> ""
                End While
                If strAnfrage.Length < 2 Then Continue Do
                Dim strDatei As String = Path.Combine(strOrdner, Path.GetFileName(New Uri(New Uri("http://localhost/"), strAnfrage(1)).AbsolutePath))
                Dim bytInhalt() As Byte = If(File.Exists(strDatei), File.ReadAllBytes(strDatei), Nothing)
                Dim strStatus As String = If(bytInhalt Is Nothing, "404 Not Found", "200 OK")
                bytInhalt = If(bytInhalt, New Byte() {})
                Dim bytKopf() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.0 " & strStatus & vbCrLf & "Content-Length: " & bytInhalt.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(bytKopf, 0, bytKopf.Length)
                stream.Write(bytInhalt, 0, bytInhalt.Length)
                Console.WriteLine(strAnfrage(0) & " " & strAnfrage(1) & " " & strStatus)
            End Using
        Loop
    End Sub
End Module
