' SKELETON: completed by the issue that names this form.
Public Class opmerkingen
    Inherits System.Windows.Forms.Form
End Class
