' STAND-IN for the maker's pattern server, which can't be had: a small HTTP server on 127.0.0.1
' that answers GET .../NAME with the file NAME of its folder, 404 where there is none. The program
' reaches it unchanged through http_proxy=http://127.0.0.1:PORT.
' Start: mono Musterserver.exe PORT FOLDER
Public Module Musterserver

    Sub Main(ByVal args() As String)
        Starten(CInt(args(0)), args(1))
        Console.WriteLine("Pattern server on 127.0.0.1:" & args(0) & " serving " & args(1))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Public Function Starten(ByVal port As Integer, ByVal ordner As String) As Net.Sockets.TcpListener
        Dim server As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, port)
        server.Start()
        Dim t As New Threading.Thread(Sub() Bedienen(server, ordner))
        t.IsBackground = True
        t.Start()
        Return server
    End Function

    Private Sub Bedienen(ByVal server As Net.Sockets.TcpListener, ByVal ordner As String)
        Do
            Dim client As Net.Sockets.TcpClient
            Try
                client = server.AcceptTcpClient()
            Catch
                Return ' angehalten
            End Try
            Try
                Using strom As Net.Sockets.NetworkStream = client.GetStream()
                    Dim leser As New IO.StreamReader(strom)
                    ' GET http://host/pfad/NAME HTTP/1.1 (über den Proxy) oder GET /pfad/NAME HTTP/1.1
                    Dim teile() As String = leser.ReadLine().Split(" "c)
                    Do While leser.ReadLine() <> ""
                    Loop
                    Dim name As String = teile(1).Split("?"c)(0)
                    name = name.Substring(name.LastIndexOf("/"c) + 1)
                    Dim daten() As Byte = {}
                    Dim status As String = "404 Not Found"
                    If teile(0) = "GET" And name <> "" And IO.File.Exists(IO.Path.Combine(ordner, name)) Then
                        daten = IO.File.ReadAllBytes(IO.Path.Combine(ordner, name))
                        status = "200 OK"
                    End If
                    Dim kopf() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Length: " & daten.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                    strom.Write(kopf, 0, kopf.Length)
                    strom.Write(daten, 0, daten.Length)
                End Using
                client.Close()
            Catch ex As Exception
                Console.Error.WriteLine(ex.Message)
            End Try
        Loop
    End Sub

End Module
