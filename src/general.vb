''' <summary>
''' Globals and the data functions every form uses. All database work goes through cnnString, the
''' connection string of the activastaat that open_av opened.
''' </summary>
Partial Module general
    Public activapath As String = ""
    Public cnnString As String = ""
    Public licentie As Boolean = False
    Public lic_naam As String = ""
    Public lic_einddatum As Date
    Public templas As String = ""
    Public ontwikkeling As Boolean = False
    Public grondslag As String = ""
    Public afs_datum As Date
    Public afs_datum_vj As Date
    Public wie_kiest As String = ""
    Public form_grid As Boolean = False

    ''' <summary>
    ''' Runs one statement; the values after sql fill its ? parameters in order.
    ''' </summary>
    Public Sub ExecuteSQL(ByVal sql As String, ByVal ParamArray waarden() As Object)
        uitvoeren(cnnString, sql, waarden)
    End Sub

    ''' <summary>
    ''' The first value of the first row as text, "" when there is none.
    ''' </summary>
    Public Function ExecuteSQLReturn(ByVal sql As String) As String
        Using conn As New OleDb.OleDbConnection(cnnString)
            conn.Open()
            Using cmd As New OleDb.OleDbCommand(sql, conn)
                Dim waarde As Object = cmd.ExecuteScalar()
                If waarde Is Nothing OrElse IsDBNull(waarde) Then Return ""
                Return waarde.ToString
            End Using
        End Using
    End Function

    ''' <summary>
    ''' The rows of sql; the values after sql fill its ? parameters in order.
    ''' </summary>
    Public Function CreateDataTable(ByVal sql As String, ByVal ParamArray waarden() As Object) As DataTable
        Return lezen(cnnString, sql, waarden)
    End Function

    Private Function verbinding(ByVal pad As String) As String
        Return "Provider=Microsoft.Jet.OleDb.4.0;data source=" & pad
    End Function

    Private Function opdracht(ByVal sql As String, ByVal conn As OleDb.OleDbConnection, ByVal waarden() As Object) As OleDb.OleDbCommand
        Dim cmd As New OleDb.OleDbCommand(sql, conn)
        For i As Integer = 0 To waarden.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, waarden(i))
        Next
        Return cmd
    End Function

    Private Sub uitvoeren(ByVal cs As String, ByVal sql As String, ByVal waarden() As Object)
        Using conn As New OleDb.OleDbConnection(cs)
            conn.Open()
            Using cmd As OleDb.OleDbCommand = opdracht(sql, conn, waarden)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Function lezen(ByVal cs As String, ByVal sql As String, ByVal waarden() As Object) As DataTable
        Dim tabel As New DataTable
        Using conn As New OleDb.OleDbConnection(cs)
            conn.Open()
            Using adapter As New OleDb.OleDbDataAdapter(opdracht(sql, conn, waarden))
                adapter.Fill(tabel)
            End Using
        End Using
        Return tabel
    End Function

    Public Function existTable(ByVal naam As String) As Boolean
        Try
            CreateDataTable("SELECT * FROM [" & naam & "] WHERE 1 = 0")
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when the field is there; otherwise it is added as a text field and False is returned,
    ''' so the caller can fill it.
    ''' </summary>
    Public Function DoesFieldExist(ByVal tabel As String, ByVal veld As String, ByVal pad As String) As Boolean
        Return veldAanwezig(tabel, veld, pad, "TEXT(50)")
    End Function

    Public Function DateFieldExist(ByVal tabel As String, ByVal veld As String, ByVal pad As String) As Boolean
        Return veldAanwezig(tabel, veld, pad, "DATETIME")
    End Function

    Private Function veldAanwezig(ByVal tabel As String, ByVal veld As String, ByVal pad As String, ByVal soort As String) As Boolean
        If lezen(verbinding(pad), "SELECT * FROM [" & tabel & "] WHERE 1 = 0", {}).Columns.Contains(veld) Then Return True
        uitvoeren(verbinding(pad), "ALTER TABLE [" & tabel & "] ADD COLUMN [" & veld & "] " & soort, {})
        Return False
    End Function

    Public Function lees_nawveld(ByVal pad As String, ByVal veld As String) As String
        Dim naw As DataTable = lezen(verbinding(pad), "SELECT * FROM NAW", {})
        If naw.Rows.Count = 0 OrElse Not naw.Columns.Contains(veld) Then Return ""
        Return naw.Rows(0)(veld).ToString
    End Function

    Public Function DBText(ByVal tekst As String) As String
        Return "'" & Replace(tekst, "'", "''") & "'"
    End Function

    Public Function DBNum(ByVal getal As String) As String
        If Not IsNumeric(getal) Then Return "0"
        Return CDbl(getal).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Makes a new activastaat at pad: the tables NAW (with the client's one row), activa, Woz and
    ''' activa_groep. open_av adds the other tables and fields when the file is opened.
    ''' </summary>
    Public Sub maak_activastaat(ByVal pad As String, ByVal nummer As String, ByVal naam As String, ByVal adres As String, ByVal postcode As String, ByVal woonplaats As String, ByVal jaar As String)
        cnnString = verbinding(pad)
        ExecuteSQL("CREATE TABLE NAW ([Id] COUNTER PRIMARY KEY, [Nummer] integer, [vlgnr] integer, [Naam] TEXT(50), [Adres] TEXT(50), [Postcode] TEXT(10), [Woonplaats] TEXT(50), [jaar] TEXT(4), [afsdatum] TEXT(10), [vj_jaar] TEXT(4), [commercieel] TEXT(1))")
        ExecuteSQL("CREATE TABLE activa ([id] COUNTER PRIMARY KEY, [gb_gw] TEXT(1), [Groep] TEXT(100), [Middel] TEXT(50), [gebouw] integer, [Investering] DATETIME, [Ingebruik] DATETIME, [Aanschaf] DOUBLE, [Afschperc] DOUBLE, [afs_p_c] DOUBLE, [Herinvres] DOUBLE, [Restwrd] DOUBLE, [rw_c] DOUBLE, [Dd_desinvest] TEXT(10), [Bedragdesinv] DOUBLE, [filter] TEXT(1), [cum_afs] DOUBLE, [cum_afs_c] DOUBLE, [afs] DOUBLE, [afs_c] DOUBLE, [afs_bak] DOUBLE, [afs_bak_c] DOUBLE, [afsperc_nw] DOUBLE, [bw31122006] DOUBLE, [woz_cor] DOUBLE, [fc] TEXT(1), [wozwaarde] DOUBLE, [ondergrond] TEXT(1), [belegging] TEXT(1))")
        ExecuteSQL("CREATE TABLE Woz ([id] COUNTER PRIMARY KEY, [Middel] integer, [jaar] TEXT(4), [woz] DOUBLE, [Waarde_grond] DOUBLE, [eigengebruik] TEXT(1))")
        ExecuteSQL("CREATE TABLE activa_groep ([id] COUNTER PRIMARY KEY, [groep] TEXT(100))")
        ExecuteSQL("INSERT INTO NAW (Nummer, vlgnr, Naam, Adres, Postcode, Woonplaats, jaar, afsdatum, vj_jaar, commercieel) VALUES (?, 0, ?, ?, ?, ?, ?, ?, '0', 'f')", Val(nummer), naam, adres, postcode, woonplaats, jaar, "31-12-" & jaar)
    End Sub

    ''' <summary>
    ''' Empty amounts become 0 and empty texts "", so the register's sums and comparisons work on
    ''' every row.
    ''' </summary>
    Public Sub initactiva()
        For Each veld As String In New String() {"gebouw", "Aanschaf", "Afschperc", "afs_p_c", "Herinvres", "Restwrd", "rw_c", "Bedragdesinv", "cum_afs", "cum_afs_c", "afs", "afs_c", "afs_bak", "afs_bak_c", "afsperc_nw", "bw31122006", "woz_cor", "wozwaarde"}
            ExecuteSQL("UPDATE activa SET [" & veld & "] = 0 WHERE [" & veld & "] IS NULL")
        Next
        For Each veld As String In New String() {"gb_gw", "Groep", "Middel", "Dd_desinvest", "filter", "belegging"}
            ExecuteSQL("UPDATE activa SET [" & veld & "] = '' WHERE [" & veld & "] IS NULL")
        Next
        ExecuteSQL("UPDATE activa SET fc = 'f' WHERE fc IS NULL OR fc = ''")
        ExecuteSQL("UPDATE activa SET ondergrond = '0' WHERE ondergrond IS NULL OR ondergrond = ''")
    End Sub

    ''' <summary>
    ''' Reads the licence file that F_licentie stored and asks the licence service whether it is
    ''' valid. Name and end date are shown whatever the answer.
    ''' </summary>
    Public Function registreer() As Boolean
        Dim bestand As String = licentiebestand()
        If Not My.Computer.FileSystem.FileExists(bestand) Then Return False
        Dim regels() As String = IO.File.ReadAllLines(bestand)
        If regels.Length < 3 OrElse Not IsDate(regels(1)) Then Return False
        lic_naam = regels(0)
        lic_einddatum = CDate(regels(1))
        Return New Licentie.LicentieServer().Controleer(lic_naam, lic_einddatum, regels(2))
    End Function

    Public Function licentiebestand() As String
        Return My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\licentie.lic"
    End Function
End Module
