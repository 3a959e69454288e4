''' <summary>
''' De aantekeningen van het huidige activum per jaar: bestaande wijzigen, en in de lege regel van
''' het boekjaar een nieuwe toevoegen. activa.aantekening krijgt het laatste jaar met een aantekening.
''' </summary>
Public Class opmerkingen
    Inherits F_kies
    ''' <summary>
    ''' Set in gegevens and used again in kies, so kies writes back through the same SELECT and the
    ''' same table the grid shows; kies needs gegevens to have run first.
    ''' </summary>
    Private adapter As OleDb.OleDbDataAdapter
    Private notities As DataTable

    Public Sub New()
        Text = "Aantekeningen"
        DGV.ReadOnly = False
    End Sub

    Protected Overrides Function gegevens() As DataTable
        notities = New DataTable
        adapter = New OleDb.OleDbDataAdapter("select * from opmerkingen where activaid = ? order by jaar, id", New OleDb.OleDbConnection(cnnString))
        adapter.SelectCommand.Parameters.AddWithValue("@p0", F_activa.adgv.CurrentRow.Cells(0).Value)
        adapter.Fill(notities)
        ' A blank note for the current asset in the book year of F_activa, always the last row; it
        ' is only saved if kies finds text in it.
        Dim nieuw As DataRow = notities.NewRow
        nieuw("activaid") = F_activa.adgv.CurrentRow.Cells(0).Value
        nieuw("jaar") = F_activa.T_jaar.Text
        nieuw("opm") = ""
        nieuw("soort") = "A"
        notities.Rows.Add(nieuw)
        Return notities
    End Function

    Private Sub DGV_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles DGV.DataBindingComplete
        For Each c As DataGridViewColumn In DGV.Columns
            c.Visible = c.Name = "jaar" Or c.Name = "opm"
        Next
        DGV.Columns("jaar").ReadOnly = True
        DGV.Columns("jaar").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DGV.Columns("opm").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        ' The cursor starts in the blank last row, so typing adds a note; there is always at least
        ' this one row.
        DGV.CurrentCell = DGV.Rows(DGV.RowCount - 1).Cells("opm")
    End Sub

    Protected Overrides Sub kies()
        ' Both calls move text still being edited in the grid into the DataRow before it is
        ' checked.
        DGV.EndEdit()
        BindingContext(notities).EndCurrentEdit()
        Dim nieuw As DataRow = notities.Rows(notities.Rows.Count - 1)
        ' Removing a row that is still Added drops it entirely, so Update inserts nothing for an
        ' empty note.
        If Trim(nieuw("opm").ToString) = "" Then notities.Rows.Remove(nieuw)
        adapter.Update(notities)
        If notities.Rows.Count = 0 Then Exit Sub
        ' The highest jaar left, for example notes of 2019 and 2021 give 2021.
        Dim jaar As String = notities.Compute("max(jaar)", "").ToString
        ExecuteSQL("update activa set aantekening = ? where id = ?", jaar, F_activa.adgv.CurrentRow.Cells(0).Value)
        ' Column 30 of the grid gets the same value, so it shows without reloading.
        F_activa.adgv.CurrentRow.Cells(30).Value = jaar
    End Sub

    Private Sub opmerkingen_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
