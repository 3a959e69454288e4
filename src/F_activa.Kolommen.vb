Partial Public Class F_activa

    ''' <summary>
    ''' Commercial-only view. The bold toolbar button marks the active view. The columns without the
    ''' _c suffix are hidden and the _c columns are shown. The two commercial depreciation columns
    ''' appear only if they are ticked in F_kolom. Unlike the other two views, this one also hides
    ''' herinvres.
    ''' </summary>
    Private Sub com_kolom()
        ' layout voor de commerciele kolommen
        Me.TB_fisc_com.Font = New Font(Me.TB_fisc_com.Font, FontStyle.Regular)
        Me.TB_fiscaal.Font = New Font(Me.TB_fiscaal.Font, FontStyle.Regular)
        Me.TB_com.Font = New Font(Me.TB_com.Font, FontStyle.Bold)
        afschper.Visible = False
        afs_p_c.Visible = True
        herinvres.Visible = False
        restwrd.Visible = False
        rw_c.Visible = True
        cum_afs.Visible = False
        cum_afs_c.Visible = True
        afs.Visible = False
        afs_bak.Visible = False
        ' These two columns read F_kolom's ticks at the moment this routine runs. For example, if
        ' com_afs_vj is unticked, afs_bak_c stays hidden here.
        afs_c.Visible = F_kolom.com_afs_lj.Checked
        afs_bak_c.Visible = F_kolom.com_afs_vj.Checked
        ingebruik.Visible = False
        ingebruik_c.Visible = True
        ' Each of the three view routines writes its own code to this setting: "c", "fc" or "f".
        My.Settings.fiscom = "c"
    End Sub

    ''' <summary>
    ''' Combined view. Nine columns, fiscal and commercial, are always shown. Only the four
    ''' depreciation columns depend on their ticks in F_kolom.
    ''' </summary>
    Private Sub fisc_com_kolom()
        '@ deze routine wordt gestart na klikken op de icoon fisc_com kolom 

        TB_fiscaal.Font = New System.Drawing.Font(TB_fiscaal.Font, FontStyle.Regular)
        TB_com.Font = New System.Drawing.Font(TB_com.Font, FontStyle.Regular)
        TB_fisc_com.Font = New System.Drawing.Font(TB_fisc_com.Font, FontStyle.Bold)

        afschper.Visible = True
        afs_p_c.Visible = True
        herinvres.Visible = True
        restwrd.Visible = True
        rw_c.Visible = True
        cum_afs.Visible = True
        cum_afs_c.Visible = True
        ingebruik.Visible = True
        ingebruik_c.Visible = True
        ' This year's and last year's depreciation show again as ticked in F_kolom.
        afs.Visible = F_kolom.fisc_afs_lj.Checked
        afs_c.Visible = F_kolom.com_afs_lj.Checked
        afs_bak.Visible = F_kolom.Fisc_afs_vj.Checked
        afs_bak_c.Visible = F_kolom.com_afs_vj.Checked
        ' The chosen column view is stored as "fc".
        My.Settings.fiscom = "fc"
    End Sub

    ''' <summary>
    ''' Fiscal-only view. Its fiscal depreciation columns follow the same F_kolom ticks as in the
    ''' combined view.
    ''' </summary>
    Private Sub fisc_kolom()
        '@ deze routine wordt gestart na klikken op de icoon fisc kolom 
        TB_fiscaal.Font = New System.Drawing.Font(TB_fiscaal.Font, FontStyle.Bold)
        TB_com.Font = New System.Drawing.Font(TB_com.Font, FontStyle.Regular)
        TB_fisc_com.Font = New System.Drawing.Font(TB_fisc_com.Font, FontStyle.Regular)

        afschper.Visible = True
        afs_p_c.Visible = False
        herinvres.Visible = True
        restwrd.Visible = True
        rw_c.Visible = False
        cum_afs.Visible = True
        cum_afs_c.Visible = False
        afs_c.Visible = False
        afs_bak_c.Visible = False
        ingebruik.Visible = True
        ingebruik_c.Visible = False
        afs.Visible = F_kolom.fisc_afs_lj.Checked
        afs_bak.Visible = F_kolom.Fisc_afs_vj.Checked
        ' The fiscal-only view is stored as "f" and hides every commercial column.
        My.Settings.fiscom = "f"
    End Sub

    ''' <summary>
    ''' The three view routines set the same thirteen columns and three button fonts to fixed
    ''' values. The layout therefore depends only on the last button clicked and on the F_kolom
    ''' ticks at that moment, not on earlier clicks.
    ''' </summary>
    Private Sub TB_com_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_com.Click

        com_kolom()

    End Sub

    Private Sub TB_fisc_com_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_fisc_com.Click
        fisc_com_kolom()
    End Sub

    Private Sub TB_fiscaal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_fiscaal.Click

        fisc_kolom()

    End Sub

    ''' <summary>
    ''' This handler re-applies no layout after F_kolom closes. The view routines read the ticks
    ''' only when one of them runs.
    ''' </summary>
    Private Sub ME_Kolommen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ME_Kolommen.Click
        F_kolom.ShowDialog()

    End Sub
End Class
