' SKELETON: completed by the issue that names this form.
Public Class F_Woz
    Inherits System.Windows.Forms.Form
    Friend activa_id As Integer
    Friend activum As String
    Friend investeringsjaar As Integer
End Class
