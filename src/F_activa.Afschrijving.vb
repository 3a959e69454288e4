' Computes yearly and cumulative depreciation, fiscal and commercial, for the asset rows in the
' adgv grid. The button handler validates the entered date and, for years after 2006, runs the
' gebouw/grond and WOZ checks. It then calls afschrijvingen, which reloads and classifies the rows
' through filterinit. From 2007 it also sets the 31-12-2006 book value and a new rate before the
' yearly amounts are computed. The grid cells, afs_datum and the activa table are shared state,
' and filterinit must run first because the later steps read the cell 15 category it writes;
' results are saved with update_database before F_las_afs is shown.
Partial Public Class F_activa

    Sub afschrijvingen()
        ' Convert.ToDateTime throws on text it cannot parse, which is why the click handler checks
        ' the date with general.ctrldatum before calling this.
        afs_datum = Convert.ToDateTime(T_afsdatum.Text)
        afs_datum_vj = "31-12-" + afs_datum.Year.ToString
        ' afs_datum_vj becomes the end of the preceding year: for 30-06-2008 the string gives
        ' 31-12-2008 and AddYears(-1) gives 31-12-2007.
        afs_datum_vj = afs_datum_vj.AddYears(-1)

        ' The two cases cover every year. From 2007 the book value in cell 23 and the rate in cell
        ' 22 are written before bereken_afschrijvingen runs.
        Select Case afs_datum.Year
            Case Is <= 2006
                filterinit(T_afsdatum.Text) : bereken_afschrijvingen()
            Case Is >= 2007
                filterinit(T_afsdatum.Text) : bereken_bw31122006() : bereken_afsperc_nw() : bereken_afschrijvingen()
                F_toets_bdmwaarde.ShowDialog()
        End Select

    End Sub

    Private Sub bereken_afschrijvingen()

        ' dagen is handed to Bereken_dagen_jaar and Bereken_dagen_jaar_c and replaced by their
        ' result for each row.
        Dim dagen As Object = 0

        For i As Object = 0 To adgv.Rows.Count - 1
            dagen = Bereken_dagen_jaar(dagen, i, afs_datum)
            ' Only rows marked "f" in cell 25 get a fiscal amount in cell 18 and all others get 0,
            ' while the commercial amount in cell 19 is computed for every row.
            If adgv.Rows(i).Cells(25).Value.ToString = "f" Then
                adgv.Rows(i).Cells(18).Value = afs_per_jaar(dagen, i)
            Else
                adgv.Rows(i).Cells(18).Value = 0
            End If

            dagen = Bereken_dagen_jaar_c(dagen, i, afs_datum)
            adgv.Rows(i).Cells(19).Value = afs_per_jaar_c(dagen, i)

        Next

    End Sub

    Private Sub bereken_afsperc_nw()
        'berekent de nieuwe afschrijvingsperc. (afschrijvingsperiode 5 respectievelijk 10 jaar)
        'voor activa die t/m 31-12-2006 in gebruik zijn genomen

        Dim aankoop_vervalperiode As Object = 1826.25 '5 * 365.25
        Dim aankoop2_vervalperiode As Object = 3652.5 '10 * 365.25
        Dim x
        Dim d31122006 As Date
        Dim aant_dgn As Object = 0
        Dim vervalperiode As Object = 0
        d31122006 = CDate("31-12-2006")

        For x = 0 To adgv.Rows.Count - 1
            ' Cell 22 is cleared for every row first, so assets started after 2006, or failing any
            ' test below, end with rate 0 rather than a value from an earlier run.
            adgv.Rows(x).Cells(22).Value = 0
            If adgv.Rows(x).Cells(6).Value <= d31122006 Then
                Select Case adgv.Rows(x).Cells(1).Value.ToString
                    Case "0"
                        If adgv.Rows(x).Cells(15).Value <> "3" Then
                            If adgv.Rows(x).Cells(8).Value > 20 Then
                                ' Days in use up to 31-12-2006, clamped to 0 for a later start.
                                ' Example: a start on 31-12-2004 gives 730 days, leaving 1826.25 -
                                ' 730 = 1096.25 days (about 3.0 years), so the rate is 100 /
                                ' 3.0014 ≈ 33.3.
                                aant_dgn = d31122006.Subtract(adgv.Rows(x).Cells(6).Value).totaldays
                                If aant_dgn < 0 Then
                                    aant_dgn = 0
                                End If
                                vervalperiode = aankoop_vervalperiode - aant_dgn
                                adgv.Rows(x).Cells(22).Value = 100 / (vervalperiode / 365.25)
                                ' When cells 10 and 11 add up to the 31-12-2006 value in cell 23,
                                ' the rate is forced to 0.
                                If adgv.Rows(x).Cells(10).Value + adgv.Rows(x).Cells(11).Value = adgv.Rows(x).Cells(23).Value Then
                                    adgv.Rows(x).Cells(22).Value = 0
                                End If
                                ' Use of more than five years makes the remaining period, and so
                                ' the rate, negative, which is clamped to 0.
                                If adgv.Rows(x).Cells(22).Value < 0 Then
                                    adgv.Rows(x).Cells(22).Value = 0
                                End If
                                If adgv.Rows(x).Cells(27).Value = 1 Then
                                    adgv.Rows(x).Cells(22).Value = 0
                                End If
                            End If
                        End If
                    Case "3"
                        If adgv.Rows(x).Cells(15).Value <> "3" Then
                            If adgv.Rows(x).Cells(8).Value > 10 Then
                                aant_dgn = d31122006.Subtract(adgv.Rows(x).Cells(6).Value).totaldays
                                If aant_dgn < 0 Then
                                    aant_dgn = 0
                                End If
                                ' Same calculation over ten years. A start on 31-12-2001 gives
                                ' 1826 days, leaving 1826.5 days (about 5.0 years) and a rate of
                                ' about 20. Unlike case "0", cell 27 is not checked here.
                                vervalperiode = aankoop2_vervalperiode - aant_dgn
                                adgv.Rows(x).Cells(22).Value = 100 / (vervalperiode / 365.25)
                                If adgv.Rows(x).Cells(10).Value + adgv.Rows(x).Cells(11).Value = adgv.Rows(x).Cells(23).Value Then
                                    adgv.Rows(x).Cells(22).Value = 0
                                End If
                                ' As for case "0": past the ten years the rate is 0, not negative.
                                If adgv.Rows(x).Cells(22).Value < 0 Then
                                    adgv.Rows(x).Cells(22).Value = 0
                                End If
                            End If
                        End If
                End Select
            End If
        Next
    End Sub

    Private Sub bereken_bw31122006()

        'berekent restant boekwaarde per 31-12-2006

        Dim x
        Dim d31122006 As Date
        Dim aant_dgn
        d31122006 = CDate("31-12-2006")
        aant_dgn = 0
        For x = 0 To adgv.Rows.Count - 1
            ' Only rows in use by 31-12-2006 whose cell 23 is still 0 are filled, so a value
            ' stored by an earlier run is kept.
            If adgv.Rows(x).Cells(6).Value <= d31122006 And adgv.Rows(x).Cells(23).Value = 0 Then
                aant_dgn = general.bereken_dagen(aant_dgn, x, d31122006)
                adgv.Rows(x).Cells(23).Value = general.boekwaarde(aant_dgn, x)
            End If
        Next
    End Sub

    Private Sub bereken_cum_afs()
        'berekent de cumulatieve afschrijvingen fiscaal en commercieel t/m het ingevulde jaar

        Dim boekwaarde_11, boekwaarde_11c
        Dim x
        Dim peildatum As Date
        Dim aant_dgn
        Dim teken As Integer = 1
        ' peildatum is the year end of the year typed in F_cum_afs, and filterinit classifies the
        ' rows against it, so rows in category 3 get 0 in cell 16 and cell 17.
        peildatum = CDate("31-12-" & Trim(F_cum_afs.TxtKeuze.Text))

        aant_dgn = 0
        filterinit(peildatum)
        For x = 0 To adgv.Rows.Count - 1
            ' teken follows the sign of cell 7 and is used in both formulas below.
            If adgv.Rows(x).Cells(7).Value < 0 Then
                teken = -1
            Else
                teken = 1
            End If
            adgv.Rows(x).Cells(22).Value = 0
            adgv.Rows(x).Cells(23).Value = 0
            aant_dgn = general.bereken_dagen(aant_dgn, x, peildatum)
            boekwaarde_11 = general.boekwaarde(aant_dgn, x)
            boekwaarde_11c = general.boekwaarde_c(aant_dgn, x)
            If adgv.Rows(x).Cells(15).Value.ToString = "3" Or adgv.Rows(x).Cells(8).Value.ToString = "0" Or adgv.Rows(x).Cells(25).Value.ToString = "c" Then
                'cumulatieve waarde op 0 indien categorie = 3, niet afschrijven of commercieel
                adgv.Rows(x).Cells(16).Value = 0
            Else
                ' Example: cell 7 = -1000, cell 10 = 0 and boekwaarde -600 give teken -1, then
                ' (1000 - 0) - 600 = 400, and 400 * -1 = -400.
                adgv.Rows(x).Cells(16).Value = ((adgv.Rows(x).Cells(7).Value * teken) - (adgv.Rows(x).Cells(10).Value * teken)) - (boekwaarde_11 * teken)
                adgv.Rows(x).Cells(16).Value = adgv.Rows(x).Cells(16).Value * teken
            End If
            ' The commercial rule tests cell 9 instead of cell 8, ignores cell 25 and does not
            ' subtract cell 10.
            If adgv.Rows(x).Cells(15).Value.ToString = "3" Or adgv.Rows(x).Cells(9).Value.ToString = "0" Then
                'commerciele cumulatieve waarde op 0 indien categorie = 3 of niet afschrijven
                adgv.Rows(x).Cells(17).Value = 0
            Else
                adgv.Rows(x).Cells(17).Value = (adgv.Rows(x).Cells(7).Value * teken) - (boekwaarde_11c * teken)
                adgv.Rows(x).Cells(17).Value = adgv.Rows(x).Cells(17).Value * teken
            End If
        Next

    End Sub

    Private Sub bt_ber_afs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ber_afs.Click
        ' ctrldatum rtn True or False
        If general.ctrldatum(T_afsdatum.Text) = False Then
            ' With an invalid date a dialog with only OK is shown, the field is reset to the year
            ' end and its text selected for retyping.
            F_afs_dialog.Text = "Afschrijvingsdatum"
            F_afs_dialog.label1.Text = "Geldige datum voor huidig boekjaar invoeren"
            F_afs_dialog.TS_annuleren.Visible = False
            F_afs_dialog.TS_ok.Visible = True
            F_afs_dialog.ShowDialog()
            T_afsdatum.Text = "31-12-" & T_jaar.Text
            T_afsdatum.Focus()
            T_afsdatum.Select(0, T_afsdatum.Text.Length)
        Else
            ' The checks run only when T_jaar is after 2006, and either one returning False ends
            ' the handler before anything is recalculated or saved.
            If Val(T_jaar.Text) > 2006 Then
                If controlekoppeling() = False Then
                    Exit Sub
                End If
                If controlewoz() = False Then
                    Exit Sub
                End If
            End If
            filter_leeg()
            afschrijvingen()
            Me.Cursor = Cursors.AppStarting

            update_database()
            naam_org = T_naam.Text

            ' Without licentie the name in T_naam and in nawdgv row 0 cell 3 reads "GEEN licentie"
            ' only while F_las_afs is open, and is then restored from naam_org.
            If licentie = False Then
                T_naam.Text = "GEEN licentie"
                nawdgv.Rows(0).Cells(3).Value = "GEEN licentie"
            End If

            adgv.SuspendLayout()

            F_las_afs.ShowDialog()

            If licentie = False Then
                T_naam.Text = naam_org
                nawdgv.Rows(0).Cells(3).Value = naam_org
            End If

            ' AcceptChanges marks the dataset rows unchanged after update_database has run.
            LasDataSet.AcceptChanges()
            init_view()
            T_afsdatum.Select(0, 0)
            filter_herstel()
            adgv.ResumeLayout()
            adgv.Focus()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Function controlekoppeling() As Object
        ' controleert gebouw/grond relaties
        Dim aant_mutaties As Double
        ' Counts activa rows with gb_gw '2' whose id equals their gebouw field, and whose
        ' Dd_desinvest is empty, null or ends in a year not before T_jaar. RIGHT(...,4) is
        ' compared as text, which orders four-digit years correctly, and any match blocks the
        ' calculation.
        aant_mutaties = Val(general.ExecuteSQLReturn("select count(id) from activa where id = gebouw and gb_gw = '2' and (Dd_desinvest = '' or Dd_desinvest IS NULL OR RIGHT(Dd_desinvest, 4) >= '" & Val(T_jaar.Text) & "')"))
        If aant_mutaties > 0 Then
            F_ctrl_toeb.ShowDialog()
            init_view()
            Me.Cursor = Cursors.Default
            Return False
        End If
        Return True
    End Function

    Function controlewoz() As Object
        ' controleert of voor grond een woz-waarde van het boekjaar aanwezig is
        Dim sql As String
        Dim aant_mutaties As Double
        ' Selects gb_gw '1' assets still held in the year and invested by its end that have no woz
        ' row for that year. The reply goes through Val, and only a result of 0 lets the
        ' calculation continue.
        sql = "select activa.id, activa.gb_gw, activa.middel, activa.investering, activa.aanschaf from activa where activa.gb_gw = '1' and (Dd_desinvest = '' or Dd_desinvest IS NULL OR RIGHT(Dd_desinvest, 4) >= '" & Val(T_jaar.Text) & "')" &
            "and RIGHT(Investering, 4) <= '" & Val(T_jaar.Text) & "' and activa.id not in ( select middel from woz where jaar = '" & Val(T_jaar.Text) & "')"
        aant_mutaties = Val(general.ExecuteSQLReturn(sql))
        If aant_mutaties = 0 Then
            Return True
        End If
        Me.Cursor = Cursors.Default
        ctrl_woz.ShowDialog()
        Return False

    End Function

    Private Sub filterinit(ByVal afsdatum As Object)
        afs_datum = afsdatum
        ' Clears afs, afs_c, woz_cor, wozwaarde and belegging in the database for the rows the
        ' filter keeps. The filter uses selectiejaar, not the year of afs_datum.
        ExecuteSQL("UPDATE activa set afs = 0, afs_c = 0, woz_cor = 0, wozwaarde = 0, belegging = '' where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" & selectiejaar & "') OR (Dd_desinvest = '')")
        ActivaTableAdapter.SelectCommand(0).CommandText = "SELECT * FROM activa"

        ' The table is reloaded with the same filter before the loop writes the category codes
        ' into cell 15.
        ActivaTableAdapter.FillByWhere(LasDataSet.activa, "select * from activa where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= " & selectiejaar & ") OR (Dd_desinvest = '')")

        'BEREKEN
        Dim intRow As Integer
        For intRow = 0 To adgv.Rows.Count - 1
            ' With afs_datum 31-12-2008, a cell 5 date of 15-03-2008 gives "1", one in 2005 gives
            ' "0", and one in 2009 gives "3".
            If CDate(adgv.Rows(intRow).Cells(5).Value.ToString) <= afs_datum Then
                If adgv.Rows(intRow).Cells(5).Value.year.ToString = afs_datum.Year.ToString Then
                    adgv.Rows(intRow).Cells(15).Value = "1"
                Else
                    adgv.Rows(intRow).Cells(15).Value = "0"
                End If
            Else
                adgv.Rows(intRow).Cells(15).Value = "3"
            End If
            If Not String.IsNullOrEmpty(adgv.Rows(intRow).Cells(13).Value.ToString) Then
                ' A cell 13 date in the same year, on or before afs_datum, overrides the code with
                ' "2". A later date in that year leaves the cell 5 result.
                If CDate(adgv.Rows(intRow).Cells(13).Value.ToString) <= afs_datum And Convert.ToDateTime(adgv.Rows(intRow).Cells(13).Value.ToString).Year = afs_datum.Year Then
                    adgv.Rows(intRow).Cells(15).Value = "2"
                End If
            End If
            If Not String.IsNullOrEmpty(adgv.Rows(intRow).Cells(13).Value.ToString) Then
                ' A cell 13 date in an earlier year overrides everything with "3".
                If Convert.ToDateTime(adgv.Rows(intRow).Cells(13).Value.ToString).Year < afs_datum.Year Then
                    adgv.Rows(intRow).Cells(15).Value = "3"
                End If
            End If
        Next


    End Sub

    Private Sub T_afsdatum_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_afsdatum.DoubleClick
        ' Sets the year end and runs the button handler, so the same validation and checks apply.
        T_afsdatum.Text = "31-12-" & Trim(T_jaar.Text)

        bt_ber_afs.PerformClick()

    End Sub

    Private Sub T_afsdatum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_afsdatum.TextChanged
        ' Keeps nawdgv row 0's afsdatum column in step with every edit of the field.
        nawdgv.Rows(0).Cells("afsdatum").Value = T_afsdatum.Text
    End Sub
End Class
