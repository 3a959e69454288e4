' SKELETON: completed by the issue that names this form.
Public Class F_del_activastaat
    Inherits System.Windows.Forms.Form
End Class
