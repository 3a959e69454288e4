''' <summary>
''' Deletes the chosen activastaat and its backup (.lasbak) after confirmation.
''' </summary>
Public Class F_del_activastaat

    Private Sub TB_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ok.Click
        If las_ontbreekt() Then Exit Sub
        F_afs_dialog.Text = "Verwijderen"
        F_afs_dialog.label1.Text = "Activastaat " & T_pad.Text & " verwijderen ?"
        ' F_afs_dialog is one shared form. Meld hides Annuleren, so both buttons are made visible
        ' again before this question.
        F_afs_dialog.TS_annuleren.Visible = True
        F_afs_dialog.TS_ok.Visible = True
        If F_afs_dialog.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        My.Computer.FileSystem.DeleteFile(T_pad.Text)
        ' The backup name is the path plus "bak", for example x.las becomes x.lasbak. It is
        ' deleted only if it exists, because DeleteFile throws on a missing file.
        If My.Computer.FileSystem.FileExists(T_pad.Text & "bak") Then
            My.Computer.FileSystem.DeleteFile(T_pad.Text & "bak")
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
