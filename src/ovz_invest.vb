Imports CrystalDecisions.CrystalReports.Engine

Public Class ovz_invest

    ''' <summary>
    ''' The report named in F_activa.overzicht gets the rows of the book year its name says, and the
    ''' client's NAW row.
    ''' </summary>
    Private Sub ovz_invest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sql As String = ""
        ' The report file chooses the query, and every query takes one parameter, the book year.
        Select Case F_activa.overzicht
            Case "investeringen.rpt"
                ' The last four characters of the date, which are the year when it is written
                ' day-month-year: 15-3-2008 gives 2008.
                sql = "SELECT * FROM activa WHERE RIGHT(Investering, 4) = ?"
            Case "des_investeringen.rpt"
                sql = "SELECT * FROM activa WHERE RIGHT(Dd_desinvest, 4) = ?"
            Case "samenvatting_investeringen.rpt"
                sql = "SELECT Groep, COUNT(id) AS aantal, SUM(Aanschaf) AS bedrag FROM activa WHERE RIGHT(Investering, 4) = ? GROUP BY Groep"
            Case "woz_overz.rpt"
                sql = "SELECT Woz.*, activa.Middel AS object FROM Woz INNER JOIN activa ON Woz.Middel = activa.id WHERE Woz.jaar = ?"
            Case "opmerkingen.rpt"
                sql = "SELECT opmerkingen.*, activa.Middel FROM opmerkingen INNER JOIN activa ON opmerkingen.activaid = activa.id WHERE opmerkingen.jaar = ?"
        End Select
        Dim gegevens As New DataSet
        Dim rijen As DataTable = CreateDataTable(sql, Trim(F_activa.T_jaar.Text))
        ' The table is named after the report file without ".rpt", for example woz_overz.rpt gives
        ' woz_overz.
        rijen.TableName = Replace(F_activa.overzicht, ".rpt", "")
        gegevens.Tables.Add(rijen)
        ' A copy of NAW, because a DataTable that already belongs to one DataSet cannot be added
        ' to another.
        gegevens.Tables.Add(F_activa.LasDataSet.NAW.Copy())

        Dim rapport As New ReportDocument
        ' The report file is read from the program's own folder.
        rapport.Load(Application.StartupPath & "\" & F_activa.overzicht)
        rapport.SetDataSource(gegevens)
        Me.Text = F_activa.overzicht
        CrystalReportViewer1.ReportSource = rapport
    End Sub

End Class
