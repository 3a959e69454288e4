''' <summary>Changes the current row of lokaties.DGV.</summary>
Public Class Lokatieedit
    Inherits Lokatie_add

    Public Sub New()
        Text = "Lokatie wijzigen"
    End Sub

    Protected Overrides Function regel() As DataGridViewRow
        Return lokaties.DGV.CurrentRow
    End Function
End Class
