''' <summary>
''' De objecten (soort 1) van het boekjaar zonder WOZ-waarde van dat jaar: voer die in. Zolang er
''' zijn, berekent F_activa vanaf 2007 geen afschrijvingen.
''' </summary>
Public Class ctrl_woz

    Private Sub ctrl_woz_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Uses the book year in F_activa.T_jaar, as vul and TS_opslaan_Click do.
        Label1.Text = "Objecten zonder WOZ-waarde " & F_activa.T_jaar.Text & ": kies het object, vul de WOZ-waarde in en klik Opslaan."
        vul()
    End Sub

    ''' <summary>
    ''' Lists the objects with gb_gw '1' not disinvested before the book year, minus those invested
    ''' after it or already holding a Woz row for it.
    ''' </summary>
    Private Sub vul()
        Dim woz As DataTable = CreateDataTable("SELECT Middel, jaar FROM woz")
        Dim t As DataTable = activa_lijst("SELECT id, Middel, Dd_desinvest, Investering FROM activa WHERE gb_gw = '1'", False)
        For Each r As DataRow In t.Select()
            ' With book year 2010, an object invested in 2011 is dropped, and so is one with a woz
            ' row for its id and jaar '2010'.
            If r("Investering").Year > Val(F_activa.T_jaar.Text) OrElse woz.Select("Middel = " & r("id") & " AND jaar = '" & Val(F_activa.T_jaar.Text) & "'").Length > 0 Then r.Delete()
        Next
        LB_object.DataSource = t
    End Sub

    Private Sub TS_opslaan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_opslaan.Click
        If LB_object.SelectedValue Is Nothing Or Not IsNumeric(T_woz.Text) Or Not IsNumeric(T_grond.Text) Then Exit Sub
        ExecuteSQL("INSERT INTO woz (Middel, jaar, woz, Waarde_grond, eigengebruik) VALUES (?, ?, ?, ?, ?)", LB_object.SelectedValue, Val(F_activa.T_jaar.Text).ToString, CDbl(T_woz.Text), CDbl(T_grond.Text), If(TS_eigen.Checked, "J", "N"))
        T_woz.Text = ""
        ' Reloading drops the object just saved from the list.
        vul()
    End Sub

    Private Sub TS_sluiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_sluiten.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
