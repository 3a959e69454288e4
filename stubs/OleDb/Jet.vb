' Stand-in for the Jet OLE DB 4.0 provider (Provider=Microsoft.Jet.OleDb.4.0), handing on to SQLite:
' the Jet SQL the program writes made SQLite SQL, and values both ways (dates as "31-12-2008" text).
Namespace OleDb

    Friend Module Jet

        Private ReadOnly Formaten() As String = {"d-M-yyyy", "d-M-yyyy H:mm:ss", "d-M-yyyy H:mm"}

        Friend Function Vertaal(ByVal sql As String) As String
            ' ? and @name outside quotes and [names] become positional ?, as Jet binds them.
            Dim sb As New Text.StringBuilder
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                If c = "'"c OrElse c = """"c OrElse c = "["c Then
                    Dim j As Integer = sql.IndexOf(If(c = "["c, "]"c, c), i + 1)
                    If j < 0 Then j = sql.Length - 1
                    sb.Append(sql, i, j - i + 1)
                    i = j + 1
                ElseIf c = "@"c Then
                    sb.Append("?"c)
                    i += 1
                    While i < sql.Length AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c)
                        i += 1
                    End While
                Else
                    sb.Append(c)
                    i += 1
                End If
            End While
            sql = sb.ToString()
            ' COUNTER is Jet's autonumber key.
            If Regex.IsMatch(sql, "^\s*CREATE\s+TABLE\b", RegexOptions.IgnoreCase) Then
                sql = Regex.Replace(sql, "\bCOUNTER\b(\s+PRIMARY\s+KEY)?", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
            End If
            ' Jet allows ALTER TABLE t ADD y without COLUMN.
            sql = Regex.Replace(sql, "^(\s*ALTER\s+TABLE\s+(\[[^\]]*\]|\S+)\s+ADD\s+)(?!COLUMN\b)", "$1COLUMN ", RegexOptions.IgnoreCase)
            ' RIGHT is a join word in SQLite: the function is JETRIGHT there.
            sql = Regex.Replace(sql, "\bRIGHT\s*\(", "JETRIGHT(", RegexOptions.IgnoreCase)
            ' RIGHT(x, 4) >= 2007: Jet compares text with a bare number as numbers.
            Return Regex.Replace(sql, "\b(JETRIGHT\([^()]*\))(\s*(?:<>|[<>]=?|=)\s*-?\d+(?:\.\d+)?)(?![\w'.])", "CAST($1 AS NUMERIC)$2", RegexOptions.IgnoreCase)
        End Function

        ' A value as SQLite stores it; a Date as the program writes it, "31-12-2008".
        Friend Function Naar(ByVal v As Object) As Object
            If v Is Nothing Then Return DBNull.Value
            If TypeOf v Is Date Then
                Dim d As Date = CDate(v)
                Return d.ToString(If(d.TimeOfDay = TimeSpan.Zero, "dd-MM-yyyy", "dd-MM-yyyy HH:mm:ss"), CultureInfo.InvariantCulture)
            End If
            If TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return Convert.ToDouble(v)
            Return v
        End Function

        ' The column type Jet gives for a declared type; Nothing when there is none (an expression).
        Private Function Soort(ByVal decl As String) As Type
            decl = If(decl, "").ToUpperInvariant()
            If decl = "" Then Return Nothing
            If decl.Contains("DATE") OrElse decl.Contains("TIME") Then Return GetType(Date)
            If Regex.IsMatch(decl, "IMAGE|OLE|BLOB|BINARY") Then Return GetType(Byte())
            If Regex.IsMatch(decl, "TEXT|CHAR|MEMO") Then Return GetType(String)
            If Regex.IsMatch(decl, "BIT|YESNO|BOOL|LOGICAL") Then Return GetType(Boolean)
            If Regex.IsMatch(decl, "INT|COUNTER|LONG|SHORT|BYTE") Then Return GetType(Integer)
            If Regex.IsMatch(decl, "DOUB|CURR|SINGLE|NUM|REAL|FLOA|DEC|MONEY") Then Return GetType(Double)
            Return GetType(String)
        End Function

        Friend Function Zet(ByVal v As Object, ByVal soort As Type) As Object
            If IsDBNull(v) OrElse soort Is GetType(Object) OrElse soort Is v.GetType() Then Return v
            If TypeOf v Is String Then
                If CStr(v).Trim() = "" Then Return DBNull.Value
                If soort Is GetType(Date) Then
                    Dim d As Date
                    If Date.TryParseExact(CStr(v).Trim(), Formaten, CultureInfo.InvariantCulture, DateTimeStyles.None, d) OrElse Date.TryParse(CStr(v), d) Then Return d
                    Return DBNull.Value
                End If
            End If
            Try
                Return Convert.ChangeType(v, soort, CultureInfo.InvariantCulture)
            Catch ex As Exception
                Return DBNull.Value
            End Try
        End Function

        ' Reads (at most max) rows into t: typed columns, added when missing, and the key when t has none.
        Friend Function Lees(ByVal r As SqliteDataReader, ByVal t As DataTable, Optional ByVal sleutel As String = Nothing,
                             Optional ByVal max As Integer = Integer.MaxValue) As Integer
            Dim n As Integer = r.FieldCount
            Dim soorten(n - 1) As Type
            Dim kol(n - 1) As DataColumn
            Dim rijen As New List(Of Object())
            For i As Integer = 0 To n - 1
                soorten(i) = Soort(r.GetDataTypeName(i))
            Next
            While rijen.Count < max AndAlso r.Read()
                Dim rij(n - 1) As Object
                For i As Integer = 0 To n - 1
                    If r.IsDBNull(i) Then
                        rij(i) = DBNull.Value
                    ElseIf soorten(i) Is GetType(Date) Then
                        rij(i) = r.GetString(i)      ' GetValue fails on "31-12-2008"
                    Else
                        rij(i) = r.GetValue(i)
                    End If
                    If soorten(i) Is Nothing AndAlso Not IsDBNull(rij(i)) Then soorten(i) = If(TypeOf rij(i) Is Long, GetType(Integer), rij(i).GetType())
                Next
                rijen.Add(rij)
            End While
            For i As Integer = 0 To n - 1
                Dim naam As String = r.GetName(i)
                kol(i) = If(t.Columns.Contains(naam), t.Columns(naam), t.Columns.Add(naam, If(soorten(i), GetType(String))))
            Next
            If sleutel IsNot Nothing AndAlso t.PrimaryKey.Length = 0 AndAlso t.Rows.Count = 0 AndAlso t.Columns.Contains(sleutel) Then
                t.PrimaryKey = {t.Columns(sleutel)}
                ' New rows get -1, -2, ... until Update gives them the autonumber.
                If t.Columns(sleutel).DataType Is GetType(Integer) Then
                    t.Columns(sleutel).AutoIncrement = True
                    t.Columns(sleutel).AutoIncrementSeed = -1
                    t.Columns(sleutel).AutoIncrementStep = -1
                End If
            End If
            For Each rij As Object() In rijen
                Dim waarden(t.Columns.Count - 1) As Object
                For i As Integer = 0 To n - 1
                    waarden(kol(i).Ordinal) = Zet(rij(i), kol(i).DataType)
                Next
                t.LoadDataRow(waarden, True)
            Next
            Return rijen.Count
        End Function

        ' The one table a SELECT reads, its columns and its key (the autonumber/primary key, else "id").
        Friend Function Basis(ByVal conn As SqliteConnection, ByVal sql As String, ByRef sleutel As String,
                              Optional ByVal kolommen As List(Of String) = Nothing) As String
            Dim m As Match = Regex.Match(sql, "^\s*select\s.*?\sfrom\s+\[?(\w+)\]?(\s+(as\s+)?\w+)?\s*(where\b|order\b|;|$)",
                                         RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            sleutel = Nothing
            If Not m.Success Then Return Nothing
            Dim id As String = Nothing
            Using cmd As New SqliteCommand("PRAGMA table_info([" & m.Groups(1).Value & "])", conn), r As SqliteDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim naam As String = r.GetString(1)
                    If kolommen IsNot Nothing Then kolommen.Add(naam)
                    If Convert.ToInt32(r.GetValue(5)) = 1 Then sleutel = naam
                    If naam.Equals("id", StringComparison.OrdinalIgnoreCase) Then id = naam
                End While
            End Using
            If sleutel Is Nothing Then sleutel = id
            Return m.Groups(1).Value
        End Function

    End Module

End Namespace
