''' <summary>
''' The register's editing actions, each through F_activa's own button with the dialogs it opens
''' answered as a user would answer them.
''' </summary>
Public Class RegisterTests
    ''' <summary>
    ''' Ids of the four assets that Register inserts, reassigned on each call; tests use them to
    ''' select grid rows and to filter queries.
    ''' </summary>
    Private machine, pand, aanbouw, goodwill As Integer

    ''' <summary>An activastaat of 2008 with assets of types 0-3; werk runs in the open F_activa.</summary>
    Private Function Register(ByVal werk As Action(Of mitaro.F_activa)) As String
        ' A new file in its own temporary folder, so each test starts from an empty activastaat of
        ' 2008.
        Dim pad = NieuweLas()
        ' Positional arguments are name, investment date, purchase amount, percentage and residual
        ' value; gb_gw and groep default to "0" and "Machines".
        machine = Activum("Machine", "1-7-2008", 10000, 20, 1000)
        ' The assets are inserted in this order, so ordering by id gives Machine, Pand, Aanbouw,
        ' Goodwill, which the expected strings rely on.
        pand = Activum("Pand", "1-3-2008", 200000, 3, gb_gw:="1", groep:="Gebouwen")
        aanbouw = Activum("Aanbouw", "1-5-2008", 50000, 3, gb_gw:="2", groep:="Gebouwen")
        goodwill = Activum("Goodwill", "1-1-2008", 40000, 10, gb_gw:="3", groep:="Goodwill")
        ' The woz row refers to Pand through its id in Middel; deleting Pand is expected to remove
        ' it.
        general.ExecuteSQL("INSERT INTO woz (Middel, jaar, woz, Waarde_grond, eigengebruik) VALUES (?, '2008', 150000, 50000, 'J')", pand)
        ' The work runs inside the open F_activa; closing it afterwards saves, and any unanswered
        ' or unexpected dialog fails the test.
        InRegister(pad, werk)
        Return pad
    End Function

    ''' <summary>
    ''' Flattens a query result to one string so a whole table can be compared at once.
    ''' </summary>
    Private Shared Function Waarde(ByVal sql As String, ByVal ParamArray waarden() As Object) As String
        ' Fields are joined with "," and rows with "|", and dates are written as d-M-yyyy; two
        ' rows ("A",1) and ("B",2) give "A,1|B,2", and no rows give "".
        Return String.Join("|", general.CreateDataTable(sql, waarden).Select().Select(Function(r) String.Join(",", r.ItemArray.Select(Function(x) If(TypeOf x Is Date, CDate(x).ToString("d-M-yyyy"), x.ToString)))))
    End Function

    ''' <summary>
    ''' Answer for an F_kies dialog: it selects the row whose first cell equals tekst and confirms
    ''' it.
    ''' </summary>
    Private Shared Function Kies(ByVal tekst As String) As Action(Of Form)
        Return Sub(f)
                   Dim k = CType(f, mitaro.F_kies)
                   ' First throws when no row matches, so a missing choice fails the test instead
                   ' of picking another row.
                   k.DGV.CurrentCell = k.DGV.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = tekst).Cells(0)
                   k.TB_toevoegen.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Fills the edit form's boxes positionally: description, investment date, in-use date,
    ''' commercial in-use date, purchase amount, fiscal and commercial percentage.
    ''' </summary>
    Private Shared Sub Vul(ByVal w As mitaro.F_Wijzig_item, ByVal ParamArray velden() As String)
        Dim c() As TextBox = {w.TXTomschrijving, w.Txtdatinvest, w.Txtdatingebr, w.Txtcomingebr, w.Txtaanschaf, w.Txtpercfisc, w.Txtperccom}
        For i = 0 To velden.Length - 1
            ' Nothing leaves a box unchanged, so a call can change one field; more than seven
            ' values run past the array.
            If velden(i) IsNot Nothing Then c(i).Text = velden(i)
        Next
    End Sub

    <Fact>
    Public Sub Toevoegen_met_groep_en_nog_een()
        ' Both are filled inside dialog answers and checked only after the register has closed.
        Dim huidig As String = "", fouten As New List(Of String)
        Register(Sub(a)
                     ' Answers the second add form, which opens because CB_volgende was checked
                     ' when the first one saved.
                     Dim volgende = Sub(f As Form)
                                        Dim w = CType(f, mitaro.F_Add_item)
                                        Assert.True(w.CB_volgende.Checked)
                                        Assert.Equal("", w.TXTomschrijving.Text)
                                        ' Empty description, the impossible date 31-2-2008, amount
                                        ' 0 and percentage "x" each fail, in the order of the four
                                        ' controls read just below.
                                        Vul(w, "", "1-9-2008", "31-2-2008", "1-9-2008", "0", "x", "20")
                                        w.TB_toevoegen.PerformClick()
                                        For Each c As Control In {w.TXTomschrijving, w.Txtdatingebr, w.Txtaanschaf, w.Txtpercfisc}
                                            fouten.Add(w.ErrorProvider1.GetError(c))
                                        Next
                                        ' Only the fields that failed are corrected, but 1-8-2008
                                        ' lies before the investment date of 1-9-2008, so saving
                                        ' is refused with a message.
                                        Vul(w, "Kar", Nothing, "1-8-2008", Nothing, "100", "20")
                                        ' The message box is answered with fouten, whose fifth
                                        ' expected entry is the in-use date message.
                                        Dialogen.Beantwoord(Ok(fouten))
                                        w.TB_toevoegen.PerformClick()
                                        ' A refused save leaves the form open.
                                        Assert.Equal(DialogResult.None, w.DialogResult)
                                        w.CB_volgende.Checked = False
                                        ' Kar is never stored; five rows afterwards are the four
                                        ' assets plus Heftruck.
                                        w.TB_annuleer.PerformClick()
                                    End Sub
                     ' Each answer is queued before the click that opens its dialog, because the
                     ' click shows the dialog modally and waits for it.
                     Dialogen.Beantwoord(Sub(f)
                                             Dim w = CType(f, mitaro.F_Add_item)
                                             Vul(w, "Heftruck", "1-9-2008", "1-10-2008", "1-10-2008", "25000", "20", "20")
                                             Dialogen.Beantwoord(Kies("Gebouwen"))
                                             w.K_groep.PerformClick()
                                             ' Checked before saving, so the save is followed by a
                                             ' new empty add form, answered by volgende.
                                             w.CB_volgende.Checked = True
                                             Dialogen.Beantwoord(volgende)
                                             w.TB_toevoegen.PerformClick()
                                         End Sub)
                     a.TB_activum_toev.PerformClick()
                     ' Cell 3 holds the asset name; after adding, the new asset is the current
                     ' row.
                     huidig = a.adgv.CurrentRow.Cells(3).Value.ToString & "/" & a.adgv.RowCount
                 End Sub)
        Assert.Equal("Heftruck/5", huidig)
        Assert.Equal({"een omschrijving", "een geldige datum", "een bedrag", "een percentage"}.Select(Function(m) "Foutieve invoer, svp " & m & " invoeren ").Concat({"De ingebruikdatum moet groter of gelijk zijn aan de investeringsdatum"}), fouten)
        ' gebouw = id shows Heftruck linked to itself, and gb_gw stays 0 although the group
        ' Gebouwen was chosen.
        Assert.Equal("0,Gebouwen,1-9-2008,1-10-2008,25000,20,0,f,0", Waarde("SELECT gb_gw, Groep, Investering, Ingebruik, Aanschaf, Afschperc, Restwrd, fc, ondergrond FROM activa WHERE Middel = 'Heftruck' AND gebouw = id"))
    End Sub

    <Fact>
    Public Sub Wijzigen_schrijft_activa_en_log()
        Dim fout As String = "", naam As String = ""
        Register(Sub(a)
                     ' findrow makes this asset the current row that the edit button acts on.
                     a.findrow(machine)
                     Dialogen.Beantwoord(Sub(f)
                                             Dim w = CType(f, mitaro.F_Wijzig_item)
                                             Assert.Equal("Machine", w.TXTomschrijving.Text)
                                             ' "abc" is not an amount, so the save is refused and
                                             ' the error on Txtaanschaf is captured.
                                             Vul(w, "Draaibank", Nothing, Nothing, Nothing, "abc")
                                             w.TB_toevoegen.PerformClick()
                                             fout = w.ErrorProvider1.GetError(w.Txtaanschaf)
                                             ' Only the amount changes; the new name Draaibank
                                             ' stays in its box.
                                             Vul(w, Nothing, Nothing, Nothing, Nothing, "12000")
                                             Dialogen.Beantwoord(Kies("Goodwill"))
                                             w.K_groep.PerformClick()
                                             w.TB_toevoegen.PerformClick()
                                         End Sub)
                     a.TB_wijzig_activum.PerformClick()
                     ' The grid row shows the new name once the form has saved.
                     naam = a.adgv.CurrentRow.Cells(3).Value.ToString
                     ' A save the database refuses is shown, and the group is not renamed after it.
                     general.ExecuteSQL("CREATE TRIGGER weiger BEFORE UPDATE OF Middel ON activa BEGIN SELECT RAISE(ABORT, 'geweigerd'); END")
                     ' The trigger makes this save fail; Ok answers the message that reports it.
                     a.findrow(pand)
                     Dialogen.Beantwoord(Sub(f)
                                             Dialogen.Beantwoord(Kies("Goodwill"))
                                             CType(f, mitaro.F_Wijzig_item).K_groep.PerformClick()
                                             Dialogen.Beantwoord(Ok())
                                             CType(f, mitaro.F_Wijzig_item).TB_toevoegen.PerformClick()
                                         End Sub)
                     a.TB_wijzig_activum.PerformClick()
                     ' Dropped before the register closes, because closing saves again.
                     general.ExecuteSQL("DROP TRIGGER weiger")
                 End Sub)
        Assert.Equal("Foutieve invoer, svp een bedrag invoeren ", fout)
        Assert.Equal("Draaibank", naam)
        ' Pand keeps Gebouwen, so the refused save changed nothing in activa.
        Assert.Equal("Draaibank,12000,Goodwill|Pand,200000,Gebouwen|Aanbouw,50000,Gebouwen|Goodwill,40000,Goodwill", Waarde("SELECT Middel, Aanschaf, Groep FROM activa ORDER BY id"))
        ' Three log rows for Machine: name, group and purchase amount, the old amount written as
        ' "10000,00".
        Assert.Equal("activum,Machine,Draaibank|groep,Machines,Goodwill|bedrag investering,10000,00,12000", Waarde("SELECT veld, oud, nieuw FROM log WHERE activaid = ? ORDER BY id", machine))
        ' The refused save logged nothing for Pand.
        Assert.Equal("", Waarde("SELECT veld FROM log WHERE activaid = ?", pand))
    End Sub

    <Fact>
    Public Sub Wijzigen_in_het_eerste_boekjaar_via_editactiva()
        Dim soort As String = "", koppeling As String = "", datum As New List(Of String)
        Register(Sub(a)
                     ' Makes 2008 the first book year; editing then opens editactiva rather than
                     ' F_Wijzig_item.
                     general.ExecuteSQL("UPDATE NAW SET boekjaar1 = jaar")
                     ' With no rows shown there is nothing to edit.
                     a.Middelah.Text = "Kraan"
                     ' If the click or the Enter key below opened a dialog, it would be unexpected
                     ' and fail the final check.
                     a.TB_wijzig_activum.PerformClick()
                     ' Calls the grid's private key handler directly with Enter, the keyboard
                     ' route to the same edit.
                     GetType(mitaro.F_activa).GetMethod("adgv_KeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(a, {a.adgv, New KeyEventArgs(Keys.Enter)})
                     a.Middelah.Text = ""
                     a.findrow(machine)
                     a.adgv.CurrentRow.Cells(15).Value = "1"
                     Dialogen.Beantwoord(Sub(f)
                                             Dim e = CType(f, mitaro.editactiva)
                                             ' Choice "2" shows as "Behorend tot gebouw" and ends
                                             ' as gb_gw 2.
                                             Dialogen.Beantwoord(Kies("2"))
                                             e.K_avs.PerformClick()
                                             soort = e.Txtavsoms.Text
                                             ' Cancelling the chooser keeps the existing coupling,
                                             ' Machine's own id, as Activum sets gebouw = id.
                                             Dialogen.Beantwoord(Annuleer())
                                             e.K_kop.PerformClick()
                                             koppeling = e.Txtkoppeling.Text
                                             ' A refused date saves nothing and logs nothing.
                                             Dim investering = e.Txtdatinvest.Text
                                             ' 1-12-2008 lies after Machine's in-use date of
                                             ' 1-7-2008, so the save is refused with the in-use
                                             ' date message.
                                             e.Txtdatinvest.Text = "1-12-2008"
                                             Dialogen.Beantwoord(Ok(datum))
                                             e.TB_toevoegen.PerformClick()
                                             ' Count of all log rows right after the refusal,
                                             ' expected to be "0".
                                             datum.Add(general.ExecuteSQLReturn("SELECT count(*) FROM log"))
                                             ' Restores the date so the later save can pass.
                                             e.Txtdatinvest.Text = investering
                                             ' Couples Machine to Pand, stored as gebouw = Pand's
                                             ' id.
                                             Dialogen.Beantwoord(Kies(pand.ToString))
                                             e.K_kop.PerformClick()
                                             Dialogen.Beantwoord(Kies("Gebouwen"))
                                             e.K_groep.PerformClick()
                                             ' Logged as "willekeurige afs", after AvS, groep and
                                             ' the coupling in order.
                                             e.Cbwa.Checked = True
                                             e.TB_toevoegen.PerformClick()
                                         End Sub)
                     a.TB_wijzig_activum.PerformClick()
                 End Sub)
        Assert.Equal("Behorend tot gebouw", soort)
        Assert.Equal(machine.ToString, koppeling)
        Assert.Equal({"De ingebruikdatum moet groter of gelijk zijn aan de investeringsdatum", "0"}, datum.ToArray)
        Assert.Equal("2,Gebouwen," & pand & ",1", Waarde("SELECT gb_gw, Groep, gebouw, ondergrond FROM activa WHERE id = ?", machine))
        Assert.Equal("AvS|groep|willekeurige afs|gekoppeld aan", Waarde("SELECT veld FROM log WHERE activaid = ? ORDER BY id", machine))
    End Sub

    <Fact>
    Public Sub Verwijderen_met_woz_en_edocumenten()
        Register(Sub(a)
                     ' A document attached to Pand, expected to be removed with it.
                     general.ExecuteSQL("INSERT INTO edoc (activumnr, beschrijving) VALUES (?, 'factuur')", pand)
                     a.findrow(pand)
                     ' Answers the confirmation that the delete button asks for.
                     Dialogen.Beantwoord(Ok())
                     a.N_verw_activa.PerformClick()
                 End Sub)
        ' One query counts Pand's activa row, all woz rows and all edoc rows; Pand held the only
        ' row of the last two.
        Assert.Equal("0,0,0", Waarde("SELECT (SELECT count(*) FROM activa WHERE id = ?), (SELECT count(*) FROM woz), (SELECT count(*) FROM edoc)", pand))
    End Sub

    <Fact>
    Public Sub Zoeken_op_tekst_en_nummer()
        Dim gevonden As New List(Of String)
        Register(Sub(a)
                     ' Fills the search dialog's first text box and presses its accept button; dan
                     ' answers a follow-up dialog.
                     Dim zoek = Sub(tekst As String, dan As Action(Of Form))
                                    Dialogen.Beantwoord(Sub(f)
                                                            f.Controls.OfType(Of TextBox).First().Text = tekst
                                                            If dan IsNot Nothing Then Dialogen.Beantwoord(dan)
                                                            f.AcceptButton.PerformClick()
                                                        End Sub)
                                    a.TB_zoek.PerformClick()
                                    gevonden.Add(a.adgv.CurrentRow.Cells(3).Value.ToString)
                                End Sub
                     a.findrow(machine)
                     ' Starting from Machine, "AN" finds Pand and then "an" finds Aanbouw, so
                     ' matching ignores case and continues after the current row.
                     zoek("AN", Nothing)
                     zoek("an", Nothing)
                     ' With no match a message is recorded in gevonden and the current row stays
                     ' Aanbouw.
                     zoek("Kraan", Ok(gevonden))
                     Dialogen.Beantwoord(Ok())
                     ' Keys.D0 plus the id gives the digit key for that id, so this works only for
                     ' ids 0 to 9; Ok answers the dialog the key opens.
                     GetType(mitaro.F_activa).GetMethod("adgv_KeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(a, {a.adgv, New KeyEventArgs(Keys.D0 + goodwill)})
                     gevonden.Add(a.adgv.CurrentRow.Cells(3).Value.ToString)
                 End Sub)
        Assert.Equal({"Pand", "Aanbouw", "Geen activum gevonden met ""Kraan""", "Aanbouw", "Goodwill"}, gevonden.ToArray())
    End Sub

    <Fact>
    Public Sub Aantekening_toevoegen_en_wijzigen()
        Dim kolom As String = ""
        Register(Sub(a)
                     a.findrow(goodwill)
                     ' Sets the note text in row rij of the notes dialog and saves it.
                     Dim schrijf = Sub(rij As Integer, tekst As String)
                                       Dialogen.Beantwoord(Sub(f)
                                                               Dim o = CType(f, mitaro.opmerkingen)
                                                               o.DGV.Rows(rij).Cells("opm").Value = tekst
                                                               o.TB_toevoegen.PerformClick()
                                                           End Sub)
                                       a.TBaantekening.PerformClick()
                                   End Sub
                     schrijf(0, "Overname klantenbestand")
                     ' Writing row 0 again replaces the note, leaving one row with the new text.
                     schrijf(0, "Overname klanten Jansen")
                     ' Cell 30 shows the year of the asset's note, the same as activa.aantekening.
                     kolom = a.adgv.CurrentRow.Cells(30).Value.ToString
                 End Sub)
        Assert.Equal("2008", kolom)
        Assert.Equal("2008,Overname klanten Jansen,A", Waarde("SELECT jaar, opm, soort FROM opmerkingen WHERE activaid = ?", goodwill))
        Assert.Equal("2008", Waarde("SELECT aantekening FROM activa WHERE id = ?", goodwill))
    End Sub

    <Fact>
    Public Sub Desinvesteren_weigert_een_foute_datum()
        ' Starts as Nothing, so "" proves the value was read back from the database.
        Dim fout As String = "", geweigerd As String = Nothing
        Register(Sub(a)
                     ' A disposal the database refuses is not copied to the object's rows.
                     general.ExecuteSQL("CREATE TRIGGER weiger BEFORE UPDATE OF Middel ON activa BEGIN SELECT RAISE(ABORT, 'geweigerd'); END")
                     a.findrow(pand)
                     Dialogen.Beantwoord(Sub(f)
                                             ' Answers the message reporting the refused save.
                                             Dialogen.Beantwoord(Ok())
                                             CType(f, mitaro.F_desinvesteer).Txtdatdes.Text = "1-10-2008"
                                             CType(f, mitaro.F_desinvesteer).TB_toevoegen.PerformClick()
                                         End Sub)
                     a.TB_desinvesteren.PerformClick()
                     general.ExecuteSQL("DROP TRIGGER weiger")
                     ' Still "", the value Activum wrote, so the refused disposal stored no date.
                     geweigerd = general.ExecuteSQLReturn("SELECT Dd_desinvest FROM activa WHERE id = " & pand)
                     a.findrow(pand)
                     Dialogen.Beantwoord(Sub(f)
                                             Dim d = CType(f, mitaro.F_desinvesteer)
                                             ' An impossible date is refused with an error on the
                                             ' date box while the amount is kept.
                                             d.Txtdatdes.Text = "31-2-2008"
                                             d.Txtbedragdes.Text = "180000"
                                             d.TB_toevoegen.PerformClick()
                                             fout = d.ErrorProvider1.GetError(d.Txtdatdes)
                                             ' A valid date saves both the date and the amount.
                                             d.Txtdatdes.Text = "15-10-2008"
                                             d.TB_toevoegen.PerformClick()
                                         End Sub)
                     a.TB_desinvesteren.PerformClick()
                 End Sub)
        Assert.Equal("", geweigerd)
        Assert.Equal("Foutieve invoer, svp een geldige datum invoeren ", fout)
        Assert.Equal("15-10-2008,180000", Waarde("SELECT Dd_desinvest, Bedragdesinv FROM activa WHERE id = ?", pand))
    End Sub
End Class
