' Shows the rows of the lokatie table in a grid, where locations can be added, edited or deleted
' by key, toolbar button or double-click. Each of these routes calls wijzig, voegtoe or verwijder.
' Each of those opens a modal dialog and refills the grid through vul_grid only when the dialog
' returns OK. Before deleting, the code counts rows in the extra table that point to the selected
' location. It refuses the delete if any exist.
Imports System.Windows.Forms

Public Class lokaties

    Friend aantal_gebruik As String

    Private Sub lokaties_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' If starting the help page throws any exception, the user gets a no-connection message.
        Select Case e.KeyCode
            Case Keys.F1
                Try
                    System.Diagnostics.Process.Start("http://www.help.example/drupal/Faq/A43")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try
            Case Keys.Enter
                'enter
                wijzig()
            Case Keys.Insert
                'insert
                voegtoe()
            Case Keys.Delete
                'delete
                If DGV.RowCount > 0 Then verwijder()
            Case Keys.Escape
                'escape
                Me.Close()
        End Select
    End Sub


    Private Sub wijzig()
        If Lokatieedit.ShowDialog() = Windows.Forms.DialogResult.OK Then vul_grid()
    End Sub
    Private Sub voegtoe()
        If Lokatie_add.ShowDialog = Windows.Forms.DialogResult.OK Then vul_grid()
    End Sub

    Private Sub verwijder()
        ' Column 0 holds the id. The count comes back as a string, so it is compared with "0"
        ' below.
        aantal_gebruik = ExecuteSQLReturn("select count(id) from extra where lokatieid = " & CLng(DGV.CurrentRow.Cells(0).Value) & "")
        ' The location is still referenced. The dialog only informs the user, its result is
        ' ignored, and nothing is deleted.
        If aantal_gebruik <> "0" Then
            F_afs_dialog.Text = "Lokatie in gebruik"
            F_afs_dialog.label1.Text = DGV.CurrentRow.Cells(2).Value.ToString & " wordt NIET verwijderd."
            F_afs_dialog.TS_annuleren.Visible = True
            F_afs_dialog.TS_ok.Visible = True
            F_afs_dialog.ShowDialog()
        Else
            F_afs_dialog.Text = "Verwijderen lokatie"
            F_afs_dialog.label1.Text = DGV.CurrentRow.Cells(2).Value.ToString & " wordt verwijderd."
            F_afs_dialog.TS_annuleren.Visible = True
            F_afs_dialog.TS_ok.Visible = True
            ' The row is deleted only on OK. The refill then updates the rows and the button
            ' states.
            If F_afs_dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ExecuteSQL("delete from lokatie where id = " & CLng(DGV.CurrentRow.Cells(0).Value) & "")
                vul_grid()
            End If
        End If
    End Sub
#Region "errichting"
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

#End Region
    Private Sub vul_grid()
        DGV.DataSource = CreateDataTable("Select * from lokatie order by code asc")
        ' A new table brings new columns, which need the layout again.
        opmaak_grid()
        ' For example, deleting the last location leaves zero rows, which disables both edit and
        ' delete.
        If DGV.RowCount > 0 Then
            TS_del.Enabled = True
            TS_wijzig.Enabled = True
        Else
            TS_del.Enabled = False
            TS_wijzig.Enabled = False
        End If
    End Sub

    Private Sub lokaties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vul_grid()
        opmaak_grid()
    End Sub

    Private Sub opmaak_grid()
        ' The layout goes by column position, so the table needs at least three columns in this
        ' order.
        DGV.Columns(0).Visible = False
        DGV.Columns(1).Width = 40
        DGV.Columns(2).Width = 300
    End Sub

    Private Sub DGV_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        wijzig()


    End Sub
End Class
