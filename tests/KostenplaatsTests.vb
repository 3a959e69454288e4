''' <summary>
''' Kostenplaats and lokaties (development menu) with their add and edit dialogs, tested through
''' the forms' own buttons in an opened register.
''' </summary>
Public Class KostenplaatsTests

    ''' <summary>Opens a new register (open_av makes the tables) and adds rows code/omschrijving.</summary>
    Private Shared Sub Register(ByVal tabel As String, ByVal ParamArray rijen() As String)
        ' NieuweLas supplies the path of a fresh register file. Each call therefore starts from
        ' its own file, and rows from an earlier theory case cannot leak in.
        Dim pad = NieuweLas()
        ' My.Settings is shared by every test in the run, so the method is set explicitly before
        ' each open. Without this, the register could open in whatever view the previous test left
        ' behind.
        mitaro.My.Settings.methode = "aw-rw"
        ' Reset drops answers still queued by an earlier test. The single answer queued next
        ' closes the form that OpenRecent shows, which leaves the opened file's tables ready for
        ' the inserts below.
        Dialogen.Reset()
        Dialogen.Beantwoord(Sub(f) f.Close())
        OpenRecent(pad)
        For Each r In rijen
            ' Each entry is split on '/' into the two parameters, so "A1/Eerste" gives code A1 and
            ' omschrijving Eerste. An entry must therefore hold exactly one '/'. tabel is
            ' concatenated into the SQL, so it must be a real table name.
            general.ExecuteSQL("INSERT INTO " & tabel & " (code, omschrijving) VALUES (?, ?)", r.Split("/"c))
        Next
    End Sub

    ''' <summary>Shows Kostenplaats or lokaties modally and runs actie on its grid and toolbar.</summary>
    Private Shared Sub Beheer(ByVal tabel As String, ByVal actie As Action(Of DataGridView, ToolStrip))
        ' lokaties is the default form. Any tabel other than "kostenplaats", including "lokatie",
        ' opens the lokaties form.
        Dim scherm As Form = mitaro.My.MyProject.Forms.lokaties
        If tabel = "kostenplaats" Then scherm = mitaro.My.MyProject.Forms.Kostenplaats
        ' The answer runs while the form is shown modally, so actie sees a loaded grid. Closing
        ' the form afterwards is what lets ShowDialog return. The grid and toolbar are looked up
        ' by the top-level control names "DGV" and "TS".
        Dialogen.Beantwoord(Sub(f)
                                actie(CType(f.Controls("DGV"), DataGridView), CType(f.Controls("TS"), ToolStrip))
                                f.Close()
                            End Sub)
        scherm.ShowDialog()
        ' Both default instances are dropped, so the next Beheer call builds a new form instead of
        ' reusing the closed one.
        mitaro.My.MyProject.Forms.Kostenplaats = Nothing
        mitaro.My.MyProject.Forms.lokaties = Nothing
        ' Every Beheer call ends with two checks: nothing recorded in Onverwacht, and zero Open.
        Assert.Empty(Dialogen.Onverwacht)
        Assert.Equal(0, Dialogen.Open)
    End Sub

    ''' <summary>
    ''' Cells 1 and 2 hold code and omschrijving, as the comparison with Tabel shows. Rows are
    ''' joined in grid order as "code/omschrijving;…". A row whose cell value is Nothing would throw
    ''' here.
    ''' </summary>
    Private Shared Function Inhoud(ByVal dgv As DataGridView) As String
        Return String.Join(";", dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString & "/" & r.Cells(2).Value.ToString))
    End Function

    ''' <summary>
    ''' Rows come from the database sorted by code. Equality with Inhoud therefore also checks that
    ''' the grid lists rows in code order.
    ''' </summary>
    Private Shared Function Tabel(ByVal naam As String) As String
        Return String.Join(";", general.CreateDataTable("SELECT code, omschrijving FROM " & naam & " ORDER BY code").Select().Select(Function(r) r(0).ToString & "/" & r(1).ToString))
    End Function

    <Theory>
    <InlineData("kostenplaats")>
    <InlineData("lokatie")>
    Public Sub Toevoegen_kan_alleen_met_een_code(ByVal naam As String)
        Register(naam, "A1/Eerste")
        ' TS_ok.Enabled is sampled three times: on opening, after a whitespace-only code with a
        ' description filled in, and after a real code.
        Dim ok As New List(Of Boolean)
        Dim grid As String = ""
        Beheer(naam, Sub(dgv, ts)
                         ' This answer is queued before the toolbar click so it is waiting when
                         ' the add dialog opens. Both tables use the same kostenplaats_add class.
                         Dialogen.Beantwoord(Sub(f)
                                                 Dim d = CType(f, mitaro.kostenplaats_add)
                                                 ok.Add(d.TS_ok.Enabled)
                                                 d.TB_omschrijving.Text = "Kantoor"
                                                 d.TB_code.Text = "  "
                                                 ok.Add(d.TS_ok.Enabled)
                                                 d.TB_code.Text = "K1"
                                                 ok.Add(d.TS_ok.Enabled)
                                                 d.TS_ok.PerformClick()
                                             End Sub)
                         ts.Items("TS_voegtoe").PerformClick()
                         ' The grid is read inside actie, while the form is still open and after
                         ' the dialog has added K1.
                         grid = Inhoud(dgv)
                     End Sub)
        ' A description alone, or a code of only spaces, leaves OK disabled. Only the non-blank
        ' code "K1" enables it.
        Assert.Equal({False, False, True}, ok.ToArray())
        Assert.Equal("A1/Eerste;K1/Kantoor", grid)
        ' The grid must match the stored table, so the dialog's OK both shows and saves the row.
        Assert.Equal(grid, Tabel(naam))
    End Sub

    <Theory>
    <InlineData("kostenplaats")>
    <InlineData("lokatie")>
    Public Sub Wijzigen_toont_en_bewaart_de_huidige_regel(ByVal naam As String)
        Register(naam, "A1/Eerste", "B2/Tweede")
        Dim getoond As String = ""
        Dim grid As String = ""
        Beheer(naam, Sub(dgv, ts)
                         Dialogen.Beantwoord(Sub(f)
                                                 Dim d = CType(f, mitaro.kostenplaats_add)
                                                 getoond = d.TB_code.Text & "/" & d.TB_omschrijving.Text
                                                 d.TB_code.Text = "B3"
                                                 d.TB_omschrijving.Text = "Gewijzigd"
                                                 d.TS_ok.PerformClick()
                                             End Sub)
                         ' Rows are in code order, so row 1 is B2. The dialog must open pre-filled
                         ' with that current row, not with the first row.
                         dgv.CurrentCell = dgv.Rows(1).Cells(1)
                         ts.Items("TS_wijzig").PerformClick()
                         grid = Inhoud(dgv)
                     End Sub)
        Assert.Equal("B2/Tweede", getoond)
        ' There are still two rows, so editing replaces B2 in place rather than adding B3 beside
        ' it.
        Assert.Equal("A1/Eerste;B3/Gewijzigd", grid)
        Assert.Equal(grid, Tabel(naam))
    End Sub

    <Theory>
    <InlineData("kostenplaats")>
    <InlineData("lokatie")>
    Public Sub Verwijderen_houdt_een_gebruikte_regel(ByVal naam As String)
        Register(naam, "A1/Gebruikt", "B2/Vrij")
        ' The column name is built from naam, giving kostenplaatsid or lokatieid. The extra row
        ' therefore points at A1's id, which makes A1 the row in use.
        general.ExecuteSQL("INSERT INTO extra (activumnr, " & naam & "id) VALUES (1, ?)", general.ExecuteSQLReturn("SELECT id FROM " & naam & " WHERE code = 'A1'"))
        Dim bericht As New List(Of String)
        Dim grid As String = ""
        ' Dialogen answers a form shown again only after an idle pass, so each delete gets its own Beheer.
        Beheer(naam, Sub(dgv, ts)
                         ' The queued answer receives bericht, and the delete's message text is
                         ' compared against it below.
                         Dialogen.Beantwoord(Ok(bericht))
                         ' No cell is chosen here, so the delete acts on the grid's default
                         ' current row, A1. That is the row in use.
                         ts.Items("TS_del").PerformClick()
                     End Sub)
        Beheer(naam, Sub(dgv, ts)
                         Dialogen.Beantwoord(Ok(bericht))
                         dgv.CurrentCell = dgv.Rows(1).Cells(1)
                         ts.Items("TS_del").PerformClick()
                         grid = Inhoud(dgv)
                     End Sub)
        ' The messages arrive in order: a refusal for the used row, then a confirmation for the
        ' free one.
        Assert.Equal({"Gebruikt wordt NIET verwijderd.", "Vrij wordt verwijderd."}, bericht.ToArray())
        Assert.Equal("A1/Gebruikt", grid)
        Assert.Equal(grid, Tabel(naam))
    End Sub
End Class
