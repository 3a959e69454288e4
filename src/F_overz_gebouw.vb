' SKELETON: completed by the issue that names this form.
Public Class F_overz_gebouw
    Inherits System.Windows.Forms.Form
End Class
