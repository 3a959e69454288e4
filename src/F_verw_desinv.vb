''' <summary>
''' Verwijdert na bevestiging de activa die vóór het boekjaar gedesinvesteerd zijn, met hun
''' WOZ-waarden en E-documenten.
''' </summary>
Public Class F_verw_desinv
    ''' <summary>
    ''' Filled once in Load and reused by OK, so exactly the counted, listed rows are deleted.
    ''' </summary>
    Private lijst As DataTable

    Private Sub F_verw_desinv_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lijst = activa_lijst("SELECT id, Middel, Dd_desinvest FROM activa", True)
        LB_activa.DataSource = lijst
        Label1.Text = lijst.Rows.Count & " activa gedesinvesteerd vóór " & F_activa.T_jaar.Text & " verwijderen ?"
    End Sub

    Private Sub TS_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_ok.Click
        ' For each asset, its woz and edoc rows are removed before the activa row itself, so none
        ' of them is left behind with that id.
        For Each r As DataRow In lijst.Rows
            ExecuteSQL("DELETE FROM woz WHERE middel = ?", r("id"))
            ExecuteSQL("DELETE FROM edoc WHERE activumnr = ?", r("id"))
            ExecuteSQL("DELETE FROM activa WHERE id = ?", r("id"))
        Next
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub TS_annuleren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_annuleren.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
