' SKELETON: completed by the issue that names this form.
Public Class KoppelGebouw
    Inherits System.Windows.Forms.Form
    Friend activa_id As Integer
    Friend DGV As New DataGridView
End Class
