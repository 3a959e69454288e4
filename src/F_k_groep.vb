' SKELETON: completed by the issue that names this form.
Public Class F_k_groep
    Inherits System.Windows.Forms.Form
End Class
