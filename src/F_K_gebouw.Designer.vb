<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_K_gebouw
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
        Me.L_activum = New System.Windows.Forms.Label
        Me.CB_object = New System.Windows.Forms.ComboBox
        Me.BT_koppel = New System.Windows.Forms.Button
        Me.BT_annuleer = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'L_activum
        '
        Me.L_activum.Location = New System.Drawing.Point(12, 12)
        Me.L_activum.Name = "L_activum"
        Me.L_activum.Size = New System.Drawing.Size(330, 18)
        '
        'CB_object
        '
        Me.CB_object.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_object.Location = New System.Drawing.Point(12, 34)
        Me.CB_object.Name = "CB_object"
        Me.CB_object.Size = New System.Drawing.Size(330, 21)
        Me.CB_object.TabIndex = 0
        '
        'BT_koppel
        '
        Me.BT_koppel.BackColor = System.Drawing.Color.White
        Me.BT_koppel.Image = My.Resources.Resources.ok
        Me.BT_koppel.Location = New System.Drawing.Point(170, 66)
        Me.BT_koppel.Name = "BT_koppel"
        Me.BT_koppel.Size = New System.Drawing.Size(85, 23)
        Me.BT_koppel.TabIndex = 1
        Me.BT_koppel.Text = "Koppelen"
        Me.BT_koppel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BT_koppel.UseVisualStyleBackColor = False
        '
        'BT_annuleer
        '
        Me.BT_annuleer.BackColor = System.Drawing.Color.White
        Me.BT_annuleer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BT_annuleer.Image = My.Resources.Resources.verwijder16
        Me.BT_annuleer.Location = New System.Drawing.Point(261, 66)
        Me.BT_annuleer.Name = "BT_annuleer"
        Me.BT_annuleer.Size = New System.Drawing.Size(81, 23)
        Me.BT_annuleer.TabIndex = 2
        Me.BT_annuleer.Text = "Annuleren"
        Me.BT_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BT_annuleer.UseVisualStyleBackColor = False
        '
        'F_K_gebouw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BT_annuleer
        Me.ClientSize = New System.Drawing.Size(354, 100)
        Me.Controls.Add(Me.L_activum)
        Me.Controls.Add(Me.CB_object)
        Me.Controls.Add(Me.BT_koppel)
        Me.Controls.Add(Me.BT_annuleer)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "F_K_gebouw"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Koppelen aan object"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents L_activum As System.Windows.Forms.Label
    Friend WithEvents CB_object As System.Windows.Forms.ComboBox
    Friend WithEvents BT_koppel As System.Windows.Forms.Button
    Friend WithEvents BT_annuleer As System.Windows.Forms.Button
End Class
