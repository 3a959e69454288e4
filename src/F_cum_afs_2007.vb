''' <summary>
''' Wijzigt in boekjaar 2007 de cumulatieve afschrijvingen t/m 2006 (fiscaal kolom 16, commercieel
''' 17) van het huidige activum; de boekwaarde 31-12-2006 (23) volgt: aanschaf - cum_afs - HIR.
''' </summary>
Public Class F_cum_afs_2007

    Private Sub F_cum_afs_2007_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cell 3 is the caption. Cells 16 and 17 are the fiscal and commercial cumulative values
        ' being edited.
        Label1.Text = F_activa.adgv.CurrentRow.Cells(3).Value.ToString
        T_cum.Text = F_activa.adgv.CurrentRow.Cells(16).Value.ToString
        T_cum_c.Text = F_activa.adgv.CurrentRow.Cells(17).Value.ToString
    End Sub

    Private Sub TS_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_ok.Click
        ' If either field is not numeric, the click does nothing and the form stays open.
        If Not IsNumeric(T_cum.Text) Or Not IsNumeric(T_cum_c.Text) Then Exit Sub
        With F_activa.adgv.CurrentRow
            .Cells(16).Value = CDbl(T_cum.Text)
            .Cells(17).Value = CDbl(T_cum_c.Text)
            ' Only the fiscal cumulative value feeds the book value. Example: aanschaf 10000, cum
            ' 4000, HIR 1000 gives 5000.
            .Cells(23).Value = .Cells(7).Value - .Cells(16).Value - .Cells(10).Value
        End With
        ' The cells are written before the form closes, so update_database stores the new values.
        F_activa.update_database()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub TS_annuleren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_annuleren.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
