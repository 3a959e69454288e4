' SKELETON: completed by the issue that names this form.
Public Class grootboek
    Inherits System.Windows.Forms.Form
End Class
