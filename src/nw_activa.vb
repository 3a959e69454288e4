''' <summary>
''' Makes a new activastaat in the data location: file name, client data and first book year.
''' On OK activapath is the new file, which the Menu then opens.
''' </summary>
Public Class nw_activa

    Private Sub nw_activa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        T_bestand.Text = ""
        N_jaar.Value = Today.Year
    End Sub

    ''' <summary>
    ''' An empty or existing file name is refused and the form stays open.
    ''' </summary>
    Private Sub TB_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ok.Click
        ' As Open does, a missing data location is asked for first.
        If My.Settings.datalokatie.ToString = "" Then
            F_inifile.ShowDialog()
        End If
        If las_kiezer.naam_geweigerd(T_bestand.Text) OrElse klant_geweigerd() Then Exit Sub
        activapath = las_kiezer.las_pad(T_bestand.Text)
        maak_activastaat(activapath, T_nummer.Text, T_naam.Text, T_adres.Text, T_postcode.Text, T_woonplaats.Text, N_jaar.Value.ToString)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' What a derived form requires besides the file name; a new activastaat needs nothing more.
    ''' </summary>
    Protected Overridable Function klant_geweigerd() As Boolean
        Return False
    End Function
End Class
