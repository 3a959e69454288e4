''' <summary>
''' Kiest het jaar (TxtKeuze) t/m welk F_activa de cumulatieve afschrijvingen herberekent; het
''' jaar daarna wordt het boekjaar. Annuleren laat alles zoals het is.
''' </summary>
Public Class F_cum_afs

    Private Sub F_cum_afs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxtKeuze.Text = Val(F_activa.T_jaar.Text) - 1
        TxtKeuze.SelectAll()
    End Sub

    Private Sub TS_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_ok.Click
        If TxtKeuze.Text Like "####" Then Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub TS_annuleren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_annuleren.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
