''' <summary>
''' The new activastaat that the Excel import fills: file name in the data location, client data
''' and book year. OK makes the file and points activapath at it.
''' </summary>
Public Class importactiva

    Private Sub TB_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ok.Click
        If My.Settings.datalokatie.ToString = "" Then
            F_inifile.ShowDialog()
        End If
        If las_kiezer.naam_geweigerd(T_bestand.Text) OrElse las_kiezer.geweigerd(T_naam.Text = "" Or Not (IsNumeric(T_jaar.Text) And Len(T_jaar.Text) = 4), "Vul naam en boekjaar (4 cijfers) in.") Then Exit Sub
        activapath = las_kiezer.las_pad(T_bestand.Text)
        general.maak_activastaat(activapath, T_nummer.Text, T_naam.Text, T_adres.Text, T_postcode.Text, T_woonplaats.Text, T_jaar.Text)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
