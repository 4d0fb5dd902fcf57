<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNDTRequestView
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GroupByBoxAppearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GroupByRowAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim HeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TemplateAddRowAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.dg = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblMsg = New Infragistics.Win.Misc.UltraLabel
        Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtType = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtProductionTest = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtVisual = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblDP = New Infragistics.Win.Misc.UltraLabel
        Me.lblMP = New Infragistics.Win.Misc.UltraLabel
        Me.lblRT = New Infragistics.Win.Misc.UltraLabel
        Me.lblUT = New Infragistics.Win.Misc.UltraLabel
        Me.txtLocation = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.lblJobDescription = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.lblJobNumber = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.lblCustomer = New Infragistics.Win.Misc.UltraLabel
        Me.ExcelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProductionTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVisual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dg
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dg.DisplayLayout.Appearance = Appearance1
        Me.dg.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dg.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        GroupByBoxAppearance8.BackColor = System.Drawing.SystemColors.ActiveBorder
        GroupByBoxAppearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        GroupByBoxAppearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        GroupByBoxAppearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.dg.DisplayLayout.GroupByBox.Appearance = GroupByBoxAppearance8
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dg.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance10
        Me.dg.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dg.DisplayLayout.GroupByBox.PromptAppearance = Appearance3
        Me.dg.DisplayLayout.MaxColScrollRegions = 1
        Me.dg.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dg.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance2.BackColor = System.Drawing.SystemColors.Highlight
        Appearance2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dg.DisplayLayout.Override.ActiveRowAppearance = Appearance2
        Me.dg.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.dg.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dg.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.dg.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dg.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Me.dg.DisplayLayout.Override.CardAreaAppearance = Appearance55
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.Word
        Me.dg.DisplayLayout.Override.CellAppearance = Appearance14
        Me.dg.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dg.DisplayLayout.Override.CellPadding = 0
        GroupByRowAppearance.BackColor = System.Drawing.SystemColors.Control
        GroupByRowAppearance.BackColor2 = System.Drawing.SystemColors.ControlDark
        GroupByRowAppearance.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        GroupByRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        GroupByRowAppearance.BorderColor = System.Drawing.SystemColors.Window
        Me.dg.DisplayLayout.Override.GroupByRowAppearance = GroupByRowAppearance
        HeaderAppearance.ForeColor = System.Drawing.Color.Red
        HeaderAppearance.TextHAlignAsString = "Center"
        HeaderAppearance.TextTrimming = CType(12, Infragistics.Win.TextTrimming)
        Me.dg.DisplayLayout.Override.HeaderAppearance = HeaderAppearance
        Me.dg.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dg.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.dg.DisplayLayout.Override.RowAppearance = Appearance6
        Me.dg.DisplayLayout.Override.RowSelectorHeaderStyle = CType(3, Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle)
        Me.dg.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        TemplateAddRowAppearance.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dg.DisplayLayout.Override.TemplateAddRowAppearance = TemplateAddRowAppearance
        Me.dg.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dg.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg.Location = New System.Drawing.Point(3, 16)
        Me.dg.Name = "dg"
        Me.dg.Size = New System.Drawing.Size(908, 390)
        Me.dg.TabIndex = 1
        Me.dg.Text = "UltraGrid1"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.dg)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 158)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(914, 409)
        Me.UltraGroupBox1.TabIndex = 1
        Me.UltraGroupBox1.Text = "NDT Request"
        '
        'lblMsg
        '
        Me.lblMsg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.Location = New System.Drawing.Point(0, 573)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(914, 23)
        Me.lblMsg.TabIndex = 8
        Me.lblMsg.Text = "lblMsg"
        '
        'UltraExplorerBar1
        '
        Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarItem1.Key = "Email"
        Appearance7.Image = Global.My.Resources.Resources.Email
        UltraExplorerBarItem1.Settings.AppearancesLarge.Appearance = Appearance7
        UltraExplorerBarItem1.Text = "Email"
        UltraExplorerBarItem2.Key = "Excel"
        Appearance8.Image = Global.My.Resources.Resources.OfficeExcel
        UltraExplorerBarItem2.Settings.AppearancesLarge.Appearance = Appearance8
        UltraExplorerBarItem2.Text = "Excel"
        UltraExplorerBarItem3.Key = "PDF"
        Appearance9.Image = Global.My.Resources.Resources.OfficePDF
        UltraExplorerBarItem3.Settings.AppearancesLarge.Appearance = Appearance9
        UltraExplorerBarItem3.Text = "PDF"
        UltraExplorerBarItem4.Key = "Exit"
        Appearance11.Image = Global.My.Resources.Resources.SelectLogout
        UltraExplorerBarItem4.Settings.AppearancesLarge.Appearance = Appearance11
        UltraExplorerBarItem4.Text = "Exit"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3, UltraExplorerBarItem4})
        UltraExplorerBarGroup1.Key = "Traceability Export"
        UltraExplorerBarGroup1.Text = "Traceability Export"
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1})
        Me.UltraExplorerBar1.GroupSettings.Style = CType(4, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
        Me.UltraExplorerBar1.ImageSizeLarge = New System.Drawing.Size(50, 50)
        Me.UltraExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Me.UltraExplorerBar1.Size = New System.Drawing.Size(94, 596)
        Me.UltraExplorerBar1.Style = CType(1, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle)
        Me.UltraExplorerBar1.TabIndex = 1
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblMsg)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraExplorerBar1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1020, 600)
        Me.SplitContainer1.SplitterDistance = 918
        Me.SplitContainer1.TabIndex = 0
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.Controls.Add(Me.txtType)
        Me.UltraGroupBox2.Controls.Add(Me.txtProductionTest)
        Me.UltraGroupBox2.Controls.Add(Me.txtCode)
        Me.UltraGroupBox2.Controls.Add(Me.txtVisual)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox2.Controls.Add(Me.lblDP)
        Me.UltraGroupBox2.Controls.Add(Me.lblMP)
        Me.UltraGroupBox2.Controls.Add(Me.lblRT)
        Me.UltraGroupBox2.Controls.Add(Me.lblUT)
        Me.UltraGroupBox2.Controls.Add(Me.txtLocation)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox2.Controls.Add(Me.lblJobDescription)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox2.Controls.Add(Me.lblJobNumber)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox2.Controls.Add(Me.lblCustomer)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 10)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(914, 142)
        Me.UltraGroupBox2.TabIndex = 0
        Me.UltraGroupBox2.Text = "Job Details"
        '
        'txtType
        '
        Me.txtType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtType.Location = New System.Drawing.Point(764, 106)
        Me.txtType.Name = "txtType"
        Me.txtType.Size = New System.Drawing.Size(144, 21)
        Me.txtType.TabIndex = 4
        '
        'txtProductionTest
        '
        Me.txtProductionTest.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProductionTest.Location = New System.Drawing.Point(764, 48)
        Me.txtProductionTest.Name = "txtProductionTest"
        Me.txtProductionTest.Size = New System.Drawing.Size(144, 21)
        Me.txtProductionTest.TabIndex = 2
        '
        'txtCode
        '
        Me.txtCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCode.Location = New System.Drawing.Point(764, 77)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(144, 21)
        Me.txtCode.TabIndex = 3
        '
        'txtVisual
        '
        Me.txtVisual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVisual.Location = New System.Drawing.Point(764, 19)
        Me.txtVisual.Name = "txtVisual"
        Me.txtVisual.Size = New System.Drawing.Size(144, 21)
        Me.txtVisual.TabIndex = 1
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Location = New System.Drawing.Point(669, 106)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(89, 23)
        Me.UltraLabel5.TabIndex = 25
        Me.UltraLabel5.Text = "Type :"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(669, 77)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(89, 23)
        Me.UltraLabel4.TabIndex = 24
        Me.UltraLabel4.Text = "Code :"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Location = New System.Drawing.Point(669, 48)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(96, 23)
        Me.UltraLabel3.TabIndex = 23
        Me.UltraLabel3.Text = "Production Test :"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(669, 19)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(89, 23)
        Me.UltraLabel2.TabIndex = 22
        Me.UltraLabel2.Text = "Visual (%):"
        '
        'lblDP
        '
        Me.lblDP.Location = New System.Drawing.Point(574, 106)
        Me.lblDP.Name = "lblDP"
        Me.lblDP.Size = New System.Drawing.Size(89, 23)
        Me.lblDP.TabIndex = 21
        Me.lblDP.Text = "DP :"
        '
        'lblMP
        '
        Me.lblMP.Location = New System.Drawing.Point(574, 77)
        Me.lblMP.Name = "lblMP"
        Me.lblMP.Size = New System.Drawing.Size(89, 23)
        Me.lblMP.TabIndex = 20
        Me.lblMP.Text = "MP :"
        '
        'lblRT
        '
        Me.lblRT.Location = New System.Drawing.Point(574, 48)
        Me.lblRT.Name = "lblRT"
        Me.lblRT.Size = New System.Drawing.Size(89, 23)
        Me.lblRT.TabIndex = 19
        Me.lblRT.Text = "RT :"
        '
        'lblUT
        '
        Me.lblUT.Location = New System.Drawing.Point(574, 19)
        Me.lblUT.Name = "lblUT"
        Me.lblUT.Size = New System.Drawing.Size(89, 23)
        Me.lblUT.TabIndex = 18
        Me.lblUT.Text = "UT :"
        '
        'txtLocation
        '
        Me.txtLocation.Location = New System.Drawing.Point(93, 48)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(337, 21)
        Me.txtLocation.TabIndex = 0
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(436, 105)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(132, 23)
        Me.UltraLabel6.TabIndex = 17
        Me.UltraLabel6.Text = "CAP : = C"
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Location = New System.Drawing.Point(436, 62)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(132, 23)
        Me.UltraLabel7.TabIndex = 16
        Me.UltraLabel7.Text = "FILL : = F1, F2 & F3 etc..."
        '
        'lblJobDescription
        '
        Me.lblJobDescription.Location = New System.Drawing.Point(10, 106)
        Me.lblJobDescription.Name = "lblJobDescription"
        Me.lblJobDescription.Size = New System.Drawing.Size(420, 23)
        Me.lblJobDescription.TabIndex = 10
        Me.lblJobDescription.Text = "Contract Name :"
        '
        'UltraLabel8
        '
        Me.UltraLabel8.Location = New System.Drawing.Point(436, 19)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(132, 23)
        Me.UltraLabel8.TabIndex = 14
        Me.UltraLabel8.Text = "ROOT : = R"
        '
        'lblJobNumber
        '
        Me.lblJobNumber.Location = New System.Drawing.Point(10, 77)
        Me.lblJobNumber.Name = "lblJobNumber"
        Me.lblJobNumber.Size = New System.Drawing.Size(420, 23)
        Me.lblJobNumber.TabIndex = 9
        Me.lblJobNumber.Text = "Contract No. :"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(10, 48)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(77, 23)
        Me.UltraLabel1.TabIndex = 8
        Me.UltraLabel1.Text = "Location :"
        '
        'lblCustomer
        '
        Me.lblCustomer.Location = New System.Drawing.Point(10, 19)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(420, 23)
        Me.lblCustomer.TabIndex = 6
        Me.lblCustomer.Text = "Customer :"
        '
        'ExcelExporter
        '
        '
        'frmNDTRequestView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 600)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmNDTRequestView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "NDT Request"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProductionTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVisual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dg As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblMsg As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExcelExporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblJobDescription As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblJobNumber As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblCustomer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtLocation As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblDP As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMP As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblRT As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblUT As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtType As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtProductionTest As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtVisual As Infragistics.Win.UltraWinEditors.UltraTextEditor

End Class
