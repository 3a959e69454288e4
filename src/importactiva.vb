''' <summary>
''' The new activastaat that the Excel import fills: nw_activa's file name in the data location,
''' client data and book year, where the import also needs the client's name. OK makes the file and
''' points activapath at it.
''' </summary>
Public Class importactiva
    Inherits nw_activa

    Public Sub New()
        Text = "Nieuwe activastaat voor de import"
    End Sub

    Protected Overrides Function klant_geweigerd() As Boolean
        Return las_kiezer.geweigerd(Trim(T_naam.Text) = "", "Vul de naam in.")
    End Function
End Class
