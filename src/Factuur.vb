' SKELETON: completed by the issue that names this form.
Public Class Factuur
    Inherits System.Windows.Forms.Form
End Class
