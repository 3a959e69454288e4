' SKELETON: completed by the issue that names this form.
Public Class Lokatieedit
    Inherits System.Windows.Forms.Form
End Class
