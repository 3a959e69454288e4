<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Splash_las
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
        Me.L_titel = New System.Windows.Forms.Label
        Me.L_versie = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'L_titel
        '
        Me.L_titel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold)
        Me.L_titel.ForeColor = System.Drawing.Color.White
        Me.L_titel.Location = New System.Drawing.Point(12, 40)
        Me.L_titel.Name = "L_titel"
        Me.L_titel.Size = New System.Drawing.Size(376, 45)
        Me.L_titel.Text = "Activastaat"
        Me.L_titel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_versie
        '
        Me.L_versie.ForeColor = System.Drawing.Color.White
        Me.L_versie.Location = New System.Drawing.Point(12, 100)
        Me.L_versie.Name = "L_versie"
        Me.L_versie.Size = New System.Drawing.Size(376, 23)
        Me.L_versie.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Splash_las
        '
        Me.BackColor = System.Drawing.Color.RoyalBlue
        Me.ClientSize = New System.Drawing.Size(400, 160)
        Me.Controls.Add(Me.L_titel)
        Me.Controls.Add(Me.L_versie)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Splash_las"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents L_titel As System.Windows.Forms.Label
    Friend WithEvents L_versie As System.Windows.Forms.Label
End Class
