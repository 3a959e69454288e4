<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class excelimport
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
        Me.L_bestand = New System.Windows.Forms.Label
        Me.T_bestand = New System.Windows.Forms.TextBox
        Me.BT_bladeren = New System.Windows.Forms.Button
        Me.TB_ok = New System.Windows.Forms.Button
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'L_bestand
        '
        Me.L_bestand.AutoSize = True
        Me.L_bestand.Location = New System.Drawing.Point(12, 12)
        Me.L_bestand.Name = "L_bestand"
        Me.L_bestand.Text = "Ingevuld importbestand (importactiva.xlt)"
        '
        'T_bestand
        '
        Me.T_bestand.Location = New System.Drawing.Point(12, 32)
        Me.T_bestand.Name = "T_bestand"
        Me.T_bestand.Size = New System.Drawing.Size(330, 20)
        Me.T_bestand.TabIndex = 0
        '
        'BT_bladeren
        '
        Me.BT_bladeren.Location = New System.Drawing.Point(348, 30)
        Me.BT_bladeren.Name = "BT_bladeren"
        Me.BT_bladeren.Size = New System.Drawing.Size(75, 23)
        Me.BT_bladeren.TabIndex = 1
        Me.BT_bladeren.Text = "Bladeren"
        '
        'TB_ok
        '
        Me.TB_ok.Image = My.Resources.Resources.ok
        Me.TB_ok.Location = New System.Drawing.Point(243, 64)
        Me.TB_ok.Name = "TB_ok"
        Me.TB_ok.Size = New System.Drawing.Size(75, 23)
        Me.TB_ok.TabIndex = 2
        Me.TB_ok.Text = "Ok"
        Me.TB_ok.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TB_annuleer
        '
        Me.TB_annuleer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TB_annuleer.Image = My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(324, 64)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.Size = New System.Drawing.Size(99, 23)
        Me.TB_annuleer.TabIndex = 3
        Me.TB_annuleer.Text = "Annuleren"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'excelimport
        '
        Me.AcceptButton = Me.TB_ok
        Me.CancelButton = Me.TB_annuleer
        Me.ClientSize = New System.Drawing.Size(435, 99)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.L_bestand, Me.T_bestand, Me.BT_bladeren, Me.TB_ok, Me.TB_annuleer})
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "excelimport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Importeer activa uit Excel"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents L_bestand As System.Windows.Forms.Label
    Friend WithEvents T_bestand As System.Windows.Forms.TextBox
    Friend WithEvents BT_bladeren As System.Windows.Forms.Button
    Friend WithEvents TB_ok As System.Windows.Forms.Button
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
End Class
