''' <summary>
''' The new activastaat that the Excel import fills: file name in the data location, client data
''' and book year. OK makes the file and points activapath at it.
''' </summary>
Public Class importactiva

    Private Sub TB_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ok.Click
        If My.Settings.datalokatie.ToString = "" Then
            F_inifile.ShowDialog()
        End If
        Dim pad As String = IO.Path.Combine(My.Settings.datalokatie, T_bestand.Text & ".las")
        F_afs_dialog.Text = "Nieuwe activastaat"
        F_afs_dialog.TS_annuleren.Visible = False
        F_afs_dialog.TS_ok.Visible = True
        If T_bestand.Text = "" Or T_naam.Text = "" Or Not (IsNumeric(T_jaar.Text) And Len(T_jaar.Text) = 4) Then
            F_afs_dialog.label1.Text = "Vul bestandsnaam, naam en boekjaar (4 cijfers) in."
            F_afs_dialog.ShowDialog()
        ElseIf My.Computer.FileSystem.FileExists(pad) Then
            F_afs_dialog.label1.Text = "Activastaat " & pad & " bestaat al."
            F_afs_dialog.ShowDialog()
        Else
            general.maak_activastaat(pad, T_nummer.Text, T_naam.Text, T_adres.Text, T_postcode.Text, T_woonplaats.Text, T_jaar.Text)
            activapath = pad
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
