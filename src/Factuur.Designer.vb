<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Factuur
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
        Me.L_beschrijving = New System.Windows.Forms.Label
        Me.T_beschrijving = New System.Windows.Forms.TextBox
        Me.L_bestand = New System.Windows.Forms.Label
        Me.T_bestand = New System.Windows.Forms.TextBox
        Me.BT_bladeren = New System.Windows.Forms.Button
        Me.BT_toevoegen = New System.Windows.Forms.Button
        Me.BT_openen = New System.Windows.Forms.Button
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
        Me.DGV.Size = New System.Drawing.Size(460, 160)
        Me.DGV.TabIndex = 0
        '
        'L_beschrijving
        '
        Me.L_beschrijving.AutoSize = True
        Me.L_beschrijving.Location = New System.Drawing.Point(12, 185)
        Me.L_beschrijving.Name = "L_beschrijving"
        Me.L_beschrijving.Text = "Omschrijving"
        '
        'T_beschrijving
        '
        Me.T_beschrijving.Location = New System.Drawing.Point(90, 182)
        Me.T_beschrijving.MaxLength = 100
        Me.T_beschrijving.Name = "T_beschrijving"
        Me.T_beschrijving.Size = New System.Drawing.Size(382, 20)
        Me.T_beschrijving.TabIndex = 1
        '
        'L_bestand
        '
        Me.L_bestand.AutoSize = True
        Me.L_bestand.Location = New System.Drawing.Point(12, 211)
        Me.L_bestand.Name = "L_bestand"
        Me.L_bestand.Text = "Bestand"
        '
        'T_bestand
        '
        Me.T_bestand.Location = New System.Drawing.Point(90, 208)
        Me.T_bestand.Name = "T_bestand"
        Me.T_bestand.Size = New System.Drawing.Size(296, 20)
        Me.T_bestand.TabIndex = 2
        '
        'BT_bladeren
        '
        Me.BT_bladeren.BackColor = System.Drawing.Color.White
        Me.BT_bladeren.Image = My.Resources.Resources.Open16
        Me.BT_bladeren.Location = New System.Drawing.Point(392, 206)
        Me.BT_bladeren.Name = "BT_bladeren"
        Me.BT_bladeren.Size = New System.Drawing.Size(80, 23)
        Me.BT_bladeren.TabIndex = 3
        Me.BT_bladeren.Text = "Bladeren"
        Me.BT_bladeren.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BT_bladeren.UseVisualStyleBackColor = False
        '
        'BT_toevoegen
        '
        Me.BT_toevoegen.BackColor = System.Drawing.Color.White
        Me.BT_toevoegen.Image = My.Resources.Resources.Add16
        Me.BT_toevoegen.Location = New System.Drawing.Point(12, 240)
        Me.BT_toevoegen.Name = "BT_toevoegen"
        Me.BT_toevoegen.Size = New System.Drawing.Size(90, 23)
        Me.BT_toevoegen.TabIndex = 4
        Me.BT_toevoegen.Text = "Toevoegen"
        Me.BT_toevoegen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BT_toevoegen.UseVisualStyleBackColor = False
        '
        'BT_openen
        '
        Me.BT_openen.BackColor = System.Drawing.Color.White
        Me.BT_openen.Image = My.Resources.Resources.Open16
        Me.BT_openen.Location = New System.Drawing.Point(108, 240)
        Me.BT_openen.Name = "BT_openen"
        Me.BT_openen.Size = New System.Drawing.Size(90, 23)
        Me.BT_openen.TabIndex = 5
        Me.BT_openen.Text = "Openen"
        Me.BT_openen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BT_openen.UseVisualStyleBackColor = False
        '
        'BT_verwijder
        '
        Me.BT_verwijder.BackColor = System.Drawing.Color.White
        Me.BT_verwijder.Image = My.Resources.Resources.verwijder16
        Me.BT_verwijder.Location = New System.Drawing.Point(204, 240)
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
        Me.BTok.Location = New System.Drawing.Point(391, 240)
        Me.BTok.Name = "BTok"
        Me.BTok.Size = New System.Drawing.Size(81, 23)
        Me.BTok.TabIndex = 7
        Me.BTok.Text = "Sluiten"
        Me.BTok.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTok.UseVisualStyleBackColor = False
        '
        'Factuur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BTok
        Me.ClientSize = New System.Drawing.Size(484, 274)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.L_beschrijving)
        Me.Controls.Add(Me.T_beschrijving)
        Me.Controls.Add(Me.L_bestand)
        Me.Controls.Add(Me.T_bestand)
        Me.Controls.Add(Me.BT_bladeren)
        Me.Controls.Add(Me.BT_toevoegen)
        Me.Controls.Add(Me.BT_openen)
        Me.Controls.Add(Me.BT_verwijder)
        Me.Controls.Add(Me.BTok)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Factuur"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "E-document"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents L_beschrijving As System.Windows.Forms.Label
    Friend WithEvents T_beschrijving As System.Windows.Forms.TextBox
    Friend WithEvents L_bestand As System.Windows.Forms.Label
    Friend WithEvents T_bestand As System.Windows.Forms.TextBox
    Friend WithEvents BT_bladeren As System.Windows.Forms.Button
    Friend WithEvents BT_toevoegen As System.Windows.Forms.Button
    Friend WithEvents BT_openen As System.Windows.Forms.Button
    Friend WithEvents BT_verwijder As System.Windows.Forms.Button
    Friend WithEvents BTok As System.Windows.Forms.Button
End Class
