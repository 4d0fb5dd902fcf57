' Replacement of the Infragistics controls built on Windows Forms: UltraCalendarCombo
' (Infragistics.Win.UltraWinSchedule) as a DateTimePicker.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinSchedule.CalendarCombo
    ''' <summary>A shortcut button of the drop-down calendar (the picker's own "today" serves).</summary>
    Public Class DateButton
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinSchedule

    Public Class UltraCalendarCombo
        Inherits DateTimePicker
        Implements ISupportInitialize

        Public ReadOnly Property DateButtons As New List(Of CalendarCombo.DateButton)
        Public Property NonAutoSizeHeight As Integer

        Public Sub New()
            Format = DateTimePickerFormat.Short
        End Sub

        ''' <summary>The chosen date; a null value leaves the date as it is.</summary>
        Public Shadows Property Value As Object
            Get
                Return MyBase.Value
            End Get
            Set(v As Object)
                If v Is Nothing OrElse TypeOf v Is DBNull Then Return
                MyBase.Value = CDate(v)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
