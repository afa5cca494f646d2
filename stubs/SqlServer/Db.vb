' Stands in for SQL Server for RENLENO's tests and start: one SQLite file per database, T-SQL rewritten for SQLite.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Class Result
    Public Names, Types As String(), Rows As New List(Of Object()), Count As Long = -1, Cmd As Integer
End Class

Public Class Db
    Public Shared SchemaDir, DataDir As String
    Shared ReadOnly All As New Dictionary(Of String, Db)
    Const RO As RegexOptions = RegexOptions.IgnoreCase, XDb = "\[?(\w+)\]?\s*\.\s*\[?dbo\]?\s*\."
    ReadOnly Con As SqliteConnection, Cat As New Dictionary(Of String, Char)(StringComparer.OrdinalIgnoreCase)

    ' One shared connection per database; callers SyncLock the Db around each request.
    Public Shared Function Open(name As String) As Db
        name = If(name = "", "master", name).ToLowerInvariant()
        SyncLock All
            If Not All.ContainsKey(name) Then All(name) = New Db(name)
            Return All(name)
        End SyncLock
    End Function

    Sub New(name As String)
        Dim sc As String = Nothing, txt = ""
        If Not File.Exists(FileOf(name)) Then
            Dim fs = Directory.GetFiles(SchemaDir, "*.sql")
            sc = If(fs.FirstOrDefault(Function(x) Path.GetFileNameWithoutExtension(x).ToLowerInvariant() = name), fs.FirstOrDefault(Function(x) Path.GetFileName(x).ToLowerInvariant() = "empresa.sql"))
            If sc IsNot Nothing Then txt = File.ReadAllText(sc)
        End If
        Con = New SqliteConnection("Data Source=" & FileOf(name) & ";Journal Mode=WAL") : Con.Open()
        Raw("CREATE TABLE IF NOT EXISTS _xviews (sql TEXT PRIMARY KEY)")
        Dim xv = Column("SELECT sql FROM _xviews")
        ' db.dbo.table names: the other database is attached; views using it are TEMP views, kept in _xviews and made again on open
        For Each m As Match In Regex.Matches(txt & String.Join(vbLf, xv), XDb, RO)
            Dim n = m.Groups(1).Value.ToLowerInvariant()
            If n = name OrElse Column("PRAGMA database_list", 1).Contains(n) Then Continue For
            If Not File.Exists(FileOf(n)) Then Open(n)
            Raw("ATTACH DATABASE '" & FileOf(n).Replace("'", "''") & "' AS """ & n & """")
        Next
        Raw("BEGIN")
        For Each s In xv.Concat(Regex.Split(txt, "^\s*GO\s*$", RegexOptions.Multiline Or RO).SelectMany(AddressOf Split))
            Try
                Exec(s, Nothing, Nothing)
            Catch ex As Exception
                Console.Error.WriteLine("schema " & name & ": " & Msg(ex) & vbLf & "  in: " & s.Trim())
            End Try
        Next
        Raw("COMMIT")
        For Each t In Column("SELECT name FROM sqlite_master WHERE type IN ('table','view') UNION SELECT name FROM sqlite_temp_master WHERE type='view'") : Learn(t, False) : Next
    End Sub

    Shared Function FileOf(name As String) As String
        Return Path.Combine(DataDir, name.ToLowerInvariant() & ".db")
    End Function

    Function Column(sql As String, Optional i As Integer = 0) As List(Of String)
        Dim l As New List(Of String)
        Using cmd As New SqliteCommand(sql, Con), r = cmd.ExecuteReader()
            While r.Read() : l.Add(Convert.ToString(r.GetValue(i))) : End While
        End Using
        Return l
    End Function

    Public Shared Function Msg(ex As Exception) As String
        Return ex.Message.Trim().Split(ChrW(10)).Last().Trim()
    End Function

    Public Sub Raw(s As String)
        Using cmd As New SqliteCommand(s, Con) : cmd.ExecuteNonQuery() : End Using
    End Sub

    ' Runs one T-SQL statement; lastId is the session's identity for SCOPE_IDENTITY()/@@IDENTITY.
    Public Function Exec(t As String, ps As Dictionary(Of String, Object), ByRef lastId As Object) As Result
        Dim res As New Result, s = Tr(t, ps, lastId)
        If s Is Nothing Then Return res
        Using cmd As New SqliteCommand(s, Con)
            If ps IsNot Nothing Then
                For Each p In ps : cmd.Parameters.AddWithValue(p.Key, p.Value) : Next
            End If
            Using r = cmd.ExecuteReader()
                Dim n = r.FieldCount
                If n > 0 Then
                    res.Names = New String(n - 1) {} : res.Types = New String(n - 1) {}
                    For i = 0 To n - 1 : res.Names(i) = r.GetName(i) : res.Types(i) = r.GetDataTypeName(i) : Next
                    While r.Read()
                        Dim v(n - 1) As Object
                        For i = 0 To n - 1
                            Try
                                v(i) = r.GetValue(i)
                            Catch
                                v(i) = DBNull.Value
                            End Try
                        Next
                        res.Rows.Add(v)
                    End While
                Else
                    Dim k = Array.IndexOf({"insert", "delete", "update"}, Regex.Match(s, "^\s*(\w*)").Groups(1).Value.ToLowerInvariant())
                    If k >= 0 Then res.Count = r.RecordsAffected : res.Cmd = &HC3 + k
                End If
            End Using
        End Using
        ' last_insert_rowid gives the rowid of any insert. So SCOPE_IDENTITY() and @@IDENTITY
        ' yield a number even after an insert into a table with no identity column, where SQL
        ' Server gives NULL.
        If res.Cmd = &HC3 Then
            Using cmd As New SqliteCommand("SELECT last_insert_rowid()", Con) : lastId = cmd.ExecuteScalar() : End Using
        End If
        If Regex.IsMatch(s, "^\s*create\s+temp\s+view", RO) Then
            Using cmd As New SqliteCommand("INSERT OR IGNORE INTO _xviews VALUES (@s)", Con) : cmd.Parameters.AddWithValue("@s", t.Trim()) : cmd.ExecuteNonQuery() : End Using
        End If
        Dim c = Regex.Match(s, "^\s*create\s+table\s+[\[""]?([^\]""\s(]+)", RO)
        If c.Success Then Learn(c.Groups(1).Value, True)
        Return res
    End Function

    ' Notes which column names are datetime ('d') or bit ('b') everywhere; new tables get triggers storing them canonically.
    Sub Learn(t As String, trig As Boolean)
        Dim sets As New List(Of String)
        Using cmd As New SqliteCommand("PRAGMA table_info(""" & t & """)", Con), r = cmd.ExecuteReader()
            While r.Read()
                Dim n = r.GetString(1), k = KindOf(r.GetString(2)), o As Char
                If k <> "d"c AndAlso k <> "b"c Then k = "o"c
                Cat(n) = If(Cat.TryGetValue(n, o) AndAlso o <> k, "o"c, k)
                If k <> "o"c Then sets.Add(String.Format("""{0}""={1}(""{0}"")", n, If(k = "d"c, "dt", "bt")))
            End While
        End Using
        If trig AndAlso sets.Count > 0 Then
            For Each ev In {"INSERT", "UPDATE"}
                Raw(String.Format("CREATE TRIGGER ""{0}_{1}"" AFTER {1} ON ""{0}"" BEGIN UPDATE ""{0}"" SET {2} WHERE rowid=NEW.rowid; END", t, ev, String.Join(",", sets)))
            Next
        End If
    End Sub

    Public Shared Function KindOf(t As String) As Char
        t = t.ToLowerInvariant()
        If t = "" Then Return " "c
        If t.Contains("char") OrElse t.Contains("text") Then Return "n"c
        If t.Contains("date") OrElse t.Contains("time") Then Return "d"c
        If t.Contains("bigint") Then Return "l"c
        If t.Contains("smallint") Then Return "s"c
        If t.Contains("tinyint") Then Return "t"c
        If t.Contains("int") Then Return "i"c
        If t.StartsWith("bit") Then Return "b"c
        If t.Contains("real") Then Return "r"c
        If t.Contains("floa") OrElse t.Contains("doub") Then Return "f"c
        If t.Contains("dec") OrElse t.Contains("num") OrElse t.Contains("money") Then Return "m"c
        Return "n"c
    End Function

    ' Splits a batch on ';' and on lines starting a new DML/DDL statement, outside literals and comments.
    Public Shared Function Split(sql As String) As List(Of String)
        Dim r As New List(Of String), last = 0
        For Each m As Match In Regex.Matches(sql, "'(?:[^']|'')*'|\[[^\]]*\]|""[^""]*""|--[^\n]*|/\*[\s\S]*?\*/|;|\n(?=\s*(?:insert|update|delete|create|drop|alter)\b)", RO)
            If m.Value = ";" OrElse m.Value = vbLf Then r.Add(sql.Substring(last, m.Index - last)) : last = m.Index + 1
        Next
        r.Add(sql.Substring(last))
        Return r.FindAll(Function(x) x.Trim() <> "")
    End Function

    Function Tr(s As String, ps As Dictionary(Of String, Object), lastId As Object) As String
        Dim lits As New List(Of String)
        If Regex.IsMatch(s, XDb, RO) Then s = Regex.Replace(s, "^\s*create\s+view\b", "CREATE TEMP VIEW", RO)
        s = Regex.Replace(s, "(\[dbo\]|\bdbo)\s*\.\s*(?=[\[\w""])", "", RO)
        ' literals -> \x01n\x01, quoted names -> \x02n\x02, comments dropped
        s = Regex.Replace(s, "\bN'(?:[^']|'')*'|'(?:[^']|'')*'|\[[^\]]*\]|""[^""]*""|--[^\n]*|/\*[\s\S]*?\*/", Function(m)
            Dim v = m.Value
            If v.StartsWith("-") OrElse v.StartsWith("/") Then Return " "
            If v.StartsWith("N") OrElse v.StartsWith("n") Then v = v.Substring(1)
            lits.Add(v)
            Dim q = If(v.StartsWith("'"), ChrW(1), ChrW(2))
            Return q & (lits.Count - 1) & q
        End Function, RO)
        ' SET, USE and PRINT statements, and empty ones, are skipped without running. So a USE
        ' does not switch database here as it does in SQL Server.
        If Regex.IsMatch(s, "^\s*((set|use|print)\b|$)", RO) Then Return Nothing
        Dim create = Regex.IsMatch(s, "^\s*create\s+table\b", RO)
        If create Then
            s = Regex.Replace(s, "\bcollate\s+\w+|\bwith\s*\([^)]*\)|\b(?:textimage_)?on\s+\x02\d+\x02|\b(?:non)?clustered\b", "", RO)
            s = Regex.Replace(s, "\bdefault\s+(getdate\s*\(\s*\))", "DEFAULT ($1)", RO)
            s = Regex.Replace(s, "\b(?:big)?int\s+identity\s*\(\s*\d+\s*,\s*\d+\s*\)", "INTEGER PRIMARY KEY AUTOINCREMENT", RO)
            If s.Contains("AUTOINCREMENT") Then s = Regex.Replace(s, "(,\s*(?:constraint\s+\S+\s+)?)?primary\s+key(?!\s+autoincrement)(\s*\([^)]*\))?", "", RO)
            s = Regex.Replace(s, "\b(n?(?:var)?char|n?text)\b(\s*\(\s*(?:(\d+)|max)\s*\))?", Function(m) m.Groups(1).Value & If(m.Groups(3).Success, "(" & m.Groups(3).Value & ")", "") & " COLLATE NOCASE", RO)
        End If
        s = Regex.Replace(s, "@@identity|\bscope_identity\s*\(\s*\)", If(lastId Is Nothing, "NULL", Convert.ToString(lastId)), RO)
        ' function calls, innermost (rightmost) first
        For Each m In Regex.Matches(s, "\b(getdate|isnull|len|year|month|day|convert|cast)\s*\(", RO).Cast(Of Match)().Reverse().ToList()
            Dim a = m.Index + m.Length, e = a, d = 1
            Do While d > 0
                If s(e) = "("c Then d += 1 Else If s(e) = ")"c Then d -= 1
                e += 1
            Loop
            Dim inner = s.Substring(a, e - a - 1), g = Args(inner), f = m.Groups(1).Value.ToLowerInvariant(), rep As String
            Select Case f
                Case "getdate" : rep = "strftime('%Y-%m-%d %H:%M:%f','now','localtime')"
                Case "isnull" : rep = "ifnull(" & inner & ")"
                Case "len" : rep = "length(rtrim(" & inner & "))"
                ' Only CONVERT style 105 is honoured. Any other style argument is dropped and the
                ' value goes through Conv, where SQL Server would format it by that style.
                Case "convert" : rep = If(g.Count > 2 AndAlso Val(g(2)) = 105, "strftime('%d-%m-%Y'," & g(1) & ")", Conv(g(0), g(1)))
                Case "cast"
                    Dim x = Regex.Match(inner, "^([\s\S]*)\bas\s+([\s\S]+)$", RO)
                    rep = Conv(x.Groups(2).Value, x.Groups(1).Value)
                Case Else : rep = "CAST(strftime('%" & If(f = "year", "Y", If(f = "month", "m", "d")) & "'," & inner & ") AS INTEGER)"
            End Select
            s = s.Substring(0, m.Index) & rep & s.Substring(e)
        Next
        Dim tp = Regex.Match(s, "^(\s*select\s+(?:distinct\s+)?)top\s*\(?\s*(\d+)\s*\)?", RO)
        If tp.Success Then s = tp.Groups(1).Value & " " & s.Substring(tp.Length) & " LIMIT " & tp.Groups(2).Value
        s = Regex.Replace(s, "^(\s*delete)\s+(?!from\b)", "$1 FROM ", RO)
        ' datetime / bit column compared with (or set to) a literal or parameter: convert it the way SQL Server does
        If Not create Then s = Regex.Replace(s, "([\w\x02]+)(\s*(?:<>|<=|>=|!=|=|<|>)\s*)(\x01\d+\x01|@\w+)", Function(m)
            Dim n = m.Groups(1).Value, k As Char
            If n(0) = ChrW(2) Then n = lits(CInt(n.Trim(ChrW(2)))).Trim("["c, "]"c, """"c)
            If Not Cat.TryGetValue(n, k) OrElse k = "o"c Then Return m.Value
            Return m.Groups(1).Value & m.Groups(2).Value & If(k = "d"c, "dt(", "bt(") & m.Groups(3).Value & ")"
        End Function)
        ' + next to a string literal or string parameter is concatenation
        Dim isStr = Function(g As Group) g.Success AndAlso (g.Value(0) = ChrW(1) OrElse (ps IsNot Nothing AndAlso ps.ContainsKey(g.Value) AndAlso TypeOf ps(g.Value) Is String))
        ' Column + column stays SQLite's numeric +, so two string columns are added as numbers
        ' instead of being joined as SQL Server joins them.
        s = Regex.Replace(s, "(\x01\d+\x01|@\w+)?(\s*)\+(\s*)(\x01\d+\x01|@\w+)?", Function(m) If(isStr(m.Groups(1)) OrElse isStr(m.Groups(4)), m.Groups(1).Value & m.Groups(2).Value & "||" & m.Groups(3).Value & m.Groups(4).Value, m.Value))
        Return Regex.Replace(s, "[\x01\x02](\d+)[\x01\x02]", Function(m) lits(CInt(m.Groups(1).Value)))
    End Function

    Shared Function Args(s As String) As List(Of String)
        Dim r As New List(Of String), d = 0, st = 0
        For i = 0 To s.Length - 1
            If s(i) = "("c Then d += 1 Else If s(i) = ")"c Then d -= 1 Else If s(i) = ","c AndAlso d = 0 Then r.Add(s.Substring(st, i - st)) : st = i + 1
        Next
        r.Add(s.Substring(st))
        Return r
    End Function

    ' CONVERT(type, x) / CAST(x AS type): dates through dt(), the rest as SQLite's CAST
    Shared Function Conv(t As String, x As String) As String
        If KindOf(t) = "d"c Then Return "dt(" & x & ")"
        Return "CAST(" & x & " AS " & Regex.Replace(t, "\(\s*max\s*\)", "", RO) & ")"
    End Function

    ' Date text as SQL Server us_english reads it: yyyy first = ymd, else mdy; yymmdd/yyyymmdd; '' = 1900-01-01.
    Public Shared Function ParseDate(s As String) As DateTime?
        s = Regex.Replace(s.Trim(), "^(\d\d)?(\d\d)(\d\d)(\d\d)(?!\d)", Function(x) If(x.Groups(1).Success, x.Groups(1).Value & x.Groups(2).Value, If(CInt(x.Groups(2).Value) < 50, "20", "19") & x.Groups(2).Value) & "-" & x.Groups(3).Value & "-" & x.Groups(4).Value)
        If s = "" Then Return New DateTime(1900, 1, 1)
        Dim m = Regex.Match(s, "^(\d{1,4})[-/.](\d{1,2})[-/.](\d{1,4})(?:[ T]+(\d{1,2}):(\d{1,2})(?::(\d{1,2})(?:[.:](\d{1,3}))?)?\s*([AP]M)?)?$", RO)
        If Not m.Success Then Return Nothing
        Dim a = CInt(m.Groups(1).Value), b = CInt(m.Groups(2).Value), c = CInt(m.Groups(3).Value), y, mo, d As Integer
        If m.Groups(1).Length > 2 Then y = a : mo = b : d = c Else mo = a : d = b : y = c
        If y < 100 Then y += If(y < 50, 2000, 1900)
        Dim h = CInt(Val(m.Groups(4).Value)), pm = m.Groups(8).Value.ToUpperInvariant()
        If pm = "PM" AndAlso h < 12 Then h += 12 Else If pm = "AM" AndAlso h = 12 Then h = 0
        Try
            Return New DateTime(y, mo, d, h, CInt(Val(m.Groups(5).Value)), CInt(Val(m.Groups(6).Value))).AddMilliseconds(Val(m.Groups(7).Value.PadRight(3, "0"c)))
        Catch
            Return Nothing
        End Try
    End Function

    Public Shared Function Canon(d As DateTime) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
    End Function
End Class

' dt(x): a value bound for a datetime column, stored as 'yyyy-MM-dd HH:mm:ss.fff'.
<SqliteFunction(Name:="dt", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class Dt
    Inherits SqliteFunction
    Public Overrides Function Invoke(a As Object()) As Object
        If a(0) Is Nothing OrElse IsDBNull(a(0)) Then Return DBNull.Value
        Dim d = Db.ParseDate(Convert.ToString(a(0), CultureInfo.InvariantCulture))
        ' Text that ParseDate cannot read, such as dates written with month names, is stored as
        ' given. SQL Server would convert it or raise a conversion error.
        Return If(d.HasValue, Db.Canon(d.Value), a(0))
    End Function
End Class

' bt(x): a value bound for a bit column ('True'/'false'/numbers) as 1/0.
<SqliteFunction(Name:="bt", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class Bt
    Inherits SqliteFunction
    Public Overrides Function Invoke(a As Object()) As Object
        Dim v = a(0), x As Double
        If TypeOf v Is String Then
            Dim s = CStr(v).Trim().ToLowerInvariant()
            If s = "true" Then Return 1L
            If s = "false" OrElse s = "" Then Return 0L
            ' A string that is neither a number nor true/false is returned unchanged. SQL Server
            ' raises a conversion error when such a value goes into a bit column.
            If Not Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, x) Then Return v
        ElseIf TypeOf v Is Long OrElse TypeOf v Is Double Then
            x = CDbl(v)
        Else
            Return v
        End If
        Return If(x <> 0, 1L, 0L)
    End Function
End Class
