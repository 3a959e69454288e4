' Wires the asset grid `adgv` to the rest of the form. Entering a cell reads that row's type code
' (column 1), the year of its column 5 date and its column 13 text. It compares them with the year
' in `T_jaar` to switch each toolbar button together with its matching context-menu item.
' Double-click and Enter send the current column to a dialog or to the edit button. Formatting
' colours cells from values elsewhere in the same row. Function keys set a month-end date and
' recalculate, digit keys start a search by number, and three text boxes drive the binding-source
' filter, which `filter_leeg` saves and clears and `filter_herstel` later restores.
Partial Public Class F_activa

    ''' <summary>
    ''' Shared by the double-click and Enter handlers for column 30; with an empty grid no notes
    ''' dialog is opened.
    ''' </summary>
    Private Sub aantekening()
        If adgv.RowCount = 0 Then Exit Sub
        opmerkingen.ShowDialog()
    End Sub

    Private Sub adgv_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles adgv.CellDoubleClick
        ' Columns 16 and 17 only open the 2007 dialog when the year evaluates to 2007; in other
        ' years a double-click there does nothing instead of falling through to the edit button.
        Select Case e.ColumnIndex
            Case 16
                If Val(T_jaar.Text) = 2007 Then F_cum_afs_2007.ShowDialog()
            Case 17
                If Val(T_jaar.Text) = 2007 Then F_cum_afs_2007.ShowDialog()
            Case 30
                aantekening()
            Case 31
                factuurw()
            Case Else
                TB_wijzig_activum.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' Runs for every cell entered, so the available actions always follow the current row; each
    ''' toolbar control is switched through `Enabled` and its context-menu twin through `Visible`,
    ''' and the column 5 value is read as a date through late binding.
    ''' </summary>
    Private Sub adgv_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles adgv.CellEnter
        ' Delete is allowed when the column 5 year is the current year or later, or when jaar
        ' equals boekjaar1.
        If adgv.Item(5, e.RowIndex).Value.year >= Val(T_jaar.Text) _
        Or ExecuteSQLReturn("Select jaar from naw") = ExecuteSQLReturn("Select boekjaar1 from naw") Then _
        N_verw_activa.Enabled = True : VerwijderenActivumTsm.Visible = True _
        Else N_verw_activa.Enabled = False : VerwijderenActivumTsm.Visible = False

        ' Type codes outside "0" to "3" match none of the three blocks below, so the WOZ, overview
        ' and coupling controls keep whatever state the previously entered row left.
        If adgv.Item(1, e.RowIndex).Value.ToString = "0" Or _
        String.IsNullOrEmpty(adgv.Item(1, e.RowIndex).Value.ToString) Or _
        adgv.Item(1, e.RowIndex).Value.ToString = "3" Then
            TB_woz.Enabled = False
            WOZWwaardeInvoerenTsm.Visible = False
            TB_ovz_kop.Enabled = False
            overzichtkoppelingenTsm.Visible = False
            TB_koppeling.Enabled = False
            KoppelActivumTsm.Visible = False
        End If

        If adgv.Item(1, e.RowIndex).Value.ToString = "1" Then
            TB_woz.Enabled = True
            WOZWwaardeInvoerenTsm.Visible = True
            TB_ovz_kop.Enabled = True
            overzichtkoppelingenTsm.Visible = True
            TB_koppeling.Enabled = False
            KoppelActivumTsm.Visible = False
        End If

        ' For type 2 coupling first depends on the column 5 year, but before 2008 it is always
        ' allowed: with year 2007 and a column 5 date in 2005 it is disabled and then enabled
        ' again.
        If adgv.Item(1, e.RowIndex).Value.ToString = "2" Then
            TB_woz.Enabled = False
            WOZWwaardeInvoerenTsm.Visible = False
            TB_ovz_kop.Enabled = False
            overzichtkoppelingenTsm.Visible = False
            If (adgv.Item(5, e.RowIndex).Value.year < Val(T_jaar.Text)) Then
                TB_koppeling.Enabled = False
                KoppelActivumTsm.Visible = False
            Else
                TB_koppeling.Enabled = True
                KoppelActivumTsm.Visible = True
            End If
            If Val(T_jaar.Text) < 2008 Then
                TB_koppeling.Enabled = True
                KoppelActivumTsm.Visible = True
            End If
        End If

        ' The last four characters of column 13 are compared as text with the year text; for
        ' four-digit years that matches numeric order, for example "2009" >= "2008", and an empty
        ' column 13 always allows disinvestment.
        If String.IsNullOrEmpty(adgv.Item(13, e.RowIndex).Value.ToString) _
        Or Microsoft.VisualBasic.Right(adgv.Item(13, e.RowIndex).Value.ToString, 4) >= T_jaar.Text Then
            TB_desinvesteren.Enabled = True
            DesinvesterenActivumTsm.Visible = True
        Else
            TB_desinvesteren.Enabled = False
            DesinvesterenActivumTsm.Visible = False
        End If

        ' Splitting needs no column 13 value and a column 5 year before the current year.
        If String.IsNullOrEmpty(adgv.Item(13, e.RowIndex).Value.ToString) _
        And adgv.Item(5, e.RowIndex).Value.year < Val(T_jaar.Text) _
        Then
            TBsplits.Enabled = True
            SplitsRegelTSM.Visible = True
        Else
            TBsplits.Enabled = False
            SplitsRegelTSM.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Kept in a field so the bold font is built once, from the first formatted cell's font,
    ''' instead of on every formatting event.
    ''' </summary>
    Private vet As Font

    Private Sub adgv_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles adgv.CellFormatting


        If e.ColumnIndex = adgv.Columns.Item(1).Index Then
            Dim cell As System.Windows.Forms.DataGridViewCell = Me.adgv.Rows(e.RowIndex).Cells(e.ColumnIndex)
            cell.ToolTipText = "   0. Overige, 1. Activum met WOZ waarde, 2. Hoort bij activum met WOZ waarde, 3. Goodwill"
            If e.Value.ToString = "1" Then
                e.CellStyle.BackColor = Color.Green
                e.CellStyle.ForeColor = Color.GreenYellow
            End If
            If e.Value.ToString = "2" Then
                ' A type 2 row is red when its column 0 value equals its column 4 value, otherwise
                ' green-yellow.
                If adgv.Rows(e.RowIndex).Cells(0).Value.ToString = adgv.Rows(e.RowIndex).Cells(4).Value.ToString Then
                    e.CellStyle.BackColor = Color.Red
                Else
                    e.CellStyle.BackColor = Color.GreenYellow
                End If
            End If

        End If

        ' For type 0 and type 3 rows, any non-zero column 4 value is shown blank; a zero returns
        ' at once, so that cell also skips the selection colours set below.
        If e.ColumnIndex = adgv.Columns.Item(4).Index And _
        (adgv.Rows(e.RowIndex).Cells(1).Value.ToString = "0" _
        Or adgv.Rows(e.RowIndex).Cells(1).Value.ToString = "3") Then
            Select Case CInt(e.Value)
                Case 0
                    Exit Sub
                Case Else
                    e.Value = Nothing
            End Select
        End If

        e.CellStyle.SelectionForeColor = Color.White
        e.CellStyle.SelectionBackColor = Color.RoyalBlue
        ' The number turns silver when the year text occurs anywhere in column 5 or column 13.
        If e.ColumnIndex = adgv.Columns.Item(0).Index AndAlso (InStr(adgv.Rows(e.RowIndex).Cells(5).Value.ToString, T_jaar.Text) Or InStr(adgv.Rows(e.RowIndex).Cells(13).Value.ToString, T_jaar.Text)) Then
            e.CellStyle.BackColor = Color.Silver
        End If
        ' Column 3 turns khaki when column 27 holds 1.
        If e.ColumnIndex = adgv.Columns.Item(3).Index AndAlso _
        adgv.Rows(e.RowIndex).Cells(27).Value = 1 Then
            e.CellStyle.BackColor = Color.Khaki
        End If
        ' Bold marks a row where this date differs from column 5; one bold font serves every cell.
        If e.ColumnIndex = adgv.Columns.Item(6).Index AndAlso adgv.Rows(e.RowIndex).Cells(5).Value <> adgv.Rows(e.RowIndex).Cells(6).Value Then
            If vet Is Nothing Then vet = New Font(e.CellStyle.Font, FontStyle.Bold)
            e.CellStyle.Font = vet
        End If
        ' The same bold rule as column 6, applied to column 29.
        If e.ColumnIndex = adgv.Columns.Item(29).Index AndAlso adgv.Rows(e.RowIndex).Cells(5).Value <> adgv.Rows(e.RowIndex).Cells(29).Value Then
            If vet Is Nothing Then vet = New Font(e.CellStyle.Font, FontStyle.Bold)
            e.CellStyle.Font = vet
        End If

    End Sub

    ''' <summary>
    ''' On the header row (index -1) a right click opens the column dialog; on a cell it makes that
    ''' cell current, so the actions set in `CellEnter` reflect the clicked row.
    ''' </summary>
    Private Sub adgv_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles adgv.CellMouseDown, adgv.ColumnHeaderMouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If e.RowIndex = -1 Then
                F_kolom.ShowDialog()
            Else
                adgv.CurrentCell = adgv(e.ColumnIndex, e.RowIndex)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A general message with the context is always shown, followed by one extra message for each
    ''' listed context that matches.
    ''' </summary>
    Private Sub adgv_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles adgv.DataError
        MsgBox("Error happened " & "A1" & e.Context.ToString, MsgBoxStyle.Exclamation, "Fout")
        If (e.Context = DataGridViewDataErrorContexts.Commit) Then
            MessageBox.Show("Commit error" & " A2")
        End If
        If (e.Context = DataGridViewDataErrorContexts.CurrentCellChange) Then
            MessageBox.Show("Cell change" & " A3")
        End If
        If (e.Context = DataGridViewDataErrorContexts.Parsing) Then
            MessageBox.Show("parsing error" & " A4")
        End If
        If (e.Context = DataGridViewDataErrorContexts.LeaveControl) Then
            MessageBox.Show("leave control error" & " A5")
        End If

        ' Only a `ConstraintException` marks the row and cell and is kept from being thrown; other
        ' exceptions keep the grid's own `ThrowException` setting.
        If (TypeOf (e.Exception) Is ConstraintException) Then
            Dim view As DataGridView = CType(sender, DataGridView)
            view.Rows(e.RowIndex).ErrorText = "an error A6"
            view.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "an error A7"
            e.ThrowException = False
        End If
    End Sub

    Private Sub adgv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles adgv.KeyDown

        Select Case e.KeyCode
            Case Keys.Enter
                ' This uses the same column mapping as the double-click handler; keep the two in
                ' step. With no rows there is no cell to act on.
                If adgv.RowCount = 0 Then Exit Sub
                If adgv.CurrentCell.ColumnIndex = 30 Then
                    aantekening()
                ElseIf adgv.CurrentCell.ColumnIndex = 31 Then
                    factuurw()
                ElseIf adgv.CurrentCell.ColumnIndex = 16 Or adgv.CurrentCell.ColumnIndex = 17 Then
                    If Val(T_jaar.Text) = 2007 Then F_cum_afs_2007.ShowDialog()
                Else
                    TB_wijzig_activum.PerformClick()
                End If
            Case Keys.Escape : Me.Close()
            Case Keys.F1
                ' F1 to F12 each set the last day of that month in the chosen year as
                ' day-month-year text and then trigger the recalculation button.
                T_afsdatum.Text = "31-1-" & Trim(T_jaar.Text)
                bt_ber_afs.PerformClick()
            Case Keys.F2
                ' February's end is found as 1 March minus one day, so leap years come out right:
                ' for 2008 this gives 29 February 2008.
                T_afsdatum.Text = (Convert.ToDateTime("1-3-" & Trim(T_jaar.Text)).AddDays(-1))
                bt_ber_afs.PerformClick()
            Case Keys.F3
                T_afsdatum.Text = "31-3-" & Trim(T_jaar.Text)
                bt_ber_afs.PerformClick()
            Case Keys.F4
                T_afsdatum.Text = "30-4-" & Trim(T_jaar.Text)
                bt_ber_afs.PerformClick()
            Case Keys.F5
                T_afsdatum.Text = "31-5-" & Trim(T_jaar.Text)
                bt_ber_afs.PerformClick()
            Case Keys.F6
                T_afsdatum.Text = "30-6-" & Trim(T_jaar.Text)
                bt_ber_afs.PerformClick()
            Case Keys.F7
                T_afsdatum.Text = "31-7-" & Trim(T_jaar.Text)
                bt_ber_afs.PerformClick()
            Case Keys.F8
                T_afsdatum.Text = "31-8-" & Trim(T_jaar.Text)
                bt_ber_afs.PerformClick()
            Case Keys.F9
                T_afsdatum.Text = "30-9-" & Trim(T_jaar.Text)
                bt_ber_afs.PerformClick()
            Case Keys.F10
                T_afsdatum.Text = "31-10-" & Trim(T_jaar.Text)
                bt_ber_afs.PerformClick()
            Case Keys.F11
                T_afsdatum.Text = "30-11-" & Trim(T_jaar.Text)
                bt_ber_afs.PerformClick()
            Case Keys.F12
                T_afsdatum.Text = "31-12-" & Trim(T_jaar.Text)
                bt_ber_afs.PerformClick()
            Case Keys.D1, _
                Keys.D2, _
                Keys.D3, _
                Keys.D4, _
                Keys.D5, _
                Keys.D6, _
                Keys.D7, _
                Keys.D8, _
                Keys.D9
                ' The key codes for D1 to D9 (49 to 57) are the character codes of the digits, so
                ' this yields "1" to "9"; `TryParse` writes the digit into the dialog's number box
                ' as its starting value.
                Dim cijfer As String = Chr(e.KeyValue)
                If Int32.TryParse(cijfer, zoeknr.NumericUpDown1.Value) Then
                    If zoeknr.ShowDialog() = Windows.Forms.DialogResult.OK Then zoeknummer(zoeknr.NumericUpDown1.Value)
                End If
            Case Keys.NumPad1, _
                Keys.NumPad2, _
                Keys.NumPad3, _
                Keys.NumPad4, _
                Keys.NumPad5, _
                Keys.NumPad6, _
                Keys.NumPad7, _
                Keys.NumPad8, _
                Keys.NumPad9
                ' The numpad codes (97 to 105) minus 48 give the same digit characters; for
                ' example NumPad5 is 101, which becomes 53, that is "5". The 0 keys are not
                ' handled.
                Dim cijfer As String = Chr(e.KeyValue - 48)
                If Int32.TryParse(cijfer, zoeknr.NumericUpDown1.Value) Then
                    If zoeknr.ShowDialog() = Windows.Forms.DialogResult.OK Then zoeknummer(zoeknr.NumericUpDown1.Value)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Shared by double-click and Enter on column 31; with an empty grid no invoice dialog opens.
    ''' </summary>
    Private Sub factuurw()
        If adgv.RowCount = 0 Then Exit Sub
        Factuur.ShowDialog()
    End Sub

    Private Sub invesah_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles invesah.KeyPress
        Select Case e.KeyChar
            ' Digits, backspace and the period are let through.
            Case "0"c To "9"c, ControlChars.Back, "."c
            Case Else
                e.KeyChar = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilt whenever any of the three boxes changes, with single quotes doubled for the filter
    ''' syntax; the year condition is added only for exactly four characters, so "2010" limits
    ''' `investering` to #1/1/2010# through #12/31/2010#.
    ''' </summary>
    Private Sub filter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Middelah.TextChanged, groepah.TextChanged, invesah.TextChanged
        Dim jaarvoorwaarde As String

        If Len(invesah.Text) = 4 Then
            jaarvoorwaarde = " and investering >= #1/1/" & invesah.Text & "# and investering <= #12/31/" & invesah.Text & "# "
        Else
            jaarvoorwaarde = ""
        End If
        ActivaBindingSource.Filter = "Middel like '%" & Replace(Middelah.Text, "'", "''") & "%' and groep like '%" & Replace(groepah.Text, "'", "''") & "%'" & jaarvoorwaarde
    End Sub

    ''' <summary>
    ''' Saves the three filter texts before clearing them; each clear fires `filter_TextChanged`,
    ''' leaving an unrestricted filter. It must run before `filter_herstel`, which would otherwise
    ''' restore stale values.
    ''' </summary>
    Private Sub filter_leeg()
        groepfilter = groepah.Text
        jaarfilter = invesah.Text
        middelfilter = Middelah.Text
        groepah.Text = ""
        invesah.Text = ""
        Middelah.Text = ""

    End Sub

    ''' <summary>
    ''' Putting the saved texts back fires `filter_TextChanged` again, which re-applies the earlier
    ''' filter.
    ''' </summary>
    Private Sub filter_herstel()
        groepah.Text = groepfilter
        invesah.Text = jaarfilter
        Middelah.Text = middelfilter
    End Sub

    ''' <summary>
    ''' Compares column 0 numerically with `Val` of the text and does not stop at a match, so the
    ''' last matching row wins; with no match the current cell stays where it was.
    ''' </summary>
    Private Sub zoeknummer(ByVal zoekid As String)
        For in_row As Integer = 0 To adgv.Rows.Count - 1
            If adgv.Item(0, in_row).Value = Val(zoekid) Then
                adgv.CurrentCell = adgv.Item(3, in_row)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Makes the row with this id the current row, on the description column.
    ''' </summary>
    Sub findrow(ByVal id As Object)
        ' Compares as text and stops at the first match; with no match nothing changes.
        For Each rij As DataGridViewRow In adgv.Rows
            If rij.Cells(0).Value.ToString = id.ToString Then
                adgv.CurrentCell = rij.Cells(3)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Kept between searches so the question box opens with the previous search text.
    ''' </summary>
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
        ' Makes Enter in the text box close the form with OK.
        vraag.AcceptButton = ok
        ' Cancelling, an empty text or an empty grid ends the search before anything is stored.
        If vraag.ShowDialog() <> Windows.Forms.DialogResult.OK Or tekst.Text = "" Or adgv.RowCount = 0 Then Exit Sub
        zoektekst = tekst.Text
        ' The search starts just after the current row and wraps with `Mod`: with 10 rows and row
        ' 8 current it checks rows 9, 0, 1 … and row 8 itself last. The match ignores case.
        Dim start As Integer = adgv.CurrentCell.RowIndex + 1
        For n As Integer = 0 To adgv.RowCount - 1
            Dim rij As DataGridViewRow = adgv.Rows((start + n) Mod adgv.RowCount)
            If InStr(rij.Cells(3).Value.ToString, zoektekst, CompareMethod.Text) > 0 Then
                adgv.CurrentCell = rij.Cells(3)
                Exit Sub
            End If
        Next
        ' Reached only when no row in the grid contains the text.
        F_afs_dialog.Meld("Zoeken", "Geen activum gevonden met """ & zoektekst & """")
    End Sub
End Class
