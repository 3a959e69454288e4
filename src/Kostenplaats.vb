''' <summary>
''' Maintains the cost centres of the kostenplaats table in grid DGV, sorted by code. Keys, toolbar
''' buttons and a double-click all lead to wijzig, voegtoe or verwijder. The first two open separate
''' dialog forms and reload the grid only when those return OK. Every reload goes through vul_grid,
''' which rebinds the table, reapplies the column layout and sets the edit and delete buttons.
''' </summary>
Public Class Kostenplaats


    ''' <summary>
    ''' Holds the count of referencing extra rows as text, which verwijder compares with the string
    ''' "0".
    ''' </summary>
    Friend aantal_gebruik As String

    Private Sub Kostenplaats_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Delete checks for rows first, but Enter goes to wijzig without that check.
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    ' F1 tries to open the online help page, and any failure to start it lands in
                    ' the Catch.
                    System.Diagnostics.Process.Start("http://www.helpsite.example/drupal/Faq/A43")
                Catch

                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")

                End Try
            Case Keys.Enter
                wijzig()
            Case Keys.Insert
                voegtoe()
            Case Keys.Delete
                If DGV.RowCount > 0 Then
                    verwijder()
                End If
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub wijzig()
        If kostenplaatsedit.ShowDialog = Windows.Forms.DialogResult.OK Then
            'wijziging gedaan.
            vul_grid()
        End If
    End Sub

    Private Sub voegtoe()
        If kostenplaats_add.ShowDialog = Windows.Forms.DialogResult.OK Then
            'wijziging gedaan.
            vul_grid()
        End If
    End Sub
    Private Sub verwijder()
        'kijk of kosten gebruikt worden.
        aantal_gebruik = general.ExecuteSQLReturn("select count(id) from extra where kostenplaatsid = " & CLng(DGV.CurrentRow.Cells(0).Value) & "")
        ' For example, a cost centre used by 3 extra rows returns "3" and takes this branch. The
        ' dialog result is ignored here, so nothing is deleted whichever button is pressed.
        If aantal_gebruik <> "0" Then
            'regel is in gebruik
            F_afs_dialog.Text = "Kostenplaats in gebruik"
            F_afs_dialog.label1.Text = DGV.CurrentRow.Cells(2).Value.ToString & " wordt NIET verwijderd."
            F_afs_dialog.TS_annuleren.Visible = True
            F_afs_dialog.TS_ok.Visible = True
            Call F_afs_dialog.ShowDialog()

        Else
            F_afs_dialog.Text = "Verwijderen kostenplaats"
            F_afs_dialog.label1.Text = DGV.CurrentRow.Cells(2).Value.ToString & " wordt verwijderd."
            F_afs_dialog.TS_annuleren.Visible = True
            F_afs_dialog.TS_ok.Visible = True
            If F_afs_dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The id comes from hidden column 0 of the current row. Reloading afterwards keeps
                ' the grid and button states in step with the table.
                general.ExecuteSQL("delete from kostenplaats where id = " & CLng(DGV.CurrentRow.Cells(0).Value) & "")
                vul_grid()
            End If
        End If
    End Sub

    Private Sub TS_voegtoe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_voegtoe.Click
        voegtoe()
    End Sub

    Private Sub TS_wijzig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_wijzig.Click
        wijzig()
    End Sub

    Private Sub TS_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_del.Click
        verwijder()
    End Sub

    Private Sub BTok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTok.Click
        Me.Close()
    End Sub

    Private Sub Kostenplaats_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vul_grid()
        opmaak_grid()
    End Sub
    Private Sub vul_grid()
        DGV.DataSource = general.CreateDataTable("Select * from kostenplaats order by code asc")
        ' A new table brings new columns, which need the layout again.
        opmaak_grid()
        ' Disabling edit and delete on an empty grid keeps the toolbar from acting on a missing
        ' current row.
        If DGV.RowCount > 0 Then
            TS_del.Enabled = True
            TS_wijzig.Enabled = True
        Else
            TS_del.Enabled = False
            TS_wijzig.Enabled = False
        End If
    End Sub
    Private Sub opmaak_grid()
        ' Relies on the table's column order of id, code, then description, which verwijder also
        ' reads as Cells(2).
        DGV.Columns(0).Visible = False 'ID
        DGV.Columns(1).Width = 40 ' kostenplaats
        DGV.Columns(2).Width = 300 'omschrijving

        'Dit is read_only dus geen opmaak toepassing voor verandering.
    End Sub

    Private Sub DGV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        wijzig()
    End Sub
End Class
