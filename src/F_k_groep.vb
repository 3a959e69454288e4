''' <summary>
''' Kiest een groep uit de groepen in gebruik en zet die, naar wie_kiest, in het groepveld van
''' F_Add_item, F_Wijzig_item of editactiva.
''' </summary>
Public Class F_k_groep
    Inherits F_kies

    Public Sub New()
        Text = "Kies groep"
    End Sub

    Protected Overrides Function gegevens() As DataTable
        Return CreateDataTable("select groep from activa where groep <> '' union select groep from activa_groep where groep <> '' order by 1")
    End Function

    Protected Overrides Sub kies()
        Dim groep As String = DGV.CurrentRow.Cells(0).Value.ToString
        Select Case wie_kiest
            Case "add_item" : F_Add_item.T_groep.Text = groep
            Case "wijzig_item" : F_Wijzig_item.T_groep.Text = groep
            Case "editactiva" : editactiva.T_groep.Text = groep
        End Select
    End Sub
End Class
