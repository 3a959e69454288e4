Partial Public Class F_activa

    Private Sub MEjournaal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEjournaal.Click
        grootboek.ShowDialog()

    End Sub

    Private Sub MEkostenplaatsen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEkostenplaatsen.Click
        Kostenplaats.ShowDialog()
    End Sub

    Private Sub MElokaties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MElokaties.Click
        lokaties.ShowDialog()
    End Sub

    Private Sub ME_hisafs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_hisafs.Click
        wijzig_hisafs()
    End Sub

    Private Sub Me_log_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_log.Click
        log.ShowDialog()

    End Sub

    Private Sub ME_Verw_Desinvesteringen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_Verw_Desinvesteringen.Click
        update_database()
        ' The dataset is emptied after saving so the dialog works on the database alone. init_view
        ' fills it again afterwards.
        LasDataSet.Clear()
        F_verw_desinv.ShowDialog()
        ' The dataset was cleared above, so this reload is what fills the grid again after the
        ' dialog closes.
        init_view()

    End Sub

    Private Sub ME_CummulatieveAfschrijvingen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_CummulatieveAfschrijvingen.Click

        ' Every result other than Cancel counts as accepting, so the year changes however else the
        ' dialog is closed.
        If F_cum_afs.ShowDialog <> DialogResult.Cancel Then

            ' The year after the chosen one becomes current. Example: choosing 2007 gives year
            ' 2008 and afsdatum 31-12-2008.
            T_jaar.Text = Val(F_cum_afs.TxtKeuze.Text) + 1
            T_jaar.Visible = True
            TextBox1.Visible = True
            T_afsdatum.Text = "31-12-" & T_jaar.Text
            ' Cell 7 of the first NAW row holds the year. It is committed in the Try below, before
            ' bereken_cum_afs runs.
            nawdgv.Rows(0).Cells(7).Value = T_jaar.Text

            ' A failed save is only reported. The recalculation, save and reload below still go
            ' ahead.
            Try
                NAWBindingSource.EndEdit()
                NAWTableAdapter.Update(LasDataSet.NAW)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            ' The order is recalculate, then save through update_database, then reload through
            ' init_view, so the grid shows the stored results.
            bereken_cum_afs()
            update_database()
            init_view()

        End If

    End Sub

    Private Sub ME_cumafs2006_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ME_cumafs2006.Click

        F_cum_afs_2007.ShowDialog()
    End Sub

    Private Sub TB_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_help.Click
        ' The cursor is reset in both branches. The Catch takes any exception from Process.Start,
        ' and each one is reported as a missing internet connection.
        Try
            Cursor = Cursors.AppStarting
            Process.Start("http://www.assetdocs.example/drupal/Faq/A10")
            Cursor = Cursors.Default
        Catch
            Cursor = Cursors.Default
            MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
        End Try

    End Sub
End Class
