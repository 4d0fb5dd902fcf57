<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddressEdit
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
		Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
		Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
		Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
		Me.txtLine1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
		Me.txtLine2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
		Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
		Me.cmbSuburbs = New Infragistics.Win.UltraWinGrid.UltraCombo
		Me.btnExit = New Infragistics.Win.Misc.UltraButton
		Me.btnSaveExit = New Infragistics.Win.Misc.UltraButton
		Me.btnSuburbs = New Infragistics.Win.Misc.UltraButton
		Me.btnPostcodes = New Infragistics.Win.Misc.UltraButton
		Me.cmbPostcode = New Infragistics.Win.UltraWinGrid.UltraCombo
		Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
		Me.cmbStates = New Infragistics.Win.UltraWinGrid.UltraCombo
		Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
		Me.btnCountries = New Infragistics.Win.Misc.UltraButton
		Me.cmbCountries = New Infragistics.Win.UltraWinGrid.UltraCombo
		Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
		Me.cmbAddressTypes = New Infragistics.Win.UltraWinGrid.UltraCombo
		Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
		Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
		Me.btnState = New Infragistics.Win.Misc.UltraButton
		CType(Me.txtLine1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtLine2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbSuburbs, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbPostcode, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbStates, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbCountries, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbAddressTypes, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraGroupBox1.SuspendLayout()
		Me.SuspendLayout()
		'
		'UltraLabel1
		'
		Me.UltraLabel1.Location = New System.Drawing.Point(6, 55)
		Me.UltraLabel1.Name = "UltraLabel1"
		Me.UltraLabel1.Size = New System.Drawing.Size(61, 23)
		Me.UltraLabel1.TabIndex = 0
		Me.UltraLabel1.Text = "Line 1 :"
		'
		'UltraLabel2
		'
		Me.UltraLabel2.Location = New System.Drawing.Point(6, 84)
		Me.UltraLabel2.Name = "UltraLabel2"
		Me.UltraLabel2.Size = New System.Drawing.Size(61, 23)
		Me.UltraLabel2.TabIndex = 1
		Me.UltraLabel2.Text = "Line 2 :"
		'
		'txtLine1
		'
		Me.txtLine1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtLine1.Location = New System.Drawing.Point(73, 54)
		Me.txtLine1.Name = "txtLine1"
		Me.txtLine1.Size = New System.Drawing.Size(449, 21)
		Me.txtLine1.TabIndex = 1
		'
		'txtLine2
		'
		Me.txtLine2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtLine2.Location = New System.Drawing.Point(73, 81)
		Me.txtLine2.Name = "txtLine2"
		Me.txtLine2.Size = New System.Drawing.Size(449, 21)
		Me.txtLine2.TabIndex = 2
		'
		'UltraLabel3
		'
		Me.UltraLabel3.Location = New System.Drawing.Point(6, 113)
		Me.UltraLabel3.Name = "UltraLabel3"
		Me.UltraLabel3.Size = New System.Drawing.Size(61, 23)
		Me.UltraLabel3.TabIndex = 4
		Me.UltraLabel3.Text = "Suburb :"
		'
		'cmbSuburbs
		'
		Me.cmbSuburbs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmbSuburbs.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
		Appearance7.BackColor = System.Drawing.SystemColors.Window
		Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.cmbSuburbs.DisplayLayout.Appearance = Appearance7
		Me.cmbSuburbs.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.cmbSuburbs.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance21.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance21.BorderColor = System.Drawing.SystemColors.Window
		Me.cmbSuburbs.DisplayLayout.GroupByBox.Appearance = Appearance21
		Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cmbSuburbs.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance28
		Me.cmbSuburbs.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance22.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance22.BackColor2 = System.Drawing.SystemColors.Control
		Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance22.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cmbSuburbs.DisplayLayout.GroupByBox.PromptAppearance = Appearance22
		Me.cmbSuburbs.DisplayLayout.MaxColScrollRegions = 1
		Me.cmbSuburbs.DisplayLayout.MaxRowScrollRegions = 1
		Appearance5.BackColor = System.Drawing.SystemColors.Window
		Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmbSuburbs.DisplayLayout.Override.ActiveCellAppearance = Appearance5
		Appearance29.BackColor = System.Drawing.SystemColors.Highlight
		Appearance29.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.cmbSuburbs.DisplayLayout.Override.ActiveRowAppearance = Appearance29
		Me.cmbSuburbs.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.cmbSuburbs.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance23.BackColor = System.Drawing.SystemColors.Window
		Me.cmbSuburbs.DisplayLayout.Override.CardAreaAppearance = Appearance23
		Appearance39.BorderColor = System.Drawing.Color.Silver
		Appearance39.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.cmbSuburbs.DisplayLayout.Override.CellAppearance = Appearance39
		Me.cmbSuburbs.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.cmbSuburbs.DisplayLayout.Override.CellPadding = 0
		Appearance9.BackColor = System.Drawing.SystemColors.Control
		Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance9.BorderColor = System.Drawing.SystemColors.Window
		Me.cmbSuburbs.DisplayLayout.Override.GroupByRowAppearance = Appearance9
		Appearance37.TextHAlignAsString = "Left"
		Me.cmbSuburbs.DisplayLayout.Override.HeaderAppearance = Appearance37
		Me.cmbSuburbs.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.cmbSuburbs.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance36.BackColor = System.Drawing.SystemColors.Window
		Appearance36.BorderColor = System.Drawing.Color.Silver
		Me.cmbSuburbs.DisplayLayout.Override.RowAppearance = Appearance36
		Me.cmbSuburbs.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Appearance8.BackColor = System.Drawing.SystemColors.ControlLight
		Me.cmbSuburbs.DisplayLayout.Override.TemplateAddRowAppearance = Appearance8
		Me.cmbSuburbs.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.cmbSuburbs.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.cmbSuburbs.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.cmbSuburbs.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
		Me.cmbSuburbs.Location = New System.Drawing.Point(73, 108)
		Me.cmbSuburbs.Name = "cmbSuburbs"
		Me.cmbSuburbs.Size = New System.Drawing.Size(399, 22)
		Me.cmbSuburbs.TabIndex = 3
		'
		'btnExit
		'
		Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnExit.Location = New System.Drawing.Point(451, 233)
		Me.btnExit.Name = "btnExit"
		Me.btnExit.Size = New System.Drawing.Size(75, 40)
		Me.btnExit.TabIndex = 12
		Me.btnExit.Text = "Exit"
		'
		'btnSaveExit
		'
		Me.btnSaveExit.Location = New System.Drawing.Point(370, 233)
		Me.btnSaveExit.Name = "btnSaveExit"
		Me.btnSaveExit.Size = New System.Drawing.Size(75, 40)
		Me.btnSaveExit.TabIndex = 11
		Me.btnSaveExit.Text = "Save/Exit"
		'
		'btnSuburbs
		'
		Me.btnSuburbs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnSuburbs.Location = New System.Drawing.Point(478, 108)
		Me.btnSuburbs.Name = "btnSuburbs"
		Me.btnSuburbs.Size = New System.Drawing.Size(44, 23)
		Me.btnSuburbs.TabIndex = 4
		Me.btnSuburbs.Text = "..."
		'
		'btnPostcodes
		'
		Me.btnPostcodes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnPostcodes.Location = New System.Drawing.Point(478, 136)
		Me.btnPostcodes.Name = "btnPostcodes"
		Me.btnPostcodes.Size = New System.Drawing.Size(44, 23)
		Me.btnPostcodes.TabIndex = 6
		Me.btnPostcodes.Text = "..."
		'
		'cmbPostcode
		'
		Me.cmbPostcode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmbPostcode.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
		Appearance27.BackColor = System.Drawing.SystemColors.Window
		Appearance27.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.cmbPostcode.DisplayLayout.Appearance = Appearance27
		Me.cmbPostcode.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.cmbPostcode.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance42.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance42.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance42.BorderColor = System.Drawing.SystemColors.Window
		Me.cmbPostcode.DisplayLayout.GroupByBox.Appearance = Appearance42
		Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cmbPostcode.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
		Me.cmbPostcode.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance26.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance26.BackColor2 = System.Drawing.SystemColors.Control
		Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance26.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cmbPostcode.DisplayLayout.GroupByBox.PromptAppearance = Appearance26
		Me.cmbPostcode.DisplayLayout.MaxColScrollRegions = 1
		Me.cmbPostcode.DisplayLayout.MaxRowScrollRegions = 1
		Appearance38.BackColor = System.Drawing.SystemColors.Window
		Appearance38.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmbPostcode.DisplayLayout.Override.ActiveCellAppearance = Appearance38
		Appearance35.BackColor = System.Drawing.SystemColors.Highlight
		Appearance35.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.cmbPostcode.DisplayLayout.Override.ActiveRowAppearance = Appearance35
		Me.cmbPostcode.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.cmbPostcode.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance30.BackColor = System.Drawing.SystemColors.Window
		Me.cmbPostcode.DisplayLayout.Override.CardAreaAppearance = Appearance30
		Appearance18.BorderColor = System.Drawing.Color.Silver
		Appearance18.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.cmbPostcode.DisplayLayout.Override.CellAppearance = Appearance18
		Me.cmbPostcode.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.cmbPostcode.DisplayLayout.Override.CellPadding = 0
		Appearance4.BackColor = System.Drawing.SystemColors.Control
		Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance4.BorderColor = System.Drawing.SystemColors.Window
		Me.cmbPostcode.DisplayLayout.Override.GroupByRowAppearance = Appearance4
		Appearance15.TextHAlignAsString = "Left"
		Me.cmbPostcode.DisplayLayout.Override.HeaderAppearance = Appearance15
		Me.cmbPostcode.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.cmbPostcode.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance6.BackColor = System.Drawing.SystemColors.Window
		Appearance6.BorderColor = System.Drawing.Color.Silver
		Me.cmbPostcode.DisplayLayout.Override.RowAppearance = Appearance6
		Me.cmbPostcode.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Appearance19.BackColor = System.Drawing.SystemColors.ControlLight
		Me.cmbPostcode.DisplayLayout.Override.TemplateAddRowAppearance = Appearance19
		Me.cmbPostcode.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.cmbPostcode.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.cmbPostcode.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.cmbPostcode.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
		Me.cmbPostcode.Location = New System.Drawing.Point(73, 136)
		Me.cmbPostcode.Name = "cmbPostcode"
		Me.cmbPostcode.Size = New System.Drawing.Size(399, 22)
		Me.cmbPostcode.TabIndex = 5
		'
		'UltraLabel4
		'
		Me.UltraLabel4.Location = New System.Drawing.Point(6, 141)
		Me.UltraLabel4.Name = "UltraLabel4"
		Me.UltraLabel4.Size = New System.Drawing.Size(61, 23)
		Me.UltraLabel4.TabIndex = 8
		Me.UltraLabel4.Text = "Postcode :"
		'
		'cmbStates
		'
		Me.cmbStates.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmbStates.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
		Appearance31.BackColor = System.Drawing.SystemColors.Window
		Appearance31.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.cmbStates.DisplayLayout.Appearance = Appearance31
		Me.cmbStates.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.cmbStates.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance10.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance10.BorderColor = System.Drawing.SystemColors.Window
		Me.cmbStates.DisplayLayout.GroupByBox.Appearance = Appearance10
		Appearance12.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cmbStates.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance12
		Me.cmbStates.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance11.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance11.BackColor2 = System.Drawing.SystemColors.Control
		Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cmbStates.DisplayLayout.GroupByBox.PromptAppearance = Appearance11
		Me.cmbStates.DisplayLayout.MaxColScrollRegions = 1
		Me.cmbStates.DisplayLayout.MaxRowScrollRegions = 1
		Appearance46.BackColor = System.Drawing.SystemColors.Window
		Appearance46.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmbStates.DisplayLayout.Override.ActiveCellAppearance = Appearance46
		Appearance14.BackColor = System.Drawing.SystemColors.Highlight
		Appearance14.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.cmbStates.DisplayLayout.Override.ActiveRowAppearance = Appearance14
		Me.cmbStates.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.cmbStates.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance16.BackColor = System.Drawing.SystemColors.Window
		Me.cmbStates.DisplayLayout.Override.CardAreaAppearance = Appearance16
		Appearance20.BorderColor = System.Drawing.Color.Silver
		Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.cmbStates.DisplayLayout.Override.CellAppearance = Appearance20
		Me.cmbStates.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.cmbStates.DisplayLayout.Override.CellPadding = 0
		Appearance1.BackColor = System.Drawing.SystemColors.Control
		Appearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance1.BorderColor = System.Drawing.SystemColors.Window
		Me.cmbStates.DisplayLayout.Override.GroupByRowAppearance = Appearance1
		Appearance2.TextHAlignAsString = "Left"
		Me.cmbStates.DisplayLayout.Override.HeaderAppearance = Appearance2
		Me.cmbStates.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.cmbStates.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance43.BackColor = System.Drawing.SystemColors.Window
		Appearance43.BorderColor = System.Drawing.Color.Silver
		Me.cmbStates.DisplayLayout.Override.RowAppearance = Appearance43
		Me.cmbStates.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
		Me.cmbStates.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
		Me.cmbStates.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.cmbStates.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.cmbStates.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.cmbStates.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
		Me.cmbStates.Location = New System.Drawing.Point(73, 164)
		Me.cmbStates.Name = "cmbStates"
		Me.cmbStates.Size = New System.Drawing.Size(399, 22)
		Me.cmbStates.TabIndex = 7
		'
		'UltraLabel5
		'
		Me.UltraLabel5.Location = New System.Drawing.Point(6, 169)
		Me.UltraLabel5.Name = "UltraLabel5"
		Me.UltraLabel5.Size = New System.Drawing.Size(61, 23)
		Me.UltraLabel5.TabIndex = 11
		Me.UltraLabel5.Text = "State :"
		'
		'btnCountries
		'
		Me.btnCountries.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnCountries.Location = New System.Drawing.Point(478, 192)
		Me.btnCountries.Name = "btnCountries"
		Me.btnCountries.Size = New System.Drawing.Size(44, 23)
		Me.btnCountries.TabIndex = 10
		Me.btnCountries.Text = "..."
		'
		'cmbCountries
		'
		Me.cmbCountries.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmbCountries.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
		Appearance33.BackColor = System.Drawing.SystemColors.Window
		Appearance33.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.cmbCountries.DisplayLayout.Appearance = Appearance33
		Me.cmbCountries.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.cmbCountries.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance24.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance24.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance24.BorderColor = System.Drawing.SystemColors.Window
		Me.cmbCountries.DisplayLayout.GroupByBox.Appearance = Appearance24
		Appearance45.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cmbCountries.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance45
		Me.cmbCountries.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance40.BackColor2 = System.Drawing.SystemColors.Control
		Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cmbCountries.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
		Me.cmbCountries.DisplayLayout.MaxColScrollRegions = 1
		Me.cmbCountries.DisplayLayout.MaxRowScrollRegions = 1
		Appearance34.BackColor = System.Drawing.SystemColors.Window
		Appearance34.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmbCountries.DisplayLayout.Override.ActiveCellAppearance = Appearance34
		Appearance32.BackColor = System.Drawing.SystemColors.Highlight
		Appearance32.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.cmbCountries.DisplayLayout.Override.ActiveRowAppearance = Appearance32
		Me.cmbCountries.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.cmbCountries.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance44.BackColor = System.Drawing.SystemColors.Window
		Me.cmbCountries.DisplayLayout.Override.CardAreaAppearance = Appearance44
		Appearance17.BorderColor = System.Drawing.Color.Silver
		Appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.cmbCountries.DisplayLayout.Override.CellAppearance = Appearance17
		Me.cmbCountries.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.cmbCountries.DisplayLayout.Override.CellPadding = 0
		Appearance25.BackColor = System.Drawing.SystemColors.Control
		Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance25.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance25.BorderColor = System.Drawing.SystemColors.Window
		Me.cmbCountries.DisplayLayout.Override.GroupByRowAppearance = Appearance25
		Appearance47.TextHAlignAsString = "Left"
		Me.cmbCountries.DisplayLayout.Override.HeaderAppearance = Appearance47
		Me.cmbCountries.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.cmbCountries.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance48.BackColor = System.Drawing.SystemColors.Window
		Appearance48.BorderColor = System.Drawing.Color.Silver
		Me.cmbCountries.DisplayLayout.Override.RowAppearance = Appearance48
		Me.cmbCountries.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Appearance49.BackColor = System.Drawing.SystemColors.ControlLight
		Me.cmbCountries.DisplayLayout.Override.TemplateAddRowAppearance = Appearance49
		Me.cmbCountries.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.cmbCountries.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.cmbCountries.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.cmbCountries.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
		Me.cmbCountries.Location = New System.Drawing.Point(73, 192)
		Me.cmbCountries.Name = "cmbCountries"
		Me.cmbCountries.Size = New System.Drawing.Size(399, 22)
		Me.cmbCountries.TabIndex = 9
		'
		'UltraLabel6
		'
		Me.UltraLabel6.Location = New System.Drawing.Point(6, 197)
		Me.UltraLabel6.Name = "UltraLabel6"
		Me.UltraLabel6.Size = New System.Drawing.Size(61, 23)
		Me.UltraLabel6.TabIndex = 14
		Me.UltraLabel6.Text = "Country :"
		'
		'cmbAddressTypes
		'
		Me.cmbAddressTypes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmbAddressTypes.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
		Appearance41.BackColor = System.Drawing.SystemColors.Window
		Appearance41.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.cmbAddressTypes.DisplayLayout.Appearance = Appearance41
		Me.cmbAddressTypes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.cmbAddressTypes.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance50.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance50.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance50.BorderColor = System.Drawing.SystemColors.Window
		Me.cmbAddressTypes.DisplayLayout.GroupByBox.Appearance = Appearance50
		Appearance51.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cmbAddressTypes.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance51
		Me.cmbAddressTypes.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance52.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance52.BackColor2 = System.Drawing.SystemColors.Control
		Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance52.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cmbAddressTypes.DisplayLayout.GroupByBox.PromptAppearance = Appearance52
		Me.cmbAddressTypes.DisplayLayout.MaxColScrollRegions = 1
		Me.cmbAddressTypes.DisplayLayout.MaxRowScrollRegions = 1
		Appearance53.BackColor = System.Drawing.SystemColors.Window
		Appearance53.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmbAddressTypes.DisplayLayout.Override.ActiveCellAppearance = Appearance53
		Appearance54.BackColor = System.Drawing.SystemColors.Highlight
		Appearance54.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.cmbAddressTypes.DisplayLayout.Override.ActiveRowAppearance = Appearance54
		Me.cmbAddressTypes.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.cmbAddressTypes.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance55.BackColor = System.Drawing.SystemColors.Window
		Me.cmbAddressTypes.DisplayLayout.Override.CardAreaAppearance = Appearance55
		Appearance56.BorderColor = System.Drawing.Color.Silver
		Appearance56.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.cmbAddressTypes.DisplayLayout.Override.CellAppearance = Appearance56
		Me.cmbAddressTypes.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.cmbAddressTypes.DisplayLayout.Override.CellPadding = 0
		Appearance57.BackColor = System.Drawing.SystemColors.Control
		Appearance57.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance57.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance57.BorderColor = System.Drawing.SystemColors.Window
		Me.cmbAddressTypes.DisplayLayout.Override.GroupByRowAppearance = Appearance57
		Appearance58.TextHAlignAsString = "Left"
		Me.cmbAddressTypes.DisplayLayout.Override.HeaderAppearance = Appearance58
		Me.cmbAddressTypes.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.cmbAddressTypes.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance59.BackColor = System.Drawing.SystemColors.Window
		Appearance59.BorderColor = System.Drawing.Color.Silver
		Me.cmbAddressTypes.DisplayLayout.Override.RowAppearance = Appearance59
		Me.cmbAddressTypes.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Appearance60.BackColor = System.Drawing.SystemColors.ControlLight
		Me.cmbAddressTypes.DisplayLayout.Override.TemplateAddRowAppearance = Appearance60
		Me.cmbAddressTypes.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.cmbAddressTypes.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.cmbAddressTypes.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.cmbAddressTypes.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
		Me.cmbAddressTypes.Location = New System.Drawing.Point(73, 26)
		Me.cmbAddressTypes.Name = "cmbAddressTypes"
		Me.cmbAddressTypes.Size = New System.Drawing.Size(449, 22)
		Me.cmbAddressTypes.TabIndex = 0
		'
		'UltraLabel7
		'
		Me.UltraLabel7.Location = New System.Drawing.Point(6, 31)
		Me.UltraLabel7.Name = "UltraLabel7"
		Me.UltraLabel7.Size = New System.Drawing.Size(61, 23)
		Me.UltraLabel7.TabIndex = 17
		Me.UltraLabel7.Text = "Type :"
		'
		'UltraGroupBox1
		'
		Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.UltraGroupBox1.Controls.Add(Me.btnState)
		Me.UltraGroupBox1.Controls.Add(Me.btnExit)
		Me.UltraGroupBox1.Controls.Add(Me.cmbAddressTypes)
		Me.UltraGroupBox1.Controls.Add(Me.btnSaveExit)
		Me.UltraGroupBox1.Controls.Add(Me.UltraLabel7)
		Me.UltraGroupBox1.Controls.Add(Me.btnCountries)
		Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
		Me.UltraGroupBox1.Controls.Add(Me.cmbCountries)
		Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
		Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
		Me.UltraGroupBox1.Controls.Add(Me.txtLine1)
		Me.UltraGroupBox1.Controls.Add(Me.txtLine2)
		Me.UltraGroupBox1.Controls.Add(Me.cmbStates)
		Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
		Me.UltraGroupBox1.Controls.Add(Me.UltraLabel5)
		Me.UltraGroupBox1.Controls.Add(Me.cmbSuburbs)
		Me.UltraGroupBox1.Controls.Add(Me.btnPostcodes)
		Me.UltraGroupBox1.Controls.Add(Me.btnSuburbs)
		Me.UltraGroupBox1.Controls.Add(Me.cmbPostcode)
		Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
		Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 12)
		Me.UltraGroupBox1.Name = "UltraGroupBox1"
		Me.UltraGroupBox1.Size = New System.Drawing.Size(532, 279)
		Me.UltraGroupBox1.TabIndex = 0
		Me.UltraGroupBox1.Text = "Address"
		'
		'btnState
		'
		Me.btnState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnState.Location = New System.Drawing.Point(478, 163)
		Me.btnState.Name = "btnState"
		Me.btnState.Size = New System.Drawing.Size(44, 23)
		Me.btnState.TabIndex = 8
		Me.btnState.Text = "..."
		'
		'frmAddressEdit
		'
		Me.AcceptButton = Me.btnSaveExit
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.btnExit
		Me.ClientSize = New System.Drawing.Size(556, 304)
		Me.ControlBox = False
		Me.Controls.Add(Me.UltraGroupBox1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Name = "frmAddressEdit"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Address"
		CType(Me.txtLine1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtLine2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbSuburbs, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbPostcode, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbStates, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbCountries, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbAddressTypes, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraGroupBox1.ResumeLayout(False)
		Me.UltraGroupBox1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents txtLine1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
	Friend WithEvents txtLine2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
	Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents cmbSuburbs As Infragistics.Win.UltraWinGrid.UltraCombo
	Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
	Friend WithEvents btnSaveExit As Infragistics.Win.Misc.UltraButton
	Friend WithEvents btnSuburbs As Infragistics.Win.Misc.UltraButton
	Friend WithEvents btnPostcodes As Infragistics.Win.Misc.UltraButton
	Friend WithEvents cmbPostcode As Infragistics.Win.UltraWinGrid.UltraCombo
	Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents cmbStates As Infragistics.Win.UltraWinGrid.UltraCombo
	Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents btnCountries As Infragistics.Win.Misc.UltraButton
	Friend WithEvents cmbCountries As Infragistics.Win.UltraWinGrid.UltraCombo
	Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents cmbAddressTypes As Infragistics.Win.UltraWinGrid.UltraCombo
	Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
	Friend WithEvents btnState As Infragistics.Win.Misc.UltraButton
End Class
