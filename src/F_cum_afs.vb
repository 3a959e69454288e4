' SKELETON: completed by the issue that names this form.
Public Class F_cum_afs
    Inherits System.Windows.Forms.Form
    Friend TxtKeuze As New TextBox
End Class
