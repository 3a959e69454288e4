' SKELETON: completed by the issue that names this form.
Public Class F_las_afs
    Inherits System.Windows.Forms.Form
End Class
