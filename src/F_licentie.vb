''' <summary>
''' Shows the licence name and end date. Inlezen stores the chosen licence file where registreer
''' reads it, and asks the licence service again.
''' </summary>
Public Class F_licentie

    Private Sub F_licentie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        filter = "licentie (*.lic)|*.lic|alle bestanden (*.*)|*.*"
        toon()
    End Sub

    Private Sub TB_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ok.Click
        If My.Computer.FileSystem.FileExists(T_pad.Text) Then
            My.Computer.FileSystem.CopyFile(T_pad.Text, licentiebestand(), True)
        End If
        licentie = registreer()
        toon()
    End Sub

    Private Sub toon()
        L_naam.Text = "Licentie naam : " & lic_naam
        L_einddatum.Text = "Einddatum : " & lic_einddatum
        If licentie Then
            L_status.Text = "Licentie is geldig."
        Else
            L_status.Text = "Licentie is niet geldig."
        End If
    End Sub
End Class
