' Handlers for the asset grid adgv: delete, split, add, dispose, link, edit, WOZ values and group
' rename. Most follow one order: remember the current row's id in By_id, open a modal dialog that
' edits the bound row or the database, save with update_database, reload with init_view, then
' reselect the row with findrow. Cells are read by position: 0 is the id, 1 the type ("1" for an
' object), 2 the group, 3 the description, 4 gebouw, 5 the investment date and 13 the disposal
' date. Values read before init_view come from the old grid, so each handler reads its cells
' before reloading.
Partial Public Class F_activa

    ''' <summary>
    ''' Deletes the current asset after confirmation in F_afs_dialog. Deleting an object first
    ''' removes its WOZ values and unlinks its assets.
    ''' </summary>
    Private Sub N_verw_activa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_verw_activa.Click, VerwijderenActivumTsm.Click
        If adgv.RowCount = 0 Then
            Exit Sub
        End If

        F_afs_dialog.Text = "Verwijderen activum"
        F_afs_dialog.label1.Text = "Verwijderen  " & adgv.CurrentRow.Cells(3).Value.ToString
        F_afs_dialog.TS_annuleren.Visible = True
        F_afs_dialog.TS_ok.Visible = True
        '===================================================
        If F_afs_dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            '@ user klikt op OK, dus verwijderen
            If adgv.CurrentRow.Cells(1).Value.ToString = "1" Then
                '  verwijderen alle woz waarden, alleen als obj
                '===========================================
                ExecuteSQL("delete from woz where middel = " & adgv.CurrentRow.Cells(0).Value & "")
                ' Each asset whose gebouw is the object's gebouw becomes its own object again
                ' (gebouw = id), the state every unlinked asset has.
                ExecuteSQL("update activa set gebouw = id where gebouw = " & adgv.CurrentRow.Cells(4).Value & "")
            End If

            '  die na te lopen regel is nodig in verband met herstellen van de
            '  positionering van de dgv na verwijderen van een activum

            If adgv.CurrentRow.Index > 0 Then
                ' The row above is remembered so the grid can return near the deleted row. When
                ' the first row is deleted, By_id keeps its earlier value.
                By_id = adgv(0, adgv.CurrentRow.Index - 1).Value
            End If

            ' Both deletes read cell 0 before init_view reloads the grid, so they target the row
            ' that was confirmed.
            ExecuteSQL("delete from activa where id = " & adgv.CurrentRow.Cells(0).Value & "")
            ExecuteSQL("delete from edoc where activumnr = " & adgv.CurrentRow.Cells(0).Value & "")

            init_view()

            '===========================================
            If Val(By_id) > 0 And adgv.Rows.Count > 0 Then
                findrow(By_id)
            End If
        End If
    End Sub

    ''' <summary>
    ''' nieuwId is set only after a successful save. Otherwise it stays 0 and is still passed to
    ''' findrow.
    ''' </summary>
    Private Sub splitsActiva()
        Dim nieuwId As Integer
        '@ hier start de proc van splits activa
        '======================================
        If adgv.RowCount = 0 Then
            Exit Sub
        End If

        By_id = adgv.CurrentRow.Cells(0).Value.ToString()

        If splits.ShowDialog <> DialogResult.Cancel Then
            ' The split record is taken to be the one with the highest id. The note and the
            ' aantekening year are attached to that record, once it is saved.
            If update_database() Then
                nieuwId = ExecuteSQLReturn("select max(id) from activa")
                ' Single quotes in splits.sysaant are doubled so the note stays one SQL string
                ' literal. Soort 'S' marks the note as coming from a split.
                ExecuteSQL("insert into opmerkingen (activaid, jaar, opm, soort) values (" & nieuwId.ToString & " , '" & T_jaar.Text & "' , '" & Replace(splits.sysaant, "'", "''") & "', 'S')")

                ExecuteSQL("update activa set aantekening = '" & T_jaar.Text & "' where id = " & nieuwId.ToString & "")
            End If

            init_view()
            findrow(nieuwId)
        End If
    End Sub

    ''' <summary>
    ''' An asset can only be added once a book year is set. With no year, the standard book-year
    ''' dialog opens and is saved instead, and no add form is shown.
    ''' </summary>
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

            ' F_Add_item inserts the row itself. update_database then saves other pending grid
            ' edits, init_view loads the new row, and the highest id is taken to be the new asset,
            ' the same rule F_Add_item uses to set its gebouw.
            If F_Add_item.ShowDialog = DialogResult.Cancel Then
                Return
            Else
                update_database()
                init_view()

                findrow(Val(ExecuteSQLReturn("select max(id) from activa")))
                '==============================================================
            End If
        End If

        ' F_Add_item sets add_volgende to "1" when its checkbox is ticked, so the add form opens
        ' again until the box is cleared. Cancel returns at 267 and never reaches this line.
        If add_volgende = "1" Then
            TB_activum_toev.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' F_desinvesteer writes the date and amount into the grid row. This handler saves them and,
    ''' for an object, passes the date on to its linked assets.
    ''' </summary>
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
                ' Cell 13 holds the object's date text as F_desinvesteer formatted it (d-M-yyyy).
                ' It is copied to every row sharing the object's gebouw, the object included.
                ExecuteSQL("UPDATE activa SET Dd_desinvest = '" & adgv.CurrentRow.Cells(13).Value.ToString & "' " & "where gebouw = " & adgv.CurrentRow.Cells(4).Value & "")
            End If

            init_view()

            findrow(By_id)
        End If

    End Sub

    Private Sub TB_koppeling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_koppeling.Click, KoppelActivumTsm.Click
        ' eerst controleren of er gekoppeld kan worden - er moet toch wel min 1 gebouw zijn!!
        '===================================================================================
        If adgv.RowCount = 0 Then Exit Sub
        ' The sum over rows with gb_gw '1' is 0 only when no object exists, so linking has no
        ' target. The message then shows only OK.
        If Val(ExecuteSQLReturn("select sum(gb_gw) from activa where gb_gw = '1'")) = 0 Then
            F_afs_dialog.Text = "Koppelen activum"
            F_afs_dialog.label1.Text = "Er zijn nog geen objecten waaraan gekoppeld kan worden"
            F_afs_dialog.TS_annuleren.Visible = False
            F_afs_dialog.TS_ok.Visible = True
            F_afs_dialog.ShowDialog()
        Else
            By_id = adgv.CurrentRow.Cells(0).Value.ToString

            ' F_K_gebouw writes only cell 4 of the grid row. update_database runs here whatever
            ' the dialog returned, so that value is saved here.
            F_K_gebouw.ShowDialog()
            update_database()
            init_view()
            findrow(By_id)
        End If

    End Sub

    Private Sub TB_ovz_kop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ovz_kop.Click, overzichtkoppelingenTsm.Click
        F_overz_gebouw.ShowDialog()
    End Sub

    ''' <summary>
    ''' When naw's boekjaar1 equals its jaar, the full editactiva form is used. In any other year
    ''' F_Wijzig_item is used, which leaves out the cumulatives, the link and the disposal.
    ''' </summary>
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
        ' The year is read late-bound from cell 5, so the cell must hold a Date.
        F_Woz.investeringsjaar = CInt(adgv.CurrentRow.Cells(5).Value.year)
        F_Woz.ShowDialog()
    End Sub

    Private Sub TB_zoek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_zoek.Click, ZoekenTsm.Click
        zoekstring()
    End Sub

    Private Sub TBaantekening_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBaantekening.Click, AantekeningTS.Click
        aantekening()
    End Sub

    Private Sub me_factuur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles me_factuur.Click, FactuurTSM.Click
        factuurw()
    End Sub

    ''' <summary>
    ''' A group change made in F_w_groep renames that group everywhere, in activa and in grtbk, not
    ''' only on the current row. Quotes are doubled for the SQL literals.
    ''' </summary>
    Private Sub me_WijzigGroep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles me_WijzigGroep.Click
        Dim oudeGroep, nieuweGroep As Object
        ' With no rows there is no current asset whose group could change.
        If adgv.RowCount = 0 Then Exit Sub
        By_id = adgv.CurrentRow.Cells(0).Value.ToString
        oudeGroep = adgv.CurrentRow.Cells(2).Value.ToString()

        wie_kiest = "wijzig_groep"
        F_w_groep.ShowDialog()

        nieuweGroep = adgv.CurrentRow.Cells(2).Value.ToString()
        If oudeGroep <> nieuweGroep Then
            oudeGroep = Replace(oudeGroep, "'", "''")
            nieuweGroep = Replace(nieuweGroep, "'", "''")
            ExecuteSQL("UPDATE activa SET groep = '" & nieuweGroep & "' where groep = '" & oudeGroep & "'")
            ExecuteSQL("UPDATE grtbk SET groep = '" & nieuweGroep & "' where groep = '" & oudeGroep & "'")
            init_view()
            findrow(By_id)
        End If
    End Sub

    Private Sub TBnietopslaan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBnietopslaan.Click
        F_afs_dialog.Text = "Afsluiten"
        F_afs_dialog.label1.Text = "Afsluiten zonder opslaan ? "
        F_afs_dialog.TS_annuleren.Visible = True
        F_afs_dialog.TS_ok.Visible = True
        If F_afs_dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Sets Abort on F_activa without calling update_database, so pending grid edits are
            ' not saved here.
            DialogResult = Windows.Forms.DialogResult.Abort
        End If


    End Sub

    Private Sub TBsplits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBsplits.Click, SplitsRegelTSM.Click
        splitsActiva()
    End Sub

    ''' <summary>Saves NAW and activa; False when the activa rows could not be saved (the error is shown).</summary>
    Function update_database() As Boolean

        ' Validate first commits the value still being edited in the focused control. A NAW save
        ' error is shown but keeps the result True; only a failed activa save returns False.
        Validate()
        update_database = True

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
            update_database = False
        End Try

    End Function

    Private Sub WijzActivum()
        If adgv.RowCount <> 0 Then
            Dim vorige_status
            Dim nieuwe_status
            Dim nieuwe_groep
            Dim vorige_groep
            Dim vorige_gebouw

            ' Id, group, gebouw and type are captured before the dialog so the changes it makes
            ' can be detected afterwards.
            By_id = adgv.CurrentRow.Cells(0).Value.ToString
            vorige_groep = adgv.CurrentRow.Cells(2).Value.ToString
            vorige_gebouw = adgv.CurrentRow.Cells(4).Value.ToString
            vorige_status = adgv.CurrentRow.Cells(1).Value.ToString

            wie_kiest = "wijzig_item"
            If F_Wijzig_item.ShowDialog <> Windows.Forms.DialogResult.Cancel Then

                ' A failed save writes no log and leaves the linked rows and WOZ values alone;
                ' init_view shows what the database holds.
                If update_database() Then
                    ' Each logregels entry is an array whose order matches the eight parameters.
                    ' The entries are written only after the row is saved.
                    For Each regel As Object() In F_Wijzig_item.logregels
                        ExecuteSQL("insert into log (activaid, activaoms, boekjaar, gebruiker, datum, veld, oud, nieuw) values (?, ?, ?, ?, ?, ?, ?, ?)", regel)
                    Next

                    nieuwe_status = adgv.CurrentRow.Cells(1).Value.ToString
                    ' When an object stops being an object, assets that shared its gebouw are
                    ' unlinked and its WOZ values, stored under that gebouw value, are deleted.
                    If vorige_status = "1" And vorige_status <> nieuwe_status Then
                        ExecuteSQL("update activa set gebouw = id where gebouw = " & adgv.CurrentRow.Cells(4).Value & "")
                        ExecuteSQL("delete from woz where middel = " & adgv.CurrentRow.Cells(4).Value & "")
                    End If

                    nieuwe_groep = adgv.CurrentRow.Cells(2).Value.ToString
                    If vorige_groep <> nieuwe_groep Then
                        nieuwe_groep = Replace(nieuwe_groep, "'", "''")
                        ' The new group goes to every row that shared the old gebouw, that is the
                        ' object and its linked assets.
                        ExecuteSQL("UPDATE activa SET groep = '" & nieuwe_groep & "' where gebouw = " & vorige_gebouw & "")
                    End If
                End If

                init_view()
                findrow(By_id)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Follows the same steps as WijzActivum, but editactiva saves its own changes, so there is no
    ''' update_database call and no log writing here. Only an OK result triggers the unlinking and
    ''' the group update.
    ''' </summary>
    Private Sub wijzig_hisafs()
        Dim vorige_groep
        Dim vorige_gebouw
        Dim vorige_status
        Dim nieuwe_status
        Dim nieuwe_groep

        ' As in WijzActivum: with no rows there is no current asset to edit.
        If adgv.RowCount = 0 Then Exit Sub
        By_id = adgv.CurrentRow.Cells(0).Value.ToString
        vorige_groep = adgv.CurrentRow.Cells(2).Value.ToString
        vorige_gebouw = adgv.CurrentRow.Cells(4).Value.ToString
        vorige_status = adgv.CurrentRow.Cells(1).Value.ToString

        wie_kiest = "wijzig_item"
        If editactiva.ShowDialog = Windows.Forms.DialogResult.OK Then

            nieuwe_status = adgv.CurrentRow.Cells(1).Value.ToString
            If vorige_status = "1" And vorige_status <> nieuwe_status Then
                ExecuteSQL("update activa set gebouw = id where gebouw = " & adgv.CurrentRow.Cells(4).Value & "")
                ExecuteSQL("delete from woz where middel = " & adgv.CurrentRow.Cells(4).Value & "")
            End If

            nieuwe_groep = adgv.CurrentRow.Cells(2).Value.ToString
            If vorige_groep <> nieuwe_groep Then
                nieuwe_groep = Replace(nieuwe_groep, "'", "''")
                ExecuteSQL("UPDATE activa SET groep = '" & nieuwe_groep & "' where gebouw = " & vorige_gebouw & "")
            End If

            init_view()
            findrow(By_id)

        End If

    End Sub
End Class
