Partial Class frmSpoolEdit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim ExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim ExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim ExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSpoolEdit))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.grNDT = New Infragistics.Win.Misc.UltraGroupBox
        Me.dgNDT = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.grHydro = New Infragistics.Win.Misc.UltraGroupBox
        Me.dgHydro = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.grSurface = New Infragistics.Win.Misc.UltraGroupBox
        Me.dgSurface = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.lblMsg = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.chkVisualCheck = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txtSpoolNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtSpoolNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbStatus = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtSpoolDrawing = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.txtSpoolRevision = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.grPWHT = New Infragistics.Win.Misc.UltraGroupBox
        Me.dgPWHT = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cmbWelds = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lblMsgParts = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox9 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtPartNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbPartCategory = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtPartDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.btnPartSearch = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox8 = New Infragistics.Win.Misc.UltraGroupBox
        Me.dgParts = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmbParts = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.btnPartAdd = New Infragistics.Win.Misc.UltraButton
        Me.txtPartLength = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.txtPartQuantity = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox11 = New Infragistics.Win.Misc.UltraGroupBox
        Me.dgWelds = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox10 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmbProcedures = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmbType = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tbTabs = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.JobTab = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.grNDT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grNDT.SuspendLayout()
        CType(Me.dgNDT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grHydro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grHydro.SuspendLayout()
        CType(Me.dgHydro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grSurface, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grSurface.SuspendLayout()
        CType(Me.dgSurface, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtSpoolNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSpoolNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSpoolDrawing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSpoolRevision, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grPWHT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grPWHT.SuspendLayout()
        CType(Me.dgPWHT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.cmbWelds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox9.SuspendLayout()
        CType(Me.txtPartNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPartCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPartDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox8.SuspendLayout()
        CType(Me.dgParts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox7.SuspendLayout()
        CType(Me.cmbParts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPartLength, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPartQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox11.SuspendLayout()
        CType(Me.dgWelds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox10.SuspendLayout()
        CType(Me.cmbProcedures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.tbTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbTabs.SuspendLayout()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.grNDT)
        Me.UltraTabPageControl1.Controls.Add(Me.grHydro)
        Me.UltraTabPageControl1.Controls.Add(Me.grSurface)
        Me.UltraTabPageControl1.Controls.Add(Me.lblMsg)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(842, 643)
        '
        'grNDT
        '
        Me.grNDT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grNDT.Controls.Add(Me.dgNDT)
        Me.grNDT.Location = New System.Drawing.Point(565, 224)
        Me.grNDT.Name = "grNDT"
        Me.grNDT.Size = New System.Drawing.Size(275, 390)
        Me.grNDT.TabIndex = 11
        Me.grNDT.Text = "Test - NDT"
        '
        'dgNDT
        '
        Appearance1.BackColor = System.Drawing.SystemColors.ControlLight
        Appearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.dgNDT.DisplayLayout.Appearance = Appearance1
        Me.dgNDT.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgNDT.DisplayLayout.InterBandSpacing = 10
        Me.dgNDT.DisplayLayout.MaxColScrollRegions = 1
        Me.dgNDT.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgNDT.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgNDT.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgNDT.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgNDT.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.dgNDT.DisplayLayout.Override.CardAreaAppearance = Appearance2
        Appearance3.BackColor = System.Drawing.SystemColors.Control
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.dgNDT.DisplayLayout.Override.CellAppearance = Appearance3
        Me.dgNDT.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgNDT.DisplayLayout.Override.CellPadding = 2
        Me.dgNDT.DisplayLayout.Override.CellSpacing = 2
        Appearance4.BackColor = System.Drawing.SystemColors.Control
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance4.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.dgNDT.DisplayLayout.Override.HeaderAppearance = Appearance4
        Me.dgNDT.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance5.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.dgNDT.DisplayLayout.Override.RowAppearance = Appearance5
        Appearance6.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.dgNDT.DisplayLayout.Override.RowSelectorAppearance = Appearance6
        Me.dgNDT.DisplayLayout.Override.RowSpacingAfter = 1
        Me.dgNDT.DisplayLayout.Override.RowSpacingBefore = 2
        Appearance7.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance7.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.dgNDT.DisplayLayout.Override.SelectedRowAppearance = Appearance7
        Me.dgNDT.DisplayLayout.RowConnectorColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgNDT.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dashed
        Me.dgNDT.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgNDT.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgNDT.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.dgNDT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgNDT.Location = New System.Drawing.Point(3, 16)
        Me.dgNDT.Name = "dgNDT"
        Me.dgNDT.Size = New System.Drawing.Size(269, 371)
        Me.dgNDT.TabIndex = 1
        '
        'grHydro
        '
        Me.grHydro.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grHydro.Controls.Add(Me.dgHydro)
        Me.grHydro.Location = New System.Drawing.Point(284, 224)
        Me.grHydro.Name = "grHydro"
        Me.grHydro.Size = New System.Drawing.Size(275, 390)
        Me.grHydro.TabIndex = 11
        Me.grHydro.Text = "Test - Hydro"
        '
        'dgHydro
        '
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLight
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.dgHydro.DisplayLayout.Appearance = Appearance8
        Me.dgHydro.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgHydro.DisplayLayout.InterBandSpacing = 10
        Me.dgHydro.DisplayLayout.MaxColScrollRegions = 1
        Me.dgHydro.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgHydro.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgHydro.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgHydro.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgHydro.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.dgHydro.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlLightLight
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.dgHydro.DisplayLayout.Override.CellAppearance = Appearance10
        Me.dgHydro.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgHydro.DisplayLayout.Override.CellPadding = 2
        Me.dgHydro.DisplayLayout.Override.CellSpacing = 2
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.dgHydro.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.dgHydro.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance12.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.dgHydro.DisplayLayout.Override.RowAppearance = Appearance12
        Appearance13.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.dgHydro.DisplayLayout.Override.RowSelectorAppearance = Appearance13
        Me.dgHydro.DisplayLayout.Override.RowSpacingAfter = 1
        Me.dgHydro.DisplayLayout.Override.RowSpacingBefore = 2
        Appearance14.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance14.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.dgHydro.DisplayLayout.Override.SelectedRowAppearance = Appearance14
        Me.dgHydro.DisplayLayout.RowConnectorColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgHydro.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dashed
        Me.dgHydro.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgHydro.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgHydro.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.dgHydro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgHydro.Location = New System.Drawing.Point(3, 16)
        Me.dgHydro.Name = "dgHydro"
        Me.dgHydro.Size = New System.Drawing.Size(269, 371)
        Me.dgHydro.TabIndex = 1
        '
        'grSurface
        '
        Me.grSurface.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grSurface.Controls.Add(Me.dgSurface)
        Me.grSurface.Location = New System.Drawing.Point(3, 224)
        Me.grSurface.Name = "grSurface"
        Me.grSurface.Size = New System.Drawing.Size(275, 387)
        Me.grSurface.TabIndex = 10
        Me.grSurface.Text = "Test - Surface"
        '
        'dgSurface
        '
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLight
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.dgSurface.DisplayLayout.Appearance = Appearance15
        Me.dgSurface.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgSurface.DisplayLayout.InterBandSpacing = 10
        Me.dgSurface.DisplayLayout.MaxColScrollRegions = 1
        Me.dgSurface.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgSurface.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgSurface.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgSurface.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgSurface.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.dgSurface.DisplayLayout.Override.CardAreaAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.SystemColors.Control
        Appearance17.BackColor2 = System.Drawing.SystemColors.ControlLightLight
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.dgSurface.DisplayLayout.Override.CellAppearance = Appearance17
        Me.dgSurface.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgSurface.DisplayLayout.Override.CellPadding = 2
        Me.dgSurface.DisplayLayout.Override.CellSpacing = 2
        Appearance18.BackColor = System.Drawing.SystemColors.Control
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance18.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.dgSurface.DisplayLayout.Override.HeaderAppearance = Appearance18
        Me.dgSurface.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance19.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.dgSurface.DisplayLayout.Override.RowAppearance = Appearance19
        Appearance20.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.dgSurface.DisplayLayout.Override.RowSelectorAppearance = Appearance20
        Me.dgSurface.DisplayLayout.Override.RowSpacingAfter = 1
        Me.dgSurface.DisplayLayout.Override.RowSpacingBefore = 2
        Appearance21.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance21.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.dgSurface.DisplayLayout.Override.SelectedRowAppearance = Appearance21
        Me.dgSurface.DisplayLayout.RowConnectorColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgSurface.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dashed
        Me.dgSurface.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgSurface.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgSurface.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.dgSurface.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgSurface.Location = New System.Drawing.Point(3, 16)
        Me.dgSurface.Name = "dgSurface"
        Me.dgSurface.Size = New System.Drawing.Size(269, 368)
        Me.dgSurface.TabIndex = 1
        '
        'lblMsg
        '
        Me.lblMsg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.Location = New System.Drawing.Point(0, 620)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(842, 23)
        Me.lblMsg.TabIndex = 102
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.Controls.Add(Me.chkVisualCheck)
        Me.UltraGroupBox2.Controls.Add(Me.txtSpoolNote)
        Me.UltraGroupBox2.Controls.Add(Me.txtSpoolNumber)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox2.Controls.Add(Me.cmbStatus)
        Me.UltraGroupBox2.Controls.Add(Me.txtSpoolDrawing)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox2.Controls.Add(Me.txtSpoolRevision)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel13)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 87)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(836, 131)
        Me.UltraGroupBox2.TabIndex = 1
        Me.UltraGroupBox2.Text = "Spool Details"
        '
        'chkVisualCheck
        '
        Me.chkVisualCheck.Location = New System.Drawing.Point(116, 88)
        Me.chkVisualCheck.Name = "chkVisualCheck"
        Me.chkVisualCheck.Size = New System.Drawing.Size(120, 20)
        Me.chkVisualCheck.TabIndex = 4
        '
        'txtSpoolNote
        '
        Me.txtSpoolNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSpoolNote.Location = New System.Drawing.Point(116, 61)
        Me.txtSpoolNote.Name = "txtSpoolNote"
        Me.txtSpoolNote.Size = New System.Drawing.Size(704, 21)
        Me.txtSpoolNote.TabIndex = 3
        '
        'txtSpoolNumber
        '
        Me.txtSpoolNumber.Location = New System.Drawing.Point(116, 31)
        Me.txtSpoolNumber.Name = "txtSpoolNumber"
        Me.txtSpoolNumber.Size = New System.Drawing.Size(168, 21)
        Me.txtSpoolNumber.TabIndex = 0
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(15, 88)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(86, 23)
        Me.UltraLabel2.TabIndex = 103
        Me.UltraLabel2.Text = "Visual Check :"
        '
        'cmbStatus
        '
        Me.cmbStatus.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbStatus.DisplayLayout.Appearance = Appearance22
        Me.cmbStatus.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbStatus.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance23.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance23.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStatus.DisplayLayout.GroupByBox.Appearance = Appearance23
        Appearance24.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStatus.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance24
        Me.cmbStatus.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance25.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance25.BackColor2 = System.Drawing.SystemColors.Control
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance25.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStatus.DisplayLayout.GroupByBox.PromptAppearance = Appearance25
        Me.cmbStatus.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbStatus.DisplayLayout.MaxRowScrollRegions = 1
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbStatus.DisplayLayout.Override.ActiveCellAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.SystemColors.Highlight
        Appearance27.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbStatus.DisplayLayout.Override.ActiveRowAppearance = Appearance27
        Me.cmbStatus.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbStatus.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStatus.DisplayLayout.Override.CardAreaAppearance = Appearance28
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Appearance29.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbStatus.DisplayLayout.Override.CellAppearance = Appearance29
        Me.cmbStatus.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbStatus.DisplayLayout.Override.CellPadding = 0
        Appearance30.BackColor = System.Drawing.SystemColors.Control
        Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance30.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStatus.DisplayLayout.Override.GroupByRowAppearance = Appearance30
        Appearance31.TextHAlignAsString = "Left"
        Me.cmbStatus.DisplayLayout.Override.HeaderAppearance = Appearance31
        Me.cmbStatus.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbStatus.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.cmbStatus.DisplayLayout.Override.RowAppearance = Appearance32
        Me.cmbStatus.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbStatus.DisplayLayout.Override.TemplateAddRowAppearance = Appearance33
        Me.cmbStatus.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbStatus.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbStatus.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbStatus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbStatus.Location = New System.Drawing.Point(378, 88)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(151, 22)
        Me.cmbStatus.TabIndex = 5
        '
        'txtSpoolDrawing
        '
        Me.txtSpoolDrawing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSpoolDrawing.Location = New System.Drawing.Point(627, 34)
        Me.txtSpoolDrawing.Name = "txtSpoolDrawing"
        Me.txtSpoolDrawing.Size = New System.Drawing.Size(193, 21)
        Me.txtSpoolDrawing.TabIndex = 2
        '
        'UltraLabel11
        '
        Me.UltraLabel11.Location = New System.Drawing.Point(23, 61)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(70, 23)
        Me.UltraLabel11.TabIndex = 23
        Me.UltraLabel11.Text = "Note :"
        '
        'txtSpoolRevision
        '
        Me.txtSpoolRevision.Location = New System.Drawing.Point(383, 34)
        Me.txtSpoolRevision.Name = "txtSpoolRevision"
        Me.txtSpoolRevision.Size = New System.Drawing.Size(146, 21)
        Me.txtSpoolRevision.TabIndex = 1
        '
        'UltraLabel12
        '
        Appearance34.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel12.Appearance = Appearance34
        Me.UltraLabel12.Location = New System.Drawing.Point(307, 88)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(65, 23)
        Me.UltraLabel12.TabIndex = 21
        Me.UltraLabel12.Text = "Status :"
        '
        'UltraLabel13
        '
        Appearance35.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel13.Appearance = Appearance35
        Me.UltraLabel13.Location = New System.Drawing.Point(551, 32)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(70, 23)
        Me.UltraLabel13.TabIndex = 19
        Me.UltraLabel13.Text = "Drawing :"
        '
        'UltraLabel9
        '
        Me.UltraLabel9.Location = New System.Drawing.Point(307, 32)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(70, 23)
        Me.UltraLabel9.TabIndex = 17
        Me.UltraLabel9.Text = "Revision :"
        '
        'UltraLabel10
        '
        Appearance36.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel10.Appearance = Appearance36
        Me.UltraLabel10.Location = New System.Drawing.Point(23, 32)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(78, 23)
        Me.UltraLabel10.TabIndex = 14
        Me.UltraLabel10.Text = "Number :"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.txtNumber)
        Me.UltraGroupBox1.Controls.Add(Me.txtDescription)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.grPWHT)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(836, 78)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.Text = "Job Details"
        '
        'txtNumber
        '
        Me.txtNumber.Enabled = False
        Me.txtNumber.Location = New System.Drawing.Point(116, 34)
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Size = New System.Drawing.Size(168, 21)
        Me.txtNumber.TabIndex = 0
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Enabled = False
        Me.txtDescription.Location = New System.Drawing.Point(391, 32)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(429, 21)
        Me.txtDescription.TabIndex = 1
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(23, 34)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(87, 23)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "Job Number :"
        '
        'grPWHT
        '
        Me.grPWHT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grPWHT.Controls.Add(Me.dgPWHT)
        Me.grPWHT.Location = New System.Drawing.Point(6, 61)
        Me.grPWHT.Name = "grPWHT"
        Me.grPWHT.Size = New System.Drawing.Size(142, 74)
        Me.grPWHT.TabIndex = 12
        Me.grPWHT.Text = "Test - PWHT"
        Me.grPWHT.Visible = False
        '
        'dgPWHT
        '
        Appearance37.BackColor = System.Drawing.SystemColors.ControlLight
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.dgPWHT.DisplayLayout.Appearance = Appearance37
        Me.dgPWHT.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgPWHT.DisplayLayout.InterBandSpacing = 10
        Me.dgPWHT.DisplayLayout.MaxColScrollRegions = 1
        Me.dgPWHT.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgPWHT.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgPWHT.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgPWHT.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgPWHT.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Appearance38.BackColor = System.Drawing.Color.Transparent
        Me.dgPWHT.DisplayLayout.Override.CardAreaAppearance = Appearance38
        Appearance39.BackColor = System.Drawing.SystemColors.Control
        Appearance39.BackColor2 = System.Drawing.SystemColors.ControlLightLight
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.dgPWHT.DisplayLayout.Override.CellAppearance = Appearance39
        Me.dgPWHT.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgPWHT.DisplayLayout.Override.CellPadding = 2
        Me.dgPWHT.DisplayLayout.Override.CellSpacing = 2
        Appearance40.BackColor = System.Drawing.SystemColors.Control
        Appearance40.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance40.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.dgPWHT.DisplayLayout.Override.HeaderAppearance = Appearance40
        Me.dgPWHT.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance41.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.dgPWHT.DisplayLayout.Override.RowAppearance = Appearance41
        Appearance42.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.dgPWHT.DisplayLayout.Override.RowSelectorAppearance = Appearance42
        Me.dgPWHT.DisplayLayout.Override.RowSpacingAfter = 1
        Me.dgPWHT.DisplayLayout.Override.RowSpacingBefore = 2
        Appearance43.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance43.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.dgPWHT.DisplayLayout.Override.SelectedRowAppearance = Appearance43
        Me.dgPWHT.DisplayLayout.RowConnectorColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgPWHT.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dashed
        Me.dgPWHT.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgPWHT.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgPWHT.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.dgPWHT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPWHT.Location = New System.Drawing.Point(3, 16)
        Me.dgPWHT.Name = "dgPWHT"
        Me.dgPWHT.Size = New System.Drawing.Size(136, 55)
        Me.dgPWHT.TabIndex = 2
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Location = New System.Drawing.Point(307, 32)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(78, 23)
        Me.UltraLabel3.TabIndex = 6
        Me.UltraLabel3.Text = "Description :"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.cmbWelds)
        Me.UltraTabPageControl2.Controls.Add(Me.lblMsgParts)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox9)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox8)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox7)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(842, 643)
        '
        'cmbWelds
        '
        Me.cmbWelds.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbWelds.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Appearance44.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbWelds.DisplayLayout.Appearance = Appearance44
        Me.cmbWelds.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbWelds.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance45.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbWelds.DisplayLayout.GroupByBox.Appearance = Appearance45
        Appearance46.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbWelds.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance46
        Me.cmbWelds.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance47.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance47.BackColor2 = System.Drawing.SystemColors.Control
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance47.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbWelds.DisplayLayout.GroupByBox.PromptAppearance = Appearance47
        Me.cmbWelds.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbWelds.DisplayLayout.MaxRowScrollRegions = 1
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Appearance48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbWelds.DisplayLayout.Override.ActiveCellAppearance = Appearance48
        Appearance49.BackColor = System.Drawing.SystemColors.Highlight
        Appearance49.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbWelds.DisplayLayout.Override.ActiveRowAppearance = Appearance49
        Me.cmbWelds.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbWelds.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Me.cmbWelds.DisplayLayout.Override.CardAreaAppearance = Appearance50
        Appearance51.BorderColor = System.Drawing.Color.Silver
        Appearance51.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbWelds.DisplayLayout.Override.CellAppearance = Appearance51
        Me.cmbWelds.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbWelds.DisplayLayout.Override.CellPadding = 0
        Appearance52.BackColor = System.Drawing.SystemColors.Control
        Appearance52.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance52.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance52.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbWelds.DisplayLayout.Override.GroupByRowAppearance = Appearance52
        Appearance53.TextHAlignAsString = "Left"
        Me.cmbWelds.DisplayLayout.Override.HeaderAppearance = Appearance53
        Me.cmbWelds.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbWelds.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance54.BackColor = System.Drawing.SystemColors.Window
        Appearance54.BorderColor = System.Drawing.Color.Silver
        Me.cmbWelds.DisplayLayout.Override.RowAppearance = Appearance54
        Me.cmbWelds.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance55.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbWelds.DisplayLayout.Override.TemplateAddRowAppearance = Appearance55
        Me.cmbWelds.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbWelds.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbWelds.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbWelds.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbWelds.Location = New System.Drawing.Point(620, 192)
        Me.cmbWelds.Name = "cmbWelds"
        Me.cmbWelds.Size = New System.Drawing.Size(147, 22)
        Me.cmbWelds.TabIndex = 2
        Me.cmbWelds.Visible = False
        '
        'lblMsgParts
        '
        Me.lblMsgParts.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMsgParts.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsgParts.Location = New System.Drawing.Point(-1, 192)
        Me.lblMsgParts.Name = "lblMsgParts"
        Me.lblMsgParts.Size = New System.Drawing.Size(842, 23)
        Me.lblMsgParts.TabIndex = 103
        '
        'UltraGroupBox9
        '
        Me.UltraGroupBox9.Controls.Add(Me.txtPartNumber)
        Me.UltraGroupBox9.Controls.Add(Me.UltraLabel16)
        Me.UltraGroupBox9.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox9.Controls.Add(Me.cmbPartCategory)
        Me.UltraGroupBox9.Controls.Add(Me.txtPartDescription)
        Me.UltraGroupBox9.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox9.Controls.Add(Me.btnPartSearch)
        Me.UltraGroupBox9.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox9.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox9.Name = "UltraGroupBox9"
        Me.UltraGroupBox9.Size = New System.Drawing.Size(842, 78)
        Me.UltraGroupBox9.TabIndex = 0
        Me.UltraGroupBox9.Text = "Search"
        '
        'txtPartNumber
        '
        Me.txtPartNumber.Location = New System.Drawing.Point(130, 51)
        Me.txtPartNumber.Name = "txtPartNumber"
        Me.txtPartNumber.Size = New System.Drawing.Size(319, 21)
        Me.txtPartNumber.TabIndex = 1
        '
        'UltraLabel16
        '
        Me.UltraLabel16.Location = New System.Drawing.Point(20, 51)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(104, 23)
        Me.UltraLabel16.TabIndex = 110
        Me.UltraLabel16.Text = "Description :"
        '
        'UltraLabel8
        '
        Me.UltraLabel8.Location = New System.Drawing.Point(489, 36)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(85, 23)
        Me.UltraLabel8.TabIndex = 108
        Me.UltraLabel8.Text = "Part Category :"
        '
        'cmbPartCategory
        '
        Me.cmbPartCategory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPartCategory.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbPartCategory.DisplayLayout.Appearance = Appearance56
        Me.cmbPartCategory.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbPartCategory.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance57.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance57.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPartCategory.DisplayLayout.GroupByBox.Appearance = Appearance57
        Appearance58.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPartCategory.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance58
        Me.cmbPartCategory.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance59.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance59.BackColor2 = System.Drawing.SystemColors.Control
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance59.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPartCategory.DisplayLayout.GroupByBox.PromptAppearance = Appearance59
        Me.cmbPartCategory.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbPartCategory.DisplayLayout.MaxRowScrollRegions = 1
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Appearance60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbPartCategory.DisplayLayout.Override.ActiveCellAppearance = Appearance60
        Appearance61.BackColor = System.Drawing.SystemColors.Highlight
        Appearance61.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbPartCategory.DisplayLayout.Override.ActiveRowAppearance = Appearance61
        Me.cmbPartCategory.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbPartCategory.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPartCategory.DisplayLayout.Override.CardAreaAppearance = Appearance62
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Appearance63.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbPartCategory.DisplayLayout.Override.CellAppearance = Appearance63
        Me.cmbPartCategory.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbPartCategory.DisplayLayout.Override.CellPadding = 0
        Appearance64.BackColor = System.Drawing.SystemColors.Control
        Appearance64.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance64.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance64.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPartCategory.DisplayLayout.Override.GroupByRowAppearance = Appearance64
        Appearance65.TextHAlignAsString = "Left"
        Me.cmbPartCategory.DisplayLayout.Override.HeaderAppearance = Appearance65
        Me.cmbPartCategory.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbPartCategory.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance66.BackColor = System.Drawing.SystemColors.Window
        Appearance66.BorderColor = System.Drawing.Color.Silver
        Me.cmbPartCategory.DisplayLayout.Override.RowAppearance = Appearance66
        Me.cmbPartCategory.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance67.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbPartCategory.DisplayLayout.Override.TemplateAddRowAppearance = Appearance67
        Me.cmbPartCategory.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbPartCategory.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbPartCategory.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbPartCategory.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbPartCategory.Location = New System.Drawing.Point(580, 36)
        Me.cmbPartCategory.Name = "cmbPartCategory"
        Me.cmbPartCategory.Size = New System.Drawing.Size(147, 22)
        Me.cmbPartCategory.TabIndex = 2
        '
        'txtPartDescription
        '
        Me.txtPartDescription.Location = New System.Drawing.Point(130, 22)
        Me.txtPartDescription.Name = "txtPartDescription"
        Me.txtPartDescription.Size = New System.Drawing.Size(319, 21)
        Me.txtPartDescription.TabIndex = 0
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Location = New System.Drawing.Point(20, 22)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(104, 23)
        Me.UltraLabel7.TabIndex = 3
        Me.UltraLabel7.Text = "Part Number :"
        '
        'btnPartSearch
        '
        Me.btnPartSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPartSearch.Location = New System.Drawing.Point(753, 28)
        Me.btnPartSearch.Name = "btnPartSearch"
        Me.btnPartSearch.Size = New System.Drawing.Size(76, 36)
        Me.btnPartSearch.TabIndex = 3
        Me.btnPartSearch.Text = "Search"
        '
        'UltraGroupBox8
        '
        Me.UltraGroupBox8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox8.Controls.Add(Me.dgParts)
        Me.UltraGroupBox8.Location = New System.Drawing.Point(0, 224)
        Me.UltraGroupBox8.Name = "UltraGroupBox8"
        Me.UltraGroupBox8.Size = New System.Drawing.Size(842, 419)
        Me.UltraGroupBox8.TabIndex = 10
        Me.UltraGroupBox8.Text = "Selected Parts"
        '
        'dgParts
        '
        Appearance68.BackColor = System.Drawing.SystemColors.Window
        Appearance68.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgParts.DisplayLayout.Appearance = Appearance68
        Me.dgParts.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgParts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgParts.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance69.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance69.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance69.BorderColor = System.Drawing.SystemColors.Window
        Me.dgParts.DisplayLayout.GroupByBox.Appearance = Appearance69
        Appearance70.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgParts.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance70
        Me.dgParts.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance71.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance71.BackColor2 = System.Drawing.SystemColors.Control
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance71.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgParts.DisplayLayout.GroupByBox.PromptAppearance = Appearance71
        Me.dgParts.DisplayLayout.MaxColScrollRegions = 1
        Me.dgParts.DisplayLayout.MaxRowScrollRegions = 1
        Appearance72.BackColor = System.Drawing.SystemColors.Window
        Appearance72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgParts.DisplayLayout.Override.ActiveCellAppearance = Appearance72
        Appearance73.BackColor = System.Drawing.SystemColors.Highlight
        Appearance73.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgParts.DisplayLayout.Override.ActiveRowAppearance = Appearance73
        Me.dgParts.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgParts.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgParts.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgParts.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgParts.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance74.BackColor = System.Drawing.SystemColors.Window
        Me.dgParts.DisplayLayout.Override.CardAreaAppearance = Appearance74
        Appearance75.BorderColor = System.Drawing.Color.Silver
        Appearance75.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgParts.DisplayLayout.Override.CellAppearance = Appearance75
        Me.dgParts.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgParts.DisplayLayout.Override.CellPadding = 0
        Appearance76.BackColor = System.Drawing.SystemColors.Control
        Appearance76.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance76.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance76.BorderColor = System.Drawing.SystemColors.Window
        Me.dgParts.DisplayLayout.Override.GroupByRowAppearance = Appearance76
        Appearance77.ForeColor = System.Drawing.Color.Red
        Appearance77.TextHAlignAsString = "Left"
        Me.dgParts.DisplayLayout.Override.HeaderAppearance = Appearance77
        Me.dgParts.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgParts.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance78.BackColor = System.Drawing.SystemColors.Window
        Appearance78.BorderColor = System.Drawing.Color.Silver
        Me.dgParts.DisplayLayout.Override.RowAppearance = Appearance78
        Me.dgParts.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.dgParts.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance79.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgParts.DisplayLayout.Override.TemplateAddRowAppearance = Appearance79
        Me.dgParts.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgParts.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgParts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgParts.Location = New System.Drawing.Point(3, 16)
        Me.dgParts.Name = "dgParts"
        Me.dgParts.Size = New System.Drawing.Size(836, 400)
        Me.dgParts.TabIndex = 5
        Me.dgParts.Text = "UltraGrid1"
        '
        'UltraGroupBox7
        '
        Me.UltraGroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox7.Controls.Add(Me.cmbParts)
        Me.UltraGroupBox7.Controls.Add(Me.btnPartAdd)
        Me.UltraGroupBox7.Controls.Add(Me.txtPartLength)
        Me.UltraGroupBox7.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox7.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox7.Controls.Add(Me.txtPartQuantity)
        Me.UltraGroupBox7.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox7.Location = New System.Drawing.Point(-1, 84)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(843, 102)
        Me.UltraGroupBox7.TabIndex = 1
        Me.UltraGroupBox7.Text = "Part"
        '
        'cmbParts
        '
        Me.cmbParts.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbParts.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance80.BackColor = System.Drawing.SystemColors.Window
        Appearance80.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbParts.DisplayLayout.Appearance = Appearance80
        Me.cmbParts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbParts.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance81.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance81.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance81.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbParts.DisplayLayout.GroupByBox.Appearance = Appearance81
        Appearance82.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbParts.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance82
        Me.cmbParts.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance83.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance83.BackColor2 = System.Drawing.SystemColors.Control
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance83.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbParts.DisplayLayout.GroupByBox.PromptAppearance = Appearance83
        Me.cmbParts.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbParts.DisplayLayout.MaxRowScrollRegions = 1
        Appearance84.BackColor = System.Drawing.SystemColors.Window
        Appearance84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbParts.DisplayLayout.Override.ActiveCellAppearance = Appearance84
        Appearance85.BackColor = System.Drawing.SystemColors.Highlight
        Appearance85.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbParts.DisplayLayout.Override.ActiveRowAppearance = Appearance85
        Me.cmbParts.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbParts.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Me.cmbParts.DisplayLayout.Override.CardAreaAppearance = Appearance86
        Appearance87.BorderColor = System.Drawing.Color.Silver
        Appearance87.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbParts.DisplayLayout.Override.CellAppearance = Appearance87
        Me.cmbParts.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbParts.DisplayLayout.Override.CellPadding = 0
        Appearance88.BackColor = System.Drawing.SystemColors.Control
        Appearance88.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance88.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance88.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbParts.DisplayLayout.Override.GroupByRowAppearance = Appearance88
        Appearance89.TextHAlignAsString = "Left"
        Me.cmbParts.DisplayLayout.Override.HeaderAppearance = Appearance89
        Me.cmbParts.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbParts.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance90.BackColor = System.Drawing.SystemColors.Window
        Appearance90.BorderColor = System.Drawing.Color.Silver
        Me.cmbParts.DisplayLayout.Override.RowAppearance = Appearance90
        Me.cmbParts.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance91.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbParts.DisplayLayout.Override.TemplateAddRowAppearance = Appearance91
        Me.cmbParts.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbParts.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbParts.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbParts.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbParts.Location = New System.Drawing.Point(131, 28)
        Me.cmbParts.Name = "cmbParts"
        Me.cmbParts.Size = New System.Drawing.Size(597, 22)
        Me.cmbParts.TabIndex = 0
        '
        'btnPartAdd
        '
        Me.btnPartAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPartAdd.Location = New System.Drawing.Point(754, 35)
        Me.btnPartAdd.Name = "btnPartAdd"
        Me.btnPartAdd.Size = New System.Drawing.Size(76, 36)
        Me.btnPartAdd.TabIndex = 3
        Me.btnPartAdd.Text = "Add"
        '
        'txtPartLength
        '
        Appearance92.TextHAlignAsString = "Right"
        Me.txtPartLength.Appearance = Appearance92
        Me.txtPartLength.Location = New System.Drawing.Point(519, 56)
        Me.txtPartLength.Name = "txtPartLength"
        Me.txtPartLength.Size = New System.Drawing.Size(136, 21)
        Me.txtPartLength.TabIndex = 2
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(415, 57)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(98, 23)
        Me.UltraLabel6.TabIndex = 106
        Me.UltraLabel6.Text = "Length (mm):"
        '
        'UltraLabel5
        '
        Appearance93.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel5.Appearance = Appearance93
        Me.UltraLabel5.Location = New System.Drawing.Point(23, 57)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(102, 23)
        Me.UltraLabel5.TabIndex = 105
        Me.UltraLabel5.Text = "Quantity :"
        '
        'txtPartQuantity
        '
        Appearance94.TextHAlignAsString = "Right"
        Me.txtPartQuantity.Appearance = Appearance94
        Me.txtPartQuantity.Location = New System.Drawing.Point(131, 57)
        Me.txtPartQuantity.Name = "txtPartQuantity"
        Me.txtPartQuantity.Size = New System.Drawing.Size(134, 21)
        Me.txtPartQuantity.TabIndex = 1
        '
        'UltraLabel4
        '
        Appearance95.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel4.Appearance = Appearance95
        Me.UltraLabel4.Location = New System.Drawing.Point(23, 28)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(102, 23)
        Me.UltraLabel4.TabIndex = 3
        Me.UltraLabel4.Text = "Part Number :"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox11)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox10)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(842, 643)
        '
        'UltraGroupBox11
        '
        Me.UltraGroupBox11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox11.Controls.Add(Me.dgWelds)
        Me.UltraGroupBox11.Location = New System.Drawing.Point(3, 84)
        Me.UltraGroupBox11.Name = "UltraGroupBox11"
        Me.UltraGroupBox11.Size = New System.Drawing.Size(839, 559)
        Me.UltraGroupBox11.TabIndex = 11
        Me.UltraGroupBox11.Text = "Welds"
        '
        'dgWelds
        '
        Appearance96.BackColor = System.Drawing.SystemColors.Window
        Appearance96.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgWelds.DisplayLayout.Appearance = Appearance96
        Me.dgWelds.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgWelds.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgWelds.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance97.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance97.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance97.BorderColor = System.Drawing.SystemColors.Window
        Me.dgWelds.DisplayLayout.GroupByBox.Appearance = Appearance97
        Appearance98.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgWelds.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance98
        Me.dgWelds.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance99.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance99.BackColor2 = System.Drawing.SystemColors.Control
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance99.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgWelds.DisplayLayout.GroupByBox.PromptAppearance = Appearance99
        Me.dgWelds.DisplayLayout.MaxColScrollRegions = 1
        Me.dgWelds.DisplayLayout.MaxRowScrollRegions = 1
        Appearance100.BackColor = System.Drawing.SystemColors.Window
        Appearance100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgWelds.DisplayLayout.Override.ActiveCellAppearance = Appearance100
        Appearance101.BackColor = System.Drawing.SystemColors.Highlight
        Appearance101.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgWelds.DisplayLayout.Override.ActiveRowAppearance = Appearance101
        Me.dgWelds.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgWelds.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgWelds.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgWelds.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgWelds.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance102.BackColor = System.Drawing.SystemColors.Window
        Me.dgWelds.DisplayLayout.Override.CardAreaAppearance = Appearance102
        Appearance103.BorderColor = System.Drawing.Color.Silver
        Appearance103.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgWelds.DisplayLayout.Override.CellAppearance = Appearance103
        Me.dgWelds.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgWelds.DisplayLayout.Override.CellPadding = 0
        Appearance104.BackColor = System.Drawing.SystemColors.Control
        Appearance104.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance104.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance104.BorderColor = System.Drawing.SystemColors.Window
        Me.dgWelds.DisplayLayout.Override.GroupByRowAppearance = Appearance104
        Appearance105.ForeColor = System.Drawing.Color.Red
        Appearance105.TextHAlignAsString = "Left"
        Me.dgWelds.DisplayLayout.Override.HeaderAppearance = Appearance105
        Me.dgWelds.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgWelds.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance106.BackColor = System.Drawing.SystemColors.Window
        Appearance106.BorderColor = System.Drawing.Color.Silver
        Me.dgWelds.DisplayLayout.Override.RowAppearance = Appearance106
        Me.dgWelds.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.dgWelds.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance107.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgWelds.DisplayLayout.Override.TemplateAddRowAppearance = Appearance107
        Me.dgWelds.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgWelds.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgWelds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgWelds.Location = New System.Drawing.Point(3, 16)
        Me.dgWelds.Name = "dgWelds"
        Me.dgWelds.Size = New System.Drawing.Size(833, 540)
        Me.dgWelds.TabIndex = 6
        Me.dgWelds.Text = "UltraGrid1"
        '
        'UltraGroupBox10
        '
        Me.UltraGroupBox10.Controls.Add(Me.cmbProcedures)
        Me.UltraGroupBox10.Controls.Add(Me.cmbType)
        Me.UltraGroupBox10.Controls.Add(Me.UltraTextEditor1)
        Me.UltraGroupBox10.Controls.Add(Me.UltraTextEditor2)
        Me.UltraGroupBox10.Controls.Add(Me.UltraLabel14)
        Me.UltraGroupBox10.Controls.Add(Me.UltraLabel15)
        Me.UltraGroupBox10.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox10.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox10.Name = "UltraGroupBox10"
        Me.UltraGroupBox10.Size = New System.Drawing.Size(842, 78)
        Me.UltraGroupBox10.TabIndex = 0
        Me.UltraGroupBox10.Text = "Search"
        '
        'cmbProcedures
        '
        Me.cmbProcedures.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbProcedures.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance108.BackColor = System.Drawing.SystemColors.Window
        Appearance108.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbProcedures.DisplayLayout.Appearance = Appearance108
        Me.cmbProcedures.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbProcedures.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance109.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance109.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance109.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance109.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbProcedures.DisplayLayout.GroupByBox.Appearance = Appearance109
        Appearance110.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbProcedures.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance110
        Me.cmbProcedures.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance111.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance111.BackColor2 = System.Drawing.SystemColors.Control
        Appearance111.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance111.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbProcedures.DisplayLayout.GroupByBox.PromptAppearance = Appearance111
        Me.cmbProcedures.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbProcedures.DisplayLayout.MaxRowScrollRegions = 1
        Appearance112.BackColor = System.Drawing.SystemColors.Window
        Appearance112.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbProcedures.DisplayLayout.Override.ActiveCellAppearance = Appearance112
        Appearance113.BackColor = System.Drawing.SystemColors.Highlight
        Appearance113.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbProcedures.DisplayLayout.Override.ActiveRowAppearance = Appearance113
        Me.cmbProcedures.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbProcedures.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance114.BackColor = System.Drawing.SystemColors.Window
        Me.cmbProcedures.DisplayLayout.Override.CardAreaAppearance = Appearance114
        Appearance115.BorderColor = System.Drawing.Color.Silver
        Appearance115.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbProcedures.DisplayLayout.Override.CellAppearance = Appearance115
        Me.cmbProcedures.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbProcedures.DisplayLayout.Override.CellPadding = 0
        Appearance116.BackColor = System.Drawing.SystemColors.Control
        Appearance116.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance116.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance116.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance116.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbProcedures.DisplayLayout.Override.GroupByRowAppearance = Appearance116
        Appearance117.TextHAlignAsString = "Left"
        Me.cmbProcedures.DisplayLayout.Override.HeaderAppearance = Appearance117
        Me.cmbProcedures.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbProcedures.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance118.BackColor = System.Drawing.SystemColors.Window
        Appearance118.BorderColor = System.Drawing.Color.Silver
        Me.cmbProcedures.DisplayLayout.Override.RowAppearance = Appearance118
        Me.cmbProcedures.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance119.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbProcedures.DisplayLayout.Override.TemplateAddRowAppearance = Appearance119
        Me.cmbProcedures.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbProcedures.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbProcedures.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbProcedures.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbProcedures.Location = New System.Drawing.Point(526, 50)
        Me.cmbProcedures.Name = "cmbProcedures"
        Me.cmbProcedures.Size = New System.Drawing.Size(147, 22)
        Me.cmbProcedures.TabIndex = 109
        Me.cmbProcedures.Visible = False
        '
        'cmbType
        '
        Me.cmbType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbType.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance120.BackColor = System.Drawing.SystemColors.Window
        Appearance120.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbType.DisplayLayout.Appearance = Appearance120
        Me.cmbType.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbType.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance121.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance121.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance121.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance121.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbType.DisplayLayout.GroupByBox.Appearance = Appearance121
        Appearance122.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbType.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance122
        Me.cmbType.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance123.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance123.BackColor2 = System.Drawing.SystemColors.Control
        Appearance123.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance123.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbType.DisplayLayout.GroupByBox.PromptAppearance = Appearance123
        Me.cmbType.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbType.DisplayLayout.MaxRowScrollRegions = 1
        Appearance124.BackColor = System.Drawing.SystemColors.Window
        Appearance124.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbType.DisplayLayout.Override.ActiveCellAppearance = Appearance124
        Appearance125.BackColor = System.Drawing.SystemColors.Highlight
        Appearance125.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbType.DisplayLayout.Override.ActiveRowAppearance = Appearance125
        Me.cmbType.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbType.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance126.BackColor = System.Drawing.SystemColors.Window
        Me.cmbType.DisplayLayout.Override.CardAreaAppearance = Appearance126
        Appearance127.BorderColor = System.Drawing.Color.Silver
        Appearance127.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbType.DisplayLayout.Override.CellAppearance = Appearance127
        Me.cmbType.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbType.DisplayLayout.Override.CellPadding = 0
        Appearance128.BackColor = System.Drawing.SystemColors.Control
        Appearance128.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance128.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance128.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance128.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbType.DisplayLayout.Override.GroupByRowAppearance = Appearance128
        Appearance129.TextHAlignAsString = "Left"
        Me.cmbType.DisplayLayout.Override.HeaderAppearance = Appearance129
        Me.cmbType.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbType.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance130.BackColor = System.Drawing.SystemColors.Window
        Appearance130.BorderColor = System.Drawing.Color.Silver
        Me.cmbType.DisplayLayout.Override.RowAppearance = Appearance130
        Me.cmbType.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance131.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbType.DisplayLayout.Override.TemplateAddRowAppearance = Appearance131
        Me.cmbType.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbType.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbType.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbType.Location = New System.Drawing.Point(679, 50)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(147, 22)
        Me.cmbType.TabIndex = 108
        Me.cmbType.Visible = False
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.Enabled = False
        Me.UltraTextEditor1.Location = New System.Drawing.Point(116, 28)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(168, 21)
        Me.UltraTextEditor1.TabIndex = 0
        '
        'UltraTextEditor2
        '
        Me.UltraTextEditor2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTextEditor2.Enabled = False
        Me.UltraTextEditor2.Location = New System.Drawing.Point(391, 26)
        Me.UltraTextEditor2.Name = "UltraTextEditor2"
        Me.UltraTextEditor2.Size = New System.Drawing.Size(435, 21)
        Me.UltraTextEditor2.TabIndex = 1
        '
        'UltraLabel14
        '
        Me.UltraLabel14.Location = New System.Drawing.Point(23, 28)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(87, 23)
        Me.UltraLabel14.TabIndex = 3
        Me.UltraLabel14.Text = "Weld Number :"
        '
        'UltraLabel15
        '
        Me.UltraLabel15.Location = New System.Drawing.Point(307, 26)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(78, 23)
        Me.UltraLabel15.TabIndex = 6
        Me.UltraLabel15.Text = "Description :"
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.tbTabs)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraExplorerBar1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1041, 673)
        Me.SplitContainer1.SplitterDistance = 850
        Me.SplitContainer1.TabIndex = 2
        '
        'tbTabs
        '
        Me.tbTabs.Controls.Add(Me.JobTab)
        Me.tbTabs.Controls.Add(Me.UltraTabPageControl1)
        Me.tbTabs.Controls.Add(Me.UltraTabPageControl2)
        Me.tbTabs.Controls.Add(Me.UltraTabPageControl3)
        Me.tbTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbTabs.Location = New System.Drawing.Point(0, 0)
        Me.tbTabs.Name = "tbTabs"
        Me.tbTabs.SharedControlsPage = Me.JobTab
        Me.tbTabs.Size = New System.Drawing.Size(846, 669)
        Me.tbTabs.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Details"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Parts"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Welds"
        Me.tbTabs.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        '
        'JobTab
        '
        Me.JobTab.Location = New System.Drawing.Point(-10000, -10000)
        Me.JobTab.Name = "JobTab"
        Me.JobTab.Size = New System.Drawing.Size(842, 643)
        '
        'UltraExplorerBar1
        '
        Appearance132.BackColor = System.Drawing.SystemColors.ButtonFace
        Appearance132.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance132.ForeColor = System.Drawing.Color.Black
        Me.UltraExplorerBar1.Appearance = Appearance132
        Me.UltraExplorerBar1.ColumnSpacing = 0
        Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
        ExplorerBarItem1.Key = "Save"
        Appearance133.Image = Global.My.Resources.Resources.SelectSave
        ExplorerBarItem1.Settings.AppearancesLarge.Appearance = Appearance133
        ExplorerBarItem1.Text = "Save"
        ExplorerBarItem2.Key = "Copy"
        Appearance134.Image = Global.My.Resources.Resources.SelectCopy
        ExplorerBarItem2.Settings.AppearancesLarge.Appearance = Appearance134
        ExplorerBarItem2.Text = "Copy"
        ExplorerBarItem3.Key = "Revision"
        Appearance135.Image = Global.My.Resources.Resources.SelectRevision
        ExplorerBarItem3.Settings.AppearancesLarge.Appearance = Appearance135
        ExplorerBarItem3.Text = "Revision"
        ExplorerBarItem4.Key = "Traceability"
        Appearance136.Image = Global.My.Resources.Resources.SelectTraceability
        ExplorerBarItem4.Settings.AppearancesLarge.Appearance = Appearance136
        ExplorerBarItem4.Text = "Traceability"
        ExplorerBarItem5.Key = "Exit"
        Appearance137.Image = Global.My.Resources.Resources.SelectLogout
        ExplorerBarItem5.Settings.AppearancesLarge.Appearance = Appearance137
        ExplorerBarItem5.Text = "Exit"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {ExplorerBarItem1, ExplorerBarItem2, ExplorerBarItem3, ExplorerBarItem4, ExplorerBarItem5})
        UltraExplorerBarGroup1.Key = "Spool"
        UltraExplorerBarGroup1.Text = "Spool"
        ExplorerBarItem6.Key = "New Weld"
        Appearance138.Image = Global.My.Resources.Resources.SelectAdd
        ExplorerBarItem6.Settings.AppearancesLarge.Appearance = Appearance138
        ExplorerBarItem6.Text = "New Weld"
        ExplorerBarItem7.Key = "New Field"
        Appearance139.Image = Global.My.Resources.Resources.SelectAdd
        ExplorerBarItem7.Settings.AppearancesLarge.Appearance = Appearance139
        ExplorerBarItem7.Text = "New Field"
        ExplorerBarItem8.Key = "Edit Weld"
        Appearance140.Image = Global.My.Resources.Resources.SelectEdit
        ExplorerBarItem8.Settings.AppearancesLarge.Appearance = Appearance140
        ExplorerBarItem8.Text = "Edit Weld"
        UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {ExplorerBarItem6, ExplorerBarItem7, ExplorerBarItem8})
        UltraExplorerBarGroup2.Key = "Welds"
        UltraExplorerBarGroup2.Text = "Welds"
        ExplorerBarItem9.Key = "Delete Part"
        Appearance141.Image = Global.My.Resources.Resources.PartDelete
        ExplorerBarItem9.Settings.AppearancesLarge.Appearance = Appearance141
        ExplorerBarItem9.Text = "Delete Part"
        UltraExplorerBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {ExplorerBarItem9})
        UltraExplorerBarGroup3.Key = "Parts"
        UltraExplorerBarGroup3.Text = "Parts"
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3})
        Me.UltraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Right = 0
        Me.UltraExplorerBar1.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.LargeImagesWithTextBelow
        Me.UltraExplorerBar1.GroupSpacing = 0
        Me.UltraExplorerBar1.ImageSizeLarge = New System.Drawing.Size(50, 50)
        Me.UltraExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Me.UltraExplorerBar1.Size = New System.Drawing.Size(183, 669)
        Me.UltraExplorerBar1.TabIndex = 2
        '
        'frmSpoolEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1041, 673)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSpoolEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Spool Details"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.grNDT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grNDT.ResumeLayout(False)
        CType(Me.dgNDT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grHydro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grHydro.ResumeLayout(False)
        CType(Me.dgHydro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grSurface, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grSurface.ResumeLayout(False)
        CType(Me.dgSurface, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtSpoolNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSpoolNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSpoolDrawing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSpoolRevision, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grPWHT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grPWHT.ResumeLayout(False)
        CType(Me.dgPWHT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.cmbWelds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox9.ResumeLayout(False)
        Me.UltraGroupBox9.PerformLayout()
        CType(Me.txtPartNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPartCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPartDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox8.ResumeLayout(False)
        CType(Me.dgParts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox7.ResumeLayout(False)
        Me.UltraGroupBox7.PerformLayout()
        CType(Me.cmbParts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPartLength, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPartQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox11.ResumeLayout(False)
        CType(Me.dgWelds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox10.ResumeLayout(False)
        Me.UltraGroupBox10.PerformLayout()
        CType(Me.cmbProcedures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.tbTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbTabs.ResumeLayout(False)
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
