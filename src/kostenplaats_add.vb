''' <summary>
''' Code and omschrijving of a cost centre. kostenplaatsedit, Lokatie_add and Lokatieedit inherit
''' this dialog and set the table and the row they change.
''' </summary>
Public Class kostenplaats_add

    Protected tabel As String = "kostenplaats"

    ''' <summary>The row of the caller's grid being changed; Nothing adds a new row.</summary>
    Protected Overridable Function regel() As DataGridViewRow
        Return Nothing
    End Function

    ''' <summary>
    ''' The default instance is shown again and again, so the fields are filled each time it
    ''' becomes visible.
    ''' </summary>
    Private Sub kostenplaats_add_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Return
        Dim r = regel()
        TB_code.Text = If(r Is Nothing, "", r.Cells(1).Value.ToString)
        TB_omschrijving.Text = If(r Is Nothing, "", r.Cells(2).Value.ToString)
    End Sub

    Private Sub TB_code_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_code.TextChanged
        TS_ok.Enabled = TB_code.Text.Trim <> ""
    End Sub

    Private Sub TS_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_ok.Click
        Dim r = regel()
        If r Is Nothing Then
            ExecuteSQL("INSERT INTO " & tabel & " (code, omschrijving) VALUES (?, ?)", TB_code.Text, TB_omschrijving.Text)
        Else
            ExecuteSQL("UPDATE " & tabel & " SET code = ?, omschrijving = ? WHERE id = ?", TB_code.Text, TB_omschrijving.Text, CLng(r.Cells(0).Value))
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub TS_annuleren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_annuleren.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub kostenplaats_add_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If TS_ok.Enabled Then TS_ok.PerformClick()
            Case Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Select
    End Sub
End Class
