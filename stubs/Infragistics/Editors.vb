' Replacement of the Infragistics controls built on Windows Forms: the editors of
' Infragistics.Win.UltraWinEditors (text, check box, option set, picture box) on TextBox, CheckBox,
' a panel of RadioButtons and PictureBox.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize
        Private WithEvents mAppearance As Appearance
        ''' <summary>Raised whenever the text changes, by the user or the program.</summary>
        Public Event ValueChanged As EventHandler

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

        Public Property Value As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing OrElse TypeOf value Is DBNull, "", CStr(value))
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraCheckEditor
        Inherits CheckBox
    End Class

    ''' <summary>A column of radio buttons, one per item; Value is the checked item's DataValue.</summary>
    Public Class UltraOptionSet
        Inherits Panel
        Implements ISupportInitialize
        Private mIndex As Integer = -1
        Private mBuilding As Boolean
        Public Event ValueChanged As EventHandler

        Public ReadOnly Property Items As New OptionSetItems(Me)
        ''' <summary>
        ''' ItemSpacingHorizontal is only stored and nothing here lays out by it, while the
        ''' Infragistics option set spaces its items by this value.
        ''' </summary>
        Public Property ItemSpacingHorizontal As Integer
        Public Property ItemSpacingVertical As Integer
        Public Property TextIndentation As Integer
        ''' <summary>
        ''' BorderStyle is only stored and hides Panel's own, so no border is drawn, whereas the
        ''' Infragistics option set draws the chosen border.
        ''' </summary>
        Public Shadows Property BorderStyle As UIElementBorderStyle

        Public Property CheckedIndex As Integer
            Get
                Return mIndex
            End Get
            Set(value As Integer)
                If value = mIndex Then Return
                mIndex = value
                mBuilding = True
                For i = 0 To Controls.Count - 1
                    CType(Controls(i), RadioButton).Checked = (i = value)
                Next
                mBuilding = False
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Value As Object
            Get
                Return If(mIndex >= 0 AndAlso mIndex < Items.Count, Items(mIndex).DataValue, Nothing)
            End Get
            Set(value As Object)
                Dim found = -1
                For i = 0 To Items.Count - 1
                    If Object.Equals(Items(i).DataValue, value) OrElse (value IsNot Nothing AndAlso CStr(Items(i).DataValue) = CStr(value)) Then found = i : Exit For
                Next
                CheckedIndex = found
            End Set
        End Property

        Friend Sub Rebuild()
            mBuilding = True
            Controls.Clear()
            Dim y = 0
            For i = 0 To Items.Count - 1
                Dim rb As New RadioButton With {.Text = Items(i).ToString(), .AutoSize = True, .Location = New Point(TextIndentation \ 2, y), .Checked = (i = mIndex), .Tag = i}
                AddHandler rb.CheckedChanged, AddressOf RadioChanged
                Controls.Add(rb)
                y += rb.PreferredSize.Height + ItemSpacingVertical \ 2
            Next
            mBuilding = False
        End Sub

        Private Sub RadioChanged(sender As Object, e As EventArgs)
            Dim rb = CType(sender, RadioButton)
            If mBuilding OrElse Not rb.Checked Then Return
            mIndex = CInt(rb.Tag)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Rebuild()
        End Sub
    End Class

    Public Class OptionSetItems
        Inherits ValueListItemsCollection
        Private ReadOnly mOwner As UltraOptionSet
        Friend Sub New(owner As UltraOptionSet)
            mOwner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As ValueListItem)
            MyBase.InsertItem(index, item)
            mOwner.Rebuild()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            mOwner.Rebuild()
        End Sub
    End Class

    Public Class UltraPictureBox
        Inherits PictureBox
        Public Property BorderShadowColor As Color
        Public Sub New()
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub
    End Class

End Namespace
