' SKELETON: completed by the issue that names this form.
Public Class kostenplaatsedit
    Inherits System.Windows.Forms.Form
End Class
