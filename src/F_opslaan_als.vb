''' <summary>
''' Prognose: copies the chosen activastaat under a new name in the data location, so a forecast
''' can be worked out without touching the original.
''' </summary>
Public Class F_opslaan_als

    Private Sub TB_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ok.Click
        If las_ontbreekt() OrElse naam_geweigerd(T_naam.Text) Then Exit Sub
        My.Computer.FileSystem.CopyFile(T_pad.Text, las_pad(T_naam.Text))
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
