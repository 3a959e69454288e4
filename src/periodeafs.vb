' SKELETON: completed by the issue that names this form.
Public Class periodeafs
    Inherits System.Windows.Forms.Form
End Class
