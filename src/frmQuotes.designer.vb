Partial Class frmQuotes
    Inherits System.Windows.Forms.Form

    'NOTE: the following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQuotes))
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.dgTotal = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox10 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblDeMobilisation = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox9 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtAddInsurance = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel49 = New Infragistics.Win.Misc.UltraLabel
        Me.lblMaterials = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel51 = New Infragistics.Win.Misc.UltraLabel
        Me.lblSubTotal1 = New Infragistics.Win.Misc.UltraLabel
        Me.lblGrandTotal = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel63 = New Infragistics.Win.Misc.UltraLabel
        Me.lblAddAdmin1 = New Infragistics.Win.Misc.UltraLabel
        Me.lblAddAdmin = New Infragistics.Win.Misc.UltraLabel
        Me.lblAddProfit1 = New Infragistics.Win.Misc.UltraLabel
        Me.lblAddProfit = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel61 = New Infragistics.Win.Misc.UltraLabel
        Me.lblAddContigency1 = New Infragistics.Win.Misc.UltraLabel
        Me.lblSubTotal2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel59 = New Infragistics.Win.Misc.UltraLabel
        Me.lblAddContigency = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox8 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.lblFabPipeSupport = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel46 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel45 = New Infragistics.Win.Misc.UltraLabel
        Me.lblPaintSupport = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel44 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel43 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel42 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel41 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel40 = New Infragistics.Win.Misc.UltraLabel
        Me.lblShopMDR = New Infragistics.Win.Misc.UltraLabel
        Me.lblShopSpoolsPaint = New Infragistics.Win.Misc.UltraLabel
        Me.lblShopHydroTest = New Infragistics.Win.Misc.UltraLabel
        Me.lblShopSpoolsNDT = New Infragistics.Win.Misc.UltraLabel
        Me.lblShopFabrication = New Infragistics.Win.Misc.UltraLabel
        Me.lblShopFabricationTotal = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel32 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.lblTransportToSite = New Infragistics.Win.Misc.UltraLabel
        Me.lblOnSiteInstall = New Infragistics.Win.Misc.UltraLabel
        Me.lblFitSupports = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.lblMDR = New Infragistics.Win.Misc.UltraLabel
        Me.lblSitePainting = New Infragistics.Win.Misc.UltraLabel
        Me.lblOnSiteHydroTest = New Infragistics.Win.Misc.UltraLabel
        Me.lblOnSiteSpoolsNDT = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel29 = New Infragistics.Win.Misc.UltraLabel
        Me.lblSiteFabrication = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblMobilisation = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel65 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblSupply = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblWelderQualifications = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblAdministration = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.dgAdministration = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.dgWelderQualification = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.dgSupplySite = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.dgMobilisation = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.dgSiteFabrication = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.dgShopFabrication = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.dgDeMobilsation = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.dgMaterials = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblClient = New Infragistics.Win.Misc.UltraLabel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.cmbSections = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lblMsg = New Infragistics.Win.Misc.UltraLabel
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblSection = New Infragistics.Win.Misc.UltraLabel
        Me.btnSelectMaterials = New Infragistics.Win.Misc.UltraButton
        Me.lblDescription = New Infragistics.Win.Misc.UltraLabel
        Me.UltraExplorerBar2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.ExcelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.UltraTabPageControl10.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox10.SuspendLayout()
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox9.SuspendLayout()
        CType(Me.txtAddInsurance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox8.SuspendLayout()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox7.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.dgAdministration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.dgWelderQualification, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.dgSupplySite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.dgMobilisation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.dgSiteFabrication, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.dgShopFabrication, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.dgDeMobilsation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.dgMaterials, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.cmbSections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraExplorerBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.GroupBox1)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(1044, 575)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1044, 575)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Total"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.AutoSize = True
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.Controls.Add(Me.dgTotal)
        Me.Panel1.Controls.Add(Me.UltraGroupBox10)
        Me.Panel1.Controls.Add(Me.UltraGroupBox9)
        Me.Panel1.Controls.Add(Me.UltraGroupBox8)
        Me.Panel1.Controls.Add(Me.UltraGroupBox7)
        Me.Panel1.Controls.Add(Me.UltraGroupBox5)
        Me.Panel1.Controls.Add(Me.UltraGroupBox4)
        Me.Panel1.Controls.Add(Me.UltraGroupBox3)
        Me.Panel1.Controls.Add(Me.UltraGroupBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1038, 550)
        Me.Panel1.TabIndex = 0
        '
        'dgTotal
        '
        Me.dgTotal.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgTotal.DisplayLayout.MaxColScrollRegions = 1
        Me.dgTotal.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgTotal.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.dgTotal.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgTotal.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.SingleSummary
        Me.dgTotal.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgTotal.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgTotal.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgTotal.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgTotal.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgTotal.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dgTotal.Location = New System.Drawing.Point(0, 385)
        Me.dgTotal.Name = "dgTotal"
        Me.dgTotal.Size = New System.Drawing.Size(1021, 307)
        Me.dgTotal.TabIndex = 79
        Me.dgTotal.Visible = False
        '
        'UltraGroupBox10
        '
        Me.UltraGroupBox10.Controls.Add(Me.lblDeMobilisation)
        Me.UltraGroupBox10.Controls.Add(Me.UltraLabel20)
        Me.UltraGroupBox10.Location = New System.Drawing.Point(498, 294)
        Me.UltraGroupBox10.Name = "UltraGroupBox10"
        Me.UltraGroupBox10.Size = New System.Drawing.Size(249, 91)
        Me.UltraGroupBox10.TabIndex = 77
        Me.UltraGroupBox10.Text = "DE-MOBILISATION"
        '
        'lblDeMobilisation
        '
        Appearance1.ForeColor = System.Drawing.Color.Red
        Appearance1.TextHAlignAsString = "Right"
        Me.lblDeMobilisation.Appearance = Appearance1
        Me.lblDeMobilisation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeMobilisation.Location = New System.Drawing.Point(163, 44)
        Me.lblDeMobilisation.Name = "lblDeMobilisation"
        Me.lblDeMobilisation.Size = New System.Drawing.Size(80, 23)
        Me.lblDeMobilisation.TabIndex = 9
        Me.lblDeMobilisation.Text = "$ 25000.11"
        '
        'UltraLabel20
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.UltraLabel20.Appearance = Appearance2
        Me.UltraLabel20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel20.Location = New System.Drawing.Point(6, 44)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(151, 23)
        Me.UltraLabel20.TabIndex = 8
        Me.UltraLabel20.Text = "De-Mobilisation :"
        '
        'UltraGroupBox9
        '
        Me.UltraGroupBox9.Controls.Add(Me.txtAddInsurance)
        Me.UltraGroupBox9.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox9.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox9.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox9.Controls.Add(Me.UltraLabel49)
        Me.UltraGroupBox9.Controls.Add(Me.lblMaterials)
        Me.UltraGroupBox9.Controls.Add(Me.UltraLabel51)
        Me.UltraGroupBox9.Controls.Add(Me.lblSubTotal1)
        Me.UltraGroupBox9.Controls.Add(Me.lblGrandTotal)
        Me.UltraGroupBox9.Controls.Add(Me.UltraLabel63)
        Me.UltraGroupBox9.Controls.Add(Me.lblAddAdmin1)
        Me.UltraGroupBox9.Controls.Add(Me.lblAddAdmin)
        Me.UltraGroupBox9.Controls.Add(Me.lblAddProfit1)
        Me.UltraGroupBox9.Controls.Add(Me.lblAddProfit)
        Me.UltraGroupBox9.Controls.Add(Me.UltraLabel61)
        Me.UltraGroupBox9.Controls.Add(Me.lblAddContigency1)
        Me.UltraGroupBox9.Controls.Add(Me.lblSubTotal2)
        Me.UltraGroupBox9.Controls.Add(Me.UltraLabel59)
        Me.UltraGroupBox9.Controls.Add(Me.lblAddContigency)
        Me.UltraGroupBox9.Location = New System.Drawing.Point(746, 3)
        Me.UltraGroupBox9.Name = "UltraGroupBox9"
        Me.UltraGroupBox9.Size = New System.Drawing.Size(249, 382)
        Me.UltraGroupBox9.TabIndex = 74
        Me.UltraGroupBox9.Text = "COSTING TOTAL"
        '
        'txtAddInsurance
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Top"
        Me.txtAddInsurance.Appearance = Appearance3
        Me.txtAddInsurance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddInsurance.Location = New System.Drawing.Point(142, 216)
        Me.txtAddInsurance.Name = "txtAddInsurance"
        Me.txtAddInsurance.Size = New System.Drawing.Size(80, 24)
        Me.txtAddInsurance.TabIndex = 66
        '
        'UltraLabel7
        '
        Appearance4.BackColor = System.Drawing.Color.DarkGray
        Appearance4.TextHAlignAsString = "Right"
        Me.UltraLabel7.Appearance = Appearance4
        Me.UltraLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(7, 250)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(215, 2)
        Me.UltraLabel7.TabIndex = 64
        '
        'UltraLabel6
        '
        Appearance5.BackColor = System.Drawing.Color.DarkGray
        Appearance5.TextHAlignAsString = "Right"
        Me.UltraLabel6.Appearance = Appearance5
        Me.UltraLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(7, 184)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(215, 2)
        Me.UltraLabel6.TabIndex = 60
        '
        'UltraLabel5
        '
        Appearance6.BackColor = System.Drawing.Color.DarkGray
        Appearance6.TextHAlignAsString = "Right"
        Me.UltraLabel5.Appearance = Appearance6
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(7, 55)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(215, 2)
        Me.UltraLabel5.TabIndex = 58
        '
        'UltraLabel49
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.UltraLabel49.Appearance = Appearance7
        Me.UltraLabel49.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel49.Location = New System.Drawing.Point(29, 26)
        Me.UltraLabel49.Name = "UltraLabel49"
        Me.UltraLabel49.Size = New System.Drawing.Size(107, 23)
        Me.UltraLabel49.TabIndex = 50
        Me.UltraLabel49.Text = "Materials :"
        '
        'lblMaterials
        '
        Appearance8.ForeColor = System.Drawing.Color.Red
        Appearance8.TextHAlignAsString = "Right"
        Me.lblMaterials.Appearance = Appearance8
        Me.lblMaterials.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaterials.Location = New System.Drawing.Point(142, 28)
        Me.lblMaterials.Name = "lblMaterials"
        Me.lblMaterials.Size = New System.Drawing.Size(80, 23)
        Me.lblMaterials.TabIndex = 51
        Me.lblMaterials.Text = "$ 25000.11"
        '
        'UltraLabel51
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.UltraLabel51.Appearance = Appearance9
        Me.UltraLabel51.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel51.Location = New System.Drawing.Point(7, 68)
        Me.UltraLabel51.Name = "UltraLabel51"
        Me.UltraLabel51.Size = New System.Drawing.Size(107, 23)
        Me.UltraLabel51.TabIndex = 52
        Me.UltraLabel51.Text = "Sub Total :"
        '
        'lblSubTotal1
        '
        Appearance10.ForeColor = System.Drawing.Color.Red
        Appearance10.TextHAlignAsString = "Right"
        Me.lblSubTotal1.Appearance = Appearance10
        Me.lblSubTotal1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotal1.Location = New System.Drawing.Point(120, 70)
        Me.lblSubTotal1.Name = "lblSubTotal1"
        Me.lblSubTotal1.Size = New System.Drawing.Size(102, 23)
        Me.lblSubTotal1.TabIndex = 53
        Me.lblSubTotal1.Text = "$ 25000.11"
        '
        'lblGrandTotal
        '
        Appearance11.ForeColor = System.Drawing.Color.Red
        Appearance11.TextHAlignAsString = "Right"
        Me.lblGrandTotal.Appearance = Appearance11
        Me.lblGrandTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrandTotal.Location = New System.Drawing.Point(99, 335)
        Me.lblGrandTotal.Name = "lblGrandTotal"
        Me.lblGrandTotal.Size = New System.Drawing.Size(123, 23)
        Me.lblGrandTotal.TabIndex = 65
        Me.lblGrandTotal.Text = "$ 25000.11"
        '
        'UltraLabel63
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.UltraLabel63.Appearance = Appearance12
        Me.UltraLabel63.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel63.Location = New System.Drawing.Point(7, 335)
        Me.UltraLabel63.Name = "UltraLabel63"
        Me.UltraLabel63.Size = New System.Drawing.Size(86, 23)
        Me.UltraLabel63.TabIndex = 64
        Me.UltraLabel63.Text = "Total :"
        '
        'lblAddAdmin1
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.lblAddAdmin1.Appearance = Appearance13
        Me.lblAddAdmin1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddAdmin1.Location = New System.Drawing.Point(28, 97)
        Me.lblAddAdmin1.Name = "lblAddAdmin1"
        Me.lblAddAdmin1.Size = New System.Drawing.Size(108, 23)
        Me.lblAddAdmin1.TabIndex = 54
        Me.lblAddAdmin1.Text = "Add Admin (%)"
        '
        'lblAddAdmin
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.lblAddAdmin.Appearance = Appearance14
        Me.lblAddAdmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddAdmin.Location = New System.Drawing.Point(142, 97)
        Me.lblAddAdmin.Name = "lblAddAdmin"
        Me.lblAddAdmin.Size = New System.Drawing.Size(80, 23)
        Me.lblAddAdmin.TabIndex = 55
        Me.lblAddAdmin.Text = "$ 25000.11"
        '
        'lblAddProfit1
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.lblAddProfit1.Appearance = Appearance15
        Me.lblAddProfit1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddProfit1.Location = New System.Drawing.Point(28, 126)
        Me.lblAddProfit1.Name = "lblAddProfit1"
        Me.lblAddProfit1.Size = New System.Drawing.Size(108, 23)
        Me.lblAddProfit1.TabIndex = 56
        Me.lblAddProfit1.Text = "Add Profit (%)"
        '
        'lblAddProfit
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.lblAddProfit.Appearance = Appearance16
        Me.lblAddProfit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddProfit.Location = New System.Drawing.Point(142, 126)
        Me.lblAddProfit.Name = "lblAddProfit"
        Me.lblAddProfit.Size = New System.Drawing.Size(80, 23)
        Me.lblAddProfit.TabIndex = 57
        Me.lblAddProfit.Text = "$ 25000.11"
        '
        'UltraLabel61
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.UltraLabel61.Appearance = Appearance17
        Me.UltraLabel61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel61.Location = New System.Drawing.Point(28, 221)
        Me.UltraLabel61.Name = "UltraLabel61"
        Me.UltraLabel61.Size = New System.Drawing.Size(108, 23)
        Me.UltraLabel61.TabIndex = 62
        Me.UltraLabel61.Text = "Add Insurance :"
        '
        'lblAddContigency1
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.lblAddContigency1.Appearance = Appearance18
        Me.lblAddContigency1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddContigency1.Location = New System.Drawing.Point(29, 155)
        Me.lblAddContigency1.Name = "lblAddContigency1"
        Me.lblAddContigency1.Size = New System.Drawing.Size(108, 23)
        Me.lblAddContigency1.TabIndex = 58
        Me.lblAddContigency1.Text = "Add Contigency :"
        '
        'lblSubTotal2
        '
        Appearance19.ForeColor = System.Drawing.Color.Red
        Appearance19.TextHAlignAsString = "Right"
        Me.lblSubTotal2.Appearance = Appearance19
        Me.lblSubTotal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotal2.Location = New System.Drawing.Point(120, 194)
        Me.lblSubTotal2.Name = "lblSubTotal2"
        Me.lblSubTotal2.Size = New System.Drawing.Size(102, 23)
        Me.lblSubTotal2.TabIndex = 61
        Me.lblSubTotal2.Text = "$ 25000.11"
        '
        'UltraLabel59
        '
        Appearance20.TextHAlignAsString = "Right"
        Me.UltraLabel59.Appearance = Appearance20
        Me.UltraLabel59.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel59.Location = New System.Drawing.Point(7, 192)
        Me.UltraLabel59.Name = "UltraLabel59"
        Me.UltraLabel59.Size = New System.Drawing.Size(107, 23)
        Me.UltraLabel59.TabIndex = 60
        Me.UltraLabel59.Text = "Sub Total :"
        '
        'lblAddContigency
        '
        Appearance21.TextHAlignAsString = "Right"
        Me.lblAddContigency.Appearance = Appearance21
        Me.lblAddContigency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddContigency.Location = New System.Drawing.Point(142, 155)
        Me.lblAddContigency.Name = "lblAddContigency"
        Me.lblAddContigency.Size = New System.Drawing.Size(80, 23)
        Me.lblAddContigency.TabIndex = 59
        Me.lblAddContigency.Text = "$ 25000.11"
        '
        'UltraGroupBox8
        '
        Me.UltraGroupBox8.Controls.Add(Me.UltraLabel17)
        Me.UltraGroupBox8.Controls.Add(Me.lblFabPipeSupport)
        Me.UltraGroupBox8.Controls.Add(Me.UltraLabel46)
        Me.UltraGroupBox8.Controls.Add(Me.UltraLabel45)
        Me.UltraGroupBox8.Controls.Add(Me.lblPaintSupport)
        Me.UltraGroupBox8.Controls.Add(Me.UltraLabel44)
        Me.UltraGroupBox8.Controls.Add(Me.UltraLabel43)
        Me.UltraGroupBox8.Controls.Add(Me.UltraLabel42)
        Me.UltraGroupBox8.Controls.Add(Me.UltraLabel41)
        Me.UltraGroupBox8.Controls.Add(Me.UltraLabel40)
        Me.UltraGroupBox8.Controls.Add(Me.lblShopMDR)
        Me.UltraGroupBox8.Controls.Add(Me.lblShopSpoolsPaint)
        Me.UltraGroupBox8.Controls.Add(Me.lblShopHydroTest)
        Me.UltraGroupBox8.Controls.Add(Me.lblShopSpoolsNDT)
        Me.UltraGroupBox8.Controls.Add(Me.lblShopFabrication)
        Me.UltraGroupBox8.Controls.Add(Me.lblShopFabricationTotal)
        Me.UltraGroupBox8.Controls.Add(Me.UltraLabel32)
        Me.UltraGroupBox8.Location = New System.Drawing.Point(498, 3)
        Me.UltraGroupBox8.Name = "UltraGroupBox8"
        Me.UltraGroupBox8.Size = New System.Drawing.Size(249, 285)
        Me.UltraGroupBox8.TabIndex = 73
        Me.UltraGroupBox8.Text = "SHOP FABRICATION"
        '
        'UltraLabel17
        '
        Appearance22.BackColor = System.Drawing.Color.DarkGray
        Appearance22.TextHAlignAsString = "Right"
        Me.UltraLabel17.Appearance = Appearance22
        Me.UltraLabel17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel17.Location = New System.Drawing.Point(27, 223)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(215, 2)
        Me.UltraLabel17.TabIndex = 66
        '
        'lblFabPipeSupport
        '
        Appearance23.TextHAlignAsString = "Right"
        Me.lblFabPipeSupport.Appearance = Appearance23
        Me.lblFabPipeSupport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFabPipeSupport.Location = New System.Drawing.Point(162, 26)
        Me.lblFabPipeSupport.Name = "lblFabPipeSupport"
        Me.lblFabPipeSupport.Size = New System.Drawing.Size(80, 23)
        Me.lblFabPipeSupport.TabIndex = 40
        Me.lblFabPipeSupport.Text = "$ 25000.11"
        '
        'UltraLabel46
        '
        Appearance24.TextHAlignAsString = "Right"
        Me.UltraLabel46.Appearance = Appearance24
        Me.UltraLabel46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel46.Location = New System.Drawing.Point(28, 26)
        Me.UltraLabel46.Name = "UltraLabel46"
        Me.UltraLabel46.Size = New System.Drawing.Size(128, 23)
        Me.UltraLabel46.TabIndex = 33
        Me.UltraLabel46.Text = "Fab Pipe Support :"
        '
        'UltraLabel45
        '
        Appearance25.TextHAlignAsString = "Right"
        Me.UltraLabel45.Appearance = Appearance25
        Me.UltraLabel45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel45.Location = New System.Drawing.Point(28, 55)
        Me.UltraLabel45.Name = "UltraLabel45"
        Me.UltraLabel45.Size = New System.Drawing.Size(128, 23)
        Me.UltraLabel45.TabIndex = 34
        Me.UltraLabel45.Text = "Paint Support :"
        '
        'lblPaintSupport
        '
        Appearance26.TextHAlignAsString = "Right"
        Me.lblPaintSupport.Appearance = Appearance26
        Me.lblPaintSupport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaintSupport.Location = New System.Drawing.Point(162, 55)
        Me.lblPaintSupport.Name = "lblPaintSupport"
        Me.lblPaintSupport.Size = New System.Drawing.Size(80, 23)
        Me.lblPaintSupport.TabIndex = 46
        Me.lblPaintSupport.Text = "$ 25000.11"
        '
        'UltraLabel44
        '
        Appearance27.TextHAlignAsString = "Right"
        Me.UltraLabel44.Appearance = Appearance27
        Me.UltraLabel44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel44.Location = New System.Drawing.Point(28, 84)
        Me.UltraLabel44.Name = "UltraLabel44"
        Me.UltraLabel44.Size = New System.Drawing.Size(128, 23)
        Me.UltraLabel44.TabIndex = 35
        Me.UltraLabel44.Text = "Shop Fabrication :"
        '
        'UltraLabel43
        '
        Appearance28.TextHAlignAsString = "Right"
        Me.UltraLabel43.Appearance = Appearance28
        Me.UltraLabel43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel43.Location = New System.Drawing.Point(28, 113)
        Me.UltraLabel43.Name = "UltraLabel43"
        Me.UltraLabel43.Size = New System.Drawing.Size(128, 23)
        Me.UltraLabel43.TabIndex = 36
        Me.UltraLabel43.Text = "Shop Spools NDT :"
        '
        'UltraLabel42
        '
        Appearance29.TextHAlignAsString = "Right"
        Me.UltraLabel42.Appearance = Appearance29
        Me.UltraLabel42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel42.Location = New System.Drawing.Point(28, 142)
        Me.UltraLabel42.Name = "UltraLabel42"
        Me.UltraLabel42.Size = New System.Drawing.Size(128, 23)
        Me.UltraLabel42.TabIndex = 37
        Me.UltraLabel42.Text = "Shop Hydro Test :"
        '
        'UltraLabel41
        '
        Appearance30.TextHAlignAsString = "Right"
        Me.UltraLabel41.Appearance = Appearance30
        Me.UltraLabel41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel41.Location = New System.Drawing.Point(28, 171)
        Me.UltraLabel41.Name = "UltraLabel41"
        Me.UltraLabel41.Size = New System.Drawing.Size(128, 23)
        Me.UltraLabel41.TabIndex = 38
        Me.UltraLabel41.Text = "MDR :"
        '
        'UltraLabel40
        '
        Appearance31.TextHAlignAsString = "Right"
        Me.UltraLabel40.Appearance = Appearance31
        Me.UltraLabel40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel40.Location = New System.Drawing.Point(28, 200)
        Me.UltraLabel40.Name = "UltraLabel40"
        Me.UltraLabel40.Size = New System.Drawing.Size(128, 23)
        Me.UltraLabel40.TabIndex = 39
        Me.UltraLabel40.Text = "Shop Spools Paint :"
        '
        'lblShopMDR
        '
        Appearance32.TextHAlignAsString = "Right"
        Me.lblShopMDR.Appearance = Appearance32
        Me.lblShopMDR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShopMDR.Location = New System.Drawing.Point(162, 171)
        Me.lblShopMDR.Name = "lblShopMDR"
        Me.lblShopMDR.Size = New System.Drawing.Size(80, 23)
        Me.lblShopMDR.TabIndex = 41
        Me.lblShopMDR.Text = "$ 25000.11"
        '
        'lblShopSpoolsPaint
        '
        Appearance33.TextHAlignAsString = "Right"
        Me.lblShopSpoolsPaint.Appearance = Appearance33
        Me.lblShopSpoolsPaint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShopSpoolsPaint.Location = New System.Drawing.Point(162, 200)
        Me.lblShopSpoolsPaint.Name = "lblShopSpoolsPaint"
        Me.lblShopSpoolsPaint.Size = New System.Drawing.Size(80, 23)
        Me.lblShopSpoolsPaint.TabIndex = 42
        Me.lblShopSpoolsPaint.Text = "$ 25000.11"
        '
        'lblShopHydroTest
        '
        Appearance34.TextHAlignAsString = "Right"
        Me.lblShopHydroTest.Appearance = Appearance34
        Me.lblShopHydroTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShopHydroTest.Location = New System.Drawing.Point(162, 142)
        Me.lblShopHydroTest.Name = "lblShopHydroTest"
        Me.lblShopHydroTest.Size = New System.Drawing.Size(80, 23)
        Me.lblShopHydroTest.TabIndex = 43
        Me.lblShopHydroTest.Text = "$ 25000.11"
        '
        'lblShopSpoolsNDT
        '
        Appearance35.TextHAlignAsString = "Right"
        Me.lblShopSpoolsNDT.Appearance = Appearance35
        Me.lblShopSpoolsNDT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShopSpoolsNDT.Location = New System.Drawing.Point(162, 113)
        Me.lblShopSpoolsNDT.Name = "lblShopSpoolsNDT"
        Me.lblShopSpoolsNDT.Size = New System.Drawing.Size(80, 23)
        Me.lblShopSpoolsNDT.TabIndex = 44
        Me.lblShopSpoolsNDT.Text = "$ 25000.11"
        '
        'lblShopFabrication
        '
        Appearance36.TextHAlignAsString = "Right"
        Me.lblShopFabrication.Appearance = Appearance36
        Me.lblShopFabrication.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShopFabrication.Location = New System.Drawing.Point(162, 84)
        Me.lblShopFabrication.Name = "lblShopFabrication"
        Me.lblShopFabrication.Size = New System.Drawing.Size(80, 23)
        Me.lblShopFabrication.TabIndex = 45
        Me.lblShopFabrication.Text = "$ 25000.11"
        '
        'lblShopFabricationTotal
        '
        Appearance37.ForeColor = System.Drawing.Color.Red
        Appearance37.TextHAlignAsString = "Right"
        Me.lblShopFabricationTotal.Appearance = Appearance37
        Me.lblShopFabricationTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShopFabricationTotal.Location = New System.Drawing.Point(148, 238)
        Me.lblShopFabricationTotal.Name = "lblShopFabricationTotal"
        Me.lblShopFabricationTotal.Size = New System.Drawing.Size(95, 23)
        Me.lblShopFabricationTotal.TabIndex = 48
        Me.lblShopFabricationTotal.Text = "$ 25000.11"
        '
        'UltraLabel32
        '
        Appearance38.TextHAlignAsString = "Right"
        Me.UltraLabel32.Appearance = Appearance38
        Me.UltraLabel32.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel32.Location = New System.Drawing.Point(28, 238)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.Size = New System.Drawing.Size(114, 23)
        Me.UltraLabel32.TabIndex = 47
        Me.UltraLabel32.Text = "Section Total :"
        '
        'UltraGroupBox7
        '
        Me.UltraGroupBox7.Controls.Add(Me.UltraLabel18)
        Me.UltraGroupBox7.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox7.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox7.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox7.Controls.Add(Me.lblTransportToSite)
        Me.UltraGroupBox7.Controls.Add(Me.lblOnSiteInstall)
        Me.UltraGroupBox7.Controls.Add(Me.lblFitSupports)
        Me.UltraGroupBox7.Controls.Add(Me.UltraLabel13)
        Me.UltraGroupBox7.Controls.Add(Me.UltraLabel14)
        Me.UltraGroupBox7.Controls.Add(Me.UltraLabel15)
        Me.UltraGroupBox7.Controls.Add(Me.UltraLabel16)
        Me.UltraGroupBox7.Controls.Add(Me.lblMDR)
        Me.UltraGroupBox7.Controls.Add(Me.lblSitePainting)
        Me.UltraGroupBox7.Controls.Add(Me.lblOnSiteHydroTest)
        Me.UltraGroupBox7.Controls.Add(Me.lblOnSiteSpoolsNDT)
        Me.UltraGroupBox7.Controls.Add(Me.UltraLabel29)
        Me.UltraGroupBox7.Controls.Add(Me.lblSiteFabrication)
        Me.UltraGroupBox7.Location = New System.Drawing.Point(249, 3)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(249, 382)
        Me.UltraGroupBox7.TabIndex = 78
        Me.UltraGroupBox7.Text = "SITE FABRICATION"
        '
        'UltraLabel18
        '
        Appearance39.BackColor = System.Drawing.Color.DarkGray
        Appearance39.TextHAlignAsString = "Right"
        Me.UltraLabel18.Appearance = Appearance39
        Me.UltraLabel18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel18.Location = New System.Drawing.Point(28, 221)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(215, 2)
        Me.UltraLabel18.TabIndex = 67
        '
        'UltraLabel9
        '
        Appearance40.TextHAlignAsString = "Right"
        Me.UltraLabel9.Appearance = Appearance40
        Me.UltraLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(29, 28)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(128, 23)
        Me.UltraLabel9.TabIndex = 8
        Me.UltraLabel9.Text = "Transport to Site :"
        '
        'UltraLabel11
        '
        Appearance41.TextHAlignAsString = "Right"
        Me.UltraLabel11.Appearance = Appearance41
        Me.UltraLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(29, 57)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(128, 23)
        Me.UltraLabel11.TabIndex = 10
        Me.UltraLabel11.Text = "Fit Supports :"
        '
        'UltraLabel12
        '
        Appearance42.TextHAlignAsString = "Right"
        Me.UltraLabel12.Appearance = Appearance42
        Me.UltraLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(29, 86)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(128, 23)
        Me.UltraLabel12.TabIndex = 12
        Me.UltraLabel12.Text = "On Site Install :"
        '
        'lblTransportToSite
        '
        Appearance43.TextHAlignAsString = "Right"
        Me.lblTransportToSite.Appearance = Appearance43
        Me.lblTransportToSite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransportToSite.Location = New System.Drawing.Point(163, 28)
        Me.lblTransportToSite.Name = "lblTransportToSite"
        Me.lblTransportToSite.Size = New System.Drawing.Size(80, 23)
        Me.lblTransportToSite.TabIndex = 23
        Me.lblTransportToSite.Text = "$ 25000.11"
        '
        'lblOnSiteInstall
        '
        Appearance44.TextHAlignAsString = "Right"
        Me.lblOnSiteInstall.Appearance = Appearance44
        Me.lblOnSiteInstall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOnSiteInstall.Location = New System.Drawing.Point(163, 86)
        Me.lblOnSiteInstall.Name = "lblOnSiteInstall"
        Me.lblOnSiteInstall.Size = New System.Drawing.Size(80, 23)
        Me.lblOnSiteInstall.TabIndex = 28
        Me.lblOnSiteInstall.Text = "$ 25000.11"
        '
        'lblFitSupports
        '
        Appearance45.TextHAlignAsString = "Right"
        Me.lblFitSupports.Appearance = Appearance45
        Me.lblFitSupports.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFitSupports.Location = New System.Drawing.Point(163, 57)
        Me.lblFitSupports.Name = "lblFitSupports"
        Me.lblFitSupports.Size = New System.Drawing.Size(80, 23)
        Me.lblFitSupports.TabIndex = 29
        Me.lblFitSupports.Text = "$ 25000.11"
        '
        'UltraLabel13
        '
        Appearance46.TextHAlignAsString = "Right"
        Me.UltraLabel13.Appearance = Appearance46
        Me.UltraLabel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel13.Location = New System.Drawing.Point(21, 115)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(136, 23)
        Me.UltraLabel13.TabIndex = 13
        Me.UltraLabel13.Text = "On Site Spools NDT :"
        '
        'UltraLabel14
        '
        Appearance47.TextHAlignAsString = "Right"
        Me.UltraLabel14.Appearance = Appearance47
        Me.UltraLabel14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel14.Location = New System.Drawing.Point(29, 144)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(128, 23)
        Me.UltraLabel14.TabIndex = 14
        Me.UltraLabel14.Text = "On Site Hydro Test :"
        '
        'UltraLabel15
        '
        Appearance48.TextHAlignAsString = "Right"
        Me.UltraLabel15.Appearance = Appearance48
        Me.UltraLabel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel15.Location = New System.Drawing.Point(29, 173)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(128, 23)
        Me.UltraLabel15.TabIndex = 15
        Me.UltraLabel15.Text = "MDR :"
        '
        'UltraLabel16
        '
        Appearance49.TextHAlignAsString = "Right"
        Me.UltraLabel16.Appearance = Appearance49
        Me.UltraLabel16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel16.Location = New System.Drawing.Point(29, 202)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(128, 23)
        Me.UltraLabel16.TabIndex = 16
        Me.UltraLabel16.Text = "Site Painting :"
        '
        'lblMDR
        '
        Appearance50.TextHAlignAsString = "Right"
        Me.lblMDR.Appearance = Appearance50
        Me.lblMDR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMDR.Location = New System.Drawing.Point(163, 173)
        Me.lblMDR.Name = "lblMDR"
        Me.lblMDR.Size = New System.Drawing.Size(80, 23)
        Me.lblMDR.TabIndex = 24
        Me.lblMDR.Text = "$ 25000.11"
        '
        'lblSitePainting
        '
        Appearance51.TextHAlignAsString = "Right"
        Me.lblSitePainting.Appearance = Appearance51
        Me.lblSitePainting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSitePainting.Location = New System.Drawing.Point(163, 202)
        Me.lblSitePainting.Name = "lblSitePainting"
        Me.lblSitePainting.Size = New System.Drawing.Size(80, 23)
        Me.lblSitePainting.TabIndex = 25
        Me.lblSitePainting.Text = "$ 25000.11"
        '
        'lblOnSiteHydroTest
        '
        Appearance52.TextHAlignAsString = "Right"
        Me.lblOnSiteHydroTest.Appearance = Appearance52
        Me.lblOnSiteHydroTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOnSiteHydroTest.Location = New System.Drawing.Point(163, 144)
        Me.lblOnSiteHydroTest.Name = "lblOnSiteHydroTest"
        Me.lblOnSiteHydroTest.Size = New System.Drawing.Size(80, 23)
        Me.lblOnSiteHydroTest.TabIndex = 26
        Me.lblOnSiteHydroTest.Text = "$ 25000.11"
        '
        'lblOnSiteSpoolsNDT
        '
        Appearance53.TextHAlignAsString = "Right"
        Me.lblOnSiteSpoolsNDT.Appearance = Appearance53
        Me.lblOnSiteSpoolsNDT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOnSiteSpoolsNDT.Location = New System.Drawing.Point(163, 115)
        Me.lblOnSiteSpoolsNDT.Name = "lblOnSiteSpoolsNDT"
        Me.lblOnSiteSpoolsNDT.Size = New System.Drawing.Size(80, 23)
        Me.lblOnSiteSpoolsNDT.TabIndex = 27
        Me.lblOnSiteSpoolsNDT.Text = "$ 25000.11"
        '
        'UltraLabel29
        '
        Appearance54.TextHAlignAsString = "Right"
        Me.UltraLabel29.Appearance = Appearance54
        Me.UltraLabel29.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel29.Location = New System.Drawing.Point(21, 238)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.Size = New System.Drawing.Size(111, 23)
        Me.UltraLabel29.TabIndex = 30
        Me.UltraLabel29.Text = "Section Total :"
        '
        'lblSiteFabrication
        '
        Appearance55.ForeColor = System.Drawing.Color.Red
        Appearance55.TextHAlignAsString = "Right"
        Me.lblSiteFabrication.Appearance = Appearance55
        Me.lblSiteFabrication.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSiteFabrication.Location = New System.Drawing.Point(138, 238)
        Me.lblSiteFabrication.Name = "lblSiteFabrication"
        Me.lblSiteFabrication.Size = New System.Drawing.Size(105, 23)
        Me.lblSiteFabrication.TabIndex = 31
        Me.lblSiteFabrication.Text = "$ 25000.11"
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.Controls.Add(Me.lblMobilisation)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel65)
        Me.UltraGroupBox5.Location = New System.Drawing.Point(0, 294)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(249, 91)
        Me.UltraGroupBox5.TabIndex = 76
        Me.UltraGroupBox5.Text = "MOBILISATION AND SITE"
        '
        'lblMobilisation
        '
        Appearance56.ForeColor = System.Drawing.Color.Red
        Appearance56.TextHAlignAsString = "Right"
        Me.lblMobilisation.Appearance = Appearance56
        Me.lblMobilisation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobilisation.Location = New System.Drawing.Point(163, 44)
        Me.lblMobilisation.Name = "lblMobilisation"
        Me.lblMobilisation.Size = New System.Drawing.Size(80, 23)
        Me.lblMobilisation.TabIndex = 9
        Me.lblMobilisation.Text = "$ 25000.11"
        '
        'UltraLabel65
        '
        Appearance57.TextHAlignAsString = "Right"
        Me.UltraLabel65.Appearance = Appearance57
        Me.UltraLabel65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel65.Location = New System.Drawing.Point(6, 44)
        Me.UltraLabel65.Name = "UltraLabel65"
        Me.UltraLabel65.Size = New System.Drawing.Size(151, 23)
        Me.UltraLabel65.TabIndex = 8
        Me.UltraLabel65.Text = "Mobilise Equipment :"
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Controls.Add(Me.lblSupply)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 197)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(249, 91)
        Me.UltraGroupBox4.TabIndex = 75
        Me.UltraGroupBox4.Text = "SUPPLY OF SITE FACILITIES"
        '
        'lblSupply
        '
        Appearance58.ForeColor = System.Drawing.Color.Red
        Appearance58.TextHAlignAsString = "Right"
        Me.lblSupply.Appearance = Appearance58
        Me.lblSupply.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupply.Location = New System.Drawing.Point(163, 44)
        Me.lblSupply.Name = "lblSupply"
        Me.lblSupply.Size = New System.Drawing.Size(80, 23)
        Me.lblSupply.TabIndex = 9
        Me.lblSupply.Text = "$ 25000.11"
        '
        'UltraLabel4
        '
        Appearance59.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance59
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(6, 44)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(151, 23)
        Me.UltraLabel4.TabIndex = 8
        Me.UltraLabel4.Text = "Site Establish :"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.lblWelderQualifications)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(0, 100)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(249, 91)
        Me.UltraGroupBox3.TabIndex = 72
        Me.UltraGroupBox3.Text = "WELDER QUALIFICATION"
        '
        'lblWelderQualifications
        '
        Appearance60.ForeColor = System.Drawing.Color.Red
        Appearance60.TextHAlignAsString = "Right"
        Me.lblWelderQualifications.Appearance = Appearance60
        Me.lblWelderQualifications.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelderQualifications.Location = New System.Drawing.Point(163, 44)
        Me.lblWelderQualifications.Name = "lblWelderQualifications"
        Me.lblWelderQualifications.Size = New System.Drawing.Size(80, 23)
        Me.lblWelderQualifications.TabIndex = 9
        Me.lblWelderQualifications.Text = "$ 25000.11"
        '
        'UltraLabel3
        '
        Appearance61.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance61
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(6, 44)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(151, 23)
        Me.UltraLabel3.TabIndex = 8
        Me.UltraLabel3.Text = "Welder Qualification :"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.lblAdministration)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 3)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(249, 91)
        Me.UltraGroupBox2.TabIndex = 71
        Me.UltraGroupBox2.Text = "ADMINISTRATION"
        '
        'lblAdministration
        '
        Appearance62.ForeColor = System.Drawing.Color.Red
        Appearance62.TextHAlignAsString = "Right"
        Me.lblAdministration.Appearance = Appearance62
        Me.lblAdministration.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdministration.Location = New System.Drawing.Point(163, 44)
        Me.lblAdministration.Name = "lblAdministration"
        Me.lblAdministration.Size = New System.Drawing.Size(80, 23)
        Me.lblAdministration.TabIndex = 9
        Me.lblAdministration.Text = "$ 25000.11"
        '
        'UltraLabel1
        '
        Appearance63.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance63
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(25, 44)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(132, 23)
        Me.UltraLabel1.TabIndex = 7
        Me.UltraLabel1.Text = "QA / Supervision :"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.dgAdministration)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(1044, 575)
        '
        'dgAdministration
        '
        Me.dgAdministration.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgAdministration.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgAdministration.DisplayLayout.MaxColScrollRegions = 1
        Me.dgAdministration.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgAdministration.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.dgAdministration.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgAdministration.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.SingleSummary
        Me.dgAdministration.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgAdministration.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgAdministration.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgAdministration.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgAdministration.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgAdministration.Location = New System.Drawing.Point(5, 3)
        Me.dgAdministration.Name = "dgAdministration"
        Me.dgAdministration.Size = New System.Drawing.Size(1035, 569)
        Me.dgAdministration.TabIndex = 5
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.dgWelderQualification)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(1044, 575)
        '
        'dgWelderQualification
        '
        Me.dgWelderQualification.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgWelderQualification.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgWelderQualification.DisplayLayout.MaxColScrollRegions = 1
        Me.dgWelderQualification.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgWelderQualification.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.dgWelderQualification.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgWelderQualification.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.SingleSummary
        Me.dgWelderQualification.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgWelderQualification.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgWelderQualification.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgWelderQualification.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgWelderQualification.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgWelderQualification.Location = New System.Drawing.Point(5, 3)
        Me.dgWelderQualification.Name = "dgWelderQualification"
        Me.dgWelderQualification.Size = New System.Drawing.Size(1035, 569)
        Me.dgWelderQualification.TabIndex = 5
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.dgSupplySite)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(1044, 575)
        '
        'dgSupplySite
        '
        Me.dgSupplySite.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgSupplySite.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgSupplySite.DisplayLayout.MaxColScrollRegions = 1
        Me.dgSupplySite.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgSupplySite.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.dgSupplySite.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgSupplySite.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.SingleSummary
        Me.dgSupplySite.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgSupplySite.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgSupplySite.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgSupplySite.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgSupplySite.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgSupplySite.Location = New System.Drawing.Point(5, 3)
        Me.dgSupplySite.Name = "dgSupplySite"
        Me.dgSupplySite.Size = New System.Drawing.Size(1035, 569)
        Me.dgSupplySite.TabIndex = 5
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.dgMobilisation)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(1044, 575)
        '
        'dgMobilisation
        '
        Me.dgMobilisation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgMobilisation.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgMobilisation.DisplayLayout.MaxColScrollRegions = 1
        Me.dgMobilisation.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgMobilisation.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.dgMobilisation.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgMobilisation.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.SingleSummary
        Me.dgMobilisation.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgMobilisation.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgMobilisation.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgMobilisation.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgMobilisation.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgMobilisation.Location = New System.Drawing.Point(5, 3)
        Me.dgMobilisation.Name = "dgMobilisation"
        Me.dgMobilisation.Size = New System.Drawing.Size(1035, 569)
        Me.dgMobilisation.TabIndex = 5
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.dgSiteFabrication)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(1044, 575)
        '
        'dgSiteFabrication
        '
        Me.dgSiteFabrication.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgSiteFabrication.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgSiteFabrication.DisplayLayout.MaxColScrollRegions = 1
        Me.dgSiteFabrication.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgSiteFabrication.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.dgSiteFabrication.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgSiteFabrication.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.SingleSummary
        Me.dgSiteFabrication.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgSiteFabrication.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgSiteFabrication.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgSiteFabrication.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgSiteFabrication.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgSiteFabrication.Location = New System.Drawing.Point(5, 3)
        Me.dgSiteFabrication.Name = "dgSiteFabrication"
        Me.dgSiteFabrication.Size = New System.Drawing.Size(1035, 569)
        Me.dgSiteFabrication.TabIndex = 5
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.dgShopFabrication)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(1044, 575)
        '
        'dgShopFabrication
        '
        Me.dgShopFabrication.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgShopFabrication.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgShopFabrication.DisplayLayout.MaxColScrollRegions = 1
        Me.dgShopFabrication.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgShopFabrication.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.dgShopFabrication.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgShopFabrication.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.SingleSummary
        Me.dgShopFabrication.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgShopFabrication.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgShopFabrication.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgShopFabrication.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgShopFabrication.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgShopFabrication.Location = New System.Drawing.Point(5, 3)
        Me.dgShopFabrication.Name = "dgShopFabrication"
        Me.dgShopFabrication.Size = New System.Drawing.Size(1035, 569)
        Me.dgShopFabrication.TabIndex = 4
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.dgDeMobilsation)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(1044, 575)
        '
        'dgDeMobilsation
        '
        Me.dgDeMobilsation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgDeMobilsation.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgDeMobilsation.DisplayLayout.MaxColScrollRegions = 1
        Me.dgDeMobilsation.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgDeMobilsation.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.dgDeMobilsation.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgDeMobilsation.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.SingleSummary
        Me.dgDeMobilsation.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgDeMobilsation.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgDeMobilsation.DisplayLayout.Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.SummaryCellsAlwaysBelowDescription
        Me.dgDeMobilsation.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgDeMobilsation.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
        Me.dgDeMobilsation.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgDeMobilsation.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgDeMobilsation.Location = New System.Drawing.Point(5, 3)
        Me.dgDeMobilsation.Name = "dgDeMobilsation"
        Me.dgDeMobilsation.Size = New System.Drawing.Size(1035, 569)
        Me.dgDeMobilsation.TabIndex = 3
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.dgMaterials)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(1044, 575)
        '
        'dgMaterials
        '
        Me.dgMaterials.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgMaterials.DisplayLayout.MaxColScrollRegions = 1
        Me.dgMaterials.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgMaterials.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgMaterials.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgMaterials.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgMaterials.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgMaterials.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgMaterials.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgMaterials.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgMaterials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMaterials.Location = New System.Drawing.Point(0, 0)
        Me.dgMaterials.Name = "dgMaterials"
        Me.dgMaterials.Size = New System.Drawing.Size(1044, 575)
        Me.dgMaterials.TabIndex = 2
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox6)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(1044, 575)
        '
        'UltraGroupBox6
        '
        Me.UltraGroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox6.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(1044, 575)
        Me.UltraGroupBox6.TabIndex = 13
        Me.UltraGroupBox6.Text = "Total"
        '
        'lblClient
        '
        Me.lblClient.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClient.Location = New System.Drawing.Point(29, 21)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(426, 26)
        Me.lblClient.TabIndex = 3
        Me.lblClient.Text = "Client :"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmbSections)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblMsg)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TabControl)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraExplorerBar2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1253, 741)
        Me.SplitContainer1.SplitterDistance = 1065
        Me.SplitContainer1.TabIndex = 2
        '
        'cmbSections
        '
        Me.cmbSections.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSections.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance64.BackColor = System.Drawing.SystemColors.Window
        Appearance64.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbSections.DisplayLayout.Appearance = Appearance64
        Me.cmbSections.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbSections.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance65.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance65.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance65.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSections.DisplayLayout.GroupByBox.Appearance = Appearance65
        Appearance66.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSections.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance66
        Me.cmbSections.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance67.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance67.BackColor2 = System.Drawing.SystemColors.Control
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance67.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSections.DisplayLayout.GroupByBox.PromptAppearance = Appearance67
        Me.cmbSections.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbSections.DisplayLayout.MaxRowScrollRegions = 1
        Appearance68.BackColor = System.Drawing.SystemColors.Window
        Appearance68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbSections.DisplayLayout.Override.ActiveCellAppearance = Appearance68
        Appearance69.BackColor = System.Drawing.SystemColors.Highlight
        Appearance69.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbSections.DisplayLayout.Override.ActiveRowAppearance = Appearance69
        Me.cmbSections.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbSections.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance70.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSections.DisplayLayout.Override.CardAreaAppearance = Appearance70
        Appearance71.BorderColor = System.Drawing.Color.Silver
        Appearance71.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbSections.DisplayLayout.Override.CellAppearance = Appearance71
        Me.cmbSections.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbSections.DisplayLayout.Override.CellPadding = 0
        Appearance72.BackColor = System.Drawing.SystemColors.Control
        Appearance72.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance72.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance72.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSections.DisplayLayout.Override.GroupByRowAppearance = Appearance72
        Appearance73.TextHAlignAsString = "Left"
        Me.cmbSections.DisplayLayout.Override.HeaderAppearance = Appearance73
        Me.cmbSections.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbSections.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance74.BackColor = System.Drawing.SystemColors.Window
        Appearance74.BorderColor = System.Drawing.Color.Silver
        Me.cmbSections.DisplayLayout.Override.RowAppearance = Appearance74
        Me.cmbSections.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance75.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbSections.DisplayLayout.Override.TemplateAddRowAppearance = Appearance75
        Me.cmbSections.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbSections.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbSections.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbSections.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbSections.Location = New System.Drawing.Point(1228, 788)
        Me.cmbSections.Name = "cmbSections"
        Me.cmbSections.Size = New System.Drawing.Size(123, 22)
        Me.cmbSections.TabIndex = 8
        Me.cmbSections.Visible = False
        '
        'lblMsg
        '
        Me.lblMsg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.Location = New System.Drawing.Point(0, 714)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(1061, 23)
        Me.lblMsg.TabIndex = 7
        Me.lblMsg.Text = "lblMsg"
        '
        'TabControl
        '
        Me.TabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl5)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl6)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl7)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl8)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl9)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl10)
        Me.TabControl.Location = New System.Drawing.Point(10, 107)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabControl.Size = New System.Drawing.Size(1048, 601)
        Me.TabControl.TabIndex = 9
        UltraTab1.Key = "Costing Total"
        UltraTab1.TabPage = Me.UltraTabPageControl10
        UltraTab1.Text = "Costing Total"
        UltraTab2.Key = "Administration"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Administration"
        UltraTab3.Key = "Welder Qualification"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Welder Qualification"
        UltraTab4.Key = "Supply Site Facilities"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Supply Site Facilities"
        UltraTab5.Key = "Mobilisation & Site"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Mobilisation & Site"
        UltraTab6.Key = "Site Fabrication"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "Site Fabrication"
        UltraTab7.Key = "Shop Fabrication"
        UltraTab7.TabPage = Me.UltraTabPageControl7
        UltraTab7.Text = "Shop Fabrication"
        UltraTab8.Key = "De-Mobilisation"
        UltraTab8.TabPage = Me.UltraTabPageControl8
        UltraTab8.Text = "De-Mobilisation"
        UltraTab9.Key = "Materials"
        UltraTab9.TabPage = Me.UltraTabPageControl9
        UltraTab9.Text = "Materials"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8, UltraTab9})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(1044, 575)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.lblSection)
        Me.UltraGroupBox1.Controls.Add(Me.btnSelectMaterials)
        Me.UltraGroupBox1.Controls.Add(Me.lblClient)
        Me.UltraGroupBox1.Controls.Add(Me.lblDescription)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(1048, 82)
        Me.UltraGroupBox1.TabIndex = 8
        Me.UltraGroupBox1.Text = "Details"
        '
        'lblSection
        '
        Me.lblSection.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSection.Location = New System.Drawing.Point(29, 50)
        Me.lblSection.Name = "lblSection"
        Me.lblSection.Size = New System.Drawing.Size(426, 26)
        Me.lblSection.TabIndex = 7
        Me.lblSection.Text = "Section :"
        '
        'btnSelectMaterials
        '
        Me.btnSelectMaterials.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectMaterials.Location = New System.Drawing.Point(936, 21)
        Me.btnSelectMaterials.Name = "btnSelectMaterials"
        Me.btnSelectMaterials.Size = New System.Drawing.Size(105, 43)
        Me.btnSelectMaterials.TabIndex = 3
        Me.btnSelectMaterials.Text = "Select Materials"
        '
        'lblDescription
        '
        Me.lblDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.Location = New System.Drawing.Point(457, 19)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(450, 43)
        Me.lblDescription.TabIndex = 6
        Me.lblDescription.Text = "Description :"
        '
        'UltraExplorerBar2
        '
        Appearance76.BackColor = System.Drawing.SystemColors.ButtonFace
        Appearance76.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance76.ForeColor = System.Drawing.Color.Black
        Me.UltraExplorerBar2.Appearance = Appearance76
        Me.UltraExplorerBar2.ColumnSpacing = 0
        Me.UltraExplorerBar2.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarItem10.Key = "Exit"
        Appearance77.Image = Global.My.Resources.Resources.SelectLogout
        UltraExplorerBarItem10.Settings.AppearancesLarge.Appearance = Appearance77
        UltraExplorerBarItem10.Text = "Exit"
        UltraExplorerBarGroup5.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem10})
        UltraExplorerBarGroup5.Key = "Quote"
        UltraExplorerBarGroup5.Text = "Quote"
        UltraExplorerBarItem11.Key = "Export Excel"
        Appearance78.Image = Global.My.Resources.Resources.OfficeExcel
        UltraExplorerBarItem11.Settings.AppearancesLarge.Appearance = Appearance78
        UltraExplorerBarItem11.Text = "Export Excel"
        UltraExplorerBarGroup6.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem11})
        UltraExplorerBarGroup6.Key = "Report"
        UltraExplorerBarGroup6.Text = "Report"
        Me.UltraExplorerBar2.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup5, UltraExplorerBarGroup6})
        Me.UltraExplorerBar2.GroupSettings.ItemAreaInnerMargins.Right = 0
        Me.UltraExplorerBar2.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.LargeImagesWithText
        Me.UltraExplorerBar2.GroupSpacing = 0
        Me.UltraExplorerBar2.ImageSizeLarge = New System.Drawing.Size(50, 50)
        Me.UltraExplorerBar2.Location = New System.Drawing.Point(0, 0)
        Me.UltraExplorerBar2.Name = "UltraExplorerBar2"
        Me.UltraExplorerBar2.Size = New System.Drawing.Size(180, 737)
        Me.UltraExplorerBar2.TabIndex = 3
        '
        'frmQuotes
        '
        Me.AcceptButton = Me.btnSelectMaterials
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1253, 741)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmQuotes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Quote"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox10.ResumeLayout(False)
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox9.ResumeLayout(False)
        Me.UltraGroupBox9.PerformLayout()
        CType(Me.txtAddInsurance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox8.ResumeLayout(False)
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox7.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.dgAdministration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.dgWelderQualification, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.dgSupplySite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.dgMobilisation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.dgSiteFabrication, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.dgShopFabrication, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.dgDeMobilsation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        CType(Me.dgMaterials, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.cmbSections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraExplorerBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
