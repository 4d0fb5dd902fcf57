Partial Public Class frmJobEdit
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
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJobEdit))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox9 = New Infragistics.Win.Misc.UltraGroupBox
        Me.dgSections = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox
        Me.dgHydro = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.dgNDT = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.lblMsg = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnCustomer = New Infragistics.Win.Misc.UltraButton
        Me.cmbContact = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmbSupervisor = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmbCustomer = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtEmail = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.txtPhone = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.dtDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.cmbConstCode = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.btnConstructionCode = New Infragistics.Win.Misc.UltraButton
        Me.cmbStatus = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmbMaterialType = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.txtOrderNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.txtRevision = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.dgEmployees = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblMaterial = New Infragistics.Win.Misc.UltraLabel
        Me.lblLabourEquipment = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox8 = New Infragistics.Win.Misc.UltraGroupBox
        Me.dgSpools = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnSpoolSearch = New Infragistics.Win.Misc.UltraButton
        Me.txtSpoolDrawing = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtSpoolNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tbTabs = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.JobTab = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox9.SuspendLayout()
        CType(Me.dgSections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.dgHydro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.dgNDT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.cmbContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSupervisor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbConstCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMaterialType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrderNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRevision, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.dgEmployees, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox8.SuspendLayout()
        CType(Me.dgSpools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox7.SuspendLayout()
        CType(Me.txtSpoolDrawing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSpoolNumber, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox9)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox6)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl1.Controls.Add(Me.lblMsg)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Controls.Add(Me.SplitContainer3)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(821, 820)
        '
        'UltraGroupBox9
        '
        Me.UltraGroupBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox9.Controls.Add(Me.dgSections)
        Me.UltraGroupBox9.Location = New System.Drawing.Point(548, 281)
        Me.UltraGroupBox9.Name = "UltraGroupBox9"
        Me.UltraGroupBox9.Size = New System.Drawing.Size(270, 197)
        Me.UltraGroupBox9.TabIndex = 13
        Me.UltraGroupBox9.Text = "Sections"
        '
        'dgSections
        '
        Appearance1.BackColor = System.Drawing.SystemColors.ControlLight
        Appearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.dgSections.DisplayLayout.Appearance = Appearance1
        Me.dgSections.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgSections.DisplayLayout.InterBandSpacing = 10
        Me.dgSections.DisplayLayout.MaxColScrollRegions = 1
        Me.dgSections.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgSections.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.dgSections.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgSections.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgSections.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.dgSections.DisplayLayout.Override.CardAreaAppearance = Appearance2
        Appearance3.BackColor = System.Drawing.SystemColors.Control
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.dgSections.DisplayLayout.Override.CellAppearance = Appearance3
        Me.dgSections.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.dgSections.DisplayLayout.Override.CellPadding = 2
        Me.dgSections.DisplayLayout.Override.CellSpacing = 2
        Appearance4.BackColor = System.Drawing.SystemColors.Control
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Appearance4.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.dgSections.DisplayLayout.Override.HeaderAppearance = Appearance4
        Me.dgSections.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance5.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.dgSections.DisplayLayout.Override.RowAppearance = Appearance5
        Appearance6.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.dgSections.DisplayLayout.Override.RowSelectorAppearance = Appearance6
        Me.dgSections.DisplayLayout.Override.RowSpacingAfter = 1
        Me.dgSections.DisplayLayout.Override.RowSpacingBefore = 2
        Appearance7.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance7.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.dgSections.DisplayLayout.Override.SelectedRowAppearance = Appearance7
        Me.dgSections.DisplayLayout.RowConnectorColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgSections.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dashed
        Me.dgSections.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgSections.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgSections.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.dgSections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgSections.Location = New System.Drawing.Point(3, 16)
        Me.dgSections.Name = "dgSections"
        Me.dgSections.Size = New System.Drawing.Size(264, 178)
        Me.dgSections.TabIndex = 2
        '
        'UltraGroupBox6
        '
        Me.UltraGroupBox6.Controls.Add(Me.dgHydro)
        Me.UltraGroupBox6.Location = New System.Drawing.Point(277, 281)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(268, 197)
        Me.UltraGroupBox6.TabIndex = 12
        Me.UltraGroupBox6.Text = "Test - Hydro"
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
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.dgHydro.DisplayLayout.Override.CellAppearance = Appearance10
        Me.dgHydro.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.dgHydro.DisplayLayout.Override.CellPadding = 2
        Me.dgHydro.DisplayLayout.Override.CellSpacing = 2
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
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
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.dgHydro.DisplayLayout.Override.SelectedRowAppearance = Appearance14
        Me.dgHydro.DisplayLayout.RowConnectorColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgHydro.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dashed
        Me.dgHydro.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgHydro.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgHydro.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.dgHydro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgHydro.Location = New System.Drawing.Point(3, 16)
        Me.dgHydro.Name = "dgHydro"
        Me.dgHydro.Size = New System.Drawing.Size(262, 178)
        Me.dgHydro.TabIndex = 2
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.dgNDT)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(3, 281)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(268, 197)
        Me.UltraGroupBox3.TabIndex = 0
        Me.UltraGroupBox3.Text = "Test - NDT"
        '
        'dgNDT
        '
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLight
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.dgNDT.DisplayLayout.Appearance = Appearance15
        Me.dgNDT.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgNDT.DisplayLayout.InterBandSpacing = 10
        Me.dgNDT.DisplayLayout.MaxColScrollRegions = 1
        Me.dgNDT.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgNDT.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgNDT.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgNDT.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgNDT.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.dgNDT.DisplayLayout.Override.CardAreaAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.SystemColors.Control
        Appearance17.BackColor2 = System.Drawing.SystemColors.ControlLightLight
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.dgNDT.DisplayLayout.Override.CellAppearance = Appearance17
        Me.dgNDT.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.dgNDT.DisplayLayout.Override.CellPadding = 2
        Me.dgNDT.DisplayLayout.Override.CellSpacing = 2
        Appearance18.BackColor = System.Drawing.SystemColors.Control
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Appearance18.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.dgNDT.DisplayLayout.Override.HeaderAppearance = Appearance18
        Me.dgNDT.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance19.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.dgNDT.DisplayLayout.Override.RowAppearance = Appearance19
        Appearance20.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.dgNDT.DisplayLayout.Override.RowSelectorAppearance = Appearance20
        Me.dgNDT.DisplayLayout.Override.RowSpacingAfter = 1
        Me.dgNDT.DisplayLayout.Override.RowSpacingBefore = 2
        Appearance21.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance21.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.dgNDT.DisplayLayout.Override.SelectedRowAppearance = Appearance21
        Me.dgNDT.DisplayLayout.RowConnectorColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgNDT.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dashed
        Me.dgNDT.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgNDT.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgNDT.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.dgNDT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgNDT.Location = New System.Drawing.Point(3, 16)
        Me.dgNDT.Name = "dgNDT"
        Me.dgNDT.Size = New System.Drawing.Size(262, 178)
        Me.dgNDT.TabIndex = 1
        '
        'lblMsg
        '
        Me.lblMsg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.Location = New System.Drawing.Point(0, 797)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(821, 23)
        Me.lblMsg.TabIndex = 102
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.Controls.Add(Me.btnCustomer)
        Me.UltraGroupBox2.Controls.Add(Me.cmbContact)
        Me.UltraGroupBox2.Controls.Add(Me.cmbSupervisor)
        Me.UltraGroupBox2.Controls.Add(Me.cmbCustomer)
        Me.UltraGroupBox2.Controls.Add(Me.txtEmail)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox2.Controls.Add(Me.txtPhone)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel13)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 168)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(815, 110)
        Me.UltraGroupBox2.TabIndex = 1
        Me.UltraGroupBox2.Text = "Contact"
        '
        'btnCustomer
        '
        Me.btnCustomer.Location = New System.Drawing.Point(488, 31)
        Me.btnCustomer.Name = "btnCustomer"
        Me.btnCustomer.Size = New System.Drawing.Size(36, 23)
        Me.btnCustomer.TabIndex = 1
        Me.btnCustomer.Text = "..."
        '
        'cmbContact
        '
        Me.cmbContact.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbContact.DisplayLayout.Appearance = Appearance22
        Me.cmbContact.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbContact.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance23.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance23.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbContact.DisplayLayout.GroupByBox.Appearance = Appearance23
        Appearance24.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbContact.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance24
        Me.cmbContact.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance25.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance25.BackColor2 = System.Drawing.SystemColors.Control
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance25.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbContact.DisplayLayout.GroupByBox.PromptAppearance = Appearance25
        Me.cmbContact.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbContact.DisplayLayout.MaxRowScrollRegions = 1
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbContact.DisplayLayout.Override.ActiveCellAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.SystemColors.Highlight
        Appearance27.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbContact.DisplayLayout.Override.ActiveRowAppearance = Appearance27
        Me.cmbContact.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbContact.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Me.cmbContact.DisplayLayout.Override.CardAreaAppearance = Appearance28
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Appearance29.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbContact.DisplayLayout.Override.CellAppearance = Appearance29
        Me.cmbContact.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cmbContact.DisplayLayout.Override.CellPadding = 0
        Appearance30.BackColor = System.Drawing.SystemColors.Control
        Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance30.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbContact.DisplayLayout.Override.GroupByRowAppearance = Appearance30
        Appearance31.TextHAlignAsString = "Left"
        Me.cmbContact.DisplayLayout.Override.HeaderAppearance = Appearance31
        Me.cmbContact.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbContact.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.cmbContact.DisplayLayout.Override.RowAppearance = Appearance32
        Me.cmbContact.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbContact.DisplayLayout.Override.TemplateAddRowAppearance = Appearance33
        Me.cmbContact.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbContact.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbContact.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbContact.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbContact.Location = New System.Drawing.Point(116, 61)
        Me.cmbContact.Name = "cmbContact"
        Me.cmbContact.Size = New System.Drawing.Size(168, 22)
        Me.cmbContact.TabIndex = 3
        '
        'cmbSupervisor
        '
        Me.cmbSupervisor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSupervisor.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbSupervisor.DisplayLayout.Appearance = Appearance34
        Me.cmbSupervisor.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbSupervisor.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance35.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance35.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSupervisor.DisplayLayout.GroupByBox.Appearance = Appearance35
        Appearance36.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSupervisor.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance36
        Me.cmbSupervisor.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance37.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance37.BackColor2 = System.Drawing.SystemColors.Control
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance37.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSupervisor.DisplayLayout.GroupByBox.PromptAppearance = Appearance37
        Me.cmbSupervisor.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbSupervisor.DisplayLayout.MaxRowScrollRegions = 1
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbSupervisor.DisplayLayout.Override.ActiveCellAppearance = Appearance38
        Appearance39.BackColor = System.Drawing.SystemColors.Highlight
        Appearance39.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbSupervisor.DisplayLayout.Override.ActiveRowAppearance = Appearance39
        Me.cmbSupervisor.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbSupervisor.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSupervisor.DisplayLayout.Override.CardAreaAppearance = Appearance40
        Appearance41.BorderColor = System.Drawing.Color.Silver
        Appearance41.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbSupervisor.DisplayLayout.Override.CellAppearance = Appearance41
        Me.cmbSupervisor.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cmbSupervisor.DisplayLayout.Override.CellPadding = 0
        Appearance42.BackColor = System.Drawing.SystemColors.Control
        Appearance42.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance42.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance42.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSupervisor.DisplayLayout.Override.GroupByRowAppearance = Appearance42
        Appearance43.TextHAlignAsString = "Left"
        Me.cmbSupervisor.DisplayLayout.Override.HeaderAppearance = Appearance43
        Me.cmbSupervisor.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbSupervisor.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Me.cmbSupervisor.DisplayLayout.Override.RowAppearance = Appearance44
        Me.cmbSupervisor.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance45.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbSupervisor.DisplayLayout.Override.TemplateAddRowAppearance = Appearance45
        Me.cmbSupervisor.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbSupervisor.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbSupervisor.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbSupervisor.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbSupervisor.Location = New System.Drawing.Point(627, 31)
        Me.cmbSupervisor.Name = "cmbSupervisor"
        Me.cmbSupervisor.Size = New System.Drawing.Size(172, 22)
        Me.cmbSupervisor.TabIndex = 2
        '
        'cmbCustomer
        '
        Me.cmbCustomer.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbCustomer.DisplayLayout.Appearance = Appearance46
        Me.cmbCustomer.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbCustomer.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance47.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance47.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbCustomer.DisplayLayout.GroupByBox.Appearance = Appearance47
        Appearance48.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbCustomer.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance48
        Me.cmbCustomer.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance49.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance49.BackColor2 = System.Drawing.SystemColors.Control
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance49.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbCustomer.DisplayLayout.GroupByBox.PromptAppearance = Appearance49
        Me.cmbCustomer.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbCustomer.DisplayLayout.MaxRowScrollRegions = 1
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbCustomer.DisplayLayout.Override.ActiveCellAppearance = Appearance50
        Appearance51.BackColor = System.Drawing.SystemColors.Highlight
        Appearance51.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbCustomer.DisplayLayout.Override.ActiveRowAppearance = Appearance51
        Me.cmbCustomer.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbCustomer.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Me.cmbCustomer.DisplayLayout.Override.CardAreaAppearance = Appearance52
        Appearance53.BorderColor = System.Drawing.Color.Silver
        Appearance53.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbCustomer.DisplayLayout.Override.CellAppearance = Appearance53
        Me.cmbCustomer.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cmbCustomer.DisplayLayout.Override.CellPadding = 0
        Appearance54.BackColor = System.Drawing.SystemColors.Control
        Appearance54.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance54.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance54.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbCustomer.DisplayLayout.Override.GroupByRowAppearance = Appearance54
        Appearance55.TextHAlignAsString = "Left"
        Me.cmbCustomer.DisplayLayout.Override.HeaderAppearance = Appearance55
        Me.cmbCustomer.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbCustomer.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Me.cmbCustomer.DisplayLayout.Override.RowAppearance = Appearance56
        Me.cmbCustomer.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance57.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbCustomer.DisplayLayout.Override.TemplateAddRowAppearance = Appearance57
        Me.cmbCustomer.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbCustomer.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbCustomer.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbCustomer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbCustomer.Location = New System.Drawing.Point(116, 31)
        Me.cmbCustomer.Name = "cmbCustomer"
        Me.cmbCustomer.Size = New System.Drawing.Size(366, 22)
        Me.cmbCustomer.TabIndex = 0
        '
        'txtEmail
        '
        Me.txtEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmail.Location = New System.Drawing.Point(627, 61)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(172, 21)
        Me.txtEmail.TabIndex = 5
        '
        'UltraLabel11
        '
        Me.UltraLabel11.Location = New System.Drawing.Point(551, 61)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(70, 23)
        Me.UltraLabel11.TabIndex = 23
        Me.UltraLabel11.Text = "Email :"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(378, 61)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(146, 21)
        Me.txtPhone.TabIndex = 4
        '
        'UltraLabel12
        '
        Me.UltraLabel12.Location = New System.Drawing.Point(307, 61)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(65, 23)
        Me.UltraLabel12.TabIndex = 21
        Me.UltraLabel12.Text = "Phone :"
        '
        'UltraLabel13
        '
        Me.UltraLabel13.Location = New System.Drawing.Point(23, 61)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(87, 23)
        Me.UltraLabel13.TabIndex = 19
        Me.UltraLabel13.Text = "Contact :"
        '
        'UltraLabel9
        '
        Appearance58.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel9.Appearance = Appearance58
        Me.UltraLabel9.Location = New System.Drawing.Point(551, 32)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(70, 23)
        Me.UltraLabel9.TabIndex = 17
        Me.UltraLabel9.Text = "Supervisor :"
        '
        'UltraLabel10
        '
        Appearance59.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel10.Appearance = Appearance59
        Me.UltraLabel10.Location = New System.Drawing.Point(23, 32)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(78, 23)
        Me.UltraLabel10.TabIndex = 14
        Me.UltraLabel10.Text = "Customer :"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.txtNote)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel14)
        Me.UltraGroupBox1.Controls.Add(Me.dtDate)
        Me.UltraGroupBox1.Controls.Add(Me.cmbConstCode)
        Me.UltraGroupBox1.Controls.Add(Me.btnConstructionCode)
        Me.UltraGroupBox1.Controls.Add(Me.cmbStatus)
        Me.UltraGroupBox1.Controls.Add(Me.cmbMaterialType)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox1.Controls.Add(Me.txtOrderNumber)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.txtRevision)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.txtNumber)
        Me.UltraGroupBox1.Controls.Add(Me.txtDescription)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(815, 159)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.Text = "Details"
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(116, 113)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(683, 21)
        Me.txtNote.TabIndex = 8
        '
        'UltraLabel14
        '
        Me.UltraLabel14.Location = New System.Drawing.Point(23, 113)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(87, 23)
        Me.UltraLabel14.TabIndex = 101
        Me.UltraLabel14.Text = "Job Note :"
        '
        'dtDate
        '
        Me.dtDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtDate.BackColor = System.Drawing.SystemColors.Window
        Me.dtDate.DateButtons.Add(DateButton1)
        Me.dtDate.Location = New System.Drawing.Point(627, 55)
        Me.dtDate.Name = "dtDate"
        Me.dtDate.NonAutoSizeHeight = 21
        Me.dtDate.Size = New System.Drawing.Size(172, 21)
        Me.dtDate.TabIndex = 3
        Me.dtDate.Value = New Date(2009, 4, 23, 0, 0, 0, 0)
        '
        'cmbConstCode
        '
        Me.cmbConstCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Appearance60.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbConstCode.DisplayLayout.Appearance = Appearance60
        Me.cmbConstCode.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbConstCode.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance61.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance61.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance61.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbConstCode.DisplayLayout.GroupByBox.Appearance = Appearance61
        Appearance62.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbConstCode.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance62
        Me.cmbConstCode.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance63.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance63.BackColor2 = System.Drawing.SystemColors.Control
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance63.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbConstCode.DisplayLayout.GroupByBox.PromptAppearance = Appearance63
        Me.cmbConstCode.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbConstCode.DisplayLayout.MaxRowScrollRegions = 1
        Appearance64.BackColor = System.Drawing.SystemColors.Window
        Appearance64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbConstCode.DisplayLayout.Override.ActiveCellAppearance = Appearance64
        Appearance65.BackColor = System.Drawing.SystemColors.Highlight
        Appearance65.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbConstCode.DisplayLayout.Override.ActiveRowAppearance = Appearance65
        Me.cmbConstCode.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbConstCode.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance66.BackColor = System.Drawing.SystemColors.Window
        Me.cmbConstCode.DisplayLayout.Override.CardAreaAppearance = Appearance66
        Appearance67.BorderColor = System.Drawing.Color.Silver
        Appearance67.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbConstCode.DisplayLayout.Override.CellAppearance = Appearance67
        Me.cmbConstCode.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cmbConstCode.DisplayLayout.Override.CellPadding = 0
        Appearance68.BackColor = System.Drawing.SystemColors.Control
        Appearance68.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance68.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance68.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbConstCode.DisplayLayout.Override.GroupByRowAppearance = Appearance68
        Appearance69.TextHAlignAsString = "Left"
        Me.cmbConstCode.DisplayLayout.Override.HeaderAppearance = Appearance69
        Me.cmbConstCode.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbConstCode.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance70.BackColor = System.Drawing.SystemColors.Window
        Appearance70.BorderColor = System.Drawing.Color.Silver
        Me.cmbConstCode.DisplayLayout.Override.RowAppearance = Appearance70
        Me.cmbConstCode.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance71.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbConstCode.DisplayLayout.Override.TemplateAddRowAppearance = Appearance71
        Me.cmbConstCode.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbConstCode.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbConstCode.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbConstCode.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbConstCode.Location = New System.Drawing.Point(116, 81)
        Me.cmbConstCode.Name = "cmbConstCode"
        Me.cmbConstCode.Size = New System.Drawing.Size(123, 22)
        Me.cmbConstCode.TabIndex = 4
        '
        'btnConstructionCode
        '
        Me.btnConstructionCode.Location = New System.Drawing.Point(248, 81)
        Me.btnConstructionCode.Name = "btnConstructionCode"
        Me.btnConstructionCode.Size = New System.Drawing.Size(36, 23)
        Me.btnConstructionCode.TabIndex = 5
        Me.btnConstructionCode.Text = "..."
        '
        'cmbStatus
        '
        Me.cmbStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbStatus.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance72.BackColor = System.Drawing.SystemColors.Window
        Appearance72.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbStatus.DisplayLayout.Appearance = Appearance72
        Me.cmbStatus.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbStatus.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance73.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance73.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance73.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStatus.DisplayLayout.GroupByBox.Appearance = Appearance73
        Appearance74.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStatus.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance74
        Me.cmbStatus.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance75.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance75.BackColor2 = System.Drawing.SystemColors.Control
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance75.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStatus.DisplayLayout.GroupByBox.PromptAppearance = Appearance75
        Me.cmbStatus.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbStatus.DisplayLayout.MaxRowScrollRegions = 1
        Appearance76.BackColor = System.Drawing.SystemColors.Window
        Appearance76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbStatus.DisplayLayout.Override.ActiveCellAppearance = Appearance76
        Appearance77.BackColor = System.Drawing.SystemColors.Highlight
        Appearance77.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbStatus.DisplayLayout.Override.ActiveRowAppearance = Appearance77
        Me.cmbStatus.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbStatus.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance78.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStatus.DisplayLayout.Override.CardAreaAppearance = Appearance78
        Appearance79.BorderColor = System.Drawing.Color.Silver
        Appearance79.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbStatus.DisplayLayout.Override.CellAppearance = Appearance79
        Me.cmbStatus.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cmbStatus.DisplayLayout.Override.CellPadding = 0
        Appearance80.BackColor = System.Drawing.SystemColors.Control
        Appearance80.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance80.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance80.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStatus.DisplayLayout.Override.GroupByRowAppearance = Appearance80
        Appearance81.TextHAlignAsString = "Left"
        Me.cmbStatus.DisplayLayout.Override.HeaderAppearance = Appearance81
        Me.cmbStatus.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbStatus.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance82.BackColor = System.Drawing.SystemColors.Window
        Appearance82.BorderColor = System.Drawing.Color.Silver
        Me.cmbStatus.DisplayLayout.Override.RowAppearance = Appearance82
        Me.cmbStatus.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance83.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbStatus.DisplayLayout.Override.TemplateAddRowAppearance = Appearance83
        Me.cmbStatus.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbStatus.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbStatus.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbStatus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbStatus.Location = New System.Drawing.Point(627, 81)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(172, 22)
        Me.cmbStatus.TabIndex = 7
        '
        'cmbMaterialType
        '
        Me.cmbMaterialType.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance84.BackColor = System.Drawing.SystemColors.Window
        Appearance84.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbMaterialType.DisplayLayout.Appearance = Appearance84
        Me.cmbMaterialType.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbMaterialType.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance85.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance85.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance85.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbMaterialType.DisplayLayout.GroupByBox.Appearance = Appearance85
        Appearance86.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbMaterialType.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance86
        Me.cmbMaterialType.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance87.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance87.BackColor2 = System.Drawing.SystemColors.Control
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance87.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbMaterialType.DisplayLayout.GroupByBox.PromptAppearance = Appearance87
        Me.cmbMaterialType.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbMaterialType.DisplayLayout.MaxRowScrollRegions = 1
        Appearance88.BackColor = System.Drawing.SystemColors.Window
        Appearance88.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbMaterialType.DisplayLayout.Override.ActiveCellAppearance = Appearance88
        Appearance89.BackColor = System.Drawing.SystemColors.Highlight
        Appearance89.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbMaterialType.DisplayLayout.Override.ActiveRowAppearance = Appearance89
        Me.cmbMaterialType.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbMaterialType.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance90.BackColor = System.Drawing.SystemColors.Window
        Me.cmbMaterialType.DisplayLayout.Override.CardAreaAppearance = Appearance90
        Appearance91.BorderColor = System.Drawing.Color.Silver
        Appearance91.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbMaterialType.DisplayLayout.Override.CellAppearance = Appearance91
        Me.cmbMaterialType.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cmbMaterialType.DisplayLayout.Override.CellPadding = 0
        Appearance92.BackColor = System.Drawing.SystemColors.Control
        Appearance92.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance92.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance92.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbMaterialType.DisplayLayout.Override.GroupByRowAppearance = Appearance92
        Appearance93.TextHAlignAsString = "Left"
        Me.cmbMaterialType.DisplayLayout.Override.HeaderAppearance = Appearance93
        Me.cmbMaterialType.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbMaterialType.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance94.BackColor = System.Drawing.SystemColors.Window
        Appearance94.BorderColor = System.Drawing.Color.Silver
        Me.cmbMaterialType.DisplayLayout.Override.RowAppearance = Appearance94
        Me.cmbMaterialType.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance95.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbMaterialType.DisplayLayout.Override.TemplateAddRowAppearance = Appearance95
        Me.cmbMaterialType.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbMaterialType.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbMaterialType.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbMaterialType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbMaterialType.Location = New System.Drawing.Point(401, 83)
        Me.cmbMaterialType.Name = "cmbMaterialType"
        Me.cmbMaterialType.Size = New System.Drawing.Size(123, 22)
        Me.cmbMaterialType.TabIndex = 6
        '
        'UltraLabel6
        '
        Appearance96.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel6.Appearance = Appearance96
        Me.UltraLabel6.Location = New System.Drawing.Point(551, 82)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(70, 23)
        Me.UltraLabel6.TabIndex = 19
        Me.UltraLabel6.Text = "Status :"
        '
        'UltraLabel7
        '
        Appearance97.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel7.Appearance = Appearance97
        Me.UltraLabel7.Location = New System.Drawing.Point(307, 82)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(87, 23)
        Me.UltraLabel7.TabIndex = 6
        Me.UltraLabel7.Text = "Material Type :"
        '
        'UltraLabel8
        '
        Appearance98.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel8.Appearance = Appearance98
        Me.UltraLabel8.Location = New System.Drawing.Point(23, 82)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(87, 23)
        Me.UltraLabel8.TabIndex = 15
        Me.UltraLabel8.Text = "Const. Code :"
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Location = New System.Drawing.Point(551, 55)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(70, 23)
        Me.UltraLabel5.TabIndex = 13
        Me.UltraLabel5.Text = "Date :"
        '
        'txtOrderNumber
        '
        Me.txtOrderNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOrderNumber.Location = New System.Drawing.Point(627, 28)
        Me.txtOrderNumber.Name = "txtOrderNumber"
        Me.txtOrderNumber.Size = New System.Drawing.Size(172, 21)
        Me.txtOrderNumber.TabIndex = 1
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(551, 28)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(70, 23)
        Me.UltraLabel4.TabIndex = 11
        Me.UltraLabel4.Text = "Order No. :"
        '
        'txtRevision
        '
        Appearance99.TextHAlignAsString = "Center"
        Me.txtRevision.Appearance = Appearance99
        Me.txtRevision.Location = New System.Drawing.Point(401, 28)
        Me.txtRevision.Name = "txtRevision"
        Me.txtRevision.Size = New System.Drawing.Size(123, 21)
        Me.txtRevision.TabIndex = 0
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(307, 28)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(87, 23)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.Text = "Job Revision :"
        '
        'txtNumber
        '
        Me.txtNumber.Location = New System.Drawing.Point(116, 28)
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Size = New System.Drawing.Size(168, 21)
        Me.txtNumber.TabIndex = 1
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(116, 55)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(408, 21)
        Me.txtDescription.TabIndex = 2
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(23, 28)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(87, 23)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "Job Number :"
        '
        'UltraLabel3
        '
        Appearance100.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel3.Appearance = Appearance100
        Me.UltraLabel3.Location = New System.Drawing.Point(23, 55)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(78, 23)
        Me.UltraLabel3.TabIndex = 6
        Me.UltraLabel3.Text = "Description :"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer3.Location = New System.Drawing.Point(6, 487)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.UltraGroupBox4)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.UltraGroupBox5)
        Me.SplitContainer3.Size = New System.Drawing.Size(815, 304)
        Me.SplitContainer3.SplitterDistance = 594
        Me.SplitContainer3.TabIndex = 14
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Controls.Add(Me.dgEmployees)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(594, 304)
        Me.UltraGroupBox4.TabIndex = 0
        Me.UltraGroupBox4.Text = "Employees"
        '
        'dgEmployees
        '
        Appearance101.BackColor = System.Drawing.SystemColors.ControlLight
        Appearance101.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.dgEmployees.DisplayLayout.Appearance = Appearance101
        Me.dgEmployees.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgEmployees.DisplayLayout.InterBandSpacing = 10
        Me.dgEmployees.DisplayLayout.MaxColScrollRegions = 1
        Me.dgEmployees.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgEmployees.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgEmployees.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgEmployees.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgEmployees.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Appearance102.BackColor = System.Drawing.Color.Transparent
        Me.dgEmployees.DisplayLayout.Override.CardAreaAppearance = Appearance102
        Appearance103.BackColor = System.Drawing.SystemColors.Control
        Appearance103.BackColor2 = System.Drawing.SystemColors.ControlLightLight
        Appearance103.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.dgEmployees.DisplayLayout.Override.CellAppearance = Appearance103
        Me.dgEmployees.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.dgEmployees.DisplayLayout.Override.CellPadding = 2
        Me.dgEmployees.DisplayLayout.Override.CellSpacing = 2
        Appearance104.BackColor = System.Drawing.SystemColors.Control
        Appearance104.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Appearance104.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.dgEmployees.DisplayLayout.Override.HeaderAppearance = Appearance104
        Me.dgEmployees.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance105.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.dgEmployees.DisplayLayout.Override.RowAppearance = Appearance105
        Appearance106.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.dgEmployees.DisplayLayout.Override.RowSelectorAppearance = Appearance106
        Me.dgEmployees.DisplayLayout.Override.RowSpacingAfter = 1
        Me.dgEmployees.DisplayLayout.Override.RowSpacingBefore = 2
        Appearance107.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance107.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.dgEmployees.DisplayLayout.Override.SelectedRowAppearance = Appearance107
        Me.dgEmployees.DisplayLayout.RowConnectorColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgEmployees.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dashed
        Me.dgEmployees.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgEmployees.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgEmployees.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEmployees.Location = New System.Drawing.Point(3, 16)
        Me.dgEmployees.Name = "dgEmployees"
        Me.dgEmployees.Size = New System.Drawing.Size(588, 285)
        Me.dgEmployees.TabIndex = 2
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.Controls.Add(Me.lblMaterial)
        Me.UltraGroupBox5.Controls.Add(Me.lblLabourEquipment)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel16)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel15)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(217, 304)
        Me.UltraGroupBox5.TabIndex = 11
        Me.UltraGroupBox5.Text = "Quoted"
        '
        'lblMaterial
        '
        Appearance108.ForeColor = System.Drawing.Color.Red
        Appearance108.TextHAlignAsString = "Right"
        Me.lblMaterial.Appearance = Appearance108
        Me.lblMaterial.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaterial.Location = New System.Drawing.Point(104, 135)
        Me.lblMaterial.Name = "lblMaterial"
        Me.lblMaterial.Size = New System.Drawing.Size(112, 23)
        Me.lblMaterial.TabIndex = 105
        Me.lblMaterial.Text = "$88888.00"
        '
        'lblLabourEquipment
        '
        Appearance109.ForeColor = System.Drawing.Color.Red
        Appearance109.TextHAlignAsString = "Right"
        Me.lblLabourEquipment.Appearance = Appearance109
        Me.lblLabourEquipment.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabourEquipment.Location = New System.Drawing.Point(104, 63)
        Me.lblLabourEquipment.Name = "lblLabourEquipment"
        Me.lblLabourEquipment.Size = New System.Drawing.Size(112, 23)
        Me.lblLabourEquipment.TabIndex = 104
        Me.lblLabourEquipment.Text = "$88888.00"
        '
        'UltraLabel16
        '
        Me.UltraLabel16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel16.Location = New System.Drawing.Point(6, 106)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(183, 23)
        Me.UltraLabel16.TabIndex = 103
        Me.UltraLabel16.Text = "Material :"
        '
        'UltraLabel15
        '
        Me.UltraLabel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel15.Location = New System.Drawing.Point(6, 34)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(183, 23)
        Me.UltraLabel15.TabIndex = 102
        Me.UltraLabel15.Text = "Labour/Equipment :"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox8)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox7)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(821, 820)
        '
        'UltraGroupBox8
        '
        Me.UltraGroupBox8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox8.Controls.Add(Me.dgSpools)
        Me.UltraGroupBox8.Location = New System.Drawing.Point(2, 89)
        Me.UltraGroupBox8.Name = "UltraGroupBox8"
        Me.UltraGroupBox8.Size = New System.Drawing.Size(821, 731)
        Me.UltraGroupBox8.TabIndex = 103
        Me.UltraGroupBox8.Text = "Spools"
        '
        'dgSpools
        '
        Appearance110.BackColor = System.Drawing.SystemColors.Window
        Appearance110.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgSpools.DisplayLayout.Appearance = Appearance110
        Me.dgSpools.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgSpools.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgSpools.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance111.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance111.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance111.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance111.BorderColor = System.Drawing.SystemColors.Window
        Me.dgSpools.DisplayLayout.GroupByBox.Appearance = Appearance111
        Appearance112.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgSpools.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance112
        Me.dgSpools.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance113.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance113.BackColor2 = System.Drawing.SystemColors.Control
        Appearance113.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance113.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgSpools.DisplayLayout.GroupByBox.PromptAppearance = Appearance113
        Me.dgSpools.DisplayLayout.MaxColScrollRegions = 1
        Me.dgSpools.DisplayLayout.MaxRowScrollRegions = 1
        Appearance114.BackColor = System.Drawing.SystemColors.Window
        Appearance114.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgSpools.DisplayLayout.Override.ActiveCellAppearance = Appearance114
        Appearance115.BackColor = System.Drawing.SystemColors.Highlight
        Appearance115.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgSpools.DisplayLayout.Override.ActiveRowAppearance = Appearance115
        Me.dgSpools.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgSpools.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgSpools.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgSpools.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgSpools.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance116.BackColor = System.Drawing.SystemColors.Window
        Me.dgSpools.DisplayLayout.Override.CardAreaAppearance = Appearance116
        Appearance117.BorderColor = System.Drawing.Color.Silver
        Appearance117.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgSpools.DisplayLayout.Override.CellAppearance = Appearance117
        Me.dgSpools.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.dgSpools.DisplayLayout.Override.CellPadding = 0
        Appearance118.BackColor = System.Drawing.SystemColors.Control
        Appearance118.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance118.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance118.BorderColor = System.Drawing.SystemColors.Window
        Me.dgSpools.DisplayLayout.Override.GroupByRowAppearance = Appearance118
        Appearance119.ForeColor = System.Drawing.Color.Red
        Appearance119.TextHAlignAsString = "Left"
        Me.dgSpools.DisplayLayout.Override.HeaderAppearance = Appearance119
        Me.dgSpools.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgSpools.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance120.BackColor = System.Drawing.SystemColors.Window
        Appearance120.BorderColor = System.Drawing.Color.Silver
        Me.dgSpools.DisplayLayout.Override.RowAppearance = Appearance120
        Me.dgSpools.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.dgSpools.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance121.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgSpools.DisplayLayout.Override.TemplateAddRowAppearance = Appearance121
        Me.dgSpools.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgSpools.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgSpools.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgSpools.Location = New System.Drawing.Point(3, 16)
        Me.dgSpools.Name = "dgSpools"
        Me.dgSpools.Size = New System.Drawing.Size(815, 712)
        Me.dgSpools.TabIndex = 4
        Me.dgSpools.Text = "UltraGrid1"
        '
        'UltraGroupBox7
        '
        Me.UltraGroupBox7.Controls.Add(Me.btnSpoolSearch)
        Me.UltraGroupBox7.Controls.Add(Me.txtSpoolDrawing)
        Me.UltraGroupBox7.Controls.Add(Me.txtSpoolNumber)
        Me.UltraGroupBox7.Controls.Add(Me.UltraLabel18)
        Me.UltraGroupBox7.Controls.Add(Me.UltraLabel19)
        Me.UltraGroupBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox7.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(821, 83)
        Me.UltraGroupBox7.TabIndex = 0
        Me.UltraGroupBox7.Text = "Search"
        '
        'btnSpoolSearch
        '
        Me.btnSpoolSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSpoolSearch.Location = New System.Drawing.Point(739, 20)
        Me.btnSpoolSearch.Name = "btnSpoolSearch"
        Me.btnSpoolSearch.Size = New System.Drawing.Size(76, 36)
        Me.btnSpoolSearch.TabIndex = 2
        Me.btnSpoolSearch.Text = "Search"
        '
        'txtSpoolDrawing
        '
        Me.txtSpoolDrawing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSpoolDrawing.Location = New System.Drawing.Point(412, 31)
        Me.txtSpoolDrawing.Name = "txtSpoolDrawing"
        Me.txtSpoolDrawing.Size = New System.Drawing.Size(178, 21)
        Me.txtSpoolDrawing.TabIndex = 1
        '
        'txtSpoolNumber
        '
        Me.txtSpoolNumber.Location = New System.Drawing.Point(113, 31)
        Me.txtSpoolNumber.Name = "txtSpoolNumber"
        Me.txtSpoolNumber.Size = New System.Drawing.Size(146, 21)
        Me.txtSpoolNumber.TabIndex = 0
        '
        'UltraLabel18
        '
        Me.UltraLabel18.Location = New System.Drawing.Point(313, 31)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(93, 23)
        Me.UltraLabel18.TabIndex = 21
        Me.UltraLabel18.Text = "Spool Drawing :"
        '
        'UltraLabel19
        '
        Me.UltraLabel19.Location = New System.Drawing.Point(20, 31)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(87, 23)
        Me.UltraLabel19.TabIndex = 19
        Me.UltraLabel19.Text = "Spool Number :"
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
        Me.SplitContainer1.Size = New System.Drawing.Size(1000, 850)
        Me.SplitContainer1.SplitterDistance = 829
        Me.SplitContainer1.TabIndex = 2
        '
        'tbTabs
        '
        Me.tbTabs.Controls.Add(Me.JobTab)
        Me.tbTabs.Controls.Add(Me.UltraTabPageControl1)
        Me.tbTabs.Controls.Add(Me.UltraTabPageControl2)
        Me.tbTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbTabs.Location = New System.Drawing.Point(0, 0)
        Me.tbTabs.Name = "tbTabs"
        Me.tbTabs.SharedControlsPage = Me.JobTab
        Me.tbTabs.Size = New System.Drawing.Size(825, 846)
        Me.tbTabs.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Details"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Spools"
        Me.tbTabs.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'JobTab
        '
        Me.JobTab.Location = New System.Drawing.Point(-10000, -10000)
        Me.JobTab.Name = "JobTab"
        Me.JobTab.Size = New System.Drawing.Size(821, 820)
        '
        'UltraExplorerBar1
        '
        Appearance122.BackColor = System.Drawing.SystemColors.ButtonFace
        Appearance122.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance122.ForeColor = System.Drawing.Color.Black
        Me.UltraExplorerBar1.Appearance = Appearance122
        Me.UltraExplorerBar1.ColumnSpacing = 0
        Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarItem1.Key = "Revision"
        UltraExplorerBarItem1.Text = "Revision"
        UltraExplorerBarItem1.Visible = False
        UltraExplorerBarItem2.Key = "Save"
        Appearance123.Image = Global.My.Resources.Resources.SelectSave
        UltraExplorerBarItem2.Settings.AppearancesLarge.Appearance = Appearance123
        UltraExplorerBarItem2.Text = "Save"
        UltraExplorerBarItem3.Key = "Save / Exit"
        Appearance124.Image = Global.My.Resources.Resources.SelectStop
        UltraExplorerBarItem3.Settings.AppearancesLarge.Appearance = Appearance124
        UltraExplorerBarItem3.Text = "Save / Exit"
        UltraExplorerBarItem4.Key = "Exit"
        Appearance125.Image = Global.My.Resources.Resources.SelectLogout
        UltraExplorerBarItem4.Settings.AppearancesLarge.Appearance = Appearance125
        UltraExplorerBarItem4.Text = "Exit"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3, UltraExplorerBarItem4})
        UltraExplorerBarGroup1.Key = "Jobs"
        UltraExplorerBarGroup1.Text = "Jobs"
        UltraExplorerBarItem5.Key = "Add Spool"
        Appearance126.Image = Global.My.Resources.Resources.SelectAdd
        UltraExplorerBarItem5.Settings.AppearancesLarge.Appearance = Appearance126
        UltraExplorerBarItem5.Text = "Add Spool"
        UltraExplorerBarItem6.Key = "Edit Spool"
        Appearance127.Image = Global.My.Resources.Resources.SelectEdit
        UltraExplorerBarItem6.Settings.AppearancesLarge.Appearance = Appearance127
        UltraExplorerBarItem6.Text = "Edit Spool"
        UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem5, UltraExplorerBarItem6})
        UltraExplorerBarGroup2.Key = "Spools"
        UltraExplorerBarGroup2.Text = "Spools"
        UltraExplorerBarItem7.Key = "Administration"
        Appearance128.Image = Global.My.Resources.Resources.lists
        UltraExplorerBarItem7.Settings.AppearancesLarge.Appearance = Appearance128
        UltraExplorerBarItem7.Text = "Administration"
        UltraExplorerBarItem8.Key = "Quote"
        Appearance129.Image = Global.My.Resources.Resources.Calculate
        UltraExplorerBarItem8.Settings.AppearancesLarge.Appearance = Appearance129
        UltraExplorerBarItem8.Text = "Quote"
        UltraExplorerBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem7, UltraExplorerBarItem8})
        UltraExplorerBarGroup3.Key = "Admin"
        UltraExplorerBarGroup3.Text = "Administration"
        UltraExplorerBarItem9.Key = "Final Quote"
        Appearance130.Image = Global.My.Resources.Resources.Calculate
        UltraExplorerBarItem9.Settings.AppearancesLarge.Appearance = Appearance130
        UltraExplorerBarItem9.Text = "Final Quote"
        UltraExplorerBarGroup4.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem9})
        UltraExplorerBarGroup4.Key = "Reports"
        UltraExplorerBarGroup4.Text = "Reports"
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4})
        Me.UltraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Right = 0
        Me.UltraExplorerBar1.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.LargeImagesWithText
        Me.UltraExplorerBar1.GroupSpacing = 0
        Me.UltraExplorerBar1.ImageSizeLarge = New System.Drawing.Size(50, 50)
        Me.UltraExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Me.UltraExplorerBar1.Size = New System.Drawing.Size(163, 846)
        Me.UltraExplorerBar1.TabIndex = 0
        '
        'frmJobEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 850)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmJobEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Job Details"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox9.ResumeLayout(False)
        CType(Me.dgSections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        CType(Me.dgHydro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.dgNDT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.cmbContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSupervisor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbConstCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMaterialType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrderNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRevision, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        CType(Me.dgEmployees, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox8.ResumeLayout(False)
        CType(Me.dgSpools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox7.ResumeLayout(False)
        Me.UltraGroupBox7.PerformLayout()
        CType(Me.txtSpoolDrawing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSpoolNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.tbTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbTabs.ResumeLayout(False)
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
