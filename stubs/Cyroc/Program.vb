' Stand-in for the Cyroc device that the Cyroc TCP Test screen (CyrocTest, MyTCPClient) talks to.
' It listens on a loopback port, reads CR-terminated ASCII commands (e.g. "SENDAP" & vbTab & data),
' records each one on its own line of the log file and answers each with "ACK " & command & vbCr.
' Usage: mono Cyroc.exe --port N [--log FILE]. --port 0 takes a free port; the line
' "listening on 127.0.0.1:N" tells which, once it is ready.
Module Program

    Private LogFile As String = ""
    Private ReadOnly LogLock As New Object

    Function Main(ByVal args As String()) As Integer
        Dim Port As Integer = -1

        For i As Integer = 0 To args.Length - 2
            Select Case args(i)
                Case "--port"
                    Port = CInt(args(i + 1))
                Case "--log"
                    LogFile = args(i + 1)
            End Select
        Next

        If Port < 0 Then
            Console.Error.WriteLine("Usage: Cyroc --port N [--log FILE]")
            Return 1
        End If

        Dim Listener As New TcpListener(IPAddress.Loopback, Port)
        Listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & CType(Listener.LocalEndpoint, IPEndPoint).Port)
        Console.Out.Flush()

        Do
            Dim Client As TcpClient = Listener.AcceptTcpClient()
            Dim T As New Thread(AddressOf Serve)
            T.IsBackground = True
            T.Start(Client)
        Loop
    End Function

    Private Sub Serve(ByVal State As Object)
        Dim Client As TcpClient = CType(State, TcpClient)
        Dim Stream As NetworkStream = Client.GetStream()
        Dim Buffer(4095) As Byte
        Dim Pending As String = ""
        Dim Count As Integer

        Try
            Do
                Count = Stream.Read(Buffer, 0, Buffer.Length)
                If Count <= 0 Then Exit Do

                Pending = Pending & Encoding.ASCII.GetString(Buffer, 0, Count)

                Dim CRPos As Integer = Pending.IndexOf(vbCr)
                While CRPos >= 0
                    Dim Command As String = Pending.Substring(0, CRPos)
                    Pending = Pending.Substring(CRPos + 1)

                    If LogFile <> "" Then
                        SyncLock LogLock
                            File.AppendAllText(LogFile, Command & vbLf, Encoding.ASCII)
                        End SyncLock
                    End If

                    Dim Reply As Byte() = Encoding.ASCII.GetBytes("ACK " & Command & vbCr)
                    Stream.Write(Reply, 0, Reply.Length)

                    CRPos = Pending.IndexOf(vbCr)
                End While
            Loop
        Catch ex As IOException
            ' The client went away.
        Finally
            Client.Close()
        End Try
    End Sub

End Module
