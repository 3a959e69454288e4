''' <summary>
''' Links the current type-2 asset of F_activa to an object (type 1): its gebouw becomes the
''' object's id. TB_koppeling_Click saves the row and shows the grid again.
''' </summary>
Public Class F_K_gebouw

    Private Sub F_K_gebouw_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        L_activum.Text = "Koppel " & F_activa.adgv.CurrentRow.Cells(3).Value.ToString & " aan object:"
        Dim objecten As DataTable = New DataView(F_activa.LasDataSet.activa, "gb_gw = '1'", "Middel", DataViewRowState.CurrentRows).ToTable(False, "id", "Middel")
        objecten.Columns.Add("oms", GetType(String), "Convert(id, 'System.String') + '  ' + Middel")
        CB_object.DisplayMember = "oms"
        CB_object.ValueMember = "id"
        CB_object.DataSource = objecten
        ' An asset that is linked already shows its object.
        CB_object.SelectedValue = F_activa.adgv.CurrentRow.Cells(4).Value
    End Sub

    Private Sub BT_koppel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_koppel.Click
        If CB_object.SelectedIndex < 0 Then Exit Sub
        F_activa.adgv.CurrentRow.Cells(4).Value = CB_object.SelectedValue
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
