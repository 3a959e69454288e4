''' <summary>
''' De afschrijvingsregels op de rijen van F_activa.adgv: 6 ingebruik, 7 aanschaf, 8/9 percentage,
''' 10 HIR, 11/12 restwaarde, 13 desinvestering, 15 status (filterinit), 16/17 cumulatief t/m vorig
''' jaar, 22 nieuw percentage en 23 boekwaarde 31-12-2006 (vanaf 2007), 29 ingebruik commercieel.
''' Fiscaal is de basis aanschaf - HIR, commercieel de aanschaf; bij grondslag "aw-rw" gaat de
''' restwaarde eraf. De boekwaarde komt nooit onder de restwaarde.
''' </summary>
Partial Module general
    Private Function rij(ByVal i As Object) As DataGridViewCellCollection
        Return F_activa.adgv.Rows(i).Cells
    End Function

    ''' <summary>True voor een geldige datum in het huidige boekjaar.</summary>
    Public Function ctrldatum(ByVal datum As String) As Boolean
        Return IsDate(datum) AndAlso CDate(datum).Year = Val(F_activa.T_jaar.Text)
    End Function

    ''' <summary>Dagen in gebruik (fiscaal) van de ingebruikdatum t/m datum, of t/m een eerdere desinvestering.</summary>
    Public Function bereken_dagen(ByVal x As Object, ByVal i As Object, ByVal datum As Date) As Object
        If IsDate(rij(i)(13).Value) AndAlso CDate(rij(i)(13).Value) < datum Then datum = CDate(rij(i)(13).Value)
        Return Math.Max(0, datum.Subtract(rij(i)(6).Value).Days + 1)
    End Function

    ''' <summary>Fiscale boekwaarde na dagen in gebruik, bv. 10000 - 1000 HIR - 3000 = 6000.</summary>
    Public Function boekwaarde(ByVal dagen As Object, ByVal i As Object) As Object
        Dim ah As Double = rij(i)(7).Value - rij(i)(10).Value
        Return ah - afs(i, ah - rw(i, 11), rij(i)(8).Value, jaren(rij(i)(6).Value, tot(i, dagen)), ah - rij(i)(11).Value)
    End Function

    Public Function boekwaarde_c(ByVal dagen As Object, ByVal i As Object) As Object
        Dim a As Double = rij(i)(7).Value
        Return a - afs(i, a - rw(i, 12), rij(i)(9).Value, jaren(in_gebruik(i, 29), tot(i, dagen)), a - rij(i)(12).Value)
    End Function

    ''' <summary>Dagen in gebruik in het jaar van datum t/m datum; status 2 tot de desinvestering, 3 niets.</summary>
    Public Function Bereken_dagen_jaar(ByVal x As Object, ByVal i As Object, ByVal datum As Date) As Object
        Return dagen_jaar(i, datum, 6)
    End Function

    Public Function Bereken_dagen_jaar_c(ByVal x As Object, ByVal i As Object, ByVal datum As Date) As Object
        Return dagen_jaar(i, datum, 29)
    End Function

    ''' <summary>Fiscale afschrijving van het jaar; vanaf 2007 met nieuw % (22) op de boekwaarde 31-12-2006 (23).</summary>
    Public Function afs_per_jaar(ByVal dagen As Object, ByVal i As Object) As Object
        Dim ah As Double = rij(i)(7).Value - rij(i)(10).Value
        Dim basis As Double = ah - rw(i, 11), perc As Double = rij(i)(8).Value
        If afs_datum.Year >= 2007 AndAlso rij(i)(22).Value > 0 Then basis = rij(i)(23).Value - rw(i, 11) : perc = rij(i)(22).Value
        Return afs(i, basis, perc, dagen / jaardagen(afs_datum.Year), ah - rij(i)(16).Value - rij(i)(11).Value)
    End Function

    Public Function afs_per_jaar_c(ByVal dagen As Object, ByVal i As Object) As Object
        Dim a As Double = rij(i)(7).Value
        Return afs(i, a - rw(i, 12), rij(i)(9).Value, dagen / jaardagen(afs_datum.Year), a - rij(i)(17).Value - rij(i)(12).Value)
    End Function

    ''' <summary>basis x perc x jaren, niet meer dan de ruimte tot de restwaarde; het teken volgt de aanschaf.</summary>
    Private Function afs(ByVal i As Object, ByVal basis As Double, ByVal perc As Double, ByVal jaren As Double, ByVal ruimte As Double) As Double
        Dim teken As Integer = If(rij(i)(7).Value < 0, -1, 1)
        Return Math.Round(teken * Math.Max(0, Math.Min(teken * basis * perc / 100 * jaren, teken * ruimte)), 2)
    End Function

    Private Function rw(ByVal i As Object, ByVal kolom As Integer) As Double
        Return If(grondslag = "aw-rw", rij(i)(kolom).Value, 0)
    End Function

    Private Function tot(ByVal i As Object, ByVal dagen As Object) As Date
        Return CDate(rij(i)(6).Value).AddDays(dagen - 1)
    End Function

    ''' <summary>De ingebruikdatum van kolom 6 of 29; zonder commerciële datum geldt de fiscale, zoals F_activa_Load die vult.</summary>
    Private Function in_gebruik(ByVal i As Object, ByVal kolom As Integer) As Date
        Return If(IsDBNull(rij(i)(kolom).Value), rij(i)(6).Value, rij(i)(kolom).Value)
    End Function

    Private Function jaardagen(ByVal jaar As Integer) As Integer
        Return DateSerial(jaar, 12, 31).DayOfYear
    End Function

    ''' <summary>Jaren van van t/m tot, per kalenderjaar naar rato van de dagen (1-7 t/m 31-12-2008 = 184/366).</summary>
    Private Function jaren(ByVal van As Date, ByVal tot As Date) As Double
        Dim j As Double = 0
        For y As Integer = van.Year To tot.Year
            Dim b As Date = If(y = van.Year, van, DateSerial(y, 1, 1)), e As Date = If(y = tot.Year, tot, DateSerial(y, 12, 31))
            j += Math.Max(0, e.Subtract(b).Days + 1) / jaardagen(y)
        Next
        Return j
    End Function

    ''' <summary>De rijen van sql (met Dd_desinvest) die vóór het boekjaar gedesinvesteerd zijn (voor) of niet.</summary>
    Friend Function activa_lijst(ByVal sql As String, ByVal voor As Boolean) As DataTable
        Dim t As DataTable = CreateDataTable(sql)
        For Each r As DataRow In t.Select()
            If (r("Dd_desinvest").ToString <> "" AndAlso Val(Right(r("Dd_desinvest").ToString, 4)) < Val(F_activa.T_jaar.Text)) <> voor Then r.Delete()
        Next
        t.AcceptChanges()
        Return t
    End Function

    Private Function dagen_jaar(ByVal i As Object, ByVal datum As Date, ByVal kolom As Integer) As Integer
        If rij(i)(15).Value.ToString = "3" Then Return 0
        If rij(i)(15).Value.ToString = "2" AndAlso CDate(rij(i)(13).Value) < datum Then datum = CDate(rij(i)(13).Value)
        Dim van As Date = in_gebruik(i, kolom)
        If van.Year < datum.Year Then van = DateSerial(datum.Year, 1, 1)
        Return Math.Max(0, datum.Subtract(van).Days + 1)
    End Function
End Module
