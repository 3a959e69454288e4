<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_kolom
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.woz_cor = New System.Windows.Forms.CheckBox
        Me.afsperc_nw = New System.Windows.Forms.CheckBox
        Me.bw31122006 = New System.Windows.Forms.CheckBox
        Me.Berekening_gebouw = New System.Windows.Forms.CheckBox
        Me.L_mailserver = New System.Windows.Forms.Label
        Me.L_mailadres = New System.Windows.Forms.Label
        Me.Txt_mailserver = New System.Windows.Forms.TextBox
        Me.Txt_mailadres = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.fc_kolom = New System.Windows.Forms.CheckBox
        Me.com_afs_vj = New System.Windows.Forms.CheckBox
        Me.fisc_afs_lj = New System.Windows.Forms.CheckBox
        Me.com_afs_lj = New System.Windows.Forms.CheckBox
        Me.Fisc_afs_vj = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Lomsimport = New System.Windows.Forms.Label
        Me.L_import = New System.Windows.Forms.Label
        Me.BT_ok = New System.Windows.Forms.Button
        Me.LL_help = New System.Windows.Forms.LinkLabel
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'woz_cor
        '
        Me.woz_cor.AutoSize = True
        Me.woz_cor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.woz_cor.ForeColor = System.Drawing.Color.Navy
        Me.woz_cor.Location = New System.Drawing.Point(12, 21)
        Me.woz_cor.Name = "woz_cor"
        Me.woz_cor.Size = New System.Drawing.Size(151, 17)
        Me.woz_cor.TabIndex = 0
        Me.woz_cor.Text = "Woz beperking gebouwen"
        Me.woz_cor.UseVisualStyleBackColor = True
        '
        'afsperc_nw
        '
        Me.afsperc_nw.AutoSize = True
        Me.afsperc_nw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.afsperc_nw.ForeColor = System.Drawing.Color.Navy
        Me.afsperc_nw.Location = New System.Drawing.Point(12, 39)
        Me.afsperc_nw.Name = "afsperc_nw"
        Me.afsperc_nw.Size = New System.Drawing.Size(195, 17)
        Me.afsperc_nw.TabIndex = 2
        Me.afsperc_nw.Text = "Aangepast afschrijvings percentage"
        Me.afsperc_nw.UseVisualStyleBackColor = True
        '
        'bw31122006
        '
        Me.bw31122006.AutoSize = True
        Me.bw31122006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bw31122006.ForeColor = System.Drawing.Color.Navy
        Me.bw31122006.Location = New System.Drawing.Point(12, 57)
        Me.bw31122006.Name = "bw31122006"
        Me.bw31122006.Size = New System.Drawing.Size(143, 17)
        Me.bw31122006.TabIndex = 4
        Me.bw31122006.Text = "Boekwaarde 31-12-2006"
        Me.bw31122006.UseVisualStyleBackColor = True
        '
        'Berekening_gebouw
        '
        Me.Berekening_gebouw.AutoSize = True
        Me.Berekening_gebouw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Berekening_gebouw.ForeColor = System.Drawing.Color.Navy
        Me.Berekening_gebouw.Location = New System.Drawing.Point(12, 94)
        Me.Berekening_gebouw.Name = "Berekening_gebouw"
        Me.Berekening_gebouw.Size = New System.Drawing.Size(216, 17)
        Me.Berekening_gebouw.TabIndex = 7
        Me.Berekening_gebouw.Text = "Toon tussenberekening onroerend goed"
        Me.Berekening_gebouw.UseVisualStyleBackColor = True
        '
        'L_mailserver
        '
        Me.L_mailserver.AutoSize = True
        Me.L_mailserver.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_mailserver.ForeColor = System.Drawing.Color.Navy
        Me.L_mailserver.Location = New System.Drawing.Point(9, 26)
        Me.L_mailserver.Name = "L_mailserver"
        Me.L_mailserver.Size = New System.Drawing.Size(55, 13)
        Me.L_mailserver.TabIndex = 12
        Me.L_mailserver.Text = "Mailserver"
        '
        'L_mailadres
        '
        Me.L_mailadres.AutoSize = True
        Me.L_mailadres.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_mailadres.ForeColor = System.Drawing.Color.Navy
        Me.L_mailadres.Location = New System.Drawing.Point(9, 53)
        Me.L_mailadres.Name = "L_mailadres"
        Me.L_mailadres.Size = New System.Drawing.Size(76, 13)
        Me.L_mailadres.TabIndex = 13
        Me.L_mailadres.Text = "Uw emailadres"
        '
        'Txt_mailserver
        '
        Me.Txt_mailserver.ForeColor = System.Drawing.Color.Navy
        Me.Txt_mailserver.Location = New System.Drawing.Point(100, 21)
        Me.Txt_mailserver.Name = "Txt_mailserver"
        Me.Txt_mailserver.Size = New System.Drawing.Size(235, 22)
        Me.Txt_mailserver.TabIndex = 14
        '
        'Txt_mailadres
        '
        Me.Txt_mailadres.ForeColor = System.Drawing.Color.Navy
        Me.Txt_mailadres.Location = New System.Drawing.Point(100, 48)
        Me.Txt_mailadres.Name = "Txt_mailadres"
        Me.Txt_mailadres.Size = New System.Drawing.Size(235, 22)
        Me.Txt_mailadres.TabIndex = 15
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.fc_kolom)
        Me.GroupBox1.Controls.Add(Me.com_afs_vj)
        Me.GroupBox1.Controls.Add(Me.fisc_afs_lj)
        Me.GroupBox1.Controls.Add(Me.com_afs_lj)
        Me.GroupBox1.Controls.Add(Me.Fisc_afs_vj)
        Me.GroupBox1.Controls.Add(Me.woz_cor)
        Me.GroupBox1.Controls.Add(Me.afsperc_nw)
        Me.GroupBox1.Controls.Add(Me.bw31122006)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(346, 200)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Toon extra Kolommen"
        '
        'fc_kolom
        '
        Me.fc_kolom.AutoSize = True
        Me.fc_kolom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fc_kolom.ForeColor = System.Drawing.Color.Navy
        Me.fc_kolom.Location = New System.Drawing.Point(12, 75)
        Me.fc_kolom.Name = "fc_kolom"
        Me.fc_kolom.Size = New System.Drawing.Size(71, 17)
        Me.fc_kolom.TabIndex = 12
        Me.fc_kolom.Text = "Kolom FC"
        Me.fc_kolom.UseVisualStyleBackColor = True
        '
        'com_afs_vj
        '
        Me.com_afs_vj.AutoSize = True
        Me.com_afs_vj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.com_afs_vj.ForeColor = System.Drawing.Color.Navy
        Me.com_afs_vj.Location = New System.Drawing.Point(12, 147)
        Me.com_afs_vj.Name = "com_afs_vj"
        Me.com_afs_vj.Size = New System.Drawing.Size(212, 17)
        Me.com_afs_vj.TabIndex = 11
        Me.com_afs_vj.Text = "Commerciële afschrijving vorig boekjaar"
        Me.com_afs_vj.UseVisualStyleBackColor = True
        '
        'fisc_afs_lj
        '
        Me.fisc_afs_lj.AutoSize = True
        Me.fisc_afs_lj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fisc_afs_lj.ForeColor = System.Drawing.Color.Navy
        Me.fisc_afs_lj.Location = New System.Drawing.Point(12, 93)
        Me.fisc_afs_lj.Name = "fisc_afs_lj"
        Me.fisc_afs_lj.Size = New System.Drawing.Size(193, 17)
        Me.fisc_afs_lj.TabIndex = 8
        Me.fisc_afs_lj.Text = "Fiscale afschrijving  huidig boekjaar"
        Me.fisc_afs_lj.UseVisualStyleBackColor = True
        '
        'com_afs_lj
        '
        Me.com_afs_lj.AutoSize = True
        Me.com_afs_lj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.com_afs_lj.ForeColor = System.Drawing.Color.Navy
        Me.com_afs_lj.Location = New System.Drawing.Point(12, 111)
        Me.com_afs_lj.Name = "com_afs_lj"
        Me.com_afs_lj.Size = New System.Drawing.Size(217, 17)
        Me.com_afs_lj.TabIndex = 9
        Me.com_afs_lj.Text = "Commerciële afschrijving huidig boekjaar"
        Me.com_afs_lj.UseVisualStyleBackColor = True
        '
        'Fisc_afs_vj
        '
        Me.Fisc_afs_vj.AutoSize = True
        Me.Fisc_afs_vj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fisc_afs_vj.ForeColor = System.Drawing.Color.Navy
        Me.Fisc_afs_vj.Location = New System.Drawing.Point(12, 129)
        Me.Fisc_afs_vj.Name = "Fisc_afs_vj"
        Me.Fisc_afs_vj.Size = New System.Drawing.Size(185, 17)
        Me.Fisc_afs_vj.TabIndex = 10
        Me.Fisc_afs_vj.Text = "Fiscale afschrijving vorig boekjaar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Fisc_afs_vj.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.Lomsimport)
        Me.GroupBox2.Controls.Add(Me.L_import)
        Me.GroupBox2.Controls.Add(Me.Txt_mailserver)
        Me.GroupBox2.Controls.Add(Me.L_mailserver)
        Me.GroupBox2.Controls.Add(Me.Txt_mailadres)
        Me.GroupBox2.Controls.Add(Me.Berekening_gebouw)
        Me.GroupBox2.Controls.Add(Me.L_mailadres)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(12, 238)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(346, 201)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Overigen"
        '
        'Lomsimport
        '
        Me.Lomsimport.AutoSize = True
        Me.Lomsimport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lomsimport.ForeColor = System.Drawing.Color.Navy
        Me.Lomsimport.Location = New System.Drawing.Point(9, 127)
        Me.Lomsimport.Name = "Lomsimport"
        Me.Lomsimport.Size = New System.Drawing.Size(186, 16)
        Me.Lomsimport.TabIndex = 17
        Me.Lomsimport.Text = "Activastaat geïmporteerd:"
        '
        'L_import
        '
        Me.L_import.AutoSize = True
        Me.L_import.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_import.ForeColor = System.Drawing.Color.Navy
        Me.L_import.Location = New System.Drawing.Point(9, 154)
        Me.L_import.Name = "L_import"
        Me.L_import.Size = New System.Drawing.Size(52, 13)
        Me.L_import.TabIndex = 16
        Me.L_import.Text = "importjaar"
        '
        'BT_ok
        '
        Me.BT_ok.BackColor = System.Drawing.Color.White
        Me.BT_ok.ForeColor = System.Drawing.Color.Navy
        Me.BT_ok.Location = New System.Drawing.Point(278, 445)
        Me.BT_ok.Name = "BT_ok"
        Me.BT_ok.Size = New System.Drawing.Size(79, 23)
        Me.BT_ok.TabIndex = 21
        Me.BT_ok.Text = "Sluiten"
        Me.BT_ok.UseVisualStyleBackColor = False
        '
        'LL_help
        '
        Me.LL_help.ActiveLinkColor = System.Drawing.Color.Navy
        Me.LL_help.AutoSize = True
        Me.LL_help.Image = Global.mitaro.My.Resources.Resources.Help
        Me.LL_help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LL_help.LinkArea = New System.Windows.Forms.LinkArea(6, 6)
        Me.LL_help.LinkColor = System.Drawing.Color.Navy
        Me.LL_help.Location = New System.Drawing.Point(12, 448)
        Me.LL_help.Name = "LL_help"
        Me.LL_help.Size = New System.Drawing.Size(55, 17)
        Me.LL_help.TabIndex = 20
        Me.LL_help.TabStop = True
        Me.LL_help.Text = "      Help ?"
        Me.LL_help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LL_help.UseCompatibleTextRendering = True
        '
        'F_kolom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(369, 471)
        Me.Controls.Add(Me.BT_ok)
        Me.Controls.Add(Me.LL_help)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_kolom"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Instellingen"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents woz_cor As System.Windows.Forms.CheckBox
    Friend WithEvents afsperc_nw As System.Windows.Forms.CheckBox
    Friend WithEvents bw31122006 As System.Windows.Forms.CheckBox
    Friend WithEvents Berekening_gebouw As System.Windows.Forms.CheckBox
    Friend WithEvents L_mailserver As System.Windows.Forms.Label
    Friend WithEvents L_mailadres As System.Windows.Forms.Label
    Friend WithEvents Txt_mailserver As System.Windows.Forms.TextBox
    Friend WithEvents Txt_mailadres As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LL_help As System.Windows.Forms.LinkLabel
    Friend WithEvents BT_ok As System.Windows.Forms.Button
    Friend WithEvents L_import As System.Windows.Forms.Label
    Friend WithEvents Lomsimport As System.Windows.Forms.Label
    Friend WithEvents com_afs_vj As System.Windows.Forms.CheckBox
    Friend WithEvents fisc_afs_lj As System.Windows.Forms.CheckBox
    Friend WithEvents com_afs_lj As System.Windows.Forms.CheckBox
    Friend WithEvents Fisc_afs_vj As System.Windows.Forms.CheckBox
    Friend WithEvents fc_kolom As System.Windows.Forms.CheckBox
End Class
