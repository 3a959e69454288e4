' SKELETON: completed by the issue that names this form.
Public Class F_ctrl_toeb
    Inherits System.Windows.Forms.Form
End Class
