<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Woz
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
        Me.DGV = New System.Windows.Forms.DataGridView
        Me.L_jaar = New System.Windows.Forms.Label
        Me.T_wjaar = New System.Windows.Forms.TextBox
        Me.L_woz = New System.Windows.Forms.Label
        Me.T_woz = New System.Windows.Forms.TextBox
        Me.L_grond = New System.Windows.Forms.Label
        Me.T_grond = New System.Windows.Forms.TextBox
        Me.CB_eigen = New System.Windows.Forms.CheckBox
        Me.BT_opslaan = New System.Windows.Forms.Button
        Me.BT_verwijder = New System.Windows.Forms.Button
        Me.BTok = New System.Windows.Forms.Button
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.Location = New System.Drawing.Point(12, 12)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(420, 180)
        Me.DGV.TabIndex = 0
        '
        'L_jaar
        '
        Me.L_jaar.AutoSize = True
        Me.L_jaar.Location = New System.Drawing.Point(12, 203)
        Me.L_jaar.Name = "L_jaar"
        Me.L_jaar.Text = "Jaar"
        '
        'T_wjaar
        '
        Me.T_wjaar.Location = New System.Drawing.Point(12, 220)
        Me.T_wjaar.MaxLength = 4
        Me.T_wjaar.Name = "T_wjaar"
        Me.T_wjaar.Size = New System.Drawing.Size(50, 20)
        Me.T_wjaar.TabIndex = 1
        '
        'L_woz
        '
        Me.L_woz.AutoSize = True
        Me.L_woz.Location = New System.Drawing.Point(72, 203)
        Me.L_woz.Name = "L_woz"
        Me.L_woz.Text = "WOZ-waarde"
        '
        'T_woz
        '
        Me.T_woz.Location = New System.Drawing.Point(72, 220)
        Me.T_woz.Name = "T_woz"
        Me.T_woz.Size = New System.Drawing.Size(100, 20)
        Me.T_woz.TabIndex = 2
        Me.T_woz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'L_grond
        '
        Me.L_grond.AutoSize = True
        Me.L_grond.Location = New System.Drawing.Point(182, 203)
        Me.L_grond.Name = "L_grond"
        Me.L_grond.Text = "Waarde grond"
        '
        'T_grond
        '
        Me.T_grond.Location = New System.Drawing.Point(182, 220)
        Me.T_grond.Name = "T_grond"
        Me.T_grond.Size = New System.Drawing.Size(100, 20)
        Me.T_grond.TabIndex = 3
        Me.T_grond.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CB_eigen
        '
        Me.CB_eigen.AutoSize = True
        Me.CB_eigen.Checked = True
        Me.CB_eigen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_eigen.Location = New System.Drawing.Point(292, 222)
        Me.CB_eigen.Name = "CB_eigen"
        Me.CB_eigen.TabIndex = 4
        Me.CB_eigen.Text = "Eigen gebruik"
        '
        'BT_opslaan
        '
        Me.BT_opslaan.BackColor = System.Drawing.Color.White
        Me.BT_opslaan.Image = My.Resources.Resources.save
        Me.BT_opslaan.Location = New System.Drawing.Point(12, 252)
        Me.BT_opslaan.Name = "BT_opslaan"
        Me.BT_opslaan.Size = New System.Drawing.Size(90, 23)
        Me.BT_opslaan.TabIndex = 5
        Me.BT_opslaan.Text = "Opslaan"
        Me.BT_opslaan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BT_opslaan.UseVisualStyleBackColor = False
        '
        'BT_verwijder
        '
        Me.BT_verwijder.BackColor = System.Drawing.Color.White
        Me.BT_verwijder.Image = My.Resources.Resources.verwijder16
        Me.BT_verwijder.Location = New System.Drawing.Point(108, 252)
        Me.BT_verwijder.Name = "BT_verwijder"
        Me.BT_verwijder.Size = New System.Drawing.Size(90, 23)
        Me.BT_verwijder.TabIndex = 6
        Me.BT_verwijder.Text = "Verwijderen"
        Me.BT_verwijder.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BT_verwijder.UseVisualStyleBackColor = False
        '
        'BTok
        '
        Me.BTok.BackColor = System.Drawing.Color.White
        Me.BTok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BTok.Image = My.Resources.Resources.ok
        Me.BTok.Location = New System.Drawing.Point(351, 252)
        Me.BTok.Name = "BTok"
        Me.BTok.Size = New System.Drawing.Size(81, 23)
        Me.BTok.TabIndex = 7
        Me.BTok.Text = "Sluiten"
        Me.BTok.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTok.UseVisualStyleBackColor = False
        '
        'F_Woz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BTok
        Me.ClientSize = New System.Drawing.Size(444, 286)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.L_jaar)
        Me.Controls.Add(Me.T_wjaar)
        Me.Controls.Add(Me.L_woz)
        Me.Controls.Add(Me.T_woz)
        Me.Controls.Add(Me.L_grond)
        Me.Controls.Add(Me.T_grond)
        Me.Controls.Add(Me.CB_eigen)
        Me.Controls.Add(Me.BT_opslaan)
        Me.Controls.Add(Me.BT_verwijder)
        Me.Controls.Add(Me.BTok)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "F_Woz"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "WOZ-gegevens"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents L_jaar As System.Windows.Forms.Label
    Friend WithEvents T_wjaar As System.Windows.Forms.TextBox
    Friend WithEvents L_woz As System.Windows.Forms.Label
    Friend WithEvents T_woz As System.Windows.Forms.TextBox
    Friend WithEvents L_grond As System.Windows.Forms.Label
    Friend WithEvents T_grond As System.Windows.Forms.TextBox
    Friend WithEvents CB_eigen As System.Windows.Forms.CheckBox
    Friend WithEvents BT_opslaan As System.Windows.Forms.Button
    Friend WithEvents BT_verwijder As System.Windows.Forms.Button
    Friend WithEvents BTok As System.Windows.Forms.Button
End Class
