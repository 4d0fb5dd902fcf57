' Designer-side partial of a Windows Forms window that builds its controls at construction, holds
' an Infragistics grid and combo, and keeps form-level flags and IDs.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAdministration
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, not during finalization, and
            ' only when any exist.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block makes base disposal run even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dgAdminParts As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cmbParts As Infragistics.Win.UltraWinGrid.UltraCombo

    Dim blnFormLoad As Boolean
    Dim llngID As Long
    Dim llngTypeID As Long
    ''' <summary>
    ''' This flag starts True, while the other fields start False or zero.
    ''' </summary>
    Dim blnAllowDelete As Boolean = True

End Class
