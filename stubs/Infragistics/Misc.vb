' Replacement of the Infragistics controls built on Windows Forms: UltraLabel, UltraButton and
' UltraGroupBox (Infragistics.Win.Misc) as Label, Button and GroupBox.
Imports System.ComponentModel

Namespace Infragistics.Win.Misc

    Public Class UltraLabel
        Inherits Label
        Private WithEvents mAppearance As Appearance

        ''' <summary>Colours, alignment and image of the label; later changes show at once.</summary>
        Public Property Appearance As Appearance
            Get
                If mAppearance Is Nothing Then mAppearance = New Appearance
                Return mAppearance
            End Get
            Set(value As Appearance)
                mAppearance = value
                If value IsNot Nothing Then value.ApplyTo(Me)
            End Set
        End Property

        Private Sub AppearanceChanged(sender As Object, e As EventArgs) Handles mAppearance.Changed
            mAppearance.ApplyTo(Me)
        End Sub
    End Class

    Public Class UltraButton
        Inherits Button
    End Class

    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
