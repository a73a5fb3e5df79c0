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
            Return Text.Trim("["c, "]"c).ToUpperInvariant()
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
            ElseIf c = "'"c Then
                i += 1
                Dim value As New StringBuilder
                While i < sql.Length
                    If sql(i) = "'"c Then
                        i += 1
                        If CharAt(sql, i) <> "'"c Then Exit While
                    End If
                    value.Append(sql(i))
                    i += 1
                End While
                ' Any string literal that reads as a date is stored in ISO form here, so
                ' '1/31/2024' reaches SQLite as '2024-01-31 00:00:00' even outside a date context;
                ' SQL Server keeps the literal as written and converts it only where a date is
                ' needed.
                tokens.Add(Literal(If(NormalizeDate(value.ToString()), value.ToString())))
            ElseIf c = "["c Then
                i = sql.IndexOf("]"c, i + 1)
                i = If(i < 0, sql.Length, i + 1)
                tokens.Add(New Token(TokenKind.Word, sql.Substring(start, i - start)))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c Then
                While i < sql.Length AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse "_@".IndexOf(sql(i)) >= 0)
                    i += 1
                End While
                tokens.Add(New Token(TokenKind.Word, sql.Substring(start, i - start)))
            ElseIf Char.IsDigit(c) Then
                While i < sql.Length AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "."c)
                    i += 1
                End While
                tokens.Add(New Token(TokenKind.Num, sql.Substring(start, i - start)))
            Else
                i += 1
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

    Private ReadOnly UsDate As New Regex("^(\d{1,2})/(\d{1,2})/(\d{4})(?: +(\d{1,2}):(\d{2})(?::(\d{2}))? *([AaPp][Mm])?)?$")
    Private ReadOnly IsoDate As New Regex("^(\d{4})-(\d{2})-(\d{2})(?: (\d{2}):(\d{2})(?::(\d{2}))?)?$")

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
        For Each t In statement
            If t.Kind = TokenKind.Word AndAlso t.Text.StartsWith("@") Then
                ' A parameter the request did not send throws KeyNotFoundException here, and so
                ' does a variable made by DECLARE, where SQL Server reports an undeclared variable
                ' or uses the local one.
                Dim value = parameters(t.Text)
                used(t.Text) = value
                tokens.Add(New Token(TokenKind.Word, t.Text, TypeOf value Is String))
            Else
                tokens.Add(t)
            End If
        Next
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
            ElseIf t.IsWord("TOP") AndAlso previous IsNot Nothing AndAlso previous.IsWord("SELECT") Then
                i += 2 ' the space, then the number
                limit = tokens(i).Text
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
            Case "GETDATE()"
                ' The text carries whole seconds only, while SQL Server's GETDATE returns a
                ' datetime with fractions of a second.
                Return Expression("datetime('now','localtime')")
            Case "SCOPE_IDENTITY()"
                Return Expression("last_insert_rowid()")
            Case "CHARINDEX"
                ' A third argument, CHARINDEX's start position, is ignored here; SQL Server begins
                ' the search there.
                Return Expression("instr(" & a(1) & ", " & a(0) & ")")
            Case "CAST"
                Dim parts = args(0)
                Dim asAt = parts.FindLastIndex(Function(t) t.IsWord("AS"))
                Return ConvertTo(Join(parts.Take(asAt)), Join(parts.Skip(asAt + 1)))
            Case "CONVERT"
                ' CONVERT's style argument is ignored, so SQL Server's styled date and number
                ' formats are not reproduced.
                Return ConvertTo(a(1), a(0))
        End Select
        Return Expression(name.Text & "(" & Join(inner) & ")")
    End Function

    Private Function Expression(text As String, Optional isText As Boolean = False) As Token
        Return New Token(TokenKind.Group, text, isText)
    End Function

    ''' <summary>CAST(value AS type) and CONVERT(type, value): a date, text, or as SQLite casts.</summary>
    Private Function ConvertTo(value As String, type As String) As Token
        Select Case Regex.Match(type, "^\w+").Value.ToUpperInvariant()
            Case "DATE"
                ' CAST to DATE keeps a midnight time in the text here, whereas SQL Server returns
                ' a date without a time.
                Return Expression("datetime(date(" & value & "))")
            Case "VARCHAR"
                Return Expression("CAST(" & value & " AS TEXT)", True)
        End Select
        Return Expression("CAST(" & value & " AS " & type & ")")
    End Function

    ' ---- Data definition ----

    ''' <summary>CREATE TABLE as SQLite takes it: IDENTITY becomes an auto-numbered key, and text
    ''' columns compare without regard to case (as SQL Server's usual collation does).</summary>
    Public Function CreateStatement(statement As List(Of Token)) As String
        Dim open = statement.FindIndex(Function(t) t.IsSym("("))
        Dim inner = statement.GetRange(open + 1, Closing(statement, open) - open - 1)
        Dim columns = SplitAtCommas(inner).Select(Function(item) ColumnDefinition(Words(item)))
        Return Join(statement.Take(open)) & " (" & String.Join(", ", columns) & ")"
    End Function

    ''' <summary>Name TYPE, Name TYPE(size), Name TYPE(MAX) or Name BIGINT IDENTITY(1,1) PRIMARY KEY.</summary>
    Private Function ColumnDefinition(parts As List(Of Token)) As String
        ' The seed and increment given to IDENTITY are ignored; numbering starts at 1 and steps by
        ' 1 whatever SQL Server would have used.
        If parts.Any(Function(t) t.IsWord("IDENTITY")) Then Return parts(0).Text & " INTEGER PRIMARY KEY AUTOINCREMENT"
        Dim type = parts(1).Text
        If parts.Count > 2 AndAlso Not parts(3).IsWord("MAX") Then type &= "(" & parts(3).Text & ")"
        ' SQLite's NOCASE folds only ASCII letters, so accented letters still compare by case,
        ' unlike a case-insensitive SQL Server collation.
        If Regex.IsMatch(type, "CHAR", RegexOptions.IgnoreCase) Then type &= " COLLATE NOCASE"
        Return parts(0).Text & " " & type
    End Function

End Module
