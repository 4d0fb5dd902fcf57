Partial Class frmWeldEdit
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
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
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
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWeldEdit))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cmbProcess = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmbPasses = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmbEmployees = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtPart2Batch = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPart1Batch = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.txtPart2HeatNo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPart2HeatCert = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cmbPart2 = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtPart1HeatNo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPart1HeatCert = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbPart1 = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox
        Me.dgEmployees = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.dgNDT = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox
        Me.dtInspected = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.chkInspected = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkDNC = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkComply = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.lblMsg = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.txtReport = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.txtDrawing = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbProcedures = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbStatus = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.dtDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.txtWeldNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbWeldType = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtSpoolDrawing = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtSpoolNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tbTabs = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.JobTab = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.cmbProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPasses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEmployees, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.txtPart2Batch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPart1Batch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPart2HeatNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPart2HeatCert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPart1HeatNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPart1HeatCert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.dgEmployees, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.dgNDT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox7.SuspendLayout()
        CType(Me.dtInspected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDrawing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbProcedures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWeldNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbWeldType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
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
        Me.UltraTabPageControl1.Controls.Add(Me.cmbProcess)
        Me.UltraTabPageControl1.Controls.Add(Me.cmbPasses)
        Me.UltraTabPageControl1.Controls.Add(Me.cmbEmployees)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox4)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox6)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox7)
        Me.UltraTabPageControl1.Controls.Add(Me.lblMsg)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(932, 706)
        '
        'cmbProcess
        '
        Me.cmbProcess.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbProcess.DisplayLayout.Appearance = Appearance1
        Me.cmbProcess.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbProcess.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbProcess.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbProcess.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.cmbProcess.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbProcess.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.cmbProcess.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbProcess.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbProcess.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbProcess.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.cmbProcess.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbProcess.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.cmbProcess.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbProcess.DisplayLayout.Override.CellAppearance = Appearance8
        Me.cmbProcess.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbProcess.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbProcess.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.cmbProcess.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.cmbProcess.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbProcess.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.cmbProcess.DisplayLayout.Override.RowAppearance = Appearance11
        Me.cmbProcess.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbProcess.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.cmbProcess.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbProcess.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbProcess.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbProcess.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbProcess.Location = New System.Drawing.Point(639, 683)
        Me.cmbProcess.Name = "cmbProcess"
        Me.cmbProcess.Size = New System.Drawing.Size(150, 22)
        Me.cmbProcess.TabIndex = 116
        Me.cmbProcess.Visible = False
        '
        'cmbPasses
        '
        Me.cmbPasses.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbPasses.DisplayLayout.Appearance = Appearance13
        Me.cmbPasses.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbPasses.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPasses.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPasses.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.cmbPasses.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPasses.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.cmbPasses.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbPasses.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbPasses.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbPasses.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.cmbPasses.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbPasses.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPasses.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbPasses.DisplayLayout.Override.CellAppearance = Appearance20
        Me.cmbPasses.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbPasses.DisplayLayout.Override.CellPadding = 0
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPasses.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Appearance22.TextHAlignAsString = "Left"
        Me.cmbPasses.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.cmbPasses.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbPasses.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.cmbPasses.DisplayLayout.Override.RowAppearance = Appearance23
        Me.cmbPasses.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbPasses.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.cmbPasses.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbPasses.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbPasses.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbPasses.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbPasses.Location = New System.Drawing.Point(477, 683)
        Me.cmbPasses.Name = "cmbPasses"
        Me.cmbPasses.Size = New System.Drawing.Size(150, 22)
        Me.cmbPasses.TabIndex = 115
        Me.cmbPasses.Visible = False
        '
        'cmbEmployees
        '
        Me.cmbEmployees.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbEmployees.DisplayLayout.Appearance = Appearance25
        Me.cmbEmployees.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbEmployees.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbEmployees.DisplayLayout.GroupByBox.Appearance = Appearance26
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbEmployees.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance27
        Me.cmbEmployees.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance28.BackColor2 = System.Drawing.SystemColors.Control
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbEmployees.DisplayLayout.GroupByBox.PromptAppearance = Appearance28
        Me.cmbEmployees.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbEmployees.DisplayLayout.MaxRowScrollRegions = 1
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbEmployees.DisplayLayout.Override.ActiveCellAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Highlight
        Appearance30.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbEmployees.DisplayLayout.Override.ActiveRowAppearance = Appearance30
        Me.cmbEmployees.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbEmployees.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Me.cmbEmployees.DisplayLayout.Override.CardAreaAppearance = Appearance31
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbEmployees.DisplayLayout.Override.CellAppearance = Appearance32
        Me.cmbEmployees.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbEmployees.DisplayLayout.Override.CellPadding = 0
        Appearance33.BackColor = System.Drawing.SystemColors.Control
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbEmployees.DisplayLayout.Override.GroupByRowAppearance = Appearance33
        Appearance34.TextHAlignAsString = "Left"
        Me.cmbEmployees.DisplayLayout.Override.HeaderAppearance = Appearance34
        Me.cmbEmployees.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbEmployees.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.cmbEmployees.DisplayLayout.Override.RowAppearance = Appearance35
        Me.cmbEmployees.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbEmployees.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.cmbEmployees.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbEmployees.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbEmployees.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbEmployees.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbEmployees.Location = New System.Drawing.Point(240, 681)
        Me.cmbEmployees.Name = "cmbEmployees"
        Me.cmbEmployees.Size = New System.Drawing.Size(157, 22)
        Me.cmbEmployees.TabIndex = 114
        Me.cmbEmployees.Visible = False
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox4.Controls.Add(Me.txtPart2Batch)
        Me.UltraGroupBox4.Controls.Add(Me.txtPart1Batch)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel18)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel15)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel14)
        Me.UltraGroupBox4.Controls.Add(Me.txtPart2HeatNo)
        Me.UltraGroupBox4.Controls.Add(Me.txtPart2HeatCert)
        Me.UltraGroupBox4.Controls.Add(Me.cmbPart2)
        Me.UltraGroupBox4.Controls.Add(Me.txtPart1HeatNo)
        Me.UltraGroupBox4.Controls.Add(Me.txtPart1HeatCert)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox4.Controls.Add(Me.cmbPart1)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(3, 284)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(926, 170)
        Me.UltraGroupBox4.TabIndex = 3
        Me.UltraGroupBox4.Text = "Parts"
        '
        'txtPart2Batch
        '
        Me.txtPart2Batch.Location = New System.Drawing.Point(538, 126)
        Me.txtPart2Batch.Name = "txtPart2Batch"
        Me.txtPart2Batch.Size = New System.Drawing.Size(346, 21)
        Me.txtPart2Batch.TabIndex = 7
        '
        'txtPart1Batch
        '
        Me.txtPart1Batch.Location = New System.Drawing.Point(116, 126)
        Me.txtPart1Batch.Name = "txtPart1Batch"
        Me.txtPart1Batch.Size = New System.Drawing.Size(346, 21)
        Me.txtPart1Batch.TabIndex = 3
        '
        'UltraLabel18
        '
        Me.UltraLabel18.Location = New System.Drawing.Point(23, 129)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(64, 23)
        Me.UltraLabel18.TabIndex = 114
        Me.UltraLabel18.Text = "Batch No."
        '
        'UltraLabel15
        '
        Me.UltraLabel15.Location = New System.Drawing.Point(538, 15)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(42, 23)
        Me.UltraLabel15.TabIndex = 113
        Me.UltraLabel15.Text = "Part 2"
        '
        'UltraLabel14
        '
        Me.UltraLabel14.Location = New System.Drawing.Point(116, 15)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(42, 23)
        Me.UltraLabel14.TabIndex = 112
        Me.UltraLabel14.Text = "Part 1"
        '
        'txtPart2HeatNo
        '
        Me.txtPart2HeatNo.Location = New System.Drawing.Point(538, 72)
        Me.txtPart2HeatNo.Name = "txtPart2HeatNo"
        Me.txtPart2HeatNo.Size = New System.Drawing.Size(346, 21)
        Me.txtPart2HeatNo.TabIndex = 5
        '
        'txtPart2HeatCert
        '
        Me.txtPart2HeatCert.Location = New System.Drawing.Point(538, 99)
        Me.txtPart2HeatCert.Name = "txtPart2HeatCert"
        Me.txtPart2HeatCert.Size = New System.Drawing.Size(346, 21)
        Me.txtPart2HeatCert.TabIndex = 6
        '
        'cmbPart2
        '
        Me.cmbPart2.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbPart2.DisplayLayout.Appearance = Appearance37
        Me.cmbPart2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbPart2.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPart2.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPart2.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.cmbPart2.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPart2.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.cmbPart2.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbPart2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbPart2.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.Highlight
        Appearance42.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbPart2.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.cmbPart2.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbPart2.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPart2.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbPart2.DisplayLayout.Override.CellAppearance = Appearance44
        Me.cmbPart2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbPart2.DisplayLayout.Override.CellPadding = 0
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPart2.DisplayLayout.Override.GroupByRowAppearance = Appearance45
        Appearance46.TextHAlignAsString = "Left"
        Me.cmbPart2.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.cmbPart2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbPart2.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.cmbPart2.DisplayLayout.Override.RowAppearance = Appearance47
        Me.cmbPart2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbPart2.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.cmbPart2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbPart2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbPart2.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbPart2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbPart2.Location = New System.Drawing.Point(538, 44)
        Me.cmbPart2.Name = "cmbPart2"
        Me.cmbPart2.Size = New System.Drawing.Size(346, 22)
        Me.cmbPart2.TabIndex = 4
        '
        'txtPart1HeatNo
        '
        Me.txtPart1HeatNo.Location = New System.Drawing.Point(116, 72)
        Me.txtPart1HeatNo.Name = "txtPart1HeatNo"
        Me.txtPart1HeatNo.Size = New System.Drawing.Size(346, 21)
        Me.txtPart1HeatNo.TabIndex = 1
        '
        'txtPart1HeatCert
        '
        Me.txtPart1HeatCert.Location = New System.Drawing.Point(116, 99)
        Me.txtPart1HeatCert.Name = "txtPart1HeatCert"
        Me.txtPart1HeatCert.Size = New System.Drawing.Size(346, 21)
        Me.txtPart1HeatCert.TabIndex = 2
        '
        'UltraLabel12
        '
        Me.UltraLabel12.Location = New System.Drawing.Point(23, 102)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(64, 23)
        Me.UltraLabel12.TabIndex = 106
        Me.UltraLabel12.Text = "Heat Cert :"
        '
        'UltraLabel11
        '
        Me.UltraLabel11.Location = New System.Drawing.Point(23, 73)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(64, 23)
        Me.UltraLabel11.TabIndex = 105
        Me.UltraLabel11.Text = "Heat No. :"
        '
        'UltraLabel9
        '
        Me.UltraLabel9.Location = New System.Drawing.Point(23, 44)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(42, 23)
        Me.UltraLabel9.TabIndex = 104
        Me.UltraLabel9.Text = "Part :"
        '
        'cmbPart1
        '
        Me.cmbPart1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Appearance49.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbPart1.DisplayLayout.Appearance = Appearance49
        Me.cmbPart1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbPart1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance50.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance50.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance50.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPart1.DisplayLayout.GroupByBox.Appearance = Appearance50
        Appearance51.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPart1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance51
        Me.cmbPart1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance52.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance52.BackColor2 = System.Drawing.SystemColors.Control
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance52.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPart1.DisplayLayout.GroupByBox.PromptAppearance = Appearance52
        Me.cmbPart1.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbPart1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Appearance53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbPart1.DisplayLayout.Override.ActiveCellAppearance = Appearance53
        Appearance54.BackColor = System.Drawing.SystemColors.Highlight
        Appearance54.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbPart1.DisplayLayout.Override.ActiveRowAppearance = Appearance54
        Me.cmbPart1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbPart1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPart1.DisplayLayout.Override.CardAreaAppearance = Appearance55
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Appearance56.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbPart1.DisplayLayout.Override.CellAppearance = Appearance56
        Me.cmbPart1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbPart1.DisplayLayout.Override.CellPadding = 0
        Appearance57.BackColor = System.Drawing.SystemColors.Control
        Appearance57.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance57.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance57.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPart1.DisplayLayout.Override.GroupByRowAppearance = Appearance57
        Appearance58.TextHAlignAsString = "Left"
        Me.cmbPart1.DisplayLayout.Override.HeaderAppearance = Appearance58
        Me.cmbPart1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbPart1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Appearance59.BorderColor = System.Drawing.Color.Silver
        Me.cmbPart1.DisplayLayout.Override.RowAppearance = Appearance59
        Me.cmbPart1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance60.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbPart1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance60
        Me.cmbPart1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbPart1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbPart1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbPart1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbPart1.Location = New System.Drawing.Point(116, 44)
        Me.cmbPart1.Name = "cmbPart1"
        Me.cmbPart1.Size = New System.Drawing.Size(346, 22)
        Me.cmbPart1.TabIndex = 0
        '
        'UltraGroupBox6
        '
        Me.UltraGroupBox6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox6.Controls.Add(Me.dgEmployees)
        Me.UltraGroupBox6.Location = New System.Drawing.Point(237, 460)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(692, 218)
        Me.UltraGroupBox6.TabIndex = 12
        Me.UltraGroupBox6.Text = "Employees"
        '
        'dgEmployees
        '
        Appearance61.BackColor = System.Drawing.SystemColors.ControlLight
        Appearance61.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.dgEmployees.DisplayLayout.Appearance = Appearance61
        Me.dgEmployees.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgEmployees.DisplayLayout.InterBandSpacing = 10
        Me.dgEmployees.DisplayLayout.MaxColScrollRegions = 1
        Me.dgEmployees.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgEmployees.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.dgEmployees.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgEmployees.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgEmployees.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Appearance62.BackColor = System.Drawing.Color.Transparent
        Me.dgEmployees.DisplayLayout.Override.CardAreaAppearance = Appearance62
        Appearance63.BackColor = System.Drawing.SystemColors.Control
        Appearance63.BackColor2 = System.Drawing.SystemColors.ControlLightLight
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.dgEmployees.DisplayLayout.Override.CellAppearance = Appearance63
        Me.dgEmployees.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgEmployees.DisplayLayout.Override.CellPadding = 2
        Me.dgEmployees.DisplayLayout.Override.CellSpacing = 2
        Appearance64.BackColor = System.Drawing.SystemColors.Control
        Appearance64.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance64.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.dgEmployees.DisplayLayout.Override.HeaderAppearance = Appearance64
        Me.dgEmployees.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance65.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.dgEmployees.DisplayLayout.Override.RowAppearance = Appearance65
        Appearance66.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.dgEmployees.DisplayLayout.Override.RowSelectorAppearance = Appearance66
        Me.dgEmployees.DisplayLayout.Override.RowSpacingAfter = 1
        Me.dgEmployees.DisplayLayout.Override.RowSpacingBefore = 2
        Appearance67.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance67.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.dgEmployees.DisplayLayout.Override.SelectedRowAppearance = Appearance67
        Me.dgEmployees.DisplayLayout.RowConnectorColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgEmployees.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dashed
        Me.dgEmployees.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgEmployees.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgEmployees.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.dgEmployees.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEmployees.Location = New System.Drawing.Point(3, 16)
        Me.dgEmployees.Name = "dgEmployees"
        Me.dgEmployees.Size = New System.Drawing.Size(686, 199)
        Me.dgEmployees.TabIndex = 2
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox3.Controls.Add(Me.dgNDT)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(3, 460)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(228, 218)
        Me.UltraGroupBox3.TabIndex = 10
        Me.UltraGroupBox3.Text = "Test - NDT"
        '
        'dgNDT
        '
        Appearance68.BackColor = System.Drawing.SystemColors.ControlLight
        Appearance68.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.dgNDT.DisplayLayout.Appearance = Appearance68
        Me.dgNDT.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgNDT.DisplayLayout.InterBandSpacing = 10
        Me.dgNDT.DisplayLayout.MaxColScrollRegions = 1
        Me.dgNDT.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgNDT.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgNDT.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgNDT.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgNDT.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Appearance69.BackColor = System.Drawing.Color.Transparent
        Me.dgNDT.DisplayLayout.Override.CardAreaAppearance = Appearance69
        Appearance70.BackColor = System.Drawing.SystemColors.Control
        Appearance70.BackColor2 = System.Drawing.SystemColors.ControlLightLight
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.dgNDT.DisplayLayout.Override.CellAppearance = Appearance70
        Me.dgNDT.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgNDT.DisplayLayout.Override.CellPadding = 2
        Me.dgNDT.DisplayLayout.Override.CellSpacing = 2
        Appearance71.BackColor = System.Drawing.SystemColors.Control
        Appearance71.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance71.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.dgNDT.DisplayLayout.Override.HeaderAppearance = Appearance71
        Me.dgNDT.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance72.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.dgNDT.DisplayLayout.Override.RowAppearance = Appearance72
        Appearance73.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.dgNDT.DisplayLayout.Override.RowSelectorAppearance = Appearance73
        Me.dgNDT.DisplayLayout.Override.RowSpacingAfter = 1
        Me.dgNDT.DisplayLayout.Override.RowSpacingBefore = 2
        Appearance74.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance74.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.dgNDT.DisplayLayout.Override.SelectedRowAppearance = Appearance74
        Me.dgNDT.DisplayLayout.RowConnectorColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgNDT.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dashed
        Me.dgNDT.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgNDT.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgNDT.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.dgNDT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgNDT.Location = New System.Drawing.Point(3, 16)
        Me.dgNDT.Name = "dgNDT"
        Me.dgNDT.Size = New System.Drawing.Size(222, 199)
        Me.dgNDT.TabIndex = 1
        '
        'UltraGroupBox7
        '
        Me.UltraGroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox7.Controls.Add(Me.dtInspected)
        Me.UltraGroupBox7.Controls.Add(Me.UltraLabel17)
        Me.UltraGroupBox7.Controls.Add(Me.chkInspected)
        Me.UltraGroupBox7.Controls.Add(Me.chkDNC)
        Me.UltraGroupBox7.Controls.Add(Me.chkComply)
        Me.UltraGroupBox7.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox7.Location = New System.Drawing.Point(3, 212)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(926, 66)
        Me.UltraGroupBox7.TabIndex = 2
        Me.UltraGroupBox7.Text = "Results"
        '
        'dtInspected
        '
        Me.dtInspected.BackColor = System.Drawing.SystemColors.Window
        Me.dtInspected.DateButtons.Add(DateButton1)
        Me.dtInspected.Location = New System.Drawing.Point(726, 26)
        Me.dtInspected.Name = "dtInspected"
        Me.dtInspected.NonAutoSizeHeight = 21
        Me.dtInspected.Size = New System.Drawing.Size(112, 21)
        Me.dtInspected.TabIndex = 108
        Me.dtInspected.Value = New Date(2009, 4, 23, 0, 0, 0, 0)
        '
        'UltraLabel17
        '
        Me.UltraLabel17.Location = New System.Drawing.Point(677, 29)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(43, 23)
        Me.UltraLabel17.TabIndex = 109
        Me.UltraLabel17.Text = "Date :"
        '
        'chkInspected
        '
        Me.chkInspected.Location = New System.Drawing.Point(538, 26)
        Me.chkInspected.Name = "chkInspected"
        Me.chkInspected.Size = New System.Drawing.Size(105, 20)
        Me.chkInspected.TabIndex = 107
        Me.chkInspected.Text = "Inspected"
        '
        'chkDNC
        '
        Me.chkDNC.Location = New System.Drawing.Point(322, 26)
        Me.chkDNC.Name = "chkDNC"
        Me.chkDNC.Size = New System.Drawing.Size(140, 20)
        Me.chkDNC.TabIndex = 106
        Me.chkDNC.Text = "DNC (Did not comply)"
        '
        'chkComply
        '
        Me.chkComply.Location = New System.Drawing.Point(116, 26)
        Me.chkComply.Name = "chkComply"
        Me.chkComply.Size = New System.Drawing.Size(120, 20)
        Me.chkComply.TabIndex = 104
        Me.chkComply.Text = "Comply"
        '
        'UltraLabel8
        '
        Me.UltraLabel8.Location = New System.Drawing.Point(23, 29)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(86, 23)
        Me.UltraLabel8.TabIndex = 105
        Me.UltraLabel8.Text = "Results :"
        '
        'lblMsg
        '
        Me.lblMsg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.Location = New System.Drawing.Point(0, 683)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(932, 23)
        Me.lblMsg.TabIndex = 102
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.Controls.Add(Me.txtNote)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel16)
        Me.UltraGroupBox2.Controls.Add(Me.txtReport)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox2.Controls.Add(Me.txtDrawing)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox2.Controls.Add(Me.cmbProcedures)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox2.Controls.Add(Me.cmbStatus)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox2.Controls.Add(Me.dtDate)
        Me.UltraGroupBox2.Controls.Add(Me.txtWeldNumber)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox2.Controls.Add(Me.cmbWeldType)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel13)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 93)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(926, 113)
        Me.UltraGroupBox2.TabIndex = 1
        Me.UltraGroupBox2.Text = "Weld"
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(116, 85)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(793, 21)
        Me.txtNote.TabIndex = 7
        '
        'UltraLabel16
        '
        Me.UltraLabel16.Location = New System.Drawing.Point(55, 84)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(55, 23)
        Me.UltraLabel16.TabIndex = 110
        Me.UltraLabel16.Text = "Note :"
        '
        'txtReport
        '
        Me.txtReport.Location = New System.Drawing.Point(322, 56)
        Me.txtReport.Name = "txtReport"
        Me.txtReport.Size = New System.Drawing.Size(311, 21)
        Me.txtReport.TabIndex = 5
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Location = New System.Drawing.Point(261, 56)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(55, 23)
        Me.UltraLabel7.TabIndex = 108
        Me.UltraLabel7.Text = "Report :"
        '
        'txtDrawing
        '
        Me.txtDrawing.Location = New System.Drawing.Point(726, 56)
        Me.txtDrawing.Name = "txtDrawing"
        Me.txtDrawing.Size = New System.Drawing.Size(183, 21)
        Me.txtDrawing.TabIndex = 6
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(660, 56)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(60, 23)
        Me.UltraLabel6.TabIndex = 11
        Me.UltraLabel6.Text = "Drawing :"
        '
        'cmbProcedures
        '
        Me.cmbProcedures.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance75.BackColor = System.Drawing.SystemColors.Window
        Appearance75.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbProcedures.DisplayLayout.Appearance = Appearance75
        Me.cmbProcedures.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbProcedures.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance76.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance76.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance76.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbProcedures.DisplayLayout.GroupByBox.Appearance = Appearance76
        Appearance77.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbProcedures.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance77
        Me.cmbProcedures.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance78.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance78.BackColor2 = System.Drawing.SystemColors.Control
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance78.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbProcedures.DisplayLayout.GroupByBox.PromptAppearance = Appearance78
        Me.cmbProcedures.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbProcedures.DisplayLayout.MaxRowScrollRegions = 1
        Appearance79.BackColor = System.Drawing.SystemColors.Window
        Appearance79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbProcedures.DisplayLayout.Override.ActiveCellAppearance = Appearance79
        Appearance80.BackColor = System.Drawing.SystemColors.Highlight
        Appearance80.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbProcedures.DisplayLayout.Override.ActiveRowAppearance = Appearance80
        Me.cmbProcedures.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbProcedures.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance81.BackColor = System.Drawing.SystemColors.Window
        Me.cmbProcedures.DisplayLayout.Override.CardAreaAppearance = Appearance81
        Appearance82.BorderColor = System.Drawing.Color.Silver
        Appearance82.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbProcedures.DisplayLayout.Override.CellAppearance = Appearance82
        Me.cmbProcedures.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbProcedures.DisplayLayout.Override.CellPadding = 0
        Appearance83.BackColor = System.Drawing.SystemColors.Control
        Appearance83.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance83.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance83.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbProcedures.DisplayLayout.Override.GroupByRowAppearance = Appearance83
        Appearance84.TextHAlignAsString = "Left"
        Me.cmbProcedures.DisplayLayout.Override.HeaderAppearance = Appearance84
        Me.cmbProcedures.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbProcedures.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Appearance85.BorderColor = System.Drawing.Color.Silver
        Me.cmbProcedures.DisplayLayout.Override.RowAppearance = Appearance85
        Me.cmbProcedures.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance86.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbProcedures.DisplayLayout.Override.TemplateAddRowAppearance = Appearance86
        Me.cmbProcedures.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbProcedures.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbProcedures.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbProcedures.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbProcedures.Location = New System.Drawing.Point(116, 58)
        Me.cmbProcedures.Name = "cmbProcedures"
        Me.cmbProcedures.Size = New System.Drawing.Size(112, 22)
        Me.cmbProcedures.TabIndex = 4
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(68, 58)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(42, 23)
        Me.UltraLabel4.TabIndex = 107
        Me.UltraLabel4.Text = "WPS :"
        '
        'cmbStatus
        '
        Me.cmbStatus.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance87.BackColor = System.Drawing.SystemColors.Window
        Appearance87.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbStatus.DisplayLayout.Appearance = Appearance87
        Me.cmbStatus.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbStatus.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance88.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance88.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance88.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStatus.DisplayLayout.GroupByBox.Appearance = Appearance88
        Appearance89.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStatus.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance89
        Me.cmbStatus.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance90.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance90.BackColor2 = System.Drawing.SystemColors.Control
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance90.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStatus.DisplayLayout.GroupByBox.PromptAppearance = Appearance90
        Me.cmbStatus.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbStatus.DisplayLayout.MaxRowScrollRegions = 1
        Appearance91.BackColor = System.Drawing.SystemColors.Window
        Appearance91.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbStatus.DisplayLayout.Override.ActiveCellAppearance = Appearance91
        Appearance92.BackColor = System.Drawing.SystemColors.Highlight
        Appearance92.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbStatus.DisplayLayout.Override.ActiveRowAppearance = Appearance92
        Me.cmbStatus.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbStatus.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance93.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStatus.DisplayLayout.Override.CardAreaAppearance = Appearance93
        Appearance94.BorderColor = System.Drawing.Color.Silver
        Appearance94.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbStatus.DisplayLayout.Override.CellAppearance = Appearance94
        Me.cmbStatus.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbStatus.DisplayLayout.Override.CellPadding = 0
        Appearance95.BackColor = System.Drawing.SystemColors.Control
        Appearance95.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance95.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance95.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStatus.DisplayLayout.Override.GroupByRowAppearance = Appearance95
        Appearance96.TextHAlignAsString = "Left"
        Me.cmbStatus.DisplayLayout.Override.HeaderAppearance = Appearance96
        Me.cmbStatus.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbStatus.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance97.BackColor = System.Drawing.SystemColors.Window
        Appearance97.BorderColor = System.Drawing.Color.Silver
        Me.cmbStatus.DisplayLayout.Override.RowAppearance = Appearance97
        Me.cmbStatus.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance98.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbStatus.DisplayLayout.Override.TemplateAddRowAppearance = Appearance98
        Me.cmbStatus.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbStatus.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbStatus.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbStatus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbStatus.Location = New System.Drawing.Point(726, 28)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(183, 22)
        Me.cmbStatus.TabIndex = 3
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Location = New System.Drawing.Point(665, 28)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(55, 23)
        Me.UltraLabel3.TabIndex = 105
        Me.UltraLabel3.Text = "Status :"
        '
        'dtDate
        '
        Me.dtDate.BackColor = System.Drawing.SystemColors.Window
        Me.dtDate.DateButtons.Add(DateButton2)
        Me.dtDate.Location = New System.Drawing.Point(322, 29)
        Me.dtDate.Name = "dtDate"
        Me.dtDate.NonAutoSizeHeight = 21
        Me.dtDate.Size = New System.Drawing.Size(112, 21)
        Me.dtDate.TabIndex = 1
        Me.dtDate.Value = New Date(2009, 4, 23, 0, 0, 0, 0)
        '
        'txtWeldNumber
        '
        Me.txtWeldNumber.Location = New System.Drawing.Point(116, 31)
        Me.txtWeldNumber.Name = "txtWeldNumber"
        Me.txtWeldNumber.Size = New System.Drawing.Size(112, 21)
        Me.txtWeldNumber.TabIndex = 0
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Location = New System.Drawing.Point(273, 32)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(43, 23)
        Me.UltraLabel5.TabIndex = 13
        Me.UltraLabel5.Text = "Date :"
        '
        'cmbWeldType
        '
        Me.cmbWeldType.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance99.BackColor = System.Drawing.SystemColors.Window
        Appearance99.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbWeldType.DisplayLayout.Appearance = Appearance99
        Me.cmbWeldType.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbWeldType.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance100.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance100.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance100.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbWeldType.DisplayLayout.GroupByBox.Appearance = Appearance100
        Appearance101.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbWeldType.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance101
        Me.cmbWeldType.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance102.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance102.BackColor2 = System.Drawing.SystemColors.Control
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance102.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbWeldType.DisplayLayout.GroupByBox.PromptAppearance = Appearance102
        Me.cmbWeldType.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbWeldType.DisplayLayout.MaxRowScrollRegions = 1
        Appearance103.BackColor = System.Drawing.SystemColors.Window
        Appearance103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbWeldType.DisplayLayout.Override.ActiveCellAppearance = Appearance103
        Appearance104.BackColor = System.Drawing.SystemColors.Highlight
        Appearance104.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbWeldType.DisplayLayout.Override.ActiveRowAppearance = Appearance104
        Me.cmbWeldType.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbWeldType.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance105.BackColor = System.Drawing.SystemColors.Window
        Me.cmbWeldType.DisplayLayout.Override.CardAreaAppearance = Appearance105
        Appearance106.BorderColor = System.Drawing.Color.Silver
        Appearance106.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbWeldType.DisplayLayout.Override.CellAppearance = Appearance106
        Me.cmbWeldType.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbWeldType.DisplayLayout.Override.CellPadding = 0
        Appearance107.BackColor = System.Drawing.SystemColors.Control
        Appearance107.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance107.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance107.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbWeldType.DisplayLayout.Override.GroupByRowAppearance = Appearance107
        Appearance108.TextHAlignAsString = "Left"
        Me.cmbWeldType.DisplayLayout.Override.HeaderAppearance = Appearance108
        Me.cmbWeldType.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbWeldType.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance109.BackColor = System.Drawing.SystemColors.Window
        Appearance109.BorderColor = System.Drawing.Color.Silver
        Me.cmbWeldType.DisplayLayout.Override.RowAppearance = Appearance109
        Me.cmbWeldType.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance110.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbWeldType.DisplayLayout.Override.TemplateAddRowAppearance = Appearance110
        Me.cmbWeldType.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbWeldType.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbWeldType.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbWeldType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbWeldType.Location = New System.Drawing.Point(504, 28)
        Me.cmbWeldType.Name = "cmbWeldType"
        Me.cmbWeldType.Size = New System.Drawing.Size(129, 22)
        Me.cmbWeldType.TabIndex = 2
        '
        'UltraLabel13
        '
        Me.UltraLabel13.Location = New System.Drawing.Point(456, 29)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(42, 23)
        Me.UltraLabel13.TabIndex = 19
        Me.UltraLabel13.Text = "Type :"
        '
        'UltraLabel10
        '
        Appearance111.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel10.Appearance = Appearance111
        Me.UltraLabel10.Location = New System.Drawing.Point(23, 32)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(93, 23)
        Me.UltraLabel10.TabIndex = 14
        Me.UltraLabel10.Text = "Weld Number :"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.txtSpoolDrawing)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.txtSpoolNumber)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(926, 84)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.Text = "Spool"
        '
        'txtSpoolDrawing
        '
        Me.txtSpoolDrawing.Enabled = False
        Me.txtSpoolDrawing.Location = New System.Drawing.Point(401, 28)
        Me.txtSpoolDrawing.Name = "txtSpoolDrawing"
        Me.txtSpoolDrawing.Size = New System.Drawing.Size(193, 21)
        Me.txtSpoolDrawing.TabIndex = 1
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(307, 28)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(87, 23)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.Text = "Spool Drawing :"
        '
        'txtSpoolNumber
        '
        Me.txtSpoolNumber.Enabled = False
        Me.txtSpoolNumber.Location = New System.Drawing.Point(116, 28)
        Me.txtSpoolNumber.Name = "txtSpoolNumber"
        Me.txtSpoolNumber.Size = New System.Drawing.Size(168, 21)
        Me.txtSpoolNumber.TabIndex = 0
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(23, 28)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(87, 23)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "Spool Number :"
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
        Me.SplitContainer1.Size = New System.Drawing.Size(1107, 736)
        Me.SplitContainer1.SplitterDistance = 940
        Me.SplitContainer1.TabIndex = 2
        '
        'tbTabs
        '
        Me.tbTabs.Controls.Add(Me.JobTab)
        Me.tbTabs.Controls.Add(Me.UltraTabPageControl1)
        Me.tbTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbTabs.Location = New System.Drawing.Point(0, 0)
        Me.tbTabs.Name = "tbTabs"
        Me.tbTabs.SharedControlsPage = Me.JobTab
        Me.tbTabs.Size = New System.Drawing.Size(936, 732)
        Me.tbTabs.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Details"
        Me.tbTabs.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        '
        'JobTab
        '
        Me.JobTab.Location = New System.Drawing.Point(-10000, -10000)
        Me.JobTab.Name = "JobTab"
        Me.JobTab.Size = New System.Drawing.Size(932, 706)
        '
        'UltraExplorerBar1
        '
        Appearance112.BackColor = System.Drawing.SystemColors.ButtonFace
        Appearance112.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance112.ForeColor = System.Drawing.Color.Black
        Me.UltraExplorerBar1.Appearance = Appearance112
        Me.UltraExplorerBar1.ColumnSpacing = 0
        Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarItem1.Key = "Copy"
        Appearance113.Image = Global.My.Resources.Resources.SelectCopy
        UltraExplorerBarItem1.Settings.AppearancesLarge.Appearance = Appearance113
        UltraExplorerBarItem1.Text = "Copy"
        UltraExplorerBarItem2.Key = "Repair"
        Appearance114.Image = Global.My.Resources.Resources.SelectJob
        UltraExplorerBarItem2.Settings.AppearancesLarge.Appearance = Appearance114
        UltraExplorerBarItem2.Text = "Repair"
        UltraExplorerBarItem3.Key = "Save"
        Appearance115.Image = Global.My.Resources.Resources.SelectSave
        UltraExplorerBarItem3.Settings.AppearancesLarge.Appearance = Appearance115
        UltraExplorerBarItem3.Text = "Save"
        UltraExplorerBarItem4.Key = "Save / Exit"
        Appearance116.Image = Global.My.Resources.Resources._Select
        UltraExplorerBarItem4.Settings.AppearancesLarge.Appearance = Appearance116
        UltraExplorerBarItem4.Text = "Save / Exit"
        UltraExplorerBarItem5.Key = "Exit"
        Appearance117.Image = Global.My.Resources.Resources.SelectLogout
        UltraExplorerBarItem5.Settings.AppearancesLarge.Appearance = Appearance117
        UltraExplorerBarItem5.Text = "Exit"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3, UltraExplorerBarItem4, UltraExplorerBarItem5})
        UltraExplorerBarGroup1.Key = "Welds"
        UltraExplorerBarGroup1.Text = "Welds"
        UltraExplorerBarItem6.Key = "Delete"
        Appearance118.Image = Global.My.Resources.Resources.SelectDelete
        UltraExplorerBarItem6.Settings.AppearancesLarge.Appearance = Appearance118
        UltraExplorerBarItem6.Text = "Delete"
        UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem6})
        UltraExplorerBarGroup2.Key = "Employees"
        UltraExplorerBarGroup2.Text = "Employees"
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2})
        Me.UltraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Right = 0
        Me.UltraExplorerBar1.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.LargeImagesWithText
        Me.UltraExplorerBar1.GroupSpacing = 0
        Me.UltraExplorerBar1.ImageSizeLarge = New System.Drawing.Size(50, 50)
        Me.UltraExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Me.UltraExplorerBar1.Size = New System.Drawing.Size(159, 732)
        Me.UltraExplorerBar1.TabIndex = 2
        '
        'frmWeldEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1107, 736)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmWeldEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Weld Details"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.cmbProcess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPasses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEmployees, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.txtPart2Batch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPart1Batch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPart2HeatNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPart2HeatCert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPart1HeatNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPart1HeatCert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        CType(Me.dgEmployees, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.dgNDT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox7.ResumeLayout(False)
        Me.UltraGroupBox7.PerformLayout()
        CType(Me.dtInspected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDrawing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbProcedures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWeldNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbWeldType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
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
