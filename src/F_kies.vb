''' <summary>
''' Keuzelijst in een grid met Ok en Annuleer: F_k_groep, F_K_gb_gw, KoppelGebouw en opmerkingen
''' leveren de rijen (gegevens) en verwerken de keuze (kies).
''' </summary>
Public Class F_kies

    Protected Overridable Function gegevens() As DataTable
        Return Nothing
    End Function

    Protected Overridable Sub kies()
    End Sub

    ''' <summary>Bij elke ShowDialog opnieuw gevuld: het formulier blijft bestaan tussen twee keuzes.</summary>
    Private Sub F_kies_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then DGV.DataSource = gegevens()
    End Sub

    Private Sub TB_toevoegen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click, DGV.CellDoubleClick
        If DGV.CurrentRow Is Nothing Then Exit Sub
        kies()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
