<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_verw_desinv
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
        Me.LB_activa = New System.Windows.Forms.ListBox
        Me.TS = New System.Windows.Forms.ToolStrip
        Me.TS_ok = New System.Windows.Forms.ToolStripButton
        Me.TS_annuleren = New System.Windows.Forms.ToolStripButton
        Me.TS.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(360, 30)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB_activa
        '
        Me.LB_activa.DisplayMember = "Middel"
        Me.LB_activa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LB_activa.Name = "LB_activa"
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
        Me.TS_ok.Image = My.Resources.Resources.verwijder16
        Me.TS_ok.Name = "TS_ok"
        Me.TS_ok.Text = "Verwijderen"
        '
        'TS_annuleren
        '
        Me.TS_annuleren.Name = "TS_annuleren"
        Me.TS_annuleren.Text = "Annuleren"
        '
        'F_verw_desinv
        '
        Me.ClientSize = New System.Drawing.Size(360, 240)
        Me.Controls.Add(Me.LB_activa)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TS)
        Me.MinimizeBox = False
        Me.Name = "F_verw_desinv"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Verwijderen ""oude"" desinvesteringen"
        Me.TS.ResumeLayout(False)
        Me.TS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LB_activa As System.Windows.Forms.ListBox
    Friend WithEvents TS As System.Windows.Forms.ToolStrip
    Friend WithEvents TS_ok As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS_annuleren As System.Windows.Forms.ToolStripButton
End Class
