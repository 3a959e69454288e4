''' <summary>
''' Voegt een activum toe met de velden en controles van F_Wijzig_item. "Hierna nog een activum
''' toevoegen" zet F_activa.add_volgende op "1", zodat F_activa het formulier opnieuw opent.
''' </summary>
Public Class F_Add_item
    Inherits F_Wijzig_item

    Protected Overrides Sub vul()
        Text = "Toevoegen activum"
        Label1.Text = "Nieuw activum"
        CB_soort.SelectedIndex = 0
        txthir.Text = Format(0, "0.00") : txtrwfisc.Text = txthir.Text : txtrwcom.Text = txthir.Text
        CB_volgende.Visible = True
        CB_volgende.Checked = F_activa.add_volgende = "1"
    End Sub

    ''' <summary>Het nieuwe activum is zijn eigen object (gebouw = id), zoals elk activum dat niet gekoppeld is.</summary>
    Protected Overrides Sub opslaan()
        Dim namen(13) As String, waarden(13) As Object
        For i As Integer = 0 To 13
            namen(i) = kolom(i)
            waarden(i) = waarde(i)
        Next
        ExecuteSQL("INSERT INTO activa (" & Join(namen, ", ") & ") VALUES (?" & Replace(Space(13), " ", ", ?") & ")", waarden)
        ExecuteSQL("UPDATE activa SET gebouw = id WHERE id = (SELECT max(id) FROM activa)")
        F_activa.add_volgende = IIf(CB_volgende.Checked, "1", "")
    End Sub
End Class
