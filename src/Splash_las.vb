''' <summary>
''' Shown by Menu_Load while the program starts; Menu closes it.
''' </summary>
Public Class Splash_las

    Private Sub Splash_las_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        L_versie.Text = "Versie " & My.Settings.versie & "    " & My.Application.Info.Copyright
    End Sub
End Class
