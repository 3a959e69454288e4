''' <summary>
''' Het eerste (laagste) boekjaar van een activastaat zonder activa: jaar, boekjaar1 en afsdatum in NAW.
''' </summary>
Public Class F_stand_bkjr

    Private Sub F_stand_bkjr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts from the current boekjaar if it is above 1900, otherwise from this year. An empty
        ' T_jaar gives Val 0, so today's year is used.
        NumericUpDown1.Value = If(Val(F_activa.T_jaar.Text) > 1900, Val(F_activa.T_jaar.Text), Today.Year)
    End Sub

    Private Sub TS_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_ok.Click
        Dim jaar As String = NumericUpDown1.Value.ToString
        F_activa.T_jaar.Text = jaar
        ' The depreciation date is always the year's last day; for example, 2008 gives
        ' "31-12-2008". NAW must already hold row 0.
        F_activa.T_afsdatum.Text = "31-12-" & jaar
        F_activa.LasDataSet.NAW.Rows(0)("boekjaar1") = jaar
        F_activa.update_database()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub TS_annuleren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_annuleren.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
