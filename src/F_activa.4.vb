Partial Public Class F_activa
    Inherits System.Windows.Forms.Form

    Private Sub fisc_com_kolom()
        '@ deze routine wordt gestart na klikken op de icoon fisc_com kolom 

        TB_fiscaal.Font = New System.Drawing.Font(TB_fiscaal.Font, FontStyle.Regular)
        TB_com.Font = New System.Drawing.Font(TB_com.Font, FontStyle.Regular)
        TB_fisc_com.Font = New System.Drawing.Font(TB_fisc_com.Font, FontStyle.Bold)

        afschper.Visible = True
        afs_p_c.Visible = True
        herinvres.Visible = True
        restwrd.Visible = True
        rw_c.Visible = True
        cum_afs.Visible = True
        cum_afs_c.Visible = True
        ingebruik.Visible = True
        ingebruik_c.Visible = True
        ' This year's and last year's depreciation show again as ticked in F_kolom.
        afs.Visible = F_kolom.fisc_afs_lj.Checked
        afs_c.Visible = F_kolom.com_afs_lj.Checked
        afs_bak.Visible = F_kolom.Fisc_afs_vj.Checked
        afs_bak_c.Visible = F_kolom.com_afs_vj.Checked
        ' The chosen column view is stored as "fc".
        My.Settings.fiscom = "fc"
    End Sub

    Private Sub fisc_kolom()
        '@ deze routine wordt gestart na klikken op de icoon fisc kolom 
        TB_fiscaal.Font = New System.Drawing.Font(TB_fiscaal.Font, FontStyle.Bold)
        TB_com.Font = New System.Drawing.Font(TB_com.Font, FontStyle.Regular)
        TB_fisc_com.Font = New System.Drawing.Font(TB_fisc_com.Font, FontStyle.Regular)

        afschper.Visible = True
        afs_p_c.Visible = False
        herinvres.Visible = True
        restwrd.Visible = True
        rw_c.Visible = False
        cum_afs.Visible = True
        cum_afs_c.Visible = False
        afs_c.Visible = False
        afs_bak_c.Visible = False
        ingebruik.Visible = True
        ingebruik_c.Visible = False
        afs.Visible = F_kolom.fisc_afs_lj.Checked
        afs_bak.Visible = F_kolom.Fisc_afs_vj.Checked
        ' The fiscal-only view is stored as "f" and hides every commercial column.
        My.Settings.fiscom = "f"
    End Sub

    Private Sub init_view()
        NAWTableAdapter.Fill(LasDataSet.NAW)

        ' An empty year is stored as 1900, so selectiejaar becomes 1899.
        If (String.IsNullOrEmpty(nawdgv.Rows(0).Cells(7).Value.ToString())) Then
            nawdgv.Rows(0).Cells(7).Value = 1900
        End If

        ' Assets disposed of in the previous year or later stay visible. Example: year 2008 gives
        ' selectiejaar 2007, so a Dd_desinvest ending in 2007 or later is shown. RIGHT(...,4) only
        ' works when the date text ends in a four-digit year.
        selectiejaar = nawdgv.Rows(0).Cells(7).Value - 1

        initactiva()

        ActivaTableAdapter.SelectCommand(0).CommandText = "SELECT * FROM activa"
        ActivaTableAdapter.FillByWhere(LasDataSet.activa, "select * from activa where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= " & selectiejaar & ") OR (Dd_desinvest = '')")

        WozTableAdapter.Fill(LasDataSet.Woz)
        wozdgv.Visible = False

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
        T_jaar.Text = nawdgv.Rows(0).Cells(7).Value.ToString()

        ' Example: year 2008 gives the headers "2007" and "2007_com".
        afs_bak.HeaderText = Val(T_jaar.Text) - 1
        afs_bak_c.HeaderText = Val(T_jaar.Text) - 1 & "_com"

        If (String.IsNullOrEmpty(nawdgv.Rows(0).Cells("commercieel").Value.ToString())) Then
            nawdgv.Rows(0).Cells("commercieel").Value = "f"
        End If

        If (String.IsNullOrEmpty(nawdgv.Rows(0).Cells(9).Value.ToString()) Or Val(nawdgv.Rows(0).Cells(9).Value.ToString()) = 0) Then
            ME_VorigBoekjaar.Enabled = False
        Else
            ME_VorigBoekjaar.Enabled = True
        End If

        T_afsdatum.Text = nawdgv.Rows(0).Cells(8).Value.ToString()
        ' afs_datum always gets today's date, whatever T_afsdatum holds.
        afs_datum = Date.Today

        '  interface functies

        If adgv.Rows.Count = 0 Then
            ME_StandaardBoekjaar.Enabled = True
        Else
            ME_StandaardBoekjaar.Enabled = False
        End If
        ME_CummulatieveAfschrijvingen.Enabled = True

        ' The cumulative 2006 entry is available only when the year is exactly 2007.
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


        ActivaBindingSource.Sort = "groep ASC, gebouw ASC, investering ASC"

    End Sub

    Private Sub invesah_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles invesah.KeyPress
        Select Case e.KeyChar
            ' Digits, backspace (8) and the period (46) are let through.
            Case "0"c To "9"c, Convert.ToChar(8), Convert.ToChar(46)
                e.KeyChar.ToString()
            Case Else
                ' Clearing KeyChar drops the key.
                e.KeyChar = Nothing
        End Select
    End Sub

    Private Sub filter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Middelah.TextChanged, groepah.TextChanged, invesah.TextChanged
        Dim z As String

        ' The year filter applies only once four characters are typed. Shorter input filters on
        ' name and group alone.
        If Len(invesah.Text) = 4 Then
            z = " and investering >= #1/1/" & invesah.Text & "# and investering <= #12/31/" & invesah.Text & "# "
        Else
            z = ""
        End If
        ' Single quotes are doubled so the typed text stays inside the filter's string literals.
        ActivaBindingSource.Filter = "Middel like '%" & Replace(Middelah.Text, "'", "''") & "%' and groep like '%" & Replace(groepah.Text, "'", "''") & "%'" & z
    End Sub

    Private Sub ME_cumafs2006_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ME_cumafs2006.Click

        F_cum_afs_2007.ShowDialog()
    End Sub

    Private Sub ME_CummulatieveAfschrijvingen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_CummulatieveAfschrijvingen.Click

        If F_cum_afs.ShowDialog <> DialogResult.Cancel Then

            ' The year after the chosen one becomes current. Example: choosing 2007 gives year
            ' 2008 and afsdatum 31-12-2008.
            T_jaar.Text = Val(F_cum_afs.TxtKeuze.Text) + 1
            T_jaar.Visible = True
            TextBox1.Visible = True
            T_afsdatum.Text = "31-12-" & T_jaar.Text
            nawdgv.Rows(0).Cells(7).Value = T_jaar.Text

            Try
                NAWBindingSource.EndEdit()
                NAWTableAdapter.Update(LasDataSet.NAW)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            bereken_cum_afs()
            update_database()
            init_view()

        End If

    End Sub

    Private Sub me_Desinvesteringen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles me_Desinvesteringen.Click
        overzicht = "des_investeringen.rpt"
        ovz_invest.ShowDialog()

    End Sub

    Private Sub me_factuur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles me_factuur.Click, FactuurTSM.Click
        factuurw()
    End Sub

    Private Sub ME_investeringen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_investeringen.Click

        overzicht = "investeringen.rpt"
        ovz_invest.ShowDialog()
    End Sub

    Private Sub ME_Kolommen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_Kolommen.Click
        F_kolom.ShowDialog()

    End Sub

    Private Sub Me_log_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_log.Click
        log.ShowDialog()

    End Sub

    Private Sub ME_OpenNieuwBoekjaar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_OpenNieuwBoekjaar.Click

        Me.Cursor = Cursors.AppStarting
        adgv.Hide()

        ' Edits are saved and the view reloaded first, so selectiejaar matches the current year
        ' before the rollover. The second save and reload pick up the new year.
        update_database()
        init_view()
        open_boekjaar()
        update_database()
        init_view()

        Me.Cursor = Cursors.Default
        adgv.Show()

    End Sub

    Private Sub ME_sam_invest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_sam_invest.Click

        overzicht = "samenvatting_investeringen.rpt"
        ovz_invest.ShowDialog()
    End Sub

    Private Sub ME_StandaardBoekjaar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_StandaardBoekjaar.Click

        F_stand_bkjr.ShowDialog()

        init_view()
    End Sub

    Private Sub ME_Verw_Desinvesteringen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_Verw_Desinvesteringen.Click
        update_database()
        ' The dataset is emptied after saving so the dialog works on the database alone. init_view
        ' fills it again afterwards.
        LasDataSet.Clear()
        F_verw_desinv.ShowDialog()
        init_view()

    End Sub

    Private Sub ME_VorigBoekjaar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_VorigBoekjaar.Click

        Me.Cursor = Cursors.AppStarting
        ' The afs_bak column header holds the previous year, so that header is the year this steps
        ' back to.
        T_afsdatum.Text = "31-12-" & Trim(afs_bak.HeaderText)
        T_jaar.Text = Trim(afs_bak.HeaderText)

        ' This undoes one rollover. Using the example above, cum_afs 400 minus afs_bak 100 gives
        ' back 300. afs_bak is then set to 0, so running it a second time subtracts nothing.
        ExecuteSQL("Update activa set cum_afs = cum_afs - afs_bak, afs_bak = 0 where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" & selectiejaar & "') OR (Dd_desinvest = '')")
        ExecuteSQL("Update activa set cum_afs_c = cum_afs_c - afs_bak_c , afs_bak_c = 0 where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" & selectiejaar & "') OR (Dd_desinvest = '')")

        ExecuteSQL("Update naw set vj_jaar = '0', jaar = '" & T_jaar.Text & "', afsdatum = '" & T_afsdatum.Text & "'")
        init_view()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub me_WijzigGroep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles me_WijzigGroep.Click
        Dim oudeGroep, nieuweGroep As Object
        ' With no rows there is no current asset whose group could change.
        If adgv.RowCount = 0 Then Exit Sub
        By_id = adgv.CurrentRow.Cells(0).Value.ToString
        oudeGroep = adgv.CurrentRow.Cells(2).Value.ToString()

        wie_kiest = "wijzig_groep"
        F_w_groep.ShowDialog()

        nieuweGroep = adgv.CurrentRow.Cells(2).Value.ToString()
        ' The group is renamed for every asset that has the old group and in grtbk, not only for
        ' this row. Quotes are doubled after the comparison, because the comparison uses the raw
        ' text.
        If oudeGroep <> nieuweGroep Then
            oudeGroep = Replace(oudeGroep, "'", "''")
            nieuweGroep = Replace(nieuweGroep, "'", "''")
            ExecuteSQL("UPDATE activa SET groep = '" & nieuweGroep & "' where groep = '" & oudeGroep & "'")
            ExecuteSQL("UPDATE grtbk SET groep = '" & nieuweGroep & "' where groep = '" & oudeGroep & "'")
            init_view()
            findrow(By_id)
        End If
    End Sub

    Private Sub ME_WOZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_woz.Click

        overzicht = "woz_overz.rpt"
        ovz_invest.ShowDialog()
    End Sub

    Private Sub MEjournaal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEjournaal.Click
        grootboek.ShowDialog()

    End Sub

    Private Sub MEkostenplaatsen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEkostenplaatsen.Click
        Kostenplaats.ShowDialog()
    End Sub

    Private Sub MElokaties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MElokaties.Click
        lokaties.ShowDialog()
    End Sub

    Private Sub MEnietgekoppeld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEnietgekoppeld.Click
        F_ctrl_toeb.ShowDialog()
        init_view()

    End Sub

    Private Sub MEOntbrWOZG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEOntbrWOZG.Click

        ctrl_woz.ShowDialog()

    End Sub

    Private Sub MEovzaantekeningen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEovzaantekeningen.Click

        overzicht = "opmerkingen.rpt"
        ovz_invest.ShowDialog()
    End Sub

    Private Sub MEperiodiekeafs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEperiodiekeafs.Click

        ' From 2007 onward both the link check and the WOZ check must pass before periodic
        ' depreciation runs.
        If Val(T_jaar.Text) > 2006 Then
            If controlekoppeling() = False Then
                Exit Sub
            End If

            If controlewoz() = False Then
                Exit Sub
            End If
        End If
        filter_leeg()
        periodeafs.ShowDialog()
        filter_herstel()
    End Sub

    Private Sub N_verw_activa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_verw_activa.Click, VerwijderenActivumTsm.Click
        Dim antwoord As Object
        If adgv.RowCount = 0 Then
            Exit Sub
        End If

        F_afs_dialog.Text = "Verwijderen activum"
        F_afs_dialog.label1.Text = "Verwijderen  " & adgv.CurrentRow.Cells(3).Value.ToString
        F_afs_dialog.TS_annuleren.Visible = True
        F_afs_dialog.TS_ok.Visible = True
        '===================================================
        antwoord = F_afs_dialog.ShowDialog()
        If antwoord = "1" Then
            '@ user klikt op OK, dus verwijderen
            If adgv.CurrentRow.Cells(1).Value.ToString = "1" Then
                '  verwijderen alle woz waarden, alleen als obj
                '===========================================
                ExecuteSQL("delete from woz where middel = " & adgv.CurrentRow.Cells(0).Value & "")
                ExecuteSQL("update activa set gebouw = id where gebouw = " & adgv.CurrentRow.Cells(4).Value & "")
            End If

            '  die na te lopen regel is nodig in verband met herstellen van de
            '  positionering van de dgv na verwijderen van een activum

            If adgv.CurrentRow.Index > 0 Then
                By_id = adgv(0, adgv.CurrentRow.Index - 1).Value
            End If

            ExecuteSQL("delete from activa where id = " & adgv.CurrentRow.Cells(0).Value & "")
            ' Documents attached to the asset are removed together with it.
            ExecuteSQL("delete from edoc where activumnr = " & adgv.CurrentRow.Cells(0).Value & "")

            init_view()

            '===========================================
            If Val(By_id) > 0 And adgv.Rows.Count > 0 Then
                findrow(By_id)
            End If
        End If
    End Sub

    Private Sub open_boekjaar()
        Dim lp As Object
        '@ hier start de proc van openen volgend boekjaar
        '================================================
        If Val(T_jaar.Text) > 2006 Then
            If controlekoppeling() = False Then
                Exit Sub
            End If

            If controlewoz() = False Then
                Exit Sub
            End If
        End If

        T_afsdatum.Text = "31-12-" & Trim(T_jaar.Text)
        afschrijvingen()
        naam_org = T_naam.Text
        ' Without a licence the client name is replaced only while F_las_afs is shown. It is put
        ' back before update_database, so the stored name is kept.
        If licentie = False Then
            T_naam.Text = "GEEN licentie"
            nawdgv.Rows(0).Cells(3).Value = "GEEN licentie"
        End If
        F_las_afs.ShowDialog()
        ' The database file is copied with the year as a suffix, e.g. activapath & "2008". This
        ' happens after the closing dialog and before the rollover updates below change the
        ' amounts.
        My.Computer.FileSystem.CopyFile(activapath, activapath & T_jaar.Text, True)
        T_naam.Text = naam_org
        nawdgv.Rows(0).Cells(3).Value = naam_org
        update_database()

        ' The rollover moves this year's depreciation into the cumulative total and keeps a copy
        ' in afs_bak so the step can be undone. Every right-hand side uses the value from before
        ' the update, e.g. cum_afs 300, afs 100 gives cum_afs 400, afs_bak 100, afs 0.
        ExecuteSQL("Update activa set cum_afs = cum_afs + afs, afs_bak = afs, afs = 0 where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" & selectiejaar & "') OR (Dd_desinvest = '')")
        ExecuteSQL("Update activa set cum_afs_c = cum_afs_c + afs_c, afs_bak_c = afs_c, afs_c = 0 where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" & selectiejaar & "') OR (Dd_desinvest = '')")

        ' This runs only when closing 2006. It stores the book value at 31-12-2006: 0 for filter
        ' '3', otherwise aanschaf minus cum_afs minus herinvres. The grid is then reloaded and the
        ' percentages recalculated.
        If T_afsdatum.Text = "31-12-2006" Then
            ExecuteSQL("Update activa set bw31122006 = 0 where filter = '3' and ((Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" & selectiejaar & "') OR (Dd_desinvest = ''))")
            ExecuteSQL("Update activa set bw31122006 = aanschaf - cum_afs - herinvres where filter <> '3' and ((Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" & selectiejaar & "') OR (Dd_desinvest = ''))")
            ActivaTableAdapter.SelectCommand(0).CommandText = "SELECT * FROM activa"
            ActivaTableAdapter.FillByWhere(LasDataSet.activa, "select * from activa where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= " & selectiejaar & ") OR (Dd_desinvest = '')")
            ' bereken_afsperc_nw is called once for each grid row.
            For lp = 0 To adgv.Rows.Count - 1
                bereken_afsperc_nw()
            Next
        End If

        ' Cell 9 gets the closed year. A non-empty, non-zero value there enables stepping back to
        ' the previous year in init_view.
        nawdgv.Rows(0).Cells(9).Value = Trim(T_jaar.Text)
        afs_bak.HeaderText = Trim(T_jaar.Text)

        ' T_jaar_TextChanged writes the new year into cell 7 as well. Example: closing 2008 sets
        ' the header to "2008" and the year to 2009.
        T_jaar.Text = Val(T_jaar.Text) + 1
        T_afsdatum.Text = "31-12-" & Trim(T_jaar.Text)

    End Sub

    Private Sub splitsActiva()
        Dim nieuwId As Integer
        '@ hier start de proc van splits activa
        '======================================
        If adgv.RowCount = 0 Then
            Exit Sub
        End If

        By_id = adgv.CurrentRow.Cells(0).Value.ToString()

        If splits.ShowDialog <> DialogResult.Cancel Then
            nieuwId = 0
            ' The split record is taken to be the one with the highest id. The note and the
            ' aantekening year are attached to that record, once it is saved.
            If update_database() Then
                nieuwId = ExecuteSQLReturn("select max(id) from activa")
                ExecuteSQL("insert into opmerkingen (activaid, jaar, opm, soort) values (" & nieuwId.ToString & " , '" & T_jaar.Text & "' , '" & Replace(splits.sysaant, "'", "''") & "', 'S')")

                ExecuteSQL("update activa set aantekening = '" & T_jaar.Text & "' where id = " & nieuwId.ToString & "")
            End If

            init_view()
            findrow(nieuwId)
        End If
    End Sub

    Private Sub T_adres_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_adres.TextChanged
        nawdgv.Rows(0).Cells(4).Value = T_adres.Text
    End Sub

    Private Sub T_afsdatum_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_afsdatum.DoubleClick
        T_afsdatum.Text = "31-12-" & Trim(T_jaar.Text)

        bt_ber_afs.PerformClick()

    End Sub

    Private Sub T_afsdatum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_afsdatum.TextChanged
        nawdgv.Rows(0).Cells("afsdatum").Value = T_afsdatum.Text
    End Sub

    Private Sub T_clientnr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_clientnr.TextChanged
        ' Text that is not numeric stores 0 and selects the field so it can be corrected.
        If IsNumeric(T_clientnr.Text) Then
            nawdgv.Rows(0).Cells(1).Value = T_clientnr.Text
        Else
            nawdgv.Rows(0).Cells(1).Value = 0
            T_clientnr.SelectAll()
            T_clientnr.Focus()
        End If
    End Sub

    Private Sub T_jaar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_jaar.TextChanged
        nawdgv.Rows(0).Cells(7).Value = T_jaar.Text
    End Sub

    Private Sub T_naam_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_naam.TextChanged
        nawdgv.Rows(0).Cells(3).Value = T_naam.Text
    End Sub

    Private Sub T_pc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_pc.TextChanged
        nawdgv.Rows(0).Cells(5).Value = T_pc.Text
    End Sub

    Private Sub T_volgnr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_volgnr.TextChanged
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

    Private Sub TB_activum_toev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_activum_toev.Click, ToevoegenActivumTsm.Click
        '@ bij het toevoegen van een activum is het noodzakelijk
        '  dat tenminste een boekjaar is opgegeven
        '  en de  standaarden opgegeven

        If String.IsNullOrEmpty(T_jaar.Text) Or Val(T_jaar.Text) = 0 Then
            F_stand_bkjr.ShowDialog()
            update_database()

        Else

            If adgv.RowCount > 0 Then By_id = adgv.CurrentRow.Cells(0).Value.ToString

            'invoeren middel
            '===============

            wie_kiest = "add_item"

            If F_Add_item.ShowDialog = DialogResult.Cancel Then
                Return
            Else
                update_database()
                init_view()

                findrow(Val(ExecuteSQLReturn("select max(id) from activa")))
                '==============================================================
            End If
        End If

        ' When add_volgende is "1" the button is clicked again, so a new asset can be added
        ' straight away.
        If add_volgende = "1" Then
            TB_activum_toev.PerformClick()
        End If

    End Sub

    Private Sub TB_com_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_com.Click

        com_kolom()

    End Sub

    Private Sub TB_desinvesteren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_desinvesteren.Click, DesinvesterenActivumTsm.Click
        '@     hier wordt een activum gedesinvesteerd
        '@      selecteer eerst een activum,
        '@      dan wordt het middel in een "onttrekt" view
        '@      gezet (alleen voor histafs.inc via Dd_desinvest

        If adgv.RowCount = 0 Then Exit Sub

        By_id = adgv.CurrentRow.Cells(0).Value.ToString

        If F_desinvesteer.ShowDialog <> DialogResult.Cancel Then
            ' Disposing of an object copies its disposal date (cell 13) to every asset whose
            ' gebouw equals the object's gebouw, once the object's own date is saved.
            If update_database() AndAlso adgv.CurrentRow.Cells(1).Value = 1 Then
                ExecuteSQL("UPDATE activa SET Dd_desinvest = '" & adgv.CurrentRow.Cells(13).Value.ToString & "' " & "where gebouw = " & adgv.CurrentRow.Cells(4).Value & "")
            End If

            init_view()

            findrow(By_id)
        End If

    End Sub

    Private Sub TB_fisc_com_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_fisc_com.Click
        fisc_com_kolom()
    End Sub

    Private Sub TB_fiscaal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_fiscaal.Click

        fisc_kolom()

    End Sub

    Private Sub TB_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_help.Click
        Try
            Cursor = Cursors.AppStarting
            Process.Start("http://www.assetdocs.example/drupal/Faq/A10")
            Cursor = Cursors.Default
        Catch
            Cursor = Cursors.Default
            MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
        End Try

    End Sub

    Private Sub TB_koppeling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_koppeling.Click, KoppelActivumTsm.Click
        ' eerst controleren of er gekoppeld kan worden - er moet toch wel min 1 gebouw zijn!!
        '===================================================================================
        If adgv.RowCount = 0 Then Exit Sub
        If Val(ExecuteSQLReturn("select sum(gb_gw) from activa where gb_gw = '1'")) = 0 Then
            F_afs_dialog.Text = "Koppelen activum"
            F_afs_dialog.label1.Text = "Er zijn nog geen objecten waaraan gekoppeld kan worden"
            F_afs_dialog.TS_annuleren.Visible = False
            F_afs_dialog.TS_ok.Visible = True
            F_afs_dialog.ShowDialog()
        Else
            By_id = adgv.CurrentRow.Cells(0).Value.ToString

            F_K_gebouw.ShowDialog()
            update_database()
            init_view()
            findrow(By_id)
        End If

    End Sub

    Private Sub TB_ovz_kop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ovz_kop.Click, overzichtkoppelingenTsm.Click
        F_overz_gebouw.ShowDialog()
    End Sub

    Private Sub TB_wijzig_activum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_wijzig_activum.Click, WijzigenActivumTsm.Click
        '@ bij aanvang van een nieuw boekjaar en bij aanmaken startbestand, ook naw bijwerken bij wijzigingen
        If ExecuteSQLReturn("Select boekjaar1 from naw") = ExecuteSQLReturn("Select jaar from naw") Then
            wijzig_hisafs()
        Else
            WijzActivum()
        End If

    End Sub

    Private Sub TB_woz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_woz.Click, WOZWwaardeInvoerenTsm.Click
        If adgv.RowCount = 0 Then Exit Sub
        F_Woz.activa_id = CInt(adgv.CurrentRow.Cells(0).Value.ToString)
        F_Woz.activum = adgv.CurrentRow.Cells(3).Value.ToString
        F_Woz.investeringsjaar = CInt(adgv.CurrentRow.Cells(5).Value.year)
        F_Woz.ShowDialog()
    End Sub

    Private Sub TB_zoek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_zoek.Click, ZoekenTsm.Click
        zoekstring()
    End Sub

    Private Sub TBaantekening_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBaantekening.Click, AantekeningTS.Click
        aantekening()
    End Sub

End Class
