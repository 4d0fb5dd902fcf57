<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContactEdit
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.btnDepartment = New Infragistics.Win.Misc.UltraButton
        Me.cmbDepartment = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.chkIsActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txtCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPosition = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtEmail = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.txtNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cmbSalutation = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtFax = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtMobile = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.txtPhone2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.txtPhone1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.txtInitials = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.txtLastName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.txtFirstName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnToFile = New Infragistics.Win.Misc.UltraButton
        Me.btnDelete = New Infragistics.Win.Misc.UltraButton
        Me.btnUpdate = New Infragistics.Win.Misc.UltraButton
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton
        Me.dgAttachments = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnClearPicture = New Infragistics.Win.Misc.UltraButton
        Me.btnAddPicture = New Infragistics.Win.Misc.UltraButton
        Me.pbPicture = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cmbProcedures = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.btnAddProcedures = New Infragistics.Win.Misc.UltraButton
        Me.dgProcedures = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.btnSaveExit = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.lblMsg = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.cmbDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSalutation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMobile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInitials, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.dgAttachments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.cmbProcedures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgProcedures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(756, 353)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel14)
        Me.UltraGroupBox1.Controls.Add(Me.btnDepartment)
        Me.UltraGroupBox1.Controls.Add(Me.cmbDepartment)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel13)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.chkIsActive)
        Me.UltraGroupBox1.Controls.Add(Me.txtCode)
        Me.UltraGroupBox1.Controls.Add(Me.txtPosition)
        Me.UltraGroupBox1.Controls.Add(Me.txtEmail)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.txtNote)
        Me.UltraGroupBox1.Controls.Add(Me.cmbSalutation)
        Me.UltraGroupBox1.Controls.Add(Me.txtFax)
        Me.UltraGroupBox1.Controls.Add(Me.txtMobile)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.txtPhone2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox1.Controls.Add(Me.txtPhone1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.txtInitials)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox1.Controls.Add(Me.txtLastName)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox1.Controls.Add(Me.txtFirstName)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(756, 353)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.Text = "Contact"
        '
        'UltraLabel14
        '
        Appearance1.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel14.Appearance = Appearance1
        Me.UltraLabel14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel14.Location = New System.Drawing.Point(17, 276)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(161, 15)
        Me.UltraLabel14.TabIndex = 27
        Me.UltraLabel14.Text = "Field in RED are required."
        '
        'btnDepartment
        '
        Me.btnDepartment.Location = New System.Drawing.Point(669, 117)
        Me.btnDepartment.Name = "btnDepartment"
        Me.btnDepartment.Size = New System.Drawing.Size(42, 22)
        Me.btnDepartment.TabIndex = 7
        Me.btnDepartment.Text = "..."
        '
        'cmbDepartment
        '
        Me.cmbDepartment.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbDepartment.DisplayLayout.Appearance = Appearance2
        Me.cmbDepartment.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbDepartment.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance21.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbDepartment.DisplayLayout.GroupByBox.Appearance = Appearance21
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbDepartment.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance17
        Me.cmbDepartment.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance18.BackColor2 = System.Drawing.SystemColors.Control
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbDepartment.DisplayLayout.GroupByBox.PromptAppearance = Appearance18
        Me.cmbDepartment.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbDepartment.DisplayLayout.MaxRowScrollRegions = 1
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbDepartment.DisplayLayout.Override.ActiveCellAppearance = Appearance20
        Appearance26.BackColor = System.Drawing.SystemColors.Highlight
        Appearance26.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbDepartment.DisplayLayout.Override.ActiveRowAppearance = Appearance26
        Me.cmbDepartment.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbDepartment.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Me.cmbDepartment.DisplayLayout.Override.CardAreaAppearance = Appearance33
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Appearance5.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbDepartment.DisplayLayout.Override.CellAppearance = Appearance5
        Me.cmbDepartment.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbDepartment.DisplayLayout.Override.CellPadding = 0
        Appearance6.BackColor = System.Drawing.SystemColors.Control
        Appearance6.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance6.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbDepartment.DisplayLayout.Override.GroupByRowAppearance = Appearance6
        Appearance4.TextHAlignAsString = "Left"
        Me.cmbDepartment.DisplayLayout.Override.HeaderAppearance = Appearance4
        Me.cmbDepartment.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbDepartment.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.cmbDepartment.DisplayLayout.Override.RowAppearance = Appearance3
        Me.cmbDepartment.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance32.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbDepartment.DisplayLayout.Override.TemplateAddRowAppearance = Appearance32
        Me.cmbDepartment.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbDepartment.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbDepartment.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbDepartment.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbDepartment.Location = New System.Drawing.Point(443, 116)
        Me.cmbDepartment.Name = "cmbDepartment"
        Me.cmbDepartment.Size = New System.Drawing.Size(220, 22)
        Me.cmbDepartment.TabIndex = 6
        '
        'UltraLabel1
        '
        Appearance31.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel1.Appearance = Appearance31
        Me.UltraLabel1.Location = New System.Drawing.Point(17, 63)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Code :"
        '
        'UltraLabel13
        '
        Appearance30.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel13.Appearance = Appearance30
        Me.UltraLabel13.Location = New System.Drawing.Point(369, 121)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel13.TabIndex = 24
        Me.UltraLabel13.Text = "Department :"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(369, 63)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(54, 21)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Text = "Position :"
        '
        'chkIsActive
        '
        Me.chkIsActive.Location = New System.Drawing.Point(443, 198)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Size = New System.Drawing.Size(120, 20)
        Me.chkIsActive.TabIndex = 13
        Me.chkIsActive.Text = "Is Active"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(91, 63)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(268, 21)
        Me.txtCode.TabIndex = 1
        '
        'txtPosition
        '
        Me.txtPosition.Location = New System.Drawing.Point(443, 63)
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.Size = New System.Drawing.Size(268, 21)
        Me.txtPosition.TabIndex = 2
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(91, 198)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(268, 21)
        Me.txtEmail.TabIndex = 12
        '
        'UltraLabel3
        '
        Appearance29.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel3.Appearance = Appearance29
        Me.UltraLabel3.Location = New System.Drawing.Point(17, 90)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel3.TabIndex = 4
        Me.UltraLabel3.Text = "First Name :"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(91, 225)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(620, 21)
        Me.txtNote.TabIndex = 14
        '
        'cmbSalutation
        '
        Me.cmbSalutation.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbSalutation.DisplayLayout.Appearance = Appearance28
        Me.cmbSalutation.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbSalutation.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSalutation.DisplayLayout.GroupByBox.Appearance = Appearance27
        Appearance14.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSalutation.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance14
        Me.cmbSalutation.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance13.BackColor2 = System.Drawing.SystemColors.Control
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSalutation.DisplayLayout.GroupByBox.PromptAppearance = Appearance13
        Me.cmbSalutation.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbSalutation.DisplayLayout.MaxRowScrollRegions = 1
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbSalutation.DisplayLayout.Override.ActiveCellAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.SystemColors.Highlight
        Appearance12.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbSalutation.DisplayLayout.Override.ActiveRowAppearance = Appearance12
        Me.cmbSalutation.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbSalutation.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSalutation.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbSalutation.DisplayLayout.Override.CellAppearance = Appearance9
        Me.cmbSalutation.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbSalutation.DisplayLayout.Override.CellPadding = 0
        Appearance16.BackColor = System.Drawing.SystemColors.Control
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSalutation.DisplayLayout.Override.GroupByRowAppearance = Appearance16
        Appearance22.TextHAlignAsString = "Left"
        Me.cmbSalutation.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.cmbSalutation.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbSalutation.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.cmbSalutation.DisplayLayout.Override.RowAppearance = Appearance19
        Me.cmbSalutation.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance34.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbSalutation.DisplayLayout.Override.TemplateAddRowAppearance = Appearance34
        Me.cmbSalutation.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbSalutation.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbSalutation.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbSalutation.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbSalutation.Location = New System.Drawing.Point(91, 35)
        Me.cmbSalutation.Name = "cmbSalutation"
        Me.cmbSalutation.Size = New System.Drawing.Size(162, 22)
        Me.cmbSalutation.TabIndex = 0
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(443, 171)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(268, 21)
        Me.txtFax.TabIndex = 11
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(91, 171)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(268, 21)
        Me.txtMobile.TabIndex = 10
        '
        'UltraLabel4
        '
        Appearance25.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel4.Appearance = Appearance25
        Me.UltraLabel4.Location = New System.Drawing.Point(17, 121)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel4.TabIndex = 8
        Me.UltraLabel4.Text = "Last Name :"
        '
        'txtPhone2
        '
        Me.txtPhone2.Location = New System.Drawing.Point(443, 144)
        Me.txtPhone2.Name = "txtPhone2"
        Me.txtPhone2.Size = New System.Drawing.Size(268, 21)
        Me.txtPhone2.TabIndex = 9
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Location = New System.Drawing.Point(369, 90)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel5.TabIndex = 11
        Me.UltraLabel5.Text = "Initials :"
        '
        'txtPhone1
        '
        Me.txtPhone1.Location = New System.Drawing.Point(91, 144)
        Me.txtPhone1.Name = "txtPhone1"
        Me.txtPhone1.Size = New System.Drawing.Size(268, 21)
        Me.txtPhone1.TabIndex = 8
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(17, 150)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel6.TabIndex = 14
        Me.UltraLabel6.Text = "Phone 1 :"
        '
        'txtInitials
        '
        Me.txtInitials.Location = New System.Drawing.Point(443, 90)
        Me.txtInitials.Name = "txtInitials"
        Me.txtInitials.Size = New System.Drawing.Size(268, 21)
        Me.txtInitials.TabIndex = 4
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Location = New System.Drawing.Point(369, 150)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel7.TabIndex = 17
        Me.UltraLabel7.Text = "Phone 2 :"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(91, 117)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(268, 21)
        Me.txtLastName.TabIndex = 5
        '
        'UltraLabel8
        '
        Me.UltraLabel8.Location = New System.Drawing.Point(17, 177)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel8.TabIndex = 18
        Me.UltraLabel8.Text = "Mobile :"
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(91, 90)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(268, 21)
        Me.txtFirstName.TabIndex = 3
        '
        'UltraLabel9
        '
        Me.UltraLabel9.Location = New System.Drawing.Point(369, 177)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel9.TabIndex = 19
        Me.UltraLabel9.Text = "Fax :"
        '
        'UltraLabel12
        '
        Appearance24.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel12.Appearance = Appearance24
        Me.UltraLabel12.Location = New System.Drawing.Point(17, 35)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel12.TabIndex = 22
        Me.UltraLabel12.Text = "Salutation :"
        '
        'UltraLabel10
        '
        Me.UltraLabel10.Location = New System.Drawing.Point(17, 198)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel10.TabIndex = 20
        Me.UltraLabel10.Text = "Email :"
        '
        'UltraLabel11
        '
        Me.UltraLabel11.Location = New System.Drawing.Point(17, 225)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel11.TabIndex = 21
        Me.UltraLabel11.Text = "Note :"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.btnToFile)
        Me.UltraTabPageControl2.Controls.Add(Me.btnDelete)
        Me.UltraTabPageControl2.Controls.Add(Me.btnUpdate)
        Me.UltraTabPageControl2.Controls.Add(Me.btnAdd)
        Me.UltraTabPageControl2.Controls.Add(Me.dgAttachments)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(756, 353)
        '
        'btnToFile
        '
        Me.btnToFile.Location = New System.Drawing.Point(650, 101)
        Me.btnToFile.Name = "btnToFile"
        Me.btnToFile.Size = New System.Drawing.Size(103, 45)
        Me.btnToFile.TabIndex = 4
        Me.btnToFile.Text = "Save to File"
        Me.btnToFile.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(650, 305)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(103, 45)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "Delete"
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(650, 254)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(103, 45)
        Me.btnUpdate.TabIndex = 2
        Me.btnUpdate.Text = "Update"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(650, 203)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(103, 45)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = "Add"
        '
        'dgAttachments
        '
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgAttachments.DisplayLayout.Appearance = Appearance15
        Me.dgAttachments.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgAttachments.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgAttachments.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance35.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance35.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.BorderColor = System.Drawing.SystemColors.Window
        Me.dgAttachments.DisplayLayout.GroupByBox.Appearance = Appearance35
        Appearance36.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgAttachments.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance36
        Me.dgAttachments.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance37.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance37.BackColor2 = System.Drawing.SystemColors.Control
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance37.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgAttachments.DisplayLayout.GroupByBox.PromptAppearance = Appearance37
        Me.dgAttachments.DisplayLayout.MaxColScrollRegions = 1
        Me.dgAttachments.DisplayLayout.MaxRowScrollRegions = 1
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgAttachments.DisplayLayout.Override.ActiveCellAppearance = Appearance38
        Appearance39.BackColor = System.Drawing.SystemColors.Highlight
        Appearance39.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgAttachments.DisplayLayout.Override.ActiveRowAppearance = Appearance39
        Me.dgAttachments.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgAttachments.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Me.dgAttachments.DisplayLayout.Override.CardAreaAppearance = Appearance40
        Appearance41.BorderColor = System.Drawing.Color.Silver
        Appearance41.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgAttachments.DisplayLayout.Override.CellAppearance = Appearance41
        Me.dgAttachments.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgAttachments.DisplayLayout.Override.CellPadding = 0
        Appearance42.BackColor = System.Drawing.SystemColors.Control
        Appearance42.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance42.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance42.BorderColor = System.Drawing.SystemColors.Window
        Me.dgAttachments.DisplayLayout.Override.GroupByRowAppearance = Appearance42
        Appearance43.TextHAlignAsString = "Left"
        Me.dgAttachments.DisplayLayout.Override.HeaderAppearance = Appearance43
        Me.dgAttachments.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgAttachments.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Me.dgAttachments.DisplayLayout.Override.RowAppearance = Appearance44
        Me.dgAttachments.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance45.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgAttachments.DisplayLayout.Override.TemplateAddRowAppearance = Appearance45
        Me.dgAttachments.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgAttachments.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgAttachments.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.dgAttachments.Dock = System.Windows.Forms.DockStyle.Left
        Me.dgAttachments.Location = New System.Drawing.Point(0, 0)
        Me.dgAttachments.Name = "dgAttachments"
        Me.dgAttachments.Size = New System.Drawing.Size(644, 353)
        Me.dgAttachments.TabIndex = 0
        Me.dgAttachments.Text = "UltraGrid1"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.btnClearPicture)
        Me.UltraTabPageControl4.Controls.Add(Me.btnAddPicture)
        Me.UltraTabPageControl4.Controls.Add(Me.pbPicture)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(756, 353)
        '
        'btnClearPicture
        '
        Me.btnClearPicture.Location = New System.Drawing.Point(650, 305)
        Me.btnClearPicture.Name = "btnClearPicture"
        Me.btnClearPicture.Size = New System.Drawing.Size(103, 45)
        Me.btnClearPicture.TabIndex = 2
        Me.btnClearPicture.Text = "Clear Picture"
        '
        'btnAddPicture
        '
        Me.btnAddPicture.Location = New System.Drawing.Point(650, 254)
        Me.btnAddPicture.Name = "btnAddPicture"
        Me.btnAddPicture.Size = New System.Drawing.Size(103, 45)
        Me.btnAddPicture.TabIndex = 1
        Me.btnAddPicture.Text = "Add/Change Picture"
        '
        'pbPicture
        '
        Me.pbPicture.BorderShadowColor = System.Drawing.Color.Empty
        Me.pbPicture.Dock = System.Windows.Forms.DockStyle.Left
        Me.pbPicture.Location = New System.Drawing.Point(0, 0)
        Me.pbPicture.Name = "pbPicture"
        Me.pbPicture.Size = New System.Drawing.Size(644, 353)
        Me.pbPicture.TabIndex = 0
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.cmbProcedures)
        Me.UltraTabPageControl5.Controls.Add(Me.btnAddProcedures)
        Me.UltraTabPageControl5.Controls.Add(Me.dgProcedures)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(756, 353)
        '
        'cmbProcedures
        '
        Me.cmbProcedures.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbProcedures.DisplayLayout.Appearance = Appearance8
        Me.cmbProcedures.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbProcedures.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance46.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance46.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance46.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbProcedures.DisplayLayout.GroupByBox.Appearance = Appearance46
        Appearance47.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbProcedures.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance47
        Me.cmbProcedures.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance48.BackColor2 = System.Drawing.SystemColors.Control
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance48.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbProcedures.DisplayLayout.GroupByBox.PromptAppearance = Appearance48
        Me.cmbProcedures.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbProcedures.DisplayLayout.MaxRowScrollRegions = 1
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Appearance49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbProcedures.DisplayLayout.Override.ActiveCellAppearance = Appearance49
        Appearance50.BackColor = System.Drawing.SystemColors.Highlight
        Appearance50.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbProcedures.DisplayLayout.Override.ActiveRowAppearance = Appearance50
        Me.cmbProcedures.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbProcedures.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance51.BackColor = System.Drawing.SystemColors.Window
        Me.cmbProcedures.DisplayLayout.Override.CardAreaAppearance = Appearance51
        Appearance52.BorderColor = System.Drawing.Color.Silver
        Appearance52.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbProcedures.DisplayLayout.Override.CellAppearance = Appearance52
        Me.cmbProcedures.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbProcedures.DisplayLayout.Override.CellPadding = 0
        Appearance53.BackColor = System.Drawing.SystemColors.Control
        Appearance53.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance53.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance53.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbProcedures.DisplayLayout.Override.GroupByRowAppearance = Appearance53
        Appearance54.TextHAlignAsString = "Left"
        Me.cmbProcedures.DisplayLayout.Override.HeaderAppearance = Appearance54
        Me.cmbProcedures.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbProcedures.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Appearance55.BorderColor = System.Drawing.Color.Silver
        Me.cmbProcedures.DisplayLayout.Override.RowAppearance = Appearance55
        Me.cmbProcedures.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance56.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbProcedures.DisplayLayout.Override.TemplateAddRowAppearance = Appearance56
        Me.cmbProcedures.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbProcedures.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbProcedures.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbProcedures.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbProcedures.Location = New System.Drawing.Point(482, 14)
        Me.cmbProcedures.Name = "cmbProcedures"
        Me.cmbProcedures.Size = New System.Drawing.Size(162, 22)
        Me.cmbProcedures.TabIndex = 29
        Me.cmbProcedures.Visible = False
        '
        'btnAddProcedures
        '
        Me.btnAddProcedures.Location = New System.Drawing.Point(650, 3)
        Me.btnAddProcedures.Name = "btnAddProcedures"
        Me.btnAddProcedures.Size = New System.Drawing.Size(103, 36)
        Me.btnAddProcedures.TabIndex = 15
        Me.btnAddProcedures.Text = "Add Procedures"
        '
        'dgProcedures
        '
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Appearance57.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgProcedures.DisplayLayout.Appearance = Appearance57
        Me.dgProcedures.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgProcedures.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgProcedures.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance58.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance58.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance58.BorderColor = System.Drawing.SystemColors.Window
        Me.dgProcedures.DisplayLayout.GroupByBox.Appearance = Appearance58
        Appearance59.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgProcedures.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance59
        Me.dgProcedures.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance60.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance60.BackColor2 = System.Drawing.SystemColors.Control
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance60.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgProcedures.DisplayLayout.GroupByBox.PromptAppearance = Appearance60
        Me.dgProcedures.DisplayLayout.MaxColScrollRegions = 1
        Me.dgProcedures.DisplayLayout.MaxRowScrollRegions = 1
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Appearance61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgProcedures.DisplayLayout.Override.ActiveCellAppearance = Appearance61
        Appearance62.BackColor = System.Drawing.SystemColors.Highlight
        Appearance62.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgProcedures.DisplayLayout.Override.ActiveRowAppearance = Appearance62
        Me.dgProcedures.DisplayLayout.Override.AllowAddNew = CType(2, Infragistics.Win.UltraWinGrid.AllowAddNew)
        Me.dgProcedures.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgProcedures.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgProcedures.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgProcedures.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.dgProcedures.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Appearance63.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgProcedures.DisplayLayout.Override.CellAppearance = Appearance63
        Me.dgProcedures.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgProcedures.DisplayLayout.Override.CellPadding = 0
        Appearance64.BackColor = System.Drawing.SystemColors.Control
        Appearance64.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance64.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance64.BorderColor = System.Drawing.SystemColors.Window
        Me.dgProcedures.DisplayLayout.Override.GroupByRowAppearance = Appearance64
        Appearance65.ForeColor = System.Drawing.Color.Red
        Appearance65.TextHAlignAsString = "Left"
        Me.dgProcedures.DisplayLayout.Override.HeaderAppearance = Appearance65
        Me.dgProcedures.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgProcedures.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance66.BackColor = System.Drawing.SystemColors.Window
        Appearance66.BorderColor = System.Drawing.Color.Silver
        Me.dgProcedures.DisplayLayout.Override.RowAppearance = Appearance66
        Me.dgProcedures.DisplayLayout.Override.RowSelectorHeaderStyle = CType(3, Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle)
        Me.dgProcedures.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance23.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgProcedures.DisplayLayout.Override.TemplateAddRowAppearance = Appearance23
        Me.dgProcedures.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgProcedures.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgProcedures.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dgProcedures.Location = New System.Drawing.Point(0, 45)
        Me.dgProcedures.Name = "dgProcedures"
        Me.dgProcedures.Size = New System.Drawing.Size(756, 308)
        Me.dgProcedures.TabIndex = 2
        Me.dgProcedures.Text = "dgProcedures"
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(666, 397)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(103, 45)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "Exit"
        '
        'btnSaveExit
        '
        Me.btnSaveExit.Location = New System.Drawing.Point(557, 397)
        Me.btnSaveExit.Name = "btnSaveExit"
        Me.btnSaveExit.Size = New System.Drawing.Size(103, 45)
        Me.btnSaveExit.TabIndex = 0
        Me.btnSaveExit.Text = "Save"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(884, 593)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(756, 353)
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Location = New System.Drawing.Point(12, 12)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(760, 379)
        Me.UltraTabControl1.TabIndex = 27
        UltraTab1.Key = "General Details"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "General Details"
        UltraTab2.Key = "Attachments"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Attachments"
        UltraTab3.Key = "Picture"
        UltraTab3.TabPage = Me.UltraTabPageControl4
        UltraTab3.Text = "Picture"
        UltraTab4.TabPage = Me.UltraTabPageControl5
        UltraTab4.Text = "Procedures"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        '
        'lblMsg
        '
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.Location = New System.Drawing.Point(12, 404)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(539, 32)
        Me.lblMsg.TabIndex = 2
        '
        'frmContactEdit
        '
        Me.AcceptButton = Me.btnSaveExit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(782, 455)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSaveExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmContactEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Contact"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.cmbDepartment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSalutation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMobile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInitials, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.dgAttachments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.cmbProcedures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgProcedures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents dgAttachments As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmbDepartment As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkIsActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPosition As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtEmail As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtNote As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmbSalutation As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtFax As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnSaveExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtMobile As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPhone2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPhone1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtInitials As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtLastName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtFirstName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents btnUpdate As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAdd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnDelete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnToFile As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pbPicture As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents btnDepartment As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnClearPicture As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAddPicture As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblMsg As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents dgProcedures As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnAddProcedures As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmbProcedures As Infragistics.Win.UltraWinGrid.UltraCombo
End Class
