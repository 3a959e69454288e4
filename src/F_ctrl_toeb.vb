''' <summary>
''' De activa van soort 2 die nog aan zichzelf gekoppeld zijn (id = gebouw): koppel ze aan een
''' object (soort 1). Zolang er zijn, berekent F_activa vanaf 2007 geen afschrijvingen.
''' </summary>
Public Class F_ctrl_toeb

    Private Sub F_ctrl_toeb_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CB_object.ComboBox.DisplayMember = "Middel"
        CB_object.ComboBox.ValueMember = "id"
        CB_object.ComboBox.DataSource = activa_lijst("SELECT id, Middel, Dd_desinvest FROM activa WHERE gb_gw = '1'", False)
        vul()
    End Sub

    Private Sub vul()
        LB_activa.DataSource = activa_lijst("SELECT id, Middel, Dd_desinvest FROM activa WHERE id = gebouw AND gb_gw = '2'", False)
    End Sub

    Private Sub TS_koppel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_koppel.Click
        If LB_activa.SelectedValue Is Nothing Or CB_object.ComboBox.SelectedValue Is Nothing Then Exit Sub
        ExecuteSQL("UPDATE activa SET gebouw = ? WHERE id = ?", CB_object.ComboBox.SelectedValue, LB_activa.SelectedValue)
        vul()
    End Sub

    Private Sub TS_sluiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_sluiten.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
