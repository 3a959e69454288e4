Partial Public Class F_activa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Under Mono a grid follows its binding source only once its handle exists, and a grid that lets
    ''' the user add rows keeps that new row before the data rows. The hidden NAW grid, whose row 0
    ''' init_view reads, gets both settled before Load fills it.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        nawdgv.AllowUserToAddRows = False
        nawdgv.Handle.ToString()
        ' Mono draws a tool-strip text box only as wide as the text box itself (0 px for the date),
        ' and its font needs more room than the designer's sizes: the boxes get a width and the
        ' filter captions their height.
        T_afsdatum.TextBox.MinimumSize = New Size(90, 0)
        BindingNavigatorPositionItem2.TextBox.MinimumSize = New Size(50, 0)
        For Each bijschrift As Label In {Lgroep, Lmiddel, Linvestering}
            bijschrift.Height = 15
        Next
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Makes the row with this id the current row, on the description column.
    ''' </summary>
    Sub findrow(ByVal id As Object)
        For Each rij As DataGridViewRow In adgv.Rows
            If rij.Cells(0).Value.ToString = id.ToString Then
                adgv.CurrentCell = rij.Cells(3)
                Exit Sub
            End If
        Next
    End Sub

    Private zoektekst As String = ""

    ''' <summary>
    ''' Vraagt een tekst en gaat naar het volgende activum (na de huidige rij, zo nodig weer van
    ''' boven af) waarvan de omschrijving die tekst bevat.
    ''' </summary>
    Private Sub zoekstring()
        ' Mono's InputBox returns "" without asking, so the question is a small form of its own.
        Dim vraag As New Form With {.Text = "Zoek in de omschrijving naar", .FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow, .StartPosition = FormStartPosition.CenterParent, .ClientSize = New Size(300, 50)}
        Dim tekst As New TextBox With {.Text = zoektekst, .Dock = DockStyle.Top}
        Dim ok As New Button With {.Text = "Ok", .DialogResult = Windows.Forms.DialogResult.OK, .Dock = DockStyle.Bottom}
        vraag.Controls.AddRange({ok, tekst})
        vraag.AcceptButton = ok
        If vraag.ShowDialog() <> Windows.Forms.DialogResult.OK Or tekst.Text = "" Or adgv.RowCount = 0 Then Exit Sub
        zoektekst = tekst.Text
        Dim start As Integer = adgv.CurrentCell.RowIndex + 1
        For n As Integer = 0 To adgv.RowCount - 1
            Dim rij As DataGridViewRow = adgv.Rows((start + n) Mod adgv.RowCount)
            If InStr(rij.Cells(3).Value.ToString, zoektekst, CompareMethod.Text) > 0 Then
                adgv.CurrentCell = rij.Cells(3)
                Exit Sub
            End If
        Next
        F_afs_dialog.Meld("Zoeken", "Geen activum gevonden met """ & zoektekst & """")
    End Sub
End Class
