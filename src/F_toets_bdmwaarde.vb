''' <summary>
''' Toets bodemwaarde (vanaf 2007): een object met WOZ (soort 1) en de activa die eraan gekoppeld
''' zijn (soort 2) mogen samen fiscaal niet onder 50 % van de WOZ van het jaar komen (eigen gebruik J),
''' of 100 % (N, belegging). De afschrijving van dit jaar (kolom 18) gaat zo nodig omlaag; de
''' verlaging komt in kolom 24, de WOZ in 26 en belegging J/N in 28. Per object staat hier de grens.
''' </summary>
Public Class F_toets_bdmwaarde

    Private Sub F_toets_bdmwaarde_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim woz As DataTable = CreateDataTable("SELECT Middel, jaar, woz, eigengebruik FROM woz")
        LV.Items.Clear()
        For Each obj As DataGridViewRow In F_activa.adgv.Rows
            Dim wozrijen() As DataRow = woz.Select("Middel = " & obj.Cells(0).Value & " AND jaar = '" & afs_datum.Year & "'")
            If obj.Cells(1).Value.ToString <> "1" OrElse wozrijen.Length = 0 Then Continue For
            Dim belegging As Boolean = wozrijen(0)("eigengebruik").ToString <> "J"
            Dim bodem As Double = wozrijen(0)("woz") * If(belegging, 1, 0.5)
            Dim gekoppeld As New List(Of DataGridViewRow), bw As Double = 0, cor As Double = 0
            For Each r As DataGridViewRow In F_activa.adgv.Rows
                ' In gebruik aan het eind van het jaar (status 0 of 1) en fiscaal afgeschreven.
                If r.Cells(4).Value = obj.Cells(0).Value AndAlso (r Is obj OrElse r.Cells(1).Value.ToString = "2") _
                AndAlso Val(r.Cells(15).Value) < 2 AndAlso r.Cells(25).Value.ToString = "f" Then
                    gekoppeld.Add(r)
                    bw += r.Cells(7).Value - r.Cells(10).Value - r.Cells(16).Value - r.Cells(18).Value
                End If
            Next
            For Each r In gekoppeld
                r.Cells(26).Value = wozrijen(0)("woz")
                r.Cells(28).Value = If(belegging, "J", "N")
                r.Cells(24).Value = Math.Max(0, Math.Round(Math.Min(r.Cells(18).Value, bodem - bw - cor), 2))
                r.Cells(18).Value -= r.Cells(24).Value
                cor += r.Cells(24).Value
            Next
            LV.Items.Add(New ListViewItem(New String() {obj.Cells(3).Value.ToString, Format(wozrijen(0)("woz"), "#,##0.00"), Format(bodem, "#,##0.00"), Format(bw + cor, "#,##0.00"), Format(cor, "#,##0.00")}))
        Next
        Label1.Text = "Bodemwaarde " & afs_datum.Year & ": 50 % van de WOZ bij eigen gebruik, 100 % bij belegging"
    End Sub

    Private Sub TS_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_ok.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
