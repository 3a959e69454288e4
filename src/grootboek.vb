Public Class grootboek

    ''' <summary>
    ''' One row per group in use with its accounts from grtbk (empty while none are stored).
    ''' </summary>
    Private Sub grootboek_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgv_grtbk.DataSource = CreateDataTable("SELECT DISTINCT activa.Groep AS groep, grtbk.vw, grtbk.vwoms, grtbk.bal, grtbk.baloms FROM activa LEFT JOIN grtbk ON activa.Groep = grtbk.groep ORDER BY activa.Groep")
        dgv_grtbk.Columns(0).ReadOnly = True
        dgv_grtbk.Columns(1).HeaderText = "Rekening V/W"
        dgv_grtbk.Columns(2).HeaderText = "Omschrijving V/W"
        dgv_grtbk.Columns(3).HeaderText = "Rekening balans"
        dgv_grtbk.Columns(4).HeaderText = "Omschrijving balans"
        T_dagboek.Text = F_activa.LasDataSet.NAW.Rows(0)("dagboek").ToString
    End Sub

    Private Sub TB_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ok.Click
        dgv_grtbk.EndEdit()
        For Each r As DataGridViewRow In dgv_grtbk.Rows
            ExecuteSQL("DELETE FROM grtbk WHERE groep = ?", r.Cells(0).Value)
            ExecuteSQL("INSERT INTO grtbk (groep, vw, vwoms, bal, baloms) VALUES (?, ?, ?, ?, ?)", r.Cells(0).Value, r.Cells(1).Value, r.Cells(2).Value, r.Cells(3).Value, r.Cells(4).Value)
        Next
        ' Also in the register's NAW row, so F_activa does not write the old dagboek back.
        ExecuteSQL("UPDATE NAW SET dagboek = ?", T_dagboek.Text)
        F_activa.LasDataSet.NAW.Rows(0)("dagboek") = T_dagboek.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
