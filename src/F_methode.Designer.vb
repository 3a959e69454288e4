<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_methode
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RB_awrw = New System.Windows.Forms.RadioButton
        Me.RB_aw = New System.Windows.Forms.RadioButton
        Me.TB_ok = New System.Windows.Forms.Button
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'RB_awrw
        '
        Me.RB_awrw.AutoSize = True
        Me.RB_awrw.Location = New System.Drawing.Point(12, 12)
        Me.RB_awrw.Text = "Aanschafwaarde - restwaarde - herinvesteringsreserve (aw-rw)"
        Me.RB_awrw.Name = "RB_awrw"
        Me.RB_awrw.TabIndex = 0
        '
        'RB_aw
        '
        Me.RB_aw.AutoSize = True
        Me.RB_aw.Location = New System.Drawing.Point(12, 36)
        Me.RB_aw.Text = "Aanschafwaarde - herinvesteringsreserve (aw)"
        Me.RB_aw.Name = "RB_aw"
        Me.RB_aw.TabIndex = 1
        '
        'TB_ok
        '
        Me.TB_ok.Location = New System.Drawing.Point(224, 68)
        Me.TB_ok.Size = New System.Drawing.Size(90, 23)
        Me.TB_ok.Image = My.Resources.Resources.ok
        Me.TB_ok.Text = "Ok"
        Me.TB_ok.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_ok.Name = "TB_ok"
        Me.TB_ok.TabIndex = 2
        '
        'TB_annuleer
        '
        Me.TB_annuleer.Location = New System.Drawing.Point(320, 68)
        Me.TB_annuleer.Size = New System.Drawing.Size(90, 23)
        Me.TB_annuleer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TB_annuleer.Image = My.Resources.Resources.verwijder16
        Me.TB_annuleer.Text = "Annuleren"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.TabIndex = 3
        '
        'F_methode
        '
        Me.CancelButton = Me.TB_annuleer
        Me.ClientSize = New System.Drawing.Size(422, 103)
        Me.Text = "Grondslag afschrijving"
        Me.Controls.Add(Me.RB_awrw)
        Me.Controls.Add(Me.RB_aw)
        Me.Controls.Add(Me.TB_ok)
        Me.Controls.Add(Me.TB_annuleer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_methode"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RB_awrw As System.Windows.Forms.RadioButton
    Friend WithEvents RB_aw As System.Windows.Forms.RadioButton
    Friend WithEvents TB_ok As System.Windows.Forms.Button
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
End Class
