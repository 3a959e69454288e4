''' <summary>
''' Kiest de activasoort (0-3) voor editactiva.Txtavs.
''' </summary>
Public Class F_K_gb_gw
    Inherits F_kies

    ''' <summary>
    ''' The position of each text is its soort code, so kies writes 0 for Overige and 3 for
    ''' Goodwill; reordering the array changes what each stored code means.
    ''' </summary>
    Friend Shared ReadOnly soorten() As String = {"Overige", "Activum met WOZ waarde", "Hoort bij activum met WOZ waarde", "Goodwill"}

    Public Sub New()
        Text = "Kies activasoort"
    End Sub

    Protected Overrides Function gegevens() As DataTable
        Dim t As New DataTable
        t.Columns.Add("soort")
        t.Columns.Add("omschrijving")
        For i As Integer = 0 To 3
            t.Rows.Add(i, soorten(i))
        Next
        Return t
    End Function

    Protected Overrides Sub kies()
        editactiva.Txtavs.Text = DGV.CurrentRow.Cells(0).Value.ToString
    End Sub
End Class
