' SKELETON: completed by the issue that names this form.
Public Class F_Add_item
    Inherits System.Windows.Forms.Form
End Class
