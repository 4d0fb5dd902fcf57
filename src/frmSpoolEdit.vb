' Partial Windows Forms class with designer-declared Infragistics combo and text controls and
' three private fields; construction builds the controls and disposal releases the component
' container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpoolEdit
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmbProcedures As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmbType As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmbWelds As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtPartNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel

    Private blnUpdate As Boolean = False
    Private dblSizeFactor As Double = 0.35
    Private lngPartID As Long

    ''' <summary>
    ''' The WithEvents controls stay Nothing until InitializeComponent runs, so no code should touch
    ''' them before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, and the check skips the call when
            ' no container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block makes base disposal run even if releasing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
