' SKELETON: completed by the issue that names this form.
Public Class kostenplaats_add
    Inherits System.Windows.Forms.Form
End Class
