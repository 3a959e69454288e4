<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_licentie
    Inherits las_kiezer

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
        Me.L_naam = New System.Windows.Forms.Label
        Me.L_einddatum = New System.Windows.Forms.Label
        Me.L_status = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'L_naam
        '
        Me.L_naam.AutoSize = True
        Me.L_naam.Location = New System.Drawing.Point(12, 45)
        Me.L_naam.Name = "L_naam"
        '
        'L_einddatum
        '
        Me.L_einddatum.AutoSize = True
        Me.L_einddatum.Location = New System.Drawing.Point(12, 65)
        Me.L_einddatum.Name = "L_einddatum"
        '
        'L_status
        '
        Me.L_status.AutoSize = True
        Me.L_status.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.L_status.Location = New System.Drawing.Point(12, 85)
        Me.L_status.Name = "L_status"
        '
        'F_licentie
        '
        Me.ClientSize = New System.Drawing.Size(518, 140)
        Me.Controls.Add(Me.L_naam)
        Me.Controls.Add(Me.L_einddatum)
        Me.Controls.Add(Me.L_status)
        Me.L_pad.Text = "Licentiebestand"
        Me.TB_ok.Image = My.Resources.Resources.leeslicentie16
        Me.TB_ok.Location = New System.Drawing.Point(320, 105)
        Me.TB_annuleer.Location = New System.Drawing.Point(416, 105)
        Me.TB_ok.Text = "Inlezen"
        Me.TB_annuleer.Text = "Sluiten"
        Me.Name = "F_licentie"
        Me.Text = "Licentie"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents L_naam As System.Windows.Forms.Label
    Friend WithEvents L_einddatum As System.Windows.Forms.Label
    Friend WithEvents L_status As System.Windows.Forms.Label
End Class
