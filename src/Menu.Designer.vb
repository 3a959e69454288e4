<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Menu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Menu))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.L_licentie = New System.Windows.Forms.Label()
        Me.Ribbon1 = New System.Windows.Forms.Ribbon()
        Me.RBtabAMPlus = New System.Windows.Forms.RibbonTab()
        Me.RBpanActiva = New System.Windows.Forms.RibbonPanel()
        Me.RBopen = New System.Windows.Forms.RibbonButton()
        Me.RBnieuw = New System.Windows.Forms.RibbonButton()
        Me.RBrecent = New System.Windows.Forms.RibbonButton()
        Me.Ro1T = New System.Windows.Forms.RibbonButton()
        Me.Ro2T = New System.Windows.Forms.RibbonButton()
        Me.Ro3T = New System.Windows.Forms.RibbonButton()
        Me.Ro4T = New System.Windows.Forms.RibbonButton()
        Me.Ro5T = New System.Windows.Forms.RibbonButton()
        Me.Ro6T = New System.Windows.Forms.RibbonButton()
        Me.Ro7T = New System.Windows.Forms.RibbonButton()
        Me.Ro8T = New System.Windows.Forms.RibbonButton()
        Me.Ro9T = New System.Windows.Forms.RibbonButton()
        Me.Ro10T = New System.Windows.Forms.RibbonButton()
        Me.RBsep = New System.Windows.Forms.RibbonSeparator()
        Me.RoWis = New System.Windows.Forms.RibbonButton()
        Me.RBsep1 = New System.Windows.Forms.RibbonSeparator()
        Me.bestanden = New System.Windows.Forms.RibbonButton()
        Me.RBkopieer = New System.Windows.Forms.RibbonButton()
        Me.RBpanOver = New System.Windows.Forms.RibbonPanel()
        Me.RBinfo = New System.Windows.Forms.RibbonButton()
        Me.RBhelp = New System.Windows.Forms.RibbonButton()
        Me.RBpanLic = New System.Windows.Forms.RibbonPanel()
        Me.RBleeslic = New System.Windows.Forms.RibbonButton()
        Me.RBpanBeheer = New System.Windows.Forms.RibbonPanel()
        Me.RBverwijder = New System.Windows.Forms.RibbonButton()
        Me.RBcompact = New System.Windows.Forms.RibbonButton()
        Me.RBpanInstellingen = New System.Windows.Forms.RibbonPanel()
        Me.RBopslag = New System.Windows.Forms.RibbonButton()
        Me.RBgrondslag = New System.Windows.Forms.RibbonButton()
        Me.RBpanImport = New System.Windows.Forms.RibbonPanel()
        Me.RBtemplate = New System.Windows.Forms.RibbonButton()
        Me.RBimporteer = New System.Windows.Forms.RibbonButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.RibbonButton1 = New System.Windows.Forms.RibbonButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(226, 257)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(177, 25)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Wat wilt u doen ?"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(695, 206)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "versie"
        '
        'L_licentie
        '
        Me.L_licentie.AutoSize = True
        Me.L_licentie.BackColor = System.Drawing.Color.Transparent
        Me.L_licentie.Location = New System.Drawing.Point(132, 458)
        Me.L_licentie.Name = "L_licentie"
        Me.L_licentie.Size = New System.Drawing.Size(52, 13)
        Me.L_licentie.TabIndex = 23
        Me.L_licentie.Text = "L_licentie"
        '
        'Ribbon1
        '
        Me.Ribbon1.CaptionBarVisible = False
        Me.Ribbon1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Ribbon1.Location = New System.Drawing.Point(0, 0)
        Me.Ribbon1.Margin = New System.Windows.Forms.Padding(2)
        Me.Ribbon1.Minimized = False
        Me.Ribbon1.Name = "Ribbon1"
        '
        '
        '
        Me.Ribbon1.OrbDropDown.BorderRoundness = 8
        Me.Ribbon1.OrbDropDown.Location = New System.Drawing.Point(0, 0)
        Me.Ribbon1.OrbDropDown.Name = ""
        Me.Ribbon1.OrbDropDown.Size = New System.Drawing.Size(527, 447)
        Me.Ribbon1.OrbDropDown.TabIndex = 0
        Me.Ribbon1.OrbImage = Nothing
        Me.Ribbon1.OrbVisible = False
        '
        '
        '
        Me.Ribbon1.QuickAcessToolbar.AltKey = Nothing
        Me.Ribbon1.QuickAcessToolbar.Image = Nothing
        Me.Ribbon1.QuickAcessToolbar.Tag = Nothing
        Me.Ribbon1.QuickAcessToolbar.Text = Nothing
        Me.Ribbon1.QuickAcessToolbar.ToolTip = Nothing
        Me.Ribbon1.QuickAcessToolbar.ToolTipImage = Nothing
        Me.Ribbon1.QuickAcessToolbar.ToolTipTitle = Nothing
        Me.Ribbon1.QuickAcessToolbar.Value = Nothing
        Me.Ribbon1.QuickAcessToolbar.Visible = False
        Me.Ribbon1.Size = New System.Drawing.Size(835, 125)
        Me.Ribbon1.TabIndex = 24
        Me.Ribbon1.Tabs.Add(Me.RBtabAMPlus)
        Me.Ribbon1.TabsMargin = New System.Windows.Forms.Padding(12, 2, 20, 0)
        Me.Ribbon1.TabSpacing = 6
        Me.Ribbon1.Text = "Ribbon1"
        '
        'RBtabAMPlus
        '
        Me.RBtabAMPlus.Panels.Add(Me.RBpanActiva)
        Me.RBtabAMPlus.Panels.Add(Me.RBpanOver)
        Me.RBtabAMPlus.Panels.Add(Me.RBpanLic)
        Me.RBtabAMPlus.Panels.Add(Me.RBpanBeheer)
        Me.RBtabAMPlus.Panels.Add(Me.RBpanInstellingen)
        Me.RBtabAMPlus.Panels.Add(Me.RBpanImport)
        Me.RBtabAMPlus.Tag = Nothing
        Me.RBtabAMPlus.Text = "Menu"
        '
        'RBpanActiva
        '
        Me.RBpanActiva.Items.Add(Me.RBopen)
        Me.RBpanActiva.Items.Add(Me.RBnieuw)
        Me.RBpanActiva.Items.Add(Me.RBrecent)
        Me.RBpanActiva.Items.Add(Me.RBkopieer)
        Me.RBpanActiva.Tag = Nothing
        Me.RBpanActiva.Text = "Activastaat"
        '
        'RBopen
        '
        Me.RBopen.AltKey = Nothing
        Me.RBopen.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down
        Me.RBopen.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.RBopen.Image = My.Resources.Resources.Open32
        Me.RBopen.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.RBopen.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RBopen.SmallImage = My.Resources.Resources.Open16
        Me.RBopen.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.RBopen.Tag = Nothing
        Me.RBopen.Text = "Open"
        Me.RBopen.ToolTip = "Open activastaat"
        Me.RBopen.ToolTipImage = My.Resources.Resources.Open32
        Me.RBopen.ToolTipTitle = "Open activastaat"
        Me.RBopen.Value = Nothing
        '
        'RBnieuw
        '
        Me.RBnieuw.AltKey = Nothing
        Me.RBnieuw.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down
        Me.RBnieuw.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.RBnieuw.Image = My.Resources.Resources.nieuw32
        Me.RBnieuw.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.RBnieuw.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RBnieuw.SmallImage = My.Resources.Resources.nieuw16
        Me.RBnieuw.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.RBnieuw.Tag = Nothing
        Me.RBnieuw.Text = "Nieuw"
        Me.RBnieuw.ToolTip = "Nieuwe activastaat"
        Me.RBnieuw.ToolTipImage = My.Resources.Resources.nieuw32
        Me.RBnieuw.ToolTipTitle = "Nieuwe activastaat"
        Me.RBnieuw.Value = Nothing
        '
        'RBrecent
        '
        Me.RBrecent.AltKey = Nothing
        Me.RBrecent.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down
        Me.RBrecent.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.RBrecent.DropDownItems.Add(Me.Ro1T)
        Me.RBrecent.DropDownItems.Add(Me.Ro2T)
        Me.RBrecent.DropDownItems.Add(Me.Ro3T)
        Me.RBrecent.DropDownItems.Add(Me.Ro4T)
        Me.RBrecent.DropDownItems.Add(Me.Ro5T)
        Me.RBrecent.DropDownItems.Add(Me.Ro6T)
        Me.RBrecent.DropDownItems.Add(Me.Ro7T)
        Me.RBrecent.DropDownItems.Add(Me.Ro8T)
        Me.RBrecent.DropDownItems.Add(Me.Ro9T)
        Me.RBrecent.DropDownItems.Add(Me.Ro10T)
        Me.RBrecent.DropDownItems.Add(Me.RBsep)
        Me.RBrecent.DropDownItems.Add(Me.RoWis)
        Me.RBrecent.DropDownItems.Add(Me.RBsep1)
        Me.RBrecent.DropDownItems.Add(Me.bestanden)
        Me.RBrecent.Image = My.Resources.Resources.recent32
        Me.RBrecent.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.RBrecent.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RBrecent.SmallImage = My.Resources.Resources.recent16
        Me.RBrecent.Style = System.Windows.Forms.RibbonButtonStyle.DropDown
        Me.RBrecent.Tag = Nothing
        Me.RBrecent.Text = "Recent"
        Me.RBrecent.ToolTip = "Recent geopend"
        Me.RBrecent.ToolTipImage = My.Resources.Resources.recent32
        Me.RBrecent.ToolTipTitle = "Recent geopend"
        Me.RBrecent.Value = Nothing
        '
        'Ro1T
        '
        Me.Ro1T.AltKey = Nothing
        Me.Ro1T.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.Ro1T.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.Ro1T.Image = Nothing
        Me.Ro1T.SmallImage = My.Resources.Resources._010
        Me.Ro1T.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.Ro1T.Tag = Nothing
        Me.Ro1T.Text = Nothing
        Me.Ro1T.ToolTip = Nothing
        Me.Ro1T.ToolTipImage = Nothing
        Me.Ro1T.ToolTipTitle = Nothing
        Me.Ro1T.Value = Nothing
        '
        'Ro2T
        '
        Me.Ro2T.AltKey = Nothing
        Me.Ro2T.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.Ro2T.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.Ro2T.Image = CType(resources.GetObject("Ro2T.Image"), System.Drawing.Image)
        Me.Ro2T.SmallImage = My.Resources.Resources._001
        Me.Ro2T.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.Ro2T.Tag = Nothing
        Me.Ro2T.Text = Nothing
        Me.Ro2T.ToolTip = Nothing
        Me.Ro2T.ToolTipImage = Nothing
        Me.Ro2T.ToolTipTitle = Nothing
        Me.Ro2T.Value = Nothing
        '
        'Ro3T
        '
        Me.Ro3T.AltKey = Nothing
        Me.Ro3T.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.Ro3T.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.Ro3T.Image = CType(resources.GetObject("Ro3T.Image"), System.Drawing.Image)
        Me.Ro3T.SmallImage = My.Resources.Resources._002
        Me.Ro3T.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.Ro3T.Tag = Nothing
        Me.Ro3T.Text = Nothing
        Me.Ro3T.ToolTip = Nothing
        Me.Ro3T.ToolTipImage = Nothing
        Me.Ro3T.ToolTipTitle = Nothing
        Me.Ro3T.Value = Nothing
        '
        'Ro4T
        '
        Me.Ro4T.AltKey = Nothing
        Me.Ro4T.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.Ro4T.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.Ro4T.Image = CType(resources.GetObject("Ro4T.Image"), System.Drawing.Image)
        Me.Ro4T.SmallImage = My.Resources.Resources._003
        Me.Ro4T.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.Ro4T.Tag = Nothing
        Me.Ro4T.Text = Nothing
        Me.Ro4T.ToolTip = Nothing
        Me.Ro4T.ToolTipImage = Nothing
        Me.Ro4T.ToolTipTitle = Nothing
        Me.Ro4T.Value = Nothing
        '
        'Ro5T
        '
        Me.Ro5T.AltKey = Nothing
        Me.Ro5T.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.Ro5T.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.Ro5T.Image = CType(resources.GetObject("Ro5T.Image"), System.Drawing.Image)
        Me.Ro5T.SmallImage = My.Resources.Resources._004
        Me.Ro5T.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.Ro5T.Tag = Nothing
        Me.Ro5T.Text = Nothing
        Me.Ro5T.ToolTip = Nothing
        Me.Ro5T.ToolTipImage = Nothing
        Me.Ro5T.ToolTipTitle = Nothing
        Me.Ro5T.Value = Nothing
        '
        'Ro6T
        '
        Me.Ro6T.AltKey = Nothing
        Me.Ro6T.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.Ro6T.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.Ro6T.Image = CType(resources.GetObject("Ro6T.Image"), System.Drawing.Image)
        Me.Ro6T.SmallImage = My.Resources.Resources._005
        Me.Ro6T.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.Ro6T.Tag = Nothing
        Me.Ro6T.Text = Nothing
        Me.Ro6T.ToolTip = Nothing
        Me.Ro6T.ToolTipImage = Nothing
        Me.Ro6T.ToolTipTitle = Nothing
        Me.Ro6T.Value = Nothing
        '
        'Ro7T
        '
        Me.Ro7T.AltKey = Nothing
        Me.Ro7T.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.Ro7T.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.Ro7T.Image = CType(resources.GetObject("Ro7T.Image"), System.Drawing.Image)
        Me.Ro7T.SmallImage = My.Resources.Resources._006
        Me.Ro7T.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.Ro7T.Tag = Nothing
        Me.Ro7T.Text = Nothing
        Me.Ro7T.ToolTip = Nothing
        Me.Ro7T.ToolTipImage = Nothing
        Me.Ro7T.ToolTipTitle = Nothing
        Me.Ro7T.Value = Nothing
        '
        'Ro8T
        '
        Me.Ro8T.AltKey = Nothing
        Me.Ro8T.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.Ro8T.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.Ro8T.Image = CType(resources.GetObject("Ro8T.Image"), System.Drawing.Image)
        Me.Ro8T.SmallImage = My.Resources.Resources._007
        Me.Ro8T.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.Ro8T.Tag = Nothing
        Me.Ro8T.Text = Nothing
        Me.Ro8T.ToolTip = Nothing
        Me.Ro8T.ToolTipImage = Nothing
        Me.Ro8T.ToolTipTitle = Nothing
        Me.Ro8T.Value = Nothing
        '
        'Ro9T
        '
        Me.Ro9T.AltKey = Nothing
        Me.Ro9T.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.Ro9T.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.Ro9T.Image = CType(resources.GetObject("Ro9T.Image"), System.Drawing.Image)
        Me.Ro9T.SmallImage = My.Resources.Resources._008
        Me.Ro9T.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.Ro9T.Tag = Nothing
        Me.Ro9T.Text = Nothing
        Me.Ro9T.ToolTip = Nothing
        Me.Ro9T.ToolTipImage = Nothing
        Me.Ro9T.ToolTipTitle = Nothing
        Me.Ro9T.Value = Nothing
        '
        'Ro10T
        '
        Me.Ro10T.AltKey = Nothing
        Me.Ro10T.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.Ro10T.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.Ro10T.Image = CType(resources.GetObject("Ro10T.Image"), System.Drawing.Image)
        Me.Ro10T.SmallImage = My.Resources.Resources._009
        Me.Ro10T.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.Ro10T.Tag = Nothing
        Me.Ro10T.Text = Nothing
        Me.Ro10T.ToolTip = Nothing
        Me.Ro10T.ToolTipImage = Nothing
        Me.Ro10T.ToolTipTitle = Nothing
        Me.Ro10T.Value = Nothing
        '
        'RBsep
        '
        Me.RBsep.AltKey = Nothing
        Me.RBsep.Image = Nothing
        Me.RBsep.Tag = Nothing
        Me.RBsep.Text = Nothing
        Me.RBsep.ToolTip = Nothing
        Me.RBsep.ToolTipImage = Nothing
        Me.RBsep.ToolTipTitle = Nothing
        Me.RBsep.Value = Nothing
        '
        'RoWis
        '
        Me.RoWis.AltKey = Nothing
        Me.RoWis.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RoWis.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.RoWis.Image = Nothing
        Me.RoWis.SmallImage = My.Resources.Resources.verwijder16
        Me.RoWis.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.RoWis.Tag = Nothing
        Me.RoWis.Text = "Wis recent geopend"
        Me.RoWis.ToolTip = Nothing
        Me.RoWis.ToolTipImage = Nothing
        Me.RoWis.ToolTipTitle = Nothing
        Me.RoWis.Value = Nothing
        '
        'RBsep1
        '
        Me.RBsep1.AltKey = Nothing
        Me.RBsep1.Image = Nothing
        Me.RBsep1.Tag = Nothing
        Me.RBsep1.Text = Nothing
        Me.RBsep1.ToolTip = Nothing
        Me.RBsep1.ToolTipImage = Nothing
        Me.RBsep1.ToolTipTitle = Nothing
        Me.RBsep1.Value = Nothing
        '
        'bestanden
        '
        Me.bestanden.AltKey = Nothing
        Me.bestanden.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.bestanden.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.bestanden.Image = Nothing
        Me.bestanden.SmallImage = My.Resources.Resources.Open16
        Me.bestanden.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.bestanden.Tag = Nothing
        Me.bestanden.Text = "Meer bestanden ....."
        Me.bestanden.ToolTip = Nothing
        Me.bestanden.ToolTipImage = Nothing
        Me.bestanden.ToolTipTitle = Nothing
        Me.bestanden.Value = Nothing
        '
        'RBkopieer
        '
        Me.RBkopieer.AltKey = Nothing
        Me.RBkopieer.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down
        Me.RBkopieer.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.RBkopieer.Image = My.Resources.Resources.Copy32
        Me.RBkopieer.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.RBkopieer.SmallImage = My.Resources.Resources.Copy32
        Me.RBkopieer.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.RBkopieer.Tag = Nothing
        Me.RBkopieer.Text = "Prognose"
        Me.RBkopieer.ToolTip = "Maak een prognose"
        Me.RBkopieer.ToolTipImage = Nothing
        Me.RBkopieer.ToolTipTitle = "Prognose"
        Me.RBkopieer.Value = Nothing
        '
        'RBpanOver
        '
        Me.RBpanOver.Items.Add(Me.RBinfo)
        Me.RBpanOver.Items.Add(Me.RBhelp)
        Me.RBpanOver.Tag = Nothing
        Me.RBpanOver.Text = "Info"
        '
        'RBinfo
        '
        Me.RBinfo.AltKey = Nothing
        Me.RBinfo.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down
        Me.RBinfo.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.RBinfo.Image = My.Resources.Resources.info32
        Me.RBinfo.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.RBinfo.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RBinfo.SmallImage = My.Resources.Resources.info16
        Me.RBinfo.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.RBinfo.Tag = Nothing
        Me.RBinfo.Text = "Info"
        Me.RBinfo.ToolTip = "Info"
        Me.RBinfo.ToolTipImage = My.Resources.Resources.info32
        Me.RBinfo.ToolTipTitle = "Info"
        Me.RBinfo.Value = Nothing
        '
        'RBhelp
        '
        Me.RBhelp.AltKey = Nothing
        Me.RBhelp.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down
        Me.RBhelp.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.RBhelp.Image = My.Resources.Resources.Help32
        Me.RBhelp.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.RBhelp.SmallImage = My.Resources.Resources.Help16
        Me.RBhelp.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.RBhelp.Tag = Nothing
        Me.RBhelp.Text = "Help"
        Me.RBhelp.ToolTip = Nothing
        Me.RBhelp.ToolTipImage = Nothing
        Me.RBhelp.ToolTipTitle = Nothing
        Me.RBhelp.Value = Nothing
        '
        'RBpanLic
        '
        Me.RBpanLic.Items.Add(Me.RBleeslic)
        Me.RBpanLic.Tag = Nothing
        Me.RBpanLic.Text = "Licentie"
        '
        'RBleeslic
        '
        Me.RBleeslic.AltKey = Nothing
        Me.RBleeslic.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down
        Me.RBleeslic.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.RBleeslic.Image = My.Resources.Resources.leeslicentie32
        Me.RBleeslic.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.RBleeslic.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RBleeslic.SmallImage = My.Resources.Resources.leeslicentie16
        Me.RBleeslic.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.RBleeslic.Tag = Nothing
        Me.RBleeslic.Text = "Inlezen"
        Me.RBleeslic.ToolTip = "Inlezen licentiebestand"
        Me.RBleeslic.ToolTipImage = My.Resources.Resources.leeslicentie32
        Me.RBleeslic.ToolTipTitle = "Inlezen licentiebestand"
        Me.RBleeslic.Value = Nothing
        '
        'RBpanBeheer
        '
        Me.RBpanBeheer.Items.Add(Me.RBverwijder)
        Me.RBpanBeheer.Items.Add(Me.RBcompact)
        Me.RBpanBeheer.Tag = Nothing
        Me.RBpanBeheer.Text = "Bestandsbeheer"
        '
        'RBverwijder
        '
        Me.RBverwijder.AltKey = Nothing
        Me.RBverwijder.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down
        Me.RBverwijder.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.RBverwijder.Image = My.Resources.Resources.verwijder32
        Me.RBverwijder.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.RBverwijder.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RBverwijder.SmallImage = My.Resources.Resources.verwijder16
        Me.RBverwijder.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.RBverwijder.Tag = Nothing
        Me.RBverwijder.Text = "Verwijder"
        Me.RBverwijder.ToolTip = "Verwijder activastaat"
        Me.RBverwijder.ToolTipImage = My.Resources.Resources.verwijder32
        Me.RBverwijder.ToolTipTitle = "Verwijder activastaat"
        Me.RBverwijder.Value = Nothing
        '
        'RBcompact
        '
        Me.RBcompact.AltKey = Nothing
        Me.RBcompact.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down
        Me.RBcompact.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.RBcompact.Image = My.Resources.Resources.herstel32
        Me.RBcompact.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.RBcompact.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RBcompact.SmallImage = My.Resources.Resources.herstel16
        Me.RBcompact.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.RBcompact.Tag = Nothing
        Me.RBcompact.Text = "Compact"
        Me.RBcompact.ToolTip = "Compact database"
        Me.RBcompact.ToolTipImage = My.Resources.Resources.herstel32
        Me.RBcompact.ToolTipTitle = "Compact database"
        Me.RBcompact.Value = Nothing
        '
        'RBpanInstellingen
        '
        Me.RBpanInstellingen.Items.Add(Me.RBopslag)
        Me.RBpanInstellingen.Items.Add(Me.RBgrondslag)
        Me.RBpanInstellingen.Tag = Nothing
        Me.RBpanInstellingen.Text = "Instellingen"
        '
        'RBopslag
        '
        Me.RBopslag.AltKey = Nothing
        Me.RBopslag.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down
        Me.RBopslag.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.RBopslag.Image = My.Resources.Resources.opslag32
        Me.RBopslag.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.RBopslag.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RBopslag.SmallImage = My.Resources.Resources.opslag16
        Me.RBopslag.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.RBopslag.Tag = Nothing
        Me.RBopslag.Text = "Opslag"
        Me.RBopslag.ToolTip = "Opslag"
        Me.RBopslag.ToolTipImage = My.Resources.Resources.opslag32
        Me.RBopslag.ToolTipTitle = "Opslag"
        Me.RBopslag.Value = Nothing
        '
        'RBgrondslag
        '
        Me.RBgrondslag.AltKey = Nothing
        Me.RBgrondslag.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down
        Me.RBgrondslag.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.RBgrondslag.Image = My.Resources.Resources.grondslag32
        Me.RBgrondslag.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.RBgrondslag.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RBgrondslag.SmallImage = My.Resources.Resources.grondslag16
        Me.RBgrondslag.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.RBgrondslag.Tag = Nothing
        Me.RBgrondslag.Text = "Grondslag"
        Me.RBgrondslag.ToolTip = "Grondslag"
        Me.RBgrondslag.ToolTipImage = My.Resources.Resources.grondslag32
        Me.RBgrondslag.ToolTipTitle = "Grondslag"
        Me.RBgrondslag.Value = Nothing
        '
        'RBpanImport
        '
        Me.RBpanImport.Items.Add(Me.RBtemplate)
        Me.RBpanImport.Items.Add(Me.RBimporteer)
        Me.RBpanImport.Tag = Nothing
        Me.RBpanImport.Text = "Import"
        '
        'RBtemplate
        '
        Me.RBtemplate.AltKey = Nothing
        Me.RBtemplate.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down
        Me.RBtemplate.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.RBtemplate.Image = My.Resources.Resources.sjabloon32
        Me.RBtemplate.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.RBtemplate.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RBtemplate.SmallImage = My.Resources.Resources.sjabloon16
        Me.RBtemplate.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.RBtemplate.Tag = Nothing
        Me.RBtemplate.Text = "Template"
        Me.RBtemplate.ToolTip = "Template"
        Me.RBtemplate.ToolTipImage = My.Resources.Resources.sjabloon32
        Me.RBtemplate.ToolTipTitle = "Template"
        Me.RBtemplate.Value = Nothing
        '
        'RBimporteer
        '
        Me.RBimporteer.AltKey = Nothing
        Me.RBimporteer.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down
        Me.RBimporteer.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.RBimporteer.Image = My.Resources.Resources.excel32
        Me.RBimporteer.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.RBimporteer.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RBimporteer.SmallImage = My.Resources.Resources.excel16
        Me.RBimporteer.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.RBimporteer.Tag = Nothing
        Me.RBimporteer.Text = "Importeer"
        Me.RBimporteer.ToolTip = "Importeer"
        Me.RBimporteer.ToolTipImage = My.Resources.Resources.sjabloon32
        Me.RBimporteer.ToolTipTitle = "Importeer"
        Me.RBimporteer.Value = Nothing
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gold
        Me.Label3.Location = New System.Drawing.Point(614, 127)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 55)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "plus"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(122, 146)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(492, 73)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Activa Manager"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.ForeColor = System.Drawing.Color.Navy
        Me.LinkLabel4.Image = My.Resources.Resources.verwijder16
        Me.LinkLabel4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel4.LinkArea = New System.Windows.Forms.LinkArea(6, 28)
        Me.LinkLabel4.LinkColor = System.Drawing.Color.Navy
        Me.LinkLabel4.Location = New System.Drawing.Point(281, 399)
        Me.LinkLabel4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(254, 24)
        Me.LinkLabel4.TabIndex = 21
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "      Programma beëindigen.....Esc"
        Me.LinkLabel4.UseCompatibleTextRendering = True
        '
        'LinkLabel3
        '
        Me.LinkLabel3.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.ForeColor = System.Drawing.Color.Navy
        Me.LinkLabel3.Image = My.Resources.Resources.Help16
        Me.LinkLabel3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel3.LinkArea = New System.Windows.Forms.LinkArea(6, 24)
        Me.LinkLabel3.LinkColor = System.Drawing.Color.Navy
        Me.LinkLabel3.Location = New System.Drawing.Point(281, 365)
        Me.LinkLabel3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(204, 24)
        Me.LinkLabel3.TabIndex = 20
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "      Help raadplegen ..... F1"
        Me.LinkLabel3.UseCompatibleTextRendering = True
        '
        'LinkLabel2
        '
        Me.LinkLabel2.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.ForeColor = System.Drawing.Color.Navy
        Me.LinkLabel2.Image = My.Resources.Resources.nieuw16
        Me.LinkLabel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel2.LinkArea = New System.Windows.Forms.LinkArea(6, 37)
        Me.LinkLabel2.LinkColor = System.Drawing.Color.Navy
        Me.LinkLabel2.Location = New System.Drawing.Point(281, 331)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(224, 24)
        Me.LinkLabel2.TabIndex = 19
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "      Nieuwe activastaat maken"
        Me.LinkLabel2.UseCompatibleTextRendering = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.Color.Navy
        Me.LinkLabel1.Image = My.Resources.Resources.Open16
        Me.LinkLabel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel1.LinkArea = New System.Windows.Forms.LinkArea(6, 31)
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Navy
        Me.LinkLabel1.Location = New System.Drawing.Point(281, 297)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(177, 24)
        Me.LinkLabel1.TabIndex = 18
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "      Activastaat openen "
        Me.LinkLabel1.UseCompatibleTextRendering = True
        '
        'RibbonButton1
        '
        Me.RibbonButton1.AltKey = Nothing
        Me.RibbonButton1.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Down
        Me.RibbonButton1.DropDownArrowSize = New System.Drawing.Size(5, 3)
        Me.RibbonButton1.Image = Nothing
        Me.RibbonButton1.SmallImage = CType(resources.GetObject("RibbonButton1.SmallImage"), System.Drawing.Image)
        Me.RibbonButton1.Style = System.Windows.Forms.RibbonButtonStyle.Normal
        Me.RibbonButton1.Tag = Nothing
        Me.RibbonButton1.Text = Nothing
        Me.RibbonButton1.ToolTip = Nothing
        Me.RibbonButton1.ToolTipImage = Nothing
        Me.RibbonButton1.ToolTipTitle = Nothing
        Me.RibbonButton1.Value = Nothing
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(697, 438)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 27
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Menu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(835, 480)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Ribbon1)
        Me.Controls.Add(Me.L_licentie)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LinkLabel4)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Menu"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activa Manager plus"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents L_licentie As System.Windows.Forms.Label
    Friend WithEvents Ribbon1 As System.Windows.Forms.Ribbon
    Friend WithEvents RBtabAMPlus As System.Windows.Forms.RibbonTab
    Friend WithEvents RBpanActiva As System.Windows.Forms.RibbonPanel
    Friend WithEvents RBpanOver As System.Windows.Forms.RibbonPanel
    Friend WithEvents RBpanLic As System.Windows.Forms.RibbonPanel
    Friend WithEvents RBpanBeheer As System.Windows.Forms.RibbonPanel
    Friend WithEvents RBpanInstellingen As System.Windows.Forms.RibbonPanel
    Friend WithEvents RBpanImport As System.Windows.Forms.RibbonPanel
    Friend WithEvents RBopen As System.Windows.Forms.RibbonButton
    Friend WithEvents RBnieuw As System.Windows.Forms.RibbonButton
    Friend WithEvents RBrecent As System.Windows.Forms.RibbonButton
    Friend WithEvents RBinfo As System.Windows.Forms.RibbonButton
    Friend WithEvents RBleeslic As System.Windows.Forms.RibbonButton
    Friend WithEvents RBverwijder As System.Windows.Forms.RibbonButton
    Friend WithEvents RBcompact As System.Windows.Forms.RibbonButton
    Friend WithEvents RBopslag As System.Windows.Forms.RibbonButton
    Friend WithEvents RBgrondslag As System.Windows.Forms.RibbonButton
    Friend WithEvents RBtemplate As System.Windows.Forms.RibbonButton
    Friend WithEvents RBimporteer As System.Windows.Forms.RibbonButton
    Friend WithEvents Ro1T As System.Windows.Forms.RibbonButton
    Friend WithEvents Ro2T As System.Windows.Forms.RibbonButton
    Friend WithEvents Ro3T As System.Windows.Forms.RibbonButton
    Friend WithEvents Ro4T As System.Windows.Forms.RibbonButton
    Friend WithEvents Ro5T As System.Windows.Forms.RibbonButton
    Friend WithEvents Ro6T As System.Windows.Forms.RibbonButton
    Friend WithEvents Ro7T As System.Windows.Forms.RibbonButton
    Friend WithEvents Ro8T As System.Windows.Forms.RibbonButton
    Friend WithEvents Ro9T As System.Windows.Forms.RibbonButton
    Friend WithEvents Ro10T As System.Windows.Forms.RibbonButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RibbonButton1 As System.Windows.Forms.RibbonButton
    Friend WithEvents RBkopieer As System.Windows.Forms.RibbonButton
    Friend WithEvents RBsep As System.Windows.Forms.RibbonSeparator
    Friend WithEvents RoWis As System.Windows.Forms.RibbonButton
    Friend WithEvents RBhelp As System.Windows.Forms.RibbonButton
    Friend WithEvents RBsep1 As System.Windows.Forms.RibbonSeparator
    Friend WithEvents bestanden As System.Windows.Forms.RibbonButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
