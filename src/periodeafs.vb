Imports CrystalDecisions.CrystalReports.Engine

Public Class periodeafs

    Private Sub periodeafs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        T_datum1.Text = "1-1-" & Trim(F_activa.T_jaar.Text)
        T_datum2.Text = F_activa.T_afsdatum.Text
        CrystalReportViewer1.ReportSource = Nothing
    End Sub

    ''' <summary>
    ''' The status filterinit gives a row for datum, which the depreciation functions read: 3 not yet in
    ''' use or disposed of in an earlier year, 2 disposed of in the year by datum, 1 in use since this
    ''' year, 0 since an earlier one.
    ''' </summary>
    Private Function status(ByVal rij As DataGridViewRow, ByVal datum As Date) As String
        Dim desinvest As String = rij.Cells(13).Value.ToString
        If desinvest <> "" AndAlso CDate(desinvest).Year < datum.Year Then Return "3"
        If desinvest <> "" AndAlso CDate(desinvest) <= datum Then Return "2"
        If CDate(rij.Cells(5).Value) > datum Then Return "3"
        Return If(CDate(rij.Cells(5).Value).Year = datum.Year, "1", "0")
    End Function

    ''' <summary>
    ''' Per group of the register the fiscal and commercial depreciation of the book year through
    ''' each date, worked out per row as bereken_afschrijvingen does, and the difference: the
    ''' journal entry between the two dates, with the group's accounts from grtbk and NAW (dagboek).
    ''' </summary>
    Private Sub TB_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ok.Click
        Dim datums() As TextBox = {T_datum1, T_datum2}
        For Each datum As TextBox In datums
            If Not IsDate(datum.Text) OrElse CDate(datum.Text).Year <> Val(F_activa.T_jaar.Text) Then
                F_afs_dialog.Meld("Periodieke afschrijvingen", "De datum " & datum.Text & " ligt niet in boekjaar " & F_activa.T_jaar.Text)
                datum.Focus()
                Exit Sub
            End If
        Next

        Dim grtbk As DataTable = CreateDataTable("SELECT * FROM grtbk")
        Dim rijen As New SortedDictionary(Of String, per_afs)
        Dim dagen As Object = 0
        For Each datum As TextBox In datums
            afs_datum = CDate(datum.Text)
            For i As Integer = 0 To F_activa.adgv.Rows.Count - 1
                Dim groep As String = F_activa.adgv.Rows(i).Cells(2).Value.ToString
                If Not rijen.ContainsKey(groep) Then
                    rijen(groep) = New per_afs With {.groep = groep}
                    For Each g As DataRow In grtbk.Select("groep = '" & Replace(groep, "'", "''") & "'")
                        rijen(groep) = New per_afs(groep, 0, 0, 0, 0, 0, 0, g("vw").ToString, g("vwoms").ToString, g("bal").ToString, g("baloms").ToString)
                    Next
                End If
                F_activa.adgv.Rows(i).Cells(15).Value = status(F_activa.adgv.Rows(i), afs_datum)
                ' Column 18 of bereken_afschrijvingen: only a row with fc "f" has fiscal depreciation.
                dagen = Bereken_dagen_jaar(dagen, i, afs_datum)
                Dim fiscaal As Double = If(F_activa.adgv.Rows(i).Cells(25).Value.ToString = "f", afs_per_jaar(dagen, i), 0)
                dagen = Bereken_dagen_jaar_c(dagen, i, afs_datum)
                Dim commercieel As Double = afs_per_jaar_c(dagen, i)
                With rijen(groep)
                    If datum Is T_datum1 Then
                        .periode1 += fiscaal : .periode1c += commercieel
                    Else
                        .periode2 += fiscaal : .periode2c += commercieel
                    End If
                    .saldo = .periode2 - .periode1 : .saldoc = .periode2c - .periode1c
                End With
            Next
        Next

        Dim rapport As New ReportDocument
        rapport.Load(Application.StartupPath & "\periodeafs.rpt")
        rapport.SetDataSource(New List(Of per_afs)(rijen.Values))
        rapport.SetDataSource(F_activa.LasDataSet.NAW.Copy())
        CrystalReportViewer1.ReportSource = rapport
    End Sub

End Class
