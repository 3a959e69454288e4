<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_activa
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
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_activa))
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.adgv = New System.Windows.Forms.DataGridView
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gb_gw = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.groep = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.middel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gebouw = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.investering = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ingebruik = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Aanschaf = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.afschper = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.afs_p_c = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.herinvres = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.restwrd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.rw_c = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Dd_desinvest = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bedragdesinv = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.filter = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cum_afs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cum_afs_c = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.afs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.afs_c = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.afs_bak = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.afs_bak_c = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.afsperc_nw = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bw31122006 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.woz_cor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.wozwaarde = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ondergrond = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.belegging = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ingebruik_c = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cm_activa = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToevoegenActivumTsm = New System.Windows.Forms.ToolStripMenuItem
        Me.WijzigenActivumTsm = New System.Windows.Forms.ToolStripMenuItem
        Me.VerwijderenActivumTsm = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoekenTsm = New System.Windows.Forms.ToolStripMenuItem
        Me.AantekeningTS = New System.Windows.Forms.ToolStripMenuItem
        Me.DesinvesterenActivumTsm = New System.Windows.Forms.ToolStripMenuItem
        Me.FactuurTSM = New System.Windows.Forms.ToolStripMenuItem
        Me.KoppelActivumTsm = New System.Windows.Forms.ToolStripMenuItem
        Me.overzichtkoppelingenTsm = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitsRegelTSM = New System.Windows.Forms.ToolStripMenuItem
        Me.WOZWwaardeInvoerenTsm = New System.Windows.Forms.ToolStripMenuItem
        Me.ActivaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LasDataSet = New mitaro.lasDataSet
        Me.wozdgv = New System.Windows.Forms.DataGridView
        Me.Waarde_grond = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.W_middel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.woz = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.jaar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.eigengebruik = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.woz_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.middel_jaar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WozBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.T_naam = New System.Windows.Forms.TextBox
        Me.T_adres = New System.Windows.Forms.TextBox
        Me.T_pc = New System.Windows.Forms.TextBox
        Me.T_wpl = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.nawdgv = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.afsdatum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.vj_jaar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.commercieel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NAWBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.T_volgnr = New System.Windows.Forms.TextBox
        Me.T_clientnr = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.T_jaar = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem2 = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorMoveFirstItem2 = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem2 = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveLastItem2 = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.TB_activum_toev = New System.Windows.Forms.ToolStripButton
        Me.TB_wijzig_activum = New System.Windows.Forms.ToolStripButton
        Me.N_verw_activa = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.TB_zoek = New System.Windows.Forms.ToolStripButton
        Me.TBaantekening = New System.Windows.Forms.ToolStripButton
        Me.TB_desinvesteren = New System.Windows.Forms.ToolStripButton
        Me.me_factuur = New System.Windows.Forms.ToolStripButton
        Me.me_WijzigGroep = New System.Windows.Forms.ToolStripButton
        Me.TB_koppeling = New System.Windows.Forms.ToolStripButton
        Me.TB_ovz_kop = New System.Windows.Forms.ToolStripButton
        Me.TBsplits = New System.Windows.Forms.ToolStripButton
        Me.TB_woz = New System.Windows.Forms.ToolStripButton
        Me.TBnietopslaan = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.T_afsdatum = New System.Windows.Forms.ToolStripTextBox
        Me.bt_ber_afs = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.Tsb_overzichten = New System.Windows.Forms.ToolStripDropDownButton
        Me.MEperiodiekeafs = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.ME_investeringen = New System.Windows.Forms.ToolStripMenuItem
        Me.me_Desinvesteringen = New System.Windows.Forms.ToolStripMenuItem
        Me.ME_sam_invest = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.ME_woz = New System.Windows.Forms.ToolStripMenuItem
        Me.MEovzaantekeningen = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.MEnietgekoppeld = New System.Windows.Forms.ToolStripMenuItem
        Me.MEOntbrWOZG = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TSB_boekjaar = New System.Windows.Forms.ToolStripDropDownButton
        Me.ME_OpenNieuwBoekjaar = New System.Windows.Forms.ToolStripMenuItem
        Me.ME_StandaardBoekjaar = New System.Windows.Forms.ToolStripMenuItem
        Me.ME_VorigBoekjaar = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.Tsb_extra = New System.Windows.Forms.ToolStripDropDownButton
        Me.ME_Kolommen = New System.Windows.Forms.ToolStripMenuItem
        Me.MEjournaal = New System.Windows.Forms.ToolStripMenuItem
        Me.MEkostenplaatsen = New System.Windows.Forms.ToolStripMenuItem
        Me.MElokaties = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ME_hisafs = New System.Windows.Forms.ToolStripMenuItem
        Me.ME_log = New System.Windows.Forms.ToolStripMenuItem
        Me.ME_Verw_Desinvesteringen = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ME_CummulatieveAfschrijvingen = New System.Windows.Forms.ToolStripMenuItem
        Me.ME_cumafs2006 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TB_fiscaal = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.TB_com = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.TB_fisc_com = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.TB_help = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Middelah = New System.Windows.Forms.TextBox
        Me.groepah = New System.Windows.Forms.TextBox
        Me.invesah = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Linvestering = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Lmiddel = New System.Windows.Forms.Label
        Me.Lgroep = New System.Windows.Forms.Label
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.NAWTableAdapter = New mitaro.lasDataSetTableAdapters.NAWTableAdapter
        Me.ActivaTableAdapter = New mitaro.lasDataSetTableAdapters.activaTableAdapter
        Me.WozTableAdapter = New mitaro.lasDataSetTableAdapters.WozTableAdapter
        Me.NAWBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.ActivagroepBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Activa_groepTableAdapter = New mitaro.lasDataSetTableAdapters.activa_groepTableAdapter
        CType(Me.adgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cm_activa.SuspendLayout()
        CType(Me.ActivaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LasDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wozdgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WozBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nawdgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NAWBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NAWBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActivagroepBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'adgv
        '
        Me.adgv.AllowUserToAddRows = False
        Me.adgv.AllowUserToDeleteRows = False
        Me.adgv.AllowUserToResizeRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.adgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.adgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.adgv.AutoGenerateColumns = False
        Me.adgv.BackgroundColor = System.Drawing.Color.White
        Me.adgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.adgv.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle78.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle78.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle78.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.adgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle78
        Me.adgv.ColumnHeadersHeight = 40
        Me.adgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.adgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.gb_gw, Me.groep, Me.middel, Me.gebouw, Me.investering, Me.ingebruik, Me.Aanschaf, Me.afschper, Me.afs_p_c, Me.herinvres, Me.restwrd, Me.rw_c, Me.Dd_desinvest, Me.bedragdesinv, Me.filter, Me.cum_afs, Me.cum_afs_c, Me.afs, Me.afs_c, Me.afs_bak, Me.afs_bak_c, Me.afsperc_nw, Me.bw31122006, Me.woz_cor, Me.fc, Me.wozwaarde, Me.ondergrond, Me.belegging, Me.ingebruik_c})
        Me.adgv.ContextMenuStrip = Me.cm_activa
        Me.adgv.DataSource = Me.ActivaBindingSource
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle77.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle77.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle77.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle77.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle77.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.adgv.DefaultCellStyle = DataGridViewCellStyle77
        Me.adgv.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.adgv.EnableHeadersVisualStyles = False
        Me.adgv.GridColor = System.Drawing.Color.WhiteSmoke
        Me.adgv.Location = New System.Drawing.Point(4, 93)
        Me.adgv.Margin = New System.Windows.Forms.Padding(2)
        Me.adgv.Name = "adgv"
        Me.adgv.ReadOnly = True
        Me.adgv.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.adgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle76
        Me.adgv.RowHeadersVisible = False
        Me.adgv.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.adgv.RowTemplate.Height = 28
        Me.adgv.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.adgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.adgv.ShowCellErrors = False
        Me.adgv.ShowEditingIcon = False
        Me.adgv.ShowRowErrors = False
        Me.adgv.Size = New System.Drawing.Size(1174, 471)
        Me.adgv.TabIndex = 1
        '
        'id
        '
        Me.id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.id.DataPropertyName = "id"
        Me.id.Frozen = True
        Me.id.HeaderText = "Nr"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Width = 35
        '
        'gb_gw
        '
        Me.gb_gw.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.gb_gw.DataPropertyName = "gb_gw"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.gb_gw.DefaultCellStyle = DataGridViewCellStyle14
        Me.gb_gw.Frozen = True
        Me.gb_gw.HeaderText = "AvS"
        Me.gb_gw.Name = "gb_gw"
        Me.gb_gw.ReadOnly = True
        Me.gb_gw.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gb_gw.Width = 40
        '
        'groep
        '
        Me.groep.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.groep.DataPropertyName = "Groep"
        Me.groep.Frozen = True
        Me.groep.HeaderText = "Groep"
        Me.groep.Name = "groep"
        Me.groep.ReadOnly = True
        Me.groep.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.groep.Width = 130
        '
        'middel
        '
        Me.middel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.middel.DataPropertyName = "Middel"
        Me.middel.Frozen = True
        Me.middel.HeaderText = "Middel"
        Me.middel.Name = "middel"
        Me.middel.ReadOnly = True
        Me.middel.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.middel.Width = 180
        '
        'gebouw
        '
        Me.gebouw.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.gebouw.DataPropertyName = "gebouw"
        Me.gebouw.HeaderText = "gebouw"
        Me.gebouw.Name = "gebouw"
        Me.gebouw.ReadOnly = True
        Me.gebouw.Width = 35
        '
        'investering
        '
        Me.investering.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.investering.DataPropertyName = "Investering"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "d"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.investering.DefaultCellStyle = DataGridViewCellStyle19
        Me.investering.HeaderText = "Investering"
        Me.investering.Name = "investering"
        Me.investering.ReadOnly = True
        '
        'ingebruik
        '
        Me.ingebruik.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ingebruik.DataPropertyName = "Ingebruik"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "d"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.ingebruik.DefaultCellStyle = DataGridViewCellStyle20
        Me.ingebruik.HeaderText = "Ingebruik"
        Me.ingebruik.Name = "ingebruik"
        Me.ingebruik.ReadOnly = True
        '
        'Aanschaf
        '
        Me.Aanschaf.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Aanschaf.DataPropertyName = "Aanschaf"
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle67.Format = "N2"
        DataGridViewCellStyle67.NullValue = "0"
        Me.Aanschaf.DefaultCellStyle = DataGridViewCellStyle67
        Me.Aanschaf.HeaderText = "Aanschaf"
        Me.Aanschaf.Name = "Aanschaf"
        Me.Aanschaf.ReadOnly = True
        '
        'afschper
        '
        Me.afschper.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.afschper.DataPropertyName = "Afschperc"
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle66.Format = "N3"
        DataGridViewCellStyle66.NullValue = "0"
        Me.afschper.DefaultCellStyle = DataGridViewCellStyle66
        Me.afschper.HeaderText = "Afschperc"
        Me.afschper.Name = "afschper"
        Me.afschper.ReadOnly = True
        Me.afschper.Width = 60
        '
        'afs_p_c
        '
        Me.afs_p_c.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.afs_p_c.DataPropertyName = "afs_p_c"
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle65.Format = "N3"
        DataGridViewCellStyle65.NullValue = Nothing
        Me.afs_p_c.DefaultCellStyle = DataGridViewCellStyle65
        Me.afs_p_c.HeaderText = "afs_p_c"
        Me.afs_p_c.Name = "afs_p_c"
        Me.afs_p_c.ReadOnly = True
        Me.afs_p_c.Visible = False
        Me.afs_p_c.Width = 60
        '
        'herinvres
        '
        Me.herinvres.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.herinvres.DataPropertyName = "Herinvres"
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle68.Format = "N2"
        DataGridViewCellStyle68.NullValue = "0"
        Me.herinvres.DefaultCellStyle = DataGridViewCellStyle68
        Me.herinvres.HeaderText = "Herinvres"
        Me.herinvres.Name = "herinvres"
        Me.herinvres.ReadOnly = True
        Me.herinvres.Width = 75
        '
        'restwrd
        '
        Me.restwrd.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.restwrd.DataPropertyName = "Restwrd"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = "0"
        Me.restwrd.DefaultCellStyle = DataGridViewCellStyle1
        Me.restwrd.HeaderText = "Restwrd"
        Me.restwrd.Name = "restwrd"
        Me.restwrd.ReadOnly = True
        Me.restwrd.Width = 75
        '
        'rw_c
        '
        Me.rw_c.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.rw_c.DataPropertyName = "rw_c"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.rw_c.DefaultCellStyle = DataGridViewCellStyle2
        Me.rw_c.HeaderText = "rw_c"
        Me.rw_c.Name = "rw_c"
        Me.rw_c.ReadOnly = True
        Me.rw_c.Visible = False
        Me.rw_c.Width = 75
        '
        'Dd_desinvest
        '
        Me.Dd_desinvest.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Dd_desinvest.DataPropertyName = "Dd_desinvest"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Dd_desinvest.DefaultCellStyle = DataGridViewCellStyle3
        Me.Dd_desinvest.HeaderText = "Dd_desinvest"
        Me.Dd_desinvest.Name = "Dd_desinvest"
        Me.Dd_desinvest.ReadOnly = True
        Me.Dd_desinvest.Width = 80
        '
        'bedragdesinv
        '
        Me.bedragdesinv.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.bedragdesinv.DataPropertyName = "Bedragdesinv"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.bedragdesinv.DefaultCellStyle = DataGridViewCellStyle4
        Me.bedragdesinv.HeaderText = "Bedragdesinv"
        Me.bedragdesinv.Name = "bedragdesinv"
        Me.bedragdesinv.ReadOnly = True
        Me.bedragdesinv.Width = 95
        '
        'filter
        '
        Me.filter.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.filter.DataPropertyName = "filter"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.filter.DefaultCellStyle = DataGridViewCellStyle5
        Me.filter.HeaderText = "filter"
        Me.filter.Name = "filter"
        Me.filter.ReadOnly = True
        Me.filter.Visible = False
        Me.filter.Width = 35
        '
        'cum_afs
        '
        Me.cum_afs.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.cum_afs.DataPropertyName = "cum_afs"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.cum_afs.DefaultCellStyle = DataGridViewCellStyle6
        Me.cum_afs.HeaderText = "cum_afs"
        Me.cum_afs.Name = "cum_afs"
        Me.cum_afs.ReadOnly = True
        '
        'cum_afs_c
        '
        Me.cum_afs_c.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.cum_afs_c.DataPropertyName = "cum_afs_c"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.cum_afs_c.DefaultCellStyle = DataGridViewCellStyle7
        Me.cum_afs_c.HeaderText = "cum_afs_c"
        Me.cum_afs_c.Name = "cum_afs_c"
        Me.cum_afs_c.ReadOnly = True
        '
        'afs
        '
        Me.afs.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.afs.DataPropertyName = "afs"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.afs.DefaultCellStyle = DataGridViewCellStyle8
        Me.afs.HeaderText = "afs"
        Me.afs.Name = "afs"
        Me.afs.ReadOnly = True
        '
        'afs_c
        '
        Me.afs_c.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.afs_c.DataPropertyName = "afs_c"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.afs_c.DefaultCellStyle = DataGridViewCellStyle9
        Me.afs_c.HeaderText = "afs_c"
        Me.afs_c.Name = "afs_c"
        Me.afs_c.ReadOnly = True
        '
        'afs_bak
        '
        Me.afs_bak.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.afs_bak.DataPropertyName = "afs_bak"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.afs_bak.DefaultCellStyle = DataGridViewCellStyle10
        Me.afs_bak.HeaderText = "afs_bak"
        Me.afs_bak.Name = "afs_bak"
        Me.afs_bak.ReadOnly = True
        '
        'afs_bak_c
        '
        Me.afs_bak_c.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.afs_bak_c.DataPropertyName = "afs_bak_c"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.afs_bak_c.DefaultCellStyle = DataGridViewCellStyle11
        Me.afs_bak_c.HeaderText = "afs_bak_c"
        Me.afs_bak_c.Name = "afs_bak_c"
        Me.afs_bak_c.ReadOnly = True
        '
        'afsperc_nw
        '
        Me.afsperc_nw.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.afsperc_nw.DataPropertyName = "afsperc_nw"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "N3"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.afsperc_nw.DefaultCellStyle = DataGridViewCellStyle22
        Me.afsperc_nw.HeaderText = "afsperc_nw"
        Me.afsperc_nw.Name = "afsperc_nw"
        Me.afsperc_nw.ReadOnly = True
        '
        'bw31122006
        '
        Me.bw31122006.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.bw31122006.DataPropertyName = "bw31122006"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = Nothing
        Me.bw31122006.DefaultCellStyle = DataGridViewCellStyle23
        Me.bw31122006.HeaderText = "bw31122006"
        Me.bw31122006.Name = "bw31122006"
        Me.bw31122006.ReadOnly = True
        '
        'woz_cor
        '
        Me.woz_cor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.woz_cor.DataPropertyName = "woz_cor"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "N2"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.woz_cor.DefaultCellStyle = DataGridViewCellStyle24
        Me.woz_cor.HeaderText = "woz_cor"
        Me.woz_cor.Name = "woz_cor"
        Me.woz_cor.ReadOnly = True
        '
        'fc
        '
        Me.fc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.fc.DataPropertyName = "fc"
        Me.fc.HeaderText = "fc"
        Me.fc.Name = "fc"
        Me.fc.ReadOnly = True
        Me.fc.Width = 20
        '
        'wozwaarde
        '
        Me.wozwaarde.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.wozwaarde.DataPropertyName = "wozwaarde"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "N2"
        DataGridViewCellStyle25.NullValue = Nothing
        Me.wozwaarde.DefaultCellStyle = DataGridViewCellStyle25
        Me.wozwaarde.HeaderText = "wozwaarde"
        Me.wozwaarde.Name = "wozwaarde"
        Me.wozwaarde.ReadOnly = True
        Me.wozwaarde.Visible = False
        '
        'ondergrond
        '
        Me.ondergrond.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ondergrond.DataPropertyName = "ondergrond"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "N2"
        DataGridViewCellStyle26.NullValue = Nothing
        Me.ondergrond.DefaultCellStyle = DataGridViewCellStyle26
        Me.ondergrond.HeaderText = "ondergrond"
        Me.ondergrond.Name = "ondergrond"
        Me.ondergrond.ReadOnly = True
        Me.ondergrond.Visible = False
        '
        'belegging
        '
        Me.belegging.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.belegging.DataPropertyName = "belegging"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.belegging.DefaultCellStyle = DataGridViewCellStyle27
        Me.belegging.HeaderText = "belegging"
        Me.belegging.Name = "belegging"
        Me.belegging.ReadOnly = True
        Me.belegging.Visible = False
        '
        'ingebruik_c
        '
        Me.ingebruik_c.DataPropertyName = "ingebruik_c"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ingebruik_c.DefaultCellStyle = DataGridViewCellStyle29
        Me.ingebruik_c.HeaderText = "ingebruik_c"
        Me.ingebruik_c.Name = "ingebruik_c"
        Me.ingebruik_c.ReadOnly = True
        '
        'cm_activa
        '
        Me.cm_activa.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToevoegenActivumTsm, Me.WijzigenActivumTsm, Me.VerwijderenActivumTsm, Me.ZoekenTsm, Me.AantekeningTS, Me.DesinvesterenActivumTsm, Me.FactuurTSM, Me.KoppelActivumTsm, Me.overzichtkoppelingenTsm, Me.SplitsRegelTSM, Me.WOZWwaardeInvoerenTsm})
        Me.cm_activa.Name = "cm_activa"
        Me.cm_activa.Size = New System.Drawing.Size(237, 246)
        Me.cm_activa.Text = "Aantekening"
        '
        'ToevoegenActivumTsm
        '
        Me.ToevoegenActivumTsm.ForeColor = System.Drawing.Color.Navy
        Me.ToevoegenActivumTsm.Image = CType(ComponentResourceManager.GetObject("ToevoegenActivumTsm.Image"), System.Drawing.Image)
        Me.ToevoegenActivumTsm.ImageTransparentColor = System.Drawing.Color.White
        Me.ToevoegenActivumTsm.Name = "ToevoegenActivumTsm"
        Me.ToevoegenActivumTsm.ShortcutKeys = System.Windows.Forms.Keys.Insert
        Me.ToevoegenActivumTsm.Size = New System.Drawing.Size(236, 22)
        Me.ToevoegenActivumTsm.Text = "Toevoegen activum"
        '
        'WijzigenActivumTsm
        '
        Me.WijzigenActivumTsm.ForeColor = System.Drawing.Color.Navy
        Me.WijzigenActivumTsm.Image = My.Resources.Resources.pen
        Me.WijzigenActivumTsm.ImageTransparentColor = System.Drawing.Color.White
        Me.WijzigenActivumTsm.Name = "WijzigenActivumTsm"
        Me.WijzigenActivumTsm.ShortcutKeyDisplayString = "Enter"
        Me.WijzigenActivumTsm.Size = New System.Drawing.Size(236, 22)
        Me.WijzigenActivumTsm.Text = "Wijzigen activum"
        '
        'VerwijderenActivumTsm
        '
        Me.VerwijderenActivumTsm.ForeColor = System.Drawing.Color.Navy
        Me.VerwijderenActivumTsm.Image = My.Resources.Resources.verwijder16
        Me.VerwijderenActivumTsm.ImageTransparentColor = System.Drawing.Color.White
        Me.VerwijderenActivumTsm.Name = "VerwijderenActivumTsm"
        Me.VerwijderenActivumTsm.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.VerwijderenActivumTsm.Size = New System.Drawing.Size(236, 22)
        Me.VerwijderenActivumTsm.Text = "Verwijderen activum"
        '
        'ZoekenTsm
        '
        Me.ZoekenTsm.ForeColor = System.Drawing.Color.Navy
        Me.ZoekenTsm.Image = My.Resources.Resources.BINOCULR16
        Me.ZoekenTsm.ImageTransparentColor = System.Drawing.Color.White
        Me.ZoekenTsm.Name = "ZoekenTsm"
        Me.ZoekenTsm.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ZoekenTsm.Size = New System.Drawing.Size(236, 22)
        Me.ZoekenTsm.Text = "Zoeken"
        '
        'AantekeningTS
        '
        Me.AantekeningTS.ForeColor = System.Drawing.Color.Navy
        Me.AantekeningTS.Image = My.Resources.Resources.A
        Me.AantekeningTS.ImageTransparentColor = System.Drawing.Color.White
        Me.AantekeningTS.Name = "AantekeningTS"
        Me.AantekeningTS.Size = New System.Drawing.Size(236, 22)
        Me.AantekeningTS.Text = "Aantekening"
        Me.AantekeningTS.ToolTipText = "Aantekening"
        '
        'DesinvesterenActivumTsm
        '
        Me.DesinvesterenActivumTsm.ForeColor = System.Drawing.Color.Navy
        Me.DesinvesterenActivumTsm.Image = My.Resources.Resources.D
        Me.DesinvesterenActivumTsm.Name = "DesinvesterenActivumTsm"
        Me.DesinvesterenActivumTsm.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.DesinvesterenActivumTsm.Size = New System.Drawing.Size(236, 22)
        Me.DesinvesterenActivumTsm.Text = "Desinvesteren activum"
        '
        'FactuurTSM
        '
        Me.FactuurTSM.ForeColor = System.Drawing.Color.Navy
        Me.FactuurTSM.Image = My.Resources.Resources.E
        Me.FactuurTSM.Name = "FactuurTSM"
        Me.FactuurTSM.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.FactuurTSM.Size = New System.Drawing.Size(236, 22)
        Me.FactuurTSM.Text = "E Document"
        '
        'KoppelActivumTsm
        '
        Me.KoppelActivumTsm.ForeColor = System.Drawing.Color.Navy
        Me.KoppelActivumTsm.Image = My.Resources.Resources.K
        Me.KoppelActivumTsm.Name = "KoppelActivumTsm"
        Me.KoppelActivumTsm.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.KoppelActivumTsm.Size = New System.Drawing.Size(236, 22)
        Me.KoppelActivumTsm.Text = "Koppelen activum"
        '
        'overzichtkoppelingenTsm
        '
        Me.overzichtkoppelingenTsm.ForeColor = System.Drawing.Color.Navy
        Me.overzichtkoppelingenTsm.Image = My.Resources.Resources.O
        Me.overzichtkoppelingenTsm.Name = "overzichtkoppelingenTsm"
        Me.overzichtkoppelingenTsm.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.overzichtkoppelingenTsm.Size = New System.Drawing.Size(236, 22)
        Me.overzichtkoppelingenTsm.Text = "Overzicht koppelingen"
        '
        'SplitsRegelTSM
        '
        Me.SplitsRegelTSM.ForeColor = System.Drawing.Color.Navy
        Me.SplitsRegelTSM.Image = My.Resources.Resources.S
        Me.SplitsRegelTSM.Name = "SplitsRegelTSM"
        Me.SplitsRegelTSM.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SplitsRegelTSM.Size = New System.Drawing.Size(236, 22)
        Me.SplitsRegelTSM.Text = "Splitsen activum"
        '
        'WOZWwaardeInvoerenTsm
        '
        Me.WOZWwaardeInvoerenTsm.ForeColor = System.Drawing.Color.Navy
        Me.WOZWwaardeInvoerenTsm.Image = My.Resources.Resources.W
        Me.WOZWwaardeInvoerenTsm.Name = "WOZWwaardeInvoerenTsm"
        Me.WOZWwaardeInvoerenTsm.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.WOZWwaardeInvoerenTsm.Size = New System.Drawing.Size(236, 22)
        Me.WOZWwaardeInvoerenTsm.Text = "WOZ-gegevens"
        '
        'ActivaBindingSource
        '
        Me.ActivaBindingSource.DataMember = "activa"
        Me.ActivaBindingSource.DataSource = Me.LasDataSet
        '
        'LasDataSet
        '
        Me.LasDataSet.DataSetName = "lasDataSet"
        Me.LasDataSet.Locale = New System.Globalization.CultureInfo("en-US")
        Me.LasDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'wozdgv
        '
        Me.wozdgv.AllowDrop = True
        Me.wozdgv.AllowUserToAddRows = False
        Me.wozdgv.AllowUserToDeleteRows = False
        Me.wozdgv.AllowUserToResizeRows = False
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.wozdgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle30
        Me.wozdgv.AutoGenerateColumns = False
        Me.wozdgv.BackgroundColor = System.Drawing.Color.White
        Me.wozdgv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.wozdgv.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.wozdgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.wozdgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Waarde_grond, Me.W_middel, Me.woz, Me.jaar, Me.eigengebruik, Me.woz_id, Me.middel_jaar})
        Me.wozdgv.DataSource = Me.WozBindingSource
        Me.wozdgv.EnableHeadersVisualStyles = False
        Me.wozdgv.GridColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.wozdgv.Location = New System.Drawing.Point(280, 122)
        Me.wozdgv.Margin = New System.Windows.Forms.Padding(2)
        Me.wozdgv.Name = "wozdgv"
        Me.wozdgv.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.wozdgv.RowHeadersVisible = False
        Me.wozdgv.RowTemplate.Height = 28
        Me.wozdgv.Size = New System.Drawing.Size(374, 450)
        Me.wozdgv.TabIndex = 3
        '
        'Waarde_grond
        '
        Me.Waarde_grond.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Waarde_grond.DataPropertyName = "Waarde_grond"
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.Waarde_grond.DefaultCellStyle = DataGridViewCellStyle16
        Me.Waarde_grond.HeaderText = "Waarde_grond"
        Me.Waarde_grond.Name = "Waarde_grond"
        Me.Waarde_grond.Visible = False
        '
        'W_middel
        '
        Me.W_middel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.W_middel.DataPropertyName = "Middel"
        Me.W_middel.HeaderText = "Middel"
        Me.W_middel.Name = "W_middel"
        Me.W_middel.ReadOnly = True
        Me.W_middel.Visible = False
        '
        'woz
        '
        Me.woz.DataPropertyName = "woz"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.woz.DefaultCellStyle = DataGridViewCellStyle17
        Me.woz.HeaderText = "woz"
        Me.woz.Name = "woz"
        '
        'jaar
        '
        Me.jaar.DataPropertyName = "jaar"
        Me.jaar.HeaderText = "jaar"
        Me.jaar.Name = "jaar"
        Me.jaar.ReadOnly = True
        Me.jaar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.jaar.Width = 75
        '
        'eigengebruik
        '
        Me.eigengebruik.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.eigengebruik.DataPropertyName = "eigengebruik"
        Me.eigengebruik.HeaderText = "eigengebruik"
        Me.eigengebruik.Items.AddRange(New Object() {"J", "N"})
        Me.eigengebruik.Name = "eigengebruik"
        Me.eigengebruik.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.eigengebruik.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.eigengebruik.Width = 105
        '
        'woz_id
        '
        Me.woz_id.DataPropertyName = "id"
        Me.woz_id.HeaderText = "id"
        Me.woz_id.Name = "woz_id"
        Me.woz_id.Visible = False
        Me.woz_id.Width = 38
        '
        'middel_jaar
        '
        Me.middel_jaar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.middel_jaar.HeaderText = "M_J"
        Me.middel_jaar.Name = "middel_jaar"
        Me.middel_jaar.ReadOnly = True
        Me.middel_jaar.Visible = False
        '
        'WozBindingSource
        '
        Me.WozBindingSource.DataMember = "Woz"
        Me.WozBindingSource.DataSource = Me.LasDataSet
        '
        'T_naam
        '
        Me.T_naam.BackColor = System.Drawing.Color.White
        Me.T_naam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_naam.ForeColor = System.Drawing.Color.Navy
        Me.T_naam.Location = New System.Drawing.Point(48, 18)
        Me.T_naam.Margin = New System.Windows.Forms.Padding(2)
        Me.T_naam.Name = "T_naam"
        Me.T_naam.Size = New System.Drawing.Size(242, 20)
        Me.T_naam.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.T_naam, "wijzig naam")
        '
        'T_adres
        '
        Me.T_adres.BackColor = System.Drawing.Color.White
        Me.T_adres.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_adres.ForeColor = System.Drawing.Color.Navy
        Me.T_adres.Location = New System.Drawing.Point(48, 44)
        Me.T_adres.Margin = New System.Windows.Forms.Padding(2)
        Me.T_adres.Name = "T_adres"
        Me.T_adres.Size = New System.Drawing.Size(242, 20)
        Me.T_adres.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.T_adres, "wijzig adres")
        '
        'T_pc
        '
        Me.T_pc.BackColor = System.Drawing.Color.White
        Me.T_pc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_pc.ForeColor = System.Drawing.Color.Navy
        Me.T_pc.Location = New System.Drawing.Point(339, 18)
        Me.T_pc.Margin = New System.Windows.Forms.Padding(2)
        Me.T_pc.Name = "T_pc"
        Me.T_pc.Size = New System.Drawing.Size(64, 20)
        Me.T_pc.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.T_pc, "wijzig postcode")
        '
        'T_wpl
        '
        Me.T_wpl.BackColor = System.Drawing.Color.White
        Me.T_wpl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_wpl.ForeColor = System.Drawing.Color.Navy
        Me.T_wpl.Location = New System.Drawing.Point(339, 44)
        Me.T_wpl.Margin = New System.Windows.Forms.Padding(2)
        Me.T_wpl.Name = "T_wpl"
        Me.T_wpl.Size = New System.Drawing.Size(254, 20)
        Me.T_wpl.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.T_wpl, "wijzig woonplaats")
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox2.ForeColor = System.Drawing.Color.Navy
        Me.TextBox2.Location = New System.Drawing.Point(10, 22)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(30, 13)
        Me.TextBox2.TabIndex = 10
        Me.TextBox2.Text = "Naam"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox3.ForeColor = System.Drawing.Color.Navy
        Me.TextBox3.Location = New System.Drawing.Point(10, 46)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(30, 13)
        Me.TextBox3.TabIndex = 11
        Me.TextBox3.Text = "Adres"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox4.ForeColor = System.Drawing.Color.Navy
        Me.TextBox4.Location = New System.Drawing.Point(299, 22)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(18, 13)
        Me.TextBox4.TabIndex = 12
        Me.TextBox4.Text = "Pc"
        '
        'nawdgv
        '
        Me.nawdgv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nawdgv.AutoGenerateColumns = False
        Me.nawdgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn2, Me.afsdatum, Me.vj_jaar, Me.commercieel})
        Me.nawdgv.DataSource = Me.NAWBindingSource
        Me.nawdgv.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.nawdgv.Location = New System.Drawing.Point(1106, 10)
        Me.nawdgv.Margin = New System.Windows.Forms.Padding(2)
        Me.nawdgv.Name = "nawdgv"
        Me.nawdgv.RowTemplate.Height = 28
        Me.nawdgv.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.nawdgv.Size = New System.Drawing.Size(58, 54)
        Me.nawdgv.TabIndex = 13
        Me.nawdgv.TabStop = False
        Me.nawdgv.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Nummer"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Nummer"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "vlgnr"
        Me.DataGridViewTextBoxColumn4.HeaderText = "vlgnr"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Naam"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Naam"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Adres"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Adres"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Postcode"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Postcode"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Woonplaats"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Woonplaats"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "jaar"
        Me.DataGridViewTextBoxColumn2.HeaderText = "jaar"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'afsdatum
        '
        Me.afsdatum.DataPropertyName = "afsdatum"
        Me.afsdatum.HeaderText = "afsdatum"
        Me.afsdatum.Name = "afsdatum"
        '
        'vj_jaar
        '
        Me.vj_jaar.DataPropertyName = "vj_jaar"
        Me.vj_jaar.HeaderText = "vj_jaar"
        Me.vj_jaar.Name = "vj_jaar"
        '
        'commercieel
        '
        Me.commercieel.DataPropertyName = "commercieel"
        Me.commercieel.HeaderText = "commercieel"
        Me.commercieel.Name = "commercieel"
        '
        'NAWBindingSource
        '
        Me.NAWBindingSource.DataMember = "NAW"
        Me.NAWBindingSource.DataSource = Me.LasDataSet
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.Color.White
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox14.ForeColor = System.Drawing.Color.Navy
        Me.TextBox14.Location = New System.Drawing.Point(603, 47)
        Me.TextBox14.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(124, 13)
        Me.TextBox14.TabIndex = 48
        Me.TextBox14.Text = "grondslag"
        Me.ToolTip1.SetToolTip(Me.TextBox14, "aw = aanschafwaarde" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "rw = restwaarde" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "h" & _
                "ir = herinvesteringsreserve")
        '
        'T_volgnr
        '
        Me.T_volgnr.BackColor = System.Drawing.Color.White
        Me.T_volgnr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_volgnr.ForeColor = System.Drawing.Color.Navy
        Me.T_volgnr.Location = New System.Drawing.Point(557, 18)
        Me.T_volgnr.Margin = New System.Windows.Forms.Padding(2)
        Me.T_volgnr.Name = "T_volgnr"
        Me.T_volgnr.Size = New System.Drawing.Size(36, 20)
        Me.T_volgnr.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.T_volgnr, "wijzig volgnummer")
        '
        'T_clientnr
        '
        Me.T_clientnr.BackColor = System.Drawing.Color.White
        Me.T_clientnr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_clientnr.ForeColor = System.Drawing.Color.Navy
        Me.T_clientnr.Location = New System.Drawing.Point(453, 18)
        Me.T_clientnr.Margin = New System.Windows.Forms.Padding(2)
        Me.T_clientnr.Name = "T_clientnr"
        Me.T_clientnr.Size = New System.Drawing.Size(58, 20)
        Me.T_clientnr.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.T_clientnr, "wijzig cliëntnummer")
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.White
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox7.ForeColor = System.Drawing.Color.Navy
        Me.TextBox7.Location = New System.Drawing.Point(517, 22)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(34, 13)
        Me.TextBox7.TabIndex = 17
        Me.TextBox7.Text = "Volgnr"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.White
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox6.ForeColor = System.Drawing.Color.Navy
        Me.TextBox6.Location = New System.Drawing.Point(409, 22)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(38, 13)
        Me.TextBox6.TabIndex = 16
        Me.TextBox6.Text = "Cliëntnr"
        '
        'T_jaar
        '
        Me.T_jaar.BackColor = System.Drawing.Color.White
        Me.T_jaar.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_jaar.Cursor = System.Windows.Forms.Cursors.Default
        Me.T_jaar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_jaar.ForeColor = System.Drawing.Color.Navy
        Me.T_jaar.Location = New System.Drawing.Point(655, 22)
        Me.T_jaar.Margin = New System.Windows.Forms.Padding(2)
        Me.T_jaar.Name = "T_jaar"
        Me.T_jaar.ReadOnly = True
        Me.T_jaar.Size = New System.Drawing.Size(30, 13)
        Me.T_jaar.TabIndex = 15
        Me.T_jaar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.T_jaar, "Wijzig het boekjaar via" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   BOEKJAAR, open nieuw boekjaar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   BOE" & _
                "KJAAR, vorig boekjaar")
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox1.ForeColor = System.Drawing.Color.Navy
        Me.TextBox1.Location = New System.Drawing.Point(603, 22)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(44, 13)
        Me.TextBox1.TabIndex = 14
        Me.TextBox1.Text = "Boekjaar"
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.BindingSource = Me.ActivaBindingSource
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem2
        Me.BindingNavigator1.CountItemFormat = "van {0}"
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem2, Me.BindingNavigatorSeparator6, Me.BindingNavigatorPositionItem2, Me.BindingNavigatorCountItem2, Me.BindingNavigatorSeparator7, Me.BindingNavigatorMoveLastItem2, Me.BindingNavigatorSeparator8, Me.TB_activum_toev, Me.TB_wijzig_activum, Me.N_verw_activa, Me.ToolStripSeparator4, Me.TB_zoek, Me.TBaantekening, Me.TB_desinvesteren, Me.me_factuur, Me.me_WijzigGroep, Me.TB_koppeling, Me.TB_ovz_kop, Me.TBsplits, Me.TB_woz, Me.TBnietopslaan, Me.ToolStripSeparator10, Me.T_afsdatum, Me.bt_ber_afs, Me.ToolStripSeparator8, Me.Tsb_overzichten, Me.ToolStripSeparator1, Me.TSB_boekjaar, Me.ToolStripSeparator9, Me.Tsb_extra, Me.ToolStripSeparator2, Me.TB_fiscaal, Me.ToolStripSeparator5, Me.TB_com, Me.ToolStripSeparator6, Me.TB_fisc_com, Me.ToolStripSeparator7, Me.TB_help})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem2
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem2
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem2
        Me.BindingNavigator1.Size = New System.Drawing.Size(1202, 25)
        Me.BindingNavigator1.TabIndex = 19
        Me.BindingNavigator1.Text = "BindingNavigator"
        '
        'BindingNavigatorCountItem2
        '
        Me.BindingNavigatorCountItem2.Name = "BindingNavigatorCountItem2"
        Me.BindingNavigatorCountItem2.Size = New System.Drawing.Size(43, 22)
        Me.BindingNavigatorCountItem2.Text = "van {0}"
        Me.BindingNavigatorCountItem2.ToolTipText = "Totaal aantal regels"
        '
        'BindingNavigatorMoveFirstItem2
        '
        Me.BindingNavigatorMoveFirstItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem2.Image = CType(ComponentResourceManager.GetObject("BindingNavigatorMoveFirstItem2.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem2.Name = "BindingNavigatorMoveFirstItem2"
        Me.BindingNavigatorMoveFirstItem2.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem2.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem2.Text = "Eerste regel"
        '
        'BindingNavigatorSeparator6
        '
        Me.BindingNavigatorSeparator6.Name = "BindingNavigatorSeparator6"
        Me.BindingNavigatorSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem2
        '
        Me.BindingNavigatorPositionItem2.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem2.AutoSize = False
        Me.BindingNavigatorPositionItem2.BackColor = System.Drawing.Color.White
        Me.BindingNavigatorPositionItem2.ForeColor = System.Drawing.Color.Navy
        Me.BindingNavigatorPositionItem2.Name = "BindingNavigatorPositionItem2"
        Me.BindingNavigatorPositionItem2.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem2.Text = "0"
        Me.BindingNavigatorPositionItem2.ToolTipText = "Huidige regel"
        '
        'BindingNavigatorSeparator7
        '
        Me.BindingNavigatorSeparator7.Name = "BindingNavigatorSeparator7"
        Me.BindingNavigatorSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveLastItem2
        '
        Me.BindingNavigatorMoveLastItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem2.Image = CType(ComponentResourceManager.GetObject("BindingNavigatorMoveLastItem2.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem2.Name = "BindingNavigatorMoveLastItem2"
        Me.BindingNavigatorMoveLastItem2.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem2.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem2.Text = "Laatste regel"
        '
        'BindingNavigatorSeparator8
        '
        Me.BindingNavigatorSeparator8.Name = "BindingNavigatorSeparator8"
        Me.BindingNavigatorSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'TB_activum_toev
        '
        Me.TB_activum_toev.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_activum_toev.Image = My.Resources.Resources.Add16
        Me.TB_activum_toev.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TB_activum_toev.ImageTransparentColor = System.Drawing.Color.White
        Me.TB_activum_toev.Name = "TB_activum_toev"
        Me.TB_activum_toev.RightToLeftAutoMirrorImage = True
        Me.TB_activum_toev.Size = New System.Drawing.Size(23, 22)
        Me.TB_activum_toev.Text = "Activum toevoegen"
        Me.TB_activum_toev.ToolTipText = "Activum toevoegen (insert)"
        '
        'TB_wijzig_activum
        '
        Me.TB_wijzig_activum.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_wijzig_activum.Image = CType(ComponentResourceManager.GetObject("TB_wijzig_activum.Image"), System.Drawing.Image)
        Me.TB_wijzig_activum.ImageTransparentColor = System.Drawing.Color.White
        Me.TB_wijzig_activum.Name = "TB_wijzig_activum"
        Me.TB_wijzig_activum.Size = New System.Drawing.Size(23, 22)
        Me.TB_wijzig_activum.Text = "Wijzig activum"
        Me.TB_wijzig_activum.ToolTipText = "Wijzig activum (enter)"
        '
        'N_verw_activa
        '
        Me.N_verw_activa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.N_verw_activa.Image = My.Resources.Resources.verwijder16
        Me.N_verw_activa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.N_verw_activa.ImageTransparentColor = System.Drawing.Color.White
        Me.N_verw_activa.Name = "N_verw_activa"
        Me.N_verw_activa.Size = New System.Drawing.Size(23, 22)
        Me.N_verw_activa.Text = "ToolStripButton1"
        Me.N_verw_activa.ToolTipText = "Verwijder activum (delete)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'TB_zoek
        '
        Me.TB_zoek.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_zoek.Image = My.Resources.Resources.BINOCULR16
        Me.TB_zoek.ImageTransparentColor = System.Drawing.Color.White
        Me.TB_zoek.Name = "TB_zoek"
        Me.TB_zoek.Size = New System.Drawing.Size(23, 22)
        Me.TB_zoek.Text = "Zoeken "
        Me.TB_zoek.ToolTipText = "Zoeken (ctrl-F)"
        '
        'TBaantekening
        '
        Me.TBaantekening.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBaantekening.Image = My.Resources.Resources.A
        Me.TBaantekening.ImageTransparentColor = System.Drawing.Color.White
        Me.TBaantekening.Name = "TBaantekening"
        Me.TBaantekening.Size = New System.Drawing.Size(23, 22)
        Me.TBaantekening.Text = "Aantekening"
        Me.TBaantekening.ToolTipText = "Aantekening "
        '
        'TB_desinvesteren
        '
        Me.TB_desinvesteren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_desinvesteren.Image = My.Resources.Resources.D
        Me.TB_desinvesteren.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_desinvesteren.Name = "TB_desinvesteren"
        Me.TB_desinvesteren.Size = New System.Drawing.Size(23, 22)
        Me.TB_desinvesteren.Text = "Desinvesteren"
        Me.TB_desinvesteren.ToolTipText = "Desinvesteren (ctrl-D)"
        '
        'me_factuur
        '
        Me.me_factuur.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.me_factuur.Image = My.Resources.Resources.E
        Me.me_factuur.ImageTransparentColor = System.Drawing.Color.White
        Me.me_factuur.Name = "me_factuur"
        Me.me_factuur.Size = New System.Drawing.Size(23, 22)
        Me.me_factuur.Text = "E-document"
        Me.me_factuur.ToolTipText = "E-document"
        '
        'me_WijzigGroep
        '
        Me.me_WijzigGroep.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.me_WijzigGroep.Image = My.Resources.Resources.G
        Me.me_WijzigGroep.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.me_WijzigGroep.Name = "me_WijzigGroep"
        Me.me_WijzigGroep.Size = New System.Drawing.Size(23, 22)
        Me.me_WijzigGroep.Text = "ToolStripButton1"
        Me.me_WijzigGroep.ToolTipText = "Wijzig groepsnaam"
        '
        'TB_koppeling
        '
        Me.TB_koppeling.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_koppeling.Enabled = False
        Me.TB_koppeling.Image = My.Resources.Resources.K
        Me.TB_koppeling.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_koppeling.Name = "TB_koppeling"
        Me.TB_koppeling.Size = New System.Drawing.Size(23, 22)
        Me.TB_koppeling.Text = "TB_koppelingen"
        Me.TB_koppeling.ToolTipText = "Koppel aan gebouw (ctrl-K)"
        '
        'TB_ovz_kop
        '
        Me.TB_ovz_kop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_ovz_kop.Enabled = False
        Me.TB_ovz_kop.Image = My.Resources.Resources.O
        Me.TB_ovz_kop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_ovz_kop.Name = "TB_ovz_kop"
        Me.TB_ovz_kop.Size = New System.Drawing.Size(23, 22)
        Me.TB_ovz_kop.Text = "TB_hoortbijgebouw"
        Me.TB_ovz_kop.ToolTipText = "Overzicht koppelingen (ctrl-O)"
        '
        'TBsplits
        '
        Me.TBsplits.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBsplits.Image = My.Resources.Resources.S
        Me.TBsplits.ImageTransparentColor = System.Drawing.Color.White
        Me.TBsplits.Name = "TBsplits"
        Me.TBsplits.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TBsplits.Size = New System.Drawing.Size(23, 22)
        Me.TBsplits.Text = "Splits activum"
        Me.TBsplits.ToolTipText = "Splitsen activum (ctrl-S)"
        '
        'TB_woz
        '
        Me.TB_woz.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_woz.Enabled = False
        Me.TB_woz.Image = My.Resources.Resources.W
        Me.TB_woz.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_woz.Name = "TB_woz"
        Me.TB_woz.Size = New System.Drawing.Size(23, 22)
        Me.TB_woz.Text = "WOZ gegevens"
        Me.TB_woz.ToolTipText = "WOZ invoeren (ctrl-W)"
        '
        'TBnietopslaan
        '
        Me.TBnietopslaan.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBnietopslaan.Image = My.Resources.Resources.save
        Me.TBnietopslaan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBnietopslaan.Name = "TBnietopslaan"
        Me.TBnietopslaan.Size = New System.Drawing.Size(23, 22)
        Me.TBnietopslaan.Text = "Afsluiten zonder opslaan"
        Me.TBnietopslaan.ToolTipText = "Afsluiten ZONDER opslaan"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'T_afsdatum
        '
        Me.T_afsdatum.AutoToolTip = True
        Me.T_afsdatum.BackColor = System.Drawing.Color.White
        Me.T_afsdatum.ForeColor = System.Drawing.Color.Navy
        Me.T_afsdatum.Name = "T_afsdatum"
        Me.T_afsdatum.Size = New System.Drawing.Size(66, 25)
        Me.T_afsdatum.ToolTipText = "Afschrijven tot en met de ingevoerde datum of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F1 = tot eind januari" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F2 = tot eind februari" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F3 = tot eind ma" & _
            "art" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F.." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F12 = tot eind december" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'bt_ber_afs
        '
        Me.bt_ber_afs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_ber_afs.DoubleClickEnabled = True
        Me.bt_ber_afs.Image = My.Resources.Resources.DataContainer_MoveNextHS
        Me.bt_ber_afs.ImageTransparentColor = System.Drawing.Color.Black
        Me.bt_ber_afs.Name = "bt_ber_afs"
        Me.bt_ber_afs.Size = New System.Drawing.Size(23, 22)
        Me.bt_ber_afs.Text = "Bereken afschrijvingen"
        Me.bt_ber_afs.ToolTipText = "Bereken afschrijvingen"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'Tsb_overzichten
        '
        Me.Tsb_overzichten.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Tsb_overzichten.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MEperiodiekeafs, Me.ToolStripSeparator11, Me.ME_investeringen, Me.me_Desinvesteringen, Me.ME_sam_invest, Me.ToolStripSeparator15, Me.ME_woz, Me.MEovzaantekeningen, Me.ToolStripSeparator14, Me.MEnietgekoppeld, Me.MEOntbrWOZG})
        Me.Tsb_overzichten.Image = CType(ComponentResourceManager.GetObject("Tsb_overzichten.Image"), System.Drawing.Image)
        Me.Tsb_overzichten.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsb_overzichten.Name = "Tsb_overzichten"
        Me.Tsb_overzichten.Size = New System.Drawing.Size(83, 22)
        Me.Tsb_overzichten.Text = "Overzichten"
        '
        'MEperiodiekeafs
        '
        Me.MEperiodiekeafs.ForeColor = System.Drawing.Color.Navy
        Me.MEperiodiekeafs.Name = "MEperiodiekeafs"
        Me.MEperiodiekeafs.Size = New System.Drawing.Size(284, 22)
        Me.MEperiodiekeafs.Text = "Journaalpost - Periodieke afschrijvingen"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(281, 6)
        '
        'ME_investeringen
        '
        Me.ME_investeringen.ForeColor = System.Drawing.Color.Navy
        Me.ME_investeringen.Image = My.Resources.Resources.crystal
        Me.ME_investeringen.Name = "ME_investeringen"
        Me.ME_investeringen.Size = New System.Drawing.Size(284, 22)
        Me.ME_investeringen.Text = "Overzicht investeringen"
        '
        'me_Desinvesteringen
        '
        Me.me_Desinvesteringen.ForeColor = System.Drawing.Color.Navy
        Me.me_Desinvesteringen.Image = My.Resources.Resources.crystal
        Me.me_Desinvesteringen.Name = "me_Desinvesteringen"
        Me.me_Desinvesteringen.Size = New System.Drawing.Size(284, 22)
        Me.me_Desinvesteringen.Text = "Overzicht desinvesteringen"
        '
        'ME_sam_invest
        '
        Me.ME_sam_invest.ForeColor = System.Drawing.Color.Navy
        Me.ME_sam_invest.Image = My.Resources.Resources.crystal
        Me.ME_sam_invest.Name = "ME_sam_invest"
        Me.ME_sam_invest.Size = New System.Drawing.Size(284, 22)
        Me.ME_sam_invest.Text = "Samenvatting investeringen"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(281, 6)
        '
        'ME_woz
        '
        Me.ME_woz.ForeColor = System.Drawing.Color.Navy
        Me.ME_woz.Image = My.Resources.Resources.crystal
        Me.ME_woz.Name = "ME_woz"
        Me.ME_woz.ShortcutKeyDisplayString = ""
        Me.ME_woz.Size = New System.Drawing.Size(284, 22)
        Me.ME_woz.Text = "Overzicht WOZ-gegevens"
        '
        'MEovzaantekeningen
        '
        Me.MEovzaantekeningen.ForeColor = System.Drawing.Color.Navy
        Me.MEovzaantekeningen.Image = My.Resources.Resources.crystal
        Me.MEovzaantekeningen.Name = "MEovzaantekeningen"
        Me.MEovzaantekeningen.Size = New System.Drawing.Size(284, 22)
        Me.MEovzaantekeningen.Text = "Overzicht aantekeningen"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(281, 6)
        '
        'MEnietgekoppeld
        '
        Me.MEnietgekoppeld.ForeColor = System.Drawing.Color.Navy
        Me.MEnietgekoppeld.Image = My.Resources.Resources.ActualSizeHS
        Me.MEnietgekoppeld.Name = "MEnietgekoppeld"
        Me.MEnietgekoppeld.Size = New System.Drawing.Size(284, 22)
        Me.MEnietgekoppeld.Text = "Overzicht NIET gekoppeld"
        '
        'MEOntbrWOZG
        '
        Me.MEOntbrWOZG.ForeColor = System.Drawing.Color.Navy
        Me.MEOntbrWOZG.Image = My.Resources.Resources.ActualSizeHS
        Me.MEOntbrWOZG.Name = "MEOntbrWOZG"
        Me.MEOntbrWOZG.Size = New System.Drawing.Size(284, 22)
        Me.MEOntbrWOZG.Text = "Ontbrekende WOZ gegevens"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TSB_boekjaar
        '
        Me.TSB_boekjaar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSB_boekjaar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ME_OpenNieuwBoekjaar, Me.ME_StandaardBoekjaar, Me.ME_VorigBoekjaar})
        Me.TSB_boekjaar.Image = CType(ComponentResourceManager.GetObject("TSB_boekjaar.Image"), System.Drawing.Image)
        Me.TSB_boekjaar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_boekjaar.Name = "TSB_boekjaar"
        Me.TSB_boekjaar.Size = New System.Drawing.Size(65, 22)
        Me.TSB_boekjaar.Text = "Boekjaar"
        '
        'ME_OpenNieuwBoekjaar
        '
        Me.ME_OpenNieuwBoekjaar.ForeColor = System.Drawing.Color.Navy
        Me.ME_OpenNieuwBoekjaar.Image = My.Resources.Resources.jaar
        Me.ME_OpenNieuwBoekjaar.Name = "ME_OpenNieuwBoekjaar"
        Me.ME_OpenNieuwBoekjaar.Size = New System.Drawing.Size(201, 22)
        Me.ME_OpenNieuwBoekjaar.Text = "Open nieuw boekjaar"
        '
        'ME_StandaardBoekjaar
        '
        Me.ME_StandaardBoekjaar.ForeColor = System.Drawing.Color.Navy
        Me.ME_StandaardBoekjaar.Image = My.Resources.Resources.jaar
        Me.ME_StandaardBoekjaar.Name = "ME_StandaardBoekjaar"
        Me.ME_StandaardBoekjaar.Size = New System.Drawing.Size(201, 22)
        Me.ME_StandaardBoekjaar.Text = "Eerste (laagste) boekjaar"
        '
        'ME_VorigBoekjaar
        '
        Me.ME_VorigBoekjaar.ForeColor = System.Drawing.Color.Navy
        Me.ME_VorigBoekjaar.Image = My.Resources.Resources.jaar
        Me.ME_VorigBoekjaar.Name = "ME_VorigBoekjaar"
        Me.ME_VorigBoekjaar.Size = New System.Drawing.Size(201, 22)
        Me.ME_VorigBoekjaar.Text = "Vorig boekjaar"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'Tsb_extra
        '
        Me.Tsb_extra.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Tsb_extra.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ME_Kolommen, Me.MEjournaal, Me.MEkostenplaatsen, Me.MElokaties, Me.ToolStripSeparator13, Me.ME_hisafs, Me.ME_log, Me.ME_Verw_Desinvesteringen, Me.ToolStripSeparator12, Me.ME_CummulatieveAfschrijvingen, Me.ME_cumafs2006})
        Me.Tsb_extra.ForeColor = System.Drawing.Color.Navy
        Me.Tsb_extra.Image = CType(ComponentResourceManager.GetObject("Tsb_extra.Image"), System.Drawing.Image)
        Me.Tsb_extra.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsb_extra.Name = "Tsb_extra"
        Me.Tsb_extra.Size = New System.Drawing.Size(45, 22)
        Me.Tsb_extra.Text = "Extra"
        '
        'ME_Kolommen
        '
        Me.ME_Kolommen.ForeColor = System.Drawing.Color.Navy
        Me.ME_Kolommen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ME_Kolommen.Name = "ME_Kolommen"
        Me.ME_Kolommen.Size = New System.Drawing.Size(293, 22)
        Me.ME_Kolommen.Text = "Instellingen"
        '
        'MEjournaal
        '
        Me.MEjournaal.ForeColor = System.Drawing.Color.Navy
        Me.MEjournaal.Image = My.Resources.Resources.journal
        Me.MEjournaal.Name = "MEjournaal"
        Me.MEjournaal.Size = New System.Drawing.Size(293, 22)
        Me.MEjournaal.Text = "Grootboek"
        '
        'MEkostenplaatsen
        '
        Me.MEkostenplaatsen.ForeColor = System.Drawing.Color.Navy
        Me.MEkostenplaatsen.Name = "MEkostenplaatsen"
        Me.MEkostenplaatsen.Size = New System.Drawing.Size(293, 22)
        Me.MEkostenplaatsen.Text = "Kostenplaatsen"
        '
        'MElokaties
        '
        Me.MElokaties.ForeColor = System.Drawing.Color.Navy
        Me.MElokaties.Name = "MElokaties"
        Me.MElokaties.Size = New System.Drawing.Size(293, 22)
        Me.MElokaties.Text = "Lokaties"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(290, 6)
        '
        'ME_hisafs
        '
        Me.ME_hisafs.ForeColor = System.Drawing.Color.Navy
        Me.ME_hisafs.Name = "ME_hisafs"
        Me.ME_hisafs.Size = New System.Drawing.Size(293, 22)
        Me.ME_hisafs.Text = "Historische afschrijvingen wijzigen"
        '
        'ME_log
        '
        Me.ME_log.ForeColor = System.Drawing.Color.Navy
        Me.ME_log.Name = "ME_log"
        Me.ME_log.Size = New System.Drawing.Size(293, 22)
        Me.ME_log.Text = "Toon logboek"
        '
        'ME_Verw_Desinvesteringen
        '
        Me.ME_Verw_Desinvesteringen.ForeColor = System.Drawing.Color.Navy
        Me.ME_Verw_Desinvesteringen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ME_Verw_Desinvesteringen.Name = "ME_Verw_Desinvesteringen"
        Me.ME_Verw_Desinvesteringen.Size = New System.Drawing.Size(293, 22)
        Me.ME_Verw_Desinvesteringen.Text = "Verwijderen ""oude"" desinvesteringen"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(290, 6)
        '
        'ME_CummulatieveAfschrijvingen
        '
        Me.ME_CummulatieveAfschrijvingen.ForeColor = System.Drawing.Color.Navy
        Me.ME_CummulatieveAfschrijvingen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ME_CummulatieveAfschrijvingen.Name = "ME_CummulatieveAfschrijvingen"
        Me.ME_CummulatieveAfschrijvingen.Size = New System.Drawing.Size(293, 22)
        Me.ME_CummulatieveAfschrijvingen.Text = "Cumulatieve afschrijvingen herberekenen"
        '
        'ME_cumafs2006
        '
        Me.ME_cumafs2006.ForeColor = System.Drawing.Color.Navy
        Me.ME_cumafs2006.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ME_cumafs2006.Name = "ME_cumafs2006"
        Me.ME_cumafs2006.ShortcutKeyDisplayString = ""
        Me.ME_cumafs2006.Size = New System.Drawing.Size(293, 22)
        Me.ME_cumafs2006.Text = "Wijzigen cum afs 2006"
        Me.ME_cumafs2006.ToolTipText = "Wijzig de t/m 2006 berekende cumulatieve afschrijvingen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TB_fiscaal
        '
        Me.TB_fiscaal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TB_fiscaal.Image = CType(ComponentResourceManager.GetObject("TB_fiscaal.Image"), System.Drawing.Image)
        Me.TB_fiscaal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_fiscaal.Name = "TB_fiscaal"
        Me.TB_fiscaal.Size = New System.Drawing.Size(46, 22)
        Me.TB_fiscaal.Text = "Fiscaal"
        Me.TB_fiscaal.ToolTipText = "Fiscale gegevens"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'TB_com
        '
        Me.TB_com.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TB_com.Image = CType(ComponentResourceManager.GetObject("TB_com.Image"), System.Drawing.Image)
        Me.TB_com.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_com.Name = "TB_com"
        Me.TB_com.Size = New System.Drawing.Size(82, 22)
        Me.TB_com.Text = "Commercieel"
        Me.TB_com.ToolTipText = "Commerciële gegevens"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'TB_fisc_com
        '
        Me.TB_fisc_com.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TB_fisc_com.Image = CType(ComponentResourceManager.GetObject("TB_fisc_com.Image"), System.Drawing.Image)
        Me.TB_fisc_com.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_fisc_com.Name = "TB_fisc_com"
        Me.TB_fisc_com.Size = New System.Drawing.Size(76, 22)
        Me.TB_fisc_com.Text = "Fisc en Com"
        Me.TB_fisc_com.ToolTipText = "Fiscale en commerciële gegevens"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'TB_help
        '
        Me.TB_help.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TB_help.Image = My.Resources.Resources.Help
        Me.TB_help.IsLink = True
        Me.TB_help.LinkColor = System.Drawing.Color.Navy
        Me.TB_help.Name = "TB_help"
        Me.TB_help.Size = New System.Drawing.Size(56, 22)
        Me.TB_help.Text = "Help ?"
        Me.TB_help.ToolTipText = "Help raadplegen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(222, 6)
        '
        'ToolTip1
        '
        Me.ToolTip1.ForeColor = System.Drawing.Color.Navy
        Me.ToolTip1.IsBalloon = True
        '
        'Middelah
        '
        Me.Middelah.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Middelah.ForeColor = System.Drawing.Color.Navy
        Me.Middelah.Location = New System.Drawing.Point(363, 70)
        Me.Middelah.Name = "Middelah"
        Me.Middelah.Size = New System.Drawing.Size(230, 20)
        Me.Middelah.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.Middelah, "Filter middel")
        '
        'groepah
        '
        Me.groepah.BackColor = System.Drawing.Color.WhiteSmoke
        Me.groepah.ForeColor = System.Drawing.Color.Navy
        Me.groepah.Location = New System.Drawing.Point(69, 68)
        Me.groepah.Name = "groepah"
        Me.groepah.Size = New System.Drawing.Size(221, 20)
        Me.groepah.TabIndex = 54
        Me.ToolTip1.SetToolTip(Me.groepah, "Filter groep")
        '
        'invesah
        '
        Me.invesah.BackColor = System.Drawing.Color.WhiteSmoke
        Me.invesah.ForeColor = System.Drawing.Color.Navy
        Me.invesah.Location = New System.Drawing.Point(742, 70)
        Me.invesah.Name = "invesah"
        Me.invesah.Size = New System.Drawing.Size(161, 20)
        Me.invesah.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.invesah, "Filter jaar investering")
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.invesah)
        Me.GroupBox1.Controls.Add(Me.Linvestering)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.Lmiddel)
        Me.GroupBox1.Controls.Add(Me.Lgroep)
        Me.GroupBox1.Controls.Add(Me.T_clientnr)
        Me.GroupBox1.Controls.Add(Me.nawdgv)
        Me.GroupBox1.Controls.Add(Me.Middelah)
        Me.GroupBox1.Controls.Add(Me.groepah)
        Me.GroupBox1.Controls.Add(Me.T_pc)
        Me.GroupBox1.Controls.Add(Me.T_volgnr)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.T_naam)
        Me.GroupBox1.Controls.Add(Me.T_jaar)
        Me.GroupBox1.Controls.Add(Me.T_adres)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.T_wpl)
        Me.GroupBox1.Controls.Add(Me.TextBox14)
        Me.GroupBox1.Controls.Add(Me.adgv)
        Me.GroupBox1.Controls.Add(Me.wozdgv)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 38)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(1182, 564)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        '
        'Linvestering
        '
        Me.Linvestering.Image = My.Resources.Resources.filter
        Me.Linvestering.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Linvestering.Location = New System.Drawing.Point(601, 71)
        Me.Linvestering.Name = "Linvestering"
        Me.Linvestering.Size = New System.Drawing.Size(135, 13)
        Me.Linvestering.TabIndex = 59
        Me.Linvestering.Text = "Jaar Investeringsdatum"
        Me.Linvestering.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox5.ForeColor = System.Drawing.Color.Navy
        Me.TextBox5.Location = New System.Drawing.Point(299, 46)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(34, 13)
        Me.TextBox5.TabIndex = 51
        Me.TextBox5.Text = "Plaats"
        '
        'Lmiddel
        '
        Me.Lmiddel.Image = My.Resources.Resources.filter
        Me.Lmiddel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lmiddel.Location = New System.Drawing.Point(297, 73)
        Me.Lmiddel.Name = "Lmiddel"
        Me.Lmiddel.Size = New System.Drawing.Size(58, 13)
        Me.Lmiddel.TabIndex = 57
        Me.Lmiddel.Text = "Middel"
        Me.Lmiddel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lgroep
        '
        Me.Lgroep.Image = My.Resources.Resources.filter
        Me.Lgroep.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lgroep.Location = New System.Drawing.Point(7, 71)
        Me.Lgroep.Name = "Lgroep"
        Me.Lgroep.Size = New System.Drawing.Size(56, 13)
        Me.Lgroep.TabIndex = 58
        Me.Lgroep.Text = "Groep"
        Me.Lgroep.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "K"
        Me.DataGridViewImageColumn1.Image = CType(ComponentResourceManager.GetObject("DataGridViewImageColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Width = 20
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Red
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(552, 604)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 23)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "Te koppelen"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.GreenYellow
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(444, 604)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 23)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "Gekoppeld"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Green
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(336, 604)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 23)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "Activum met WOZ"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.Khaki
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(228, 604)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 23)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "Willekeurige afschr."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.Silver
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(120, 604)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 23)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "Invest of desinvest."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(12, 604)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 23)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "Actieve rij"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NAWTableAdapter
        '
        Me.NAWTableAdapter.ClearBeforeFill = True
        '
        'ActivaTableAdapter
        '
        Me.ActivaTableAdapter.ClearBeforeFill = True
        '
        'WozTableAdapter
        '
        Me.WozTableAdapter.ClearBeforeFill = True
        '
        'NAWBindingSource1
        '
        Me.NAWBindingSource1.DataMember = "NAW"
        Me.NAWBindingSource1.DataSource = Me.LasDataSet
        '
        'ActivagroepBindingSource
        '
        Me.ActivagroepBindingSource.DataMember = "activa_groep"
        Me.ActivagroepBindingSource.DataSource = Me.LasDataSet
        '
        'Activa_groepTableAdapter
        '
        Me.Activa_groepTableAdapter.ClearBeforeFill = True
        '
        'F_activa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1202, 630)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Icon = CType(ComponentResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "F_activa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "F_activa"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.adgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cm_activa.ResumeLayout(False)
        CType(Me.ActivaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LasDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wozdgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WozBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nawdgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NAWBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NAWBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActivagroepBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents wozwaarde As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ondergrond As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents belegging As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ingebruik_c As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Middelah As System.Windows.Forms.TextBox
    Friend WithEvents ME_hisafs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MEkostenplaatsen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MElokaties As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents groepah As System.Windows.Forms.TextBox
    Friend WithEvents invesah As System.Windows.Forms.TextBox
    Friend WithEvents Lmiddel As System.Windows.Forms.Label
    Friend WithEvents Lgroep As System.Windows.Forms.Label
    Friend WithEvents Linvestering As System.Windows.Forms.Label
    Friend WithEvents LasDataSet As mitaro.lasDataSet
    Friend WithEvents NAWBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NAWTableAdapter As mitaro.lasDataSetTableAdapters.NAWTableAdapter
    Friend WithEvents ActivaBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ActivaTableAdapter As mitaro.lasDataSetTableAdapters.activaTableAdapter
    Friend WithEvents adgv As System.Windows.Forms.DataGridView
    Friend WithEvents WozBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents WozTableAdapter As mitaro.lasDataSetTableAdapters.WozTableAdapter
    Friend WithEvents wozdgv As System.Windows.Forms.DataGridView
    Friend WithEvents T_naam As System.Windows.Forms.TextBox
    Friend WithEvents T_adres As System.Windows.Forms.TextBox
    Friend WithEvents T_pc As System.Windows.Forms.TextBox
    Friend WithEvents T_wpl As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents NAWBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents nawdgv As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ActivagroepBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Activa_groepTableAdapter As mitaro.lasDataSetTableAdapters.activa_groepTableAdapter
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem2 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveLastItem2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB_activum_toev As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB_wijzig_activum As System.Windows.Forms.ToolStripButton
    Friend WithEvents N_verw_activa As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB_woz As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB_koppeling As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB_ovz_kop As System.Windows.Forms.ToolStripButton
    Friend WithEvents T_afsdatum As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents bt_ber_afs As System.Windows.Forms.ToolStripButton
    Friend WithEvents T_jaar As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents middel_jaar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Waarde_grond As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents W_middel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents woz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents jaar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents eigengebruik As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents woz_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents afsdatum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vj_jaar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents commercieel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TB_desinvesteren As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents T_volgnr As System.Windows.Forms.TextBox
    Friend WithEvents T_clientnr As System.Windows.Forms.TextBox
    Friend WithEvents TB_zoek As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsb_extra As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ME_CummulatieveAfschrijvingen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ME_Kolommen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ME_Verw_Desinvesteringen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ME_cumafs2006 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB_fiscaal As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB_com As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB_fisc_com As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsb_overzichten As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ME_woz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ME_investeringen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents me_Desinvesteringen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSB_boekjaar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ME_OpenNieuwBoekjaar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ME_VorigBoekjaar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ME_StandaardBoekjaar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB_help As System.Windows.Forms.ToolStripLabel
    Friend WithEvents me_WijzigGroep As System.Windows.Forms.ToolStripButton
    Friend WithEvents ME_sam_invest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TBsplits As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TBaantekening As System.Windows.Forms.ToolStripButton
    Friend WithEvents cm_activa As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToevoegenActivumTsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WijzigenActivumTsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerwijderenActivumTsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoekenTsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesinvesterenActivumTsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KoppelActivumTsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents overzichtkoppelingenTsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitsRegelTSM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WOZWwaardeInvoerenTsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AantekeningTS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents me_factuur As System.Windows.Forms.ToolStripButton
    Friend WithEvents FactuurTSM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MEnietgekoppeld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MEOntbrWOZG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MEperiodiekeafs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MEjournaal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TBnietopslaan As System.Windows.Forms.ToolStripButton
    Friend WithEvents MEovzaantekeningen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ME_log As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gb_gw As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents groep As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents middel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gebouw As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents investering As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ingebruik As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Aanschaf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents afschper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents afs_p_c As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents herinvres As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents restwrd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rw_c As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dd_desinvest As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bedragdesinv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents filter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cum_afs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cum_afs_c As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents afs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents afs_c As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents afs_bak As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents afs_bak_c As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents afsperc_nw As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bw31122006 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents woz_cor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fc As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
