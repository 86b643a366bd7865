' Stand-in for the Jet 4.0 OLE DB provider's SQL dialect and column types: rewrites the Jet SQL the
' program sends for SQLite (Mono.Data.Sqlite) and maps SQLite declared types to Jet's OleDb types.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Jet SQL to SQLite, dates in the stored text form, and declared types to OleDb types.
    ''' </summary>
    Friend Module JetSql

#Region "SQL"
        Friend Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"
        Private Const SqlNow As String = "strftime('%Y-%m-%d %H:%M:%S','now','localtime'"

        ''' <summary>
        ''' Rewrites TOP, DELETE *, @@IDENTITY, Now(), Now()+n, #date#, "text", the Jet types of
        ''' ALTER TABLE ADD COLUMN and the column names of INSERT and UPDATE; counts the ?
        ''' placeholders outside literals.
        ''' </summary>
        Friend Function Translate(ByVal sql As String, ByRef placeholders As Integer) As String
            Dim sb As New StringBuilder
            Dim code As New StringBuilder
            placeholders = 0
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                If c = "'"c OrElse c = """"c OrElse c = "["c OrElse c = "#"c Then
                    Dim j As Integer = ClosingIndex(sql, i)
                    Dim lit As String = sql.Substring(i, j - i + 1)
                    Dim d As Date
                    If c = """"c AndAlso lit.Length > 1 Then
                        lit = "'" & lit.Substring(1, lit.Length - 2).Replace("""""", """").Replace("'", "''") & "'"
                    ElseIf c = "#"c AndAlso lit.Length > 2 AndAlso ParseJetDate(lit.Substring(1, lit.Length - 2), d) Then
                        lit = "'" & d.ToString(DateFormat, CultureInfo.InvariantCulture) & "'"
                    End If
                    sb.Append(TranslateCode(code.ToString)).Append(lit)
                    code.Length = 0
                    i = j + 1
                Else
                    If c = "?"c Then placeholders += 1
                    code.Append(c)
                    i += 1
                End If
            End While
            sb.Append(TranslateCode(code.ToString))
            Dim result As String = sb.ToString
            Dim m As Match = Regex.Match(result, "^\s*SELECT\s+TOP\s+(\d+)\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then result = String.Format("SELECT {0} LIMIT {1}", m.Groups(2).Value, m.Groups(1).Value)
            m = Regex.Match(result, "^(\s*ALTER\s+TABLE\s+.+\s+ADD\s+COLUMN\s+\[[^\]]*\]\s+)(\w+)(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                Select Case m.Groups(2).Value.ToUpperInvariant
                    Case "NUMBER" : result = m.Groups(1).Value & "DOUBLE"
                    Case "MEMO" : result = m.Groups(1).Value & "LONGTEXT COLLATE NOCASE"
                    Case "TEXT" : result = m.Groups(1).Value & "TEXT" & m.Groups(3).Value & " COLLATE NOCASE"
                End Select
            End If
            ' Jet takes column names SQLite reserves (a custom field named Limit), so they are bracketed.
            m = Regex.Match(result, "^(\s*INSERT\s+INTO\s+\w+\s*\()([^)]*)(\)\s*VALUES.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then result = m.Groups(1).Value & Regex.Replace(m.Groups(2).Value, "\w+", "[$0]") & m.Groups(3).Value
            If Regex.IsMatch(result, "^\s*UPDATE\s", RegexOptions.IgnoreCase) Then result = Regex.Replace(result, "(\w+)=\?", "[$1]=?")
            Return result
        End Function

        Private Function ClosingIndex(ByVal sql As String, ByVal start As Integer) As Integer
            Dim close As Char = If(sql(start) = "["c, "]"c, sql(start))
            Dim j As Integer = start
            Do
                j = sql.IndexOf(close, j + 1)
                If j < 0 Then Return sql.Length - 1
                ' a doubled quote inside a string stands for one quote
                If (close = "'"c OrElse close = """"c) AndAlso j + 1 < sql.Length AndAlso sql(j + 1) = close Then
                    j += 1
                Else
                    Return j
                End If
            Loop
        End Function

        Private Function TranslateCode(ByVal code As String) As String
            code = Regex.Replace(code, "^(\s*DELETE)\s+\*(\s+FROM)", "$1$2", RegexOptions.IgnoreCase)
            code = Regex.Replace(code, "@@IDENTITY", "last_insert_rowid()", RegexOptions.IgnoreCase)
            code = Regex.Replace(code, "Now\(\)\s*\+\s*(\d+)", SqlNow & ",'+$1 days')", RegexOptions.IgnoreCase)
            Return Regex.Replace(code, "Now\(\)", SqlNow & ")", RegexOptions.IgnoreCase)
        End Function

        ''' <summary>Jet reads #a/b/c# as month/day/year first, then as the local form.</summary>
        Private Function ParseJetDate(ByVal text As String, ByRef d As Date) As Boolean
            Return Date.TryParse(text, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, d) OrElse
                Date.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d)
        End Function

        ''' <summary>A parameter value as SQLite stores it: dates as text (DBDate without the time).</summary>
        Friend Function ToSqlite(ByVal p As OleDbParameter) As Object
            Dim v As Object = p.Value
            If v Is Nothing OrElse Convert.IsDBNull(v) Then Return DBNull.Value
            If TypeOf v Is Date Then
                Dim d As Date = CDate(v)
                If p.OleDbType = OleDbType.DBDate Then d = d.Date
                Return d.ToString(DateFormat, CultureInfo.InvariantCulture)
            End If
            If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
            Return v
        End Function
#End Region

#Region "Types"
        ''' <summary>The Jet type of a SQLite declared type, e.g. TEXT(50), LONGTEXT, DATETIME, YESNO, LONG.</summary>
        Friend Function JetType(ByVal declared As String) As OleDbType
            Dim t As String = declared.ToUpperInvariant
            If t.Contains("CHAR") OrElse t.Contains("TEXT") OrElse t.Contains("MEMO") Then Return OleDbType.WChar
            If t.Contains("DATE") OrElse t.Contains("TIME") Then Return OleDbType.Date
            If t.Contains("YESNO") OrElse t.Contains("BOOL") OrElse t.Contains("BIT") Then Return OleDbType.Boolean
            If t.Contains("INT") OrElse t.Contains("LONG") OrElse t.Contains("COUNTER") Then Return OleDbType.Integer
            If t.Contains("DOUBLE") OrElse t.Contains("FLOAT") OrElse t.Contains("REAL") OrElse t.Contains("NUM") Then Return OleDbType.Double
            Return OleDbType.WChar
        End Function

        ''' <summary>Jet's column size: TEXT(n) gives n, a memo 536870910.</summary>
        Friend Function JetSize(ByVal declared As String) As Integer
            Select Case JetType(declared)
                Case OleDbType.Integer : Return 4
                Case OleDbType.Boolean : Return 2
                Case OleDbType.WChar
                    Dim m As Match = Regex.Match(declared, "\((\d+)\)")
                    If m.Success Then Return CInt(m.Groups(1).Value)
                    Return 536870910
                Case Else : Return 8
            End Select
        End Function

        Friend Function ClrType(ByVal t As OleDbType) As Type
            Select Case t
                Case OleDbType.Integer : Return GetType(Integer)
                Case OleDbType.Date : Return GetType(Date)
                Case OleDbType.Boolean : Return GetType(Boolean)
                Case OleDbType.Double : Return GetType(Double)
                Case Else : Return GetType(String)
            End Select
        End Function

        ''' <summary>
        ''' The type of a computed column (no declared type) as Jet gives it: taken from its values;
        ''' dates come back from SQLite as text, and a date column with no values stays a date.
        ''' </summary>
        Friend Function ComputedType(ByVal name As String, ByVal values As IEnumerable(Of Object)) As Type
            For Each v As Object In values
                If TypeOf v Is String AndAlso Regex.IsMatch(CStr(v), "^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d") Then Return GetType(Date)
                If TypeOf v Is Long Then Return GetType(Integer)
                Return v.GetType
            Next
            If name.IndexOf("Date", StringComparison.OrdinalIgnoreCase) >= 0 Then Return GetType(Date)
            Return GetType(String)
        End Function
#End Region

    End Module

End Namespace
