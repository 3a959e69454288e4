''' <summary>
''' Datum en bedrag van de desinvestering van het huidige activum, in de rij van de grid
''' (cellen 13 en 14); F_activa slaat ze op. Een ongeldige datum of bedrag wordt geweigerd.
''' </summary>
Public Class F_desinvesteer

    Private Sub F_desinvesteer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = F_activa.adgv.CurrentRow.Cells(0).Value.ToString & ".  " & F_activa.adgv.CurrentRow.Cells(3).Value.ToString
        Txtdatdes.Text = F_activa.adgv.CurrentRow.Cells(13).Value.ToString
        Txtbedragdes.Text = Format(F_activa.adgv.CurrentRow.Cells(14).Value, "0.00")
    End Sub

    Private Sub TB_toevoegen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click
        ErrorProvider1.Clear()
        If Not IsDate(Txtdatdes.Text) Then
            ErrorProvider1.SetError(Txtdatdes, "Foutieve invoer, svp een geldige datum invoeren ")
            Txtdatdes.Focus()
        ElseIf Not IsNumeric(Txtbedragdes.Text) Then
            ErrorProvider1.SetError(Txtbedragdes, "Foutieve invoer, svp een bedrag invoeren ")
            Txtbedragdes.Focus()
        Else
            Dim rij As DataRowView = F_activa.adgv.CurrentRow.DataBoundItem
            rij("Dd_desinvest") = Format(CDate(Txtdatdes.Text), "d-M-yyyy")
            rij("Bedragdesinv") = CDbl(Txtbedragdes.Text)
            rij.EndEdit()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub F_desinvesteer_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
