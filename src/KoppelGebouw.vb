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
        Dim t As New DataTable
        Using a As New OleDb.OleDbDataAdapter("select id, middel, investering from activa where gb_gw = '1' and id <> ? order by id", New OleDb.OleDbConnection(cnnString))
            a.SelectCommand.Parameters.AddWithValue("@p0", activa_id)
            a.Fill(t)
        End Using
        Return t
    End Function
End Class
