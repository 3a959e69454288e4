<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_ctrl_toeb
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
        Me.CB_object = New System.Windows.Forms.ToolStripComboBox
        Me.TS_koppel = New System.Windows.Forms.ToolStripButton
        Me.TS_sluiten = New System.Windows.Forms.ToolStripButton
        Me.TS.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 36)
        Me.Label1.Text = "Deze activa zijn NIET gekoppeld aan een object. Kies het activum en het object en klik Koppelen."
        '
        'LB_activa
        '
        Me.LB_activa.DisplayMember = "Middel"
        Me.LB_activa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LB_activa.Name = "LB_activa"
        Me.LB_activa.ValueMember = "id"
        '
        'TS
        '
        Me.TS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CB_object, Me.TS_koppel, Me.TS_sluiten})
        Me.TS.Name = "TS"
        '
        'CB_object
        '
        Me.CB_object.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_object.Name = "CB_object"
        Me.CB_object.Size = New System.Drawing.Size(200, 25)
        Me.CB_object.ToolTipText = "Object"
        '
        'TS_koppel
        '
        Me.TS_koppel.Image = My.Resources.Resources.ok
        Me.TS_koppel.Name = "TS_koppel"
        Me.TS_koppel.Text = "Koppelen"
        '
        'TS_sluiten
        '
        Me.TS_sluiten.Name = "TS_sluiten"
        Me.TS_sluiten.Text = "Sluiten"
        '
        'F_ctrl_toeb
        '
        Me.ClientSize = New System.Drawing.Size(400, 260)
        Me.Controls.Add(Me.LB_activa)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TS)
        Me.MinimizeBox = False
        Me.Name = "F_ctrl_toeb"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Overzicht NIET gekoppeld"
        Me.TS.ResumeLayout(False)
        Me.TS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LB_activa As System.Windows.Forms.ListBox
    Friend WithEvents TS As System.Windows.Forms.ToolStrip
    Friend WithEvents CB_object As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TS_koppel As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS_sluiten As System.Windows.Forms.ToolStripButton
End Class
