''' <summary>
''' More of the register's editing actions, each through F_activa's own buttons or their
''' right-click twins, on an activastaat with assets of the types 0, 1, 2 and 3.
''' </summary>
Public Class RegisterSoortenTests
    ''' <summary>
    ''' These ids come from Activum and feed findrow and the SQL checks.
    ''' </summary>
    Private machine, pand, verbouwing, goodwill As Integer
    ''' <summary>
    ''' xUnit builds a new instance per test, so these messages never carry over between tests.
    ''' </summary>
    Private ReadOnly berichten As New List(Of String)
    Private pad As String

    Private Sub Staat()
        pad = NieuweLas()
        machine = Activum("Machine", "1-7-2006", 10000, 20, cum_afs:=4000)
        pand = Activum("Pand", "1-3-2005", 200000, 3, gb_gw:="1", groep:="Gebouwen")
        verbouwing = Activum("Verbouwing", "1-1-2006", 50000, 5, gb_gw:="2", groep:="Gebouwen")
        goodwill = Activum("Goodwill", "1-1-2005", 30000, 10, gb_gw:="3", groep:="Goodwill")
    End Sub

    ''' <summary>
    ''' The scalar is returned as a string, so comparisons include its formatting.
    ''' </summary>
    Private Function Waarde(ByVal sql As String) As String
        Return general.ExecuteSQLReturn(sql)
    End Function

    Private Function Kolom(ByVal a As mitaro.F_activa, ByVal n As Integer) As String
        Dim s As New List(Of String)
        ' Only rows the grid currently shows are read, so a filter reduces the result.
        For Each r As DataGridViewRow In a.adgv.Rows
            s.Add(r.Cells(n).Value.ToString)
        Next
        Return String.Join(",", s)
    End Function

    <Fact>
    Public Sub Groep_wijzigen_hernoemt_de_groep_overal()
        Staat()
        ' Boor lands in the same group as Machine. Both are renamed, which gives the count of 2
        ' asserted later.
        Dim machine2 = Activum("Boor", "1-1-2007", 500, 20)
        Dim grid As String = ""
        InRegister(pad, Sub(a)
                     ' A ledger row for Machines is added so the rename must also reach grtbk.
                     general.ExecuteSQL("INSERT INTO grtbk (groep, vw, bal) VALUES ('Machines', '4100', '0200')")
                     ' With no rows shown there is no group to change.
                     a.Middelah.Text = "Kraan"
                     a.me_WijzigGroep.PerformClick()
                     a.Middelah.Text = ""
                     a.findrow(machine)
                     Dialogen.Beantwoord(Sub(f)
                                 Dim w = CType(f, mitaro.F_w_groep)
                                 Assert.Equal("Machines", w.CB_groep.Text)
                                 ' One answer covers the refusal of a name that is only a space.
                                 ' "Werktuigen" is then accepted.
                                 Dialogen.Beantwoord(Ok(berichten))
                                 w.CB_groep.Text = " "
                                 w.BT_ok.PerformClick()
                                 w.CB_groep.Text = "Werktuigen"
                                 w.BT_ok.PerformClick()
                             End Sub)
                     a.me_WijzigGroep.PerformClick()
                     ' The group column shows the new order, and the current row must still be the
                     ' machine after the rename.
                     grid = Kolom(a, 2) & "/" & a.adgv.CurrentRow.Cells(0).Value.ToString
                 End Sub)
        Assert.Equal({"Geen groepsnaam ingevuld"}, berichten.ToArray)
        Assert.Equal("Gebouwen,Gebouwen,Goodwill,Werktuigen,Werktuigen/" & machine, grid)
        Assert.Equal("2", Waarde("SELECT count(*) FROM activa WHERE groep = 'Werktuigen'"))
        ' grtbk holds only the one renamed row.
        Assert.Equal("Werktuigen", Waarde("SELECT groep FROM grtbk"))
    End Sub

    <Fact>
    Public Sub Koppelen_en_overzicht_koppelingen()
        Staat()
        Dim gekoppeld As String = ""
        InRegister(pad, Sub(a)
                     a.findrow(verbouwing)
                     ' Koppel stays enabled when a filter then shows no rows; it links nothing.
                     a.Middelah.Text = "Kraan"
                     a.TB_koppeling.PerformClick()
                     a.Middelah.Text = ""
                     a.findrow(verbouwing)
                     Dialogen.Beantwoord(Sub(f)
                                 Dim k = CType(f, mitaro.F_K_gebouw)
                                 ' SelectedValue is an asset id, so choosing pand links the
                                 ' building by id.
                                 k.CB_object.SelectedValue = pand
                                 k.BT_koppel.PerformClick()
                             End Sub)
                     a.KoppelActivumTsm.PerformClick()
                     ' Cell 4 of the current row now holds pand's id as its building link.
                     Assert.Equal(pand.ToString, a.adgv.CurrentRow.Cells(4).Value.ToString)
                     a.findrow(pand)
                     Dialogen.Beantwoord(Sub(f)
                                 Dim o = CType(f, mitaro.F_overz_gebouw)
                                 For Each r As DataGridViewRow In o.DGV.Rows
                                     ' Names of assets linked to pand are concatenated. Only
                                     ' Verbouwing is expected.
                                     gekoppeld &= r.Cells("Middel").Value.ToString
                                 Next
                                 o.BTok.PerformClick()
                             End Sub)
                     a.TB_ovz_kop.PerformClick()
                 End Sub)
        Assert.Equal("Verbouwing", gekoppeld)
        Assert.Equal(pand.ToString, Waarde("SELECT gebouw FROM activa WHERE id = " & verbouwing))
    End Sub

    <Fact>
    Public Sub Splitsen_maakt_een_nieuw_activum_met_aantekening()
        Staat()
        Dim grid As String = ""
        InRegister(pad, Sub(a)
                     a.findrow(machine)
                     Dialogen.Beantwoord(Sub(f)
                                 Dim s = CType(f, mitaro.splits)
                                 Dialogen.Beantwoord(Ok(berichten))
                                 ' 10000 is the whole Aanschaf, and the range message shows that
                                 ' the full amount is refused.
                                 s.T_bedrag.Text = "10000"
                                 s.BT_ok.PerformClick()
                                 s.T_middel.Text = "Machine deel"
                                 s.T_bedrag.Text = "2500"
                                 s.BT_ok.PerformClick()
                             End Sub)
                     a.SplitsRegelTSM.PerformClick()
                     grid = Kolom(a, 3) & "/" & a.adgv.CurrentRow.Cells(3).Value.ToString
                 End Sub)
        Assert.Equal({"Bedrag moet tussen 0 en 10000,00 liggen"}, berichten.ToArray)
        ' Splitting off 2500 of 10000 is a quarter, so cum_afs 4000 splits into 1000 and 3000, and
        ' 7500 remains. The new row becomes current.
        Assert.Equal("Pand,Verbouwing,Goodwill,Machine,Machine deel/Machine deel", grid)
        Dim nieuw = Waarde("SELECT max(id) FROM activa")
        ' The new row's gebouw holds its own id, and aantekening holds the book year.
        Assert.Equal("2500|1000|" & nieuw & "|2008", Waarde("SELECT CAST(Aanschaf AS INTEGER) || '|' || CAST(cum_afs AS INTEGER) || '|' || gebouw || '|' || aantekening FROM activa WHERE id = " & nieuw))
        Assert.Equal("7500|3000", Waarde("SELECT CAST(Aanschaf AS INTEGER) || '|' || CAST(cum_afs AS INTEGER) FROM activa WHERE id = " & machine))
        Assert.StartsWith("Gesplitst uit " & machine & " Machine: 2500", Waarde("SELECT opm FROM opmerkingen WHERE soort = 'S' AND activaid = " & nieuw))
    End Sub

    <Fact>
    Public Sub Woz_gegevens_per_jaar()
        Staat()
        InRegister(pad, Sub(a)
                     a.findrow(pand)
                     Dialogen.Beantwoord(Sub(f)
                                 Dim w = CType(f, mitaro.F_Woz)
                                 Dialogen.Beantwoord(Ok(berichten))
                                 ' 2004 is refused with the one message. 2008 is then saved,
                                 ' re-saved with 160000 and not own use, and 2009 added.
                                 w.T_wjaar.Text = "2004"
                                 w.T_woz.Text = "150000"
                                 w.T_grond.Text = "50000"
                                 w.BT_opslaan.PerformClick()
                                 w.T_wjaar.Text = "2008"
                                 w.BT_opslaan.PerformClick()
                                 w.T_woz.Text = "160000"
                                 w.CB_eigen.Checked = False
                                 w.BT_opslaan.PerformClick()
                                 w.T_wjaar.Text = "2009"
                                 w.BT_opslaan.PerformClick()
                                 ' Only two rows exist, so saving the same year again overwrites
                                 ' that year rather than adding a row.
                                 Assert.Equal(2, w.DGV.Rows.Count)
                                 w.DGV.CurrentCell = w.DGV.Rows(1).Cells("jaar")
                                 ' Row 1 is 2009, the row removed, since only 2008 remains stored.
                                 w.BT_verwijder.PerformClick()
                                 w.BTok.PerformClick()
                             End Sub)
                     a.TB_woz.PerformClick()
                 End Sub)
        Assert.Equal({"Vul een jaar vanaf 2005 en de bedragen in"}, berichten.ToArray)
        Assert.Equal(pand & "|2008|160000|50000|N", Waarde("SELECT group_concat(Middel || '|' || jaar || '|' || CAST(woz AS INTEGER) || '|' || CAST(Waarde_grond AS INTEGER) || '|' || eigengebruik) FROM woz"))
    End Sub

    ''' <summary>Opens Factuur through knop (FactuurTSM unless given), runs actie in it and answers its message (OK unless given).</summary>
    Private Sub Factuur(ByVal a As mitaro.F_activa, ByVal actie As Action(Of mitaro.Factuur), Optional ByVal antwoord As Action(Of Form) = Nothing, Optional ByVal knop As ToolStripItem = Nothing)
        Dialogen.Beantwoord(Sub(f)
                    ' The answer is queued first, so the single message that actie triggers is
                    ' answered. With no antwoord given, OK collects the message into berichten.
                    Dialogen.Beantwoord(If(antwoord, Ok(berichten)))
                    actie(CType(f, mitaro.Factuur))
                    f.Close()
                End Sub)
        ' knop picks the entry point. When it is omitted, FactuurTSM is clicked.
        CType(If(knop, a.FactuurTSM), ToolStripItem).PerformClick()
        ' Dialogen answers a form again only after it was seen hidden: the next opening gets a new one.
        mitaro.My.MyProject.Forms.Factuur = Nothing
    End Sub

    <Fact>
    Public Sub E_document_toevoegen_openen_en_verwijderen()
        Staat()
        Dim bestand = IO.Path.Combine(IO.Path.GetDirectoryName(pad), "nota.txt")
        IO.File.WriteAllText(bestand, "nota 1")
        Dim geopend As String = "", merk As String = "", aantal As Integer
        InRegister(pad, Sub(a)
                     a.findrow(goodwill)
                     Factuur(a, Sub(d)
                                    ' The suffix "x" names a missing file, giving the "niet
                                    ' gevonden" message.
                                    d.T_bestand.Text = bestand & "x"
                                    d.BT_toevoegen.PerformClick()
                                    d.T_beschrijving.Text = "Nota"
                                    d.T_bestand.Text = bestand
                                    d.BT_toevoegen.PerformClick()
                                End Sub)
                     Factuur(a, Sub(d)
                                    ' Opening copies the document to templas before trying to
                                    ' start a program. The copy is read back even though that
                                    ' start fails with the message.
                                    d.BT_openen.PerformClick()
                                    geopend = IO.File.ReadAllText(IO.Path.Combine(general.templas, "nota.txt"))
                                End Sub)
                     ' Cell 31 shows the document flag, which must read J after a document is
                     ' added.
                     merk = a.adgv.CurrentRow.Cells(31).Value.ToString
                 End Sub)
        Assert.Equal({"Bestand " & bestand & "x niet gevonden", "Geen programma gevonden om nota.txt te openen"}, berichten.ToArray)
        Assert.Equal("nota 1|J", geopend & "|" & merk)
        ' edoc stores only the file name, not its folder.
        Assert.Equal("J|Nota|nota.txt|" & goodwill, Waarde("SELECT factuur FROM activa WHERE id = " & goodwill) & "|" & Waarde("SELECT beschrijving || '|' || bestandsnaam || '|' || activumnr FROM edoc"))
        InRegister(pad, Sub(a)
                     a.findrow(goodwill)
                     ' The first delete, through the right-click twin, is cancelled. The next one
                     ' is confirmed, emptying the grid, the flag and edoc.
                     Factuur(a, Sub(d) d.BT_verwijder.PerformClick(), Annuleer(), a.me_factuur)
                     Factuur(a, Sub(d)
                                    d.BT_verwijder.PerformClick()
                                    aantal = d.DGV.Rows.Count
                                End Sub, Ok())
                 End Sub)
        Assert.Equal("0||0", aantal & "|" & Waarde("SELECT factuur FROM activa WHERE id = " & goodwill) & "|" & Waarde("SELECT count(*) FROM edoc"))
    End Sub

    <Fact>
    Public Sub Instellingen_tonen_kolommen_en_houden_de_mail()
        Staat()
        mitaro.My.Settings.mailadres = "boekhouding@klant.nl"
        Dim zichtbaar As New List(Of Boolean)
        InRegister(pad, Sub(a)
                     Dialogen.Beantwoord(Sub(f)
                                 Dim k = CType(f, mitaro.F_kolom)
                                 ' The stored mail setting is shown in the dialog and must survive
                                 ' OK unchanged.
                                 Assert.Equal("boekhouding@klant.nl", k.Txt_mailadres.Text)
                                 k.Txt_mailserver.Text = "smtp.klant.nl"
                                 k.fisc_afs_lj.Checked = True
                                 k.com_afs_lj.Checked = True
                                 k.woz_cor.Checked = True
                                 k.BT_ok.PerformClick()
                             End Sub)
                     a.ME_Kolommen.PerformClick()
                     ' The three ticked boxes make afs, woz_cor and afs_c visible.
                     zichtbaar.AddRange({a.afs.Visible, a.woz_cor.Visible, a.afs_c.Visible})
                     ' A view hides the other side's columns; the next view shows them again as ticked.
                     a.TB_com.PerformClick()
                     a.TB_fiscaal.PerformClick()
                     zichtbaar.Add(a.afs.Visible)
                     a.TB_fisc_com.PerformClick()
                     zichtbaar.Add(a.afs_c.Visible)
                     ' A right click on the column header opens the same dialog.
                     Dialogen.Beantwoord(Sub(f)
                                 CType(f, mitaro.F_kolom).fisc_afs_lj.Checked = False
                                 ' The form is closed without BT_ok, yet unticking still hides afs
                                 ' while woz_cor stays visible.
                                 f.Close()
                             End Sub)
                     ' Row index -1 selects column 3's header cell. The click lands 5 pixels
                     ' inside it.
                     Dim kop = a.adgv.GetCellDisplayRectangle(3, -1, False)
                     For Each m In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
                         ' The protected mouse handlers run in real click order, with the right
                         ' button.
                         GetType(DataGridView).GetMethod(m, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(a.adgv, {New MouseEventArgs(MouseButtons.Right, 1, kop.X + 5, kop.Y + 5, 0)})
                     Next
                     zichtbaar.AddRange({a.afs.Visible, a.woz_cor.Visible})
                 End Sub)
        Assert.Equal({True, True, True, True, True, False, True}, zichtbaar.ToArray)
        Assert.Equal("smtp.klant.nl|boekhouding@klant.nl", mitaro.My.Settings.mailserver & "|" & mitaro.My.Settings.mailadres)
    End Sub

    <Fact>
    Public Sub Filters_weergaven_en_sluiten_met_opslaan()
        Staat()
        Dim rijen As New List(Of String)
        InRegister(pad, Sub(a)
                     ' "bouw" matches Gebouwen, and adding "Ver" narrows the result to Verbouwing.
                     a.groepah.Text = "bouw"
                     rijen.Add(Kolom(a, 3))
                     a.Middelah.Text = "Ver"
                     rijen.Add(Kolom(a, 3))
                     a.groepah.Text = ""
                     a.Middelah.Text = ""
                     ' The year filter keeps the two assets bought in 2005.
                     a.invesah.Text = "2005"
                     rijen.Add(Kolom(a, 3))
                     a.invesah.Text = ""
                     rijen.Add(Kolom(a, 3))
                     a.TB_com.PerformClick()
                     ' Each view records the visibility of afschper and afs_p_c together with the
                     ' stored fiscom value, expected as c, fc and f.
                     rijen.Add(a.afschper.Visible & "," & a.afs_p_c.Visible & "," & mitaro.My.Settings.fiscom)
                     a.TB_fisc_com.PerformClick()
                     rijen.Add(a.afschper.Visible & "," & a.afs_p_c.Visible & "," & mitaro.My.Settings.fiscom)
                     a.TB_fiscaal.PerformClick()
                     rijen.Add(a.afschper.Visible & "," & a.afs_p_c.Visible & "," & mitaro.My.Settings.fiscom)
                     a.findrow(goodwill)
                     ' The value is only edited in the grid. The assertion expects it in the file
                     ' after InRegister returns.
                     a.adgv.CurrentRow.Cells(7).Value = 35000
                 End Sub)
        Assert.Equal({"Pand,Verbouwing", "Verbouwing", "Pand,Goodwill", "Pand,Verbouwing,Goodwill,Machine",
                      "False,True,c", "True,True,fc", "True,False,f"}, rijen.ToArray)
        Assert.Equal("35000", Waarde("SELECT CAST(Aanschaf AS INTEGER) FROM activa WHERE id = " & goodwill))
    End Sub
End Class
