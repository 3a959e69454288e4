''' <summary>
''' Chooses the data location (My.Settings.datalokatie), the folder where activastaten are made
''' and where the file picker starts.
''' </summary>
Public Class F_inifile

    Private Sub F_inifile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        T_pad.Text = My.Settings.datalokatie
    End Sub

    Protected Overrides Sub B_bladeren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fMap As New FolderBrowserDialog
        fMap.SelectedPath = T_pad.Text
        If fMap.ShowDialog() = Windows.Forms.DialogResult.OK Then T_pad.Text = fMap.SelectedPath
    End Sub

    Private Sub TB_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ok.Click
        My.Settings.datalokatie = T_pad.Text
        My.Settings.Save()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
