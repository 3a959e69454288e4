''' <summary>
''' The program's message box: the caller sets Text, label1 and which of the two buttons show.
''' OK answers DialogResult.OK (1), Annuleren and Esc answer Cancel.
''' </summary>
Public Class F_afs_dialog

    ''' <summary>
    ''' A message with only OK: titel as the caption, tekst as the text.
    ''' </summary>
    Friend Sub Meld(ByVal titel As String, ByVal tekst As String)
        Me.Text = titel
        label1.Text = tekst
        TS_annuleren.Visible = False
        TS_ok.Visible = True
        Me.ShowDialog()
    End Sub

    Private Sub TS_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_ok.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub TS_annuleren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_annuleren.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub F_afs_dialog_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If TS_ok.Visible Then Me.DialogResult = Windows.Forms.DialogResult.OK
            Case Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Select
    End Sub
End Class
