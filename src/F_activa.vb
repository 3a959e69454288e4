' Edits the activa table for the single client row held in the NAW table. On Load the form checks
' the activa columns it needs, adds two grid columns, picks a column layout from the fiscom
' setting and then calls init_view. init_view fills NAW into the hidden nawdgv grid, reads row 0
' to set the header text boxes, the selection year and the enabled menu items, and loads the
' matching activa rows. Each header text box copies its value back into row 0 of nawdgv on every
' change, so row 0 must exist before any box is set. On closing, NAW and activa edits are saved
' through their table adapters, the data set is cleared and the form disposes itself and
' F_k_groep.
Partial Public Class F_activa

    Friend By_id = ""
    ''' <summary>
    ''' Set in Load to activapath without its last four characters and shown in the window caption.
    ''' </summary>
    Friend titel = ""
    Friend add_volgende = ""
    Friend overzicht As String = ""
    Friend naam_org As String
    ''' <summary>
    ''' Holds the NAW year minus one; init_view splices it into the activa query.
    ''' </summary>
    Friend selectiejaar As String = ""
    Friend groepfilter As String
    Friend middelfilter As String
    Friend jaarfilter As String

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Under Mono a grid follows its binding source only once its handle exists, and a grid that lets
    ''' the user add rows keeps that new row before the data rows. The hidden NAW grid, whose row 0
    ''' init_view reads, gets both settled before Load fills it.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        nawdgv.AllowUserToAddRows = False
        nawdgv.Handle.ToString()
        ' Mono draws a tool-strip text box only as wide as the text box itself (0 px for the date),
        ' and its font needs more room than the designer's sizes: the boxes get a width and the
        ' filter captions their height.
        T_afsdatum.TextBox.MinimumSize = New Size(90, 0)
        BindingNavigatorPositionItem2.TextBox.MinimumSize = New Size(50, 0)
        For Each bijschrift As Label In {Lgroep, Lmiddel, Linvestering}
            bijschrift.Height = 15
        Next
        ' The base OnLoad raises Load, so the grid and toolbar settings above are in place before
        ' F_activa_Load and init_view run.
        MyBase.OnLoad(e)
    End Sub

    Private Sub F_activa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Show()
        ' When ontwikkeling is False the three menu items MEkostenplaatsen, MElokaties and
        ' ME_hisafs are hidden; each test reads the same flag.
        If ontwikkeling = False Then
            MEkostenplaatsen.Visible = False
        End If
        If ontwikkeling = False Then
            MElokaties.Visible = False
        End If
        If ontwikkeling = False Then
            ME_hisafs.Visible = False
        End If

        'controle extra velden
        DoesFieldExist("activa", "aantekening", activapath)
        DoesFieldExist("activa", "factuur", activapath)
        DateFieldExist("activa", "ingebruik_c", activapath)
        ME_log.Visible = existTable("log")
        ' Only rows where ingebruik_c is NULL take the ingebruik value; rows that already have one
        ' keep it on every later load.
        ExecuteSQL("UPDATE activa set ingebruik_c = ingebruik where (ingebruik_c IS NULL)")

        ' DataPropertyName ties each added column to its activa field, and Name lets other code
        ' look the column up by that field name.
        Dim dcol_tekening As New DataGridViewTextBoxColumn
        dcol_tekening.HeaderText = "Aan tekening"
        dcol_tekening.Width = 70
        dcol_tekening.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dcol_tekening.DataPropertyName = "aantekening"
        dcol_tekening.Name = "aantekening"
        adgv.Columns.Add(dcol_tekening)

        Dim dcol_e_document As New DataGridViewTextBoxColumn
        dcol_e_document.HeaderText = "E-document"
        dcol_e_document.Width = 80
        dcol_e_document.DataPropertyName = "factuur"
        dcol_e_document.Name = "factuur"
        adgv.Columns.Add(dcol_e_document)

        Me.KeyPreview = True
        ' Mid keeps all but the last four characters, so an activapath of "abcdefgh" gives "abcd".
        titel = Mid(activapath, 1, Len(activapath) - 4)
        Me.Text = My.Application.Info.ProductName & "                                             Activastaat " & titel

        ' Cells change only when code calls BeginEdit, so clicking a cell doesn't start an edit.
        Me.adgv.EditMode = DataGridViewEditMode.EditProgrammatically

        ' Any grondslag other than "aw-rw" shows the text without rw.
        If grondslag = "aw-rw" Then
            Me.TextBox14.Text = "Grondslag :  aw - rw - hir"
        Else
            Me.TextBox14.Text = "Grondslag :  aw - hir"
        End If

        wozdgv.Visible = False
        'kolom selectievakjes uitzetten
        F_kolom.woz_cor.Checked = False
        F_kolom.afsperc_nw.Checked = False
        F_kolom.bw31122006.Checked = False
        F_kolom.Berekening_gebouw.Checked = False
        F_kolom.com_afs_lj.Checked = False
        F_kolom.com_afs_vj.Checked = False
        F_kolom.fc_kolom.Checked = False
        F_kolom.fisc_afs_lj.Checked = False
        F_kolom.Fisc_afs_vj.Checked = False
        'kolommen fc, woz_cor, afsperc_nw, bw31122006
        woz_cor.Visible = False
        afsperc_nw.Visible = False
        bw31122006.Visible = False
        fc.Visible = False
        'verstopte kolommen
        afs.Visible = False
        afs_c.Visible = False
        afs_bak.Visible = False
        afs_bak_c.Visible = False


        ' Empty and "f" both use fisc_kolom, "c" uses com_kolom and "fc" uses fisc_com_kolom; any
        ' other value calls none of them and leaves the layout above.
        Select Case My.Settings.fiscom.ToString
            Case ""
                fisc_kolom()
            Case "f"
                fisc_kolom()
            Case "c"
                com_kolom()
            Case "fc"
                fisc_com_kolom()
        End Select

        gb_gw.ToolTipText = "Activa soort"
        investering.HeaderText = "Datum investering"
        ingebruik.HeaderText = "Ingebruik fiscaal"
        ingebruik_c.HeaderText = "Ingebruik commerc"
        Aanschaf.HeaderText = "Bedrag investering"
        afschper.HeaderText = "Afs.% fiscaal"
        afschper.ToolTipText = "Fiscaal afschrijvings percentage"
        afs_p_c.HeaderText = "Afs.% commerc"
        afs_p_c.ToolTipText = "Commerciëel afschrijvings percentage"
        herinvres.HeaderText = "Herinvest. reserve"
        herinvres.ToolTipText = "Herinvestering reserve"
        restwrd.HeaderText = "Rw fiscaal"
        restwrd.ToolTipText = "Residuwaarde fiscaal"
        rw_c.HeaderText = "Rw commerc"
        rw_c.ToolTipText = "Residuwaarde commerciëel"
        bedragdesinv.HeaderText = "Bedrag desinvest."
        Dd_desinvest.HeaderText = "Datum desinvest."
        Dd_desinvest.ToolTipText = "Datum desinvestering"
        cum_afs.HeaderText = "Cum_afs fiscaal"
        cum_afs.ToolTipText = "cumulatieve afschrijvingen fiscaal, t/m voorgaand boekjaar"
        cum_afs_c.HeaderText = "Cum_afs commerc"
        cum_afs_c.ToolTipText = "cumulatieve afschrijvingen commerciëel, t/m voorgaand boekjaar"
        afs.HeaderText = "Afs fiscaal"
        afs_c.HeaderText = "Afs commerc"

        gebouw.HeaderText = "Obj ect"

        adgv.ColumnHeadersHeight = 40
        ' Changes only where ingebruik_c is drawn, not its index in the Columns collection.
        ingebruik_c.DisplayIndex = 7
        ' Runs last so the column headers and layout are settled before data is filled.
        init_view()
    End Sub

    Private Sub F_activa_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Cursor.Current = Cursors.AppStarting
        ' Validate commits the focused control's value so EndEdit can push it into the data set.
        Me.Validate()
        ' Each table is saved in its own Try, so a failed NAW update still lets activa be saved;
        ' errors are only shown and closing goes ahead.
        Try
            NAWBindingSource.EndEdit()
            NAWTableAdapter.Update(LasDataSet.NAW)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Fout")
        End Try

        Try
            ActivaBindingSource.EndEdit()
            ActivaTableAdapter.Update(LasDataSet.activa)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Fout")
        End Try


        ' After both updates every row in LasDataSet is marked unchanged, then Clear empties its
        ' tables.
        LasDataSet.AcceptChanges()

        adgv = Nothing

        wozdgv = Nothing

        nawdgv = Nothing

        LasDataSet.Clear()

        F_k_groep.Dispose()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Everything below reads row 0 of nawdgv, so NAW must hold at least one row; an empty year in
    ''' cell 7 is replaced by 1900 first.
    ''' </summary>
    Private Sub init_view()
        NAWTableAdapter.Fill(LasDataSet.NAW)

        If (String.IsNullOrEmpty(nawdgv.Rows(0).Cells(7).Value.ToString())) Then
            nawdgv.Rows(0).Cells(7).Value = 1900
        End If

        selectiejaar = nawdgv.Rows(0).Cells(7).Value - 1

        initactiva()

        ' Resets the first select command to the unfiltered query; the filtered statement goes to
        ' FillByWhere.
        ActivaTableAdapter.SelectCommand(0).CommandText = "SELECT * FROM activa"
        ' RIGHT(Dd_desinvest, 4) takes the last four characters of the disposal date and compares
        ' them with selectiejaar: with year 2008 in NAW, selectiejaar is 2007 and rows disposed in
        ' 2007 or later, or with no disposal date, are loaded.
        ActivaTableAdapter.FillByWhere(LasDataSet.activa, "select * from activa where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= " & selectiejaar & ") OR (Dd_desinvest = '')")

        WozTableAdapter.Fill(LasDataSet.Woz)
        wozdgv.Visible = False

        ' Empty client and volgnr cells show as "0"; setting a box fires its TextChanged handler,
        ' which writes the value back into row 0.
        If (String.IsNullOrEmpty(nawdgv.Rows(0).Cells(1).Value.ToString())) Then
            T_clientnr.Text = "0"
        Else
            T_clientnr.Text = nawdgv.Rows(0).Cells(1).Value.ToString()
        End If

        If (String.IsNullOrEmpty(nawdgv.Rows(0).Cells(2).Value.ToString())) Then
            T_volgnr.Text = "0"
        Else
            T_volgnr.Text = nawdgv.Rows(0).Cells(2).Value.ToString()
        End If

        T_naam.Text = nawdgv.Rows(0).Cells(3).Value.ToString()
        T_adres.Text = nawdgv.Rows(0).Cells(4).Value.ToString()
        T_pc.Text = nawdgv.Rows(0).Cells(5).Value.ToString()
        T_wpl.Text = nawdgv.Rows(0).Cells(6).Value.ToString()
        ' T_jaar's handler writes the year back into cell 7 as text.
        T_jaar.Text = nawdgv.Rows(0).Cells(7).Value.ToString()

        ' These headers name the previous year: with T_jaar 2008 they read 2007 and 2007_com.
        afs_bak.HeaderText = Val(T_jaar.Text) - 1
        afs_bak_c.HeaderText = Val(T_jaar.Text) - 1 & "_com"

        ' An empty commercieel cell defaults to "f".
        If (String.IsNullOrEmpty(nawdgv.Rows(0).Cells("commercieel").Value.ToString())) Then
            nawdgv.Rows(0).Cells("commercieel").Value = "f"
        End If

        ' Enabled only when cell 9 holds a non-zero number; Val turns text that doesn't start with
        ' a digit into 0.
        If (String.IsNullOrEmpty(nawdgv.Rows(0).Cells(9).Value.ToString()) Or Val(nawdgv.Rows(0).Cells(9).Value.ToString()) = 0) Then
            ME_VorigBoekjaar.Enabled = False
        Else
            ME_VorigBoekjaar.Enabled = True
        End If

        T_afsdatum.Text = nawdgv.Rows(0).Cells(8).Value.ToString()
        ' afs_datum always starts as today, whatever date T_afsdatum shows.
        afs_datum = Date.Today

        '  interface functies

        If adgv.Rows.Count = 0 Then
            ' ME_StandaardBoekjaar is enabled only when the fill loaded no activa rows.
            ME_StandaardBoekjaar.Enabled = True
        Else
            ME_StandaardBoekjaar.Enabled = False
        End If
        ME_CummulatieveAfschrijvingen.Enabled = True

        ' ME_cumafs2006 needs the year to be exactly "2007", while MEOntbrWOZG below accepts any
        ' year from 2007 up.
        If nawdgv.Rows(0).Cells(7).Value.ToString = "2007" Then
            ME_cumafs2006.Enabled = True
        Else
            ME_cumafs2006.Enabled = False
        End If

        If Val(nawdgv.Rows(0).Cells(7).Value.ToString) >= 2007 Then
            MEOntbrWOZG.Enabled = True
        Else
            MEOntbrWOZG.Enabled = False
        End If


        ' The sort is set after the fill so rows show by groep, then gebouw, then investering.
        ActivaBindingSource.Sort = "groep ASC, gebouw ASC, investering ASC"

    End Sub

    Private Sub T_adres_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_adres.TextChanged
        ' Each change is copied into cell 4 of row 0, from where the closing save writes it to
        ' NAW.
        nawdgv.Rows(0).Cells(4).Value = T_adres.Text
    End Sub

    Private Sub T_clientnr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_clientnr.TextChanged
        ' Non-numeric input, an empty box included, stores 0 in cell 1 and selects the text so it
        ' can be retyped.
        If IsNumeric(T_clientnr.Text) Then
            nawdgv.Rows(0).Cells(1).Value = T_clientnr.Text
        Else
            nawdgv.Rows(0).Cells(1).Value = 0
            T_clientnr.SelectAll()
            T_clientnr.Focus()
        End If
    End Sub

    Private Sub T_jaar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_jaar.TextChanged
        ' The year is copied unchecked, and init_view isn't rerun, so selectiejaar and the afs_bak
        ' headers keep the year read at load.
        nawdgv.Rows(0).Cells(7).Value = T_jaar.Text
    End Sub

    Private Sub T_naam_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_naam.TextChanged
        nawdgv.Rows(0).Cells(3).Value = T_naam.Text
    End Sub

    Private Sub T_pc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_pc.TextChanged
        nawdgv.Rows(0).Cells(5).Value = T_pc.Text
    End Sub

    Private Sub T_volgnr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_volgnr.TextChanged
        ' Same rule as the client number, for cell 2: non-numeric text stores 0 and selects the
        ' box.
        If IsNumeric(T_volgnr.Text) Then
            nawdgv.Rows(0).Cells(2).Value = T_volgnr.Text
        Else
            nawdgv.Rows(0).Cells(2).Value = 0
            T_volgnr.SelectAll()
            T_volgnr.Focus()
        End If
    End Sub

    Private Sub T_wpl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_wpl.TextChanged
        nawdgv.Rows(0).Cells(6).Value = T_wpl.Text
    End Sub
End Class
