' Builds the weld edit form through the designer's InitializeComponent, holds two part IDs and an
' employee ID, and on disposal releases designer components before the base Form.
Imports SteelManufacturingSystemBusinessFramework

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmWeldEdit
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private lngPart1Original, lngPart2Original As Long
    Private lngEmployeeID As Long

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Under the standard dispose pattern, managed components are released only when
            ' disposing is True, and only if a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base Form still disposes even if releasing components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
