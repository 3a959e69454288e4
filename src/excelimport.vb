''' <summary>
''' Reads the filled import sheet (first row: the columns of importactiva.xlt) into the activa of
''' the new activastaat at activapath. One bad row stops the import before anything is written.
''' </summary>
Public Class excelimport

    Private Sub BT_bladeren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_bladeren.Click
        Dim fBrowse As New OpenFileDialog
        fBrowse.Filter = "Excel (*.xls;*.xlsx)|*.xls;*.xlsx"
        fBrowse.Title = "Selecteer het ingevulde importbestand"
        If fBrowse.ShowDialog() = Windows.Forms.DialogResult.OK Then
            T_bestand.Text = fBrowse.FileName
        End If
    End Sub

    Private Sub TB_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ok.Click
        ' Columns: 0 soort, 1 groep, 2 middel, 3 investering, 4 ingebruik, 5 aanschaf, 6 afs% fiscaal,
        ' 7 afs% commercieel, 8 restwaarde, 9 HIR, 10 cum_afs fiscaal, 11 cum_afs commercieel.
        Dim rijen As New List(Of String())
        Dim fouten As String = ""
        ' Starts at 1 for the header row skipped below, so the first data row is reported as Rij
        ' 2, its row in the sheet.
        Dim rij As Integer = 1
        Try
            Using stroom As IO.Stream = IO.File.Open(T_bestand.Text, IO.FileMode.Open, IO.FileAccess.Read), lezer = ExcelDataReader.ExcelReaderFactory.CreateReader(stroom)
                lezer.Read()
                Do While lezer.Read()
                    rij += 1
                    Dim v(11) As String
                    ' Sheets with fewer than 12 columns leave the rest of v as Nothing, which Join
                    ' and the checks treat as empty.
                    For k As Integer = 0 To Math.Min(11, lezer.FieldCount - 1)
                        v(k) = Trim(CStr(lezer.GetValue(k)))
                    Next
                    If Join(v, "") = "" Then Continue Do
                    ' A missing ingebruik date takes the investering date.
                    If v(4) = "" Then v(4) = v(3)
                    Dim fout As String = ""
                    ' Later checks overwrite fout, so each row reports one error: a missing
                    ' omschrijving before an unreadable date, and that before an unreadable
                    ' amount.
                    For k As Integer = 5 To 11
                        If v(k) <> "" And Not IsNumeric(v(k)) Then fout = "bedrag onleesbaar"
                    Next
                    If Not (IsDate(v(3)) And IsDate(v(4))) Then fout = "datum onleesbaar"
                    If v(2) = "" Then fout = "omschrijving ontbreekt"
                    If fout <> "" Then fouten &= "Rij " & rij & ": " & fout & vbCrLf
                    rijen.Add(v)
                Loop
            End Using
        Catch ex As Exception
            ' A read failure replaces any row errors collected so far.
            fouten = "Bestand kan niet gelezen worden: " & ex.Message
        End Try
        If fouten <> "" Then
            F_afs_dialog.Meld("Import", "Er is niets geïmporteerd." & vbCrLf & fouten)
            Exit Sub
        End If
        ' From here the global cnnString points at the new activastaat, so every later ExecuteSQL
        ' writes there.
        cnnString = "Provider=Microsoft.Jet.OleDb.4.0;data source=" & activapath
        For Each v In rijen
            ' gb_gw defaults to '0', and column 8 fills both Restwrd and rw_c; DBNum gives
            ' invariant text that Val reads back as a number.
            ExecuteSQL("INSERT INTO activa (gb_gw, Groep, Middel, gebouw, Investering, Ingebruik, Aanschaf, Afschperc, afs_p_c, Restwrd, rw_c, Herinvres, cum_afs, cum_afs_c) VALUES (?, ?, ?, 0, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)",
                       If(v(0) = "", "0", v(0)), v(1), v(2), CDate(v(3)), CDate(v(4)), Val(DBNum(v(5))), Val(DBNum(v(6))), Val(DBNum(v(7))), Val(DBNum(v(8))), Val(DBNum(v(8))), Val(DBNum(v(9))), Val(DBNum(v(10))), Val(DBNum(v(11))))
        Next
        initactiva()
        ' After initactiva fills the empty fields, each asset becomes its own gebouw.
        ExecuteSQL("UPDATE activa SET gebouw = id")
        ' The cumulatives run through the year before the book year.
        DoesFieldExist("NAW", "importjaar", activapath)
        ' DoesFieldExist adds importjaar when it is missing; with NAW jaar 2010 the field becomes
        ' '2009'.
        ExecuteSQL("UPDATE NAW SET importjaar = ?", CStr(Val(lees_nawveld(activapath, "jaar")) - 1))
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
