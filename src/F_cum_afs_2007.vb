' SKELETON: completed by the issue that names this form.
Public Class F_cum_afs_2007
    Inherits System.Windows.Forms.Form
End Class
