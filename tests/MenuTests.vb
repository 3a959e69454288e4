''' <summary>
''' The Menu's ribbon commands, clicked as a user would; every dialog is answered through Dialogen.
''' </summary>
Public Class MenuTests
    ''' <summary>
    ''' Shared, so the Shared helper Geweigerd can fill it. Datamap clears it; the prognose test
    ''' clears it by hand because it does not call Datamap.
    ''' </summary>
    Private Shared ReadOnly berichten As New List(Of String)

    ''' <summary>A fresh Menu test: an empty data location of its own, set as datalokatie.</summary>
    Private Shared Function Datamap() As String
        Dialogen.Reset()
        berichten.Clear()
        ' A GUID in "N" format gives each call its own folder under the temp path. Files written
        ' by one test are then never found by another.
        Dim map As String = IO.Path.Combine(IO.Path.GetTempPath(), "mitaro-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(map)
        mitaro.My.Settings.datalokatie = map
        ' Reset here as well, because the menu tests create registers whose stored method is
        ' asserted.
        mitaro.My.Settings.methode = "aw-rw"
        Return map
    End Function

    ''' <summary>Clicks knop with an OK queued for the F_afs_dialog that refuses the input.</summary>
    Private Shared Sub Geweigerd(ByVal knop As Button)
        ' The answer is queued before the click, so it answers the refusal message, and the text
        ' lands in berichten.
        Dialogen.Beantwoord(Ok(berichten))
        knop.PerformClick()
    End Sub

    Private Shared Sub KlaarZonderFouten()
        Assert.Empty(Dialogen.Onverwacht)
        Assert.Equal(0, Dialogen.Open)
    End Sub

    <Fact>
    Public Sub Nieuw_maakt_de_activastaat_en_opent_hem()
        Dim map = Datamap()
        ' An existing bestaat.las makes the name "bestaat" a refused choice.
        IO.File.WriteAllText(IO.Path.Combine(map, "bestaat.las"), "")
        Dim register As String = ""
        Dialogen.Beantwoord(Sub(f)
                                Dim n = CType(f, mitaro.nw_activa)
                                ' The first OK, with every field empty, is refused. The second,
                                ' with an existing file name, is refused too. Together these make
                                ' the two messages counted after the click, and the form must
                                ' still be visible afterwards.
                                Geweigerd(n.TB_ok)
                                n.T_bestand.Text = "bestaat"
                                Geweigerd(n.TB_ok)
                                Assert.True(n.Visible)
                                n.T_bestand.Text = "nieuw"
                                n.T_nummer.Text = "7" : n.T_naam.Text = "Bakker" : n.T_adres.Text = "Kerkstraat 2"
                                n.T_postcode.Text = "4321 CD" : n.T_woonplaats.Text = "Elders" : n.N_jaar.Value = 2009
                                ' Without a data location OK asks for it first, as Open does.
                                mitaro.My.Settings.datalokatie = ""
                                ' Answers are used in queue order. F_inifile comes first, because
                                ' datalokatie was cleared. The new register's F_activa follows,
                                ' and its name and year are read before closing.
                                Dialogen.Beantwoord(Sub(i)
                                                        CType(i, mitaro.F_inifile).T_pad.Text = map
                                                        CType(i, mitaro.F_inifile).TB_ok.PerformClick()
                                                    End Sub)
                                Dialogen.Beantwoord(Sub(a)
                                                        register = CType(a, mitaro.F_activa).T_naam.Text & "/" & CType(a, mitaro.F_activa).T_jaar.Text
                                                        a.Close()
                                                    End Sub)
                                n.TB_ok.PerformClick()
                            End Sub)
        Menu().RBnieuw.PerformClick()
        KlaarZonderFouten()
        Dim pad = IO.Path.Combine(map, "nieuw.las")
        ' The new file becomes the active register. Each NAW field read back from it matches what
        ' was typed, and the method matches the one Datamap set.
        Assert.Equal(pad, general.activapath)
        Assert.Equal(2, berichten.Count)
        Assert.Equal("Bakker/2009", register)
        Assert.Equal("7|Bakker|Kerkstraat 2|4321 CD|Elders|aw-rw", String.Join("|", {"Nummer", "Naam", "Adres", "Postcode", "Woonplaats", "methode"}.Select(Function(v) general.lees_nawveld(pad, v))))
        ' ro1 receives the new path, putting it at the top of the recent list.
        Assert.Equal(pad, mitaro.My.Settings.ro1)
    End Sub

    <Fact>
    Public Sub Opslag_bewaart_de_datalokatie_en_Open_vraagt_hem_zonder()
        Dim map = Datamap()
        Dialogen.Beantwoord(Sub(f)
                                ' The "/a" suffix is kept exactly as typed. The assertion compares
                                ' the raw string, so no path normalisation is expected.
                                CType(f, mitaro.F_inifile).T_pad.Text = map & "/a"
                                CType(f, mitaro.F_inifile).TB_ok.PerformClick()
                            End Sub)
        Menu().RBopslag.PerformClick()
        Assert.Equal(map & "/a", mitaro.My.Settings.datalokatie)
        ' Open without a data location asks it first; the picker then starts there. A file that
        ' is no activastaat is refused and the picker comes back.
        IO.File.WriteAllText(IO.Path.Combine(map, "brief.txt"), "")
        mitaro.My.Settings.datalokatie = ""
        Dim start As String = ""
        ' The first answer checks that the inifile dialog starts empty, then sets the folder. The
        ' second answer drives the file picker, found only through its control types and the
        ' "Open" button text.
        Dialogen.Beantwoord(Sub(f)
                                Assert.Equal("", CType(f, mitaro.F_inifile).T_pad.Text)
                                CType(f, mitaro.F_inifile).T_pad.Text = map
                                CType(f, mitaro.F_inifile).TB_ok.PerformClick()
                            End Sub,
                            Sub(f)
                                Dim vakken = f.Controls.OfType(Of ComboBox)()
                                ' DirComboBox shows only the folder's own name, which is why the
                                ' assertion uses GetFileName of map.
                                start = f.Controls.OfType(Of Control).First(Function(c) c.GetType().Name = "DirComboBox").Text
                                ' These two answers are queued before "Open": OK for the refusal
                                ' message, then a cancel for the picker when it is shown again.
                                Dialogen.Beantwoord(Ok(berichten), Annuleer())
                                ' The second ComboBox takes the full path of a file that is not a
                                ' register.
                                vakken(1).Text = IO.Path.Combine(map, "brief.txt")
                                f.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                            End Sub)
        Menu().RBopen.PerformClick()
        KlaarZonderFouten()
        ' Answering the inifile dialog during Open restores datalokatie to map.
        Assert.Equal(map, mitaro.My.Settings.datalokatie)
        Assert.Equal(IO.Path.GetFileName(map), start)
        Assert.Equal({"GEEN geldige activastaat geselecteerd !!"}, berichten.ToArray())
    End Sub

    <Fact>
    Public Sub Grondslag_kiest_de_methode_die_het_register_toont()
        Datamap()
        Dialogen.Beantwoord(Sub(f)
                                ' Choosing aw and confirming stores "aw" as the method setting.
                                CType(f, mitaro.F_methode).RB_aw.Checked = True
                                CType(f, mitaro.F_methode).TB_ok.PerformClick()
                            End Sub)
        Menu().RBgrondslag.PerformClick()
        Assert.Equal("aw", mitaro.My.Settings.methode)
        Dim pad = NieuweLas()
        Dim grondslag As String = ""
        Dialogen.Beantwoord(Sub(f)
                                ' TextBox14 carries the grondslag caption that the opened register
                                ' shows.
                                grondslag = CType(f, mitaro.F_activa).TextBox14.Text
                                f.Close()
                            End Sub)
        OpenRecent(pad)
        KlaarZonderFouten()
        Assert.Equal("Grondslag :  aw - hir", grondslag)
        ' The chosen method is also written into the new file's NAW table.
        Assert.Equal("aw", general.lees_nawveld(pad, "methode"))
    End Sub

    <Fact>
    Public Sub Licentie_inlezen_wordt_geweigerd()
        Dim map = Datamap()
        Dim lic = IO.Path.Combine(map, "klant.lic")
        ' The file has three lines. The first two come back on the form's name and end-date
        ' labels.
        IO.File.WriteAllLines(lic, {"Klant BV", "31-12-2030", "ABCDEF"})
        Dim getoond As New List(Of String)
        ' toon turns the form's three labels into one string, so both showings can be compared
        ' whole.
        Dim toon = Sub(l As mitaro.F_licentie) getoond.Add(l.L_naam.Text & "|" & l.L_einddatum.Text & "|" & l.L_status.Text)
        Try
            ' The first answer serves RBleeslic: it enters the path, confirms, records the labels,
            ' then cancels. The second answer serves RBinfo, which shows the same form class and
            ' closes through DialogResult.
            Dialogen.Beantwoord(Sub(f)
                                    Dim l = CType(f, mitaro.F_licentie)
                                    l.T_pad.Text = lic
                                    l.TB_ok.PerformClick()
                                    toon(l)
                                    l.TB_annuleer.PerformClick()
                                End Sub,
                                Sub(f)
                                    toon(CType(f, mitaro.F_licentie))
                                    f.DialogResult = DialogResult.Cancel
                                End Sub)
            Menu().RBleeslic.PerformClick()
            Menu().RBinfo.PerformClick()
            KlaarZonderFouten()
            ' The licentie flag stays False, because the key is refused.
            Assert.False(general.licentie)
            Assert.Equal("Licentie naam : Klant BV|Einddatum : 31-12-2030|Licentie is niet geldig.", getoond(0))
            ' The info form shows exactly what was read, so the refused license is kept and shown
            ' again.
            Assert.Equal(getoond(0), getoond(1))
        Finally
            ' The program's stored license file is removed even when an assertion fails, so it
            ' cannot affect later tests.
            IO.File.Delete(general.licentiebestand())
        End Try
    End Sub

    <Fact>
    Public Sub Prognose_kopieert_onder_een_nieuwe_naam()
        Dim pad = NieuweLas()
        Activum("Machine", "1-7-2008", 10000, 20)
        ' datalokatie points at the register's own folder. Because Datamap is not called, Reset
        ' and Clear are done by hand.
        mitaro.My.Settings.datalokatie = IO.Path.GetDirectoryName(pad)
        Dialogen.Reset() : berichten.Clear()
        Dialogen.Beantwoord(Sub(f)
                                Dim p = CType(f, mitaro.F_opslaan_als)
                                p.T_pad.Text = pad
                                ' Two refused attempts, first with no name and then with "klant",
                                ' produce the two counted messages. Only "prognose" is accepted.
                                Geweigerd(p.TB_ok)
                                p.T_naam.Text = "klant"
                                Geweigerd(p.TB_ok)
                                p.T_naam.Text = "prognose"
                                p.TB_ok.PerformClick()
                            End Sub)
        Menu().RBkopieer.PerformClick()
        KlaarZonderFouten()
        Assert.Equal(2, berichten.Count)
        Dim kopie = IO.Path.Combine(IO.Path.GetDirectoryName(pad), "prognose.las")
        ' cnnString is switched to the copy through the Jet OLE DB provider. The query therefore
        ' reads prognose.las, where the asset row must exist.
        general.cnnString = "Provider=Microsoft.Jet.OleDb.4.0;data source=" & kopie
        Assert.Equal("Machine", general.CreateDataTable("SELECT Middel FROM activa").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Verwijder_wist_na_bevestiging_de_las_en_de_lasbak()
        Dim pad = NieuweLas()
        ' The backup name is the full path plus "bak", so a .las file gets a .lasbak twin.
        IO.File.Copy(pad, pad & "bak")
        Dialogen.Reset()
        Dim na_annuleren As Boolean
        Dialogen.Beantwoord(Sub(f)
                                Dim d = CType(f, mitaro.F_del_activastaat)
                                d.T_pad.Text = pad
                                ' One answer is queued per confirmation. Cancel must keep both
                                ' files; the later OK must delete both.
                                Dialogen.Beantwoord(Annuleer())
                                d.TB_ok.PerformClick()
                                na_annuleren = IO.File.Exists(pad) And IO.File.Exists(pad & "bak")
                                Dialogen.Beantwoord(Ok())
                                d.TB_ok.PerformClick()
                            End Sub)
        Menu().RBverwijder.PerformClick()
        KlaarZonderFouten()
        Assert.True(na_annuleren)
        Assert.False(IO.File.Exists(pad) Or IO.File.Exists(pad & "bak"))
    End Sub

    <Fact>
    Public Sub Comprimeer_laat_de_gegevens_en_verkleint()
        Dim pad = NieuweLas()
        ' 200 rows are added and then all but the first five deleted. This leaves unused space in
        ' the file for compacting to reclaim.
        For i = 1 To 200
            Activum("Machine " & i, "1-7-2008", 1000 + i, 20)
        Next
        general.ExecuteSQL("DELETE FROM activa WHERE id > 5")
        ' The fingerprint is Middel=Aanschaf per row in id order. It is evaluated again after
        ' compacting.
        Dim gegevens = Function() String.Join(",", general.CreateDataTable("SELECT Middel, Aanschaf FROM activa ORDER BY id").Select().Select(Function(r) r(0) & "=" & r(1)))
        Dim voor = gegevens()
        Dim grootte = New IO.FileInfo(pad).Length
        Dialogen.Reset()
        Dialogen.Beantwoord(Sub(f)
                                CType(f, mitaro.F_comprimeer).T_pad.Text = pad
                                CType(f, mitaro.F_comprimeer).TB_ok.PerformClick()
                            End Sub)
        Menu().RBcompact.PerformClick()
        KlaarZonderFouten()
        Assert.Equal(voor, gegevens())
        ' The file must be strictly smaller, not just unchanged.
        Assert.True(New IO.FileInfo(pad).Length < grootte)
    End Sub

    <Fact>
    Public Sub Recent_toont_de_nieuwste_eerst_en_wist()
        Dim a = NieuweLas()
        Dim b = NieuweLas()
        ' This update reaches only b, the register created last. The names read back later show a
        ' with the original name and b with the changed one.
        general.ExecuteSQL("UPDATE NAW SET Naam = 'Klant B'")
        Datamap()
        ' The same Menu instance is kept, so its recent items can be clicked and inspected.
        Dim m = Menu()
        Dim geopend As New List(Of String)
        Dim lees As Action(Of Form) = Sub(f)
                                          geopend.Add(CType(f, mitaro.F_activa).T_naam.Text)
                                          f.Close()
                                      End Sub
        ' One read is queued per opening: a through OpenRecent, b through Ro2T, then a again
        ' through Ro2T.
        Dialogen.Beantwoord(lees, lees, lees)
        OpenRecent(a)
        ' ro2 is set by hand to b. Clicking Ro2T opens b and moves it to the top, so Ro1T shows b
        ' and Ro2T shows a.
        mitaro.My.Settings.ro2 = b
        m.Ro2T.PerformClick()
        Assert.Equal({b, a}, {m.Ro1T.Text, m.Ro2T.Text})
        Assert.True(m.Ro1T.Visible And m.Ro2T.Visible And m.RoWis.Visible)
        ' The second click on Ro2T now opens a, which returns a to ro1.
        m.Ro2T.PerformClick()
        Assert.Equal({"Klant BV", "Klant B", "Klant BV"}, geopend.ToArray())
        Assert.Equal(a, mitaro.My.Settings.ro1)
        ' RoWis hides all three items and empties both settings.
        m.RoWis.PerformClick()
        Assert.False(m.Ro1T.Visible Or m.Ro2T.Visible Or m.RoWis.Visible)
        Assert.Equal("", mitaro.My.Settings.ro1 & mitaro.My.Settings.ro2)
        ' A recent entry whose file is gone: the message, then the file picker.
        IO.File.Delete(a)
        Dialogen.Beantwoord(Ok(berichten), Annuleer())
        OpenRecent(a)
        KlaarZonderFouten()
        Assert.Equal({"Activastaat niet gevonden"}, berichten.ToArray())
    End Sub

    <Fact>
    Public Sub Afsluiten_zonder_opslaan_zet_de_lasbak_terug()
        Dim pad = NieuweLas()
        Activum("Machine", "1-7-2008", 10000, 20)
        Datamap()
        Dialogen.Beantwoord(Sub(f)
                                Dim a = CType(f, mitaro.F_activa)
                                ' The row is changed in the dataset and the table is emptied
                                ' through SQL while the register is open. The OK answers the
                                ' confirmation of closing without saving.
                                a.LasDataSet.activa.Rows(0)("Middel") = "Gewijzigd"
                                general.ExecuteSQL("DELETE FROM activa")
                                Dialogen.Beantwoord(Ok())
                                a.TBnietopslaan.PerformClick()
                            End Sub)
        OpenRecent(pad)
        KlaarZonderFouten()
        ' The original row comes back despite the emptied table, so closing without saving
        ' restores the file rather than keeping its current state.
        Assert.Equal("Machine", general.CreateDataTable("SELECT Middel FROM activa").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Esc_sluit_het_menu()
        Dim m = Menu()
        ' The key reaches the link that has the focus (WM_KEYDOWN), as when a user presses it.
        Dim toets = Message.Create(m.LinkLabel1.Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero)
        ' WndProc is protected and is reached through reflection. Invoking the virtual method runs
        ' LinkLabel1's override, so the key arrives as a real one would.
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(m.LinkLabel1, {toets})
        ' Handling Escape closes the menu, which leaves it disposed.
        Assert.True(m.IsDisposed)
    End Sub
End Class
