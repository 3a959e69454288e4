' SKELETON: completed by the issue that names this form.
Public Class importactiva
    Inherits System.Windows.Forms.Form
End Class
