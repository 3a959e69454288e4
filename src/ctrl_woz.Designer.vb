<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrl_woz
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
        Me.LB_object = New System.Windows.Forms.ListBox
        Me.TS = New System.Windows.Forms.ToolStrip
        Me.L_woz = New System.Windows.Forms.ToolStripLabel
        Me.T_woz = New System.Windows.Forms.ToolStripTextBox
        Me.L_grond = New System.Windows.Forms.ToolStripLabel
        Me.T_grond = New System.Windows.Forms.ToolStripTextBox
        Me.TS_eigen = New System.Windows.Forms.ToolStripButton
        Me.TS_opslaan = New System.Windows.Forms.ToolStripButton
        Me.TS_sluiten = New System.Windows.Forms.ToolStripButton
        Me.TS.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(520, 36)
        '
        'LB_object
        '
        Me.LB_object.DisplayMember = "Middel"
        Me.LB_object.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LB_object.Name = "LB_object"
        Me.LB_object.ValueMember = "id"
        '
        'TS
        '
        Me.TS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.L_woz, Me.T_woz, Me.L_grond, Me.T_grond, Me.TS_eigen, Me.TS_opslaan, Me.TS_sluiten})
        Me.TS.Name = "TS"
        '
        'L_woz / T_woz / L_grond / T_grond
        '
        Me.L_woz.Text = "WOZ"
        Me.T_woz.Name = "T_woz"
        Me.T_woz.TextBox.MinimumSize = New System.Drawing.Size(80, 0)
        Me.L_grond.Text = "Waarde grond"
        Me.T_grond.Name = "T_grond"
        Me.T_grond.TextBox.MinimumSize = New System.Drawing.Size(80, 0)
        Me.T_grond.Text = "0"
        '
        'TS_eigen
        '
        Me.TS_eigen.Checked = True
        Me.TS_eigen.CheckOnClick = True
        Me.TS_eigen.Name = "TS_eigen"
        Me.TS_eigen.Text = "Eigen gebruik"
        Me.TS_eigen.ToolTipText = "Aan: eigen gebruik (bodemwaarde 50 %), uit: belegging (100 %)"
        '
        'TS_opslaan
        '
        Me.TS_opslaan.Image = My.Resources.Resources.save
        Me.TS_opslaan.Name = "TS_opslaan"
        Me.TS_opslaan.Text = "Opslaan"
        '
        'TS_sluiten
        '
        Me.TS_sluiten.Name = "TS_sluiten"
        Me.TS_sluiten.Text = "Sluiten"
        '
        'ctrl_woz
        '
        Me.ClientSize = New System.Drawing.Size(640, 260)
        Me.Controls.Add(Me.LB_object)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TS)
        Me.MinimizeBox = False
        Me.Name = "ctrl_woz"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ontbrekende WOZ gegevens"
        Me.TS.ResumeLayout(False)
        Me.TS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LB_object As System.Windows.Forms.ListBox
    Friend WithEvents TS As System.Windows.Forms.ToolStrip
    Friend WithEvents L_woz As System.Windows.Forms.ToolStripLabel
    Friend WithEvents T_woz As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents L_grond As System.Windows.Forms.ToolStripLabel
    Friend WithEvents T_grond As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents TS_eigen As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS_opslaan As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS_sluiten As System.Windows.Forms.ToolStripButton
End Class
