<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_w_groep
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
        Me.CB_groep = New System.Windows.Forms.ComboBox
        Me.BT_ok = New System.Windows.Forms.Button
        Me.BT_annuleer = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Nieuwe groepsnaam"
        '
        'CB_groep
        '
        Me.CB_groep.Location = New System.Drawing.Point(12, 34)
        Me.CB_groep.Name = "CB_groep"
        Me.CB_groep.Size = New System.Drawing.Size(260, 21)
        Me.CB_groep.TabIndex = 0
        '
        'BT_ok
        '
        Me.BT_ok.BackColor = System.Drawing.Color.White
        Me.BT_ok.Image = My.Resources.Resources.ok
        Me.BT_ok.Location = New System.Drawing.Point(110, 66)
        Me.BT_ok.Name = "BT_ok"
        Me.BT_ok.Size = New System.Drawing.Size(75, 23)
        Me.BT_ok.TabIndex = 1
        Me.BT_ok.Text = "Ok"
        Me.BT_ok.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BT_ok.UseVisualStyleBackColor = False
        '
        'BT_annuleer
        '
        Me.BT_annuleer.BackColor = System.Drawing.Color.White
        Me.BT_annuleer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BT_annuleer.Image = My.Resources.Resources.verwijder16
        Me.BT_annuleer.Location = New System.Drawing.Point(191, 66)
        Me.BT_annuleer.Name = "BT_annuleer"
        Me.BT_annuleer.Size = New System.Drawing.Size(81, 23)
        Me.BT_annuleer.TabIndex = 2
        Me.BT_annuleer.Text = "Annuleren"
        Me.BT_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BT_annuleer.UseVisualStyleBackColor = False
        '
        'F_w_groep
        '
        Me.AcceptButton = Me.BT_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BT_annuleer
        Me.ClientSize = New System.Drawing.Size(284, 100)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_groep)
        Me.Controls.Add(Me.BT_ok)
        Me.Controls.Add(Me.BT_annuleer)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "F_w_groep"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wijzig groepsnaam"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CB_groep As System.Windows.Forms.ComboBox
    Friend WithEvents BT_ok As System.Windows.Forms.Button
    Friend WithEvents BT_annuleer As System.Windows.Forms.Button
End Class
