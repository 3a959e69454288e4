' SKELETON: completed by the issue that names this form.
Public Class F_stand_bkjr
    Inherits System.Windows.Forms.Form
End Class
