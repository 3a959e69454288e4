' SKELETON: completed by the issue that names this form.
Public Class F_desinvesteer
    Inherits System.Windows.Forms.Form
End Class
