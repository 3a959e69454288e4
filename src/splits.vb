' SKELETON: completed by the issue that names this form.
Public Class splits
    Inherits System.Windows.Forms.Form
    Friend sysaant As String = ""
End Class
