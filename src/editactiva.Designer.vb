<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class editactiva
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
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TXTomschrijving = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.K_groep = New System.Windows.Forms.Button
        Me.Txtbedragdes = New System.Windows.Forms.TextBox
        Me.Txtdatdes = New System.Windows.Forms.TextBox
        Me.Txtkoppeling = New System.Windows.Forms.TextBox
        Me.K_kop = New System.Windows.Forms.Button
        Me.txtkopoms = New System.Windows.Forms.TextBox
        Me.txtcumcom = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtcumfisc = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Txtcomingebr = New System.Windows.Forms.MaskedTextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtrwcom = New System.Windows.Forms.TextBox
        Me.txthir = New System.Windows.Forms.TextBox
        Me.Txtpercfisc = New System.Windows.Forms.TextBox
        Me.L_restwaarde = New System.Windows.Forms.Label
        Me.Cbwa = New System.Windows.Forms.CheckBox
        Me.L_hir = New System.Windows.Forms.Label
        Me.L_vamil = New System.Windows.Forms.Label
        Me.L_aanschaf = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Txtdatinvest = New System.Windows.Forms.MaskedTextBox
        Me.Cbherw = New System.Windows.Forms.CheckBox
        Me.txtrwfisc = New System.Windows.Forms.TextBox
        Me.L_DD_invest = New System.Windows.Forms.Label
        Me.Txtdatingebr = New System.Windows.Forms.MaskedTextBox
        Me.Txtaanschaf = New System.Windows.Forms.TextBox
        Me.L_groep = New System.Windows.Forms.Label
        Me.Txtperccom = New System.Windows.Forms.TextBox
        Me.T_groep = New System.Windows.Forms.TextBox
        Me.L_AvS = New System.Windows.Forms.Label
        Me.L_hwr_c = New System.Windows.Forms.Label
        Me.Txtavs = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.K_avs = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Txtavsoms = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TB_annuleer = New System.Windows.Forms.Button
        Me.TB_toevoegen = New System.Windows.Forms.Button
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.Location = New System.Drawing.Point(0, 392)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(593, 45)
        Me.Panel1.TabIndex = 111
        '
        'TXTomschrijving
        '
        Me.TXTomschrijving.ForeColor = System.Drawing.Color.Navy
        Me.TXTomschrijving.Location = New System.Drawing.Point(157, 20)
        Me.TXTomschrijving.Name = "TXTomschrijving"
        Me.TXTomschrijving.Size = New System.Drawing.Size(420, 20)
        Me.TXTomschrijving.TabIndex = 110
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 13)
        Me.Label12.TabIndex = 109
        Me.Label12.Text = "Omschrijving"
        '
        'K_groep
        '
        Me.K_groep.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.K_groep.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.K_groep.Image = My.Resources.Resources.BINOCULR
        Me.K_groep.Location = New System.Drawing.Point(556, 50)
        Me.K_groep.Name = "K_groep"
        Me.K_groep.Size = New System.Drawing.Size(21, 20)
        Me.K_groep.TabIndex = 108
        Me.ToolTip1.SetToolTip(Me.K_groep, "Kies activasoort uit lijst.")
        Me.K_groep.UseVisualStyleBackColor = True
        '
        'Txtbedragdes
        '
        Me.Txtbedragdes.ForeColor = System.Drawing.Color.Navy
        Me.Txtbedragdes.Location = New System.Drawing.Point(441, 352)
        Me.Txtbedragdes.Name = "Txtbedragdes"
        Me.Txtbedragdes.Size = New System.Drawing.Size(136, 20)
        Me.Txtbedragdes.TabIndex = 107
        '
        'Txtdatdes
        '
        Me.Txtdatdes.ForeColor = System.Drawing.Color.Navy
        Me.Txtdatdes.Location = New System.Drawing.Point(156, 352)
        Me.Txtdatdes.Name = "Txtdatdes"
        Me.Txtdatdes.Size = New System.Drawing.Size(136, 20)
        Me.Txtdatdes.TabIndex = 106
        '
        'Txtkoppeling
        '
        Me.Txtkoppeling.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txtkoppeling.Enabled = False
        Me.Txtkoppeling.ForeColor = System.Drawing.Color.Navy
        Me.Txtkoppeling.Location = New System.Drawing.Point(156, 320)
        Me.Txtkoppeling.Name = "Txtkoppeling"
        Me.Txtkoppeling.ReadOnly = True
        Me.Txtkoppeling.Size = New System.Drawing.Size(29, 20)
        Me.Txtkoppeling.TabIndex = 104
        Me.Txtkoppeling.TabStop = False
        '
        'K_kop
        '
        Me.K_kop.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.K_kop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.K_kop.Image = My.Resources.Resources.BINOCULR
        Me.K_kop.Location = New System.Drawing.Point(556, 320)
        Me.K_kop.Name = "K_kop"
        Me.K_kop.Size = New System.Drawing.Size(21, 20)
        Me.K_kop.TabIndex = 103
        Me.ToolTip1.SetToolTip(Me.K_kop, "Kies activasoort uit lijst.")
        Me.K_kop.UseVisualStyleBackColor = True
        '
        'txtkopoms
        '
        Me.txtkopoms.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtkopoms.Enabled = False
        Me.txtkopoms.ForeColor = System.Drawing.Color.Navy
        Me.txtkopoms.Location = New System.Drawing.Point(191, 321)
        Me.txtkopoms.Name = "txtkopoms"
        Me.txtkopoms.ReadOnly = True
        Me.txtkopoms.Size = New System.Drawing.Size(359, 20)
        Me.txtkopoms.TabIndex = 105
        Me.txtkopoms.TabStop = False
        '
        'txtcumcom
        '
        Me.txtcumcom.ForeColor = System.Drawing.Color.Navy
        Me.txtcumcom.Location = New System.Drawing.Point(441, 231)
        Me.txtcumcom.Name = "txtcumcom"
        Me.txtcumcom.Size = New System.Drawing.Size(136, 20)
        Me.txtcumcom.TabIndex = 102
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(315, 234)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 13)
        Me.Label10.TabIndex = 101
        Me.Label10.Text = "Cum.afs. com"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 234)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 13)
        Me.Label5.TabIndex = 99
        Me.Label5.Text = "Cum.afs. fiscaal"
        '
        'txtcumfisc
        '
        Me.txtcumfisc.ForeColor = System.Drawing.Color.Navy
        Me.txtcumfisc.Location = New System.Drawing.Point(156, 231)
        Me.txtcumfisc.Name = "txtcumfisc"
        Me.txtcumfisc.Size = New System.Drawing.Size(136, 20)
        Me.txtcumfisc.TabIndex = 100
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(315, 355)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 13)
        Me.Label3.TabIndex = 98
        Me.Label3.Text = "Bedrag desinvestering"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 354)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 97
        Me.Label2.Text = "Datum desinvestering"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(314, 144)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 13)
        Me.Label11.TabIndex = 96
        Me.Label11.Text = "Com. ingebruik"
        '
        'Txtcomingebr
        '
        Me.Txtcomingebr.ForeColor = System.Drawing.Color.Navy
        Me.Txtcomingebr.HidePromptOnLeave = True
        Me.Txtcomingebr.Location = New System.Drawing.Point(441, 141)
        Me.Txtcomingebr.Name = "Txtcomingebr"
        Me.Txtcomingebr.Size = New System.Drawing.Size(136, 20)
        Me.Txtcomingebr.TabIndex = 95
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 324)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 13)
        Me.Label9.TabIndex = 94
        Me.Label9.Text = "Gekoppeld aan"
        '
        'txtrwcom
        '
        Me.txtrwcom.ForeColor = System.Drawing.Color.Navy
        Me.txtrwcom.Location = New System.Drawing.Point(441, 261)
        Me.txtrwcom.Name = "txtrwcom"
        Me.txtrwcom.Size = New System.Drawing.Size(136, 20)
        Me.txtrwcom.TabIndex = 86
        '
        'txthir
        '
        Me.txthir.ForeColor = System.Drawing.Color.Navy
        Me.txthir.Location = New System.Drawing.Point(441, 171)
        Me.txthir.Name = "txthir"
        Me.txthir.Size = New System.Drawing.Size(136, 20)
        Me.txthir.TabIndex = 82
        '
        'Txtpercfisc
        '
        Me.Txtpercfisc.ForeColor = System.Drawing.Color.Navy
        Me.Txtpercfisc.Location = New System.Drawing.Point(156, 201)
        Me.Txtpercfisc.Name = "Txtpercfisc"
        Me.Txtpercfisc.Size = New System.Drawing.Size(136, 20)
        Me.Txtpercfisc.TabIndex = 79
        '
        'L_restwaarde
        '
        Me.L_restwaarde.AutoSize = True
        Me.L_restwaarde.Location = New System.Drawing.Point(12, 264)
        Me.L_restwaarde.Name = "L_restwaarde"
        Me.L_restwaarde.Size = New System.Drawing.Size(83, 13)
        Me.L_restwaarde.TabIndex = 81
        Me.L_restwaarde.Text = "Restwaarde fisc"
        '
        'Cbwa
        '
        Me.Cbwa.AutoSize = True
        Me.Cbwa.ForeColor = System.Drawing.Color.Navy
        Me.Cbwa.Location = New System.Drawing.Point(157, 294)
        Me.Cbwa.Name = "Cbwa"
        Me.Cbwa.Size = New System.Drawing.Size(15, 14)
        Me.Cbwa.TabIndex = 87
        Me.ToolTip1.SetToolTip(Me.Cbwa, "Indien aangevinkt, dan kan jaarlijks een ander afschrijvingspercentage gekozen wo" & _
                "rden.")
        Me.Cbwa.UseVisualStyleBackColor = True
        '
        'L_hir
        '
        Me.L_hir.AutoSize = True
        Me.L_hir.Location = New System.Drawing.Point(315, 174)
        Me.L_hir.Name = "L_hir"
        Me.L_hir.Size = New System.Drawing.Size(35, 13)
        Me.L_hir.TabIndex = 80
        Me.L_hir.Text = "H.I.R."
        '
        'L_vamil
        '
        Me.L_vamil.AutoSize = True
        Me.L_vamil.Location = New System.Drawing.Point(12, 294)
        Me.L_vamil.Name = "L_vamil"
        Me.L_vamil.Size = New System.Drawing.Size(121, 13)
        Me.L_vamil.TabIndex = 93
        Me.L_vamil.Text = "Willekeurige afschrijving"
        Me.ToolTip1.SetToolTip(Me.L_vamil, "Indien aangevinkt, dan kan jaarlijks een ander afschrijvingspercentage gekozen wo" & _
                "rden.")
        '
        'L_aanschaf
        '
        Me.L_aanschaf.AutoSize = True
        Me.L_aanschaf.Location = New System.Drawing.Point(12, 174)
        Me.L_aanschaf.Name = "L_aanschaf"
        Me.L_aanschaf.Size = New System.Drawing.Size(97, 13)
        Me.L_aanschaf.TabIndex = 76
        Me.L_aanschaf.Text = "Investeringsbedrag"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 204)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 77
        Me.Label6.Text = "Afs.perc. fiscaal"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 13)
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "Fiscaal ingebruik"
        '
        'Txtdatinvest
        '
        Me.Txtdatinvest.ForeColor = System.Drawing.Color.Navy
        Me.Txtdatinvest.HidePromptOnLeave = True
        Me.Txtdatinvest.Location = New System.Drawing.Point(156, 111)
        Me.Txtdatinvest.Name = "Txtdatinvest"
        Me.Txtdatinvest.Size = New System.Drawing.Size(136, 20)
        Me.Txtdatinvest.TabIndex = 74
        '
        'Cbherw
        '
        Me.Cbherw.AutoSize = True
        Me.Cbherw.ForeColor = System.Drawing.Color.Navy
        Me.Cbherw.Location = New System.Drawing.Point(441, 295)
        Me.Cbherw.Name = "Cbherw"
        Me.Cbherw.Size = New System.Drawing.Size(15, 14)
        Me.Cbherw.TabIndex = 85
        Me.ToolTip1.SetToolTip(Me.Cbherw, "Indien aangevinkt, dan komt het activum alleen voor op de commerciele activastaat" & _
                ".")
        Me.Cbherw.UseVisualStyleBackColor = True
        '
        'txtrwfisc
        '
        Me.txtrwfisc.ForeColor = System.Drawing.Color.Navy
        Me.txtrwfisc.Location = New System.Drawing.Point(157, 261)
        Me.txtrwfisc.Name = "txtrwfisc"
        Me.txtrwfisc.Size = New System.Drawing.Size(136, 20)
        Me.txtrwfisc.TabIndex = 83
        '
        'L_DD_invest
        '
        Me.L_DD_invest.AutoSize = True
        Me.L_DD_invest.Location = New System.Drawing.Point(12, 114)
        Me.L_DD_invest.Name = "L_DD_invest"
        Me.L_DD_invest.Size = New System.Drawing.Size(92, 13)
        Me.L_DD_invest.TabIndex = 72
        Me.L_DD_invest.Text = "Datum investering"
        '
        'Txtdatingebr
        '
        Me.Txtdatingebr.ForeColor = System.Drawing.Color.Navy
        Me.Txtdatingebr.HidePromptOnLeave = True
        Me.Txtdatingebr.Location = New System.Drawing.Point(156, 141)
        Me.Txtdatingebr.Name = "Txtdatingebr"
        Me.Txtdatingebr.Size = New System.Drawing.Size(136, 20)
        Me.Txtdatingebr.TabIndex = 75
        '
        'Txtaanschaf
        '
        Me.Txtaanschaf.ForeColor = System.Drawing.Color.Navy
        Me.Txtaanschaf.Location = New System.Drawing.Point(156, 171)
        Me.Txtaanschaf.Name = "Txtaanschaf"
        Me.Txtaanschaf.Size = New System.Drawing.Size(136, 20)
        Me.Txtaanschaf.TabIndex = 78
        '
        'L_groep
        '
        Me.L_groep.AutoSize = True
        Me.L_groep.Location = New System.Drawing.Point(12, 54)
        Me.L_groep.Name = "L_groep"
        Me.L_groep.Size = New System.Drawing.Size(36, 13)
        Me.L_groep.TabIndex = 70
        Me.L_groep.Text = "Groep"
        '
        'Txtperccom
        '
        Me.Txtperccom.AcceptsTab = True
        Me.Txtperccom.ForeColor = System.Drawing.Color.Navy
        Me.Txtperccom.Location = New System.Drawing.Point(441, 201)
        Me.Txtperccom.Name = "Txtperccom"
        Me.Txtperccom.Size = New System.Drawing.Size(136, 20)
        Me.Txtperccom.TabIndex = 84
        '
        'T_groep
        '
        Me.T_groep.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_groep.Cursor = System.Windows.Forms.Cursors.Default
        Me.T_groep.ForeColor = System.Drawing.Color.Navy
        Me.T_groep.Location = New System.Drawing.Point(156, 51)
        Me.T_groep.Name = "T_groep"
        Me.T_groep.Size = New System.Drawing.Size(394, 20)
        Me.T_groep.TabIndex = 71
        Me.T_groep.TabStop = False
        Me.ToolTip1.SetToolTip(Me.T_groep, "Invoeren nieuwe groep.")
        '
        'L_AvS
        '
        Me.L_AvS.AutoSize = True
        Me.L_AvS.Location = New System.Drawing.Point(12, 84)
        Me.L_AvS.Name = "L_AvS"
        Me.L_AvS.Size = New System.Drawing.Size(60, 13)
        Me.L_AvS.TabIndex = 69
        Me.L_AvS.Text = "Activasoort"
        '
        'L_hwr_c
        '
        Me.L_hwr_c.AutoSize = True
        Me.L_hwr_c.Location = New System.Drawing.Point(315, 295)
        Me.L_hwr_c.Name = "L_hwr_c"
        Me.L_hwr_c.Size = New System.Drawing.Size(83, 13)
        Me.L_hwr_c.TabIndex = 92
        Me.L_hwr_c.Text = "Herwaardering *"
        Me.ToolTip1.SetToolTip(Me.L_hwr_c, "Indien aangevinkt, dan komt het activum alleen voor op de commerciele activastaat" & _
                ".")
        '
        'Txtavs
        '
        Me.Txtavs.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txtavs.Enabled = False
        Me.Txtavs.ForeColor = System.Drawing.Color.Navy
        Me.Txtavs.Location = New System.Drawing.Point(156, 80)
        Me.Txtavs.Name = "Txtavs"
        Me.Txtavs.ReadOnly = True
        Me.Txtavs.Size = New System.Drawing.Size(29, 20)
        Me.Txtavs.TabIndex = 88
        Me.Txtavs.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(315, 264)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 13)
        Me.Label8.TabIndex = 91
        Me.Label8.Text = "Restwaarde com"
        '
        'K_avs
        '
        Me.K_avs.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.K_avs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.K_avs.Image = My.Resources.Resources.BINOCULR
        Me.K_avs.Location = New System.Drawing.Point(556, 79)
        Me.K_avs.Name = "K_avs"
        Me.K_avs.Size = New System.Drawing.Size(21, 20)
        Me.K_avs.TabIndex = 68
        Me.ToolTip1.SetToolTip(Me.K_avs, "Kies activasoort uit lijst.")
        Me.K_avs.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(314, 204)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 13)
        Me.Label7.TabIndex = 90
        Me.Label7.Text = "Afs.perc. com"
        '
        'Txtavsoms
        '
        Me.Txtavsoms.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txtavsoms.Enabled = False
        Me.Txtavsoms.ForeColor = System.Drawing.Color.Navy
        Me.Txtavsoms.Location = New System.Drawing.Point(191, 80)
        Me.Txtavsoms.Name = "Txtavsoms"
        Me.Txtavsoms.ReadOnly = True
        Me.Txtavsoms.Size = New System.Drawing.Size(359, 20)
        Me.Txtavsoms.TabIndex = 89
        Me.Txtavsoms.TabStop = False
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(593, 23)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolTip1
        '
        Me.ToolTip1.ForeColor = System.Drawing.Color.Navy
        Me.ToolTip1.IsBalloon = True
        '
        'TB_annuleer
        '
        Me.TB_annuleer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_annuleer.BackColor = System.Drawing.Color.White
        Me.TB_annuleer.Image = My.Resources.Resources.verwijder16
        Me.TB_annuleer.Location = New System.Drawing.Point(530, 11)
        Me.TB_annuleer.Name = "TB_annuleer"
        Me.TB_annuleer.Size = New System.Drawing.Size(75, 23)
        Me.TB_annuleer.TabIndex = 5
        Me.TB_annuleer.Text = "Annuleer"
        Me.TB_annuleer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.TB_annuleer, "Annuleren")
        Me.TB_annuleer.UseVisualStyleBackColor = False
        '
        'TB_toevoegen
        '
        Me.TB_toevoegen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TB_toevoegen.BackColor = System.Drawing.Color.White
        Me.TB_toevoegen.Image = My.Resources.Resources.ok
        Me.TB_toevoegen.Location = New System.Drawing.Point(449, 11)
        Me.TB_toevoegen.Name = "TB_toevoegen"
        Me.TB_toevoegen.Size = New System.Drawing.Size(75, 23)
        Me.TB_toevoegen.TabIndex = 4
        Me.TB_toevoegen.Text = "Ok"
        Me.TB_toevoegen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.TB_toevoegen, "Toevoegen en afsluiten")
        Me.TB_toevoegen.UseVisualStyleBackColor = False
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TXTomschrijving)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Txtavsoms)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.K_avs)
        Me.Panel2.Controls.Add(Me.K_groep)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Txtbedragdes)
        Me.Panel2.Controls.Add(Me.Txtavs)
        Me.Panel2.Controls.Add(Me.Txtdatdes)
        Me.Panel2.Controls.Add(Me.L_hwr_c)
        Me.Panel2.Controls.Add(Me.Txtkoppeling)
        Me.Panel2.Controls.Add(Me.L_AvS)
        Me.Panel2.Controls.Add(Me.K_kop)
        Me.Panel2.Controls.Add(Me.T_groep)
        Me.Panel2.Controls.Add(Me.txtkopoms)
        Me.Panel2.Controls.Add(Me.Txtperccom)
        Me.Panel2.Controls.Add(Me.txtcumcom)
        Me.Panel2.Controls.Add(Me.L_groep)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Txtaanschaf)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Txtdatingebr)
        Me.Panel2.Controls.Add(Me.txtcumfisc)
        Me.Panel2.Controls.Add(Me.L_DD_invest)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.txtrwfisc)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Cbherw)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Txtdatinvest)
        Me.Panel2.Controls.Add(Me.Txtcomingebr)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.txtrwcom)
        Me.Panel2.Controls.Add(Me.L_aanschaf)
        Me.Panel2.Controls.Add(Me.txthir)
        Me.Panel2.Controls.Add(Me.L_vamil)
        Me.Panel2.Controls.Add(Me.Txtpercfisc)
        Me.Panel2.Controls.Add(Me.L_hir)
        Me.Panel2.Controls.Add(Me.L_restwaarde)
        Me.Panel2.Controls.Add(Me.Cbwa)
        Me.Panel2.Location = New System.Drawing.Point(12, 35)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(593, 392)
        Me.Panel2.TabIndex = 112
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel3.Controls.Add(Me.TB_annuleer)
        Me.Panel3.Controls.Add(Me.TB_toevoegen)
        Me.Panel3.Location = New System.Drawing.Point(0, 433)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(617, 45)
        Me.Panel3.TabIndex = 113
        '
        'editactiva
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(618, 479)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel2)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "editactiva"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wijzigen activum"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BTannuleer As System.Windows.Forms.Button
    Friend WithEvents BTok As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents K_groep As System.Windows.Forms.Button
    Friend WithEvents Txtbedragdes As System.Windows.Forms.TextBox
    Friend WithEvents Txtdatdes As System.Windows.Forms.TextBox
    Friend WithEvents Txtkoppeling As System.Windows.Forms.TextBox
    Friend WithEvents K_kop As System.Windows.Forms.Button
    Private WithEvents txtkopoms As System.Windows.Forms.TextBox
    Friend WithEvents txtcumcom As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtcumfisc As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Txtcomingebr As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtrwcom As System.Windows.Forms.TextBox
    Friend WithEvents txthir As System.Windows.Forms.TextBox
    Friend WithEvents Txtpercfisc As System.Windows.Forms.TextBox
    Friend WithEvents L_restwaarde As System.Windows.Forms.Label
    Friend WithEvents Cbwa As System.Windows.Forms.CheckBox
    Friend WithEvents L_hir As System.Windows.Forms.Label
    Friend WithEvents L_vamil As System.Windows.Forms.Label
    Friend WithEvents L_aanschaf As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txtdatinvest As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Cbherw As System.Windows.Forms.CheckBox
    Friend WithEvents txtrwfisc As System.Windows.Forms.TextBox
    Friend WithEvents L_DD_invest As System.Windows.Forms.Label
    Friend WithEvents Txtdatingebr As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Txtaanschaf As System.Windows.Forms.TextBox
    Friend WithEvents L_groep As System.Windows.Forms.Label
    Friend WithEvents Txtperccom As System.Windows.Forms.TextBox
    Friend WithEvents T_groep As System.Windows.Forms.TextBox
    Friend WithEvents L_AvS As System.Windows.Forms.Label
    Friend WithEvents L_hwr_c As System.Windows.Forms.Label
    Friend WithEvents Txtavs As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents K_avs As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txtavsoms As System.Windows.Forms.TextBox
    Friend WithEvents TXTomschrijving As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TB_annuleer As System.Windows.Forms.Button
    Friend WithEvents TB_toevoegen As System.Windows.Forms.Button
End Class
