Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' De afschrijvingslijst: de NAW-gegevens en de activa van F_activa.LasDataSet in las_afs.rpt.
''' </summary>
Public Class F_las_afs
    ''' <summary>
    ''' Kept in a field so FormClosed can close the same document that Load opened.
    ''' </summary>
    Private rapport As ReportDocument

    Private Sub F_las_afs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rapport = New ReportDocument
        ' las_afs.rpt must be in the program's startup folder.
        rapport.Load(Application.StartupPath & "\las_afs.rpt")
        rapport.SetDataSource(F_activa.LasDataSet)
        CrystalReportViewer1.ReportSource = rapport
    End Sub

    Private Sub F_las_afs_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the report loaded in Load when the viewer closes.
        rapport.Close()
    End Sub
End Class
