' The databases of the SQL Server stand-in: one SQLite file per Initial Catalog, made from the
' schema script when it does not exist yet. Runs T-SQL batches and stored procedures on it.

''' <summary>What one statement gave: rows, a count of rows changed, or an error.</summary>
Friend Class StatementResult
    Public Columns As List(Of ResultColumn) ' Nothing when the statement gives no rows
    Public Rows As New List(Of Object())
    Public Count As Long = -1 ' rows selected or changed; -1 when there is nothing to count
    Public Command As Integer ' TDS CurCmd: &HC1 SELECT, &HC3 INSERT, &HC4 DELETE, &HC5 UPDATE
    Public ErrorText As String
End Class

Friend Class Catalog
    Public Shared DataFolder As String
    Public Shared SchemaFile As String
    Private Shared ReadOnly Opened As New Dictionary(Of String, Catalog)(StringComparer.OrdinalIgnoreCase)

    Public ReadOnly Name As String
    Public ReadOnly FilePath As String
    ''' <summary>Held while a request runs, so that sessions take turns on the file.</summary>
    Public ReadOnly Gate As New Object

    Private Sub New(name As String)
        Me.Name = name
        FilePath = Path.Combine(DataFolder, name & ".sqlite")
    End Sub

    ''' <summary>The catalog of that name, made from the schema script the first time.</summary>
    Public Shared Function Open(name As String) As Catalog
        SyncLock Opened
            Dim catalog As Catalog = Nothing
            If Not Opened.TryGetValue(name, catalog) Then
                catalog = New Catalog(name)
                If Not File.Exists(catalog.FilePath) Then catalog.Create()
                Opened(name) = catalog
            End If
            Return catalog
        End SyncLock
    End Function

    Public Function Connect() As SqliteConnection
        Dim connection As New SqliteConnection("Data Source=" & FilePath & ";Version=3;Default Timeout=30")
        connection.Open()
        Return connection
    End Function

    Private Sub Create()
        Console.WriteLine("creating catalog " & Name & " in " & FilePath)
        Using connection = Connect()
            Using command As New SqliteCommand("CREATE TABLE _Procedures (Name TEXT COLLATE NOCASE PRIMARY KEY, Definition TEXT)", connection)
                command.ExecuteNonQuery()
            End Using
            Dim none As New Dictionary(Of String, Object)
            Dim script = File.ReadAllText(SchemaFile)
            For Each batch In Regex.Split(script, "^\s*GO\s*;?\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                For Each result In Execute(connection, batch, none).Where(Function(r) r.ErrorText IsNot Nothing)
                    Console.Error.WriteLine("schema " & SchemaFile & ": " & result.ErrorText)
                Next
            Next
        End Using
    End Sub

    ' ---- Running T-SQL ----

    Public Shared Function Execute(connection As SqliteConnection, sql As String, parameters As IDictionary(Of String, Object)) As List(Of StatementResult)
        Return Execute(connection, TSql.Tokenize(sql), parameters)
    End Function

    ''' <summary>Runs a batch statement by statement, up to the first that fails.</summary>
    Public Shared Function Execute(connection As SqliteConnection, tokens As List(Of Token), parameters As IDictionary(Of String, Object)) As List(Of StatementResult)
        Dim results As New List(Of StatementResult)
        Dim head = TSql.Words(tokens).Take(2).Select(Function(t) t.Name).ToList()
        If head.SequenceEqual({"CREATE", "PROCEDURE"}) Then
            Return {SaveProcedure(connection, tokens)}.ToList()
        End If
        For Each statement In TSql.SplitStatements(tokens)
            Dim verb = TSql.Words(statement)(0).Name
            Dim result As New StatementResult
            results.Add(result)
            Try
                Dim used As New Dictionary(Of String, Object)
                Dim text = If(verb = "CREATE", TSql.CreateStatement(statement), TSql.Rewrite(statement, parameters, used))
                Using command As New SqliteCommand(text, connection)
                    For Each parameter In used
                        command.Parameters.Add(New SqliteParameter(parameter.Key, parameter.Value))
                    Next
                    Using reader = command.ExecuteReader()
                        If reader.FieldCount > 0 Then
                            ReadRows(reader, result)
                        ElseIf verb = "INSERT" OrElse verb = "UPDATE" OrElse verb = "DELETE" Then
                            result.Count = reader.RecordsAffected
                            result.Command = If(verb = "INSERT", &HC3, If(verb = "UPDATE", &HC5, &HC4))
                        End If
                    End Using
                End Using
            Catch ex As Exception
                result.ErrorText = ex.Message
                Exit For
            End Try
        Next
        Return results
    End Function

    Private Shared Sub ReadRows(reader As SqliteDataReader, result As StatementResult)
        Dim count = reader.FieldCount
        Dim declared(count - 1) As String
        For i = 0 To count - 1
            declared(i) = reader.GetDataTypeName(i)
        Next
        While reader.Read()
            Dim row(count - 1) As Object
            For i = 0 To count - 1
                Try
                    row(i) = reader.GetValue(i) ' a value that does not fit its declared type reads as NULL
                Catch
                    row(i) = DBNull.Value
                End Try
            Next
            result.Rows.Add(row)
        End While
        result.Columns = Enumerable.Range(0, count).Select(Function(i) New ResultColumn(reader.GetName(i), declared(i), result.Rows, i)).ToList()
        result.Count = result.Rows.Count
        result.Command = &HC1
    End Sub

    ' ---- Transactions ----

    ''' <summary>
    ''' Begins a session's transaction. Its changes still go to the file at once, so that the other
    ''' sessions go on writing; temporary triggers of its connection note in temp._Undo the
    ''' statement that undoes each change.
    ''' </summary>
    Public Shared Sub BeginUndo(connection As SqliteConnection)
        Run(connection, "CREATE TEMP TABLE IF NOT EXISTS _Undo (Statement TEXT); DELETE FROM _Undo")
        For Each table In Column(connection, "SELECT name FROM main.sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite%'")
            Dim columns = Column(connection, "SELECT '""' || name || '""' FROM pragma_table_info('" & table & "')")
            Dim trigger = "CREATE TEMP TRIGGER IF NOT EXISTS ""_Undo{0}_" & table & """ AFTER {0} ON main.""" & table & """ BEGIN INSERT INTO _Undo VALUES ({1}); END"
            Run(connection, String.Format(trigger, "INSERT", "'DELETE FROM """ & table & """ WHERE rowid = ' || new.rowid"))
            Run(connection, String.Format(trigger, "UPDATE", "'UPDATE """ & table & """ SET ' || " & String.Join(" || ', ' || ", columns.Select(Function(c) "'" & c & " = ' || quote(old." & c & ")")) & " || ' WHERE rowid = ' || old.rowid"))
            Run(connection, String.Format(trigger, "DELETE", "'INSERT INTO """ & table & """ (rowid, " & String.Join(", ", columns) & ") VALUES (' || old.rowid || ', ' || " & String.Join(" || ', ' || ", columns.Select(Function(c) "quote(old." & c & ")")) & " || ')'"))
        Next
    End Sub

    ''' <summary>Ends a session's transaction: a rollback runs the noted statements, newest first.</summary>
    Public Shared Sub EndUndo(connection As SqliteConnection, rollBack As Boolean)
        Dim undo = Column(connection, "SELECT Statement FROM _Undo ORDER BY rowid DESC")
        For Each trigger In Column(connection, "SELECT name FROM temp.sqlite_master WHERE type = 'trigger' AND name LIKE '\_Undo%' ESCAPE '\'")
            Run(connection, "DROP TRIGGER temp.""" & trigger & """")
        Next
        If rollBack Then undo.ForEach(Sub(statement) Run(connection, statement))
        Run(connection, "DELETE FROM _Undo")
    End Sub

    Private Shared Sub Run(connection As SqliteConnection, sql As String)
        Using command As New SqliteCommand(sql, connection)
            command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The first column of a query's rows, as text.</summary>
    Private Shared Function Column(connection As SqliteConnection, sql As String) As List(Of String)
        Dim values As New List(Of String)
        Using command As New SqliteCommand(sql, connection)
            Using reader = command.ExecuteReader()
                While reader.Read()
                    values.Add(reader.GetString(0))
                End While
            End Using
        End Using
        Return values
    End Function

    ' ---- Stored procedures ----

    Private Shared Function SaveProcedure(connection As SqliteConnection, tokens As List(Of Token)) As StatementResult
        Dim definition = ParseProcedure(tokens)
        Using command As New SqliteCommand("INSERT OR REPLACE INTO _Procedures (Name, Definition) VALUES (@Name, @Definition)", connection)
            command.Parameters.Add(New SqliteParameter("@Name", definition.Name))
            command.Parameters.Add(New SqliteParameter("@Definition", TSql.Join(tokens)))
            command.ExecuteNonQuery()
        End Using
        Return New StatementResult
    End Function

    ''' <summary>Runs a stored procedure kept by CREATE PROCEDURE, its parameters bound by name.</summary>
    Public Shared Function CallProcedure(connection As SqliteConnection, name As String, arguments As IDictionary(Of String, Object)) As List(Of StatementResult)
        Dim definition As Object
        Using command As New SqliteCommand("SELECT Definition FROM _Procedures WHERE Name = @Name", connection)
            command.Parameters.Add(New SqliteParameter("@Name", name.Split("."c).Last()))
            definition = command.ExecuteScalar()
        End Using
        Return Execute(connection, ParseProcedure(TSql.Tokenize(CStr(definition))).Body, arguments)
    End Function

    Private Class Procedure
        Public Name As String
        Public Body As List(Of Token)
    End Class

    ''' <summary>CREATE PROCEDURE [dbo.]Name @a TYPE, ... AS statement</summary>
    Private Shared Function ParseProcedure(tokens As List(Of Token)) As Procedure
        Dim words = TSql.Words(tokens)
        Dim nameEnd = 2
        While words(nameEnd + 1).IsSym(".")
            nameEnd += 2
        End While
        Dim asAt = words.FindIndex(Function(t) t.IsWord("AS"))
        Return New Procedure With {.Name = words(nameEnd).Text, .Body = tokens.Skip(tokens.IndexOf(words(asAt)) + 1).ToList()}
    End Function

End Class

' ---- Result columns ----

Friend Enum ColumnKind
    Int
    Bit
    Float
    DateTime
    Text
    Binary
End Enum

''' <summary>A result column: its SQL Server type, from the declared type of the table column where
''' SQLite gives one, else from the values. Turns each value into what that type sends.</summary>
Friend Class ResultColumn
    Public ReadOnly Name As String
    Public ReadOnly Kind As ColumnKind
    Public ReadOnly Size As Integer = 8 ' bytes of an INT
    Public ReadOnly IsLong As Boolean ' sent as (N)VARCHAR(MAX) / VARBINARY(MAX)

    Public Sub New(name As String, declared As String, rows As List(Of Object()), index As Integer)
        Me.Name = name
        Select Case Regex.Match(declared, "^\w*").Value.ToUpperInvariant()
            Case "INTEGER", "BIGINT" : Kind = ColumnKind.Int
            Case "INT" : Kind = ColumnKind.Int : Size = 4
            Case "BIT" : Kind = ColumnKind.Bit
            Case "FLOAT" : Kind = ColumnKind.Float
            Case "DATETIME" : Kind = ColumnKind.DateTime
            Case "VARBINARY" : Kind = ColumnKind.Binary
            Case "" : Kind = KindOfValues(rows.Select(Function(r) r(index)).Where(Function(v) Not IsDBNull(v)).ToList())
            Case Else : Kind = ColumnKind.Text
        End Select
        For Each row In rows
            row(index) = ValueOf(row(index))
            If TypeOf row(index) Is String Then IsLong = IsLong OrElse CStr(row(index)).Length > 4000
            If TypeOf row(index) Is Byte() Then IsLong = IsLong OrElse CType(row(index), Byte()).Length > 8000
        Next
    End Sub

    Private Shared Function KindOfValues(values As List(Of Object)) As ColumnKind
        If values.Count = 0 Then Return ColumnKind.Text
        If values.All(Function(v) TypeOf v Is Long) Then Return ColumnKind.Int
        If values.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Double) Then Return ColumnKind.Float
        If values.All(Function(v) TypeOf v Is String AndAlso TSql.NormalizeDate(CStr(v)) IsNot Nothing) Then Return ColumnKind.DateTime
        Return ColumnKind.Text
    End Function

    ''' <summary>The value as this column's type sends it.</summary>
    Private Function ValueOf(value As Object) As Object
        If IsDBNull(value) Then Return DBNull.Value
        Dim invariant = CultureInfo.InvariantCulture
        Select Case Kind
            Case ColumnKind.Int
                Return Convert.ToInt64(value, invariant)
            Case ColumnKind.Bit
                Return Convert.ToBoolean(value, invariant)
            Case ColumnKind.Float
                Return Convert.ToDouble(value, invariant)
            Case ColumnKind.DateTime
                If TypeOf value Is DateTime Then Return value
                Return DateTime.ParseExact(TSql.NormalizeDate(CStr(value)), "yyyy-MM-dd HH:mm:ss", invariant)
            Case ColumnKind.Binary
                Return value
            Case Else
                Return Convert.ToString(value, invariant)
        End Select
    End Function
End Class

' ---- Functions that T-SQL has and SQLite lacks ----

''' <summary>ENCRYPTBYPASSPHRASE(passphrase, text): a keyed, reversible transform (not real
''' encryption). The blob starts with a check of the passphrase, so that a wrong one decrypts to NULL.</summary>
<SqliteFunction(Name:="ENCRYPTBYPASSPHRASE", Arguments:=2, FuncType:=FunctionType.Scalar)>
Friend Class EncryptByPassPhrase
    Inherits SqliteFunction

    Public Overrides Function Invoke(args As Object()) As Object
        If IsDBNull(args(0)) OrElse IsDBNull(args(1)) Then Return DBNull.Value
        Dim plain = Encoding.UTF8.GetBytes(Convert.ToString(args(1), CultureInfo.InvariantCulture))
        Return PassPhrase.Check(args(0)).Concat(PassPhrase.Mix(args(0), plain)).ToArray()
    End Function
End Class

''' <summary>DECRYPTBYPASSPHRASE(passphrase, blob): the text given to ENCRYPTBYPASSPHRASE, or NULL.</summary>
<SqliteFunction(Name:="DECRYPTBYPASSPHRASE", Arguments:=2, FuncType:=FunctionType.Scalar)>
Friend Class DecryptByPassPhrase
    Inherits SqliteFunction

    Public Overrides Function Invoke(args As Object()) As Object
        If IsDBNull(args(0)) OrElse Not TypeOf args(1) Is Byte() Then Return DBNull.Value
        Dim blob = CType(args(1), Byte())
        If Not blob.Take(4).SequenceEqual(PassPhrase.Check(args(0))) Then Return DBNull.Value
        Return Encoding.UTF8.GetString(PassPhrase.Mix(args(0), blob.Skip(4).ToArray()))
    End Function
End Class

Friend Module PassPhrase
    Private Function KeyOf(passphrase As Object) As Byte()
        Dim key = Encoding.UTF8.GetBytes(Convert.ToString(passphrase, CultureInfo.InvariantCulture))
        Return If(key.Length = 0, {CByte(0)}, key)
    End Function

    Public Function Mix(passphrase As Object, data As Byte()) As Byte()
        Dim key = KeyOf(passphrase)
        Return data.Select(Function(b, i) CByte(b Xor key(i Mod key.Length) Xor ((i * 31 + 7) And &HFF))).ToArray()
    End Function

    Public Function Check(passphrase As Object) As Byte()
        Dim hash As UInteger = 2166136261UI
        For Each b In KeyOf(passphrase)
            hash = CUInt((CULng(hash Xor b) * 16777619UL) And &HFFFFFFFFUL)
        Next
        Return BitConverter.GetBytes(hash)
    End Function
End Module
