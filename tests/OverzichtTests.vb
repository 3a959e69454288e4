Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Overviews, journal, ledger accounts and log, each from its F_activa menu entry, on a 2008
''' activastaat with two groups, one disposal, one note and one WOZ object.
''' </summary>
Public Class OverzichtTests

    Private Shared Function Staat() As String
        Dim pad = NieuweLas()
        ' Pand is the only asset in Gebouwen. Bus and Auto share Vervoer, but only Auto is bought
        ' in the book year.
        Dim pand = Activum("Pand", "1-3-2008", 200000, 3, gb_gw:="1", groep:="Gebouwen")
        Dim bus = Activum("Bus", "1-1-2005", 30000, 20, groep:="Vervoer", desinvest:="1-9-2008", cum_afs:=18000)
        Activum("Auto", "1-7-2008", 25000, 20, groep:="Vervoer")
        ' The bus gets a disposal amount of 12000, which the disinvestment overview must carry.
        general.ExecuteSQL("UPDATE activa SET Bedragdesinv = 12000 WHERE id = ?", bus)
        ' Pand gets WOZ rows for two years. The overview must pick the book year's row, as shown
        ' by the 150000 asserted later.
        general.ExecuteSQL("INSERT INTO woz (Middel, jaar, woz, Waarde_grond, eigengebruik) VALUES (?, '2007', 140000, 50000, 'J')", pand)
        general.ExecuteSQL("INSERT INTO woz (Middel, jaar, woz, Waarde_grond, eigengebruik) VALUES (?, '2008', 150000, 50000, 'J')", pand)
        ' Opened once, so the tables the program adds (opmerkingen, grtbk, log) exist.
        InRegister(pad, Sub(a)
                        End Sub)
        Return pad
    End Function

    Private Shared Function Verslag(ByVal viewer As CrystalDecisions.Windows.Forms.CrystalReportViewer) As ReportDocument
        ' The viewer's ReportSource must be a ReportDocument. When no report was set, the cast
        ' yields Nothing.
        Return CType(viewer.ReportSource, ReportDocument)
    End Function

    Private Shared Function Kolom(ByVal t As DataTable, ByVal naam As String) As String
        ' Column values are joined in the table's row order.
        Return String.Join(",", t.Select().Select(Function(r) r(naam).ToString))
    End Function

    <Fact>
    Public Sub Overzichten_geven_de_rijen_van_het_boekjaar_zoals_het_register()
        Dim pad = Staat()
        ' activaid 2 is the bus, the second asset Staat creates, as the Bus/verkocht check
        ' confirms.
        general.ExecuteSQL("INSERT INTO opmerkingen (activaid, jaar, opm, soort) VALUES (2, '2008', 'verkocht', 'A')")
        Dim rapporten As New List(Of ReportDocument)
        Dim grid As New Dictionary(Of String, Double)
        InRegister(pad, Sub(a)
                            For Each r As DataGridViewRow In a.adgv.Rows
                                ' Expected totals are built from the register itself. Cell 7 is
                                ' summed per group (cell 2) for rows whose cell 5 date falls in
                                ' the book year. The summary overview must match these sums.
                                If CDate(r.Cells(5).Value).Year = 2008 Then grid(r.Cells(2).Value.ToString) = If(grid.ContainsKey(r.Cells(2).Value.ToString), grid(r.Cells(2).Value.ToString), 0) + CDbl(r.Cells(7).Value)
                            Next
                            ' One answer is queued per menu item, just before its click. All five
                            ' overviews open in the same ovz_invest form.
                            For Each item In {a.ME_investeringen, a.me_Desinvesteringen, a.ME_sam_invest, a.ME_woz, a.MEovzaantekeningen}
                                Dialogen.Beantwoord(Sub(f)
                                                        rapporten.Add(Verslag(CType(f, mitaro.ovz_invest).CrystalReportViewer1))
                                                        f.Close()
                                                    End Sub)
                                item.PerformClick()
                            Next
                        End Sub)
        ' Backslashes are turned into '/' before GetFileName, so only the report's file name is
        ' compared.
        Assert.Equal({"investeringen.rpt", "des_investeringen.rpt", "samenvatting_investeringen.rpt", "woz_overz.rpt", "opmerkingen.rpt"},
                     rapporten.Select(Function(r) IO.Path.GetFileName(Replace(r.FileName, "\", "/"))).ToArray())
        For Each r In rapporten
            ' Every report carries the NAW table with the register's name.
            Assert.Equal("Klant BV", r.Tabellen.Tables("NAW").Rows(0)("Naam"))
        Next
        Dim invest = rapporten(0).Tabellen.Tables(0)
        Assert.Equal("Pand,Auto", Kolom(invest, "Middel"))
        Assert.Equal("Bus", Kolom(rapporten(1).Tabellen.Tables(0), "Middel"))
        ' The bus's disposal amount reaches the disinvestment report unchanged.
        Assert.Equal(12000.0, rapporten(1).Tabellen.Tables(0).Rows(0)("Bedragdesinv"))
        Dim samen = rapporten(2).Tabellen.Tables(0)
        Assert.Equal("Gebouwen,Vervoer", Kolom(samen, "Groep"))
        Assert.Equal({grid("Gebouwen"), grid("Vervoer")}, samen.Select().Select(Function(r) CDbl(r("bedrag"))).ToArray())
        ' Each group counts one asset bought in the year: Pand for Gebouwen and Auto for Vervoer.
        Assert.Equal("1,1", Kolom(samen, "aantal"))
        Dim woz = rapporten(3).Tabellen.Tables(0)
        Assert.Equal("Pand", Kolom(woz, "object"))
        Assert.Equal(150000.0, woz.Rows(0)("woz"))
        Assert.Equal("Bus/verkocht", Kolom(rapporten(4).Tabellen.Tables(0), "Middel") & "/" & Kolom(rapporten(4).Tabellen.Tables(0), "opm"))
    End Sub

    ''' <summary>Runs the journal for two dates; returns the report, or Nothing when refused.</summary>
    Private Shared Function Journaal(ByVal a As mitaro.F_activa, ByVal datum1 As String, ByVal datum2 As String, Optional ByVal bericht As List(Of String) = Nothing) As ReportDocument
        ' rapport stays Nothing when a date is refused, because the viewer then has no
        ' ReportSource.
        Dim rapport As ReportDocument = Nothing
        Dialogen.Beantwoord(Sub(f)
                                Dim p = CType(f, mitaro.periodeafs)
                                p.T_datum1.Text = datum1
                                p.T_datum2.Text = datum2
                                ' The message answer is queued only when a list is passed, for the
                                ' refusal case.
                                If bericht IsNot Nothing Then Dialogen.Beantwoord(Ok(bericht))
                                p.TB_ok.PerformClick()
                                rapport = Verslag(p.CrystalReportViewer1)
                                f.Close()
                            End Sub)
        a.MEperiodiekeafs.PerformClick()
        Return rapport
    End Function

    <Fact>
    Public Sub Journaalpost_per_groep_met_rekeningen_en_dagboek()
        Dim pad = Staat()
        ' Only Vervoer gets accounts. The Gebouwen row therefore has empty account fields, which
        ' is why the joined strings start with a comma.
        general.ExecuteSQL("INSERT INTO grtbk (groep, vw, vwoms, bal, baloms) VALUES ('Vervoer', '4300', 'Afschrijving vervoer', '0300', 'Vervoermiddelen')")
        general.ExecuteSQL("UPDATE NAW SET dagboek = 'MEM'")
        Dim rapport As ReportDocument = Nothing
        ' No calculation ran before: the bus, disposed of on 1-9-2008, still stops there.
        InRegister(pad, Sub(a) rapport = Journaal(a, "30-6-2008", "31-12-2008"))
        Dim rijen = rapport.Tabellen.Tables("gegevens")
        Assert.Equal("Gebouwen,Vervoer", Kolom(rijen, "groep"))
        Assert.Equal(",4300", Kolom(rijen, "vw"))
        Assert.Equal(",Afschrijving vervoer", Kolom(rijen, "vwoms"))
        Assert.Equal(",0300", Kolom(rijen, "bal"))
        Assert.Equal(",Vervoermiddelen", Kolom(rijen, "baloms"))
        Assert.Equal("MEM", rapport.Tabellen.Tables("NAW").Rows(0)("dagboek"))
        ' Pand 6000 x 122/366 and x 306/366; bus 6000 x 182/366 and x 245/366, auto 5000 x 184/366.
        Assert.Equal("2000|5016,39|3016,39|2983,61|6530,05|3546,44", String.Join("|", From r In rijen.Rows.Cast(Of DataRow)() From k In {"periode1", "periode2", "saldo"} Select Format(CDbl(r(k)), "0.##")))
        For Each r As DataRow In rijen.Rows
            ' The precision argument 2 compares after rounding to two decimals.
            Assert.Equal(CDbl(r("periode2c")) - CDbl(r("periode1c")), CDbl(r("saldoc")), 2)
        Next
    End Sub

    <Fact>
    Public Sub Journaalpost_weigert_een_datum_buiten_het_boekjaar()
        Dim pad = Staat()
        Dim bericht As New List(Of String)
        Dim rapport As ReportDocument = Nothing
        ' The first date is one day before the book year starts, so the journal refuses it and
        ' shows no report.
        InRegister(pad, Sub(a) rapport = Journaal(a, "31-12-2007", "31-12-2008", bericht))
        Assert.Null(rapport)
        Assert.Equal({"De datum 31-12-2007 ligt niet in boekjaar 2008"}, bericht.ToArray())
    End Sub

    <Fact>
    Public Sub Grootboek_bewaart_rekeningen_per_groep_en_dagboek()
        Dim pad = Staat()
        Dim groepen As String = ""
        InRegister(pad, Sub(a)
                            Dialogen.Beantwoord(Sub(f)
                                                    Dim g = CType(f, mitaro.grootboek)
                                                    For Each r As DataGridViewRow In g.dgv_grtbk.Rows
                                                        ' Each group appears once in the ledger grid, even
                                                        ' though Vervoer holds two assets.
                                                        groepen &= r.Cells(0).Value.ToString & ","
                                                    Next
                                                    ' Row 1 is Vervoer, as the group order above shows.
                                                    g.dgv_grtbk.Rows(1).Cells(1).Value = "4300"
                                                    g.dgv_grtbk.Rows(1).Cells(2).Value = "Afschrijving vervoer"
                                                    g.dgv_grtbk.Rows(1).Cells(3).Value = "0300"
                                                    g.dgv_grtbk.Rows(1).Cells(4).Value = "Vervoermiddelen"
                                                    g.T_dagboek.Text = "MEM"
                                                    g.TB_ok.PerformClick()
                                                End Sub)
                            a.MEjournaal.PerformClick()
                        End Sub)
        Assert.Equal("Gebouwen,Vervoer,", groepen)
        Dim grtbk = general.CreateDataTable("SELECT groep, vw, vwoms, bal, baloms FROM grtbk ORDER BY groep")
        ' DBNull values join as empty strings. Gebouwen is therefore saved with four empty account
        ' fields.
        Assert.Equal("Gebouwen||||/Vervoer|4300|Afschrijving vervoer|0300|Vervoermiddelen",
                     String.Join("/", grtbk.Select().Select(Function(r) String.Join("|", r.ItemArray))))
        Assert.Equal("MEM", general.lees_nawveld(pad, "dagboek"))
    End Sub

    <Fact>
    Public Sub Logboek_toont_de_wijzigingen_nieuwste_eerst()
        Dim pad = Staat()
        Dim rijen As New List(Of String)
        InRegister(pad, Sub(a)
                            ' The rows are inserted while the register is open, before the log
                            ' form reads them.
                            general.ExecuteSQL("INSERT INTO log (activaid, activaoms, boekjaar, gebruiker, datum, veld, oud, nieuw) VALUES (1, 'Pand', '2008', 'piet', '14-12-2026 10:00:00', 'Aanschaf', '190000', '200000')")
                            general.ExecuteSQL("INSERT INTO log (activaid, activaoms, boekjaar, gebruiker, datum, veld, oud, nieuw) VALUES (3, 'Auto', '2008', 'piet', '15-12-2026 09:00:00', 'Middel', 'Wagen', 'Auto')")
                            Dialogen.Beantwoord(Sub(f)
                                                    For Each r As DataGridViewRow In CType(f, mitaro.log).dgv_log.Rows
                                                        rijen.Add(String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value.ToString)))
                                                    Next
                                                    f.Close()
                                                End Sub)
                            a.ME_log.PerformClick()
                        End Sub)
        ' Newest first by datum. The grid shows activaid, activaoms, veld, oud, nieuw, gebruiker,
        ' datum, and leaves boekjaar out.
        Assert.Equal({"3|Auto|Middel|Wagen|Auto|piet|15-12-2026 09:00:00", "1|Pand|Aanschaf|190000|200000|piet|14-12-2026 10:00:00"}, rijen.ToArray())
    End Sub
End Class
