''' <summary>
''' Edits one fixed-asset row that is selected in F_activa's grid, and writes only the fields the
''' user changed. vulform copies the row's cells into the controls, then snapshots the control text
''' into the c-prefixed fields. On save, bepaal_wijzigingen compares the controls with those
''' snapshots and collects three things: SET fragments in wijzig_sql, parameter values in waarden,
''' and log inserts and relink statements in uitgesteld. TB_toevoegen_Click then validates, checks
''' the date order, runs one update for the row's id, and finally runs the deferred statements in
''' the order they were collected. The two checkboxes are tracked live and compared against grid
''' cells rather than against a snapshot.
''' </summary>
Public Class editactiva
    ''' <summary>
    ''' cCBherw and cCBwa hold the current checkbox codes ("c"/"f" and "1"/"0") as set by the
    ''' CheckedChanged handlers, not a load-time copy; bepaal_wijzigingen compares them with grid
    ''' cells 25 and 27.
    ''' </summary>
    Friend cCBherw As String
    Friend cCBwa As String
    ''' <summary>
    ''' The other c-prefixed fields are copies of the control text, taken at the end of vulform. A
    ''' field counts as changed only when its control's text differs from this copy.
    ''' </summary>
    Friend cTxtaanschaf As String
    Friend cTxtavs As String
    Friend cTxtbedragdes As String
    Friend cTxtcomingebr As String
    Friend ctxtcumcom As String
    Friend ctxtcumfisc As String
    Friend cTxtdatdes As String
    Friend cTxtdatingebr As String
    Friend cTxtdatinvest As String
    Friend ctxthir As String
    Friend cTxtkoppeling As String
    Friend cTxtperccom As String
    Friend cTxtpercfisc As String
    Friend ctxtrwcom As String
    Friend ctxtrwfisc As String
    Friend cT_groep As String
    Friend cTXTomschrijving As String
    ''' <summary>
    ''' Grid row index of the edited asset, stored as text at load.
    ''' </summary>
    Friend rij As String
    ''' <summary>
    ''' Holds comma-led SET fragments such as ", aanschaf = 100.00", joined by bepaal_wijzigingen
    ''' and turned into a full update by TB_toevoegen_Click.
    ''' </summary>
    Friend wijzig_sql As String
    Friend wijzigingen As Boolean
    ' The values of wijzig_sql's ? parameters, and the log and link statements that run only once the
    ' update itself has been written.
    Friend waarden As New List(Of Object)
    Friend uitgesteld As New List(Of String)

    ''' <summary>
    ''' Maps asset kind codes 0 to 3 to their description; an unknown code leaves the description as
    ''' it was. The link controls are shown only for kind 2. Unlike Txtavs_TextChanged, it never
    ''' moves focus.
    ''' </summary>
    Private Sub avsoms()
        Select Case Txtavs.Text
            Case "0"
                Txtavsoms.Text = "Overige"
            Case "1"
                Txtavsoms.Text = "Gebouw"
            Case "2"
                Txtavsoms.Text = "Behorend tot gebouw"
            Case "3"
                Txtavsoms.Text = "Goodwill"
        End Select
        If Txtavs.Text = "2" Then
            Txtkoppeling.Visible = True
            txtkopoms.Visible = True
            K_kop.Visible = True
        Else
            Txtkoppeling.Visible = False
            txtkopoms.Visible = False
            K_kop.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Clears and rebuilds the change set on every call, so a save stopped by the date check can be
    ''' retried without duplicate fragments or log lines. Each changed field adds one fragment and
    ''' one queued log insert through logfile, in the order the fields are checked here.
    ''' </summary>
    Private Sub bepaal_wijzigingen()
        wijzig_sql = ""
        waarden.Clear()
        uitgesteld.Clear()
        If cTxtavs <> Txtavs.Text Then                              'Activasoort
            wijzig_sql += ", gb_gw = ?"
            ' This is the only value passed through a ? parameter; waarden must stay in the same
            ' order as the ? marks in wijzig_sql.
            waarden.Add(Txtavs.Text)
            logfile("AvS", cTxtavs, Txtavs.Text)

            ' When the kind leaves 1, every row whose gebouw equals the original link value is
            ' pointed back at its own id. The statement is queued after this field's log line, so
            ' it runs after the main update.
            If cTxtavs = "1" And Not (Txtavs.Text = cTxtavs) Then
                uitgesteld.Add("update activa set gebouw = id where gebouw = " & cTxtkoppeling)
            End If
            ' When the kind leaves 2, this row gets gebouw set to its own id. Because queued
            ' statements run after the update, this value overrides any gebouw fragment added
            ' further down.
            If Not (Txtavs.Text = cTxtavs) And cTxtavs = "2" Then
                uitgesteld.Add("update activa set gebouw = id where id = " & F_activa.adgv.CurrentRow.Cells(0).Value.ToString)
            End If
        End If
        If cTxtdatinvest <> Txtdatinvest.Text Then                  'datum investering
            ' The date text is embedded in quotes exactly as typed, in whatever form IsDate
            ' accepted during validation.
            wijzig_sql += ", investering = '" & Txtdatinvest.Text & "'"
            logfile("datum investering", cTxtdatinvest, Txtdatinvest.Text)
        End If
        If cTxtdatingebr <> Txtdatingebr.Text Then                  'datum ingebruik
            wijzig_sql += ", ingebruik = '" & Txtdatingebr.Text & "'"
            logfile("fiscaal ingebruik", cTxtdatingebr, Txtdatingebr.Text)
        End If
        If cTxtcomingebr <> Txtcomingebr.Text Then                  'datum ingebruik commercie
            wijzig_sql += ", ingebruik_c = '" & Txtcomingebr.Text & "'"
            logfile("com. ingebruik", cTxtcomingebr, Txtcomingebr.Text)
        End If
        If cTXTomschrijving <> TXTomschrijving.Text Then                'activum
            ' The description is cut to 50 characters before the update and the log, and the
            ' control itself then shows the cut text.
            If Len(TXTomschrijving.Text) > 50 Then
                TXTomschrijving.Text = Strings.Left(TXTomschrijving.Text, 50)
            End If
            wijzig_sql += ", middel = " & general.DBText(TXTomschrijving.Text) & ""
            logfile("activum", cTXTomschrijving, TXTomschrijving.Text)
        End If
        If cTxtaanschaf <> Txtaanschaf.Text Then                        'bedrag investering
            ' Commas become points in both the old and the new text, so the SQL number literal and
            ' the log agree; for example "1234,50" becomes "1234.50". The comparison above uses
            ' the text before this replacement, so a field the user did not touch is not written.
            cTxtaanschaf = Replace(cTxtaanschaf, ",", ".")
            Txtaanschaf.Text = Replace(Txtaanschaf.Text, ",", ".")
            wijzig_sql += ", aanschaf = " & Txtaanschaf.Text & ""
            logfile("bedrag investering", cTxtaanschaf, Txtaanschaf.Text)
        End If
        If ctxthir <> txthir.Text Then                              'HIR
            txthir.Text = Replace(txthir.Text, ",", ".")
            ctxthir = Replace(ctxthir, ",", ".")
            wijzig_sql += ", Herinvres = " & txthir.Text & ""
            logfile("HIR", ctxthir, txthir.Text)
        End If
        If cTxtpercfisc <> Txtpercfisc.Text Then                        'afschrijvingspercentage fiscaal
            cTxtpercfisc = Replace(cTxtpercfisc, ",", ".")
            Txtpercfisc.Text = Replace(Txtpercfisc.Text, ",", ".")
            wijzig_sql += ", afschperc = " & Txtpercfisc.Text & ""
            logfile("afs fisc", cTxtpercfisc, Txtpercfisc.Text)
        End If
        If cTxtperccom <> Txtperccom.Text Then                      'afschrijvingspercentage commercie
            Txtperccom.Text = Replace(Txtperccom.Text, ",", ".")
            cTxtperccom = Replace(cTxtperccom, ",", ".")
            wijzig_sql += ", afs_p_c = " & Txtperccom.Text & ""
            logfile("afs com", cTxtperccom, Txtperccom.Text)
        End If
        If ctxtcumfisc <> txtcumfisc.Text Then                         'bedrag cumulatieve afschrijving fiscaal
            ctxtcumfisc = Replace(ctxtcumfisc, ",", ".")
            txtcumfisc.Text = Replace(txtcumfisc.Text, ",", ".")
            wijzig_sql += ", cum_afs = " & txtcumfisc.Text & ""
            logfile("cum afs fisc", ctxtcumfisc, txtcumfisc.Text)
        End If
        If ctxtcumcom <> txtcumcom.Text Then                           'bedrag cumulatieve afschrijving commercie
            ctxtcumcom = Replace(ctxtcumcom, ",", ".")
            txtcumcom.Text = Replace(txtcumcom.Text, ",", ".")
            wijzig_sql += ", cum_afs_c = " & txtcumcom.Text & ""
            logfile("cum afs com", ctxtcumcom, txtcumcom.Text)
        End If
        If ctxtrwfisc <> txtrwfisc.Text Then                        'restwaarde fiscaal
            ctxtrwfisc = Replace(ctxtrwfisc, ",", ".")
            txtrwfisc.Text = Replace(txtrwfisc.Text, ",", ".")
            wijzig_sql += ", Restwrd = " & txtrwfisc.Text & ""
            logfile("restwaarde fisc", ctxtrwfisc, txtrwfisc.Text)
        End If
        If ctxtrwcom <> txtrwcom.Text Then                          'restwaarde commercie
            ctxtrwcom = Replace(ctxtrwcom, ",", ".")
            txtrwcom.Text = Replace(txtrwcom.Text, ",", ".")
            wijzig_sql += ", rw_c = " & txtrwcom.Text & ""
            logfile("restwaarde com", ctxtrwcom, txtrwcom.Text)
        End If
        If cT_groep <> T_groep.Text Then                            'groep
            wijzig_sql += ", groep = " & general.DBText(T_groep.Text) & ""
            logfile("groep", cT_groep, T_groep.Text)
        End If
        ' The checkbox field is compared with the grid cell because CheckedChanged overwrites it.
        ' Example: cell 27 is "0" and the box is ticked, so cCBwa is "1"; ", ondergrond = '1'" is
        ' added and the log records "0" to "1".
        If cCBwa <> F_activa.adgv.CurrentRow.Cells(27).Value.ToString Then               'willekeurig
            wijzig_sql += ", ondergrond = '" & cCBwa & "'"
            logfile("willekeurige afs", F_activa.adgv.CurrentRow.Cells(27).Value.ToString, cCBwa)
        End If
        ' Works the same way for revaluation: cell 25 "f" with a ticked box gives ", fc = 'c'".
        If cCBherw <> F_activa.adgv.CurrentRow.Cells(25).Value.ToString Then             'herwaardering
            wijzig_sql += ", fc = '" & cCBherw & "'"
            logfile("herwaardering", F_activa.adgv.CurrentRow.Cells(25).Value.ToString, cCBherw)
        End If
        If cTxtkoppeling <> Txtkoppeling.Text Then                  'gekoppeld aan
            ' A non-empty link is written only for kind 2. In every other case, including a
            ' cleared link box, the row is linked to its own id from grid cell 0.
            If Txtavs.Text = "2" And Not String.IsNullOrEmpty(Txtkoppeling.Text) Then
                wijzig_sql += ", gebouw = " & Txtkoppeling.Text & ""
                logfile("gekoppeld aan", cTxtkoppeling, Txtkoppeling.Text)
            Else
                wijzig_sql += ", gebouw = " & F_activa.adgv.CurrentRow.Cells(0).Value.ToString
                logfile("gekoppeld aan", cTxtkoppeling, F_activa.adgv.CurrentRow.Cells(0).Value.ToString)
            End If
        End If
        ' An emptied disinvestment date is written as an empty quoted string, since
        ' Txtdatdes_Validating accepts empty text.
        If cTxtdatdes <> Txtdatdes.Text Then                        'datum desinvestering
            wijzig_sql += ", Dd_desinvest = '" & Txtdatdes.Text & "'"
            logfile("datum desinvestering", cTxtdatdes, Txtdatdes.Text)
        End If
        If cTxtbedragdes <> Txtbedragdes.Text Then                    'Bedrag desinvestering
            cTxtbedragdes = Replace(cTxtbedragdes, ",", ".")
            Txtbedragdes.Text = Replace(Txtbedragdes.Text, ",", ".")
            wijzig_sql += ", Bedragdesinv = " & Txtbedragdes.Text & ""
            logfile("bedrag desinvestering", cTxtbedragdes, Txtbedragdes.Text)
        End If
    End Sub
    ''' <summary>
    ''' Closes without building or writing any change set.
    ''' </summary>
    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub TB_toevoegen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click
        bepaal_wijzigingen()
        ' A non-empty change set always starts with a comma, so empty here means nothing changed;
        ' the form then closes without running validation.
        wijzig_sql = Trim(wijzig_sql)
        If String.IsNullOrEmpty(wijzig_sql) Then
            Me.Close()
            Me.Dispose()
        ElseIf Me.ValidateChildren = True Then
            ' Both texts passed IsDate during validation. If the investment date is later than the
            ' in-use date, the error dialog is shown and the method returns before any statement
            ' runs; the next click rebuilds the change set.
            If Convert.ToDateTime(Txtdatinvest.Text) > Convert.ToDateTime(Txtdatingebr.Text) Then
                F_afs_dialog.Text = "Foutieve datum"
                F_afs_dialog.label1.Text = "De ingebruikdatum moet groter of gelijk zijn aan de investeringsdatum"
                F_afs_dialog.TS_annuleren.Visible = False
                F_afs_dialog.TS_ok.Visible = True
                F_afs_dialog.ShowDialog()
                Exit Sub
            End If
            ' Drops the leading comma. For example, ", aanschaf = 100.00" (19 characters) keeps
            ' its right 18, giving "update activa set  aanschaf = 100.00"; the row is then chosen
            ' by grid cell 0.
            wijzig_sql = "update activa set " & Strings.Right(wijzig_sql, Len(wijzig_sql) - 1)
            general.ExecuteSQL(wijzig_sql & " where id = " & F_activa.adgv.CurrentRow.Cells(0).Value.ToString & "", waarden.ToArray())
            ' Log inserts and relink statements run only after the update, in the order
            ' bepaal_wijzigingen queued them.
            For Each sql As String In uitgesteld
                general.ExecuteSQL(sql)
            Next
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
            Me.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Keeps cCBherw in step with the box: checked gives "c", unchecked gives "f". This also fires
    ''' while vulform sets the box, before vulform replaces the field with the grid value.
    ''' </summary>
    Private Sub Cbherw_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbherw.CheckedChanged
        If Cbherw.Checked = True Then
            cCBherw = "c"
        Else
            cCBherw = "f"
        End If
    End Sub
    ''' <summary>
    ''' Works the same way for arbitrary depreciation: checked gives "1", unchecked gives "0".
    ''' </summary>
    Private Sub Cbwa_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbwa.CheckedChanged
        If Cbwa.Checked = True Then
            cCBwa = "1"
        Else
            cCBwa = "0"
        End If
    End Sub
    ''' <summary>
    ''' Escape closes the form without saving; unlike the cancel button, it does not call Dispose.
    ''' </summary>
    Private Sub editactiva_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Reads F_activa's current grid row. That row must still be current when saving, because the
    ''' update and the log statements read it again.
    ''' </summary>
    Private Sub editactiva_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        form_grid = True
        wie_kiest = "editactiva"
        rij = F_activa.adgv.CurrentCell.RowIndex.ToString
        ' The caption shows the asset id from cell 0 and its description from cell 3.
        Label1.Text = F_activa.adgv.CurrentRow.Cells(0).Value.ToString & ".  " & F_activa.adgv.CurrentRow.Cells(3).Value.ToString
        vulform()
    End Sub
    Private Sub K_avs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles K_avs.Click
        F_K_gb_gw.ShowDialog()
    End Sub
    Private Sub K_kop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles K_kop.Click
        ' The picker receives the asset id from F_activa.By_id. On OK, the chosen row's
        ' description and id are read back from the database using the id in its first cell; the
        ' boxes are refreshed either way.
        KoppelGebouw.activa_id = F_activa.By_id
        If KoppelGebouw.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtkopoms.Text = general.ExecuteSQLReturn("select middel from activa where id = " & KoppelGebouw.DGV.CurrentRow.Cells(0).Value & "")
            Txtkoppeling.Text = general.ExecuteSQLReturn("select id from activa where id = " & KoppelGebouw.DGV.CurrentRow.Cells(0).Value & "")
        End If
        txtkopoms.Refresh()
        Txtkoppeling.Refresh()
    End Sub
    Private Sub kopoms()
        ' Fills the link description from the database using the link id text; vulform calls it
        ' right after Txtkoppeling is set.
        txtkopoms.Text = general.ExecuteSQLReturn("select middel from activa where id = " & Txtkoppeling.Text & "")
    End Sub
    ''' <summary>
    ''' Queues one log insert per changed field instead of running it. The insert records the asset
    ''' id, the description cut to 50 characters, the booking year from row 0, cell 7 of
    ''' F_activa.nawdgv, the user, the current time, the field label, and the old and new text.
    ''' </summary>
    Private Sub logfile(ByVal veld As String, ByVal oud As String, ByVal nieuw As String)
        Dim middel As String = Trim(F_activa.adgv.CurrentRow.Cells(3).Value.ToString)
        If Len(middel) > 50 Then
            middel = Strings.Left(middel, 50)
        End If
        uitgesteld.Add("insert into log (activaid, activaoms, boekjaar, gebruiker, datum, veld, oud, nieuw) values (" & general.DBNum(F_activa.adgv.CurrentRow.Cells(0).Value.ToString) & " , " & general.DBText(middel) & " , " & general.DBText(F_activa.nawdgv.Rows(0).Cells(7).Value.ToString) & " , " & general.DBText(My.User.Name.Substring(My.User.Name.LastIndexOf("\") + 1)) & " , " & general.DBText(CStr(Now)) & " , " & general.DBText(veld) & " , " & general.DBText(oud) & " , " & general.DBText(nieuw) & ")")
    End Sub

    '   Validatie ********
    Private Sub Txtaanschaf_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txtaanschaf.Validating
        ' Rejects non-numeric text and anything Val reads as zero, such as "0.00". Setting
        ' e.Cancel keeps focus in this box.
        If Not IsNumeric(Txtaanschaf.Text) Or Val(Txtaanschaf.Text) = 0 Then
            Txtaanschaf.Focus()
            Txtaanschaf.SelectAll()
            ErrorProvider1.SetError(Txtaanschaf, "Foutieve invoer, svp een bedrag invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(Txtaanschaf, "")
        End If
    End Sub
    ''' <summary>
    ''' Runs when vulform loads the code and on every edit. An unknown code keeps the old
    ''' description and selects the text for retyping. Only kind 2 shows the building-link controls.
    ''' </summary>
    Private Sub Txtavs_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtavs.TextChanged
        Select Case Txtavs.Text
            Case "0"
                Txtavsoms.Text = "Overige"
            Case "1"
                Txtavsoms.Text = "Gebouw"
            Case "2"
                Txtavsoms.Text = "Behorend tot gebouw"
            Case "3"
                Txtavsoms.Text = "Goodwill"
            Case Else
                Txtavs.Focus()
                Txtavs.SelectAll()
        End Select
        If Txtavs.Text = "2" Then
            Txtkoppeling.Visible = True
            txtkopoms.Visible = True
            K_kop.Visible = True
        Else
            Txtkoppeling.Visible = False
            txtkopoms.Visible = False
            K_kop.Visible = False
        End If
    End Sub
    Private Sub Txtbedragdes_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txtbedragdes.Validating
        ' Accepts any number, including zero, unlike the purchase amount.
        If Not IsNumeric(Txtbedragdes.Text) Then
            Txtbedragdes.Focus()
            Txtbedragdes.SelectAll()
            ErrorProvider1.SetError(Txtbedragdes, "Foutieve invoer, svp een bedrag invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(Txtbedragdes, "")
        End If
    End Sub
    Private Sub TXTomschrijving_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TXTomschrijving.Validating
        ' An empty description is refused; there is no length check here because
        ' bepaal_wijzigingen cuts it to 50 characters.
        If String.IsNullOrEmpty(TXTomschrijving.Text) Then
            TXTomschrijving.Focus()
            TXTomschrijving.SelectAll()
            ErrorProvider1.SetError(TXTomschrijving, "Foutieve invoer, svp een omschrijving invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(TXTomschrijving, "")
        End If
    End Sub
    Private Sub txtcumcom_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtcumcom.Validating
        If Not IsNumeric(txtcumcom.Text) Then
            txtcumcom.Focus()
            txtcumcom.SelectAll()
            ErrorProvider1.SetError(txtcumcom, "Foutieve invoer, svp een bedrag invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txtcumcom, "")
        End If
    End Sub
    Private Sub txtcumfisc_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtcumfisc.Validating
        If Not IsNumeric(txtcumfisc.Text) Then
            txtcumfisc.Focus()
            txtcumfisc.SelectAll()
            ErrorProvider1.SetError(txtcumfisc, "Foutieve invoer, svp een bedrag invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txtcumfisc, "")
        End If
    End Sub
    Private Sub Txtdatdes_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txtdatdes.Validating
        ' Empty text is allowed and clears the error, meaning there is no disinvestment date; any
        ' other text must be a date.
        If String.IsNullOrEmpty(Txtdatdes.Text) Then
            ErrorProvider1.SetError(Txtdatdes, "")
        ElseIf Not IsDate(Txtdatdes.Text) Then
            Txtdatdes.Focus()
            Txtdatdes.SelectAll()
            ErrorProvider1.SetError(Txtdatdes, "Foutieve invoer, svp een datum invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(Txtdatdes, "")
        End If
    End Sub
    Private Sub Txtdatingebr_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txtdatingebr.Validating
        ' The in-use date is required; its order against the investment date is checked only at
        ' save.
        If Not IsDate(Txtdatingebr.Text) Then
            Txtdatingebr.Focus()
            Txtdatingebr.SelectAll()
            ErrorProvider1.SetError(Txtdatingebr, "Foutieve invoer, svp een geldige datum invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(Txtdatingebr, "")
        End If
    End Sub
    Private Sub Txtcomingebr_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txtcomingebr.Validating
        If Not IsDate(Txtcomingebr.Text) Then
            Txtcomingebr.Focus()
            Txtcomingebr.SelectAll()
            ErrorProvider1.SetError(Txtcomingebr, "Foutieve invoer, svp een geldige datum invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(Txtcomingebr, "")
        End If
    End Sub
    Private Sub Txtdatinvest_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txtdatinvest.Validating
        If Not IsDate(Txtdatinvest.Text) Then
            Txtdatinvest.Focus()
            Txtdatinvest.SelectAll()
            ErrorProvider1.SetError(Txtdatinvest, "Foutieve invoer, svp een geldige datum invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(Txtdatinvest, "")
        End If
    End Sub
    Private Sub Txthir_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txthir.Validating
        If Not IsNumeric(txthir.Text) Then
            txthir.Focus()
            txthir.SelectAll()
            ErrorProvider1.SetError(txthir, "Foutieve invoer, svp een bedrag invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txthir, "")
        End If
    End Sub
    Private Sub Txtperccom_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txtperccom.Validating
        If Not IsNumeric(Txtperccom.Text) Then
            Txtperccom.Focus()
            Txtperccom.SelectAll()
            ErrorProvider1.SetError(Txtperccom, "Foutieve invoer, svp een percentage invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(Txtperccom, "")
        End If
    End Sub
    Private Sub Txtpercfisc_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txtpercfisc.Validating
        If Not IsNumeric(Txtpercfisc.Text) Then
            Txtpercfisc.Focus()
            Txtpercfisc.SelectAll()
            ErrorProvider1.SetError(Txtpercfisc, "Foutieve invoer, svp een percentage invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(Txtpercfisc, "")
        End If
    End Sub
    Private Sub txtrwcom_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtrwcom.Validating
        If Not IsNumeric(txtrwcom.Text) Then
            txtrwcom.Focus()
            txtrwcom.SelectAll()
            ErrorProvider1.SetError(txtrwcom, "Foutieve invoer, svp een bedrag invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txtrwcom, "")
        End If
    End Sub
    Private Sub txtrwfisc_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtrwfisc.Validating
        If Not IsNumeric(txtrwfisc.Text) Then
            txtrwfisc.Focus()
            txtrwfisc.SelectAll()
            ErrorProvider1.SetError(txtrwfisc, "Foutieve invoer, svp een bedrag invoeren ")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txtrwfisc, "")
        End If
    End Sub

    '   Vulform formulier *******
    Private Sub vulform()
        ' Each control is filled from a fixed cell index of the grid's current row. Amounts are
        ' formatted with two decimals and percentages with three.
        TXTomschrijving.Text = F_activa.adgv.CurrentRow.Cells(3).Value.ToString                 'omschrijving
        T_groep.Text = F_activa.adgv.CurrentRow.Cells(2).Value.ToString                         'groep
        ' Setting this text fires Txtavs_TextChanged before avsoms runs.
        Txtavs.Text = F_activa.adgv.CurrentRow.Cells(1).Value.ToString                          'activasoort
        avsoms()
        Txtdatinvest.Text = F_activa.adgv.CurrentRow.Cells(5).Value                             'datum investering
        Txtdatingebr.Text = F_activa.adgv.CurrentRow.Cells(6).Value                             'ingebruikname
        Txtcomingebr.Text = F_activa.adgv.CurrentRow.Cells(29).Value                            'ingebruikname commercie
        Txtaanschaf.Text = Format(F_activa.adgv.CurrentRow.Cells(7).Value, "0.00")              'investeringsbedrag
        txthir.Text = Format(F_activa.adgv.CurrentRow.Cells(10).Value, "0.00")                  'hir
        Txtpercfisc.Text = Format(F_activa.adgv.CurrentRow.Cells(8).Value, "0.000")             'afschrijvingspercentage fiscaal
        Txtperccom.Text = Format(F_activa.adgv.CurrentRow.Cells(9).Value, "0.000")              'afschrijvingspercentage commercie
        txtcumfisc.Text = Format(F_activa.adgv.CurrentRow.Cells(16).Value, "0.00")               'cumulatieve afschrijving fiscaal
        txtcumcom.Text = Format(F_activa.adgv.CurrentRow.Cells(17).Value, "0.00")               'cumulatieve afschrijving commercie
        txtrwfisc.Text = Format(F_activa.adgv.CurrentRow.Cells(11).Value, "0.00")               'restwaarde fiscaal
        txtrwcom.Text = Format(F_activa.adgv.CurrentRow.Cells(12).Value, "0.00")                'restwaarde commercie
        ' Setting Checked fires Cbwa_CheckedChanged, which changes cCBwa; the snapshot below then
        ' replaces it with the cell text.
        Cbwa.Checked = F_activa.adgv.CurrentRow.Cells(27).Value.ToString                        'willekeurige afschrijving
        ' Cell 25 "f" leaves the box unchecked; any other value checks it.
        If F_activa.adgv.CurrentRow.Cells(25).Value.ToString = "f" Then                         'herwaardering
            Cbherw.Checked = False
        Else
            Cbherw.Checked = True
        End If
        Txtkoppeling.Text = F_activa.adgv.CurrentRow.Cells(4).Value.ToString                    'koppeling
        kopoms()
        Txtdatdes.Text = F_activa.adgv.CurrentRow.Cells(13).Value.ToString                      'desinvester
        Txtbedragdes.Text = Format(F_activa.adgv.CurrentRow.Cells(14).Value, "0.00")            'bedrag desinvestering

        ' The snapshots are taken after formatting, so they hold the same text the user sees. If
        ' they were taken earlier, every formatted field would look changed.
        cTxtavs = Txtavs.Text
        cTxtdatinvest = Txtdatinvest.Text
        cTxtdatingebr = Txtdatingebr.Text
        cTxtcomingebr = Txtcomingebr.Text
        cTxtaanschaf = Txtaanschaf.Text
        ctxthir = txthir.Text
        cTxtpercfisc = Txtpercfisc.Text
        cTxtperccom = Txtperccom.Text
        ctxtcumfisc = txtcumfisc.Text
        ctxtcumcom = txtcumcom.Text
        ctxtrwfisc = txtrwfisc.Text
        ctxtrwcom = txtrwcom.Text
        ' The checkbox snapshots come from the raw cells, replacing the values CheckedChanged set
        ' while the form was being filled.
        cCBwa = F_activa.adgv.CurrentRow.Cells(27).Value.ToString
        cCBherw = F_activa.adgv.CurrentRow.Cells(25).Value.ToString
        cTxtkoppeling = Txtkoppeling.Text
        cTxtdatdes = Txtdatdes.Text
        cTxtbedragdes = Txtbedragdes.Text
        cT_groep = T_groep.Text
        cTXTomschrijving = TXTomschrijving.Text
    End Sub

    ''' <summary>
    ''' After the group picker closes, an empty group keeps focus on the group box; otherwise a TAB
    ''' moves focus to the next control.
    ''' </summary>
    Private Sub K_groep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K_groep.Click
        F_k_groep.ShowDialog()
        If String.IsNullOrEmpty(T_groep.Text) Then
            T_groep.Focus()
        Else
            SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
