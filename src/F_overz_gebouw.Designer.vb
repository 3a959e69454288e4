<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_overz_gebouw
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
        Me.L_object = New System.Windows.Forms.Label
        Me.DGV = New System.Windows.Forms.DataGridView
        Me.BTok = New System.Windows.Forms.Button
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'L_object
        '
        Me.L_object.Location = New System.Drawing.Point(12, 9)
        Me.L_object.Name = "L_object"
        Me.L_object.Size = New System.Drawing.Size(560, 18)
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.Location = New System.Drawing.Point(12, 30)
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(560, 250)
        Me.DGV.TabIndex = 0
        '
        'BTok
        '
        Me.BTok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTok.BackColor = System.Drawing.Color.White
        Me.BTok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BTok.Image = My.Resources.Resources.ok
        Me.BTok.Location = New System.Drawing.Point(491, 288)
        Me.BTok.Name = "BTok"
        Me.BTok.Size = New System.Drawing.Size(81, 23)
        Me.BTok.TabIndex = 1
        Me.BTok.Text = "Sluiten"
        Me.BTok.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTok.UseVisualStyleBackColor = False
        '
        'F_overz_gebouw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BTok
        Me.ClientSize = New System.Drawing.Size(584, 320)
        Me.Controls.Add(Me.L_object)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.BTok)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Name = "F_overz_gebouw"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Overzicht koppelingen"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents L_object As System.Windows.Forms.Label
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents BTok As System.Windows.Forms.Button
End Class
