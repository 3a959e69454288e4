Partial Public Class F_activa

    ''' <summary>
    ''' Val returns 0 for empty or non-numeric text, so for such a year both checks are skipped. For
    ''' "2007", Val gives 2007 &gt; 2006 and both checks run.
    ''' </summary>
    Private Sub MEperiodiekeafs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEperiodiekeafs.Click

        ' From 2007 onward both the link check and the WOZ check must pass before periodic
        ' depreciation runs.
        If Val(T_jaar.Text) > 2006 Then
            If controlekoppeling() = False Then
                Exit Sub
            End If

            If controlewoz() = False Then
                Exit Sub
            End If
        End If
        ' filter_leeg and filter_herstel enclose the modal dialog. Keep them paired: an Exit Sub
        ' between them would skip filter_herstel.
        filter_leeg()
        periodeafs.ShowDialog()
        filter_herstel()
    End Sub

    ''' <summary>
    ''' The five report handlers share one pattern. They set the shared field overzicht to an .rpt
    ''' name before ShowDialog, because ovz_invest is opened without any argument.
    ''' </summary>
    Private Sub ME_investeringen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_investeringen.Click

        overzicht = "investeringen.rpt"
        ovz_invest.ShowDialog()
    End Sub

    Private Sub me_Desinvesteringen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles me_Desinvesteringen.Click
        overzicht = "des_investeringen.rpt"
        ovz_invest.ShowDialog()

    End Sub

    Private Sub ME_sam_invest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_sam_invest.Click

        overzicht = "samenvatting_investeringen.rpt"
        ovz_invest.ShowDialog()
    End Sub

    Private Sub ME_WOZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_woz.Click

        overzicht = "woz_overz.rpt"
        ovz_invest.ShowDialog()
    End Sub

    Private Sub MEovzaantekeningen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEovzaantekeningen.Click

        overzicht = "opmerkingen.rpt"
        ovz_invest.ShowDialog()
    End Sub

    Private Sub MEnietgekoppeld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEnietgekoppeld.Click
        ' init_view runs whatever the dialog's result, because F_ctrl_toeb writes gebouw directly
        ' with UPDATE statements.
        F_ctrl_toeb.ShowDialog()
        init_view()

    End Sub

    Private Sub MEOntbrWOZG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEOntbrWOZG.Click

        ctrl_woz.ShowDialog()

    End Sub
End Class
