' Opens the next book year or steps back one year. Opening saves and reloads, checks links and WOZ
' values from 2007 on, calculates the depreciation, shows the report, and copies the database file
' under the year. It then moves each active asset's year depreciation into the cumulative total,
' keeps it in afs_bak and advances T_jaar. Going back subtracts afs_bak again.
Partial Public Class F_activa

    Private Sub ME_OpenNieuwBoekjaar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_OpenNieuwBoekjaar.Click

        Me.Cursor = Cursors.AppStarting
        ' The grid is hidden while saving and reloading, both before and after open_boekjaar.
        adgv.Hide()

        update_database()
        init_view()
        open_boekjaar()
        update_database()
        init_view()

        Me.Cursor = Cursors.Default
        adgv.Show()

    End Sub

    Private Sub open_boekjaar()
        Dim lp As Object
        '@ hier start de proc van openen volgend boekjaar
        '================================================
        If Val(T_jaar.Text) > 2006 Then
            If controlekoppeling() = False Then
                Exit Sub
            End If

            If controlewoz() = False Then
                Exit Sub
            End If
        End If

        T_afsdatum.Text = "31-12-" & Trim(T_jaar.Text)
        afschrijvingen()
        naam_org = T_naam.Text
        ' Without a licence the name is replaced only for the report and restored afterwards.
        If licentie = False Then
            T_naam.Text = "GEEN licentie"
            nawdgv.Rows(0).Cells(3).Value = "GEEN licentie"
        End If
        F_las_afs.ShowDialog()
        ' The copy is taken after the report and before the year's depreciation is moved. An
        ' earlier copy for the same year is overwritten.
        My.Computer.FileSystem.CopyFile(activapath, activapath & T_jaar.Text, True)
        T_naam.Text = naam_org
        nawdgv.Rows(0).Cells(3).Value = naam_org
        update_database()

        ' Example: cum_afs 1000 and afs 200 give cum_afs 1200, afs_bak 200 and afs 0. Rows with no
        ' disposal date, an empty one, or a last-four-characters year at or after selectiejaar are
        ' included; these are compared as text.
        ExecuteSQL("Update activa set cum_afs = cum_afs + afs, afs_bak = afs, afs = 0 where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" & selectiejaar & "') OR (Dd_desinvest = '')")
        ExecuteSQL("Update activa set cum_afs_c = cum_afs_c + afs_c, afs_bak_c = afs_c, afs_c = 0 where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" & selectiejaar & "') OR (Dd_desinvest = '')")

        ' Only when closing 2006 is the book value at that date stored, as 0 for filter '3' rows.
        If T_afsdatum.Text = "31-12-2006" Then
            ExecuteSQL("Update activa set bw31122006 = 0 where filter = '3' and ((Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" & selectiejaar & "') OR (Dd_desinvest = ''))")
            ExecuteSQL("Update activa set bw31122006 = aanschaf - cum_afs - herinvres where filter <> '3' and ((Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" & selectiejaar & "') OR (Dd_desinvest = ''))")
            ActivaTableAdapter.SelectCommand(0).CommandText = "SELECT * FROM activa"
            ActivaTableAdapter.FillByWhere(LasDataSet.activa, "select * from activa where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= " & selectiejaar & ") OR (Dd_desinvest = '')")
            For lp = 0 To adgv.Rows.Count - 1
                bereken_afsperc_nw()
            Next
        End If

        nawdgv.Rows(0).Cells(9).Value = Trim(T_jaar.Text)
        afs_bak.HeaderText = Trim(T_jaar.Text)

        ' Cell 9 of nawdgv and the afs_bak header keep the closed year, which ME_VorigBoekjaar
        ' later reads back.
        T_jaar.Text = Val(T_jaar.Text) + 1
        T_afsdatum.Text = "31-12-" & Trim(T_jaar.Text)

    End Sub

    Private Sub ME_StandaardBoekjaar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_StandaardBoekjaar.Click

        F_stand_bkjr.ShowDialog()

        init_view()
    End Sub

    Private Sub ME_VorigBoekjaar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_VorigBoekjaar.Click

        Me.Cursor = Cursors.AppStarting
        T_afsdatum.Text = "31-12-" & Trim(afs_bak.HeaderText)
        T_jaar.Text = Trim(afs_bak.HeaderText)

        ' Example: cum_afs 1200 minus afs_bak 200 gives 1000 and afs_bak becomes 0, so a second
        ' step back subtracts nothing.
        ExecuteSQL("Update activa set cum_afs = cum_afs - afs_bak, afs_bak = 0 where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" & selectiejaar & "') OR (Dd_desinvest = '')")
        ExecuteSQL("Update activa set cum_afs_c = cum_afs_c - afs_bak_c , afs_bak_c = 0 where (Dd_desinvest IS NULL) OR (RIGHT(Dd_desinvest, 4) >= '" & selectiejaar & "') OR (Dd_desinvest = '')")

        ExecuteSQL("Update naw set vj_jaar = '0', jaar = '" & T_jaar.Text & "', afsdatum = '" & T_afsdatum.Text & "'")
        init_view()
        Me.Cursor = Cursors.Default

    End Sub
End Class
