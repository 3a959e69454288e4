' SKELETON: completed by the issue that names this form.
Public Class F_inifile
    Inherits System.Windows.Forms.Form
End Class
