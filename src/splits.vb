''' <summary>
''' Splits part of the current asset of F_activa into a new asset: the new row gets that part of
''' the amount and the same share of the residual values, reserve and depreciation; the current
''' row keeps the rest. splitsActiva then takes the highest id as the new row and stores sysaant
''' as its note.
''' </summary>
Public Class splits
    Friend sysaant As String = ""

    Private Sub splits_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        L_activum.Text = F_activa.adgv.CurrentRow.Cells(3).Value.ToString & ", bedrag investering " & Format(F_activa.adgv.CurrentRow.Cells(7).Value, "0.00")
        T_middel.Text = F_activa.adgv.CurrentRow.Cells(3).Value.ToString
        T_bedrag.Text = ""
    End Sub

    Private Sub BT_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ok.Click
        Dim oud As DataRow = CType(F_activa.adgv.CurrentRow.DataBoundItem, DataRowView).Row
        Dim deel As Double = 0
        If IsNumeric(T_bedrag.Text) And oud("Aanschaf") <> 0 Then deel = CDbl(T_bedrag.Text) / oud("Aanschaf")
        ' Only a part of the amount can be split off, not nothing or all of it.
        If deel <= 0 Or deel >= 1 Then
            F_afs_dialog.Meld("Splitsen activum", "Bedrag moet tussen 0 en " & Format(oud("Aanschaf"), "0.00") & " liggen")
            Exit Sub
        End If
        sysaant = "Gesplitst uit " & oud("id") & " " & oud("Middel") & ": " & T_bedrag.Text & " van " & Format(oud("Aanschaf"), "0.00")
        Dim waarden() As Object = oud.ItemArray
        waarden(0) = Nothing
        Dim nieuw As DataRow = F_activa.LasDataSet.activa.Rows.Add(waarden)
        nieuw("Middel") = T_middel.Text
        nieuw("factuur") = ""
        For Each veld As String In New String() {"Aanschaf", "Herinvres", "Restwrd", "rw_c", "cum_afs", "cum_afs_c", "afs", "afs_c", "afs_bak", "afs_bak_c", "bw31122006"}
            nieuw(veld) = Math.Round(oud(veld) * deel, 2)
            oud(veld) = oud(veld) - nieuw(veld)
        Next
        ' Saved now, so the new row has its id; a row that was its own object stays its own.
        F_activa.update_database()
        If oud("gebouw") = oud("id") Then nieuw("gebouw") = nieuw("id")
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
