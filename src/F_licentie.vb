' SKELETON: completed by the issue that names this form.
Public Class F_licentie
    Inherits System.Windows.Forms.Form
End Class
