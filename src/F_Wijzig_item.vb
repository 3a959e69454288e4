' SKELETON: completed by the issue that names this form.
Public Class F_Wijzig_item
    Inherits System.Windows.Forms.Form
End Class
