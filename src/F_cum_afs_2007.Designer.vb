<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_cum_afs_2007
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.T_cum = New System.Windows.Forms.TextBox
        Me.T_cum_c = New System.Windows.Forms.TextBox
        Me.TS = New System.Windows.Forms.ToolStrip
        Me.TS_ok = New System.Windows.Forms.ToolStripButton
        Me.TS_annuleren = New System.Windows.Forms.ToolStripButton
        Me.TS.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(260, 20)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(175, 20)
        Me.Label2.Text = "Cum. afs. t/m 2006 fiscaal"
        '
        'T_cum
        '
        Me.T_cum.Location = New System.Drawing.Point(195, 35)
        Me.T_cum.Name = "T_cum"
        Me.T_cum.Size = New System.Drawing.Size(100, 20)
        Me.T_cum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(175, 20)
        Me.Label3.Text = "Cum. afs. t/m 2006 commerc."
        '
        'T_cum_c
        '
        Me.T_cum_c.Location = New System.Drawing.Point(195, 61)
        Me.T_cum_c.Name = "T_cum_c"
        Me.T_cum_c.Size = New System.Drawing.Size(100, 20)
        Me.T_cum_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TS
        '
        Me.TS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_ok, Me.TS_annuleren})
        Me.TS.Name = "TS"
        '
        'TS_ok
        '
        Me.TS_ok.Image = My.Resources.Resources.ok
        Me.TS_ok.Name = "TS_ok"
        Me.TS_ok.Text = "OK"
        '
        'TS_annuleren
        '
        Me.TS_annuleren.Image = My.Resources.Resources.verwijder16
        Me.TS_annuleren.Name = "TS_annuleren"
        Me.TS_annuleren.Text = "Annuleren"
        '
        'F_cum_afs_2007
        '
        Me.ClientSize = New System.Drawing.Size(309, 120)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_cum)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_cum_c)
        Me.Controls.Add(Me.TS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_cum_afs_2007"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wijzigen cum afs 2006"
        Me.TS.ResumeLayout(False)
        Me.TS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents T_cum As System.Windows.Forms.TextBox
    Friend WithEvents T_cum_c As System.Windows.Forms.TextBox
    Friend WithEvents TS As System.Windows.Forms.ToolStrip
    Friend WithEvents TS_ok As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS_annuleren As System.Windows.Forms.ToolStripButton
End Class
