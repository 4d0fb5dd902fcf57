' Declares the controls and state of a quoting form built on Infragistics controls: a tab control
' with ten tab pages and a shared-controls page, nine UltraGrid fields, a section combo, an Excel
' exporter, an explorer bar, a text editor and many labels. Alongside these sit Double fields and
' two Long fields, all of which start at zero because nothing here assigns them. The constructor's
' only step is InitializeComponent. Dispose releases the components container when called with
' disposing True, then always passes control to the base Form.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinExplorerBar

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmQuotes
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from anywhere in the assembly, and WithEvents lets any
    ''' method with a Handles clause on that field receive the control's events; reassigning such a
    ''' field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents lblClient As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblDescription As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' The ten UltraTabPageControl fields and the shared-controls page below are the page
    ''' containers this tab control can hold; renaming one means updating every Handles clause or
    ''' reference that uses the old name.
    ''' </summary>
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblMsg As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Each dg field is an UltraGrid and cmbSections is an UltraCombo, a drop-down whose list is
    ''' itself a grid; any Handles clause on these must match the field name exactly as spelled,
    ''' including dgDeMobilsation.
    ''' </summary>
    Friend WithEvents dgMaterials As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnSelectMaterials As Infragistics.Win.Misc.UltraButton
    Friend WithEvents dgDeMobilsation As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cmbSections As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents dgShopFabrication As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dgSupplySite As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dgMobilisation As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dgSiteFabrication As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dgAdministration As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dgWelderQualification As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox6 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraExplorerBar2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    ''' <summary>
    ''' UltraGridExcelExporter writes the rows and layout of an UltraGrid passed to its Export call
    ''' into an Excel workbook; it is a component rather than a visible control.
    ''' </summary>
    Friend WithEvents ExcelExporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents lblSection As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' dgTotal is the one grid placed under Panel1's group rather than among the sectional grids
    ''' declared above.
    ''' </summary>
    Friend WithEvents dgTotal As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox10 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblDeMobilisation As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox9 As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' txtAddInsurance is the only free-text editor among these fields, so any value read from it
    ''' arrives as a string and must be parsed before it can join Double arithmetic.
    ''' </summary>
    Friend WithEvents txtAddInsurance As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel49 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMaterials As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel51 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' The labels prefixed lbl carry displayed figures, while the numbered UltraLabel fields are
    ''' generic captions; a label's Text is a string, so any number shown on one has to be formatted
    ''' when it is written there.
    ''' </summary>
    Friend WithEvents lblSubTotal1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGrandTotal As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel63 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblAddAdmin1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblAddAdmin As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblAddProfit1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblAddProfit As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel61 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblAddContigency1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblSubTotal2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel59 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblAddContigency As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox8 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblFabPipeSupport As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel46 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel45 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPaintSupport As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel44 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel43 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel42 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel41 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel40 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblShopMDR As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblShopSpoolsPaint As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblShopHydroTest As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblShopSpoolsNDT As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblShopFabrication As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblShopFabricationTotal As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel32 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox7 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTransportToSite As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblOnSiteInstall As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblFitSupports As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMDR As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblSitePainting As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblOnSiteHydroTest As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblOnSiteSpoolsNDT As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel29 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblSiteFabrication As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblMobilisation As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel65 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblSupply As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblWelderQualifications As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblAdministration As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel

#Region "Variables"

    ''' <summary>
    ''' Long is a 64-bit integer and starts at 0, so a zero here is indistinguishable from an ID
    ''' that was never set.
    ''' </summary>
    Private lngID As Long

    ''' <summary>
    ''' These twelve Doubles start at 0.0. Because Double is binary floating point, adding amounts
    ''' can leave tiny residues, for example 0.1 + 0.2 gives 0.30000000000000004, so totals built
    ''' from them are best rounded when displayed or compared.
    ''' </summary>
    Private Administrator As Double
    Private WelderQualifications As Double
    Private Supply As Double
    Private Mobilisation As Double
    Private TransportToSite As Double
    Private FitSupport As Double
    Private OnSiteInstall As Double
    Private OnSiteSpoolsNDT As Double
    Private OnSiteHydroTest As Double
    Private OnSiteMDR As Double
    Private OnSitePainting As Double
    ''' <summary>
    ''' SiteFabricationTotal ends the first block of twelve fields; whether it equals the sum of the
    ''' fields above it depends entirely on the code that assigns it.
    ''' </summary>
    Private SiteFabricationTotal As Double

    ''' <summary>
    ''' A second block of eight Doubles, also starting at 0.0, ending with ShopFabTotal.
    ''' </summary>
    Private FabPipeSupports As Double
    Private PaintSupportFab As Double
    Private ShopFab As Double
    Private ShopSpoolsNDT As Double
    Private ShopHydroTest As Double
    Private ShopMDR As Double
    Private ShopSpoolsPaint As Double
    Private ShopFabTotal As Double

    Private DeMobilisation As Double
    Private Material As Double

    ''' <summary>
    ''' SubTotal1 starts at 0.0 like every other Double here, so reading it before anything assigns
    ''' it yields zero rather than an error.
    ''' </summary>
    Private SubTotal1 As Double

    ''' <summary>
    ''' These four margin fields are Doubles at 0.0. If one holds a fraction rather than a percent,
    ''' for example 0.1 rather than 10, multiplying a subtotal of 1000 by it gives 100 instead of
    ''' 10000, so every reader and writer must agree on the scale.
    ''' </summary>
    Private dblAdminMargin As Double
    Private dblProfitMargin As Double
    Private dblContigency As Double
    Private dblInsurance As Double

    ''' <summary>
    ''' A class-level Dim is Private, exactly like the fields above, and this Long also starts at 0.
    ''' </summary>
    Dim lngSection As Long

#End Region

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor; InitializeComponent must
    ''' run before any code touches the control fields, since until then they are Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base Form is disposed even if disposing the container throws.
        Try
            ' disposing is False when this runs from the finalizer, where other managed objects
            ' may already be finalized, so the container is released only on an explicit Dispose;
            ' the Nothing check covers the case where no container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Dispose is what releases the form's window handle and its child controls,
            ' so this call must stay last and must run in both the True and False cases.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
