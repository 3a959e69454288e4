' SKELETON: completed by the issue that names this form.
Public Class F_toets_bdmwaarde
    Inherits System.Windows.Forms.Form
End Class
