<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kostenplaats_add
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
        Me.TB_code = New System.Windows.Forms.TextBox
        Me.TB_omschrijving = New System.Windows.Forms.TextBox
        Me.TS = New System.Windows.Forms.ToolStrip
        Me.TS_ok = New System.Windows.Forms.ToolStripButton
        Me.TS_annuleren = New System.Windows.Forms.ToolStripButton
        Me.TS.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Text = "Code"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Text = "Omschrijving"
        '
        'TB_code
        '
        Me.TB_code.Location = New System.Drawing.Point(95, 12)
        Me.TB_code.MaxLength = 50
        Me.TB_code.Name = "TB_code"
        Me.TB_code.Size = New System.Drawing.Size(80, 20)
        Me.TB_code.TabIndex = 0
        '
        'TB_omschrijving
        '
        Me.TB_omschrijving.Location = New System.Drawing.Point(95, 38)
        Me.TB_omschrijving.MaxLength = 150
        Me.TB_omschrijving.Name = "TB_omschrijving"
        Me.TB_omschrijving.Size = New System.Drawing.Size(277, 20)
        Me.TB_omschrijving.TabIndex = 1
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
        Me.TS_ok.Enabled = False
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
        'kostenplaats_add
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(384, 96)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TB_code)
        Me.Controls.Add(Me.TB_omschrijving)
        Me.Controls.Add(Me.TS)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "kostenplaats_add"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Kostenplaats toevoegen"
        Me.TS.ResumeLayout(False)
        Me.TS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB_code As System.Windows.Forms.TextBox
    Friend WithEvents TB_omschrijving As System.Windows.Forms.TextBox
    Friend WithEvents TS As System.Windows.Forms.ToolStrip
    Friend WithEvents TS_ok As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS_annuleren As System.Windows.Forms.ToolStripButton
End Class
