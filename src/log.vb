Public Class log

    ''' <summary>
    ''' The changes editactiva logged, newest first: by Id, the order they were written in.
    ''' </summary>
    Private Sub log_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgv_log.DataSource = CreateDataTable("SELECT activaid, activaoms, veld, oud, nieuw, gebruiker, datum FROM log ORDER BY Id DESC")
    End Sub

End Class
