<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_stand_bkjr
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
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.TS = New System.Windows.Forms.ToolStrip
        Me.TS_ok = New System.Windows.Forms.ToolStripButton
        Me.TS_annuleren = New System.Windows.Forms.ToolStripButton
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TS.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.Text = "Eerste (laagste) boekjaar"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(170, 12)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1950, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown1.Value = New Decimal(New Integer() {2008, 0, 0, 0})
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
        'F_stand_bkjr
        '
        Me.ClientSize = New System.Drawing.Size(250, 75)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.TS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_stand_bkjr"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Boekjaar"
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TS.ResumeLayout(False)
        Me.TS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TS As System.Windows.Forms.ToolStrip
    Friend WithEvents TS_ok As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS_annuleren As System.Windows.Forms.ToolStripButton
End Class
