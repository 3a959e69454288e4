' SKELETON: completed by the issue that names this form.
Public Class ctrl_woz
    Inherits System.Windows.Forms.Form
End Class
