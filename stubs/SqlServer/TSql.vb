' The T-SQL dialect of the SQL Server stand-in: T-SQL text becomes SQLite statements. Only what the
' Time System's SQL uses is rewritten; everything else goes to SQLite as it is.

Friend Enum TokenKind
    Space
    Word
    Str
    Num
    Sym
    Group ' a parenthesised group or function call, already rewritten
End Enum

Friend Class Token
    Public ReadOnly Kind As TokenKind
    Public ReadOnly Text As String
    Public ReadOnly IsText As Boolean ' known to give a string, so that + next to it joins strings

    Public Sub New(kind As TokenKind, text As String, Optional isText As Boolean = False)
        Me.Kind = kind
        Me.Text = text
        Me.IsText = isText
    End Sub

    ''' <summary>A word without its brackets, in upper case; "" for anything else.</summary>
    Public ReadOnly Property Name As String
        Get
            If Kind <> TokenKind.Word Then Return ""
            Return Text.Trim("["c, "]"c, """"c).ToUpperInvariant()
        End Get
    End Property

    Public Function IsWord(ParamArray names As String()) As Boolean
        Return Kind = TokenKind.Word AndAlso names.Contains(Name)
    End Function

    Public Function IsSym(symbol As String) As Boolean
        Return Kind = TokenKind.Sym AndAlso Text = symbol
    End Function

    Public Shared ReadOnly Blank As New Token(TokenKind.Space, " ")
End Class

Friend Module TSql

    ' ---- Tokens and statements ----

    Public Function Tokenize(sql As String) As List(Of Token)
        Dim tokens As New List(Of Token)
        Dim i = 0
        While i < sql.Length
            Dim c = sql(i), start = i
            If Char.IsWhiteSpace(c) Then
                While i < sql.Length AndAlso Char.IsWhiteSpace(sql(i))
                    i += 1
                End While
                tokens.Add(Token.Blank)
            ElseIf c = "-"c AndAlso CharAt(sql, i + 1) = "-"c Then
                i = sql.IndexOf(ControlChars.Lf, i)
                If i < 0 Then i = sql.Length
                tokens.Add(Token.Blank)
            ElseIf c = "/"c AndAlso CharAt(sql, i + 1) = "*"c Then
                i = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                i = If(i < 0, sql.Length, i + 2)
                tokens.Add(Token.Blank)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso CharAt(sql, i + 1) = "'"c) Then
                i += If(c = "'"c, 1, 2)
                Dim value As New StringBuilder
                While i < sql.Length
                    If sql(i) = "'"c Then
                        i += 1
                        If CharAt(sql, i) <> "'"c Then Exit While
                    End If
                    value.Append(sql(i))
                    i += 1
                End While
                tokens.Add(Literal(If(NormalizeDate(value.ToString()), value.ToString())))
            ElseIf c = "["c OrElse c = """"c Then
                i = sql.IndexOf(If(c = "["c, "]"c, """"c), i + 1)
                i = If(i < 0, sql.Length, i + 1)
                tokens.Add(New Token(TokenKind.Word, sql.Substring(start, i - start)))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                While i < sql.Length AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse "_@#$".IndexOf(sql(i)) >= 0)
                    i += 1
                End While
                tokens.Add(New Token(TokenKind.Word, sql.Substring(start, i - start)))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso Char.IsDigit(CharAt(sql, i + 1))) Then
                While i < sql.Length AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "."c)
                    i += 1
                End While
                tokens.Add(New Token(TokenKind.Num, sql.Substring(start, i - start)))
            Else
                Dim pair = If(i + 1 < sql.Length, sql.Substring(i, 2), "")
                i += If({"<>", "<=", ">=", "!=", "||"}.Contains(pair), 2, 1)
                tokens.Add(New Token(TokenKind.Sym, sql.Substring(start, i - start)))
            End If
        End While
        Return tokens
    End Function

    Private Function CharAt(s As String, i As Integer) As Char
        Return If(i < s.Length, s(i), ChrW(0))
    End Function

    Public Function Literal(value As String) As Token
        Return New Token(TokenKind.Str, "'" & value.Replace("'", "''") & "'", True)
    End Function

    Public Function Join(tokens As IEnumerable(Of Token)) As String
        Return String.Concat(tokens.Select(Function(t) t.Text)).Trim()
    End Function

    Public Function Words(tokens As IEnumerable(Of Token)) As List(Of Token)
        Return tokens.Where(Function(t) t.Kind <> TokenKind.Space).ToList()
    End Function

    ''' <summary>Statements of a batch, split at each ';'; empty ones are left out.</summary>
    Public Function SplitStatements(tokens As List(Of Token)) As List(Of List(Of Token))
        Dim statements As New List(Of List(Of Token)), current As New List(Of Token)
        For Each t In tokens.Concat({New Token(TokenKind.Sym, ";")})
            If t.IsSym(";") Then
                If Words(current).Count > 0 Then statements.Add(current)
                current = New List(Of Token)
            Else
                current.Add(t)
            End If
        Next
        Return statements
    End Function

    ''' <summary>Index of the ")" that closes the "(" at open, or -1.</summary>
    Public Function Closing(tokens As List(Of Token), open As Integer) As Integer
        Dim depth = 0
        For i = open To tokens.Count - 1
            If tokens(i).IsSym("(") Then depth += 1
            If tokens(i).IsSym(")") Then depth -= 1
            If depth = 0 Then Return i
        Next
        Return -1
    End Function

    ''' <summary>Splits a token list at the commas outside parentheses.</summary>
    Public Function SplitAtCommas(tokens As List(Of Token)) As List(Of List(Of Token))
        Dim parts As New List(Of List(Of Token)) From {New List(Of Token)}
        Dim depth = 0
        For Each t In tokens
            If t.IsSym("(") Then depth += 1
            If t.IsSym(")") Then depth -= 1
            If depth = 0 AndAlso t.IsSym(",") Then
                parts.Add(New List(Of Token))
            Else
                parts.Last().Add(t)
            End If
        Next
        Return parts
    End Function

    ' ---- Dates ----

    Private ReadOnly UsDate As New Regex("^(\d{1,2})/(\d{1,2})/(\d{4})(?: +(\d{1,2}):(\d{2})(?::(\d{2}))?(?:\.\d+)? *([AaPp][Mm])?)?$")
    Private ReadOnly IsoDate As New Regex("^(\d{4})-(\d{2})-(\d{2})(?:[ T](\d{2}):(\d{2})(?::(\d{2}))?(?:\.\d+)?)?$")

    ''' <summary>Date text ("1/31/2024", "1/31/2024 3:05:00 PM", "2024-01-31") as the stored ISO
    ''' form "2024-01-31 15:05:00"; Nothing when the text is not a date.</summary>
    Public Function NormalizeDate(text As String) As String
        Dim m = UsDate.Match(text)
        Dim year, month, day As Integer
        If m.Success Then
            year = CInt(m.Groups(3).Value) : month = CInt(m.Groups(1).Value) : day = CInt(m.Groups(2).Value)
        Else
            m = IsoDate.Match(text)
            If Not m.Success Then Return Nothing
            year = CInt(m.Groups(1).Value) : month = CInt(m.Groups(2).Value) : day = CInt(m.Groups(3).Value)
        End If
        Dim hour = Val(m.Groups(4).Value), minute = Val(m.Groups(5).Value), second = Val(m.Groups(6).Value)
        Dim half = m.Groups(7).Value.ToUpperInvariant()
        If half = "PM" AndAlso hour < 12 Then hour += 12
        If half = "AM" AndAlso hour = 12 Then hour = 0
        If month < 1 OrElse month > 12 OrElse day < 1 OrElse day > DateTime.DaysInMonth(year, month) OrElse
           hour > 23 OrElse minute > 59 OrElse second > 59 Then Return Nothing
        Return FormatDate(New DateTime(year, month, day, CInt(hour), CInt(minute), CInt(second)))
    End Function

    Public Function FormatDate(value As DateTime) As String
        Return value.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    ' ---- Statements ----

    ''' <summary>One T-SQL statement as SQLite text. Parameters that it names are put in used,
    ''' under the name as written, with their values.</summary>
    Public Function Rewrite(statement As List(Of Token), parameters As IDictionary(Of String, Object),
                            used As IDictionary(Of String, Object)) As String
        Dim tokens As New List(Of Token)
        Dim i = 0
        While i < statement.Count
            Dim t = statement(i)
            Dim after = Words(statement.Skip(i + 1).Take(6))
            If t.IsWord("DBO") AndAlso after.Count > 0 AndAlso after(0).IsSym(".") Then
                i = statement.IndexOf(after(0), i) ' [dbo].X is X
            ElseIf t.IsWord("WITH") AndAlso after.Count >= 3 AndAlso after(0).IsSym("(") AndAlso
                   after(1).IsWord("NOLOCK") AndAlso after(2).IsSym(")") Then
                i = statement.IndexOf(after(2), i)
            ElseIf t.IsWord("CLUSTERED", "NONCLUSTERED") Then
                ' SQLite keeps no such thing
            ElseIf t.IsWord("@@IDENTITY") Then
                tokens.Add(New Token(TokenKind.Word, "last_insert_rowid()"))
            ElseIf t.IsWord("@@ROWCOUNT") Then
                tokens.Add(New Token(TokenKind.Word, "changes()"))
            ElseIf t.Kind = TokenKind.Word AndAlso t.Text.StartsWith("@") Then
                If Not parameters.ContainsKey(t.Text) Then Throw New ArgumentException("Must declare the scalar variable """ & t.Text & """.")
                Dim value = parameters(t.Text)
                used(t.Text) = value
                tokens.Add(New Token(TokenKind.Word, t.Text, TypeOf value Is String))
            Else
                tokens.Add(t)
            End If
            i += 1
        End While
        Return Join(RewriteLevel(tokens))
    End Function

    ''' <summary>Rewrites one level of parentheses; each group in it becomes a single token.</summary>
    Private Function RewriteLevel(tokens As List(Of Token)) As List(Of Token)
        Dim output As New List(Of Token)
        Dim limit As String = Nothing
        Dim i = 0
        While i < tokens.Count
            Dim t = tokens(i)
            Dim previous = Neighbour(output, output.Count, -1)
            If t.IsSym("(") AndAlso Closing(tokens, i) > 0 Then
                Dim close = Closing(tokens, i)
                Dim inner = RewriteLevel(tokens.GetRange(i + 1, close - i - 1))
                If previous IsNot Nothing AndAlso previous.Kind = TokenKind.Word AndAlso Not previous.Text.StartsWith("@") Then
                    output.RemoveRange(output.LastIndexOf(previous), output.Count - output.LastIndexOf(previous))
                    output.Add(CallOf(previous, inner))
                Else
                    output.Add(New Token(TokenKind.Group, "(" & Join(inner) & ")", IsTextExpression(inner)))
                End If
                i = close
            ElseIf t.IsWord("TOP") AndAlso previous IsNot Nothing AndAlso previous.IsWord("SELECT", "DISTINCT", "ALL") Then
                Dim n = i + 1
                While n < tokens.Count AndAlso tokens(n).Kind = TokenKind.Space
                    n += 1
                End While
                If n < tokens.Count AndAlso tokens(n).IsSym("(") AndAlso Closing(tokens, n) > 0 Then
                    limit = Join(RewriteLevel(tokens.GetRange(n + 1, Closing(tokens, n) - n - 1)))
                    i = Closing(tokens, n)
                ElseIf n < tokens.Count Then
                    limit = tokens(n).Text
                    i = n
                End If
            Else
                output.Add(t)
            End If
            i += 1
        End While
        ' "+" next to a string joins strings
        For k = 0 To output.Count - 1
            If output(k).IsSym("+") Then
                Dim left = Neighbour(output, k, -1), right = Neighbour(output, k, 1)
                If (left IsNot Nothing AndAlso left.IsText) OrElse (right IsNot Nothing AndAlso right.IsText) Then
                    output(k) = New Token(TokenKind.Sym, "||")
                End If
            End If
        Next
        If limit IsNot Nothing Then output.AddRange({Token.Blank, New Token(TokenKind.Word, "LIMIT " & limit)})
        Return output
    End Function

    ''' <summary>The nearest token before (direction -1) or after (1) index that is not space.</summary>
    Private Function Neighbour(tokens As List(Of Token), index As Integer, direction As Integer) As Token
        Dim k = index + direction
        While k >= 0 AndAlso k < tokens.Count
            If tokens(k).Kind <> TokenKind.Space Then Return tokens(k)
            k += direction
        End While
        Return Nothing
    End Function

    Private Function IsTextExpression(tokens As List(Of Token)) As Boolean
        Dim parts = Words(tokens)
        Return (parts.Count = 1 AndAlso parts(0).IsText) OrElse parts.Any(Function(t) t.IsSym("||"))
    End Function

    ''' <summary>A call of a T-SQL function (or anything written name(...)) in SQLite's words.</summary>
    Private Function CallOf(name As Token, inner As List(Of Token)) As Token
        Dim args = SplitAtCommas(inner)
        Dim a = args.Select(Function(x) Join(x)).ToList()
        Dim anyText = args.Any(Function(x) IsTextExpression(x))
        Select Case If(args.Count = 1 AndAlso a(0) = "", name.Name & "()", name.Name)
            Case "ISNULL"
                Return Expression("IFNULL(" & String.Join(", ", a) & ")", anyText)
            Case "COALESCE"
                Return Expression("COALESCE(" & String.Join(", ", a) & ")", anyText)
            Case "GETDATE()", "SYSDATETIME()"
                Return Expression("datetime('now','localtime')")
            Case "SCOPE_IDENTITY()"
                Return Expression("last_insert_rowid()")
            Case "LEN"
                Return Expression("length(rtrim(" & a(0) & "))")
            Case "LEFT"
                Return Expression("substr(" & a(0) & ", 1, " & a(1) & ")", True)
            Case "RIGHT"
                Return Expression("substr(" & a(0) & ", -(" & a(1) & "))", True)
            Case "CHARINDEX"
                Return Expression("instr(" & a(1) & ", " & a(0) & ")")
            Case "SUBSTRING", "UPPER", "LOWER", "LTRIM", "RTRIM", "REPLACE"
                Return Expression(name.Text & "(" & String.Join(", ", a) & ")", True)
            Case "CAST"
                Dim parts = args(0)
                Dim asAt = parts.FindLastIndex(Function(t) t.IsWord("AS"))
                If asAt > 0 Then Return ConvertTo(Join(parts.Take(asAt)), Join(parts.Skip(asAt + 1)))
            Case "CONVERT"
                If args.Count >= 2 Then Return ConvertTo(a(1), a(0))
            Case "YEAR", "MONTH", "DAY"
                Return DatePart(name.Name, a(0))
            Case "DATEPART"
                Return DatePart(Words(args(0))(0).Name, a(1))
            Case "DATEADD"
                Return DateAdd(Words(args(0))(0).Name, a(1), a(2))
            Case "DATEDIFF"
                Return DateDiff(Words(args(0))(0).Name, a(1), a(2))
        End Select
        Return Expression(name.Text & "(" & Join(inner) & ")")
    End Function

    Private Function Expression(text As String, Optional isText As Boolean = False) As Token
        Return New Token(TokenKind.Group, text, isText)
    End Function

    ''' <summary>CAST(value AS type) and CONVERT(type, value) by the T-SQL type's kind.</summary>
    Private Function ConvertTo(value As String, type As String) As Token
        Dim m = Regex.Match(type, "^\[?(\w+)\]?\s*(?:\(\s*(\w+)\s*(?:,\s*(\d+)\s*)?\))?")
        Select Case m.Groups(1).Value.ToUpperInvariant()
            Case "DATE"
                Return Expression("datetime(date(" & value & "))")
            Case "DATETIME", "SMALLDATETIME", "DATETIME2"
                Return Expression("datetime(" & value & ")")
            Case "CHAR", "VARCHAR", "NCHAR", "NVARCHAR", "TEXT", "NTEXT", "SYSNAME"
                Return Expression("CAST(" & value & " AS TEXT)", True)
            Case "INT", "BIGINT", "SMALLINT", "TINYINT", "BIT"
                Return Expression("CAST(" & value & " AS INTEGER)")
            Case "FLOAT", "REAL"
                Return Expression("CAST(" & value & " AS REAL)")
            Case "DECIMAL", "NUMERIC"
                Return Expression("round(CAST(" & value & " AS REAL), " & Val(m.Groups(3).Value) & ")")
            Case "MONEY", "SMALLMONEY"
                Return Expression("round(CAST(" & value & " AS REAL), 4)")
        End Select
        Return Expression("CAST(" & value & " AS " & type & ")")
    End Function

    Private Function DatePart(part As String, value As String) As Token
        Dim format As String
        Select Case part
            Case "YEAR", "YY", "YYYY" : format = "%Y"
            Case "MONTH", "MM", "M" : format = "%m"
            Case "DAY", "DD", "D" : format = "%d"
            Case "HOUR", "HH" : format = "%H"
            Case "MINUTE", "MI", "N" : format = "%M"
            Case "SECOND", "SS", "S" : format = "%S"
            Case "DAYOFYEAR", "DY", "Y" : format = "%j"
            Case "WEEKDAY", "DW", "W" : Return Expression("(CAST(strftime('%w', " & value & ") AS INTEGER) + 1)")
            Case Else : Throw New NotSupportedException("DATEPART " & part & " is not supported")
        End Select
        Return Expression("CAST(strftime('" & format & "', " & value & ") AS INTEGER)")
    End Function

    Private Function DateAdd(part As String, number As String, value As String) As Token
        Dim unit As String, factor = ""
        Select Case part
            Case "YEAR", "YY", "YYYY" : unit = "years"
            Case "QUARTER", "QQ", "Q" : unit = "months" : factor = "*3"
            Case "MONTH", "MM", "M" : unit = "months"
            Case "DAY", "DD", "D", "DAYOFYEAR", "DY", "Y", "WEEKDAY", "DW" : unit = "days"
            Case "WEEK", "WK", "WW" : unit = "days" : factor = "*7"
            Case "HOUR", "HH" : unit = "hours"
            Case "MINUTE", "MI", "N" : unit = "minutes"
            Case "SECOND", "SS", "S" : unit = "seconds"
            Case Else : Throw New NotSupportedException("DATEADD " & part & " is not supported")
        End Select
        Return Expression("datetime(" & value & ", ((" & number & ")" & factor & ") || ' " & unit & "')")
    End Function

    ''' <summary>DATEDIFF counts the boundaries crossed, as T-SQL does.</summary>
    Private Function DateDiff(part As String, first As String, last As String) As Token
        Dim yearDiff = "(CAST(strftime('%Y', " & last & ") AS INTEGER) - CAST(strftime('%Y', " & first & ") AS INTEGER))"
        Dim format As String, factor As Integer
        Select Case part
            Case "YEAR", "YY", "YYYY"
                Return Expression(yearDiff)
            Case "MONTH", "MM", "M"
                Return Expression("(" & yearDiff & " * 12 + CAST(strftime('%m', " & last & ") AS INTEGER) - CAST(strftime('%m', " & first & ") AS INTEGER))")
            Case "DAY", "DD", "D" : format = "%Y-%m-%d" : factor = 1
            Case "HOUR", "HH" : format = "%Y-%m-%d %H:00:00" : factor = 24
            Case "MINUTE", "MI", "N" : format = "%Y-%m-%d %H:%M:00" : factor = 1440
            Case "SECOND", "SS", "S" : format = "%Y-%m-%d %H:%M:%S" : factor = 86400
            Case Else : Throw New NotSupportedException("DATEDIFF " & part & " is not supported")
        End Select
        Return Expression("CAST(round((julianday(strftime('" & format & "', " & last & ")) - julianday(strftime('" &
                          format & "', " & first & "))) * " & factor & ") AS INTEGER)")
    End Function

    ' ---- Data definition ----

    ''' <summary>CREATE TABLE or CREATE INDEX as SQLite takes it: IDENTITY becomes an auto-numbered
    ''' key, text columns compare without regard to case (as SQL Server's usual collation does), and
    ''' storage clauses (ON [PRIMARY], WITH (...), CLUSTERED) are dropped.</summary>
    Public Function CreateStatement(statement As List(Of Token)) As String
        Dim none As New Dictionary(Of String, Object)
        Dim open = statement.FindIndex(Function(t) t.IsSym("("))
        Dim close = If(open < 0, -1, Closing(statement, open))
        If close < 0 Then Return Rewrite(statement, none, none)
        Dim head = Rewrite(statement.Take(open).ToList(), none, none)
        Dim inner = statement.GetRange(open + 1, close - open - 1)
        If Not Words(statement).Take(3).Any(Function(t) t.IsWord("TABLE")) Then
            Return head & " (" & Rewrite(inner, none, none) & ")"
        End If
        Dim items = SplitAtCommas(inner)
        Dim hasIdentity = inner.Any(Function(t) t.IsWord("IDENTITY"))
        Dim columns As New List(Of String)
        For Each item In items
            Dim parts = Words(item)
            If parts.Count = 0 Then Continue For
            If parts(0).IsWord("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX") Then
                If hasIdentity AndAlso parts.Any(Function(t) t.IsWord("PRIMARY")) Then Continue For
                columns.Add(Rewrite(Spaced(parts.Take(StorageClause(parts))), none, none))
            Else
                columns.Add(ColumnDefinition(parts))
            End If
        Next
        Return head & " (" & String.Join(", ", columns) & ")"
    End Function

    ''' <summary>Where "WITH (...)" or "ON [PRIMARY]" begins after a closing parenthesis.</summary>
    Private Function StorageClause(parts As List(Of Token)) As Integer
        For k = 1 To parts.Count - 1
            Dim following = If(k + 1 < parts.Count, parts(k + 1), Token.Blank)
            If parts(k - 1).IsSym(")") AndAlso ((parts(k).IsWord("WITH") AndAlso following.IsSym("(")) OrElse
               (parts(k).IsWord("ON") AndAlso Not following.IsWord("DELETE", "UPDATE", "CONFLICT"))) Then Return k
        Next
        Return parts.Count
    End Function

    Private Function ColumnDefinition(parts As List(Of Token)) As String
        Dim none As New Dictionary(Of String, Object)
        Dim identity = parts.Any(Function(t) t.IsWord("IDENTITY"))
        Dim type = parts(1).Text.Trim("["c, "]"c)
        Dim i = 2
        If i < parts.Count AndAlso parts(i).IsSym("(") Then
            Dim close = Closing(parts, i)
            If close < 0 Then close = parts.Count - 1
            Dim size = Join(Spaced(parts.GetRange(i, close - i + 1)))
            If Not size.ToUpperInvariant().Contains("MAX") Then type &= size.Replace(" ", "")
            i = close + 1
        End If
        Dim rest As New List(Of Token)
        While i < parts.Count
            Dim t = parts(i)
            If t.IsWord("IDENTITY") Then
                If i + 1 < parts.Count AndAlso parts(i + 1).IsSym("(") Then i = Math.Max(i, Closing(parts, i + 1))
            ElseIf t.IsWord("NOT") AndAlso i + 1 < parts.Count AndAlso parts(i + 1).IsWord("FOR") Then
                i += 2 ' NOT FOR REPLICATION
            ElseIf t.IsWord("PRIMARY") AndAlso identity Then
                i += 1 ' KEY: the identity column is the key already
            ElseIf t.IsWord("COLLATE") Then
                i += 1
            ElseIf Not t.IsWord("CLUSTERED", "NONCLUSTERED", "ROWGUIDCOL", "SPARSE") Then
                rest.Add(t)
            End If
            i += 1
        End While
        Dim definition = parts(0).Text & " " & If(identity, "INTEGER PRIMARY KEY AUTOINCREMENT", type)
        If Not identity AndAlso Regex.IsMatch(type, "CHAR|TEXT|SYSNAME", RegexOptions.IgnoreCase) Then definition &= " COLLATE NOCASE"
        Return (definition & " " & Rewrite(Spaced(rest), none, none)).Trim()
    End Function

    Private Function Spaced(tokens As IEnumerable(Of Token)) As List(Of Token)
        Return tokens.SelectMany(Function(t) {Token.Blank, t}).ToList()
    End Function

End Module
