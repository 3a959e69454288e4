Partial Public Class F_activa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Under Mono a grid follows its binding source only once its handle exists, and a grid that lets
    ''' the user add rows keeps that new row before the data rows. The hidden NAW grid, whose row 0
    ''' init_view reads, gets both settled before Load fills it.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        nawdgv.AllowUserToAddRows = False
        nawdgv.Handle.ToString()
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Makes the row with this id the current row, on the description column.
    ''' </summary>
    Sub findrow(ByVal id As Object)
        For Each rij As DataGridViewRow In adgv.Rows
            If rij.Cells(0).Value.ToString = id.ToString Then
                adgv.CurrentCell = rij.Cells(3)
                Exit Sub
            End If
        Next
    End Sub

    Private Sub zoekstring()
    End Sub
End Class
