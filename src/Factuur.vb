''' <summary>
''' The E-documents of the current asset of F_activa (table edoc): a file is stored in the
''' activastaat, opened from a copy in templas, or deleted. The asset's factuur field is "J"
''' while it has documents.
''' </summary>
Public Class Factuur

    Private Sub vul_grid()
        ' The id column stays in the grid, hidden, because opening and deleting a document look it
        ' up in cell 0.
        DGV.DataSource = CreateDataTable("SELECT id, beschrijving, bestandsnaam FROM edoc WHERE activumnr = ? ORDER BY id", F_activa.adgv.CurrentRow.Cells(0).Value)
        DGV.Columns(0).Visible = False
        ' Every add and delete ends in vul_grid, so cell 31 stays "J" exactly while the asset has
        ' documents, and "" otherwise.
        F_activa.adgv.CurrentRow.Cells(31).Value = If(DGV.RowCount > 0, "J", "")
    End Sub

    Private Sub Factuur_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The form instance is reused, so every showing clears the inputs and reloads the grid for
        ' the row that is current now.
        If Not Visible Then Exit Sub
        Me.Text = "E-document " & F_activa.adgv.CurrentRow.Cells(3).Value.ToString
        T_beschrijving.Text = ""
        T_bestand.Text = ""
        vul_grid()
    End Sub

    Private Sub BT_bladeren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_bladeren.Click
        Using kies As New OpenFileDialog
            If kies.ShowDialog() = Windows.Forms.DialogResult.OK Then T_bestand.Text = kies.FileName
        End Using
    End Sub

    Private Sub BT_toevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_toevoegen.Click
        ' The check comes before ReadAllBytes, so a missing file gives a message instead of an
        ' exception.
        If Not IO.File.Exists(T_bestand.Text) Then
            F_afs_dialog.Meld("E-document", "Bestand " & T_bestand.Text & " niet gevonden")
            Exit Sub
        End If
        ' The whole file is stored as bytes in bestand. Only its name, without the folder, is kept
        ' in bestandsnaam.
        ExecuteSQL("INSERT INTO edoc (activumnr, beschrijving, bestandsnaam, bestand) VALUES (?, ?, ?, ?)", F_activa.adgv.CurrentRow.Cells(0).Value, T_beschrijving.Text, IO.Path.GetFileName(T_bestand.Text), IO.File.ReadAllBytes(T_bestand.Text))
        T_beschrijving.Text = ""
        T_bestand.Text = ""
        vul_grid()
    End Sub

    Private Sub BT_openen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_openen.Click
        If DGV.CurrentRow Is Nothing Then Exit Sub
        ' The copy in templas carries the stored name, so opening again, or opening another
        ' document with the same name, overwrites it.
        Dim bestand As String = IO.Path.Combine(templas, DGV.CurrentRow.Cells(2).Value.ToString)
        IO.File.WriteAllBytes(bestand, CreateDataTable("SELECT bestand FROM edoc WHERE id = ?", DGV.CurrentRow.Cells(0).Value).Rows(0)(0))
        Try
            ' Process.Start opens the file with its associated program. If none is found, the
            ' error is caught and reported.
            Process.Start(bestand)
        Catch ex As Exception
            F_afs_dialog.Meld("E-document", "Geen programma gevonden om " & IO.Path.GetFileName(bestand) & " te openen")
        End Try
    End Sub

    Private Sub BT_verwijder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_verwijder.Click
        If DGV.CurrentRow Is Nothing Then Exit Sub
        ' Both buttons are set again because Meld may have hidden Annuleren on the shared dialog.
        F_afs_dialog.Text = "E-document"
        F_afs_dialog.label1.Text = "Verwijderen  " & DGV.CurrentRow.Cells(2).Value.ToString
        F_afs_dialog.TS_annuleren.Visible = True
        F_afs_dialog.TS_ok.Visible = True
        If F_afs_dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ExecuteSQL("DELETE FROM edoc WHERE id = ?", DGV.CurrentRow.Cells(0).Value)
            vul_grid()
        End If
    End Sub
End Class
