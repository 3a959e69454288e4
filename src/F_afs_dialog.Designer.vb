<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_afs_dialog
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
        Me.label1 = New System.Windows.Forms.Label
        Me.TS = New System.Windows.Forms.ToolStrip
        Me.TS_ok = New System.Windows.Forms.ToolStripButton
        Me.TS_annuleren = New System.Windows.Forms.ToolStripButton
        Me.TS.SuspendLayout()
        Me.SuspendLayout()
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(12, 12)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(360, 60)
        Me.label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.TS_annuleren.Name = "TS_annuleren"
        Me.TS_annuleren.Text = "Annuleren"
        '
        'F_afs_dialog
        '
        Me.ClientSize = New System.Drawing.Size(384, 111)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.TS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_afs_dialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TS.ResumeLayout(False)
        Me.TS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents TS As System.Windows.Forms.ToolStrip
    Friend WithEvents TS_ok As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS_annuleren As System.Windows.Forms.ToolStripButton
End Class
