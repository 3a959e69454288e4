' SKELETON: completed by the issue that names this form.
Public Class F_verw_desinv
    Inherits System.Windows.Forms.Form
End Class
