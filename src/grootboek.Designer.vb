<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class grootboek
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
        Me.dgv_grtbk = New System.Windows.Forms.DataGridView
        Me.Label1 = New System.Windows.Forms.Label
        Me.T_dagboek = New System.Windows.Forms.TextBox
        Me.TB_ok = New System.Windows.Forms.Button
        Me.TB_annuleer = New System.Windows.Forms.Button
        CType(Me.dgv_grtbk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgv_grtbk
        '
        Me.dgv_grtbk.AllowUserToAddRows = False
        Me.dgv_grtbk.AllowUserToDeleteRows = False
        Me.dgv_grtbk.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgv_grtbk.BackgroundColor = System.Drawing.Color.White
        Me.dgv_grtbk.Location = New System.Drawing.Point(12, 12)
        Me.dgv_grtbk.Name = "dgv_grtbk"
        Me.dgv_grtbk.Size = New System.Drawing.Size(660, 300)
        Me.dgv_grtbk.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 327)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Dagboek"
        '
        'T_dagboek
        '
        Me.T_dagboek.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T_dagboek.Location = New System.Drawing.Point(70, 323)
        Me.T_dagboek.Name = "T_dagboek"
        Me.T_dagboek.Size = New System.Drawing.Size(100, 20)
        Me.T_dagboek.TabIndex = 1
        '
        'TB_ok
        '
        Me.TB_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_ok.AutoSize = True
        Me.TB_ok.BackColor = System.Drawing.Color.White
        Me.TB_ok.Image = My.Resources.Resources.ok
        Me.TB_ok.Location = New System.Drawing.Point(510, 321)
        Me.TB_ok.Name = "TB_ok"
        Me.TB_ok.Size = New System.Drawing.Size(70, 23)
        Me.TB_ok.TabIndex = 2
        Me.TB_ok.Text = "Ok"
        Me.TB_ok.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_ok.UseVisualStyleBackColor = False
        '
        'TB_annuleer
        '
        Me.TB_annuleer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_annuleer.AutoSize = True
        Me.TB_annuleer.BackColor = System.Drawing.Color.White
        Me.TB_annuleer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TB_annuleer.Image = My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(590, 321)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.Size = New System.Drawing.Size(82, 23)
        Me.TB_annuleer.TabIndex = 3
        Me.TB_annuleer.Text = "Annuleren"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TB_annuleer.UseVisualStyleBackColor = False
        '
        'grootboek
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.TB_annuleer
        Me.ClientSize = New System.Drawing.Size(684, 356)
        Me.Controls.Add(Me.dgv_grtbk)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_dagboek)
        Me.Controls.Add(Me.TB_ok)
        Me.Controls.Add(Me.TB_annuleer)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Name = "grootboek"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Grootboekrekeningen per groep"
        CType(Me.dgv_grtbk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgv_grtbk As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T_dagboek As System.Windows.Forms.TextBox
    Friend WithEvents TB_ok As System.Windows.Forms.Button
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
End Class
