' SKELETON: completed by the issue that names this form.
Public Class nw_activa
    Inherits System.Windows.Forms.Form
End Class
