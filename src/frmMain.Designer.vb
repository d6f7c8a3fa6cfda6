Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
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
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Partea 2-a", System.Windows.Forms.HorizontalAlignment.Center)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Partea 3-a", System.Windows.Forms.HorizontalAlignment.Center)
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tabPrincipal = New System.Windows.Forms.TabControl
        Me.pgFileImmovables = New System.Windows.Forms.TabPage
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btEditAddressLand = New System.Windows.Forms.Button
        Me.lblAddressLand = New System.Windows.Forms.Label
        Me.txtAddressLand = New System.Windows.Forms.TextBox
        Me.btEditLand = New System.Windows.Forms.Button
        Me.lblNOTES = New System.Windows.Forms.Label
        Me.txtNOTES = New System.Windows.Forms.TextBox
        Me.txtCADSECTOR = New System.Windows.Forms.TextBox
        Me.lblCADSECTOR = New System.Windows.Forms.Label
        Me.txtCADGENNO = New System.Windows.Forms.TextBox
        Me.lblCADGENNO = New System.Windows.Forms.Label
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.pgCoords = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lstEntities = New System.Windows.Forms.ListBox
        Me.mnuEntities = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuFilter = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSelect = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSelectZoom = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportPolilinieDinDXFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportPolilinieInDXFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.toolbarCoordGrid = New System.Windows.Forms.ToolStrip
        Me.btAddEntity = New System.Windows.Forms.ToolStripDropDownButton
        Me.AdaugaConstructieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdaugaTerenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btEditEntity = New System.Windows.Forms.ToolStripDropDownButton
        Me.EditeazaDenumireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditeazaCoordonateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btDelEntity = New System.Windows.Forms.ToolStripButton
        Me.btExitEntity = New System.Windows.Forms.ToolStripButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.dgCoords = New System.Windows.Forms.DataGridView
        Me.cNr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cX = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cY = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pgTextual = New System.Windows.Forms.TabPage
        Me.tabLayoutParcelBuildings = New System.Windows.Forms.TableLayoutPanel
        Me.grpParcels = New System.Windows.Forms.GroupBox
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.tlbParcels = New System.Windows.Forms.ToolStrip
        Me.btAddParcel = New System.Windows.Forms.ToolStripButton
        Me.btEditParcel = New System.Windows.Forms.ToolStripButton
        Me.btDelParcel = New System.Windows.Forms.ToolStripButton
        Me.dgParcels = New System.Windows.Forms.DataGridView
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column22 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.USECATEGORY = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtLegalParcelsArea = New System.Windows.Forms.TextBox
        Me.txtTotalParcelsArea = New System.Windows.Forms.TextBox
        Me.lblLegalParcelsArea = New System.Windows.Forms.Label
        Me.lblTotalParcelsArea = New System.Windows.Forms.Label
        Me.grpBuildings = New System.Windows.Forms.GroupBox
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.tlbBuildings = New System.Windows.Forms.ToolStrip
        Me.btAddBuilding = New System.Windows.Forms.ToolStripButton
        Me.btEditBuilding = New System.Windows.Forms.ToolStripButton
        Me.btDelBuilding = New System.Windows.Forms.ToolStripButton
        Me.btCancelBuilding = New System.Windows.Forms.ToolStripButton
        Me.dgBuildings = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column36 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clmDestCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LEVELSNO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IUNO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TAXVALUE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NOTES = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtLegalBuildingsArea = New System.Windows.Forms.TextBox
        Me.txtTotalBuildingsArea = New System.Windows.Forms.TextBox
        Me.lblLegalBuildingsArea = New System.Windows.Forms.Label
        Me.lblTotalBuildingsArea = New System.Windows.Forms.Label
        Me.pgIndUnit = New System.Windows.Forms.TabPage
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.grpIndividualUnit = New System.Windows.Forms.GroupBox
        Me.dgIndividualUnit = New System.Windows.Forms.DataGridView
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSupConst = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSupUtila = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cboLANDDIVISIONTYPE = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cboCommonPartsType = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tlbIndividualUnit = New System.Windows.Forms.ToolStrip
        Me.btAddIndUnit = New System.Windows.Forms.ToolStripButton
        Me.btEditIndUnit = New System.Windows.Forms.ToolStripButton
        Me.btDelIndUnit = New System.Windows.Forms.ToolStripButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtCommonParts = New System.Windows.Forms.TextBox
        Me.tlbCommonParts = New System.Windows.Forms.ToolStrip
        Me.btEditCommonParts = New System.Windows.Forms.ToolStripButton
        Me.grpIndUnitBuildings = New System.Windows.Forms.GroupBox
        Me.lstBuildings = New System.Windows.Forms.ListBox
        Me.pgRegistration = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lstRegistration = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.btAddRegistration = New System.Windows.Forms.ToolStripButton
        Me.btEditRegistration = New System.Windows.Forms.ToolStripButton
        Me.btDelRegistration = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.pgContested = New System.Windows.Forms.TabPage
        Me.grpContested = New System.Windows.Forms.GroupBox
        Me.dgContested = New System.Windows.Forms.DataGridView
        Me.CONTESTEDNUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SOLUTIONNUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SOLUTIONDATE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip
        Me.btAddContested = New System.Windows.Forms.ToolStripButton
        Me.btEditContested = New System.Windows.Forms.ToolStripButton
        Me.btDelContested = New System.Windows.Forms.ToolStripButton
        Me.tabCGContent = New System.Windows.Forms.TabControl
        Me.tpSketch = New System.Windows.Forms.TabPage
        Me.tlbMapControls = New System.Windows.Forms.ToolStrip
        Me.btMapSelect = New System.Windows.Forms.ToolStripButton
        Me.btMapPan = New System.Windows.Forms.ToolStripButton
        Me.btMapZoomIn = New System.Windows.Forms.ToolStripButton
        Me.btMapZoomOut = New System.Windows.Forms.ToolStripButton
        Me.btMapZoomExtent = New System.Windows.Forms.ToolStripButton
        Me.btViewTextual = New System.Windows.Forms.ToolStripButton
        Me.btMapMeasure = New System.Windows.Forms.ToolStripButton
        Me.tlbchkPoint = New System.Windows.Forms.ToolStripButton
        Me.tlbchkEntity = New System.Windows.Forms.ToolStripButton
        Me.tlbchkTopology = New System.Windows.Forms.ToolStripButton
        Me.tlbCleanSelection = New System.Windows.Forms.ToolStripButton
        Me.tlbCleanFilter = New System.Windows.Forms.ToolStripButton
        Me.tlbVerify = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lblScaleLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblScaleValue = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblCoordinatesValue = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblInfoStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.VIEWMAP = New GenerareCG.MapControl(Me.components)
        Me.tpFile = New System.Windows.Forms.TabPage
        Me.webViewExtras = New System.Windows.Forms.WebBrowser
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.btnRefreshExtras = New System.Windows.Forms.ToolStripButton
        Me.mnuImmovables = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuExportDXF = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FisierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FisierNouToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator
        Me.DeschideFisierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SalveazaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SalveazaCaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmSalvareTemporara = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmDeschideSalvareTemporara = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator
        Me.IesireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VizualizareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RedesenareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InverseazaXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Stereo30BucurestiStereo1970RomaniaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptiuniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ValidareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnCorectie = New System.Windows.Forms.ToolStripMenuItem
        Me.SetariToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AnexeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FisaDeInterviuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IndexAlfabeticToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegistreCadastraleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AjutorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AjutorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.InformatiiToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator
        Me.DespreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.popupCoordonate = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuInserareCoord = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCopiazaCoor = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStergePctCoor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.tabPrincipal.SuspendLayout()
        Me.pgFileImmovables.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.pgCoords.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.mnuEntities.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.toolbarCoordGrid.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.dgCoords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pgTextual.SuspendLayout()
        Me.tabLayoutParcelBuildings.SuspendLayout()
        Me.grpParcels.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.tlbParcels.SuspendLayout()
        CType(Me.dgParcels, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBuildings.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.tlbBuildings.SuspendLayout()
        CType(Me.dgBuildings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pgIndUnit.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.grpIndividualUnit.SuspendLayout()
        CType(Me.dgIndividualUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlbIndividualUnit.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.tlbCommonParts.SuspendLayout()
        Me.grpIndUnitBuildings.SuspendLayout()
        Me.pgRegistration.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.pgContested.SuspendLayout()
        Me.grpContested.SuspendLayout()
        CType(Me.dgContested, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip4.SuspendLayout()
        Me.tabCGContent.SuspendLayout()
        Me.tpSketch.SuspendLayout()
        Me.tlbMapControls.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.tpFile.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.mnuImmovables.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.popupCoordonate.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 28)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tabPrincipal)
        Me.SplitContainer1.Panel1MinSize = 410
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.tabCGContent)
        Me.SplitContainer1.Size = New System.Drawing.Size(1355, 884)
        Me.SplitContainer1.SplitterDistance = 546
        Me.SplitContainer1.SplitterWidth = 9
        Me.SplitContainer1.TabIndex = 0
        '
        'tabPrincipal
        '
        Me.tabPrincipal.Controls.Add(Me.pgFileImmovables)
        Me.tabPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.tabPrincipal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabPrincipal.Name = "tabPrincipal"
        Me.tabPrincipal.SelectedIndex = 0
        Me.tabPrincipal.Size = New System.Drawing.Size(544, 882)
        Me.tabPrincipal.TabIndex = 1
        '
        'pgFileImmovables
        '
        Me.pgFileImmovables.Controls.Add(Me.SplitContainer3)
        Me.pgFileImmovables.Location = New System.Drawing.Point(4, 25)
        Me.pgFileImmovables.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pgFileImmovables.Name = "pgFileImmovables"
        Me.pgFileImmovables.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pgFileImmovables.Size = New System.Drawing.Size(536, 853)
        Me.pgFileImmovables.TabIndex = 1
        Me.pgFileImmovables.Text = "Detalii imobil"
        Me.pgFileImmovables.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(4, 4)
        Me.SplitContainer3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.GroupBox2)
        Me.SplitContainer3.Panel1MinSize = 270
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.tabOptions)
        Me.SplitContainer3.Size = New System.Drawing.Size(528, 845)
        Me.SplitContainer3.SplitterDistance = 334
        Me.SplitContainer3.SplitterWidth = 5
        Me.SplitContainer3.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btEditAddressLand)
        Me.GroupBox2.Controls.Add(Me.lblAddressLand)
        Me.GroupBox2.Controls.Add(Me.txtAddressLand)
        Me.GroupBox2.Controls.Add(Me.btEditLand)
        Me.GroupBox2.Controls.Add(Me.lblNOTES)
        Me.GroupBox2.Controls.Add(Me.txtNOTES)
        Me.GroupBox2.Controls.Add(Me.txtCADSECTOR)
        Me.GroupBox2.Controls.Add(Me.lblCADSECTOR)
        Me.GroupBox2.Controls.Add(Me.txtCADGENNO)
        Me.GroupBox2.Controls.Add(Me.lblCADGENNO)
        Me.GroupBox2.ContextMenuStrip = Me.mnuImmovables
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(526, 332)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Informatii imobil"
        '
        'btEditAddressLand
        '
        Me.btEditAddressLand.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btEditAddressLand.Enabled = False
        Me.btEditAddressLand.Image = CType(resources.GetObject("btEditAddressLand.Image"), System.Drawing.Image)
        Me.btEditAddressLand.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btEditAddressLand.Location = New System.Drawing.Point(338, 294)
        Me.btEditAddressLand.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btEditAddressLand.Name = "btEditAddressLand"
        Me.btEditAddressLand.Size = New System.Drawing.Size(175, 28)
        Me.btEditAddressLand.TabIndex = 9
        Me.btEditAddressLand.Text = "Editeaza Adresa (F3)"
        Me.btEditAddressLand.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btEditAddressLand.UseVisualStyleBackColor = True
        '
        'lblAddressLand
        '
        Me.lblAddressLand.AutoSize = True
        Me.lblAddressLand.Location = New System.Drawing.Point(12, 208)
        Me.lblAddressLand.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAddressLand.Name = "lblAddressLand"
        Me.lblAddressLand.Size = New System.Drawing.Size(95, 17)
        Me.lblAddressLand.TabIndex = 8
        Me.lblAddressLand.Text = "Adresa Teren"
        '
        'txtAddressLand
        '
        Me.txtAddressLand.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddressLand.Location = New System.Drawing.Point(129, 208)
        Me.txtAddressLand.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtAddressLand.Multiline = True
        Me.txtAddressLand.Name = "txtAddressLand"
        Me.txtAddressLand.ReadOnly = True
        Me.txtAddressLand.Size = New System.Drawing.Size(382, 78)
        Me.txtAddressLand.TabIndex = 7
        '
        'btEditLand
        '
        Me.btEditLand.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btEditLand.Image = CType(resources.GetObject("btEditLand.Image"), System.Drawing.Image)
        Me.btEditLand.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btEditLand.Location = New System.Drawing.Point(338, 172)
        Me.btEditLand.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btEditLand.Name = "btEditLand"
        Me.btEditLand.Size = New System.Drawing.Size(175, 28)
        Me.btEditLand.TabIndex = 6
        Me.btEditLand.Text = "Editeaza Teren (F2)"
        Me.btEditLand.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btEditLand.UseVisualStyleBackColor = True
        '
        'lblNOTES
        '
        Me.lblNOTES.AutoSize = True
        Me.lblNOTES.Location = New System.Drawing.Point(13, 86)
        Me.lblNOTES.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNOTES.Name = "lblNOTES"
        Me.lblNOTES.Size = New System.Drawing.Size(72, 17)
        Me.lblNOTES.TabIndex = 5
        Me.lblNOTES.Text = "Observatii"
        '
        'txtNOTES
        '
        Me.txtNOTES.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNOTES.Location = New System.Drawing.Point(129, 86)
        Me.txtNOTES.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtNOTES.Multiline = True
        Me.txtNOTES.Name = "txtNOTES"
        Me.txtNOTES.ReadOnly = True
        Me.txtNOTES.Size = New System.Drawing.Size(382, 78)
        Me.txtNOTES.TabIndex = 4
        '
        'txtCADSECTOR
        '
        Me.txtCADSECTOR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCADSECTOR.Location = New System.Drawing.Point(129, 54)
        Me.txtCADSECTOR.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtCADSECTOR.Name = "txtCADSECTOR"
        Me.txtCADSECTOR.ReadOnly = True
        Me.txtCADSECTOR.Size = New System.Drawing.Size(382, 22)
        Me.txtCADSECTOR.TabIndex = 3
        '
        'lblCADSECTOR
        '
        Me.lblCADSECTOR.AutoSize = True
        Me.lblCADSECTOR.Location = New System.Drawing.Point(12, 58)
        Me.lblCADSECTOR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCADSECTOR.Name = "lblCADSECTOR"
        Me.lblCADSECTOR.Size = New System.Drawing.Size(113, 17)
        Me.lblCADSECTOR.TabIndex = 2
        Me.lblCADSECTOR.Text = "Sector Cadastral"
        '
        'txtCADGENNO
        '
        Me.txtCADGENNO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCADGENNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCADGENNO.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.txtCADGENNO.Location = New System.Drawing.Point(129, 22)
        Me.txtCADGENNO.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtCADGENNO.Name = "txtCADGENNO"
        Me.txtCADGENNO.ReadOnly = True
        Me.txtCADGENNO.Size = New System.Drawing.Size(382, 23)
        Me.txtCADGENNO.TabIndex = 1
        '
        'lblCADGENNO
        '
        Me.lblCADGENNO.AutoSize = True
        Me.lblCADGENNO.Location = New System.Drawing.Point(12, 26)
        Me.lblCADGENNO.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCADGENNO.Name = "lblCADGENNO"
        Me.lblCADGENNO.Size = New System.Drawing.Size(112, 17)
        Me.lblCADGENNO.TabIndex = 0
        Me.lblCADGENNO.Text = "Numar CADGEN"
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.pgCoords)
        Me.tabOptions.Controls.Add(Me.pgTextual)
        Me.tabOptions.Controls.Add(Me.pgIndUnit)
        Me.tabOptions.Controls.Add(Me.pgRegistration)
        Me.tabOptions.Controls.Add(Me.pgContested)
        Me.tabOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabOptions.Location = New System.Drawing.Point(0, 0)
        Me.tabOptions.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabOptions.Multiline = True
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.SelectedIndex = 0
        Me.tabOptions.Size = New System.Drawing.Size(526, 504)
        Me.tabOptions.TabIndex = 3
        '
        'pgCoords
        '
        Me.pgCoords.Controls.Add(Me.TableLayoutPanel1)
        Me.pgCoords.Location = New System.Drawing.Point(4, 25)
        Me.pgCoords.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pgCoords.Name = "pgCoords"
        Me.pgCoords.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pgCoords.Size = New System.Drawing.Size(518, 475)
        Me.pgCoords.TabIndex = 0
        Me.pgCoords.Text = "Coordonate"
        Me.pgCoords.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 185.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(510, 467)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(502, 177)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(502, 177)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Entitati"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lstEntities)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(4, 19)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(494, 120)
        Me.Panel5.TabIndex = 2
        '
        'lstEntities
        '
        Me.lstEntities.ContextMenuStrip = Me.mnuEntities
        Me.lstEntities.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstEntities.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstEntities.FormattingEnabled = True
        Me.lstEntities.ItemHeight = 17
        Me.lstEntities.Location = New System.Drawing.Point(0, 0)
        Me.lstEntities.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lstEntities.Name = "lstEntities"
        Me.lstEntities.ScrollAlwaysVisible = True
        Me.lstEntities.Size = New System.Drawing.Size(494, 120)
        Me.lstEntities.TabIndex = 0
        '
        'mnuEntities
        '
        Me.mnuEntities.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.mnuEntities.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFilter, Me.mnuSelect, Me.mnuSelectZoom, Me.ImportPolilinieDinDXFToolStripMenuItem, Me.ExportPolilinieInDXFToolStripMenuItem})
        Me.mnuEntities.Name = "mnuEntities"
        Me.mnuEntities.Size = New System.Drawing.Size(242, 134)
        '
        'mnuFilter
        '
        Me.mnuFilter.Image = CType(resources.GetObject("mnuFilter.Image"), System.Drawing.Image)
        Me.mnuFilter.Name = "mnuFilter"
        Me.mnuFilter.Size = New System.Drawing.Size(241, 26)
        Me.mnuFilter.Text = "Filtreaza"
        '
        'mnuSelect
        '
        Me.mnuSelect.Image = CType(resources.GetObject("mnuSelect.Image"), System.Drawing.Image)
        Me.mnuSelect.Name = "mnuSelect"
        Me.mnuSelect.Size = New System.Drawing.Size(241, 26)
        Me.mnuSelect.Text = "Selecteaza"
        '
        'mnuSelectZoom
        '
        Me.mnuSelectZoom.Image = CType(resources.GetObject("mnuSelectZoom.Image"), System.Drawing.Image)
        Me.mnuSelectZoom.Name = "mnuSelectZoom"
        Me.mnuSelectZoom.Size = New System.Drawing.Size(241, 26)
        Me.mnuSelectZoom.Text = "Selecteaza si Centreaza"
        '
        'ImportPolilinieDinDXFToolStripMenuItem
        '
        Me.ImportPolilinieDinDXFToolStripMenuItem.Name = "ImportPolilinieDinDXFToolStripMenuItem"
        Me.ImportPolilinieDinDXFToolStripMenuItem.Size = New System.Drawing.Size(241, 26)
        Me.ImportPolilinieDinDXFToolStripMenuItem.Text = "Import polilinie din DXF"
        '
        'ExportPolilinieInDXFToolStripMenuItem
        '
        Me.ExportPolilinieInDXFToolStripMenuItem.Name = "ExportPolilinieInDXFToolStripMenuItem"
        Me.ExportPolilinieInDXFToolStripMenuItem.Size = New System.Drawing.Size(241, 26)
        Me.ExportPolilinieInDXFToolStripMenuItem.Text = "Export polilinie in DXF"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.toolbarCoordGrid)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(4, 139)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(494, 34)
        Me.Panel4.TabIndex = 1
        '
        'toolbarCoordGrid
        '
        Me.toolbarCoordGrid.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.toolbarCoordGrid.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.toolbarCoordGrid.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.toolbarCoordGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btAddEntity, Me.btEditEntity, Me.btDelEntity, Me.btExitEntity})
        Me.toolbarCoordGrid.Location = New System.Drawing.Point(0, 7)
        Me.toolbarCoordGrid.Name = "toolbarCoordGrid"
        Me.toolbarCoordGrid.Size = New System.Drawing.Size(494, 27)
        Me.toolbarCoordGrid.TabIndex = 0
        Me.toolbarCoordGrid.Text = "ToolStrip2"
        '
        'btAddEntity
        '
        Me.btAddEntity.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdaugaConstructieToolStripMenuItem, Me.AdaugaTerenToolStripMenuItem})
        Me.btAddEntity.Image = CType(resources.GetObject("btAddEntity.Image"), System.Drawing.Image)
        Me.btAddEntity.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btAddEntity.Name = "btAddEntity"
        Me.btAddEntity.Size = New System.Drawing.Size(95, 24)
        Me.btAddEntity.Text = "Adauga"
        '
        'AdaugaConstructieToolStripMenuItem
        '
        Me.AdaugaConstructieToolStripMenuItem.Name = "AdaugaConstructieToolStripMenuItem"
        Me.AdaugaConstructieToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.AdaugaConstructieToolStripMenuItem.Text = "Adauga Constructie"
        '
        'AdaugaTerenToolStripMenuItem
        '
        Me.AdaugaTerenToolStripMenuItem.Name = "AdaugaTerenToolStripMenuItem"
        Me.AdaugaTerenToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.AdaugaTerenToolStripMenuItem.Text = "Adauga Teren"
        '
        'btEditEntity
        '
        Me.btEditEntity.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditeazaDenumireToolStripMenuItem, Me.EditeazaCoordonateToolStripMenuItem})
        Me.btEditEntity.Image = CType(resources.GetObject("btEditEntity.Image"), System.Drawing.Image)
        Me.btEditEntity.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btEditEntity.Name = "btEditEntity"
        Me.btEditEntity.Size = New System.Drawing.Size(100, 24)
        Me.btEditEntity.Text = "Editeaza"
        '
        'EditeazaDenumireToolStripMenuItem
        '
        Me.EditeazaDenumireToolStripMenuItem.Name = "EditeazaDenumireToolStripMenuItem"
        Me.EditeazaDenumireToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.EditeazaDenumireToolStripMenuItem.Text = "Editeaza Denumire"
        '
        'EditeazaCoordonateToolStripMenuItem
        '
        Me.EditeazaCoordonateToolStripMenuItem.Name = "EditeazaCoordonateToolStripMenuItem"
        Me.EditeazaCoordonateToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.EditeazaCoordonateToolStripMenuItem.Text = "Editeaza Coordonate"
        '
        'btDelEntity
        '
        Me.btDelEntity.Image = CType(resources.GetObject("btDelEntity.Image"), System.Drawing.Image)
        Me.btDelEntity.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btDelEntity.Name = "btDelEntity"
        Me.btDelEntity.Size = New System.Drawing.Size(76, 24)
        Me.btDelEntity.Text = "Sterge"
        '
        'btExitEntity
        '
        Me.btExitEntity.Image = CType(resources.GetObject("btExitEntity.Image"), System.Drawing.Image)
        Me.btExitEntity.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btExitEntity.Name = "btExitEntity"
        Me.btExitEntity.Size = New System.Drawing.Size(87, 24)
        Me.btExitEntity.Text = "Renunta"
        Me.btExitEntity.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(4, 189)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(502, 274)
        Me.Panel3.TabIndex = 1
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.dgCoords)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(502, 274)
        Me.Panel6.TabIndex = 2
        '
        'dgCoords
        '
        Me.dgCoords.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCoords.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgCoords.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCoords.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNr, Me.cX, Me.cY})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgCoords.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgCoords.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgCoords.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.dgCoords.Location = New System.Drawing.Point(0, 0)
        Me.dgCoords.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dgCoords.Name = "dgCoords"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCoords.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgCoords.RowHeadersWidth = 15
        Me.dgCoords.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgCoords.RowTemplate.Height = 20
        Me.dgCoords.ShowCellErrors = False
        Me.dgCoords.ShowCellToolTips = False
        Me.dgCoords.ShowEditingIcon = False
        Me.dgCoords.ShowRowErrors = False
        Me.dgCoords.Size = New System.Drawing.Size(502, 274)
        Me.dgCoords.TabIndex = 0
        '
        'cNr
        '
        Me.cNr.DataPropertyName = "NO"
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cNr.DefaultCellStyle = DataGridViewCellStyle4
        Me.cNr.HeaderText = "Nr."
        Me.cNr.Name = "cNr"
        Me.cNr.ReadOnly = True
        Me.cNr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNr.ToolTipText = "Numarul punctului"
        Me.cNr.Width = 40
        '
        'cX
        '
        Me.cX.DataPropertyName = "X"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.NullValue = "0.000"
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cX.DefaultCellStyle = DataGridViewCellStyle5
        Me.cX.HeaderText = "Nord"
        Me.cX.Name = "cX"
        Me.cX.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cX.ToolTipText = "Coordonata X a punctului"
        Me.cX.Width = 80
        '
        'cY
        '
        Me.cY.DataPropertyName = "Y"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.NullValue = "0.000"
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cY.DefaultCellStyle = DataGridViewCellStyle6
        Me.cY.HeaderText = "Est"
        Me.cY.Name = "cY"
        Me.cY.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cY.ToolTipText = "Coordonata Y a punctului"
        Me.cY.Width = 80
        '
        'pgTextual
        '
        Me.pgTextual.Controls.Add(Me.tabLayoutParcelBuildings)
        Me.pgTextual.Location = New System.Drawing.Point(4, 25)
        Me.pgTextual.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pgTextual.Name = "pgTextual"
        Me.pgTextual.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pgTextual.Size = New System.Drawing.Size(518, 475)
        Me.pgTextual.TabIndex = 1
        Me.pgTextual.Text = "Parcele si Constructii"
        Me.pgTextual.UseVisualStyleBackColor = True
        '
        'tabLayoutParcelBuildings
        '
        Me.tabLayoutParcelBuildings.ColumnCount = 1
        Me.tabLayoutParcelBuildings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tabLayoutParcelBuildings.Controls.Add(Me.grpParcels, 0, 0)
        Me.tabLayoutParcelBuildings.Controls.Add(Me.grpBuildings, 0, 1)
        Me.tabLayoutParcelBuildings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabLayoutParcelBuildings.Location = New System.Drawing.Point(4, 4)
        Me.tabLayoutParcelBuildings.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabLayoutParcelBuildings.Name = "tabLayoutParcelBuildings"
        Me.tabLayoutParcelBuildings.RowCount = 2
        Me.tabLayoutParcelBuildings.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tabLayoutParcelBuildings.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tabLayoutParcelBuildings.Size = New System.Drawing.Size(510, 467)
        Me.tabLayoutParcelBuildings.TabIndex = 29
        '
        'grpParcels
        '
        Me.grpParcels.Controls.Add(Me.Panel12)
        Me.grpParcels.Controls.Add(Me.txtLegalParcelsArea)
        Me.grpParcels.Controls.Add(Me.txtTotalParcelsArea)
        Me.grpParcels.Controls.Add(Me.lblLegalParcelsArea)
        Me.grpParcels.Controls.Add(Me.lblTotalParcelsArea)
        Me.grpParcels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpParcels.Location = New System.Drawing.Point(4, 4)
        Me.grpParcels.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpParcels.Name = "grpParcels"
        Me.grpParcels.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpParcels.Size = New System.Drawing.Size(502, 225)
        Me.grpParcels.TabIndex = 29
        Me.grpParcels.TabStop = False
        Me.grpParcels.Text = "Parcele"
        '
        'Panel12
        '
        Me.Panel12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel12.Controls.Add(Me.tlbParcels)
        Me.Panel12.Controls.Add(Me.dgParcels)
        Me.Panel12.Location = New System.Drawing.Point(5, 15)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(487, 159)
        Me.Panel12.TabIndex = 27
        '
        'tlbParcels
        '
        Me.tlbParcels.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlbParcels.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tlbParcels.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.tlbParcels.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btAddParcel, Me.btEditParcel, Me.btDelParcel})
        Me.tlbParcels.Location = New System.Drawing.Point(0, 132)
        Me.tlbParcels.Name = "tlbParcels"
        Me.tlbParcels.Size = New System.Drawing.Size(487, 27)
        Me.tlbParcels.TabIndex = 26
        Me.tlbParcels.Text = "ToolStrip5"
        '
        'btAddParcel
        '
        Me.btAddParcel.Image = CType(resources.GetObject("btAddParcel.Image"), System.Drawing.Image)
        Me.btAddParcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btAddParcel.Name = "btAddParcel"
        Me.btAddParcel.Size = New System.Drawing.Size(114, 24)
        Me.btAddParcel.Text = "Adauga (F4)"
        '
        'btEditParcel
        '
        Me.btEditParcel.Image = CType(resources.GetObject("btEditParcel.Image"), System.Drawing.Image)
        Me.btEditParcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btEditParcel.Name = "btEditParcel"
        Me.btEditParcel.Size = New System.Drawing.Size(152, 24)
        Me.btEditParcel.Text = "Editeaza (Ctrl+F4)"
        '
        'btDelParcel
        '
        Me.btDelParcel.Image = CType(resources.GetObject("btDelParcel.Image"), System.Drawing.Image)
        Me.btDelParcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btDelParcel.Name = "btDelParcel"
        Me.btDelParcel.Size = New System.Drawing.Size(76, 24)
        Me.btDelParcel.Text = "Sterge"
        '
        'dgParcels
        '
        Me.dgParcels.AllowUserToAddRows = False
        Me.dgParcels.AllowUserToDeleteRows = False
        Me.dgParcels.AllowUserToResizeRows = False
        Me.dgParcels.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgParcels.CausesValidation = False
        Me.dgParcels.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgParcels.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgParcels.ColumnHeadersHeight = 30
        Me.dgParcels.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column19, Me.Column20, Me.Column22, Me.USECATEGORY, Me.Column23, Me.Column24, Me.Column25, Me.Column26, Me.Column16, Me.Column27})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgParcels.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgParcels.Location = New System.Drawing.Point(0, 0)
        Me.dgParcels.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dgParcels.Name = "dgParcels"
        Me.dgParcels.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgParcels.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgParcels.RowHeadersWidth = 20
        Me.dgParcels.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgParcels.Size = New System.Drawing.Size(487, 124)
        Me.dgParcels.TabIndex = 25
        '
        'Column19
        '
        Me.Column19.DataPropertyName = "NUMBER"
        Me.Column19.HeaderText = "Nr. Parcela"
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        '
        'Column20
        '
        Me.Column20.DataPropertyName = "MEASUREDAREA"
        Me.Column20.HeaderText = "S. Masurata"
        Me.Column20.Name = "Column20"
        Me.Column20.ReadOnly = True
        '
        'Column22
        '
        Me.Column22.DataPropertyName = "INTRAVILAN"
        Me.Column22.FalseValue = ""
        Me.Column22.HeaderText = "Intravilan"
        Me.Column22.IndeterminateValue = ""
        Me.Column22.Name = "Column22"
        Me.Column22.ReadOnly = True
        Me.Column22.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column22.TrueValue = ""
        '
        'USECATEGORY
        '
        Me.USECATEGORY.DataPropertyName = "USECATEGORY"
        Me.USECATEGORY.HeaderText = "Cat. folosinta"
        Me.USECATEGORY.Name = "USECATEGORY"
        Me.USECATEGORY.ReadOnly = True
        '
        'Column23
        '
        Me.Column23.DataPropertyName = "TAXVALUE"
        Me.Column23.HeaderText = "Valoare impozitare"
        Me.Column23.Name = "Column23"
        Me.Column23.ReadOnly = True
        Me.Column23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column24
        '
        Me.Column24.DataPropertyName = "TITLENO"
        Me.Column24.HeaderText = "Nr. Titlu"
        Me.Column24.Name = "Column24"
        Me.Column24.ReadOnly = True
        '
        'Column25
        '
        Me.Column25.DataPropertyName = "LANDPLOTNO"
        Me.Column25.HeaderText = "Tarla"
        Me.Column25.Name = "Column25"
        Me.Column25.ReadOnly = True
        '
        'Column26
        '
        Me.Column26.DataPropertyName = "PARCELNO"
        Me.Column26.HeaderText = "Parcela"
        Me.Column26.Name = "Column26"
        Me.Column26.ReadOnly = True
        '
        'Column16
        '
        Me.Column16.DataPropertyName = "TOPONO"
        Me.Column16.HeaderText = "Nr. Topografic"
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        '
        'Column27
        '
        Me.Column27.DataPropertyName = "NOTES"
        Me.Column27.HeaderText = "Mentiuni"
        Me.Column27.Name = "Column27"
        Me.Column27.ReadOnly = True
        '
        'txtLegalParcelsArea
        '
        Me.txtLegalParcelsArea.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLegalParcelsArea.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtLegalParcelsArea.Location = New System.Drawing.Point(361, 193)
        Me.txtLegalParcelsArea.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtLegalParcelsArea.Name = "txtLegalParcelsArea"
        Me.txtLegalParcelsArea.Size = New System.Drawing.Size(132, 22)
        Me.txtLegalParcelsArea.TabIndex = 23
        Me.txtLegalParcelsArea.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTotalParcelsArea
        '
        Me.txtTotalParcelsArea.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotalParcelsArea.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotalParcelsArea.Location = New System.Drawing.Point(9, 193)
        Me.txtTotalParcelsArea.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTotalParcelsArea.Name = "txtTotalParcelsArea"
        Me.txtTotalParcelsArea.ReadOnly = True
        Me.txtTotalParcelsArea.Size = New System.Drawing.Size(120, 22)
        Me.txtTotalParcelsArea.TabIndex = 22
        Me.txtTotalParcelsArea.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLegalParcelsArea
        '
        Me.lblLegalParcelsArea.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLegalParcelsArea.AutoSize = True
        Me.lblLegalParcelsArea.Location = New System.Drawing.Point(358, 176)
        Me.lblLegalParcelsArea.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLegalParcelsArea.Name = "lblLegalParcelsArea"
        Me.lblLegalParcelsArea.Size = New System.Drawing.Size(128, 17)
        Me.lblLegalParcelsArea.TabIndex = 21
        Me.lblLegalParcelsArea.Text = "Total Sup. din Acte"
        '
        'lblTotalParcelsArea
        '
        Me.lblTotalParcelsArea.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotalParcelsArea.AutoSize = True
        Me.lblTotalParcelsArea.Location = New System.Drawing.Point(5, 176)
        Me.lblTotalParcelsArea.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTotalParcelsArea.Name = "lblTotalParcelsArea"
        Me.lblTotalParcelsArea.Size = New System.Drawing.Size(136, 17)
        Me.lblTotalParcelsArea.TabIndex = 20
        Me.lblTotalParcelsArea.Text = "Total Sup. Masurata"
        '
        'grpBuildings
        '
        Me.grpBuildings.Controls.Add(Me.Panel13)
        Me.grpBuildings.Controls.Add(Me.txtLegalBuildingsArea)
        Me.grpBuildings.Controls.Add(Me.txtTotalBuildingsArea)
        Me.grpBuildings.Controls.Add(Me.lblLegalBuildingsArea)
        Me.grpBuildings.Controls.Add(Me.lblTotalBuildingsArea)
        Me.grpBuildings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBuildings.Location = New System.Drawing.Point(4, 237)
        Me.grpBuildings.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpBuildings.Name = "grpBuildings"
        Me.grpBuildings.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpBuildings.Size = New System.Drawing.Size(502, 226)
        Me.grpBuildings.TabIndex = 28
        Me.grpBuildings.TabStop = False
        Me.grpBuildings.Text = "Constructii"
        '
        'Panel13
        '
        Me.Panel13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel13.Controls.Add(Me.tlbBuildings)
        Me.Panel13.Controls.Add(Me.dgBuildings)
        Me.Panel13.Location = New System.Drawing.Point(4, 20)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(498, 151)
        Me.Panel13.TabIndex = 26
        '
        'tlbBuildings
        '
        Me.tlbBuildings.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlbBuildings.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tlbBuildings.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.tlbBuildings.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btAddBuilding, Me.btEditBuilding, Me.btDelBuilding, Me.btCancelBuilding})
        Me.tlbBuildings.Location = New System.Drawing.Point(0, 124)
        Me.tlbBuildings.Name = "tlbBuildings"
        Me.tlbBuildings.Size = New System.Drawing.Size(498, 27)
        Me.tlbBuildings.TabIndex = 27
        Me.tlbBuildings.Text = "ToolStrip6"
        '
        'btAddBuilding
        '
        Me.btAddBuilding.Image = CType(resources.GetObject("btAddBuilding.Image"), System.Drawing.Image)
        Me.btAddBuilding.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btAddBuilding.Name = "btAddBuilding"
        Me.btAddBuilding.Size = New System.Drawing.Size(114, 24)
        Me.btAddBuilding.Text = "Adauga (F5)"
        '
        'btEditBuilding
        '
        Me.btEditBuilding.Image = CType(resources.GetObject("btEditBuilding.Image"), System.Drawing.Image)
        Me.btEditBuilding.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btEditBuilding.Name = "btEditBuilding"
        Me.btEditBuilding.Size = New System.Drawing.Size(152, 24)
        Me.btEditBuilding.Text = "Editeaza (Ctrl+F5)"
        '
        'btDelBuilding
        '
        Me.btDelBuilding.Image = CType(resources.GetObject("btDelBuilding.Image"), System.Drawing.Image)
        Me.btDelBuilding.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btDelBuilding.Name = "btDelBuilding"
        Me.btDelBuilding.Size = New System.Drawing.Size(76, 24)
        Me.btDelBuilding.Text = "Sterge"
        '
        'btCancelBuilding
        '
        Me.btCancelBuilding.Image = CType(resources.GetObject("btCancelBuilding.Image"), System.Drawing.Image)
        Me.btCancelBuilding.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btCancelBuilding.Name = "btCancelBuilding"
        Me.btCancelBuilding.Size = New System.Drawing.Size(87, 24)
        Me.btCancelBuilding.Text = "Renunta"
        Me.btCancelBuilding.Visible = False
        '
        'dgBuildings
        '
        Me.dgBuildings.AllowUserToAddRows = False
        Me.dgBuildings.AllowUserToDeleteRows = False
        Me.dgBuildings.AllowUserToResizeRows = False
        Me.dgBuildings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgBuildings.CausesValidation = False
        Me.dgBuildings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgBuildings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgBuildings.ColumnHeadersHeight = 30
        Me.dgBuildings.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column36, Me.Column2, Me.Column3, Me.clmDestCode, Me.LEVELSNO, Me.IUNO, Me.TAXVALUE, Me.Column17, Me.NOTES})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgBuildings.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgBuildings.Location = New System.Drawing.Point(0, 0)
        Me.dgBuildings.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dgBuildings.Name = "dgBuildings"
        Me.dgBuildings.ReadOnly = True
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgBuildings.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgBuildings.RowHeadersWidth = 20
        Me.dgBuildings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgBuildings.Size = New System.Drawing.Size(489, 117)
        Me.dgBuildings.TabIndex = 25
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "INDEX"
        Me.Column1.HeaderText = "Nr. Constr"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 60
        '
        'Column36
        '
        Me.Column36.DataPropertyName = "ISLEGAL"
        Me.Column36.HeaderText = "Are acte"
        Me.Column36.Name = "Column36"
        Me.Column36.ReadOnly = True
        Me.Column36.Width = 50
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "MEASUREDAREA"
        Me.Column2.HeaderText = "S. Masurata"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "TOTALAREA"
        Me.Column3.HeaderText = "S. Desfasurata"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'clmDestCode
        '
        Me.clmDestCode.DataPropertyName = "BUILDINGDESTINATION"
        Me.clmDestCode.HeaderText = "Cod Destinatie"
        Me.clmDestCode.Name = "clmDestCode"
        Me.clmDestCode.ReadOnly = True
        Me.clmDestCode.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'LEVELSNO
        '
        Me.LEVELSNO.DataPropertyName = "LEVELSNO"
        Me.LEVELSNO.HeaderText = "Nr. Nivele"
        Me.LEVELSNO.Name = "LEVELSNO"
        Me.LEVELSNO.ReadOnly = True
        '
        'IUNO
        '
        Me.IUNO.DataPropertyName = "IUNO"
        Me.IUNO.HeaderText = "Nr. Apartamente"
        Me.IUNO.Name = "IUNO"
        Me.IUNO.ReadOnly = True
        '
        'TAXVALUE
        '
        Me.TAXVALUE.DataPropertyName = "TAXVALUE"
        Me.TAXVALUE.HeaderText = "Valoare impozitare"
        Me.TAXVALUE.Name = "TAXVALUE"
        Me.TAXVALUE.ReadOnly = True
        '
        'Column17
        '
        Me.Column17.DataPropertyName = "TOPONO"
        Me.Column17.HeaderText = "Nr. Topografic"
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        '
        'NOTES
        '
        Me.NOTES.DataPropertyName = "NOTES"
        Me.NOTES.HeaderText = "Mentiuni"
        Me.NOTES.Name = "NOTES"
        Me.NOTES.ReadOnly = True
        '
        'txtLegalBuildingsArea
        '
        Me.txtLegalBuildingsArea.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLegalBuildingsArea.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtLegalBuildingsArea.Location = New System.Drawing.Point(362, 194)
        Me.txtLegalBuildingsArea.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtLegalBuildingsArea.Name = "txtLegalBuildingsArea"
        Me.txtLegalBuildingsArea.Size = New System.Drawing.Size(132, 22)
        Me.txtLegalBuildingsArea.TabIndex = 23
        Me.txtLegalBuildingsArea.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTotalBuildingsArea
        '
        Me.txtTotalBuildingsArea.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotalBuildingsArea.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotalBuildingsArea.Location = New System.Drawing.Point(9, 194)
        Me.txtTotalBuildingsArea.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTotalBuildingsArea.Name = "txtTotalBuildingsArea"
        Me.txtTotalBuildingsArea.ReadOnly = True
        Me.txtTotalBuildingsArea.Size = New System.Drawing.Size(120, 22)
        Me.txtTotalBuildingsArea.TabIndex = 22
        Me.txtTotalBuildingsArea.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLegalBuildingsArea
        '
        Me.lblLegalBuildingsArea.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLegalBuildingsArea.AutoSize = True
        Me.lblLegalBuildingsArea.Location = New System.Drawing.Point(358, 175)
        Me.lblLegalBuildingsArea.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLegalBuildingsArea.Name = "lblLegalBuildingsArea"
        Me.lblLegalBuildingsArea.Size = New System.Drawing.Size(128, 17)
        Me.lblLegalBuildingsArea.TabIndex = 21
        Me.lblLegalBuildingsArea.Text = "Total Sup. din Acte"
        '
        'lblTotalBuildingsArea
        '
        Me.lblTotalBuildingsArea.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotalBuildingsArea.AutoSize = True
        Me.lblTotalBuildingsArea.Location = New System.Drawing.Point(5, 175)
        Me.lblTotalBuildingsArea.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTotalBuildingsArea.Name = "lblTotalBuildingsArea"
        Me.lblTotalBuildingsArea.Size = New System.Drawing.Size(136, 17)
        Me.lblTotalBuildingsArea.TabIndex = 20
        Me.lblTotalBuildingsArea.Text = "Total Sup. Masurata"
        '
        'pgIndUnit
        '
        Me.pgIndUnit.Controls.Add(Me.SplitContainer4)
        Me.pgIndUnit.Controls.Add(Me.grpIndUnitBuildings)
        Me.pgIndUnit.Location = New System.Drawing.Point(4, 25)
        Me.pgIndUnit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pgIndUnit.Name = "pgIndUnit"
        Me.pgIndUnit.Size = New System.Drawing.Size(515, 468)
        Me.pgIndUnit.TabIndex = 2
        Me.pgIndUnit.Text = "Unitati individuale"
        Me.pgIndUnit.UseVisualStyleBackColor = True
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer4.Location = New System.Drawing.Point(4, 170)
        Me.SplitContainer4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.grpIndividualUnit)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.GroupBox3)
        Me.SplitContainer4.Size = New System.Drawing.Size(504, 266)
        Me.SplitContainer4.SplitterDistance = 130
        Me.SplitContainer4.SplitterWidth = 5
        Me.SplitContainer4.TabIndex = 31
        '
        'grpIndividualUnit
        '
        Me.grpIndividualUnit.Controls.Add(Me.dgIndividualUnit)
        Me.grpIndividualUnit.Controls.Add(Me.tlbIndividualUnit)
        Me.grpIndividualUnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpIndividualUnit.Location = New System.Drawing.Point(0, 0)
        Me.grpIndividualUnit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpIndividualUnit.Name = "grpIndividualUnit"
        Me.grpIndividualUnit.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpIndividualUnit.Size = New System.Drawing.Size(504, 130)
        Me.grpIndividualUnit.TabIndex = 30
        Me.grpIndividualUnit.TabStop = False
        Me.grpIndividualUnit.Text = "Unitati individuale"
        '
        'dgIndividualUnit
        '
        Me.dgIndividualUnit.AllowUserToAddRows = False
        Me.dgIndividualUnit.AllowUserToDeleteRows = False
        Me.dgIndividualUnit.AllowUserToResizeRows = False
        Me.dgIndividualUnit.CausesValidation = False
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgIndividualUnit.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgIndividualUnit.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgIndividualUnit.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column15, Me.colSupConst, Me.colSupUtila, Me.cboLANDDIVISIONTYPE, Me.Column11, Me.cboCommonPartsType, Me.Column13, Me.Column14})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgIndividualUnit.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgIndividualUnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgIndividualUnit.Location = New System.Drawing.Point(4, 19)
        Me.dgIndividualUnit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dgIndividualUnit.MultiSelect = False
        Me.dgIndividualUnit.Name = "dgIndividualUnit"
        Me.dgIndividualUnit.ReadOnly = True
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgIndividualUnit.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgIndividualUnit.RowHeadersVisible = False
        Me.dgIndividualUnit.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgIndividualUnit.Size = New System.Drawing.Size(496, 80)
        Me.dgIndividualUnit.TabIndex = 29
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "IDENTIFIER"
        DataGridViewCellStyle16.Format = "N0"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column4.HeaderText = "Identificator Cadastral"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.DataPropertyName = "SECTION"
        Me.Column5.HeaderText = "Tronson"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.DataPropertyName = "ENTRY"
        Me.Column6.HeaderText = "Scara"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.DataPropertyName = "IUID"
        Me.Column7.HeaderText = "IUID"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Visible = False
        '
        'Column8
        '
        Me.Column8.DataPropertyName = "FLOOR"
        Me.Column8.HeaderText = "Etaj"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.DataPropertyName = "APNO"
        Me.Column9.HeaderText = "Apartament"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'Column15
        '
        Me.Column15.HeaderText = "Column15"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        Me.Column15.Visible = False
        '
        'colSupConst
        '
        Me.colSupConst.DataPropertyName = "MEASUREDAREA"
        Me.colSupConst.HeaderText = "Sup. Construita"
        Me.colSupConst.Name = "colSupConst"
        Me.colSupConst.ReadOnly = True
        '
        'colSupUtila
        '
        Me.colSupUtila.DataPropertyName = "TOTALAREA"
        Me.colSupUtila.HeaderText = "Sup. Utila"
        Me.colSupUtila.Name = "colSupUtila"
        Me.colSupUtila.ReadOnly = True
        '
        'cboLANDDIVISIONTYPE
        '
        Me.cboLANDDIVISIONTYPE.DataPropertyName = "LANDDIVISIONTYPE"
        Me.cboLANDDIVISIONTYPE.HeaderText = "Tip Cota Teren"
        Me.cboLANDDIVISIONTYPE.Name = "cboLANDDIVISIONTYPE"
        Me.cboLANDDIVISIONTYPE.ReadOnly = True
        Me.cboLANDDIVISIONTYPE.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cboLANDDIVISIONTYPE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column11
        '
        Me.Column11.DataPropertyName = "LANDINDIVISIONAREA"
        Me.Column11.HeaderText = "Sup. Indiviza Teren"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        '
        'cboCommonPartsType
        '
        Me.cboCommonPartsType.DataPropertyName = "COMMONPARTSTYPE"
        Me.cboCommonPartsType.HeaderText = "Tip Cota Parti Comune"
        Me.cboCommonPartsType.Items.AddRange(New Object() {"MP", "PROCENTUAL", "FRACTIONAR"})
        Me.cboCommonPartsType.Name = "cboCommonPartsType"
        Me.cboCommonPartsType.ReadOnly = True
        Me.cboCommonPartsType.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cboCommonPartsType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column13
        '
        Me.Column13.DataPropertyName = "COMMONPARTSAREA"
        Me.Column13.HeaderText = "Sup. Parti Comune"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        '
        'Column14
        '
        Me.Column14.DataPropertyName = "NOTES"
        Me.Column14.HeaderText = "Mentiuni"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        '
        'tlbIndividualUnit
        '
        Me.tlbIndividualUnit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlbIndividualUnit.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tlbIndividualUnit.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.tlbIndividualUnit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btAddIndUnit, Me.btEditIndUnit, Me.btDelIndUnit})
        Me.tlbIndividualUnit.Location = New System.Drawing.Point(4, 99)
        Me.tlbIndividualUnit.Name = "tlbIndividualUnit"
        Me.tlbIndividualUnit.Size = New System.Drawing.Size(496, 27)
        Me.tlbIndividualUnit.TabIndex = 28
        Me.tlbIndividualUnit.Text = "ToolStrip7"
        '
        'btAddIndUnit
        '
        Me.btAddIndUnit.Image = CType(resources.GetObject("btAddIndUnit.Image"), System.Drawing.Image)
        Me.btAddIndUnit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btAddIndUnit.Name = "btAddIndUnit"
        Me.btAddIndUnit.Size = New System.Drawing.Size(114, 24)
        Me.btAddIndUnit.Text = "Adauga (F6)"
        '
        'btEditIndUnit
        '
        Me.btEditIndUnit.Image = CType(resources.GetObject("btEditIndUnit.Image"), System.Drawing.Image)
        Me.btEditIndUnit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btEditIndUnit.Name = "btEditIndUnit"
        Me.btEditIndUnit.Size = New System.Drawing.Size(152, 24)
        Me.btEditIndUnit.Text = "Editeaza (Ctrl+F6)"
        '
        'btDelIndUnit
        '
        Me.btDelIndUnit.Image = CType(resources.GetObject("btDelIndUnit.Image"), System.Drawing.Image)
        Me.btDelIndUnit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btDelIndUnit.Name = "btDelIndUnit"
        Me.btDelIndUnit.Size = New System.Drawing.Size(76, 24)
        Me.btDelIndUnit.Text = "Sterge"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtCommonParts)
        Me.GroupBox3.Controls.Add(Me.tlbCommonParts)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(504, 131)
        Me.GroupBox3.TabIndex = 31
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Parti Comune"
        '
        'txtCommonParts
        '
        Me.txtCommonParts.BackColor = System.Drawing.SystemColors.Window
        Me.txtCommonParts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCommonParts.Location = New System.Drawing.Point(4, 19)
        Me.txtCommonParts.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtCommonParts.Multiline = True
        Me.txtCommonParts.Name = "txtCommonParts"
        Me.txtCommonParts.ReadOnly = True
        Me.txtCommonParts.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCommonParts.Size = New System.Drawing.Size(496, 81)
        Me.txtCommonParts.TabIndex = 29
        '
        'tlbCommonParts
        '
        Me.tlbCommonParts.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlbCommonParts.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tlbCommonParts.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.tlbCommonParts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btEditCommonParts})
        Me.tlbCommonParts.Location = New System.Drawing.Point(4, 100)
        Me.tlbCommonParts.Name = "tlbCommonParts"
        Me.tlbCommonParts.Size = New System.Drawing.Size(496, 27)
        Me.tlbCommonParts.TabIndex = 28
        Me.tlbCommonParts.Text = "ToolStrip7"
        '
        'btEditCommonParts
        '
        Me.btEditCommonParts.Image = CType(resources.GetObject("btEditCommonParts.Image"), System.Drawing.Image)
        Me.btEditCommonParts.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btEditCommonParts.Name = "btEditCommonParts"
        Me.btEditCommonParts.Size = New System.Drawing.Size(177, 24)
        Me.btEditCommonParts.Text = "Adauga/Editeaza (F7)"
        '
        'grpIndUnitBuildings
        '
        Me.grpIndUnitBuildings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpIndUnitBuildings.Controls.Add(Me.lstBuildings)
        Me.grpIndUnitBuildings.Location = New System.Drawing.Point(4, 4)
        Me.grpIndUnitBuildings.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpIndUnitBuildings.Name = "grpIndUnitBuildings"
        Me.grpIndUnitBuildings.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpIndUnitBuildings.Size = New System.Drawing.Size(504, 159)
        Me.grpIndUnitBuildings.TabIndex = 29
        Me.grpIndUnitBuildings.TabStop = False
        Me.grpIndUnitBuildings.Text = "Constructii"
        '
        'lstBuildings
        '
        Me.lstBuildings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstBuildings.FormattingEnabled = True
        Me.lstBuildings.ItemHeight = 16
        Me.lstBuildings.Location = New System.Drawing.Point(8, 20)
        Me.lstBuildings.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lstBuildings.Name = "lstBuildings"
        Me.lstBuildings.ScrollAlwaysVisible = True
        Me.lstBuildings.Size = New System.Drawing.Size(484, 132)
        Me.lstBuildings.TabIndex = 25
        '
        'pgRegistration
        '
        Me.pgRegistration.Controls.Add(Me.GroupBox4)
        Me.pgRegistration.Location = New System.Drawing.Point(4, 25)
        Me.pgRegistration.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pgRegistration.Name = "pgRegistration"
        Me.pgRegistration.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pgRegistration.Size = New System.Drawing.Size(518, 475)
        Me.pgRegistration.TabIndex = 3
        Me.pgRegistration.Text = "Inscrieri"
        Me.pgRegistration.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel1)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(510, 467)
        Me.GroupBox4.TabIndex = 30
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Inscrieri"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lstRegistration)
        Me.Panel1.Controls.Add(Me.ToolStrip2)
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(4, 19)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(502, 444)
        Me.Panel1.TabIndex = 27
        '
        'lstRegistration
        '
        Me.lstRegistration.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lstRegistration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstRegistration.FullRowSelect = True
        Me.lstRegistration.GridLines = True
        ListViewGroup1.Header = "Partea 2-a"
        ListViewGroup1.HeaderAlignment = System.Windows.Forms.HorizontalAlignment.Center
        ListViewGroup1.Name = "grpLBPART2"
        ListViewGroup2.Header = "Partea 3-a"
        ListViewGroup2.HeaderAlignment = System.Windows.Forms.HorizontalAlignment.Center
        ListViewGroup2.Name = "grpLBPART3"
        Me.lstRegistration.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2})
        Me.lstRegistration.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstRegistration.HideSelection = False
        Me.lstRegistration.Location = New System.Drawing.Point(0, 0)
        Me.lstRegistration.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lstRegistration.MultiSelect = False
        Me.lstRegistration.Name = "lstRegistration"
        Me.lstRegistration.ShowItemToolTips = True
        Me.lstRegistration.Size = New System.Drawing.Size(502, 417)
        Me.lstRegistration.TabIndex = 27
        Me.lstRegistration.UseCompatibleStateImageBehavior = False
        Me.lstRegistration.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Referinta"
        Me.ColumnHeader5.Width = 68
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Tip Inscriere"
        Me.ColumnHeader1.Width = 79
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Tip Drept"
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Cota"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Titulari"
        Me.ColumnHeader4.Width = 128
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btAddRegistration, Me.btEditRegistration, Me.btDelRegistration})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 417)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(502, 27)
        Me.ToolStrip2.TabIndex = 29
        Me.ToolStrip2.Text = "ToolStrip7"
        '
        'btAddRegistration
        '
        Me.btAddRegistration.Image = CType(resources.GetObject("btAddRegistration.Image"), System.Drawing.Image)
        Me.btAddRegistration.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btAddRegistration.Name = "btAddRegistration"
        Me.btAddRegistration.Size = New System.Drawing.Size(114, 24)
        Me.btAddRegistration.Text = "Adauga (F8)"
        '
        'btEditRegistration
        '
        Me.btEditRegistration.Image = CType(resources.GetObject("btEditRegistration.Image"), System.Drawing.Image)
        Me.btEditRegistration.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btEditRegistration.Name = "btEditRegistration"
        Me.btEditRegistration.Size = New System.Drawing.Size(152, 24)
        Me.btEditRegistration.Text = "Editeaza (Ctrl+F8)"
        '
        'btDelRegistration
        '
        Me.btDelRegistration.Image = CType(resources.GetObject("btDelRegistration.Image"), System.Drawing.Image)
        Me.btDelRegistration.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btDelRegistration.Name = "btDelRegistration"
        Me.btDelRegistration.Size = New System.Drawing.Size(76, 24)
        Me.btDelRegistration.Text = "Sterge"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 407)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(483, 31)
        Me.ToolStrip1.TabIndex = 26
        Me.ToolStrip1.Text = "ToolStrip5"
        Me.ToolStrip1.Visible = False
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(114, 28)
        Me.ToolStripButton2.Text = "Adauga (F8)"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(152, 28)
        Me.ToolStripButton3.Text = "Editeaza (Ctrl+F8)"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(76, 28)
        Me.ToolStripButton4.Text = "Sterge"
        '
        'pgContested
        '
        Me.pgContested.Controls.Add(Me.grpContested)
        Me.pgContested.Location = New System.Drawing.Point(4, 25)
        Me.pgContested.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pgContested.Name = "pgContested"
        Me.pgContested.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pgContested.Size = New System.Drawing.Size(515, 468)
        Me.pgContested.TabIndex = 4
        Me.pgContested.Text = "Contestatii"
        Me.pgContested.UseVisualStyleBackColor = True
        '
        'grpContested
        '
        Me.grpContested.Controls.Add(Me.dgContested)
        Me.grpContested.Controls.Add(Me.ToolStrip4)
        Me.grpContested.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpContested.Location = New System.Drawing.Point(4, 4)
        Me.grpContested.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpContested.Name = "grpContested"
        Me.grpContested.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpContested.Size = New System.Drawing.Size(507, 460)
        Me.grpContested.TabIndex = 0
        Me.grpContested.TabStop = False
        Me.grpContested.Text = "Contestatii"
        '
        'dgContested
        '
        Me.dgContested.AllowUserToAddRows = False
        Me.dgContested.AllowUserToDeleteRows = False
        Me.dgContested.AllowUserToResizeRows = False
        Me.dgContested.CausesValidation = False
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgContested.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgContested.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgContested.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CONTESTEDNUMBER, Me.Column12, Me.SOLUTIONNUMBER, Me.SOLUTIONDATE})
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgContested.DefaultCellStyle = DataGridViewCellStyle18
        Me.dgContested.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgContested.Location = New System.Drawing.Point(4, 19)
        Me.dgContested.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dgContested.MultiSelect = False
        Me.dgContested.Name = "dgContested"
        Me.dgContested.ReadOnly = True
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgContested.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.dgContested.RowHeadersVisible = False
        Me.dgContested.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgContested.Size = New System.Drawing.Size(499, 410)
        Me.dgContested.TabIndex = 31
        '
        'CONTESTEDNUMBER
        '
        Me.CONTESTEDNUMBER.HeaderText = "Nr PV contestatie"
        Me.CONTESTEDNUMBER.Name = "CONTESTEDNUMBER"
        Me.CONTESTEDNUMBER.ReadOnly = True
        '
        'Column12
        '
        Me.Column12.DataPropertyName = "CONTESTEDDATE"
        Me.Column12.HeaderText = "Data PV contestatie"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        '
        'SOLUTIONNUMBER
        '
        Me.SOLUTIONNUMBER.HeaderText = "Numar PV Solutionare"
        Me.SOLUTIONNUMBER.Name = "SOLUTIONNUMBER"
        Me.SOLUTIONNUMBER.ReadOnly = True
        '
        'SOLUTIONDATE
        '
        Me.SOLUTIONDATE.HeaderText = "Data PV Solutionare"
        Me.SOLUTIONDATE.Name = "SOLUTIONDATE"
        Me.SOLUTIONDATE.ReadOnly = True
        '
        'ToolStrip4
        '
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip4.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btAddContested, Me.btEditContested, Me.btDelContested})
        Me.ToolStrip4.Location = New System.Drawing.Point(4, 429)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(499, 27)
        Me.ToolStrip4.TabIndex = 30
        Me.ToolStrip4.Text = "ToolStrip7"
        '
        'btAddContested
        '
        Me.btAddContested.Image = CType(resources.GetObject("btAddContested.Image"), System.Drawing.Image)
        Me.btAddContested.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btAddContested.Name = "btAddContested"
        Me.btAddContested.Size = New System.Drawing.Size(114, 24)
        Me.btAddContested.Text = "Adauga (F9)"
        '
        'btEditContested
        '
        Me.btEditContested.Image = CType(resources.GetObject("btEditContested.Image"), System.Drawing.Image)
        Me.btEditContested.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btEditContested.Name = "btEditContested"
        Me.btEditContested.Size = New System.Drawing.Size(152, 24)
        Me.btEditContested.Text = "Editeaza (Ctrl+F9)"
        '
        'btDelContested
        '
        Me.btDelContested.Image = CType(resources.GetObject("btDelContested.Image"), System.Drawing.Image)
        Me.btDelContested.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btDelContested.Name = "btDelContested"
        Me.btDelContested.Size = New System.Drawing.Size(76, 24)
        Me.btDelContested.Text = "Sterge"
        '
        'tabCGContent
        '
        Me.tabCGContent.Controls.Add(Me.tpSketch)
        Me.tabCGContent.Controls.Add(Me.tpFile)
        Me.tabCGContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabCGContent.Location = New System.Drawing.Point(0, 0)
        Me.tabCGContent.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabCGContent.Name = "tabCGContent"
        Me.tabCGContent.SelectedIndex = 0
        Me.tabCGContent.Size = New System.Drawing.Size(798, 882)
        Me.tabCGContent.TabIndex = 4
        '
        'tpSketch
        '
        Me.tpSketch.Controls.Add(Me.tlbMapControls)
        Me.tpSketch.Controls.Add(Me.StatusStrip1)
        Me.tpSketch.Controls.Add(Me.VIEWMAP)
        Me.tpSketch.Location = New System.Drawing.Point(4, 25)
        Me.tpSketch.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tpSketch.Name = "tpSketch"
        Me.tpSketch.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tpSketch.Size = New System.Drawing.Size(790, 853)
        Me.tpSketch.TabIndex = 0
        Me.tpSketch.Text = "Schita imobil"
        Me.tpSketch.UseVisualStyleBackColor = True
        '
        'tlbMapControls
        '
        Me.tlbMapControls.Dock = System.Windows.Forms.DockStyle.Left
        Me.tlbMapControls.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.tlbMapControls.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btMapSelect, Me.btMapPan, Me.btMapZoomIn, Me.btMapZoomOut, Me.btMapZoomExtent, Me.btViewTextual, Me.btMapMeasure, Me.tlbchkPoint, Me.tlbchkEntity, Me.tlbchkTopology, Me.tlbCleanSelection, Me.tlbCleanFilter, Me.tlbVerify})
        Me.tlbMapControls.Location = New System.Drawing.Point(4, 4)
        Me.tlbMapControls.Name = "tlbMapControls"
        Me.tlbMapControls.Size = New System.Drawing.Size(25, 816)
        Me.tlbMapControls.TabIndex = 1
        Me.tlbMapControls.Text = "ToolStrip1"
        '
        'btMapSelect
        '
        Me.btMapSelect.Checked = True
        Me.btMapSelect.CheckState = System.Windows.Forms.CheckState.Checked
        Me.btMapSelect.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btMapSelect.Image = CType(resources.GetObject("btMapSelect.Image"), System.Drawing.Image)
        Me.btMapSelect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btMapSelect.Name = "btMapSelect"
        Me.btMapSelect.Size = New System.Drawing.Size(22, 24)
        Me.btMapSelect.Text = "Selectare"
        '
        'btMapPan
        '
        Me.btMapPan.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btMapPan.Image = CType(resources.GetObject("btMapPan.Image"), System.Drawing.Image)
        Me.btMapPan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btMapPan.Name = "btMapPan"
        Me.btMapPan.Size = New System.Drawing.Size(22, 24)
        Me.btMapPan.Text = "Pan"
        '
        'btMapZoomIn
        '
        Me.btMapZoomIn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btMapZoomIn.Image = CType(resources.GetObject("btMapZoomIn.Image"), System.Drawing.Image)
        Me.btMapZoomIn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btMapZoomIn.Name = "btMapZoomIn"
        Me.btMapZoomIn.Size = New System.Drawing.Size(22, 24)
        Me.btMapZoomIn.Text = "Zoom In"
        '
        'btMapZoomOut
        '
        Me.btMapZoomOut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btMapZoomOut.Image = CType(resources.GetObject("btMapZoomOut.Image"), System.Drawing.Image)
        Me.btMapZoomOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btMapZoomOut.Name = "btMapZoomOut"
        Me.btMapZoomOut.Size = New System.Drawing.Size(22, 24)
        Me.btMapZoomOut.Text = "Zoom Out"
        '
        'btMapZoomExtent
        '
        Me.btMapZoomExtent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btMapZoomExtent.Image = CType(resources.GetObject("btMapZoomExtent.Image"), System.Drawing.Image)
        Me.btMapZoomExtent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btMapZoomExtent.Name = "btMapZoomExtent"
        Me.btMapZoomExtent.Size = New System.Drawing.Size(22, 24)
        Me.btMapZoomExtent.Text = "Zoom Extent"
        '
        'btViewTextual
        '
        Me.btViewTextual.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btViewTextual.Checked = True
        Me.btViewTextual.CheckOnClick = True
        Me.btViewTextual.CheckState = System.Windows.Forms.CheckState.Checked
        Me.btViewTextual.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btViewTextual.Image = CType(resources.GetObject("btViewTextual.Image"), System.Drawing.Image)
        Me.btViewTextual.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btViewTextual.Name = "btViewTextual"
        Me.btViewTextual.Size = New System.Drawing.Size(22, 24)
        Me.btViewTextual.Text = "Afiseaza datele textuale"
        '
        'btMapMeasure
        '
        Me.btMapMeasure.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btMapMeasure.Image = CType(resources.GetObject("btMapMeasure.Image"), System.Drawing.Image)
        Me.btMapMeasure.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btMapMeasure.Name = "btMapMeasure"
        Me.btMapMeasure.Size = New System.Drawing.Size(22, 24)
        Me.btMapMeasure.Text = "Masurare distante"
        '
        'tlbchkPoint
        '
        Me.tlbchkPoint.Checked = True
        Me.tlbchkPoint.CheckOnClick = True
        Me.tlbchkPoint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tlbchkPoint.Image = CType(resources.GetObject("tlbchkPoint.Image"), System.Drawing.Image)
        Me.tlbchkPoint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbchkPoint.Name = "tlbchkPoint"
        Me.tlbchkPoint.Size = New System.Drawing.Size(22, 24)
        Me.tlbchkPoint.ToolTipText = "Afiseaza/Ascunde Nr. Punct"
        '
        'tlbchkEntity
        '
        Me.tlbchkEntity.Checked = True
        Me.tlbchkEntity.CheckOnClick = True
        Me.tlbchkEntity.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tlbchkEntity.Image = CType(resources.GetObject("tlbchkEntity.Image"), System.Drawing.Image)
        Me.tlbchkEntity.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbchkEntity.Name = "tlbchkEntity"
        Me.tlbchkEntity.Size = New System.Drawing.Size(22, 24)
        Me.tlbchkEntity.ToolTipText = "Afiseaza/Ascunde Numar CADGENNO"
        '
        'tlbchkTopology
        '
        Me.tlbchkTopology.Checked = True
        Me.tlbchkTopology.CheckOnClick = True
        Me.tlbchkTopology.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tlbchkTopology.Enabled = False
        Me.tlbchkTopology.Image = CType(resources.GetObject("tlbchkTopology.Image"), System.Drawing.Image)
        Me.tlbchkTopology.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbchkTopology.Name = "tlbchkTopology"
        Me.tlbchkTopology.Size = New System.Drawing.Size(22, 24)
        Me.tlbchkTopology.ToolTipText = "Afiseaza Erori Topologice"
        '
        'tlbCleanSelection
        '
        Me.tlbCleanSelection.Enabled = False
        Me.tlbCleanSelection.Image = CType(resources.GetObject("tlbCleanSelection.Image"), System.Drawing.Image)
        Me.tlbCleanSelection.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbCleanSelection.Name = "tlbCleanSelection"
        Me.tlbCleanSelection.Size = New System.Drawing.Size(22, 24)
        Me.tlbCleanSelection.ToolTipText = "Curata Selectia"
        '
        'tlbCleanFilter
        '
        Me.tlbCleanFilter.Enabled = False
        Me.tlbCleanFilter.Image = CType(resources.GetObject("tlbCleanFilter.Image"), System.Drawing.Image)
        Me.tlbCleanFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbCleanFilter.Name = "tlbCleanFilter"
        Me.tlbCleanFilter.Size = New System.Drawing.Size(22, 24)
        Me.tlbCleanFilter.ToolTipText = "Curata Filtrarea"
        '
        'tlbVerify
        '
        Me.tlbVerify.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tlbVerify.Image = CType(resources.GetObject("tlbVerify.Image"), System.Drawing.Image)
        Me.tlbVerify.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbVerify.Name = "tlbVerify"
        Me.tlbVerify.Size = New System.Drawing.Size(22, 24)
        Me.tlbVerify.ToolTipText = "Validare"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblScaleLabel, Me.lblScaleValue, Me.lblCoordinatesValue, Me.lblInfoStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(4, 820)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(782, 29)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblScaleLabel
        '
        Me.lblScaleLabel.Name = "lblScaleLabel"
        Me.lblScaleLabel.Size = New System.Drawing.Size(45, 24)
        Me.lblScaleLabel.Text = "Scara"
        '
        'lblScaleValue
        '
        Me.lblScaleValue.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lblScaleValue.Name = "lblScaleValue"
        Me.lblScaleValue.Size = New System.Drawing.Size(56, 24)
        Me.lblScaleValue.Text = "1:1000"
        '
        'lblCoordinatesValue
        '
        Me.lblCoordinatesValue.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lblCoordinatesValue.Name = "lblCoordinatesValue"
        Me.lblCoordinatesValue.Size = New System.Drawing.Size(4, 24)
        '
        'lblInfoStatus
        '
        Me.lblInfoStatus.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lblInfoStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInfoStatus.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblInfoStatus.IsLink = True
        Me.lblInfoStatus.Name = "lblInfoStatus"
        Me.lblInfoStatus.Size = New System.Drawing.Size(657, 24)
        Me.lblInfoStatus.Spring = True
        Me.lblInfoStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VIEWMAP
        '
        Me.VIEWMAP.BackColor = System.Drawing.Color.White
        Me.VIEWMAP.ButtonIndex = GenerareCG.MapControl.ButtonsType.None
        Me.VIEWMAP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VIEWMAP.Filtered = False
        Me.VIEWMAP.Location = New System.Drawing.Point(4, 4)
        Me.VIEWMAP.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.VIEWMAP.Name = "VIEWMAP"
        Me.VIEWMAP.Rectangle = CType(resources.GetObject("VIEWMAP.Rectangle"), System.Drawing.RectangleF)
        Me.VIEWMAP.ShowEntityName = True
        Me.VIEWMAP.ShowErrors = True
        Me.VIEWMAP.ShowPointNo = True
        Me.VIEWMAP.ShowRectangle = False
        Me.VIEWMAP.Size = New System.Drawing.Size(782, 845)
        Me.VIEWMAP.TabIndex = 3
        '
        'tpFile
        '
        Me.tpFile.Controls.Add(Me.webViewExtras)
        Me.tpFile.Controls.Add(Me.ToolStrip3)
        Me.tpFile.Location = New System.Drawing.Point(4, 25)
        Me.tpFile.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tpFile.Name = "tpFile"
        Me.tpFile.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tpFile.Size = New System.Drawing.Size(788, 851)
        Me.tpFile.TabIndex = 1
        Me.tpFile.Text = "Extras"
        Me.tpFile.UseVisualStyleBackColor = True
        '
        'webViewExtras
        '
        Me.webViewExtras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webViewExtras.Location = New System.Drawing.Point(4, 31)
        Me.webViewExtras.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.webViewExtras.MinimumSize = New System.Drawing.Size(27, 25)
        Me.webViewExtras.Name = "webViewExtras"
        Me.webViewExtras.Size = New System.Drawing.Size(780, 816)
        Me.webViewExtras.TabIndex = 0
        '
        'ToolStrip3
        '
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnRefreshExtras})
        Me.ToolStrip3.Location = New System.Drawing.Point(4, 4)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(780, 27)
        Me.ToolStrip3.TabIndex = 1
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'btnRefreshExtras
        '
        Me.btnRefreshExtras.Image = CType(resources.GetObject("btnRefreshExtras.Image"), System.Drawing.Image)
        Me.btnRefreshExtras.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRefreshExtras.Name = "btnRefreshExtras"
        Me.btnRefreshExtras.Size = New System.Drawing.Size(140, 24)
        Me.btnRefreshExtras.Text = "Reincarca Extras"
        '
        'mnuImmovables
        '
        Me.mnuImmovables.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.mnuImmovables.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExportDXF})
        Me.mnuImmovables.Name = "mnuImmovables"
        Me.mnuImmovables.Size = New System.Drawing.Size(220, 28)
        '
        'mnuExportDXF
        '
        Me.mnuExportDXF.Name = "mnuExportDXF"
        Me.mnuExportDXF.Size = New System.Drawing.Size(219, 24)
        Me.mnuExportDXF.Text = "Exporta DXF imobilul"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FisierToolStripMenuItem, Me.VizualizareToolStripMenuItem, Me.OptiuniToolStripMenuItem, Me.AnexeToolStripMenuItem, Me.AjutorToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1355, 28)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FisierToolStripMenuItem
        '
        Me.FisierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FisierNouToolStripMenuItem, Me.ToolStripMenuItem9, Me.DeschideFisierToolStripMenuItem, Me.SalveazaToolStripMenuItem, Me.SalveazaCaToolStripMenuItem, Me.ToolStripSeparator1, Me.tsmSalvareTemporara, Me.tsmDeschideSalvareTemporara, Me.ToolStripMenuItem10, Me.IesireToolStripMenuItem})
        Me.FisierToolStripMenuItem.Name = "FisierToolStripMenuItem"
        Me.FisierToolStripMenuItem.Size = New System.Drawing.Size(55, 24)
        Me.FisierToolStripMenuItem.Text = "Fisier"
        '
        'FisierNouToolStripMenuItem
        '
        Me.FisierNouToolStripMenuItem.Image = CType(resources.GetObject("FisierNouToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FisierNouToolStripMenuItem.Name = "FisierNouToolStripMenuItem"
        Me.FisierNouToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.FisierNouToolStripMenuItem.Size = New System.Drawing.Size(273, 26)
        Me.FisierNouToolStripMenuItem.Text = "Fisier nou"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(270, 6)
        '
        'DeschideFisierToolStripMenuItem
        '
        Me.DeschideFisierToolStripMenuItem.Image = CType(resources.GetObject("DeschideFisierToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeschideFisierToolStripMenuItem.Name = "DeschideFisierToolStripMenuItem"
        Me.DeschideFisierToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.DeschideFisierToolStripMenuItem.Size = New System.Drawing.Size(273, 26)
        Me.DeschideFisierToolStripMenuItem.Text = "Deschide fisier"
        '
        'SalveazaToolStripMenuItem
        '
        Me.SalveazaToolStripMenuItem.Image = CType(resources.GetObject("SalveazaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SalveazaToolStripMenuItem.Name = "SalveazaToolStripMenuItem"
        Me.SalveazaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SalveazaToolStripMenuItem.Size = New System.Drawing.Size(273, 26)
        Me.SalveazaToolStripMenuItem.Text = "Salveaza"
        '
        'SalveazaCaToolStripMenuItem
        '
        Me.SalveazaCaToolStripMenuItem.Image = CType(resources.GetObject("SalveazaCaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SalveazaCaToolStripMenuItem.Name = "SalveazaCaToolStripMenuItem"
        Me.SalveazaCaToolStripMenuItem.Size = New System.Drawing.Size(273, 26)
        Me.SalveazaCaToolStripMenuItem.Text = "Salveaza ca ..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(270, 6)
        '
        'tsmSalvareTemporara
        '
        Me.tsmSalvareTemporara.Image = CType(resources.GetObject("tsmSalvareTemporara.Image"), System.Drawing.Image)
        Me.tsmSalvareTemporara.Name = "tsmSalvareTemporara"
        Me.tsmSalvareTemporara.Size = New System.Drawing.Size(273, 26)
        Me.tsmSalvareTemporara.Text = "Salvare Temporara"
        '
        'tsmDeschideSalvareTemporara
        '
        Me.tsmDeschideSalvareTemporara.Image = CType(resources.GetObject("tsmDeschideSalvareTemporara.Image"), System.Drawing.Image)
        Me.tsmDeschideSalvareTemporara.Name = "tsmDeschideSalvareTemporara"
        Me.tsmDeschideSalvareTemporara.Size = New System.Drawing.Size(273, 26)
        Me.tsmDeschideSalvareTemporara.Text = "Deschide Salvare Temporara"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(270, 6)
        '
        'IesireToolStripMenuItem
        '
        Me.IesireToolStripMenuItem.Image = CType(resources.GetObject("IesireToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IesireToolStripMenuItem.Name = "IesireToolStripMenuItem"
        Me.IesireToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.IesireToolStripMenuItem.Size = New System.Drawing.Size(273, 26)
        Me.IesireToolStripMenuItem.Text = "Iesire"
        '
        'VizualizareToolStripMenuItem
        '
        Me.VizualizareToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RedesenareToolStripMenuItem, Me.InverseazaXToolStripMenuItem, Me.Stereo30BucurestiStereo1970RomaniaToolStripMenuItem})
        Me.VizualizareToolStripMenuItem.Name = "VizualizareToolStripMenuItem"
        Me.VizualizareToolStripMenuItem.Size = New System.Drawing.Size(93, 24)
        Me.VizualizareToolStripMenuItem.Text = "Vizualizare"
        '
        'RedesenareToolStripMenuItem
        '
        Me.RedesenareToolStripMenuItem.Image = CType(resources.GetObject("RedesenareToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RedesenareToolStripMenuItem.Name = "RedesenareToolStripMenuItem"
        Me.RedesenareToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.RedesenareToolStripMenuItem.Size = New System.Drawing.Size(377, 26)
        Me.RedesenareToolStripMenuItem.Text = "Redesenare"
        '
        'InverseazaXToolStripMenuItem
        '
        Me.InverseazaXToolStripMenuItem.Image = CType(resources.GetObject("InverseazaXToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InverseazaXToolStripMenuItem.Name = "InverseazaXToolStripMenuItem"
        Me.InverseazaXToolStripMenuItem.Size = New System.Drawing.Size(377, 26)
        Me.InverseazaXToolStripMenuItem.Text = "Inverseaza XY"
        '
        'Stereo30BucurestiStereo1970RomaniaToolStripMenuItem
        '
        Me.Stereo30BucurestiStereo1970RomaniaToolStripMenuItem.Enabled = False
        Me.Stereo30BucurestiStereo1970RomaniaToolStripMenuItem.Image = CType(resources.GetObject("Stereo30BucurestiStereo1970RomaniaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Stereo30BucurestiStereo1970RomaniaToolStripMenuItem.Name = "Stereo30BucurestiStereo1970RomaniaToolStripMenuItem"
        Me.Stereo30BucurestiStereo1970RomaniaToolStripMenuItem.Size = New System.Drawing.Size(377, 26)
        Me.Stereo30BucurestiStereo1970RomaniaToolStripMenuItem.Text = "Stereo 30 Bucuresti -> Stereo 1970 Romania"
        '
        'OptiuniToolStripMenuItem
        '
        Me.OptiuniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ValidareToolStripMenuItem, Me.ToolStripSeparator2, Me.btnCorectie, Me.SetariToolStripMenuItem})
        Me.OptiuniToolStripMenuItem.Name = "OptiuniToolStripMenuItem"
        Me.OptiuniToolStripMenuItem.Size = New System.Drawing.Size(70, 24)
        Me.OptiuniToolStripMenuItem.Text = "Optiuni"
        '
        'ValidareToolStripMenuItem
        '
        Me.ValidareToolStripMenuItem.Image = CType(resources.GetObject("ValidareToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ValidareToolStripMenuItem.Name = "ValidareToolStripMenuItem"
        Me.ValidareToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.ValidareToolStripMenuItem.Text = "Validare"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(211, 6)
        '
        'btnCorectie
        '
        Me.btnCorectie.Image = CType(resources.GetObject("btnCorectie.Image"), System.Drawing.Image)
        Me.btnCorectie.Name = "btnCorectie"
        Me.btnCorectie.Size = New System.Drawing.Size(214, 26)
        Me.btnCorectie.Text = "Corectie proprietari"
        '
        'SetariToolStripMenuItem
        '
        Me.SetariToolStripMenuItem.Name = "SetariToolStripMenuItem"
        Me.SetariToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.SetariToolStripMenuItem.Text = "Setari"
        '
        'AnexeToolStripMenuItem
        '
        Me.AnexeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FisaDeInterviuToolStripMenuItem, Me.IndexAlfabeticToolStripMenuItem, Me.RegistreCadastraleToolStripMenuItem})
        Me.AnexeToolStripMenuItem.Name = "AnexeToolStripMenuItem"
        Me.AnexeToolStripMenuItem.Size = New System.Drawing.Size(62, 24)
        Me.AnexeToolStripMenuItem.Text = "Anexe"
        '
        'FisaDeInterviuToolStripMenuItem
        '
        Me.FisaDeInterviuToolStripMenuItem.Name = "FisaDeInterviuToolStripMenuItem"
        Me.FisaDeInterviuToolStripMenuItem.Size = New System.Drawing.Size(295, 26)
        Me.FisaDeInterviuToolStripMenuItem.Text = "Fisa de date a imobilului"
        '
        'IndexAlfabeticToolStripMenuItem
        '
        Me.IndexAlfabeticToolStripMenuItem.Name = "IndexAlfabeticToolStripMenuItem"
        Me.IndexAlfabeticToolStripMenuItem.Size = New System.Drawing.Size(295, 26)
        Me.IndexAlfabeticToolStripMenuItem.Text = "OPIS Alfabetic"
        '
        'RegistreCadastraleToolStripMenuItem
        '
        Me.RegistreCadastraleToolStripMenuItem.Name = "RegistreCadastraleToolStripMenuItem"
        Me.RegistreCadastraleToolStripMenuItem.Size = New System.Drawing.Size(295, 26)
        Me.RegistreCadastraleToolStripMenuItem.Text = "Registrul cadastral al imobilelor"
        '
        'AjutorToolStripMenuItem
        '
        Me.AjutorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AjutorToolStripMenuItem1, Me.InformatiiToolStripMenuItem1, Me.ToolStripMenuItem12, Me.DespreToolStripMenuItem})
        Me.AjutorToolStripMenuItem.Name = "AjutorToolStripMenuItem"
        Me.AjutorToolStripMenuItem.Size = New System.Drawing.Size(62, 24)
        Me.AjutorToolStripMenuItem.Text = "Ajutor"
        '
        'AjutorToolStripMenuItem1
        '
        Me.AjutorToolStripMenuItem1.Image = CType(resources.GetObject("AjutorToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AjutorToolStripMenuItem1.Name = "AjutorToolStripMenuItem1"
        Me.AjutorToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.AjutorToolStripMenuItem1.Size = New System.Drawing.Size(208, 26)
        Me.AjutorToolStripMenuItem1.Text = "Ajutor"
        '
        'InformatiiToolStripMenuItem1
        '
        Me.InformatiiToolStripMenuItem1.Image = CType(resources.GetObject("InformatiiToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.InformatiiToolStripMenuItem1.Name = "InformatiiToolStripMenuItem1"
        Me.InformatiiToolStripMenuItem1.Size = New System.Drawing.Size(208, 26)
        Me.InformatiiToolStripMenuItem1.Text = "Informatii Versiune"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(205, 6)
        '
        'DespreToolStripMenuItem
        '
        Me.DespreToolStripMenuItem.Image = CType(resources.GetObject("DespreToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DespreToolStripMenuItem.Name = "DespreToolStripMenuItem"
        Me.DespreToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.DespreToolStripMenuItem.Text = "Despre ..."
        '
        'popupCoordonate
        '
        Me.popupCoordonate.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.popupCoordonate.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInserareCoord, Me.mnuCopiazaCoor, Me.mnuStergePctCoor})
        Me.popupCoordonate.Name = "popupCoordonate"
        Me.popupCoordonate.Size = New System.Drawing.Size(270, 82)
        '
        'mnuInserareCoord
        '
        Me.mnuInserareCoord.Image = CType(resources.GetObject("mnuInserareCoord.Image"), System.Drawing.Image)
        Me.mnuInserareCoord.Name = "mnuInserareCoord"
        Me.mnuInserareCoord.Size = New System.Drawing.Size(269, 26)
        Me.mnuInserareCoord.Text = "Inserare set coordonate"
        '
        'mnuCopiazaCoor
        '
        Me.mnuCopiazaCoor.Image = CType(resources.GetObject("mnuCopiazaCoor.Image"), System.Drawing.Image)
        Me.mnuCopiazaCoor.Name = "mnuCopiazaCoor"
        Me.mnuCopiazaCoor.Size = New System.Drawing.Size(269, 26)
        Me.mnuCopiazaCoor.Text = "Copiaza lista de coordonate"
        '
        'mnuStergePctCoor
        '
        Me.mnuStergePctCoor.Image = CType(resources.GetObject("mnuStergePctCoor.Image"), System.Drawing.Image)
        Me.mnuStergePctCoor.Name = "mnuStergePctCoor"
        Me.mnuStergePctCoor.Size = New System.Drawing.Size(269, 26)
        Me.mnuStergePctCoor.Text = "Sterge punctul selectat"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(91, 22)
        Me.ToolStripButton5.Text = "Adauga (F6)"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(120, 22)
        Me.ToolStripButton6.Text = "Editeaza (Ctrl+F6)"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton7.Text = "Sterge"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1355, 912)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MinimumSize = New System.Drawing.Size(1357, 831)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generare CG {1}"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.tabPrincipal.ResumeLayout(False)
        Me.pgFileImmovables.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tabOptions.ResumeLayout(False)
        Me.pgCoords.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.mnuEntities.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.toolbarCoordGrid.ResumeLayout(False)
        Me.toolbarCoordGrid.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.dgCoords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pgTextual.ResumeLayout(False)
        Me.tabLayoutParcelBuildings.ResumeLayout(False)
        Me.grpParcels.ResumeLayout(False)
        Me.grpParcels.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.tlbParcels.ResumeLayout(False)
        Me.tlbParcels.PerformLayout()
        CType(Me.dgParcels, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBuildings.ResumeLayout(False)
        Me.grpBuildings.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.tlbBuildings.ResumeLayout(False)
        Me.tlbBuildings.PerformLayout()
        CType(Me.dgBuildings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pgIndUnit.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        Me.grpIndividualUnit.ResumeLayout(False)
        Me.grpIndividualUnit.PerformLayout()
        CType(Me.dgIndividualUnit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlbIndividualUnit.ResumeLayout(False)
        Me.tlbIndividualUnit.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.tlbCommonParts.ResumeLayout(False)
        Me.tlbCommonParts.PerformLayout()
        Me.grpIndUnitBuildings.ResumeLayout(False)
        Me.pgRegistration.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pgContested.ResumeLayout(False)
        Me.grpContested.ResumeLayout(False)
        Me.grpContested.PerformLayout()
        CType(Me.dgContested, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.tabCGContent.ResumeLayout(False)
        Me.tpSketch.ResumeLayout(False)
        Me.tpSketch.PerformLayout()
        Me.tlbMapControls.ResumeLayout(False)
        Me.tlbMapControls.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.tpFile.ResumeLayout(False)
        Me.tpFile.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.mnuImmovables.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.popupCoordonate.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
