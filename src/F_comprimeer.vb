''' <summary>
''' Compacts the chosen activastaat through the Jet provider; its data stays as it was.
''' </summary>
Public Class F_comprimeer

    Private Sub TB_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ok.Click
        If las_ontbreekt() Then Exit Sub
        OleDb.OleDbConnection.Compact(T_pad.Text)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
