' SKELETON: completed by the issue that names this form.
Public Class log
    Inherits System.Windows.Forms.Form
End Class
