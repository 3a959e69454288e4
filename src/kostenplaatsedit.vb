''' <summary>Changes the current row of Kostenplaats.DGV.</summary>
Public Class kostenplaatsedit
    Inherits kostenplaats_add

    Public Sub New()
        Text = "Kostenplaats wijzigen"
    End Sub

    Protected Overrides Function regel() As DataGridViewRow
        Return Kostenplaats.DGV.CurrentRow
    End Function
End Class
