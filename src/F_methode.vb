''' <summary>
''' Chooses the depreciation base (My.Settings.methode): "aw-rw" takes the residual value off the
''' purchase value, "aw" does not. open_av writes it into the NAW of a file that has none.
''' </summary>
Public Class F_methode

    Private Sub F_methode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RB_aw.Checked = (My.Settings.methode = "aw")
        RB_awrw.Checked = Not RB_aw.Checked
    End Sub

    Private Sub TB_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ok.Click
        If RB_aw.Checked Then
            My.Settings.methode = "aw"
        Else
            My.Settings.methode = "aw-rw"
        End If
        My.Settings.Save()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
