' SKELETON: completed by the issue that names this form.
Public Class F_opslaan_als
    Inherits System.Windows.Forms.Form
End Class
