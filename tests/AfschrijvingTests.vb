Imports mitaro
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Afschrijvingen en boekjaren door de knoppen en menu's van F_activa. De verwachte bedragen zijn
''' met de hand uit de regels berekend (basis x % x dagen in gebruik / dagen in het jaar).
''' </summary>
Public Class AfschrijvingTests

    ''' <summary>
    ''' Resets the shared Dialogen state first, so actions or unexpected-form records left by an
    ''' earlier test cannot answer or fail this one. The year defaults to 2008; only the 2006
    ''' correction test passes 2007.
    ''' </summary>
    Private Shared Function Las(Optional ByVal jaar As String = "2008") As String
        Dialogen.Reset()
        Return NieuweLas(jaar)
    End Function

    ''' <summary>
    ''' Reads one activa column for every row into a map keyed by the Middel text. A later row with
    ''' the same name overwrites an earlier one. Values are rounded to two decimals so computed
    ''' doubles compare exactly with literals such as 904.92.
    ''' </summary>
    Private Shared Function Waarden(ByVal veld As String) As Dictionary(Of String, Double)
        Dim d As New Dictionary(Of String, Double)
        For Each r As DataRow In general.CreateDataTable("SELECT Middel, " & veld & " FROM activa").Rows
            d(r(0).ToString) = Math.Round(CDbl(r(1)), 2)
        Next
        Return d
    End Function

    ''' <summary>
    ''' The report form is assumed to be F_las_afs and its viewer source a ReportDocument; the tests
    ''' read the NAW and activa tables from the returned dataset.
    ''' </summary>
    Private Shared Function Rapport(ByVal f As Form) As DataSet
        Return CType(CType(f, F_las_afs).CrystalReportViewer1.ReportSource, ReportDocument).Tabellen
    End Function

    ''' <summary>
    ''' Runs a non-public instance handler of F_activa by reflection, so key presses and
    ''' double-clicks can be simulated without real input. An unknown name makes GetMethod return
    ''' Nothing, so Invoke fails. An exception inside the handler arrives wrapped in a
    ''' TargetInvocationException.
    ''' </summary>
    Private Shared Sub Roep(ByVal a As F_activa, ByVal naam As String, ByVal ParamArray args() As Object)
        GetType(F_activa).GetMethod(naam, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(a, args)
    End Sub

    <Fact>
    Public Sub Bereken_afschrijvingen_geeft_de_bedragen_van_het_jaar_en_de_lijst()
        Dim pad = Las()
        Activum("Machine", "1-7-2008", 10000, 20, 1000)
        Activum("Auto", "1-1-2005", 30000, 20, cum_afs:=18000)
        Activum("Printer", "1-1-2006", 5000, 20, desinvest:="30-6-2008", cum_afs:=2000)
        Dim pand = Activum("Pand", "1-1-2000", 200000, 3, gb_gw:="1", groep:="Gebouwen", cum_afs:=48000)
        ' Gives the building a WOZ value of 300000 for 2008, marked as own use. Without it, the
        ' calculation would stop at the WOZ check shown in the later test.
        general.ExecuteSQL("INSERT INTO woz (Middel, jaar, woz, Waarde_grond, eigengebruik) VALUES (?, '2008', 300000, 0, 'J')", pand)
        Dim naam As String = "", rijen As Integer, toets As String = ""
        ' The two actions are queued in the order the forms open: first the book-value check, then
        ' the report. Each is run from Application.Idle inside that form's modal loop, while
        ' PerformClick is still running.
        InRegister(pad, Sub(a)
            Dialogen.Beantwoord(Sub(t)
                ' Joins the cells of the first row of the check list with "/". The expected string
                ' shows Dutch number formatting with dot thousands and comma decimals.
                toets = String.Join("/", CType(t, F_toets_bdmwaarde).LV.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
                t.DialogResult = DialogResult.OK
            End Sub, Sub(l)
                naam = Rapport(l).Tables("NAW").Rows(0)("Naam").ToString
                rijen = Rapport(l).Tables("activa").Rows.Count
                l.DialogResult = DialogResult.OK
            End Sub)
            a.bt_ber_afs.PerformClick()
        End Sub)
        Assert.Equal("GEEN licentie", naam)
        ' All four assets appear, including the printer disposed of in this year.
        Assert.Equal(4, rijen)
        ' Machine basis 10000 - 1000 = 9000 at 20 % gives 1800 a year. 1-7 to 31-12 is
        ' 31+31+30+31+30+31 = 184 days, so 1800 x 184 / 366 = 904.92. Printer: 1000 a year x 182
        ' days (31+29+31+30+31+30) / 366 = 497.27.
        Dim afs = Waarden("afs"), afs_c = Waarden("afs_c")
        ' 9000 x 20 % x 184 / 366; 6000 een heel jaar; 1000 x 182 / 366 tot 30-6. Pand: boekwaarde
        ' 152000 - 6000 zou onder 50 % van 300000 komen: fiscaal 2000 (correctie 4000), commercieel 6000.
        Assert.Equal({904.92, 904.92, 6000, 497.27, 497.27, 2000, 6000, 4000},
                     {afs("Machine"), afs_c("Machine"), afs("Auto"), afs("Printer"), afs_c("Printer"), afs("Pand"), afs_c("Pand"), Waarden("woz_cor")("Pand")})
        Assert.Equal("Pand/300.000,00/150.000,00/150.000,00/4.000,00", toets)
        Assert.Equal("Klant BV", general.lees_nawveld(pad, "Naam"))
    End Sub

    <Fact>
    Public Sub Nieuw_boekjaar_en_vorig_boekjaar()
        Dim pad = Las()
        Activum("Machine", "1-7-2008", 10000, 20, 1000)
        Activum("Auto", "1-1-2005", 30000, 20, cum_afs:=18000)
        Dim jaren As New List(Of String), lijsten As New List(Of Integer)
        ' One handler is queued twice, once for the report of the calculation and once for the
        ' report of the new year. Each time it counts the rows with a positive afs, which is 2
        ' (Machine and Auto).
        Dim lijst As Action(Of Form) = Sub(l)
            lijsten.Add(Rapport(l).Tables("activa").Select("afs > 0").Length)
            l.DialogResult = DialogResult.OK
        End Sub
        InRegister(pad, Sub(a)
            Dialogen.Beantwoord(Ok(), lijst, Ok(), lijst)
            a.bt_ber_afs.PerformClick()
            a.ME_OpenNieuwBoekjaar.PerformClick()
            ' T_jaar, T_afsdatum and whether going back a year is allowed are captured after the
            ' switch. The second InRegister below captures them again after going back.
            jaren.Add(a.T_jaar.Text & " " & a.T_afsdatum.Text & " " & a.ME_VorigBoekjaar.Enabled)
        End Sub)
        Assert.Equal({2, 2}, lijsten.ToArray())
        ' After the new year is opened, a file with the old year appended to the register path
        ' exists.
        Assert.True(IO.File.Exists(pad & "2008"))
        ' The year's depreciation has moved into the cumulatives: Machine 0 + 904.92 and Auto
        ' 18000 + 6000 = 24000. afs is back to 0, and afs_bak keeps the amount that was added.
        Assert.Equal({904.92, 904.92, 24000, 24000, 0}, {Waarden("cum_afs")("Machine"), Waarden("afs_bak")("Machine"), Waarden("cum_afs")("Auto"), Waarden("cum_afs_c")("Auto"), Waarden("afs")("Auto")})
        InRegister(pad, Sub(a)
            a.ME_VorigBoekjaar.PerformClick()
            jaren.Add(a.T_jaar.Text & " " & a.T_afsdatum.Text & " " & a.ME_VorigBoekjaar.Enabled)
        End Sub)
        Assert.Equal({"2009 31-12-2009 True", "2008 31-12-2008 False"}, jaren.ToArray())
        ' Going back restores the cumulatives as they were before this year's calculation, not
        ' only the year fields.
        Assert.Equal({0, 18000, 18000}, {Waarden("cum_afs")("Machine"), Waarden("cum_afs")("Auto"), Waarden("cum_afs_c")("Auto")})
    End Sub

    <Fact>
    Public Sub Datum_buiten_boekjaar_geweigerd_en_F_toetsen()
        Dim pad = Las()
        Activum("Machine", "1-7-2008", 10000, 20, 1000)
        Activum("Auto", "1-1-2005", 30000, 20, cum_afs:=18000)
        Dim bericht As New List(Of String), datums As New List(Of String), afs As New List(Of Double)
        InRegister(pad, Sub(a)
            ' A date in 2007 lies outside boekjaar 2008. The calculation is refused with the
            ' message caught by Ok(bericht), and the date is set back to 31-12-2008.
            a.T_afsdatum.Text = "31-12-2007"
            Dialogen.Beantwoord(Ok(bericht))
            a.bt_ber_afs.PerformClick()
            datums.Add(a.T_afsdatum.Text)
            ' F6: t/m 30-6-2008; de machine is dan nog niet in gebruik. Dubbelklik op de datum: t/m 31-12.
            Dialogen.Beantwoord(Ok(), Ok())
            Roep(a, "adgv_KeyDown", a.adgv, New KeyEventArgs(Keys.F6))
            datums.Add(a.T_afsdatum.Text)
            afs.Add(Waarden("afs")("Auto")) : afs.Add(Waarden("afs")("Machine"))
            Dialogen.Beantwoord(Ok(), Ok())
            ' Double-clicking the date field sets it back to the end of the year. The
            ' recalculation then gives Auto its full 6000 and Machine 1800 x 184 / 366 = 904.92.
            Roep(a, "T_afsdatum_DoubleClick", a.T_afsdatum, EventArgs.Empty)
            datums.Add(a.T_afsdatum.Text)
            afs.Add(Waarden("afs")("Auto")) : afs.Add(Waarden("afs")("Machine"))
        End Sub)
        Assert.Equal({"Geldige datum voor huidig boekjaar invoeren"}, bericht.ToArray())
        Assert.Equal({"31-12-2008", "30-6-2008", "31-12-2008"}, datums.ToArray())
        ' 6000 x 182 / 366.
        Assert.Equal({2983.61, 0, 6000, 904.92}, afs.ToArray())
    End Sub

    <Fact>
    Public Sub Niet_gekoppeld_en_geen_WOZ_houden_de_berekening_tegen()
        Dim pad = Las()
        Dim pand = Activum("Pand", "1-1-2007", 100000, 2, gb_gw:="1", groep:="Gebouwen", cum_afs:=2000)
        Dim inrichting = Activum("Inrichting", "1-1-2008", 10000, 10, gb_gw:="2", groep:="Gebouwen")
        Dim lijsten As New List(Of Integer)
        InRegister(pad, Sub(a)
            Dialogen.Beantwoord(Sub(f)
                Dim k = CType(f, F_ctrl_toeb)
                lijsten.Add(k.LB_activa.Items.Count)
                k.LB_activa.SelectedIndex = 0
                k.CB_object.SelectedIndex = 0
                k.TS_koppel.PerformClick()
                lijsten.Add(k.LB_activa.Items.Count)
                k.TS_sluiten.PerformClick()
            End Sub)
            ' This first click only opens the link form. With no action queued after it, no
            ' calculation dialog is answered.
            a.bt_ber_afs.PerformClick()
            ' The WOZ form lists the one object without a value. The first save, with no value
            ' entered, leaves it listed. After 107500 is entered and TS_eigen is clicked
            ' (eigengebruik becomes N), the save empties the list.
            Dialogen.Beantwoord(Sub(f)
                Dim w = CType(f, ctrl_woz)
                lijsten.Add(w.LB_object.Items.Count)
                w.TS_opslaan.PerformClick()
                w.T_woz.Text = "107500"
                w.TS_eigen.PerformClick()
                w.TS_opslaan.PerformClick()
                lijsten.Add(w.LB_object.Items.Count)
                w.TS_sluiten.PerformClick()
            End Sub)
            a.bt_ber_afs.PerformClick()
            lijsten.Add(Waarden("afs").Values.Where(Function(v) v <> 0).Count())
            Dialogen.Beantwoord(Ok(), Ok())
            a.bt_ber_afs.PerformClick()
        End Sub)
        Assert.Equal({1, 0, 1, 0, 0}, lijsten.ToArray())
        ' Linking stores the building's id in the gebouw column of the inrichting row.
        Assert.Equal(pand.ToString, general.ExecuteSQLReturn("SELECT gebouw FROM activa WHERE id = " & inrichting))
        Assert.Equal("N", general.ExecuteSQLReturn("SELECT eigengebruik FROM woz WHERE woz = 107500 AND jaar = '2008'"))
        ' Belegging: 100 % van 107500. Boekwaarde 98000 + 10000 - 3000 = 105000, dus 2500 minder
        ' afschrijven, eerst op het pand (2000), de rest op de inrichting (1000 - 500).
        Assert.Equal({0, 500, 2000, 2000, 500, 107500}, {Waarden("afs")("Pand"), Waarden("afs")("Inrichting"), Waarden("afs_c")("Pand"),
                     Waarden("woz_cor")("Pand"), Waarden("woz_cor")("Inrichting"), Waarden("wozwaarde")("Inrichting")})
        ' The inrichting row is marked belegging J after the non-own-use WOZ calculation.
        Assert.Equal("J", general.ExecuteSQLReturn("SELECT belegging FROM activa WHERE id = " & inrichting))
    End Sub

    <Fact>
    Public Sub De_overzichten_tonen_niet_gekoppelde_activa_en_objecten_zonder_WOZ()
        Dim pad = Las()
        Activum("Pand", "1-1-2007", 100000, 2, gb_gw:="1")
        Activum("Inrichting", "1-1-2008", 10000, 10, gb_gw:="2")
        ' A building disposed of in 2007 appears in neither overview, so each list counts one
        ' entry.
        Activum("Oud pand", "1-1-2001", 50000, 2, gb_gw:="1", desinvest:="1-2-2007")
        Dim lijst As New List(Of String)
        InRegister(pad, Sub(a)
            Dialogen.Beantwoord(Sub(f)
                Dim k = CType(f, F_ctrl_toeb)
                lijst.Add(k.LB_activa.GetItemText(k.LB_activa.Items(0)) & "/" & k.CB_object.Items.Count)
                f.DialogResult = DialogResult.OK
            End Sub, Sub(f)
                Dim w = CType(f, ctrl_woz)
                lijst.Add(w.LB_object.GetItemText(w.LB_object.Items(0)) & "/" & w.LB_object.Items.Count)
                f.DialogResult = DialogResult.OK
            End Sub)
            ' Both menu items open the same forms the calculation uses, here only to read their
            ' contents and close them with OK.
            a.MEnietgekoppeld.PerformClick()
            a.MEOntbrWOZG.PerformClick()
        End Sub)
        Assert.Equal({"Inrichting/1", "Pand/1"}, lijst.ToArray())
    End Sub

    <Fact>
    Public Sub Eerste_boekjaar_zet_jaar_en_afschrijvingsdatum_van_een_lege_activastaat()
        Dim pad = Las()
        Dim jaar As String = ""
        InRegister(pad, Sub(a)
            Dialogen.Beantwoord(Sub(f)
                ' Sets 2005 in the spin box and confirms. The form then sets T_jaar, T_afsdatum
                ' and the naw columns jaar, boekjaar1 and afsdatum.
                CType(f, F_stand_bkjr).NumericUpDown1.Value = 2005
                CType(f, F_stand_bkjr).TS_ok.PerformClick()
            End Sub)
            a.ME_StandaardBoekjaar.PerformClick()
            jaar = a.T_jaar.Text & " " & a.T_afsdatum.Text
        End Sub)
        Assert.Equal("2005 31-12-2005", jaar)
        ' The three naw columns are joined into one string with the SQL || operator so they can be
        ' checked in a single query.
        Assert.Equal("2005|2005|31-12-2005", general.ExecuteSQLReturn("SELECT jaar || '|' || boekjaar1 || '|' || afsdatum FROM naw"))
    End Sub

    <Fact>
    Public Sub Cumulatieve_afschrijvingen_herberekenen_tot_het_gekozen_jaar()
        Dim pad = Las()
        Activum("Machine", "1-7-2006", 10000, 20, 1000)
        Activum("Auto", "1-1-2005", 30000, 20)
        Activum("Weg", "1-1-2005", 5000, 20, desinvest:="30-6-2007")
        Dim jaren As New List(Of String)
        InRegister(pad, Sub(a)
            ' Cancelling the dialog leaves the year at 2008 and Machine's cumulative at 0, as the
            ' first captured string shows.
            Dialogen.Beantwoord(Annuleer())
            a.ME_CummulatieveAfschrijvingen.PerformClick()
            jaren.Add(a.T_jaar.Text & " " & Waarden("cum_afs")("Machine"))
            Dialogen.Beantwoord(Sub(f)
                Dim c = CType(f, F_cum_afs)
                ' The choice field starts at the previous year, 2007. The two-digit "07" is
                ' refused and the form stays visible. "2007" is accepted, and T_jaar stays 2008.
                jaren.Add(c.TxtKeuze.Text)
                c.TxtKeuze.Text = "07"
                c.TS_ok.PerformClick()
                jaren.Add(f.Visible.ToString)
                c.TxtKeuze.Text = "2007"
                c.TS_ok.PerformClick()
            End Sub)
            a.ME_CummulatieveAfschrijvingen.PerformClick()
            jaren.Add(a.T_jaar.Text)
        End Sub)
        Assert.Equal({"2008 0", "2007", "True", "2008"}, jaren.ToArray())
        ' 9000 x 20 % x (184 / 365 + 1), 30000 x 20 % x 3 en 5000 x 20 % x (2 + 181 / 365) tot de desinvestering.
        Assert.Equal({2707.4, 2707.4, 18000, 2495.89, 2495.89}, {Waarden("cum_afs")("Machine"), Waarden("cum_afs_c")("Machine"), Waarden("cum_afs")("Auto"), Waarden("cum_afs")("Weg"), Waarden("cum_afs_c")("Weg")})
    End Sub

    <Fact>
    Public Sub Cum_afs_2006_wijzigen_kan_alleen_in_2007()
        Dim pad = Las("2007")
        Activum("Auto", "1-1-2005", 30000, 25, cum_afs:=15000)
        Dim aan As New List(Of Boolean)
        InRegister(pad, Sub(a)
            ' Selects a cell in the first row. The cumulative-2006 menu item is enabled in 2007,
            ' which gives the first True.
            a.adgv.CurrentCell = a.adgv(3, 0)
            aan.Add(a.ME_cumafs2006.Enabled)
            Dialogen.Beantwoord(Sub(f)
                CType(f, F_cum_afs_2007).T_cum.Text = "14000"
                CType(f, F_cum_afs_2007).T_cum_c.Text = "14500"
                CType(f, F_cum_afs_2007).TS_ok.PerformClick()
            End Sub, Annuleer())
            a.ME_cumafs2006.PerformClick()
            ' Double-clicking column 16 opens a form that the second queued action cancels. The
            ' bw31122006 of 16000 therefore comes from 30000 - 14000 in the first dialog.
            Roep(a, "adgv_CellDoubleClick", a.adgv, New DataGridViewCellEventArgs(16, 0))
        End Sub)
        Assert.Equal({14000, 14500, 16000}, {Waarden("cum_afs")("Auto"), Waarden("cum_afs_c")("Auto"), Waarden("bw31122006")("Auto")})
        ' Setting the year directly in naw to 2008 shows the menu item disabled on reopening.
        general.ExecuteSQL("UPDATE naw SET jaar = '2008'")
        InRegister(pad, Sub(a)
            aan.Add(a.ME_cumafs2006.Enabled)
            ' No action is queued for this double-click on column 17.
            Roep(a, "adgv_CellDoubleClick", a.adgv, New DataGridViewCellEventArgs(17, 0))
        End Sub)
        Assert.Equal({True, False}, aan.ToArray())
    End Sub

    <Fact>
    Public Sub Verwijderen_oude_desinvesteringen()
        Dim pad = Las()
        Activum("Oud", "1-1-2001", 1000, 20, desinvest:="1-3-2006")
        Activum("Vorig", "1-1-2002", 1000, 20, desinvest:="30-6-2007")
        Activum("Nu", "1-1-2003", 1000, 20, desinvest:="30-6-2008")
        Activum("Machine", "1-7-2008", 10000, 20)
        Dim aantal As New List(Of Integer)
        InRegister(pad, Sub(a)
            Dialogen.Beantwoord(Sub(f)
                ' The removal form lists the two assets disposed of before the current year. Nu,
                ' disposed of in 2008, is not among them.
                aantal.Add(CType(f, F_verw_desinv).LB_activa.Items.Count)
                CType(f, F_verw_desinv).TS_annuleren.PerformClick()
            End Sub)
            ' Cancelling changes nothing, so the grid still has 3 rows. After OK, the two old
            ' disposals are gone and only Nu and Machine remain in activa.
            a.ME_Verw_Desinvesteringen.PerformClick()
            aantal.Add(a.adgv.Rows.Count)
            Dialogen.Beantwoord(Sub(f) CType(f, F_verw_desinv).TS_ok.PerformClick())
            a.ME_Verw_Desinvesteringen.PerformClick()
            aantal.Add(a.adgv.Rows.Count)
        End Sub)
        Assert.Equal({2, 3, 2}, aantal.ToArray())
        Assert.Equal({"Nu", "Machine"}, Waarden("afs").Keys.ToArray())
    End Sub

    <Fact>
    Public Sub Restwaarde_nieuw_percentage_fc_negatief_en_nog_niet_in_gebruik()
        Dim pad = Las()
        Activum("Oud", "1-1-2004", 10000, 20, 1000, cum_afs:=7500)
        Activum("Auto", "1-1-2005", 30000, 25, cum_afs:=19993.16)
        Activum("Subsidie", "1-1-2008", -2000, 20)
        Activum("Subsidie oud", "1-1-2004", -2000, 20, cum_afs:=-1900)
        general.ExecuteSQL("UPDATE activa SET fc = 'c' WHERE id = ?", Activum("Software", "1-1-2008", 3000, 20))
        Activum("Nieuw", "1-1-2009", 5000, 20)
        InRegister(pad, Sub(a)
            Dialogen.Beantwoord(Ok(), Ok())
            a.bt_ber_afs.PerformClick()
        End Sub, "aw")
        Dim afs = Waarden("afs"), afs_c = Waarden("afs_c")
        ' Oud (grondslag aw): 2000 per jaar, maar niet onder de restwaarde: 10000 - 7500 - 1000 = 1500.
        ' Auto: boekwaarde 31-12-2006 15000 x 100 / ((1826,25 - 729) / 365,25) %; commercieel 25 % van 30000.
        Assert.Equal({1500, 1500, 15000, 4993.16, 7500, -400, -100, 0, 600, 0, 0},
                     {afs("Oud"), afs_c("Oud"), Waarden("bw31122006")("Auto"), afs("Auto"), afs_c("Auto"), afs("Subsidie"), afs("Subsidie oud"), afs("Software"), afs_c("Software"), afs("Nieuw"), afs_c("Nieuw")})
    End Sub
End Class
