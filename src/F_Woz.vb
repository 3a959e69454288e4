''' <summary>
''' The WOZ data of one object per year (table Woz: Middel = the object's id, jaar, woz,
''' Waarde_grond, eigengebruik J/N). Opslaan adds the year or changes it when it is there.
''' </summary>
Public Class F_Woz
    ''' <summary>
    ''' The caller sets these before ShowDialog: VisibleChanged uses activa_id and activum for the
    ''' filter and title, and Opslaan uses activa_id as Middel and investeringsjaar as the lowest
    ''' year accepted.
    ''' </summary>
    Friend activa_id As Integer
    Friend activum As String
    Friend investeringsjaar As Integer

    Private Sub F_Woz_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Me.Text = "WOZ-gegevens " & activum
        ' The view is over the shared Woz table, so rows that Opslaan adds or changes, and rows
        ' that Verwijder deletes, show up here at once.
        DGV.DataSource = New DataView(F_activa.LasDataSet.Woz, "Middel = " & activa_id, "jaar", DataViewRowState.CurrentRows)
        DGV.Columns("id").Visible = False
        DGV.Columns("Middel").Visible = False
        T_wjaar.Text = F_activa.T_jaar.Text
        T_woz.Text = ""
        T_grond.Text = ""
    End Sub

    Private Sub DGV_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim rij As DataRowView = DGV.Rows(e.RowIndex).DataBoundItem
        T_wjaar.Text = rij("jaar").ToString
        T_woz.Text = rij("woz").ToString
        T_grond.Text = rij("Waarde_grond").ToString
        CB_eigen.Checked = rij("eigengebruik").ToString = "J"
    End Sub

    Private Sub BT_opslaan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_opslaan.Click
        ' A year before the investment year, or amounts that are no numbers, are refused.
        If Not IsNumeric(T_wjaar.Text) OrElse Val(T_wjaar.Text) < investeringsjaar Or Not IsNumeric(T_woz.Text) Or Not IsNumeric(T_grond.Text) Then
            F_afs_dialog.Meld("WOZ-gegevens", "Vul een jaar vanaf " & investeringsjaar & " en de bedragen in")
            Exit Sub
        End If
        Dim woz As DataTable = F_activa.LasDataSet.Woz
        ' jaar is stored as text, so the year is quoted; CInt turns an entry such as 2010 into the
        ' key text "2010", both here and when the row is written.
        Dim gevonden() As DataRow = woz.Select("Middel = " & activa_id & " AND jaar = '" & CInt(T_wjaar.Text) & "'")
        Dim rij As DataRow = If(gevonden.Length > 0, gevonden(0), woz.NewRow)
        rij("Middel") = activa_id
        rij("jaar") = CInt(T_wjaar.Text).ToString
        rij("woz") = CDbl(T_woz.Text)
        rij("Waarde_grond") = CDbl(T_grond.Text)
        rij("eigengebruik") = If(CB_eigen.Checked, "J", "N")
        ' A found row is changed in place and only a new one is added; Update then sends an insert
        ' or an update.
        If gevonden.Length = 0 Then woz.Rows.Add(rij)
        F_activa.WozTableAdapter.Update(woz)
    End Sub

    Private Sub BT_verwijder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_verwijder.Click
        If DGV.CurrentRow Is Nothing Then Exit Sub
        ' Delete only marks the row in LasDataSet.Woz; the Update below removes it from the
        ' database.
        CType(DGV.CurrentRow.DataBoundItem, DataRowView).Delete()
        F_activa.WozTableAdapter.Update(F_activa.LasDataSet.Woz)
    End Sub
End Class
