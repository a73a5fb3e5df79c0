' Stands in for Microsoft SQL Server. The Time System reaches its database through
' System.Data.SqlClient in T-SQL; this console program answers it instead: it speaks TDS 7.4 on a
' loopback port and hands each statement to SQLite (Mono.Data.Sqlite), one database file per
' Initial Catalog in a data folder, made from the schema script the first time a catalog is opened.
'
'   mono SqlServer.exe --port 14330 --data DIR --schema 001_TimeSystem/sql/TimeSystem.sql
'
' --port 0 takes a free port; the line "listening on 127.0.0.1:N" tells which, once it is ready.

Module Program

    Sub Main(args As String())
        Dim port = 0, dataFolder = "", schema = ""
        For i = 0 To args.Length - 2 Step 2
            Select Case args(i)
                Case "--port" : port = CInt(args(i + 1))
                Case "--data" : dataFolder = args(i + 1)
                Case "--schema" : schema = args(i + 1)
            End Select
        Next
        Directory.CreateDirectory(dataFolder)
        Catalog.DataFolder = Path.GetFullPath(dataFolder)
        Catalog.SchemaFile = Path.GetFullPath(schema)
        SqliteFunction.RegisterFunction(GetType(EncryptByPassPhrase))
        SqliteFunction.RegisterFunction(GetType(DecryptByPassPhrase))

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port)
        Console.Out.Flush()
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim session As New TdsSession(client)
            Dim worker As New Thread(AddressOf session.Run) With {.IsBackground = True}
            worker.Start()
        Loop
    End Sub

End Module
