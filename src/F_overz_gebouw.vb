''' <summary>
''' The assets linked to the current object of F_activa: the rows whose gebouw is the object's.
''' </summary>
Public Class F_overz_gebouw

    Private Sub F_overz_gebouw_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Dim rij As DataGridViewRow = F_activa.adgv.CurrentRow
        L_object.Text = "Gekoppeld aan object " & rij.Cells(0).Value.ToString & "  " & rij.Cells(3).Value.ToString
        DGV.DataSource = New DataView(F_activa.LasDataSet.activa, "gebouw = " & rij.Cells(4).Value & " AND id <> " & rij.Cells(0).Value, "Middel", DataViewRowState.CurrentRows).ToTable(False, "id", "groep", "Middel", "investering", "Aanschaf")
    End Sub
End Class
