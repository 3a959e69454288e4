''' <summary>
''' Wijzigt het huidige activum van F_activa: de velden van editactiva zonder cumulatieven,
''' koppeling en desinvestering. Elke wijziging gaat in de rij van de grid (update_database van
''' F_activa slaat die op) en, zodra die is opgeslagen, in de log, zoals editactiva logt.
''' </summary>
Public Class F_Wijzig_item
    ' Per veld, in de volgorde van velden(): de kolom van F_activa.adgv en de naam in de log.
    Private ReadOnly kol() As Integer = {3, 2, 1, 5, 6, 29, 7, 10, 8, 9, 11, 12, 27, 25}
    Private ReadOnly naam() As String = {"activum", "groep", "AvS", "datum investering", "fiscaal ingebruik", "com. ingebruik", "bedrag investering", "HIR", "afs fisc", "afs com", "restwaarde fisc", "restwaarde com", "willekeurige afs", "herwaardering"}
    Private oud(13) As String
    ' De logregels van de laatste wijziging; F_activa schrijft ze zodra de rij is opgeslagen.
    Friend Shared logregels As New List(Of Object())

    Private Function velden() As Control()
        Return New Control() {TXTomschrijving, T_groep, CB_soort, Txtdatinvest, Txtdatingebr, Txtcomingebr, Txtaanschaf, txthir, Txtpercfisc, Txtperccom, txtrwfisc, txtrwcom, Cbwa, Cbherw}
    End Function

    Protected Function kolom(ByVal i As Integer) As String
        Return F_activa.adgv.Columns(kol(i)).DataPropertyName
    End Function

    Private Function tekst(ByVal i As Integer) As String
        Select Case i
            Case 2 : Return CB_soort.SelectedIndex.ToString
            Case 12 : Return IIf(Cbwa.Checked, "1", "0")
            Case 13 : Return IIf(Cbherw.Checked, "c", "f")
        End Select
        Return Trim(velden()(i).Text)
    End Function

    ''' <summary>De waarde zoals de tabel activa haar bewaart.</summary>
    Protected Function waarde(ByVal i As Integer) As Object
        Select Case i
            Case 3 To 5 : Return CDate(tekst(i))
            Case 6 To 11 : Return CDbl(tekst(i))
        End Select
        Return tekst(i)
    End Function

    Protected Overridable Sub vul()
        Label1.Text = F_activa.adgv.CurrentRow.Cells(0).Value.ToString & ".  " & F_activa.adgv.CurrentRow.Cells(3).Value.ToString
        For i As Integer = 0 To 13
            Dim v As Object = F_activa.adgv.CurrentRow.Cells(kol(i)).Value
            Select Case i
                Case 2 : CB_soort.SelectedIndex = Val(v.ToString)
                Case 3 To 5 : velden()(i).Text = Format(v, "d-M-yyyy")
                Case 8, 9 : velden()(i).Text = Format(v, "0.000")
                Case 6 To 11 : velden()(i).Text = Format(v, "0.00")
                Case 12 : Cbwa.Checked = v.ToString = "1"
                Case 13 : Cbherw.Checked = v.ToString <> "f"
                Case Else : velden()(i).Text = v.ToString
            End Select
        Next
        For i As Integer = 0 To 13
            oud(i) = tekst(i)
        Next
    End Sub

    Protected Overridable Sub opslaan()
        Dim rij As DataRowView = F_activa.adgv.CurrentRow.DataBoundItem
        logregels.Clear()
        For i As Integer = 0 To 13
            If tekst(i) <> oud(i) Then
                logregels.Add(New Object() {rij("id"), Strings.Left(rij("Middel").ToString, 50), F_activa.T_jaar.Text, My.User.Name.Substring(My.User.Name.LastIndexOf("\") + 1), Now, naam(i), oud(i), tekst(i)})
                rij(kolom(i)) = waarde(i)
            End If
        Next
        rij.EndEdit()
        ' Een andere groep of datum verschuift de rij in de gesorteerde grid; F_activa leest hierna
        ' de huidige rij.
        F_activa.findrow(rij("id"))
    End Sub

    ''' <summary>De controles van editactiva: omschrijving verplicht, bedragen numeriek (investering
    ''' niet 0), geldige datums en ingebruik niet voor de investering.</summary>
    Private Function controle() As Boolean
        Dim eerste As Control = Nothing
        ErrorProvider1.Clear()
        For i As Integer = 0 To 11
            Dim melding As String = ""
            Select Case i
                Case 0 : If tekst(i) = "" Then melding = "een omschrijving"
                Case 3 To 5 : If Not IsDate(tekst(i)) Then melding = "een geldige datum"
                Case 8, 9 : If Not IsNumeric(tekst(i)) Then melding = "een percentage"
                Case 6 : If Not IsNumeric(tekst(i)) OrElse CDbl(tekst(i)) = 0 Then melding = "een bedrag"
                Case 7, 10, 11 : If Not IsNumeric(tekst(i)) Then melding = "een bedrag"
            End Select
            If melding <> "" Then
                ErrorProvider1.SetError(velden()(i), "Foutieve invoer, svp " & melding & " invoeren ")
                If eerste Is Nothing Then eerste = velden()(i)
            End If
        Next
        ' Mono adds an error icon to the TableLayoutPanel right after its field, and the panel lays
        ' it in the first free cell; it goes beside its field instead.
        For Each icoon As Control In TLP.Controls
            If TLP.GetCellPosition(icoon).Row = -1 Then TLP.SetCellPosition(icoon, New TableLayoutPanelCellPosition(2, TLP.GetRow(TLP.Controls(TLP.Controls.GetChildIndex(icoon) - 1))))
        Next
        If eerste IsNot Nothing Then
            eerste.Focus()
            Return False
        End If
        If CDate(Txtdatinvest.Text) > CDate(Txtdatingebr.Text) Then
            F_afs_dialog.Meld("Foutieve datum", "De ingebruikdatum moet groter of gelijk zijn aan de investeringsdatum")
            Return False
        End If
        Return True
    End Function

    Private Sub F_Wijzig_item_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vul()
    End Sub

    Private Sub TB_toevoegen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_toevoegen.Click
        If Not controle() Then Exit Sub
        opslaan()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub K_groep_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles K_groep.Click
        F_k_groep.ShowDialog()
    End Sub

    Private Sub F_Wijzig_item_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
