' SKELETON: completed by the issue that names this form.
Public Class excelimport
    Inherits System.Windows.Forms.Form
End Class
