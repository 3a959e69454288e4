<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class las_kiezer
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
        Me.L_pad = New System.Windows.Forms.Label
        Me.T_pad = New System.Windows.Forms.TextBox
        Me.B_bladeren = New System.Windows.Forms.Button
        Me.TB_ok = New System.Windows.Forms.Button
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'L_pad
        '
        Me.L_pad.AutoSize = True
        Me.L_pad.Location = New System.Drawing.Point(12, 15)
        Me.L_pad.Name = "L_pad"
        Me.L_pad.Text = "Activastaat"
        '
        'T_pad
        '
        Me.T_pad.Location = New System.Drawing.Point(110, 12)
        Me.T_pad.Name = "T_pad"
        Me.T_pad.Size = New System.Drawing.Size(300, 20)
        Me.T_pad.TabIndex = 0
        '
        'B_bladeren
        '
        Me.B_bladeren.Image = My.Resources.Resources.Open16
        Me.B_bladeren.Location = New System.Drawing.Point(416, 10)
        Me.B_bladeren.Name = "B_bladeren"
        Me.B_bladeren.Size = New System.Drawing.Size(90, 23)
        Me.B_bladeren.TabIndex = 1
        Me.B_bladeren.Text = "Bladeren"
        Me.B_bladeren.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TB_ok
        '
        Me.TB_ok.Image = My.Resources.Resources.ok
        Me.TB_ok.Location = New System.Drawing.Point(300, 45)
        Me.TB_ok.Name = "TB_ok"
        Me.TB_ok.Size = New System.Drawing.Size(110, 23)
        Me.TB_ok.TabIndex = 8
        Me.TB_ok.Text = "Ok"
        Me.TB_ok.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TB_annuleer
        '
        Me.TB_annuleer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TB_annuleer.Image = My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(416, 45)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.Size = New System.Drawing.Size(90, 23)
        Me.TB_annuleer.TabIndex = 9
        Me.TB_annuleer.Text = "Annuleren"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'las_kiezer
        '
        Me.CancelButton = Me.TB_annuleer
        Me.ClientSize = New System.Drawing.Size(518, 80)
        Me.Controls.Add(Me.L_pad)
        Me.Controls.Add(Me.T_pad)
        Me.Controls.Add(Me.B_bladeren)
        Me.Controls.Add(Me.TB_ok)
        Me.Controls.Add(Me.TB_annuleer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "las_kiezer"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents L_pad As System.Windows.Forms.Label
    Friend WithEvents T_pad As System.Windows.Forms.TextBox
    Friend WithEvents B_bladeren As System.Windows.Forms.Button
    Friend WithEvents TB_ok As System.Windows.Forms.Button
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
End Class
