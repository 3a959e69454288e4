<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class splits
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.T_middel = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.T_bedrag = New System.Windows.Forms.TextBox
        Me.BT_ok = New System.Windows.Forms.Button
        Me.BT_annuleer = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'L_activum
        '
        Me.L_activum.Location = New System.Drawing.Point(12, 9)
        Me.L_activum.Name = "L_activum"
        Me.L_activum.Size = New System.Drawing.Size(330, 30)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Omschrijving nieuw activum"
        '
        'T_middel
        '
        Me.T_middel.Location = New System.Drawing.Point(170, 42)
        Me.T_middel.MaxLength = 50
        Me.T_middel.Name = "T_middel"
        Me.T_middel.Size = New System.Drawing.Size(172, 20)
        Me.T_middel.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Af te splitsen bedrag"
        '
        'T_bedrag
        '
        Me.T_bedrag.Location = New System.Drawing.Point(170, 68)
        Me.T_bedrag.Name = "T_bedrag"
        Me.T_bedrag.Size = New System.Drawing.Size(100, 20)
        Me.T_bedrag.TabIndex = 1
        Me.T_bedrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BT_ok
        '
        Me.BT_ok.BackColor = System.Drawing.Color.White
        Me.BT_ok.Image = My.Resources.Resources.ok
        Me.BT_ok.Location = New System.Drawing.Point(180, 100)
        Me.BT_ok.Name = "BT_ok"
        Me.BT_ok.Size = New System.Drawing.Size(75, 23)
        Me.BT_ok.TabIndex = 2
        Me.BT_ok.Text = "Splitsen"
        Me.BT_ok.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BT_ok.UseVisualStyleBackColor = False
        '
        'BT_annuleer
        '
        Me.BT_annuleer.BackColor = System.Drawing.Color.White
        Me.BT_annuleer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BT_annuleer.Image = My.Resources.Resources.verwijder16
        Me.BT_annuleer.Location = New System.Drawing.Point(261, 100)
        Me.BT_annuleer.Name = "BT_annuleer"
        Me.BT_annuleer.Size = New System.Drawing.Size(81, 23)
        Me.BT_annuleer.TabIndex = 3
        Me.BT_annuleer.Text = "Annuleren"
        Me.BT_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BT_annuleer.UseVisualStyleBackColor = False
        '
        'splits
        '
        Me.AcceptButton = Me.BT_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BT_annuleer
        Me.ClientSize = New System.Drawing.Size(354, 134)
        Me.Controls.Add(Me.L_activum)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_middel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_bedrag)
        Me.Controls.Add(Me.BT_ok)
        Me.Controls.Add(Me.BT_annuleer)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "splits"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Splitsen activum"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents L_activum As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T_middel As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents T_bedrag As System.Windows.Forms.TextBox
    Friend WithEvents BT_ok As System.Windows.Forms.Button
    Friend WithEvents BT_annuleer As System.Windows.Forms.Button
End Class
