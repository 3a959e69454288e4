''' <summary>
''' A fixed-size dialog that sets which columns F_activa shows, edits two mail settings and reports
''' whether an import has been done. On load it locks the size, turns on key preview for Escape and
''' F1, and fills the text boxes from My.Settings. Any checkbox change copies all eight checkbox
''' states to the matching F_activa controls, so every column is resynced at once. The mail text
''' boxes write to My.Settings on each keystroke. F1 opens an online help page, and the help link
''' reaches the same code by sending F1.
''' </summary>
Public Class F_kolom

    Private Sub BT_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ok.Click
        Me.Close()
    End Sub

    Private Sub F_kolom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()

            Case Keys.F1
                Try
                    ' If starting the browser throws, the catch shows a message that assumes there
                    ' is no internet connection.
                    System.Diagnostics.Process.Start("http://www.support.example/drupal/Faq/A31")
                Catch
                    MsgBox("Waarschijnlijk is er GEEN internetverbinding", MsgBoxStyle.Information, "website niet gevonden")
                End Try


        End Select
    End Sub

    Private Sub F_kolom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the minimum and maximum to the current size stops the user from resizing the
        ' form.
        MinimumSize = Size
        MaximumSize = Size
        ' The form's KeyDown then sees Escape and F1 even when a child control has focus.
        KeyPreview = True
        ' Assigning Text raises TextChanged, which writes the same value back to My.Settings.
        Txt_mailadres.Text = My.Settings.mailadres
        Txt_mailserver.Text = My.Settings.mailserver
        ' An importjaar of "0" means nothing was imported. Any other value is shown as the last
        ' year whose cumulatives were imported.
        If general.lees_nawveld(activapath, "importjaar") = "0" Then
            Lomsimport.Text = "Activastaat geïmporteerd: Nee"
            L_import.Text = ""
        Else
            Lomsimport.Text = "Activastaat geïmporteerd: Ja"
            L_import.Text = "cumulatieven geïmporteerd t/m " & general.lees_nawveld(activapath, "importjaar")
        End If

    End Sub

    Private Sub kolomchanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles woz_cor.CheckedChanged, com_afs_vj.CheckedChanged, fisc_afs_lj.CheckedChanged, com_afs_lj.CheckedChanged, Fisc_afs_vj.CheckedChanged, afsperc_nw.CheckedChanged, fc_kolom.CheckedChanged, bw31122006.CheckedChanged
        ' CheckState converts to Boolean: Unchecked (0) gives False, while Checked and
        ' Indeterminate both give True.
        F_activa.woz_cor.Visible = woz_cor.CheckState
        F_activa.afsperc_nw.Visible = afsperc_nw.CheckState
        F_activa.bw31122006.Visible = bw31122006.CheckState
        F_activa.fc.Visible = fc_kolom.CheckState
        F_activa.afs.Visible = fisc_afs_lj.CheckState
        F_activa.afs_c.Visible = com_afs_lj.CheckState
        F_activa.afs_bak.Visible = Fisc_afs_vj.CheckState
        F_activa.afs_bak_c.Visible = com_afs_vj.CheckState

    End Sub

    Private Sub LL_help_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_help.LinkClicked
        ' With KeyPreview on, the sent F1 reaches F_kolom_KeyDown, which opens the help page.
        SendKeys.Send("{F1}")
    End Sub

    Private Sub Txt_mailadres_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_mailadres.TextChanged
        ' This runs on every keystroke, so My.Settings always holds the current text.
        My.Settings.mailadres = Txt_mailadres.Text
    End Sub

    Private Sub Txt_mailserver_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_mailserver.TextChanged
        My.Settings.mailserver = Txt_mailserver.Text
    End Sub
End Class
