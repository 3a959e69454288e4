' SKELETON: completed by the issue that names this form.
Public Class ovz_invest
    Inherits System.Windows.Forms.Form
End Class
