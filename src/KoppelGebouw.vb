''' <summary>
''' Toont de objecten (activasoort 1) behalve activa_id zelf; editactiva leest na afloop
''' DGV.CurrentRow.Cells(0), het id van het gekozen object.
''' </summary>
Public Class KoppelGebouw
    Inherits F_kies
    Friend activa_id As Integer

    Public Sub New()
        Text = "Koppel aan object"
    End Sub

    Protected Overrides Function gegevens() As DataTable
        Return CreateDataTable("select id, middel, investering from activa where gb_gw = '1' and id <> ? order by id", activa_id)
    End Function
End Class
