Public Class zoeknr

    ''' <summary>
    ''' Activated fires every time the dialog regains focus, so focus returns to the number box each
    ''' time.
    ''' </summary>
    Private Sub zoeknr_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        NumericUpDown1.Select(2, 1)
        NumericUpDown1.Focus()

    End Sub

    Private Sub TB_toevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub TB_annuleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_annuleer.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' KeyPreview lets Enter and Escape close the dialog even while the number box has focus.
    ''' </summary>
    Private Sub zoeknr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case Keys.Enter
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
        End Select

    End Sub

    ''' <summary>
    ''' Mono keeps a title bar on this form without control box, and it takes the room of the
    ''' buttons; the form grows to hold them.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Height += TB_annuleer.Bottom + 6 - ClientSize.Height
    End Sub
End Class
