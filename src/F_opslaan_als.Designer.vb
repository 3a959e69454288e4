<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_opslaan_als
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
        Me.T_naam = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'L_naam
        '
        Me.L_naam.AutoSize = True
        Me.L_naam.Location = New System.Drawing.Point(12, 43)
        Me.L_naam.Name = "L_naam"
        Me.L_naam.Text = "Nieuwe naam"
        '
        'T_naam
        '
        Me.T_naam.Location = New System.Drawing.Point(110, 40)
        Me.T_naam.Name = "T_naam"
        Me.T_naam.Size = New System.Drawing.Size(300, 20)
        Me.T_naam.TabIndex = 2
        '
        'F_opslaan_als
        '
        Me.ClientSize = New System.Drawing.Size(518, 108)
        Me.Controls.Add(Me.L_naam)
        Me.Controls.Add(Me.T_naam)
        Me.TB_ok.Location = New System.Drawing.Point(320, 73)
        Me.TB_annuleer.Location = New System.Drawing.Point(416, 73)
        Me.TB_ok.Text = "Kopieer"
        Me.Name = "F_opslaan_als"
        Me.Text = "Prognose: activastaat kopieren"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents L_naam As System.Windows.Forms.Label
    Friend WithEvents T_naam As System.Windows.Forms.TextBox
End Class
