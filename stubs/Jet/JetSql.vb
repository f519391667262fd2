' Stand-in for Microsoft Jet's OLE DB provider (Microsoft.Jet.OLEDB.4.0), handing the work to
' SQLite through Mono.Data.Sqlite. Compiled into the program where Jet does not exist; only what
' the program calls is here. This file: the translation of Jet SQL into SQLite SQL, and the .NET
' types that Jet reports for columns.
Option Strict On
Imports System.Collections.Generic
Imports System.Globalization
Imports System.Text

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Translates one Jet statement. Only the Jet forms the program sends are handled:
    ''' ? parameters (bound by position, as @p1, @p2, ...), #m/d/yyyy# dates, SELECT TOP n,
    ''' @@IDENTITY, First(), Year(), Month(), DateAdd('d', n, d), Weekday(d, firstday), the &amp;
    ''' operator, and a saved query of the file named where a table stands: it becomes its SELECT as
    ''' a subquery, and the names of its PARAMETERS clause take the next positions, in their
    ''' declared order.
    ''' </summary>
    Friend NotInheritable Class JetSql

        Private Enum K
            Space
            Word
            Bracketed
            Str
            DateLit
            Param
            Num
            Sym
        End Enum

        Private Structure Tok
            Public Kind As K
            Public Text As String
            Public Sub New(kind As K, text As String)
                Me.Kind = kind
                Me.Text = text
            End Sub
            Public ReadOnly Property Up As String
                Get
                    Return Name.ToUpperInvariant()
                End Get
            End Property
            ''' <summary>The text without brackets.</summary>
            Public ReadOnly Property Name As String
                Get
                    Return If(Kind = K.Bracketed, Text.Substring(1, Text.Length - 2), Text)
                End Get
            End Property
        End Structure

        Private Shared ReadOnly NotFunctions As New HashSet(Of String)(
            {"IN", "VALUES", "FROM", "JOIN", "ON", "AS", "AND", "OR", "NOT", "EXISTS", "WHERE", "SELECT",
             "UNION", "ALL", "BY", "HAVING", "INTO", "SET", "BETWEEN", "LIKE", "IS", "DISTINCT"})

        Private ReadOnly _saved As IDictionary(Of String, String)
        Private _count As Integer

        ''' <summary>The SQLite text.</summary>
        Public ReadOnly Sql As String
        ''' <summary>How many positional values the statement takes (@p1 ... @pN).</summary>
        Public ReadOnly Property ParamCount As Integer
            Get
                Return _count
            End Get
        End Property
        Private ReadOnly _columns As List(Of List(Of Tok))

        Public Sub New(text As String, saved As IDictionary(Of String, String))
            _saved = saved
            Dim toks = Tokenize(text)
            _columns = SelectList(toks)
            Dim limit As String = Nothing
            Sql = Emit(toks, 0, TrimEnd(toks, 0, toks.Count), Nothing, limit)
            ' LIMIT stops at exactly n rows, whereas Jet's TOP n also returns rows that tie with
            ' the nth one on the ORDER BY columns; a following PERCENT is not read as a percentage
            ' here.
            If limit IsNot Nothing Then Sql &= " LIMIT " & limit
        End Sub

#Region "Tokens"
        Private Shared Function Tokenize(s As String) As List(Of Tok)
            Dim r As New List(Of Tok)
            Dim i As Integer = 0
            While i < s.Length
                Dim c As Char = s(i)
                Dim j As Integer = i + 1
                Dim kind As K
                If Char.IsWhiteSpace(c) Then
                    While j < s.Length AndAlso Char.IsWhiteSpace(s(j)) : j += 1 : End While
                    kind = K.Space
                ElseIf c = "'"c OrElse c = """"c Then
                    Do
                        j = s.IndexOf(c, j)
                        If j < 0 Then j = s.Length : Exit Do
                        j += 1
                        If j < s.Length AndAlso s(j) = c Then j += 1 Else Exit Do
                    Loop
                    kind = K.Str
                ElseIf c = "["c OrElse c = "#"c Then
                    j = s.IndexOf(If(c = "["c, "]"c, "#"c), j)
                    j = If(j < 0, s.Length, j + 1)
                    kind = If(c = "["c, K.Bracketed, K.DateLit)
                ElseIf c = "?"c Then
                    kind = K.Param
                ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c Then
                    While j < s.Length AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "_"c OrElse s(j) = "@"c) : j += 1 : End While
                    kind = K.Word
                ElseIf Char.IsDigit(c) Then
                    While j < s.Length AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c) : j += 1 : End While
                    kind = K.Num
                Else
                    kind = K.Sym
                End If
                r.Add(New Tok(kind, s.Substring(i, j - i)))
                i = j
            End While
            Return r
        End Function

        ''' <summary>The next token after i that is not a space, or b.</summary>
        Private Shared Function NextSig(toks As List(Of Tok), i As Integer, b As Integer) As Integer
            i += 1
            While i < b AndAlso toks(i).Kind = K.Space : i += 1 : End While
            Return i
        End Function

        ''' <summary>The word before i that is not a space, upper case, or "".</summary>
        Private Shared Function PrevWord(toks As List(Of Tok), i As Integer, a As Integer) As String
            i -= 1
            While i >= a AndAlso toks(i).Kind = K.Space : i -= 1 : End While
            Return If(i >= a AndAlso toks(i).Kind = K.Word, toks(i).Up, "")
        End Function

        ''' <summary>The index of the ")" that closes the "(" at i.</summary>
        Private Shared Function CloseParen(toks As List(Of Tok), i As Integer, b As Integer) As Integer
            Dim depth As Integer = 0
            For j As Integer = i To b - 1
                If toks(j).Kind <> K.Sym Then Continue For
                If toks(j).Text = "(" Then depth += 1
                If toks(j).Text = ")" Then depth -= 1 : If depth = 0 Then Return j
            Next
            Throw New OleDbException("Syntax error: missing ')'.", "3075")
        End Function

        ''' <summary>The end of the statement, leaving out trailing spaces and ";".</summary>
        Private Shared Function TrimEnd(toks As List(Of Tok), a As Integer, b As Integer) As Integer
            While b > a AndAlso (toks(b - 1).Kind = K.Space OrElse toks(b - 1).Text = ";") : b -= 1 : End While
            Return b
        End Function

        ''' <summary>The ranges between the top-level commas of a..b.</summary>
        Private Shared Function Split(toks As List(Of Tok), a As Integer, b As Integer) As List(Of Integer())
            Dim r As New List(Of Integer())
            Dim start As Integer = a, depth As Integer = 0
            For j As Integer = a To b - 1
                Dim t As String = If(toks(j).Kind = K.Sym, toks(j).Text, "")
                If t = "(" Then depth += 1
                If t = ")" Then depth -= 1
                If t = "," AndAlso depth = 0 Then r.Add({start, j}) : start = j + 1
            Next
            r.Add({start, b})
            Return r
        End Function
