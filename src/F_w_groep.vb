''' <summary>
''' New group for the current row of F_activa: OK writes it into the row's group cell, and
''' me_WijzigGroep_Click renames that group for every asset and in grtbk.
''' </summary>
Public Class F_w_groep

    Private Sub F_w_groep_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        ' The groups in the register to choose from; the current group is shown first.
        CB_groep.DisplayMember = "groep"
        CB_groep.DataSource = F_activa.LasDataSet.activa.DefaultView.ToTable(True, "groep")
        CB_groep.Text = F_activa.adgv.CurrentRow.Cells(2).Value.ToString
    End Sub

    Private Sub BT_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ok.Click
        If Trim(CB_groep.Text) = "" Then
            F_afs_dialog.Meld("Wijzig groepsnaam", "Geen groepsnaam ingevuld")
            Exit Sub
        End If
        ' The grid sorts on the group, so the row is made current again for the caller to read.
        Dim id As Object = F_activa.adgv.CurrentRow.Cells(0).Value
        F_activa.adgv.CurrentRow.Cells(2).Value = Trim(CB_groep.Text)
        F_activa.findrow(id)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
