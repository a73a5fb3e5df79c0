Imports System.Threading
Imports System.Net
Imports System.Net.Sockets

' The tests run one after another: they share the program's UI thread and its default form instances.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program for the tests. One STA thread with a message loop runs every screen, as the
''' program's own UI thread does (the default form instances, MDI and the others, belong to the thread
''' that makes them). The SQL Server stand-in runs on a free loopback port with a fresh data folder,
''' each test gets a new catalog, and a timer answers the message boxes the screens show.
''' </summary>
Public Module App

    Private uiOwner As Control
    Private server As Process
    Private port As Integer
    Private catalogs As Integer
    Public ReadOnly WorkFolder As String = Path.Combine(Path.GetTempPath(), "timesystem-tests-" & Guid.NewGuid().ToString("N"))

    ''' <summary>"Caption: text" of every message box shown since the last Reset.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The buttons to press on the next message boxes, in order; OK (or the first button) when empty.</summary>
    Public ReadOnly Answers As New Queue(Of String)

    ''' <summary>Runs work on the UI thread and rethrows what it throws.</summary>
    Public Sub OnUi(ByVal work As Action)
        StartUi()
        Dim failure As Exception = Nothing
        uiOwner.Invoke(New MethodInvoker(Sub()
                                             Try
                                                 work()
                                             Catch ex As Exception
                                                 failure = ex
                                             End Try
                                         End Sub))
        If failure IsNot Nothing Then Throw New InvalidOperationException(failure.ToString(), failure)
    End Sub

    Private Sub StartUi()
        If uiOwner IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                uiOwner = New Control()
                                uiOwner.CreateControl()
                                Dim h = uiOwner.Handle
                                Dim boxes As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler boxes.Tick, AddressOf AnswerMessageBoxes
                                boxes.Start()
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
    End Sub

    Private Sub AnswerMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name <> "MessageBoxForm" OrElse Not f.Visible Then Continue For
            Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
            Messages.Add(f.Text & ": " & CStr(text))
            Dim answer = If(Answers.Count > 0, Answers.Dequeue(), "OK")
            Dim buttons = f.Controls.OfType(Of Button)().ToList()
            Dim pick = buttons.FirstOrDefault(Function(b) b.Text = answer)
            If pick Is Nothing Then pick = buttons.First()
            pick.PerformClick()
        Next
    End Sub

    ''' <summary>Closes every screen, so that the next test starts the program anew.</summary>
    Public Sub Reset()
        OnUi(Sub()
                 For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
                     f.Dispose()
                 Next
                 Messages.Clear()
                 Answers.Clear()
             End Sub)
    End Sub

    ''' <summary>A new, empty catalog of the SQL Server stand-in built from the schema; its connection string.</summary>
    Public Function NewCatalog() As String
        StartServer()
        catalogs += 1
        Return "Data Source=127.0.0.1," & port & ";Initial Catalog=FFITest" & catalogs & ";User ID=tester;Password=tester"
    End Function

    Private Sub StartServer()
        If server IsNot Nothing Then Return
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim here = Path.GetDirectoryName(GetType(App).Assembly.Location)
        Directory.CreateDirectory(Path.Combine(WorkFolder, "data"))
        server = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" --port {1} --data ""{2}"" --schema ""{3}""",
                               Path.Combine(here, "SqlServer.exe"), port, Path.Combine(WorkFolder, "data"), Path.Combine(here, "TimeSystem.sql"))) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        server.BeginOutputReadLine()
        server.BeginErrorReadLine()
        ' The runner may unload the tests' domain before the process ends: stop the server on either.
        AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf StopServer
        AddHandler AppDomain.CurrentDomain.ProcessExit, AddressOf StopServer
        For i = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", port)
                    Return
                End Using
            Catch ex As SocketException
                Thread.Sleep(100)
            End Try
        Next
        Throw New InvalidOperationException("The SQL Server stand-in did not start.")
    End Sub

    ''' <summary>
    ''' Starts the program on a new catalog holding a company, the user "tester" (password "secret")
    ''' and the given permissions, then logs in through the login screen. Gives the connection string.
    ''' </summary>
    Public Function LogIn(ByVal ParamArray permissions() As String) As String
        Dim cs = StartProgram()
        Dim userID = Sql(cs, "SELECT ID FROM [User] WHERE UserName = 'tester'")
        For Each permission In permissions
            Sql(cs, "INSERT INTO UserPermission (UserID, PermissionName) VALUES (@p0, @p1)", userID, permission)
        Next
        OnUi(Sub()
                 With TimeSystem.My.MyProject.Forms.Login2
                     .txtUserName.Text = "tester"
                     .txtPassword.Text = "secret"
                     .btnLogin.PerformClick()
                 End With
             End Sub)
        Return cs
    End Function

    ''' <summary>Opens the main window on a new catalog, with the login screen showing; gives the connection string.</summary>
    Public Function StartProgram() As String
        Reset()
        Dim cs = NewCatalog()
        Sql(cs, "INSERT INTO [User] (UserName, Password, InActive) VALUES ('tester', 'secret', 0)")
        Sql(cs, "INSERT INTO Company (COMPANYNAME1, COMPANYADDRESS1, COMPANYCITY, COMPANYSTATE, COMPANYZIP, COMPANYPHONE, MINAPPVERSION, PackingSlipReportFooter, InvoiceReportFooter) " &
                "VALUES ('Acme Seating', '1 Main St', 'Lincoln', 'NE', '68508', '402-555-0100', 1, 'Thanks for shopping', 'Remit within 30 days')")
        OnUi(Sub()
                 TimeSystem.My.MySettings.Default("DBCONNECTIONTestLocal") = cs
                 TimeSystem.My.MySettings.Default.DefaultDBName = cs
                 TimeSystem.My.MySettings.Default.WorkstationName = "TEST"
                 TimeSystem.My.MySettings.Default.ClockInOutStation = "False"
                 TimeSystem.My.MyProject.Forms.MDI.Show()
             End Sub)
        Return cs
    End Function

    ''' <summary>The open screen of the given type, if any.</summary>
    Public Function Screen(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    Private Sub StopServer(ByVal sender As Object, ByVal e As EventArgs)
        If Not server.HasExited Then server.Kill()
        server.WaitForExit()
        If Directory.Exists(WorkFolder) Then Directory.Delete(WorkFolder, True)
    End Sub

    Private Function Command(ByVal cs As String, ByVal sql As String, ByVal args() As Object) As SqlCommand
        Dim cmd As New SqlCommand(sql, New SqlConnection(cs))
        For i = 0 To args.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(args(i), DBNull.Value))
        Next
        cmd.Connection.Open()
        Return cmd
    End Function

    ''' <summary>Runs SQL with @p0, @p1... taken from args; gives the first value of the last result, if any.</summary>
    Public Function Sql(ByVal cs As String, ByVal statement As String, ByVal ParamArray args() As Object) As Object
        Using cmd = Command(cs, statement, args)
            Dim value = cmd.ExecuteScalar()
            cmd.Connection.Close()
            Return value
        End Using
    End Function

    Public Function Rows(ByVal cs As String, ByVal statement As String, ByVal ParamArray args() As Object) As DataTable
        Using cmd = Command(cs, statement, args)
            Dim table As New DataTable
            table.Load(cmd.ExecuteReader())
            cmd.Connection.Close()
            Return table
        End Using
    End Function

End Module