#End Region

#Region "Translation"
        Private Function Emit(toks As List(Of Tok), a As Integer, b As Integer, pmap As Dictionary(Of String, String), ByRef limit As String) As String
            Dim sb As New StringBuilder
            Dim i As Integer = a
            While i < b
                Dim t As Tok = toks(i)
                If t.Kind = K.Word AndAlso t.Up = "TOP" AndAlso (PrevWord(toks, i, a) = "SELECT" OrElse PrevWord(toks, i, a) = "DISTINCT") Then
                    Dim n As Integer = NextSig(toks, i, b)
                    limit = toks(n).Text
                    i = n + 1
                    Continue While
                End If
                If t.Kind = K.Space OrElse (t.Kind = K.Sym AndAlso t.Text <> "(") Then
                    sb.Append(t.Text)
                    i += 1
                    Continue While
                End If
                ' A term, and the terms joined to it by &.
                Dim e As Integer = TermEnd(toks, i, b)
                Dim parts As New List(Of String) From {Term(toks, i, e, pmap)}
                Dim amp As Integer = NextSig(toks, e - 1, b)
                While amp < b AndAlso toks(amp).Text = "&"
                    Dim s As Integer = NextSig(toks, amp, b)
                    e = TermEnd(toks, s, b)
                    parts.Add(Term(toks, s, e, pmap))
                    amp = NextSig(toks, e - 1, b)
                End While
                If parts.Count = 1 Then
                    sb.Append(parts(0))
                Else
                    ' Jet's & takes Null as "".
                    sb.Append("(IFNULL(" & String.Join(",'') || IFNULL(", parts) & ",''))")
                End If
                i = e
            End While
            Return sb.ToString()
        End Function

        ''' <summary>The end of the term at i: a name (dotted), a call, a parenthesis or one token.</summary>
        Private Shared Function TermEnd(toks As List(Of Tok), i As Integer, b As Integer) As Integer
            If toks(i).Text = "(" AndAlso toks(i).Kind = K.Sym Then Return CloseParen(toks, i, b) + 1
            If toks(i).Kind = K.Word OrElse toks(i).Kind = K.Bracketed Then
                Dim n As Integer = NextSig(toks, i, b)
                If toks(i).Kind = K.Word AndAlso n < b AndAlso toks(n).Text = "(" AndAlso Not NotFunctions.Contains(toks(i).Up) Then
                    Return CloseParen(toks, n, b) + 1
                End If
                Dim j As Integer = i + 1
                While j + 1 < b AndAlso toks(j).Text = "." AndAlso (toks(j + 1).Kind = K.Word OrElse toks(j + 1).Kind = K.Bracketed)
                    j += 2
                End While
                Return j
            End If
            Return i + 1
        End Function

        Private Function Term(toks As List(Of Tok), i As Integer, e As Integer, pmap As Dictionary(Of String, String)) As String
            Dim t As Tok = toks(i)
            Dim ignored As String = Nothing
            Select Case t.Kind
                Case K.Param
                    _count += 1
                    Return "@p" & _count
                Case K.DateLit
                    Dim d As Date = Date.Parse(t.Text.Trim("#"c), CultureInfo.InvariantCulture)
                    Return "'" & SqlDate(d) & "'"
                Case K.Sym ' a parenthesis
                    Return "(" & Emit(toks, i + 1, e - 1, pmap, ignored) & ")"
                Case K.Word, K.Bracketed
                    If e = i + 1 Then
                        If pmap IsNot Nothing AndAlso pmap.ContainsKey(t.Name) Then Return pmap(t.Name)
                        If t.Up = "@@IDENTITY" Then Return "last_insert_rowid()"
                        Dim prev As String = PrevWord(toks, i, 0)
                        If _saved.ContainsKey(t.Name) AndAlso (prev = "FROM" OrElse prev = "JOIN") Then
                            Return "(" & Expand(t.Name) & ") AS [" & t.Name & "]"
                        End If
                        Return t.Text
                    End If
                    Dim open As Integer = NextSig(toks, i, e)
                    If toks(open).Text <> "(" Then ' a dotted name
                        Dim sb As New StringBuilder
                        For j As Integer = i To e - 1 : sb.Append(toks(j).Text) : Next
                        Return sb.ToString()
                    End If
                    Dim args As New List(Of String)
                    If NextSig(toks, open, e) < e - 1 Then
                        For Each r In Split(toks, open + 1, e - 1)
                            args.Add(Emit(toks, r(0), r(1), pmap, ignored).Trim())
                        Next
                    End If
                    Select Case t.Up
                        Case "FIRST" ' any row of the group
                            ' Jet's First gives the value from the first record of the group, but
                            ' this stub gives the smallest value, so results differ whenever that
                            ' first record's value is not the minimum.
                            Return "MIN(" & args(0) & ")"
                        Case "YEAR"
                            Return "CAST(strftime('%Y'," & args(0) & ") AS INTEGER)"
                        Case "MONTH"
                            Return "CAST(strftime('%m'," & args(0) & ") AS INTEGER)"
                        Case "DATEADD"
                            Return DateAdd(args)
                        Case "WEEKDAY"
                            Return Weekday(args)
                    End Select
                    Return t.Text & "(" & String.Join(",", args) & ")"
            End Select
            Return t.Text
        End Function

        ''' <summary>DateAdd('d', n, d): d moved by n days, its time of day kept.</summary>
        Private Shared Function DateAdd(args As List(Of String)) As String
            ' Jet's DateAdd also accepts the other intervals, such as "yyyy", "m", "ww", "h", "n"
            ' and "s"; this stub throws for every interval except "d".
            If args(0).Trim("'"c, """"c).ToLowerInvariant() <> "d" Then
                Throw New OleDbException("The stand-in supports only DateAdd('d', number, date).", "3000")
            End If
            Return "strftime('%Y-%m-%d %H:%M:%S'," & args(2) & ",(" & args(1) & ")||' days')"
        End Function

        ''' <summary>Weekday(d, firstday): 1 for a day that is firstday (1 Sunday ... 7 Saturday), up to 7.</summary>
        Private Shared Function Weekday(args As List(Of String)) As String
            ' Jet accepts any expression as the firstdayofweek argument, but here it must be a
            ' plain integer literal, because anything else makes Integer.Parse throw.
            Dim firstDay As Integer = If(args.Count > 1, Integer.Parse(args(1), CultureInfo.InvariantCulture), 1)
            Return "((CAST(strftime('%w'," & args(0) & ") AS INTEGER)+8-" & firstDay & ")%7+1)"
        End Function

        ''' <summary>A saved query's SELECT; its PARAMETERS take the next positions.</summary>
        Private Function Expand(name As String) As String
            Dim toks = Tokenize(_saved(name))
            Dim a As Integer = NextSig(toks, -1, toks.Count)
            Dim pmap As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            If a < toks.Count AndAlso toks(a).Up = "PARAMETERS" Then
                Dim semi As Integer = toks.FindIndex(a, Function(x) x.Text = ";")
                For Each r In Split(toks, a + 1, semi)
                    _count += 1
                    pmap(toks(NextSig(toks, r(0) - 1, r(1))).Name) = "@p" & _count
                Next
                a = semi + 1
            End If
            Dim ignored As String = Nothing
            Return Emit(toks, a, TrimEnd(toks, a, toks.Count), pmap, ignored)
        End Function

        ''' <summary>How dates are stored: text that sorts and compares in date order.</summary>
        Friend Shared Function SqlDate(d As Date) As String
            Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function
#End Region

#Region "Column types"
        ''' <summary>The expressions of the outer SELECT's columns, or Nothing when it has a *.</summary>
        Private Shared Function SelectList(toks As List(Of Tok)) As List(Of List(Of Tok))
            Dim a As Integer = NextSig(toks, -1, toks.Count)
            If a >= toks.Count OrElse toks(a).Up <> "SELECT" Then Return Nothing
            Dim b As Integer = a + 1, depth As Integer = 0
            While b < toks.Count
                If toks(b).Text = "(" Then depth += 1
                If toks(b).Text = ")" Then depth -= 1
                If depth = 0 AndAlso toks(b).Kind = K.Word AndAlso toks(b).Up = "FROM" Then Exit While
                b += 1
            End While
            Dim r As New List(Of List(Of Tok))
            For Each range In Split(toks, a + 1, b)
                Dim item As New List(Of Tok)
                For j As Integer = range(0) To range(1) - 1
                    If toks(j).Kind <> K.Space Then item.Add(toks(j))
                Next
                ' Leading DISTINCT / TOP n, trailing AS alias.
                While item.Count > 0 AndAlso (item(0).Up = "DISTINCT" OrElse item(0).Up = "ALL")
                    item.RemoveAt(0)
                End While
                If item.Count > 1 AndAlso item(0).Up = "TOP" Then item.RemoveRange(0, 2)
                Dim asAt As Integer = item.FindLastIndex(Function(x) x.Kind = K.Word AndAlso x.Up = "AS")
                If asAt > 0 Then item.RemoveRange(asAt, item.Count - asAt)
                If item.Count = 0 OrElse item(item.Count - 1).Text = "*" Then Return Nothing
                r.Add(item)
            Next
            Return r
        End Function

        ''' <summary>
        ''' The type Jet reports for column i: from its declared type, else from its expression in
        ''' the SELECT, else from its name. Never from the data.
        ''' </summary>
        Public Function ColumnType(i As Integer, declared As String, name As String) As Type
            If Not String.IsNullOrEmpty(declared) Then
                Dim d As String = declared.ToUpperInvariant()
                ' Declared types map more coarsely than Jet's: SMALLINT comes back as Integer, and
                ' CURRENCY and SINGLE come back as Double, whereas Jet reports Int16, Decimal and
                ' Single for them.
                If d.Contains("INT") Then Return GetType(Integer)
                If d.Contains("BOOL") OrElse d.Contains("BIT") OrElse d.Contains("YESNO") Then Return GetType(Boolean)
                If d.Contains("DATE") OrElse d.Contains("TIME") Then Return GetType(Date)
                If d.Contains("DOUB") OrElse d.Contains("REAL") OrElse d.Contains("FLOA") OrElse d.Contains("NUM") OrElse
                    d.Contains("DEC") OrElse d.Contains("CURR") OrElse d.Contains("SINGLE") Then Return GetType(Double)
                Return GetType(String)
            End If
            If _columns IsNot Nothing AndAlso i < _columns.Count Then Return ExprType(_columns(i))
            Return NameType(name)
        End Function

        Private Shared Function ExprType(e As List(Of Tok)) As Type
            Dim t As Tok = e(0)
            If e.Count = 1 Then
                Select Case t.Kind
                    Case K.Num : Return If(t.Text.Contains("."), GetType(Double), GetType(Integer))
                    Case K.DateLit : Return GetType(Date)
                    Case K.Word, K.Bracketed : Return If(t.Up = "@@IDENTITY", GetType(Integer), NameType(t.Name))
                End Select
                Return GetType(String)
            End If
            If e.Exists(Function(x) x.Text = "&") Then Return GetType(String)
            If t.Kind = K.Word AndAlso e(1).Text = "(" AndAlso e(e.Count - 1).Text = ")" Then
                Select Case t.Up
                    Case "SUM", "AVG" : Return GetType(Double)
                    Case "COUNT", "YEAR", "MONTH", "DATEPART" : Return GetType(Integer)
                    Case "FIRST", "LAST", "MIN", "MAX" : Return ExprType(e.GetRange(2, e.Count - 3))
                End Select
            End If
            If e.Count = 3 AndAlso e(1).Text = "." Then Return NameType(e(2).Name)
            Return GetType(String)
        End Function

        Private Shared Function NameType(name As String) As Type
            ' Jet reports a computed column's type from the field or expression itself, whereas
            ' this stub guesses from the name alone: "Data" gives Date, "Attivo" gives Boolean,
            ' any name beginning with "ID" gives Integer, and anything else gives String.
            If String.Equals(name, "Data", StringComparison.OrdinalIgnoreCase) Then Return GetType(Date)
            If String.Equals(name, "Attivo", StringComparison.OrdinalIgnoreCase) Then Return GetType(Boolean)
            If name.StartsWith("ID", StringComparison.OrdinalIgnoreCase) Then Return GetType(Integer)
            Return GetType(String)
        End Function
#End Region

    End Class

End Namespace
