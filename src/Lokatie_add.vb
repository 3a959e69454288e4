''' <summary>Adds a row to table lokatie.</summary>
Public Class Lokatie_add
    Inherits kostenplaats_add

    Public Sub New()
        tabel = "lokatie"
        Text = "Lokatie toevoegen"
    End Sub
End Class
