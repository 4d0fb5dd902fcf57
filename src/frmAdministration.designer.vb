Partial Public Class frmAdministration
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As New Infragistics.Win.Appearance
        Dim Appearance2 As New Infragistics.Win.Appearance
        Dim Appearance3 As New Infragistics.Win.Appearance
        Dim Appearance4 As New Infragistics.Win.Appearance
        Dim Appearance5 As New Infragistics.Win.Appearance
        Dim Appearance6 As New Infragistics.Win.Appearance
        Dim Appearance7 As New Infragistics.Win.Appearance
        Dim Appearance8 As New Infragistics.Win.Appearance
        Dim Appearance9 As New Infragistics.Win.Appearance
        Dim Appearance10 As New Infragistics.Win.Appearance
        Dim Appearance11 As New Infragistics.Win.Appearance
        Dim Appearance12 As New Infragistics.Win.Appearance
        Dim Appearance13 As New Infragistics.Win.Appearance
        Dim Appearance14 As New Infragistics.Win.Appearance
        Dim Appearance15 As New Infragistics.Win.Appearance
        Dim Appearance16 As New Infragistics.Win.Appearance
        Dim Appearance17 As New Infragistics.Win.Appearance
        Dim Appearance18 As New Infragistics.Win.Appearance
        Dim Appearance19 As New Infragistics.Win.Appearance
        Dim Appearance20 As New Infragistics.Win.Appearance
        Dim Appearance21 As New Infragistics.Win.Appearance
        Dim Appearance22 As New Infragistics.Win.Appearance
        Dim Appearance23 As New Infragistics.Win.Appearance
        Dim Appearance24 As New Infragistics.Win.Appearance
        Dim Appearance25 As New Infragistics.Win.Appearance
        Dim Appearance26 As New Infragistics.Win.Appearance
        Dim Appearance27 As New Infragistics.Win.Appearance
        Dim Appearance28 As New Infragistics.Win.Appearance
        Dim Appearance29 As New Infragistics.Win.Appearance
        Dim Appearance30 As New Infragistics.Win.Appearance
        Dim Appearance31 As New Infragistics.Win.Appearance
        Dim Appearance32 As New Infragistics.Win.Appearance
        Dim Appearance33 As New Infragistics.Win.Appearance
        Dim Appearance34 As New Infragistics.Win.Appearance
        Dim Appearance35 As New Infragistics.Win.Appearance
        Dim Appearance36 As New Infragistics.Win.Appearance
        Dim Appearance37 As New Infragistics.Win.Appearance
        Dim Appearance38 As New Infragistics.Win.Appearance
        Dim Appearance39 As New Infragistics.Win.Appearance
        Dim UltraTab1 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance40 As New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance41 As New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup2 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem2 As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance42 As New Infragistics.Win.Appearance
        Dim Appearance43 As New Infragistics.Win.Appearance
        Dim Appearance44 As New Infragistics.Win.Appearance
        Dim Appearance45 As New Infragistics.Win.Appearance
        Dim Appearance46 As New Infragistics.Win.Appearance
        Dim Appearance47 As New Infragistics.Win.Appearance
        Dim Appearance48 As New Infragistics.Win.Appearance
        Dim Appearance49 As New Infragistics.Win.Appearance
        Dim Appearance50 As New Infragistics.Win.Appearance
        Dim Appearance51 As New Infragistics.Win.Appearance
        Dim Appearance52 As New Infragistics.Win.Appearance
        Dim Appearance53 As New Infragistics.Win.Appearance
        Dim Appearance54 As New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdministration))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblTotalWork = New Infragistics.Win.Misc.UltraLabel
        Me.dgWorkHoursSummary = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblTotalHydro = New Infragistics.Win.Misc.UltraLabel
        Me.dgHydroSummary = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblTotalVariation = New Infragistics.Win.Misc.UltraLabel
        Me.dgVariationSummary = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.dgAdminParts = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.dgWorkHours = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.dgHydroHours = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.dgVariations = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.dgVariationMaterials = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.dgClientSupply = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.cmbCompany = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cmbEmployees = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.btnLast = New Infragistics.Win.Misc.UltraButton
        Me.btnNext = New Infragistics.Win.Misc.UltraButton
        Me.btnPrevious = New Infragistics.Win.Misc.UltraButton
        Me.btnFirstRow = New Infragistics.Win.Misc.UltraButton
        Me.lblJobNumber = New Infragistics.Win.Misc.UltraLabel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmbChargeType = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.btnNewVariation = New Infragistics.Win.Misc.UltraButton
        Me.txtRowIndex = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.tbTabControls = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblMsg = New Infragistics.Win.Misc.UltraLabel
        Me.lblSupervisor = New Infragistics.Win.Misc.UltraLabel
        Me.lblCustomer = New Infragistics.Win.Misc.UltraLabel
        Me.UltraExplorerBar2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.ExcelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.cmbParts = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.dgWorkHoursSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.dgHydroSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.dgVariationSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.dgAdminParts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.dgWorkHours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.dgHydroHours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.dgVariations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.dgVariationMaterials, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.dgClientSupply, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEmployees, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.cmbChargeType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRowIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbTabControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbTabControls.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraExplorerBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbParts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.lblTotalWork)
        Me.UltraTabPageControl1.Controls.Add(Me.dgWorkHoursSummary)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(815, 424)
        '
        'lblTotalWork
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.lblTotalWork.Appearance = Appearance1
        Me.lblTotalWork.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTotalWork.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalWork.Location = New System.Drawing.Point(0, 401)
        Me.lblTotalWork.Name = "lblTotalWork"
        Me.lblTotalWork.Size = New System.Drawing.Size(815, 23)
        Me.lblTotalWork.TabIndex = 9
        '
        'dgWorkHoursSummary
        '
        Me.dgWorkHoursSummary.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgWorkHoursSummary.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgWorkHoursSummary.DisplayLayout.MaxColScrollRegions = 1
        Me.dgWorkHoursSummary.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgWorkHoursSummary.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgWorkHoursSummary.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.dgWorkHoursSummary.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.BasedOnDataType
        Me.dgWorkHoursSummary.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Me.dgWorkHoursSummary.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgWorkHoursSummary.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgWorkHoursSummary.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.VisibleIndex
        Me.dgWorkHoursSummary.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgWorkHoursSummary.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgWorkHoursSummary.Location = New System.Drawing.Point(3, 3)
        Me.dgWorkHoursSummary.Name = "dgWorkHoursSummary"
        Me.dgWorkHoursSummary.Size = New System.Drawing.Size(809, 392)
        Me.dgWorkHoursSummary.TabIndex = 4
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.lblTotalHydro)
        Me.UltraTabPageControl3.Controls.Add(Me.dgHydroSummary)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(815, 424)
        '
        'lblTotalHydro
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.lblTotalHydro.Appearance = Appearance2
        Me.lblTotalHydro.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTotalHydro.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalHydro.Location = New System.Drawing.Point(0, 401)
        Me.lblTotalHydro.Name = "lblTotalHydro"
        Me.lblTotalHydro.Size = New System.Drawing.Size(815, 23)
        Me.lblTotalHydro.TabIndex = 10
        '
        'dgHydroSummary
        '
        Me.dgHydroSummary.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgHydroSummary.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgHydroSummary.DisplayLayout.MaxColScrollRegions = 1
        Me.dgHydroSummary.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgHydroSummary.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgHydroSummary.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.dgHydroSummary.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.BasedOnDataType
        Me.dgHydroSummary.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Me.dgHydroSummary.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgHydroSummary.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.VisibleIndex
        Me.dgHydroSummary.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.None
        Me.dgHydroSummary.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgHydroSummary.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgHydroSummary.Location = New System.Drawing.Point(3, 3)
        Me.dgHydroSummary.Name = "dgHydroSummary"
        Me.dgHydroSummary.Size = New System.Drawing.Size(809, 392)
        Me.dgHydroSummary.TabIndex = 4
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.lblTotalVariation)
        Me.UltraTabPageControl2.Controls.Add(Me.dgVariationSummary)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(815, 424)
        '
        'lblTotalVariation
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.lblTotalVariation.Appearance = Appearance3
        Me.lblTotalVariation.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTotalVariation.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalVariation.Location = New System.Drawing.Point(0, 401)
        Me.lblTotalVariation.Name = "lblTotalVariation"
        Me.lblTotalVariation.Size = New System.Drawing.Size(815, 23)
        Me.lblTotalVariation.TabIndex = 11
        '
        'dgVariationSummary
        '
        Me.dgVariationSummary.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgVariationSummary.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgVariationSummary.DisplayLayout.MaxColScrollRegions = 1
        Me.dgVariationSummary.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgVariationSummary.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgVariationSummary.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.dgVariationSummary.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.BasedOnDataType
        Me.dgVariationSummary.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Me.dgVariationSummary.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgVariationSummary.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgVariationSummary.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.VisibleIndex
        Me.dgVariationSummary.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgVariationSummary.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgVariationSummary.Location = New System.Drawing.Point(3, 3)
        Me.dgVariationSummary.Name = "dgVariationSummary"
        Me.dgVariationSummary.Size = New System.Drawing.Size(809, 392)
        Me.dgVariationSummary.TabIndex = 4
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.dgAdminParts)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(815, 424)
        '
        'dgAdminParts
        '
        Me.dgAdminParts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgAdminParts.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgAdminParts.DisplayLayout.MaxColScrollRegions = 1
        Me.dgAdminParts.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgAdminParts.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.dgAdminParts.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        Me.dgAdminParts.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.BasedOnDataType
        Me.dgAdminParts.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Me.dgAdminParts.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgAdminParts.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgAdminParts.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.VisibleIndex
        Me.dgAdminParts.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgAdminParts.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgAdminParts.Location = New System.Drawing.Point(3, 3)
        Me.dgAdminParts.Name = "dgAdminParts"
        Me.dgAdminParts.Size = New System.Drawing.Size(809, 418)
        Me.dgAdminParts.TabIndex = 4
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.dgWorkHours)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(815, 424)
        '
        'dgWorkHours
        '
        Me.dgWorkHours.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgWorkHours.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgWorkHours.DisplayLayout.MaxColScrollRegions = 1
        Me.dgWorkHours.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgWorkHours.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.dgWorkHours.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        Me.dgWorkHours.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.BasedOnDataType
        Me.dgWorkHours.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Me.dgWorkHours.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgWorkHours.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgWorkHours.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.VisibleIndex
        Me.dgWorkHours.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgWorkHours.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgWorkHours.Location = New System.Drawing.Point(3, 3)
        Me.dgWorkHours.Name = "dgWorkHours"
        Me.dgWorkHours.Size = New System.Drawing.Size(809, 418)
        Me.dgWorkHours.TabIndex = 3
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.dgHydroHours)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(815, 424)
        '
        'dgHydroHours
        '
        Me.dgHydroHours.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgHydroHours.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgHydroHours.DisplayLayout.MaxColScrollRegions = 1
        Me.dgHydroHours.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgHydroHours.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.dgHydroHours.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        Me.dgHydroHours.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.BasedOnDataType
        Me.dgHydroHours.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Me.dgHydroHours.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgHydroHours.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgHydroHours.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.VisibleIndex
        Me.dgHydroHours.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgHydroHours.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgHydroHours.Location = New System.Drawing.Point(3, 3)
        Me.dgHydroHours.Name = "dgHydroHours"
        Me.dgHydroHours.Size = New System.Drawing.Size(809, 418)
        Me.dgHydroHours.TabIndex = 4
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.dgVariations)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(815, 424)
        '
        'dgVariations
        '
        Me.dgVariations.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgVariations.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgVariations.DisplayLayout.MaxColScrollRegions = 1
        Me.dgVariations.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgVariations.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.dgVariations.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        Me.dgVariations.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.BasedOnDataType
        Me.dgVariations.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Me.dgVariations.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgVariations.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgVariations.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.VisibleIndex
        Me.dgVariations.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgVariations.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgVariations.Location = New System.Drawing.Point(3, 3)
        Me.dgVariations.Name = "dgVariations"
        Me.dgVariations.Size = New System.Drawing.Size(809, 418)
        Me.dgVariations.TabIndex = 4
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.dgVariationMaterials)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(815, 424)
        '
        'dgVariationMaterials
        '
        Me.dgVariationMaterials.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgVariationMaterials.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgVariationMaterials.DisplayLayout.MaxColScrollRegions = 1
        Me.dgVariationMaterials.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgVariationMaterials.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.dgVariationMaterials.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.dgVariationMaterials.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.BasedOnDataType
        Me.dgVariationMaterials.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Me.dgVariationMaterials.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgVariationMaterials.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgVariationMaterials.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.VisibleIndex
        Me.dgVariationMaterials.DisplayLayout.Override.SummaryDisplayArea = CType((Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows), Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Me.dgVariationMaterials.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgVariationMaterials.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgVariationMaterials.Location = New System.Drawing.Point(3, 3)
        Me.dgVariationMaterials.Name = "dgVariationMaterials"
        Me.dgVariationMaterials.Size = New System.Drawing.Size(809, 418)
        Me.dgVariationMaterials.TabIndex = 4
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.dgClientSupply)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(815, 424)
        '
        'dgClientSupply
        '
        Me.dgClientSupply.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgClientSupply.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgClientSupply.DisplayLayout.MaxColScrollRegions = 1
        Me.dgClientSupply.DisplayLayout.MaxRowScrollRegions = 1
        Me.dgClientSupply.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.dgClientSupply.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.dgClientSupply.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        Me.dgClientSupply.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgClientSupply.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgClientSupply.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.VisibleIndex
        Me.dgClientSupply.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
        Me.dgClientSupply.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgClientSupply.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgClientSupply.Location = New System.Drawing.Point(3, 3)
        Me.dgClientSupply.Name = "dgClientSupply"
        Me.dgClientSupply.Size = New System.Drawing.Size(809, 418)
        Me.dgClientSupply.TabIndex = 2
        '
        'cmbCompany
        '
        Me.cmbCompany.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbCompany.DisplayLayout.Appearance = Appearance4
        Me.cmbCompany.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbCompany.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance5.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbCompany.DisplayLayout.GroupByBox.Appearance = Appearance5
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbCompany.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance6
        Me.cmbCompany.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance7.BackColor2 = System.Drawing.SystemColors.Control
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbCompany.DisplayLayout.GroupByBox.PromptAppearance = Appearance7
        Me.cmbCompany.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbCompany.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbCompany.DisplayLayout.Override.ActiveCellAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.SystemColors.Highlight
        Appearance9.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbCompany.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.cmbCompany.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbCompany.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Me.cmbCompany.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbCompany.DisplayLayout.Override.CellAppearance = Appearance11
        Me.cmbCompany.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbCompany.DisplayLayout.Override.CellPadding = 0
        Appearance12.BackColor = System.Drawing.SystemColors.Control
        Appearance12.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbCompany.DisplayLayout.Override.GroupByRowAppearance = Appearance12
        Appearance13.TextHAlignAsString = "Left"
        Me.cmbCompany.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.cmbCompany.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbCompany.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.cmbCompany.DisplayLayout.Override.RowAppearance = Appearance14
        Me.cmbCompany.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbCompany.DisplayLayout.Override.TemplateAddRowAppearance = Appearance15
        Me.cmbCompany.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbCompany.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbCompany.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbCompany.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cmbCompany.Location = New System.Drawing.Point(212, 7)
        Me.cmbCompany.Name = "cmbCompany"
        Me.cmbCompany.Size = New System.Drawing.Size(100, 22)
        Me.cmbCompany.TabIndex = 5
        Me.cmbCompany.Text = "Company"
        Me.cmbCompany.Visible = False
        '
        'cmbEmployees
        '
        Me.cmbEmployees.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbEmployees.DisplayLayout.Appearance = Appearance16
        Me.cmbEmployees.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbEmployees.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance17.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance17.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbEmployees.DisplayLayout.GroupByBox.Appearance = Appearance17
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbEmployees.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance18
        Me.cmbEmployees.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance19.BackColor2 = System.Drawing.SystemColors.Control
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance19.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbEmployees.DisplayLayout.GroupByBox.PromptAppearance = Appearance19
        Me.cmbEmployees.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbEmployees.DisplayLayout.MaxRowScrollRegions = 1
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbEmployees.DisplayLayout.Override.ActiveCellAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.Highlight
        Appearance21.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbEmployees.DisplayLayout.Override.ActiveRowAppearance = Appearance21
        Me.cmbEmployees.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbEmployees.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Me.cmbEmployees.DisplayLayout.Override.CardAreaAppearance = Appearance22
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Appearance23.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbEmployees.DisplayLayout.Override.CellAppearance = Appearance23
        Me.cmbEmployees.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbEmployees.DisplayLayout.Override.CellPadding = 0
        Appearance24.BackColor = System.Drawing.SystemColors.Control
        Appearance24.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance24.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbEmployees.DisplayLayout.Override.GroupByRowAppearance = Appearance24
        Appearance25.TextHAlignAsString = "Left"
        Me.cmbEmployees.DisplayLayout.Override.HeaderAppearance = Appearance25
        Me.cmbEmployees.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbEmployees.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.cmbEmployees.DisplayLayout.Override.RowAppearance = Appearance26
        Me.cmbEmployees.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbEmployees.DisplayLayout.Override.TemplateAddRowAppearance = Appearance27
        Me.cmbEmployees.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbEmployees.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbEmployees.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbEmployees.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cmbEmployees.Location = New System.Drawing.Point(106, 7)
        Me.cmbEmployees.Name = "cmbEmployees"
        Me.cmbEmployees.Size = New System.Drawing.Size(100, 22)
        Me.cmbEmployees.TabIndex = 5
        Me.cmbEmployees.Text = "Employee"
        Me.cmbEmployees.Visible = False
        '
        'btnLast
        '
        Me.btnLast.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnLast.AutoSize = True
        Me.btnLast.Location = New System.Drawing.Point(784, 8)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(27, 24)
        Me.btnLast.TabIndex = 11
        Me.btnLast.Text = ">>"
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnNext.AutoSize = True
        Me.btnNext.Location = New System.Drawing.Point(757, 8)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(21, 24)
        Me.btnNext.TabIndex = 10
        Me.btnNext.Text = ">"
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnPrevious.AutoSize = True
        Me.btnPrevious.Location = New System.Drawing.Point(667, 8)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(21, 24)
        Me.btnPrevious.TabIndex = 9
        Me.btnPrevious.Text = "<"
        '
        'btnFirstRow
        '
        Me.btnFirstRow.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnFirstRow.AutoSize = True
        Me.btnFirstRow.Location = New System.Drawing.Point(634, 8)
        Me.btnFirstRow.Name = "btnFirstRow"
        Me.btnFirstRow.Size = New System.Drawing.Size(27, 24)
        Me.btnFirstRow.TabIndex = 8
        Me.btnFirstRow.Text = "<<"
        '
        'lblJobNumber
        '
        Me.lblJobNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJobNumber.Location = New System.Drawing.Point(23, 28)
        Me.lblJobNumber.Name = "lblJobNumber"
        Me.lblJobNumber.Size = New System.Drawing.Size(240, 61)
        Me.lblJobNumber.TabIndex = 3
        Me.lblJobNumber.Text = "Job Number :"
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.tbTabControls)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraExplorerBar2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1000, 600)
        Me.SplitContainer1.SplitterDistance = 829
        Me.SplitContainer1.TabIndex = 2
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.Controls.Add(Me.cmbParts)
        Me.UltraGroupBox2.Controls.Add(Me.cmbChargeType)
        Me.UltraGroupBox2.Controls.Add(Me.cmbCompany)
        Me.UltraGroupBox2.Controls.Add(Me.cmbEmployees)
        Me.UltraGroupBox2.Controls.Add(Me.btnNewVariation)
        Me.UltraGroupBox2.Controls.Add(Me.txtRowIndex)
        Me.UltraGroupBox2.Controls.Add(Me.btnLast)
        Me.UltraGroupBox2.Controls.Add(Me.btnNext)
        Me.UltraGroupBox2.Controls.Add(Me.btnPrevious)
        Me.UltraGroupBox2.Controls.Add(Me.btnFirstRow)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(10, 557)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(807, 38)
        Me.UltraGroupBox2.TabIndex = 12
        '
        'cmbChargeType
        '
        Me.cmbChargeType.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbChargeType.DisplayLayout.Appearance = Appearance28
        Me.cmbChargeType.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbChargeType.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance29.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbChargeType.DisplayLayout.GroupByBox.Appearance = Appearance29
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbChargeType.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance30
        Me.cmbChargeType.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance31.BackColor2 = System.Drawing.SystemColors.Control
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbChargeType.DisplayLayout.GroupByBox.PromptAppearance = Appearance31
        Me.cmbChargeType.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbChargeType.DisplayLayout.MaxRowScrollRegions = 1
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbChargeType.DisplayLayout.Override.ActiveCellAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.SystemColors.Highlight
        Appearance33.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbChargeType.DisplayLayout.Override.ActiveRowAppearance = Appearance33
        Me.cmbChargeType.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbChargeType.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Me.cmbChargeType.DisplayLayout.Override.CardAreaAppearance = Appearance34
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Appearance35.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbChargeType.DisplayLayout.Override.CellAppearance = Appearance35
        Me.cmbChargeType.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbChargeType.DisplayLayout.Override.CellPadding = 0
        Appearance36.BackColor = System.Drawing.SystemColors.Control
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbChargeType.DisplayLayout.Override.GroupByRowAppearance = Appearance36
        Appearance37.TextHAlignAsString = "Left"
        Me.cmbChargeType.DisplayLayout.Override.HeaderAppearance = Appearance37
        Me.cmbChargeType.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbChargeType.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Me.cmbChargeType.DisplayLayout.Override.RowAppearance = Appearance38
        Me.cmbChargeType.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbChargeType.DisplayLayout.Override.TemplateAddRowAppearance = Appearance39
        Me.cmbChargeType.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbChargeType.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbChargeType.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbChargeType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cmbChargeType.Location = New System.Drawing.Point(318, 7)
        Me.cmbChargeType.Name = "cmbChargeType"
        Me.cmbChargeType.Size = New System.Drawing.Size(100, 22)
        Me.cmbChargeType.TabIndex = 15
        Me.cmbChargeType.Text = "Type"
        Me.cmbChargeType.Visible = False
        '
        'btnNewVariation
        '
        Me.btnNewVariation.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnNewVariation.AutoSize = True
        Me.btnNewVariation.Location = New System.Drawing.Point(-5, 8)
        Me.btnNewVariation.Name = "btnNewVariation"
        Me.btnNewVariation.Size = New System.Drawing.Size(85, 24)
        Me.btnNewVariation.TabIndex = 14
        Me.btnNewVariation.Text = "New Variation"
        Me.btnNewVariation.Visible = False
        '
        'txtRowIndex
        '
        Me.txtRowIndex.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtRowIndex.Location = New System.Drawing.Point(694, 11)
        Me.txtRowIndex.Name = "txtRowIndex"
        Me.txtRowIndex.Size = New System.Drawing.Size(57, 21)
        Me.txtRowIndex.TabIndex = 13
        '
        'tbTabControls
        '
        Me.tbTabControls.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbTabControls.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbTabControls.Controls.Add(Me.UltraTabPageControl1)
        Me.tbTabControls.Controls.Add(Me.UltraTabPageControl2)
        Me.tbTabControls.Controls.Add(Me.UltraTabPageControl3)
        Me.tbTabControls.Controls.Add(Me.UltraTabPageControl4)
        Me.tbTabControls.Controls.Add(Me.UltraTabPageControl5)
        Me.tbTabControls.Controls.Add(Me.UltraTabPageControl6)
        Me.tbTabControls.Controls.Add(Me.UltraTabPageControl7)
        Me.tbTabControls.Controls.Add(Me.UltraTabPageControl8)
        Me.tbTabControls.Controls.Add(Me.UltraTabPageControl9)
        Me.tbTabControls.Location = New System.Drawing.Point(3, 101)
        Me.tbTabControls.Name = "tbTabControls"
        Me.tbTabControls.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbTabControls.Size = New System.Drawing.Size(819, 450)
        Me.tbTabControls.TabIndex = 9
        UltraTab1.Key = "Work Hours Summary"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Work Hours Summary"
        UltraTab2.Key = "Hydro Summary"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = "Hydro Summary"
        UltraTab3.Key = "Variation Summary"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "Variation Summary"
        UltraTab4.Key = "Materials"
        UltraTab4.TabPage = Me.UltraTabPageControl9
        UltraTab4.Text = "Materials"
        UltraTab5.Key = "Work Hours"
        UltraTab5.TabPage = Me.UltraTabPageControl4
        UltraTab5.Text = "Work Hours"
        UltraTab6.Key = "Hydro Hours"
        UltraTab6.TabPage = Me.UltraTabPageControl7
        UltraTab6.Text = "Hydro Hours"
        UltraTab7.Key = "Variations"
        UltraTab7.TabPage = Me.UltraTabPageControl5
        UltraTab7.Text = "Variations"
        UltraTab8.Key = "Variation Materials"
        UltraTab8.TabPage = Me.UltraTabPageControl6
        UltraTab8.Text = "Variation Materials"
        UltraTab9.Key = "Client Supply"
        UltraTab9.TabPage = Me.UltraTabPageControl8
        UltraTab9.Text = "Client Supply"
        Me.tbTabControls.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8, UltraTab9})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(815, 424)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.lblMsg)
        Me.UltraGroupBox1.Controls.Add(Me.lblSupervisor)
        Me.UltraGroupBox1.Controls.Add(Me.lblJobNumber)
        Me.UltraGroupBox1.Controls.Add(Me.lblCustomer)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(825, 95)
        Me.UltraGroupBox1.TabIndex = 8
        Me.UltraGroupBox1.Text = "Job Details"
        '
        'lblMsg
        '
        Me.lblMsg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.Location = New System.Drawing.Point(3, 69)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(819, 23)
        Me.lblMsg.TabIndex = 8
        Me.lblMsg.Text = "lblMsg"
        '
        'lblSupervisor
        '
        Me.lblSupervisor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSupervisor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupervisor.Location = New System.Drawing.Point(637, 28)
        Me.lblSupervisor.Name = "lblSupervisor"
        Me.lblSupervisor.Size = New System.Drawing.Size(182, 61)
        Me.lblSupervisor.TabIndex = 7
        Me.lblSupervisor.Text = "Supervisor"
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(269, 28)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(362, 61)
        Me.lblCustomer.TabIndex = 6
        Me.lblCustomer.Text = "Customer"
        '
        'UltraExplorerBar2
        '
        Appearance40.BackColor = System.Drawing.SystemColors.ButtonFace
        Appearance40.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance40.ForeColor = System.Drawing.Color.Black
        Me.UltraExplorerBar2.Appearance = Appearance40
        Me.UltraExplorerBar2.ColumnSpacing = 0
        Me.UltraExplorerBar2.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarItem1.Key = "Exit"
        Appearance41.Image = Global.My.Resources.Resources.SelectLogout
        UltraExplorerBarItem1.Settings.AppearancesLarge.Appearance = Appearance41
        UltraExplorerBarItem1.Text = "Exit"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1})
        UltraExplorerBarGroup1.Key = "Administration"
        UltraExplorerBarGroup1.Text = "Administration"
        UltraExplorerBarItem2.Key = "Export Excel"
        Appearance42.Image = Global.My.Resources.Resources.OfficeExcel
        UltraExplorerBarItem2.Settings.AppearancesLarge.Appearance = Appearance42
        UltraExplorerBarItem2.Text = "Export Excel"
        UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem2})
        UltraExplorerBarGroup2.Key = "Report"
        UltraExplorerBarGroup2.Text = "Report"
        Me.UltraExplorerBar2.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2})
        Me.UltraExplorerBar2.GroupSettings.ItemAreaInnerMargins.Right = 0
        Me.UltraExplorerBar2.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.LargeImagesWithText
        Me.UltraExplorerBar2.GroupSpacing = 0
        Me.UltraExplorerBar2.ImageSizeLarge = New System.Drawing.Size(50, 50)
        Me.UltraExplorerBar2.Location = New System.Drawing.Point(0, 0)
        Me.UltraExplorerBar2.Name = "UltraExplorerBar2"
        Me.UltraExplorerBar2.Size = New System.Drawing.Size(163, 596)
        Me.UltraExplorerBar2.TabIndex = 4
        '
        'cmbParts
        '
        Me.cmbParts.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbParts.DisplayLayout.Appearance = Appearance43
        Me.cmbParts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbParts.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance44.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance44.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbParts.DisplayLayout.GroupByBox.Appearance = Appearance44
        Appearance45.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbParts.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance45
        Me.cmbParts.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance46.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance46.BackColor2 = System.Drawing.SystemColors.Control
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance46.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbParts.DisplayLayout.GroupByBox.PromptAppearance = Appearance46
        Me.cmbParts.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbParts.DisplayLayout.MaxRowScrollRegions = 1
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbParts.DisplayLayout.Override.ActiveCellAppearance = Appearance47
        Appearance48.BackColor = System.Drawing.SystemColors.Highlight
        Appearance48.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbParts.DisplayLayout.Override.ActiveRowAppearance = Appearance48
        Me.cmbParts.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbParts.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Me.cmbParts.DisplayLayout.Override.CardAreaAppearance = Appearance49
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Appearance50.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbParts.DisplayLayout.Override.CellAppearance = Appearance50
        Me.cmbParts.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbParts.DisplayLayout.Override.CellPadding = 0
        Appearance51.BackColor = System.Drawing.SystemColors.Control
        Appearance51.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance51.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance51.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbParts.DisplayLayout.Override.GroupByRowAppearance = Appearance51
        Appearance52.TextHAlignAsString = "Left"
        Me.cmbParts.DisplayLayout.Override.HeaderAppearance = Appearance52
        Me.cmbParts.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbParts.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Appearance53.BorderColor = System.Drawing.Color.Silver
        Me.cmbParts.DisplayLayout.Override.RowAppearance = Appearance53
        Me.cmbParts.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance54.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbParts.DisplayLayout.Override.TemplateAddRowAppearance = Appearance54
        Me.cmbParts.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbParts.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbParts.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbParts.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cmbParts.Location = New System.Drawing.Point(424, 7)
        Me.cmbParts.Name = "cmbParts"
        Me.cmbParts.Size = New System.Drawing.Size(100, 22)
        Me.cmbParts.TabIndex = 16
        Me.cmbParts.Text = "Parts"
        Me.cmbParts.Visible = False
        '
        'frmAdministration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAdministration"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Administration"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.dgWorkHoursSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.dgHydroSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.dgVariationSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        CType(Me.dgAdminParts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.dgWorkHours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.dgHydroHours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.dgVariations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.dgVariationMaterials, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.dgClientSupply, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCompany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEmployees, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.cmbChargeType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRowIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbTabControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbTabControls.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraExplorerBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbParts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
