' SKELETON: completed by the issue that names this form.
Public Class F_K_gb_gw
    Inherits System.Windows.Forms.Form
End Class
