Partial Class frmAdministration
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblJobNumber As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblCustomer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblSupervisor As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents tbTabControls As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents dgClientSupply As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dgWorkHours As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dgVariations As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dgVariationMaterials As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dgWorkHoursSummary As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dgVariationSummary As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dgHydroSummary As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dgHydroHours As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cmbCompany As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmbEmployees As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents btnFirstRow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnLast As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnPrevious As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtRowIndex As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnNewVariation As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmbChargeType As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraExplorerBar2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents lblMsg As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExcelExporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents lblTotalWork As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTotalHydro As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTotalVariation As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
End Class
