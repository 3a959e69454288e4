Partial Public Class F_activa
    Inherits System.Windows.Forms.Form

    Private Sub TBnietopslaan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBnietopslaan.Click
        F_afs_dialog.Text = "Afsluiten"
        F_afs_dialog.label1.Text = "Afsluiten zonder opslaan ? "
        F_afs_dialog.TS_annuleren.Visible = True
        F_afs_dialog.TS_ok.Visible = True
        If F_afs_dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            DialogResult = Windows.Forms.DialogResult.Abort
        End If


    End Sub
    Private Sub TBsplits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBsplits.Click, SplitsRegelTSM.Click
        splitsActiva()
    End Sub

    ''' <summary>Saves NAW and activa; False when the activa rows could not be saved (the error is shown).</summary>
    Function update_database() As Boolean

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

            By_id = adgv.CurrentRow.Cells(0).Value.ToString
            vorige_groep = adgv.CurrentRow.Cells(2).Value.ToString
            vorige_gebouw = adgv.CurrentRow.Cells(4).Value.ToString
            vorige_status = adgv.CurrentRow.Cells(1).Value.ToString

            wie_kiest = "wijzig_item"
            If F_Wijzig_item.ShowDialog <> Windows.Forms.DialogResult.Cancel Then

                ' A failed save writes no log and leaves the linked rows and WOZ values alone;
                ' init_view shows what the database holds.
                If update_database() Then
                    For Each regel As Object() In F_Wijzig_item.logregels
                        ExecuteSQL("insert into log (activaid, activaoms, boekjaar, gebruiker, datum, veld, oud, nieuw) values (?, ?, ?, ?, ?, ?, ?, ?)", regel)
                    Next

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
                End If

                init_view()
                findrow(By_id)

            End If
        End If

    End Sub

    Private Sub zoeknummer(ByVal zoekid As String)
        Dim in_row As Integer = 0
        For in_row = 0 To adgv.Rows.Count - 1
            If adgv.Item(0, in_row).Value = Val(zoekid) Then
                adgv.CurrentCell = adgv.Item(3, in_row)
            End If
        Next
    End Sub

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

    Private Sub ME_hisafs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_hisafs.Click
        wijzig_hisafs()
    End Sub

    Private Sub filter_leeg()
        groepfilter = groepah.Text
        jaarfilter = invesah.Text
        middelfilter = Middelah.Text
        groepah.Text = ""
        invesah.Text = ""
        Middelah.Text = ""

    End Sub

    Private Sub filter_herstel()
        groepah.Text = groepfilter
        invesah.Text = jaarfilter
        Middelah.Text = middelfilter
    End Sub

End Class
