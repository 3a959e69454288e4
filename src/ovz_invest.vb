Imports CrystalDecisions.CrystalReports.Engine

Public Class ovz_invest

    ''' <summary>
    ''' The report named in F_activa.overzicht gets the rows of the book year its name says, and the
    ''' client's NAW row. Each query gives the year as boekjaar; the rows of T_jaar are kept.
    ''' </summary>
    Private Sub ovz_invest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sql As String = ""
        Select Case F_activa.overzicht
            Case "investeringen.rpt"
                sql = "SELECT *, RIGHT(Investering, 4) AS boekjaar FROM activa"
            Case "des_investeringen.rpt"
                sql = "SELECT *, RIGHT(Dd_desinvest, 4) AS boekjaar FROM activa"
            Case "samenvatting_investeringen.rpt"
                sql = "SELECT Groep, COUNT(id) AS aantal, SUM(Aanschaf) AS bedrag, RIGHT(Investering, 4) AS boekjaar FROM activa GROUP BY Groep, RIGHT(Investering, 4)"
            Case "woz_overz.rpt"
                sql = "SELECT Woz.*, activa.Middel AS object, Woz.jaar AS boekjaar FROM Woz INNER JOIN activa ON Woz.Middel = activa.id"
            Case "opmerkingen.rpt"
                sql = "SELECT opmerkingen.*, activa.Middel, opmerkingen.jaar AS boekjaar FROM opmerkingen INNER JOIN activa ON opmerkingen.activaid = activa.id"
        End Select
        Dim gegevens As New DataSet
        gegevens.Tables.Add(New DataView(CreateDataTable(sql), "boekjaar = '" & Trim(F_activa.T_jaar.Text) & "'", "", DataViewRowState.CurrentRows).ToTable(Replace(F_activa.overzicht, ".rpt", "")))
        gegevens.Tables.Add(F_activa.LasDataSet.NAW.Copy())

        Dim rapport As New ReportDocument
        rapport.Load(Application.StartupPath & "\" & F_activa.overzicht)
        rapport.SetDataSource(gegevens)
        Me.Text = F_activa.overzicht
        CrystalReportViewer1.ReportSource = rapport
    End Sub

End Class
