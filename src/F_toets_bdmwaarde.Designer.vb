<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_toets_bdmwaarde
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
        Me.LV = New System.Windows.Forms.ListView
        Me.TS = New System.Windows.Forms.ToolStrip
        Me.TS_ok = New System.Windows.Forms.ToolStripButton
        Me.TS.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(560, 30)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LV
        '
        Me.LV.Columns.Add("Object", 180)
        Me.LV.Columns.Add("WOZ", 90, System.Windows.Forms.HorizontalAlignment.Right)
        Me.LV.Columns.Add("Bodemwaarde", 90, System.Windows.Forms.HorizontalAlignment.Right)
        Me.LV.Columns.Add("Boekwaarde", 90, System.Windows.Forms.HorizontalAlignment.Right)
        Me.LV.Columns.Add("Correctie afs.", 90, System.Windows.Forms.HorizontalAlignment.Right)
        Me.LV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LV.FullRowSelect = True
        Me.LV.Name = "LV"
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'TS
        '
        Me.TS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_ok})
        Me.TS.Name = "TS"
        '
        'TS_ok
        '
        Me.TS_ok.Image = My.Resources.Resources.ok
        Me.TS_ok.Name = "TS_ok"
        Me.TS_ok.Text = "OK"
        '
        'F_toets_bdmwaarde
        '
        Me.ClientSize = New System.Drawing.Size(560, 240)
        Me.Controls.Add(Me.LV)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TS)
        Me.MinimizeBox = False
        Me.Name = "F_toets_bdmwaarde"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Toets bodemwaarde"
        Me.TS.ResumeLayout(False)
        Me.TS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents TS As System.Windows.Forms.ToolStrip
    Friend WithEvents TS_ok As System.Windows.Forms.ToolStripButton
End Class
