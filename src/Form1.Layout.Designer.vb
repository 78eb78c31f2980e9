Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.FBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.KryptonSplitContainer1 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.KryptonHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.LBox = New System.Windows.Forms.CheckedListBox()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ButTickAall = New System.Windows.Forms.ToolStripButton()
        Me.ButUnTickAll = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblPatches = New System.Windows.Forms.ToolStripLabel()
        Me.KryptonSplitContainer2 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.KryptonHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.txtCurrent = New System.Windows.Forms.TextBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ButReversePatch = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.butVKPCPOpen = New System.Windows.Forms.ToolStripButton()
        Me.ButSavePatch = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ButCurrentPatchWrap = New System.Windows.Forms.ToolStripButton()
        Me.ButRemoveOffset = New System.Windows.Forms.ToolStripButton()
        Me.KryptonHeaderGroup3 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeaderGroup3 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.txtAll = New System.Windows.Forms.TextBox()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.ButVKPCompile = New System.Windows.Forms.ToolStripButton()
        Me.butVKPCheck = New System.Windows.Forms.ToolStripButton()
        Me.ButVKPSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.butAllPatchesWrap = New System.Windows.Forms.ToolStripButton()
        Me.ButRemoveOffsetAll = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.txtVKPPath = New System.Windows.Forms.ToolStripTextBox()
        Me.ButVKPOpen = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.KryptonSplitContainer5 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.CLBoxCFolders = New System.Windows.Forms.CheckedListBox()
        Me.KryptonHeader2 = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.cmbFW = New System.Windows.Forms.ComboBox()
        Me.KryptonHeader1 = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.KryptonSplitContainer6 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.txtCFoldersDepends = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtCFoldersComments = New System.Windows.Forms.TextBox()
        Me.KryptonHeader3 = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.txtCFoldersStatus = New System.Windows.Forms.TextBox()
        Me.txtCFoldersNewPath = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCFoldersOldPath = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCFoldersOffset = New System.Windows.Forms.TextBox()
        Me.KryptonHeaderGroup4 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.txtCFoldersVKP = New System.Windows.Forms.TextBox()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.butCFoldersSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.butCFoldersWrap = New System.Windows.Forms.ToolStripButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.lblHex = New System.Windows.Forms.Label()
        Me.lblString = New System.Windows.Forms.Label()
        Me.lblOutput = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButRevert = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtString = New System.Windows.Forms.TextBox()
        Me.ButConvert = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtOutput = New System.Windows.Forms.TextBox()
        Me.txtHex = New System.Windows.Forms.TextBox()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.butCHAHex = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.butCHAText = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblCHAHex = New System.Windows.Forms.Label()
        Me.lblCHAString = New System.Windows.Forms.Label()
        Me.lblCHAOutput = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtCHAString = New System.Windows.Forms.TextBox()
        Me.txtCHAOutput = New System.Windows.Forms.TextBox()
        Me.txtCHAHex = New System.Windows.Forms.TextBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.butConvertHDDEC = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.butConvertHDHex = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtHDHFinal = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtHDHBaseOffset = New System.Windows.Forms.TextBox()
        Me.txtHDDOffset = New System.Windows.Forms.TextBox()
        Me.txtHDDBaseOffset = New System.Windows.Forms.TextBox()
        Me.txtHDDFinal = New System.Windows.Forms.TextBox()
        Me.txtHDHOffset = New System.Windows.Forms.TextBox()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.butCEntryCalculateMain = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtCEPMain = New System.Windows.Forms.TextBox()
        Me.txtCEPMinus = New System.Windows.Forms.TextBox()
        Me.butCEntryCalculateVKP = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtCEPReverse = New System.Windows.Forms.TextBox()
        Me.txtCEPStart = New System.Windows.Forms.TextBox()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.KryptonSplitContainer3 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.LBoxVF = New System.Windows.Forms.ListBox()
        Me.KryptonHeader4 = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.KryptonHeader5 = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.WBrowser = New System.Windows.Forms.WebBrowser()
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.txtVFPath = New System.Windows.Forms.ToolStripTextBox()
        Me.butVFOpen = New System.Windows.Forms.ToolStripButton()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.chkRemoveBlankLines = New System.Windows.Forms.CheckBox()
        Me.chkAddPatchName = New System.Windows.Forms.CheckBox()
        Me.chkRemoveComments = New System.Windows.Forms.CheckBox()
        Me.txtPlusOffset = New System.Windows.Forms.TextBox()
        Me.chkPlusRemove = New System.Windows.Forms.CheckBox()
        Me.chkPlusOffset = New System.Windows.Forms.CheckBox()
        Me.chkPlus0 = New System.Windows.Forms.CheckBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCFoldersPad = New System.Windows.Forms.TextBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtOptionsVFHeight = New System.Windows.Forms.TextBox()
        Me.txtOptionsVFWidth = New System.Windows.Forms.TextBox()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.ButSaveOptions = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.txtLog = New System.Windows.Forms.TextBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SDialog = New System.Windows.Forms.SaveFileDialog()
        Me.ODialog = New System.Windows.Forms.OpenFileDialog()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtOptionsEPOffset = New System.Windows.Forms.TextBox()
        CType(Me.KryptonSplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer1.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer1.Panel2.SuspendLayout()
        Me.KryptonSplitContainer1.SuspendLayout()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup1.Panel.SuspendLayout()
        Me.KryptonHeaderGroup1.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        CType(Me.KryptonSplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer2.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer2.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer2.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer2.Panel2.SuspendLayout()
        Me.KryptonSplitContainer2.SuspendLayout()
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup2.Panel.SuspendLayout()
        Me.KryptonHeaderGroup2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.KryptonHeaderGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup3.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup3.Panel.SuspendLayout()
        Me.KryptonHeaderGroup3.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.KryptonSplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer5.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer5.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer5.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer5.Panel2.SuspendLayout()
        Me.KryptonSplitContainer5.SuspendLayout()
        CType(Me.KryptonHeader2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeader1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer6.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer6.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer6.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer6.Panel2.SuspendLayout()
        Me.KryptonSplitContainer6.SuspendLayout()
        CType(Me.KryptonHeader3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup4.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup4.Panel.SuspendLayout()
        Me.KryptonHeaderGroup4.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        CType(Me.ButRevert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButConvert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage14.SuspendLayout()
        CType(Me.butCHAHex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butCHAText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.butConvertHDDEC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butConvertHDHex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage13.SuspendLayout()
        CType(Me.butCEntryCalculateMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butCEntryCalculateVKP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.KryptonSplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer3.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer3.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer3.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer3.Panel2.SuspendLayout()
        Me.KryptonSplitContainer3.SuspendLayout()
        CType(Me.KryptonHeader4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeader5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip6.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        CType(Me.ButSaveOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage12.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonSplitContainer1
        '
        Me.KryptonSplitContainer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer1.Location = New System.Drawing.Point(3, 28)
        Me.KryptonSplitContainer1.Name = "KryptonSplitContainer1"
        '
        'KryptonSplitContainer1.Panel1
        '
        Me.KryptonSplitContainer1.Panel1.Controls.Add(Me.KryptonHeaderGroup1)
        Me.KryptonSplitContainer1.Panel1MinSize = 0
        '
        'KryptonSplitContainer1.Panel2
        '
        Me.KryptonSplitContainer1.Panel2.Controls.Add(Me.KryptonSplitContainer2)
        Me.KryptonSplitContainer1.SeparatorStyle = ComponentFactory.Krypton.Toolkit.SeparatorStyle.HighProfile
        Me.KryptonSplitContainer1.Size = New System.Drawing.Size(798, 468)
        Me.KryptonSplitContainer1.SplitterDistance = 305
        Me.KryptonSplitContainer1.TabIndex = 11
        '
        'KryptonHeaderGroup1
        '
        Me.KryptonHeaderGroup1.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup1})
        Me.KryptonHeaderGroup1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonHeaderGroup1.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeaderGroup1.HeaderStyleSecondary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockActive
        Me.KryptonHeaderGroup1.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeaderGroup1.Name = "KryptonHeaderGroup1"
        '
        'KryptonHeaderGroup1.Panel
        '
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.LBox)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.ToolStrip3)
        Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(305, 468)
        Me.KryptonHeaderGroup1.TabIndex = 0
        Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "Patches"
        Me.KryptonHeaderGroup1.ValuesPrimary.Image = CType(resources.GetObject("KryptonHeaderGroup1.ValuesPrimary.Image"), System.Drawing.Image)
        '
        'ButtonSpecHeaderGroup1
        '
        Me.ButtonSpecHeaderGroup1.Text = "<"
        Me.ButtonSpecHeaderGroup1.UniqueName = "A7F0687890CC45CDA7F0687890CC45CD"
        '
        'LBox
        '
        Me.LBox.CheckOnClick = True
        Me.LBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBox.FormattingEnabled = True
        Me.LBox.IntegralHeight = False
        Me.LBox.Location = New System.Drawing.Point(0, 25)
        Me.LBox.Name = "LBox"
        Me.LBox.Size = New System.Drawing.Size(303, 407)
        Me.LBox.TabIndex = 2
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButTickAall, Me.ButUnTickAll, Me.ToolStripSeparator1, Me.lblPatches})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(303, 25)
        Me.ToolStrip3.TabIndex = 10
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ButTickAall
        '
        Me.ButTickAall.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButTickAall.Image = CType(resources.GetObject("ButTickAall.Image"), System.Drawing.Image)
        Me.ButTickAall.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ButTickAall.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButTickAall.Name = "ButTickAall"
        Me.ButTickAall.Size = New System.Drawing.Size(23, 22)
        Me.ButTickAall.Text = "Tick All"
        '
        'ButUnTickAll
        '
        Me.ButUnTickAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButUnTickAll.Image = CType(resources.GetObject("ButUnTickAll.Image"), System.Drawing.Image)
        Me.ButUnTickAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ButUnTickAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButUnTickAll.Name = "ButUnTickAll"
        Me.ButUnTickAll.Size = New System.Drawing.Size(23, 22)
        Me.ButUnTickAll.Text = "Untick All"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'lblPatches
        '
        Me.lblPatches.Name = "lblPatches"
        Me.lblPatches.Size = New System.Drawing.Size(13, 22)
        Me.lblPatches.Text = "0"
        '
        'KryptonSplitContainer2
        '
        Me.KryptonSplitContainer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer2.Name = "KryptonSplitContainer2"
        Me.KryptonSplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer2.Panel1
        '
        Me.KryptonSplitContainer2.Panel1.Controls.Add(Me.KryptonHeaderGroup2)
        Me.KryptonSplitContainer2.Panel1MinSize = 0
        '
        'KryptonSplitContainer2.Panel2
        '
        Me.KryptonSplitContainer2.Panel2.Controls.Add(Me.KryptonHeaderGroup3)
        Me.KryptonSplitContainer2.Panel2MinSize = 0
        Me.KryptonSplitContainer2.SeparatorStyle = ComponentFactory.Krypton.Toolkit.SeparatorStyle.HighProfile
        Me.KryptonSplitContainer2.Size = New System.Drawing.Size(488, 468)
        Me.KryptonSplitContainer2.SplitterDistance = 247
        Me.KryptonSplitContainer2.TabIndex = 0
        '
        'KryptonHeaderGroup2
        '
        Me.KryptonHeaderGroup2.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup2})
        Me.KryptonHeaderGroup2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonHeaderGroup2.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeaderGroup2.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeaderGroup2.Name = "KryptonHeaderGroup2"
        '
        'KryptonHeaderGroup2.Panel
        '
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.txtCurrent)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.ToolStrip2)
        Me.KryptonHeaderGroup2.Size = New System.Drawing.Size(488, 247)
        Me.KryptonHeaderGroup2.TabIndex = 0
        Me.KryptonHeaderGroup2.ValuesPrimary.Heading = "Current Patch"
        Me.KryptonHeaderGroup2.ValuesPrimary.Image = CType(resources.GetObject("KryptonHeaderGroup2.ValuesPrimary.Image"), System.Drawing.Image)
        '
        'ButtonSpecHeaderGroup2
        '
        Me.ButtonSpecHeaderGroup2.Text = "v"
        Me.ButtonSpecHeaderGroup2.UniqueName = "25FC67BC7403476925FC67BC74034769"
        '
        'txtCurrent
        '
        Me.txtCurrent.AllowDrop = True
        Me.txtCurrent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCurrent.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurrent.Location = New System.Drawing.Point(0, 25)
        Me.txtCurrent.Multiline = True
        Me.txtCurrent.Name = "txtCurrent"
        Me.txtCurrent.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCurrent.Size = New System.Drawing.Size(486, 186)
        Me.txtCurrent.TabIndex = 8
        Me.txtCurrent.WordWrap = False
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButReversePatch, Me.ToolStripSeparator5, Me.butVKPCPOpen, Me.ButSavePatch, Me.ToolStripSeparator2, Me.ButCurrentPatchWrap, Me.ButRemoveOffset})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(486, 25)
        Me.ToolStrip2.TabIndex = 9
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ButReversePatch
        '
        Me.ButReversePatch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButReversePatch.Image = CType(resources.GetObject("ButReversePatch.Image"), System.Drawing.Image)
        Me.ButReversePatch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButReversePatch.Name = "ButReversePatch"
        Me.ButReversePatch.Size = New System.Drawing.Size(23, 22)
        Me.ButReversePatch.Text = "Reverse Patch"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'butVKPCPOpen
        '
        Me.butVKPCPOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butVKPCPOpen.Image = CType(resources.GetObject("butVKPCPOpen.Image"), System.Drawing.Image)
        Me.butVKPCPOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butVKPCPOpen.Name = "butVKPCPOpen"
        Me.butVKPCPOpen.Size = New System.Drawing.Size(23, 22)
        Me.butVKPCPOpen.Text = "Open VKP"
        '
        'ButSavePatch
        '
        Me.ButSavePatch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButSavePatch.Image = CType(resources.GetObject("ButSavePatch.Image"), System.Drawing.Image)
        Me.ButSavePatch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButSavePatch.Name = "ButSavePatch"
        Me.ButSavePatch.Size = New System.Drawing.Size(23, 22)
        Me.ButSavePatch.Text = "Save Patch"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ButCurrentPatchWrap
        '
        Me.ButCurrentPatchWrap.CheckOnClick = True
        Me.ButCurrentPatchWrap.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButCurrentPatchWrap.Image = CType(resources.GetObject("ButCurrentPatchWrap.Image"), System.Drawing.Image)
        Me.ButCurrentPatchWrap.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButCurrentPatchWrap.Name = "ButCurrentPatchWrap"
        Me.ButCurrentPatchWrap.Size = New System.Drawing.Size(23, 22)
        Me.ButCurrentPatchWrap.Text = "Wrap"
        '
        'ButRemoveOffset
        '
        Me.ButRemoveOffset.Enabled = False
        Me.ButRemoveOffset.Image = CType(resources.GetObject("ButRemoveOffset.Image"), System.Drawing.Image)
        Me.ButRemoveOffset.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButRemoveOffset.Name = "ButRemoveOffset"
        Me.ButRemoveOffset.Size = New System.Drawing.Size(129, 22)
        Me.ButRemoveOffset.Text = "Remove Start Offset"
        Me.ButRemoveOffset.Visible = False
        '
        'KryptonHeaderGroup3
        '
        Me.KryptonHeaderGroup3.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup3})
        Me.KryptonHeaderGroup3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonHeaderGroup3.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeaderGroup3.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup3.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeaderGroup3.Name = "KryptonHeaderGroup3"
        '
        'KryptonHeaderGroup3.Panel
        '
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.txtAll)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.ToolStrip4)
        Me.KryptonHeaderGroup3.Size = New System.Drawing.Size(488, 216)
        Me.KryptonHeaderGroup3.TabIndex = 0
        Me.KryptonHeaderGroup3.ValuesPrimary.Heading = "All Selected Patches"
        Me.KryptonHeaderGroup3.ValuesPrimary.Image = CType(resources.GetObject("KryptonHeaderGroup3.ValuesPrimary.Image"), System.Drawing.Image)
        '
        'ButtonSpecHeaderGroup3
        '
        Me.ButtonSpecHeaderGroup3.Text = "^"
        Me.ButtonSpecHeaderGroup3.UniqueName = "9737EB2A42F147B39737EB2A42F147B3"
        '
        'txtAll
        '
        Me.txtAll.AllowDrop = True
        Me.txtAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAll.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAll.Location = New System.Drawing.Point(0, 25)
        Me.txtAll.Multiline = True
        Me.txtAll.Name = "txtAll"
        Me.txtAll.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAll.Size = New System.Drawing.Size(486, 155)
        Me.txtAll.TabIndex = 1
        Me.txtAll.WordWrap = False
        '
        'ToolStrip4
        '
        Me.ToolStrip4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButVKPCompile, Me.butVKPCheck, Me.ButVKPSave, Me.ToolStripSeparator3, Me.butAllPatchesWrap, Me.ButRemoveOffsetAll})
        Me.ToolStrip4.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(486, 25)
        Me.ToolStrip4.TabIndex = 2
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'ButVKPCompile
        '
        Me.ButVKPCompile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButVKPCompile.Image = CType(resources.GetObject("ButVKPCompile.Image"), System.Drawing.Image)
        Me.ButVKPCompile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButVKPCompile.Name = "ButVKPCompile"
        Me.ButVKPCompile.Size = New System.Drawing.Size(23, 22)
        Me.ButVKPCompile.Text = "Compile"
        '
        'butVKPCheck
        '
        Me.butVKPCheck.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butVKPCheck.Image = CType(resources.GetObject("butVKPCheck.Image"), System.Drawing.Image)
        Me.butVKPCheck.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butVKPCheck.Name = "butVKPCheck"
        Me.butVKPCheck.Size = New System.Drawing.Size(23, 22)
        Me.butVKPCheck.Text = "Check VPK"
        '
        'ButVKPSave
        '
        Me.ButVKPSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButVKPSave.Image = CType(resources.GetObject("ButVKPSave.Image"), System.Drawing.Image)
        Me.ButVKPSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButVKPSave.Name = "ButVKPSave"
        Me.ButVKPSave.Size = New System.Drawing.Size(23, 22)
        Me.ButVKPSave.Text = "Save"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'butAllPatchesWrap
        '
        Me.butAllPatchesWrap.CheckOnClick = True
        Me.butAllPatchesWrap.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butAllPatchesWrap.Image = CType(resources.GetObject("butAllPatchesWrap.Image"), System.Drawing.Image)
        Me.butAllPatchesWrap.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butAllPatchesWrap.Name = "butAllPatchesWrap"
        Me.butAllPatchesWrap.Size = New System.Drawing.Size(23, 22)
        Me.butAllPatchesWrap.Text = "Wrap"
        '
        'ButRemoveOffsetAll
        '
        Me.ButRemoveOffsetAll.Enabled = False
        Me.ButRemoveOffsetAll.Image = CType(resources.GetObject("ButRemoveOffsetAll.Image"), System.Drawing.Image)
        Me.ButRemoveOffsetAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButRemoveOffsetAll.Name = "ButRemoveOffsetAll"
        Me.ButRemoveOffsetAll.Size = New System.Drawing.Size(129, 22)
        Me.ButRemoveOffsetAll.Text = "Remove Start Offset"
        Me.ButRemoveOffsetAll.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.txtVKPPath, Me.ButVKPOpen})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(798, 25)
        Me.ToolStrip1.TabIndex = 12
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(30, 22)
        Me.ToolStripLabel1.Text = "Path"
        '
        'txtVKPPath
        '
        Me.txtVKPPath.AutoSize = False
        Me.txtVKPPath.Name = "txtVKPPath"
        Me.txtVKPPath.ReadOnly = True
        Me.txtVKPPath.Size = New System.Drawing.Size(100, 25)
        '
        'ButVKPOpen
        '
        Me.ButVKPOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButVKPOpen.Image = CType(resources.GetObject("ButVKPOpen.Image"), System.Drawing.Image)
        Me.ButVKPOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButVKPOpen.Name = "ButVKPOpen"
        Me.ButVKPOpen.Size = New System.Drawing.Size(23, 22)
        Me.ButVKPOpen.Text = "Open Directory"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(812, 534)
        Me.TabControl1.TabIndex = 10
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.KryptonSplitContainer1)
        Me.TabPage1.Controls.Add(Me.ToolStrip1)
        Me.TabPage1.ImageIndex = 5
        Me.TabPage1.Location = New System.Drawing.Point(4, 31)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(804, 499)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "VKP"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.KryptonSplitContainer5)
        Me.TabPage5.ImageIndex = 0
        Me.TabPage5.Location = New System.Drawing.Point(4, 31)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(804, 499)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Change Folders"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'KryptonSplitContainer5
        '
        Me.KryptonSplitContainer5.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer5.Name = "KryptonSplitContainer5"
        '
        'KryptonSplitContainer5.Panel1
        '
        Me.KryptonSplitContainer5.Panel1.Controls.Add(Me.CLBoxCFolders)
        Me.KryptonSplitContainer5.Panel1.Controls.Add(Me.KryptonHeader2)
        Me.KryptonSplitContainer5.Panel1.Controls.Add(Me.cmbFW)
        Me.KryptonSplitContainer5.Panel1.Controls.Add(Me.KryptonHeader1)
        '
        'KryptonSplitContainer5.Panel2
        '
        Me.KryptonSplitContainer5.Panel2.Controls.Add(Me.KryptonSplitContainer6)
        Me.KryptonSplitContainer5.SeparatorStyle = ComponentFactory.Krypton.Toolkit.SeparatorStyle.HighProfile
        Me.KryptonSplitContainer5.Size = New System.Drawing.Size(804, 499)
        Me.KryptonSplitContainer5.SplitterDistance = 268
        Me.KryptonSplitContainer5.TabIndex = 0
        '
        'CLBoxCFolders
        '
        Me.CLBoxCFolders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CLBoxCFolders.FormattingEnabled = True
        Me.CLBoxCFolders.IntegralHeight = False
        Me.CLBoxCFolders.Location = New System.Drawing.Point(0, 91)
        Me.CLBoxCFolders.Name = "CLBoxCFolders"
        Me.CLBoxCFolders.Size = New System.Drawing.Size(268, 408)
        Me.CLBoxCFolders.TabIndex = 0
        '
        'KryptonHeader2
        '
        Me.KryptonHeader2.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonHeader2.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeader2.Location = New System.Drawing.Point(0, 56)
        Me.KryptonHeader2.Name = "KryptonHeader2"
        Me.KryptonHeader2.Size = New System.Drawing.Size(268, 35)
        Me.KryptonHeader2.TabIndex = 3
        Me.KryptonHeader2.Values.Description = ""
        Me.KryptonHeader2.Values.Heading = "Folders / Files"
        Me.KryptonHeader2.Values.Image = CType(resources.GetObject("KryptonHeader2.Values.Image"), System.Drawing.Image)
        '
        'cmbFW
        '
        Me.cmbFW.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmbFW.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFW.FormattingEnabled = True
        Me.cmbFW.Location = New System.Drawing.Point(0, 35)
        Me.cmbFW.Name = "cmbFW"
        Me.cmbFW.Size = New System.Drawing.Size(268, 21)
        Me.cmbFW.TabIndex = 1
        '
        'KryptonHeader1
        '
        Me.KryptonHeader1.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonHeader1.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeader1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeader1.Name = "KryptonHeader1"
        Me.KryptonHeader1.Size = New System.Drawing.Size(268, 35)
        Me.KryptonHeader1.TabIndex = 3
        Me.KryptonHeader1.Values.Description = ""
        Me.KryptonHeader1.Values.Heading = "Firmware"
        Me.KryptonHeader1.Values.Image = CType(resources.GetObject("KryptonHeader1.Values.Image"), System.Drawing.Image)
        '
        'KryptonSplitContainer6
        '
        Me.KryptonSplitContainer6.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer6.Name = "KryptonSplitContainer6"
        Me.KryptonSplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer6.Panel1
        '
        Me.KryptonSplitContainer6.Panel1.Controls.Add(Me.txtCFoldersDepends)
        Me.KryptonSplitContainer6.Panel1.Controls.Add(Me.Label18)
        Me.KryptonSplitContainer6.Panel1.Controls.Add(Me.Label17)
        Me.KryptonSplitContainer6.Panel1.Controls.Add(Me.txtCFoldersComments)
        Me.KryptonSplitContainer6.Panel1.Controls.Add(Me.KryptonHeader3)
        Me.KryptonSplitContainer6.Panel1.Controls.Add(Me.txtCFoldersStatus)
        Me.KryptonSplitContainer6.Panel1.Controls.Add(Me.txtCFoldersNewPath)
        Me.KryptonSplitContainer6.Panel1.Controls.Add(Me.Label8)
        Me.KryptonSplitContainer6.Panel1.Controls.Add(Me.Label6)
        Me.KryptonSplitContainer6.Panel1.Controls.Add(Me.txtCFoldersOldPath)
        Me.KryptonSplitContainer6.Panel1.Controls.Add(Me.Label5)
        Me.KryptonSplitContainer6.Panel1.Controls.Add(Me.Label4)
        Me.KryptonSplitContainer6.Panel1.Controls.Add(Me.txtCFoldersOffset)
        Me.KryptonSplitContainer6.Panel1.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        '
        'KryptonSplitContainer6.Panel2
        '
        Me.KryptonSplitContainer6.Panel2.Controls.Add(Me.KryptonHeaderGroup4)
        Me.KryptonSplitContainer6.SeparatorStyle = ComponentFactory.Krypton.Toolkit.SeparatorStyle.HighProfile
        Me.KryptonSplitContainer6.Size = New System.Drawing.Size(531, 499)
        Me.KryptonSplitContainer6.SplitterDistance = 306
        Me.KryptonSplitContainer6.TabIndex = 0
        '
        'txtCFoldersDepends
        '
        Me.txtCFoldersDepends.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCFoldersDepends.Location = New System.Drawing.Point(71, 121)
        Me.txtCFoldersDepends.Name = "txtCFoldersDepends"
        Me.txtCFoldersDepends.Size = New System.Drawing.Size(452, 20)
        Me.txtCFoldersDepends.TabIndex = 14
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(1, 124)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 13)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "Depends on"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(11, 150)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 13)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "Comments"
        '
        'txtCFoldersComments
        '
        Me.txtCFoldersComments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCFoldersComments.Location = New System.Drawing.Point(71, 147)
        Me.txtCFoldersComments.Multiline = True
        Me.txtCFoldersComments.Name = "txtCFoldersComments"
        Me.txtCFoldersComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCFoldersComments.Size = New System.Drawing.Size(452, 61)
        Me.txtCFoldersComments.TabIndex = 11
        '
        'KryptonHeader3
        '
        Me.KryptonHeader3.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonHeader3.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeader3.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeader3.Name = "KryptonHeader3"
        Me.KryptonHeader3.Size = New System.Drawing.Size(531, 35)
        Me.KryptonHeader3.TabIndex = 10
        Me.KryptonHeader3.Values.Description = ""
        Me.KryptonHeader3.Values.Heading = "Options"
        Me.KryptonHeader3.Values.Image = CType(resources.GetObject("KryptonHeader3.Values.Image"), System.Drawing.Image)
        '
        'txtCFoldersStatus
        '
        Me.txtCFoldersStatus.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCFoldersStatus.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCFoldersStatus.Location = New System.Drawing.Point(71, 214)
        Me.txtCFoldersStatus.Multiline = True
        Me.txtCFoldersStatus.Name = "txtCFoldersStatus"
        Me.txtCFoldersStatus.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCFoldersStatus.Size = New System.Drawing.Size(452, 88)
        Me.txtCFoldersStatus.TabIndex = 9
        Me.txtCFoldersStatus.WordWrap = False
        '
        'txtCFoldersNewPath
        '
        Me.txtCFoldersNewPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCFoldersNewPath.Location = New System.Drawing.Point(71, 95)
        Me.txtCFoldersNewPath.Name = "txtCFoldersNewPath"
        Me.txtCFoldersNewPath.Size = New System.Drawing.Size(452, 20)
        Me.txtCFoldersNewPath.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(17, 214)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Status"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(11, 98)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "New Path"
        '
        'txtCFoldersOldPath
        '
        Me.txtCFoldersOldPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCFoldersOldPath.Location = New System.Drawing.Point(71, 69)
        Me.txtCFoldersOldPath.Name = "txtCFoldersOldPath"
        Me.txtCFoldersOldPath.ReadOnly = True
        Me.txtCFoldersOldPath.Size = New System.Drawing.Size(452, 20)
        Me.txtCFoldersOldPath.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(17, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Old Path"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(17, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Offset(s)"
        '
        'txtCFoldersOffset
        '
        Me.txtCFoldersOffset.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCFoldersOffset.Location = New System.Drawing.Point(71, 43)
        Me.txtCFoldersOffset.Name = "txtCFoldersOffset"
        Me.txtCFoldersOffset.ReadOnly = True
        Me.txtCFoldersOffset.Size = New System.Drawing.Size(452, 20)
        Me.txtCFoldersOffset.TabIndex = 0
        '
        'KryptonHeaderGroup4
        '
        Me.KryptonHeaderGroup4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonHeaderGroup4.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeaderGroup4.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup4.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeaderGroup4.Name = "KryptonHeaderGroup4"
        '
        'KryptonHeaderGroup4.Panel
        '
        Me.KryptonHeaderGroup4.Panel.Controls.Add(Me.txtCFoldersVKP)
        Me.KryptonHeaderGroup4.Panel.Controls.Add(Me.ToolStrip5)
        Me.KryptonHeaderGroup4.Size = New System.Drawing.Size(531, 188)
        Me.KryptonHeaderGroup4.TabIndex = 1
        Me.KryptonHeaderGroup4.ValuesPrimary.Heading = "Patch"
        Me.KryptonHeaderGroup4.ValuesPrimary.Image = CType(resources.GetObject("KryptonHeaderGroup4.ValuesPrimary.Image"), System.Drawing.Image)
        '
        'txtCFoldersVKP
        '
        Me.txtCFoldersVKP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCFoldersVKP.Location = New System.Drawing.Point(0, 25)
        Me.txtCFoldersVKP.Multiline = True
        Me.txtCFoldersVKP.Name = "txtCFoldersVKP"
        Me.txtCFoldersVKP.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCFoldersVKP.Size = New System.Drawing.Size(529, 127)
        Me.txtCFoldersVKP.TabIndex = 1
        Me.txtCFoldersVKP.WordWrap = False
        '
        'ToolStrip5
        '
        Me.ToolStrip5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.butCFoldersSave, Me.ToolStripSeparator4, Me.butCFoldersWrap})
        Me.ToolStrip5.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(529, 25)
        Me.ToolStrip5.TabIndex = 2
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'butCFoldersSave
        '
        Me.butCFoldersSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butCFoldersSave.Image = CType(resources.GetObject("butCFoldersSave.Image"), System.Drawing.Image)
        Me.butCFoldersSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butCFoldersSave.Name = "butCFoldersSave"
        Me.butCFoldersSave.Size = New System.Drawing.Size(23, 22)
        Me.butCFoldersSave.Text = "Save"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'butCFoldersWrap
        '
        Me.butCFoldersWrap.CheckOnClick = True
        Me.butCFoldersWrap.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butCFoldersWrap.Image = CType(resources.GetObject("butCFoldersWrap.Image"), System.Drawing.Image)
        Me.butCFoldersWrap.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butCFoldersWrap.Name = "butCFoldersWrap"
        Me.butCFoldersWrap.Size = New System.Drawing.Size(23, 22)
        Me.butCFoldersWrap.Text = "Wrap"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TabControl3)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 31)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(804, 499)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Convert"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage7)
        Me.TabControl3.Controls.Add(Me.TabPage14)
        Me.TabControl3.Controls.Add(Me.TabPage8)
        Me.TabControl3.Controls.Add(Me.TabPage13)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Location = New System.Drawing.Point(3, 3)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(798, 493)
        Me.TabControl3.TabIndex = 11
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.lblHex)
        Me.TabPage7.Controls.Add(Me.lblString)
        Me.TabPage7.Controls.Add(Me.lblOutput)
        Me.TabPage7.Controls.Add(Me.Label3)
        Me.TabPage7.Controls.Add(Me.Label2)
        Me.TabPage7.Controls.Add(Me.Label1)
        Me.TabPage7.Controls.Add(Me.ButRevert)
        Me.TabPage7.Controls.Add(Me.txtString)
        Me.TabPage7.Controls.Add(Me.ButConvert)
        Me.TabPage7.Controls.Add(Me.txtOutput)
        Me.TabPage7.Controls.Add(Me.txtHex)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(790, 467)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "Hex & Unicode"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'lblHex
        '
        Me.lblHex.AutoSize = True
        Me.lblHex.Location = New System.Drawing.Point(759, 9)
        Me.lblHex.Name = "lblHex"
        Me.lblHex.Size = New System.Drawing.Size(13, 13)
        Me.lblHex.TabIndex = 21
        Me.lblHex.Text = "0"
        '
        'lblString
        '
        Me.lblString.AutoSize = True
        Me.lblString.Location = New System.Drawing.Point(759, 80)
        Me.lblString.Name = "lblString"
        Me.lblString.Size = New System.Drawing.Size(13, 13)
        Me.lblString.TabIndex = 20
        Me.lblString.Text = "0"
        '
        'lblOutput
        '
        Me.lblOutput.AutoSize = True
        Me.lblOutput.Location = New System.Drawing.Point(759, 106)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Size = New System.Drawing.Size(13, 13)
        Me.lblOutput.TabIndex = 19
        Me.lblOutput.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Output"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "String"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Hex"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButRevert
        '
        Me.ButRevert.Location = New System.Drawing.Point(175, 202)
        Me.ButRevert.Name = "ButRevert"
        Me.ButRevert.Size = New System.Drawing.Size(90, 25)
        Me.ButRevert.TabIndex = 15
        Me.ButRevert.Values.Text = "Convert 2 Hex"
        '
        'txtString
        '
        Me.txtString.Location = New System.Drawing.Point(79, 77)
        Me.txtString.Name = "txtString"
        Me.txtString.Size = New System.Drawing.Size(674, 20)
        Me.txtString.TabIndex = 14
        '
        'ButConvert
        '
        Me.ButConvert.Location = New System.Drawing.Point(79, 202)
        Me.ButConvert.Name = "ButConvert"
        Me.ButConvert.Size = New System.Drawing.Size(90, 25)
        Me.ButConvert.TabIndex = 13
        Me.ButConvert.Values.Text = "Convert 2 Text"
        '
        'txtOutput
        '
        Me.txtOutput.Location = New System.Drawing.Point(79, 103)
        Me.txtOutput.Multiline = True
        Me.txtOutput.Name = "txtOutput"
        Me.txtOutput.Size = New System.Drawing.Size(674, 93)
        Me.txtOutput.TabIndex = 12
        '
        'txtHex
        '
        Me.txtHex.Location = New System.Drawing.Point(79, 6)
        Me.txtHex.Multiline = True
        Me.txtHex.Name = "txtHex"
        Me.txtHex.Size = New System.Drawing.Size(674, 65)
        Me.txtHex.TabIndex = 11
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.butCHAHex)
        Me.TabPage14.Controls.Add(Me.butCHAText)
        Me.TabPage14.Controls.Add(Me.lblCHAHex)
        Me.TabPage14.Controls.Add(Me.lblCHAString)
        Me.TabPage14.Controls.Add(Me.lblCHAOutput)
        Me.TabPage14.Controls.Add(Me.Label22)
        Me.TabPage14.Controls.Add(Me.Label23)
        Me.TabPage14.Controls.Add(Me.Label24)
        Me.TabPage14.Controls.Add(Me.txtCHAString)
        Me.TabPage14.Controls.Add(Me.txtCHAOutput)
        Me.TabPage14.Controls.Add(Me.txtCHAHex)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(790, 467)
        Me.TabPage14.TabIndex = 3
        Me.TabPage14.Text = "Hex & Ascii"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'butCHAHex
        '
        Me.butCHAHex.Location = New System.Drawing.Point(175, 199)
        Me.butCHAHex.Name = "butCHAHex"
        Me.butCHAHex.Size = New System.Drawing.Size(90, 25)
        Me.butCHAHex.TabIndex = 32
        Me.butCHAHex.Values.Text = "Convert 2 Hex"
        '
        'butCHAText
        '
        Me.butCHAText.Location = New System.Drawing.Point(79, 199)
        Me.butCHAText.Name = "butCHAText"
        Me.butCHAText.Size = New System.Drawing.Size(90, 25)
        Me.butCHAText.TabIndex = 31
        Me.butCHAText.Values.Text = "Convert 2 Text"
        '
        'lblCHAHex
        '
        Me.lblCHAHex.AutoSize = True
        Me.lblCHAHex.Location = New System.Drawing.Point(759, 6)
        Me.lblCHAHex.Name = "lblCHAHex"
        Me.lblCHAHex.Size = New System.Drawing.Size(13, 13)
        Me.lblCHAHex.TabIndex = 30
        Me.lblCHAHex.Text = "0"
        '
        'lblCHAString
        '
        Me.lblCHAString.AutoSize = True
        Me.lblCHAString.Location = New System.Drawing.Point(759, 77)
        Me.lblCHAString.Name = "lblCHAString"
        Me.lblCHAString.Size = New System.Drawing.Size(13, 13)
        Me.lblCHAString.TabIndex = 29
        Me.lblCHAString.Text = "0"
        '
        'lblCHAOutput
        '
        Me.lblCHAOutput.AutoSize = True
        Me.lblCHAOutput.Location = New System.Drawing.Point(759, 103)
        Me.lblCHAOutput.Name = "lblCHAOutput"
        Me.lblCHAOutput.Size = New System.Drawing.Size(13, 13)
        Me.lblCHAOutput.TabIndex = 28
        Me.lblCHAOutput.Text = "0"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(8, 103)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(39, 13)
        Me.Label22.TabIndex = 27
        Me.Label22.Text = "Output"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(8, 77)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 13)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "String"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(8, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(26, 13)
        Me.Label24.TabIndex = 25
        Me.Label24.Text = "Hex"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCHAString
        '
        Me.txtCHAString.Location = New System.Drawing.Point(79, 74)
        Me.txtCHAString.Name = "txtCHAString"
        Me.txtCHAString.Size = New System.Drawing.Size(674, 20)
        Me.txtCHAString.TabIndex = 24
        '
        'txtCHAOutput
        '
        Me.txtCHAOutput.Location = New System.Drawing.Point(79, 100)
        Me.txtCHAOutput.Multiline = True
        Me.txtCHAOutput.Name = "txtCHAOutput"
        Me.txtCHAOutput.Size = New System.Drawing.Size(674, 93)
        Me.txtCHAOutput.TabIndex = 23
        '
        'txtCHAHex
        '
        Me.txtCHAHex.Location = New System.Drawing.Point(79, 3)
        Me.txtCHAHex.Multiline = True
        Me.txtCHAHex.Name = "txtCHAHex"
        Me.txtCHAHex.Size = New System.Drawing.Size(674, 65)
        Me.txtCHAHex.TabIndex = 22
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.butConvertHDDEC)
        Me.TabPage8.Controls.Add(Me.butConvertHDHex)
        Me.TabPage8.Controls.Add(Me.Label14)
        Me.TabPage8.Controls.Add(Me.Label13)
        Me.TabPage8.Controls.Add(Me.txtHDHFinal)
        Me.TabPage8.Controls.Add(Me.Label12)
        Me.TabPage8.Controls.Add(Me.Label11)
        Me.TabPage8.Controls.Add(Me.Label10)
        Me.TabPage8.Controls.Add(Me.Label9)
        Me.TabPage8.Controls.Add(Me.txtHDHBaseOffset)
        Me.TabPage8.Controls.Add(Me.txtHDDOffset)
        Me.TabPage8.Controls.Add(Me.txtHDDBaseOffset)
        Me.TabPage8.Controls.Add(Me.txtHDDFinal)
        Me.TabPage8.Controls.Add(Me.txtHDHOffset)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(790, 467)
        Me.TabPage8.TabIndex = 1
        Me.TabPage8.Text = "Hex & Decimal"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'butConvertHDDEC
        '
        Me.butConvertHDDEC.Location = New System.Drawing.Point(401, 113)
        Me.butConvertHDDEC.Name = "butConvertHDDEC"
        Me.butConvertHDDEC.Size = New System.Drawing.Size(130, 25)
        Me.butConvertHDDEC.TabIndex = 13
        Me.butConvertHDDEC.Values.Text = "Using Decimal Values"
        '
        'butConvertHDHex
        '
        Me.butConvertHDHex.Location = New System.Drawing.Point(105, 113)
        Me.butConvertHDHex.Name = "butConvertHDHex"
        Me.butConvertHDHex.Size = New System.Drawing.Size(131, 25)
        Me.butConvertHDHex.TabIndex = 12
        Me.butConvertHDHex.Values.Text = "Using HEX Values"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 61)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(93, 13)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "Hex Base + Offset"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(283, 61)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(112, 13)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "Decimal Base + Offset"
        '
        'txtHDHFinal
        '
        Me.txtHDHFinal.Location = New System.Drawing.Point(105, 58)
        Me.txtHDHFinal.Name = "txtHDHFinal"
        Me.txtHDHFinal.ReadOnly = True
        Me.txtHDHFinal.Size = New System.Drawing.Size(172, 20)
        Me.txtHDHFinal.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(283, 35)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(76, 13)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Decimal Offset"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 35)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Hex Offset"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 13)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Hex Base Offset"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(283, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(103, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Decimal Base Offset"
        '
        'txtHDHBaseOffset
        '
        Me.txtHDHBaseOffset.Location = New System.Drawing.Point(105, 6)
        Me.txtHDHBaseOffset.Name = "txtHDHBaseOffset"
        Me.txtHDHBaseOffset.Size = New System.Drawing.Size(172, 20)
        Me.txtHDHBaseOffset.TabIndex = 4
        Me.txtHDHBaseOffset.Text = "0"
        '
        'txtHDDOffset
        '
        Me.txtHDDOffset.Location = New System.Drawing.Point(401, 87)
        Me.txtHDDOffset.Name = "txtHDDOffset"
        Me.txtHDDOffset.Size = New System.Drawing.Size(172, 20)
        Me.txtHDDOffset.TabIndex = 3
        Me.txtHDDOffset.Text = "0"
        '
        'txtHDDBaseOffset
        '
        Me.txtHDDBaseOffset.Location = New System.Drawing.Point(401, 6)
        Me.txtHDDBaseOffset.Name = "txtHDDBaseOffset"
        Me.txtHDDBaseOffset.Size = New System.Drawing.Size(172, 20)
        Me.txtHDDBaseOffset.TabIndex = 2
        Me.txtHDDBaseOffset.Text = "0"
        '
        'txtHDDFinal
        '
        Me.txtHDDFinal.Location = New System.Drawing.Point(401, 58)
        Me.txtHDDFinal.Name = "txtHDDFinal"
        Me.txtHDDFinal.ReadOnly = True
        Me.txtHDDFinal.Size = New System.Drawing.Size(172, 20)
        Me.txtHDDFinal.TabIndex = 1
        '
        'txtHDHOffset
        '
        Me.txtHDHOffset.Location = New System.Drawing.Point(105, 32)
        Me.txtHDHOffset.Name = "txtHDHOffset"
        Me.txtHDHOffset.Size = New System.Drawing.Size(172, 20)
        Me.txtHDHOffset.TabIndex = 0
        Me.txtHDHOffset.Text = "0"
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.butCEntryCalculateMain)
        Me.TabPage13.Controls.Add(Me.Label29)
        Me.TabPage13.Controls.Add(Me.Label28)
        Me.TabPage13.Controls.Add(Me.Label27)
        Me.TabPage13.Controls.Add(Me.Label26)
        Me.TabPage13.Controls.Add(Me.Label25)
        Me.TabPage13.Controls.Add(Me.Label21)
        Me.TabPage13.Controls.Add(Me.Label20)
        Me.TabPage13.Controls.Add(Me.Label19)
        Me.TabPage13.Controls.Add(Me.txtCEPMain)
        Me.TabPage13.Controls.Add(Me.txtCEPMinus)
        Me.TabPage13.Controls.Add(Me.butCEntryCalculateVKP)
        Me.TabPage13.Controls.Add(Me.txtCEPReverse)
        Me.TabPage13.Controls.Add(Me.txtCEPStart)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(790, 467)
        Me.TabPage13.TabIndex = 2
        Me.TabPage13.Text = "Entry Point"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'butCEntryCalculateMain
        '
        Me.butCEntryCalculateMain.Location = New System.Drawing.Point(162, 136)
        Me.butCEntryCalculateMain.Name = "butCEntryCalculateMain"
        Me.butCEntryCalculateMain.Size = New System.Drawing.Size(137, 25)
        Me.butCEntryCalculateMain.TabIndex = 13
        Me.butCEntryCalculateMain.Values.Text = "Convert (MAIN > VKP)"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(285, 95)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(29, 13)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "HEX"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(285, 69)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 13)
        Me.Label28.TabIndex = 11
        Me.Label28.Text = "HEX"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(285, 40)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 13)
        Me.Label27.TabIndex = 10
        Me.Label27.Text = "HEX"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(285, 17)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 13)
        Me.Label26.TabIndex = 9
        Me.Label26.Text = "HEX"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(16, 92)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(64, 13)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "MAIN Value"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(16, 66)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(58, 13)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "(+/-) Offset"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(16, 40)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(83, 13)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "Reversed (VKP)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(16, 14)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(58, 13)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "VKP Value"
        '
        'txtCEPMain
        '
        Me.txtCEPMain.Location = New System.Drawing.Point(116, 92)
        Me.txtCEPMain.Name = "txtCEPMain"
        Me.txtCEPMain.Size = New System.Drawing.Size(163, 20)
        Me.txtCEPMain.TabIndex = 4
        '
        'txtCEPMinus
        '
        Me.txtCEPMinus.Location = New System.Drawing.Point(116, 66)
        Me.txtCEPMinus.Name = "txtCEPMinus"
        Me.txtCEPMinus.Size = New System.Drawing.Size(163, 20)
        Me.txtCEPMinus.TabIndex = 3
        '
        'butCEntryCalculateVKP
        '
        Me.butCEntryCalculateVKP.Location = New System.Drawing.Point(19, 136)
        Me.butCEntryCalculateVKP.Name = "butCEntryCalculateVKP"
        Me.butCEntryCalculateVKP.Size = New System.Drawing.Size(137, 25)
        Me.butCEntryCalculateVKP.TabIndex = 2
        Me.butCEntryCalculateVKP.Values.Text = "Convert (VKP > MAIN)"
        '
        'txtCEPReverse
        '
        Me.txtCEPReverse.Location = New System.Drawing.Point(116, 40)
        Me.txtCEPReverse.Name = "txtCEPReverse"
        Me.txtCEPReverse.ReadOnly = True
        Me.txtCEPReverse.Size = New System.Drawing.Size(163, 20)
        Me.txtCEPReverse.TabIndex = 1
        '
        'txtCEPStart
        '
        Me.txtCEPStart.Location = New System.Drawing.Point(116, 14)
        Me.txtCEPStart.Name = "txtCEPStart"
        Me.txtCEPStart.Size = New System.Drawing.Size(163, 20)
        Me.txtCEPStart.TabIndex = 0
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.KryptonSplitContainer3)
        Me.TabPage9.Controls.Add(Me.ToolStrip6)
        Me.TabPage9.Location = New System.Drawing.Point(4, 31)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(804, 499)
        Me.TabPage9.TabIndex = 5
        Me.TabPage9.Text = "View Flash"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'KryptonSplitContainer3
        '
        Me.KryptonSplitContainer3.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer3.Location = New System.Drawing.Point(0, 25)
        Me.KryptonSplitContainer3.Name = "KryptonSplitContainer3"
        '
        'KryptonSplitContainer3.Panel1
        '
        Me.KryptonSplitContainer3.Panel1.Controls.Add(Me.LBoxVF)
        Me.KryptonSplitContainer3.Panel1.Controls.Add(Me.KryptonHeader4)
        '
        'KryptonSplitContainer3.Panel2
        '
        Me.KryptonSplitContainer3.Panel2.Controls.Add(Me.KryptonHeader5)
        Me.KryptonSplitContainer3.Panel2.Controls.Add(Me.WBrowser)
        Me.KryptonSplitContainer3.SeparatorStyle = ComponentFactory.Krypton.Toolkit.SeparatorStyle.HighProfile
        Me.KryptonSplitContainer3.Size = New System.Drawing.Size(804, 474)
        Me.KryptonSplitContainer3.SplitterDistance = 286
        Me.KryptonSplitContainer3.TabIndex = 2
        '
        'LBoxVF
        '
        Me.LBoxVF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBoxVF.FormattingEnabled = True
        Me.LBoxVF.IntegralHeight = False
        Me.LBoxVF.Location = New System.Drawing.Point(0, 22)
        Me.LBoxVF.Name = "LBoxVF"
        Me.LBoxVF.Size = New System.Drawing.Size(286, 452)
        Me.LBoxVF.TabIndex = 2
        '
        'KryptonHeader4
        '
        Me.KryptonHeader4.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonHeader4.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeader4.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeader4.Name = "KryptonHeader4"
        Me.KryptonHeader4.Size = New System.Drawing.Size(286, 22)
        Me.KryptonHeader4.TabIndex = 2
        Me.KryptonHeader4.Values.Description = ""
        Me.KryptonHeader4.Values.Heading = "Flash Files"
        '
        'KryptonHeader5
        '
        Me.KryptonHeader5.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonHeader5.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeader5.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeader5.Name = "KryptonHeader5"
        Me.KryptonHeader5.Size = New System.Drawing.Size(513, 22)
        Me.KryptonHeader5.TabIndex = 3
        Me.KryptonHeader5.Values.Description = ""
        Me.KryptonHeader5.Values.Heading = "Flash Viewer"
        '
        'WBrowser
        '
        Me.WBrowser.Location = New System.Drawing.Point(3, 28)
        Me.WBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WBrowser.Name = "WBrowser"
        Me.WBrowser.ScrollBarsEnabled = False
        Me.WBrowser.Size = New System.Drawing.Size(176, 230)
        Me.WBrowser.TabIndex = 1
        Me.WBrowser.Url = New System.Uri("", System.UriKind.Relative)
        '
        'ToolStrip6
        '
        Me.ToolStrip6.AutoSize = False
        Me.ToolStrip6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ToolStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.txtVFPath, Me.butVFOpen})
        Me.ToolStrip6.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.Size = New System.Drawing.Size(804, 25)
        Me.ToolStrip6.TabIndex = 1
        Me.ToolStrip6.Text = "ToolStrip6"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(30, 22)
        Me.ToolStripLabel2.Text = "Path"
        '
        'txtVFPath
        '
        Me.txtVFPath.AutoSize = False
        Me.txtVFPath.Name = "txtVFPath"
        Me.txtVFPath.Size = New System.Drawing.Size(100, 25)
        '
        'butVFOpen
        '
        Me.butVFOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butVFOpen.Image = CType(resources.GetObject("butVFOpen.Image"), System.Drawing.Image)
        Me.butVFOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butVFOpen.Name = "butVFOpen"
        Me.butVFOpen.Size = New System.Drawing.Size(23, 22)
        Me.butVFOpen.Text = "Open"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TabControl2)
        Me.TabPage3.ImageIndex = 4
        Me.TabPage3.Location = New System.Drawing.Point(4, 31)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(804, 499)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Options"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage10)
        Me.TabControl2.Controls.Add(Me.TabPage15)
        Me.TabControl2.Controls.Add(Me.TabPage11)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(804, 499)
        Me.TabControl2.TabIndex = 7
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.chkRemoveBlankLines)
        Me.TabPage4.Controls.Add(Me.chkAddPatchName)
        Me.TabPage4.Controls.Add(Me.chkRemoveComments)
        Me.TabPage4.Controls.Add(Me.txtPlusOffset)
        Me.TabPage4.Controls.Add(Me.chkPlusRemove)
        Me.TabPage4.Controls.Add(Me.chkPlusOffset)
        Me.TabPage4.Controls.Add(Me.chkPlus0)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(796, 473)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "VKP"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'chkRemoveBlankLines
        '
        Me.chkRemoveBlankLines.AutoSize = True
        Me.chkRemoveBlankLines.Location = New System.Drawing.Point(6, 121)
        Me.chkRemoveBlankLines.Name = "chkRemoveBlankLines"
        Me.chkRemoveBlankLines.Size = New System.Drawing.Size(124, 17)
        Me.chkRemoveBlankLines.TabIndex = 13
        Me.chkRemoveBlankLines.Text = "Remove Blank Lines"
        Me.chkRemoveBlankLines.UseVisualStyleBackColor = True
        '
        'chkAddPatchName
        '
        Me.chkAddPatchName.AutoSize = True
        Me.chkAddPatchName.Location = New System.Drawing.Point(6, 98)
        Me.chkAddPatchName.Name = "chkAddPatchName"
        Me.chkAddPatchName.Size = New System.Drawing.Size(221, 17)
        Me.chkAddPatchName.TabIndex = 12
        Me.chkAddPatchName.Text = "Add Patch Name To Start Of Each Patch"
        Me.chkAddPatchName.UseVisualStyleBackColor = True
        '
        'chkRemoveComments
        '
        Me.chkRemoveComments.AutoSize = True
        Me.chkRemoveComments.Location = New System.Drawing.Point(6, 75)
        Me.chkRemoveComments.Name = "chkRemoveComments"
        Me.chkRemoveComments.Size = New System.Drawing.Size(157, 17)
        Me.chkRemoveComments.TabIndex = 11
        Me.chkRemoveComments.Text = "Remove Starting Comments"
        Me.chkRemoveComments.UseVisualStyleBackColor = True
        '
        'txtPlusOffset
        '
        Me.txtPlusOffset.Enabled = False
        Me.txtPlusOffset.Location = New System.Drawing.Point(155, 29)
        Me.txtPlusOffset.Name = "txtPlusOffset"
        Me.txtPlusOffset.Size = New System.Drawing.Size(223, 20)
        Me.txtPlusOffset.TabIndex = 10
        Me.txtPlusOffset.Text = "+44140000"
        '
        'chkPlusRemove
        '
        Me.chkPlusRemove.AutoSize = True
        Me.chkPlusRemove.Enabled = False
        Me.chkPlusRemove.Location = New System.Drawing.Point(6, 6)
        Me.chkPlusRemove.Name = "chkPlusRemove"
        Me.chkPlusRemove.Size = New System.Drawing.Size(125, 17)
        Me.chkPlusRemove.TabIndex = 9
        Me.chkPlusRemove.Text = "Remove All + Offsets"
        Me.chkPlusRemove.UseVisualStyleBackColor = True
        '
        'chkPlusOffset
        '
        Me.chkPlusOffset.AutoSize = True
        Me.chkPlusOffset.Enabled = False
        Me.chkPlusOffset.Location = New System.Drawing.Point(6, 29)
        Me.chkPlusOffset.Name = "chkPlusOffset"
        Me.chkPlusOffset.Size = New System.Drawing.Size(151, 17)
        Me.chkPlusOffset.TabIndex = 8
        Me.chkPlusOffset.Text = "Add +Offset To First Patch"
        Me.chkPlusOffset.UseVisualStyleBackColor = True
        '
        'chkPlus0
        '
        Me.chkPlus0.AutoSize = True
        Me.chkPlus0.Checked = True
        Me.chkPlus0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPlus0.Location = New System.Drawing.Point(6, 52)
        Me.chkPlus0.Name = "chkPlus0"
        Me.chkPlus0.Size = New System.Drawing.Size(147, 17)
        Me.chkPlus0.TabIndex = 7
        Me.chkPlus0.Text = "Add +0 Between Patches"
        Me.chkPlus0.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label7)
        Me.TabPage6.Controls.Add(Me.txtCFoldersPad)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(796, 473)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "Change Folders"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Pad With"
        '
        'txtCFoldersPad
        '
        Me.txtCFoldersPad.Location = New System.Drawing.Point(59, 7)
        Me.txtCFoldersPad.Name = "txtCFoldersPad"
        Me.txtCFoldersPad.Size = New System.Drawing.Size(100, 20)
        Me.txtCFoldersPad.TabIndex = 0
        Me.txtCFoldersPad.Text = "0"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Label16)
        Me.TabPage10.Controls.Add(Me.Label15)
        Me.TabPage10.Controls.Add(Me.txtOptionsVFHeight)
        Me.TabPage10.Controls.Add(Me.txtOptionsVFWidth)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(796, 473)
        Me.TabPage10.TabIndex = 2
        Me.TabPage10.Text = "View Flash"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(4, 36)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 13)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Height"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(4, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Width"
        '
        'txtOptionsVFHeight
        '
        Me.txtOptionsVFHeight.Location = New System.Drawing.Point(55, 33)
        Me.txtOptionsVFHeight.Name = "txtOptionsVFHeight"
        Me.txtOptionsVFHeight.Size = New System.Drawing.Size(126, 20)
        Me.txtOptionsVFHeight.TabIndex = 1
        Me.txtOptionsVFHeight.Text = "230"
        '
        'txtOptionsVFWidth
        '
        Me.txtOptionsVFWidth.Location = New System.Drawing.Point(55, 7)
        Me.txtOptionsVFWidth.Name = "txtOptionsVFWidth"
        Me.txtOptionsVFWidth.Size = New System.Drawing.Size(126, 20)
        Me.txtOptionsVFWidth.TabIndex = 0
        Me.txtOptionsVFWidth.Text = "176"
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.ButSaveOptions)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(796, 473)
        Me.TabPage11.TabIndex = 3
        Me.TabPage11.Text = "Save Options"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'ButSaveOptions
        '
        Me.ButSaveOptions.Location = New System.Drawing.Point(4, 3)
        Me.ButSaveOptions.Name = "ButSaveOptions"
        Me.ButSaveOptions.Size = New System.Drawing.Size(90, 25)
        Me.ButSaveOptions.TabIndex = 0
        Me.ButSaveOptions.Values.Text = "Save Options"
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.txtLog)
        Me.TabPage12.Location = New System.Drawing.Point(4, 31)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(804, 499)
        Me.TabPage12.TabIndex = 6
        Me.TabPage12.Text = "Log"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'txtLog
        '
        Me.txtLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLog.Location = New System.Drawing.Point(0, 0)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLog.Size = New System.Drawing.Size(804, 499)
        Me.txtLog.TabIndex = 0
        Me.txtLog.WordWrap = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "8.ico")
        Me.ImageList1.Images.SetKeyName(1, "52.ico")
        Me.ImageList1.Images.SetKeyName(2, "15.ico")
        Me.ImageList1.Images.SetKeyName(3, "96.ico")
        Me.ImageList1.Images.SetKeyName(4, "44.ico")
        Me.ImageList1.Images.SetKeyName(5, "80.ico")
        '
        'SDialog
        '
        Me.SDialog.DefaultExt = "vkp"
        Me.SDialog.Filter = "vkp files|*.vkp|AllF files|*.*"
        '
        'ODialog
        '
        Me.ODialog.FileName = "OpenFileDialog1"
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.Label30)
        Me.TabPage15.Controls.Add(Me.txtOptionsEPOffset)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(796, 473)
        Me.TabPage15.TabIndex = 4
        Me.TabPage15.Text = "Entry Point"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(4, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(35, 13)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "Offset"
        '
        'txtOptionsEPOffset
        '
        Me.txtOptionsEPOffset.Location = New System.Drawing.Point(55, 13)
        Me.txtOptionsEPOffset.Name = "txtOptionsEPOffset"
        Me.txtOptionsEPOffset.Size = New System.Drawing.Size(126, 20)
        Me.txtOptionsEPOffset.TabIndex = 3
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(812, 534)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "vkpCombiner 0.6 © teltador"
        CType(Me.KryptonSplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer1.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer1.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.Panel.ResumeLayout(False)
        Me.KryptonHeaderGroup1.Panel.PerformLayout()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.ResumeLayout(False)
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        CType(Me.KryptonSplitContainer2.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer2.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer2.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer2.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup2.Panel.ResumeLayout(False)
        Me.KryptonHeaderGroup2.Panel.PerformLayout()
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup2.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.KryptonHeaderGroup3.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup3.Panel.ResumeLayout(False)
        Me.KryptonHeaderGroup3.Panel.PerformLayout()
        CType(Me.KryptonHeaderGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup3.ResumeLayout(False)
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.KryptonSplitContainer5.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer5.Panel1.ResumeLayout(False)
        Me.KryptonSplitContainer5.Panel1.PerformLayout()
        CType(Me.KryptonSplitContainer5.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer5.ResumeLayout(False)
        CType(Me.KryptonHeader2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonHeader1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonSplitContainer6.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer6.Panel1.ResumeLayout(False)
        Me.KryptonSplitContainer6.Panel1.PerformLayout()
        CType(Me.KryptonSplitContainer6.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer6.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer6.ResumeLayout(False)
        CType(Me.KryptonHeader3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonHeaderGroup4.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup4.Panel.ResumeLayout(False)
        Me.KryptonHeaderGroup4.Panel.PerformLayout()
        CType(Me.KryptonHeaderGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup4.ResumeLayout(False)
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.ButRevert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButConvert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        CType(Me.butCHAHex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butCHAText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.butConvertHDDEC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butConvertHDHex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        CType(Me.butCEntryCalculateMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butCEntryCalculateVKP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        CType(Me.KryptonSplitContainer3.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer3.Panel1.ResumeLayout(False)
        Me.KryptonSplitContainer3.Panel1.PerformLayout()
        CType(Me.KryptonSplitContainer3.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer3.Panel2.ResumeLayout(False)
        Me.KryptonSplitContainer3.Panel2.PerformLayout()
        CType(Me.KryptonSplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer3.ResumeLayout(False)
        CType(Me.KryptonHeader4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonHeader5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        CType(Me.ButSaveOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
