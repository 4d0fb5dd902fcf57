' Replacement of the Infragistics controls built on Windows Forms: the shared Infragistics.Win types
' (appearances, value lists and the enumerations the designers set).
Imports System.ComponentModel

Namespace Infragistics.Win

    ''' <summary>
    ''' Mirrors the shared Infragistics.Win types as Windows Forms helpers. Appearance raises
    ''' Changed when a colour, alignment or image is set, and copies its colours, text alignment and
    ''' bitmap onto a control or a grid cell style. Value lists turn their items into data-value and
    ''' display-text pairs for a grid column's drop-down. KeyedItemsCollection finds items by key
    ''' without regard to case, calls Attach and then Changed when an item is inserted, and calls
    ''' Changed when one is removed by index.
    ''' </summary>
    Public Enum DefaultableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum UIElementBorderStyle
        [Default] = 0
        None
        Solid
        Dotted
        Etched
        Rounded1Etched
        Rounded2
        Rounded3
        Rounded4
        TwoColor
        UseControlStyle
    End Enum

    Public Enum GradientStyle
        [Default] = 0
        None
        Horizontal
        Vertical
        HorizontalBump
        VerticalBump
        Rectangular
    End Enum

    Public Enum GradientAlignment
        [Default] = 0
        Element
        Client
        Form
    End Enum

    Public Enum HAlign
        [Default] = 0
        Left
        Center
        Right
    End Enum

    Public Enum VAlign
        [Default] = 0
        Top
        Middle
        Bottom
    End Enum

    Public Enum TextTrimming
        [Default] = 0
        None
        Character
        Word
        EllipsisCharacter
        EllipsisWord
        EllipsisWordWithLineLimit
    End Enum

    Public Enum HeaderStyle
        [Default] = 0
        Standard
        WindowsXPCommand
        XPThemed
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        [Default] = 0
        Standard
        Office2007
    End Enum

    Public Enum Alpha
        [Default] = 0
        Opaque
        Transparent
        UseAlphaLevel
    End Enum

    Public Enum ValueListDisplayStyle
        [Default] = 0
        DisplayText
        DataValue
    End Enum

    ''' <summary>Look of an element; a control that uses it re-applies it when a property changes.</summary>
    Public Class Appearance
        ''' <summary>
        ''' ApplyTo applies only the back colour, fore colour, text alignment and bitmap;
        ''' BackColor2, BorderColor and the gradient, trimming and alpha settings are stored but not
        ''' applied by it, unlike Infragistics, which draws them.
        ''' </summary>
        Private mBack, mBack2, mFore, mBorder As Color
        Private mHAlign As HAlign
        Private mVAlign As VAlign
        Private mImage As Object
        Public Event Changed As EventHandler

        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property TextTrimming As TextTrimming
        Public Property ThemedElementAlpha As Alpha

        Private Sub Touch()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public Property BackColor As Color
            Get
                Return mBack
            End Get
            Set(value As Color)
                mBack = value : Touch()
            End Set
        End Property
        Public Property BackColor2 As Color
            Get
                Return mBack2
            End Get
            Set(value As Color)
                mBack2 = value : Touch()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return mFore
            End Get
            Set(value As Color)
                mFore = value : Touch()
            End Set
        End Property
        Public Property BorderColor As Color
            Get
                Return mBorder
            End Get
            Set(value As Color)
                mBorder = value : Touch()
            End Set
        End Property
        Public Property TextHAlign As HAlign
            Get
                Return mHAlign
            End Get
            Set(value As HAlign)
                mHAlign = value : Touch()
            End Set
        End Property
        Public Property TextVAlign As VAlign
            Get
                Return mVAlign
            End Get
            Set(value As VAlign)
                mVAlign = value : Touch()
            End Set
        End Property
        Public Property TextHAlignAsString As String
            Get
                Return mHAlign.ToString()
            End Get
            Set(value As String)
                TextHAlign = CType([Enum].Parse(GetType(HAlign), value, True), HAlign)
            End Set
        End Property
        Public Property TextVAlignAsString As String
            Get
                Return mVAlign.ToString()
            End Get
            Set(value As String)
                TextVAlign = CType([Enum].Parse(GetType(VAlign), value, True), VAlign)
            End Set
        End Property
        Public Property Image As Object
            Get
                Return mImage
            End Get
            Set(value As Object)
                mImage = value : Touch()
            End Set
        End Property

        ''' <summary>Image as a bitmap when the image is one.</summary>
        Friend ReadOnly Property Bitmap As Image
            Get
                Return TryCast(mImage, Image)
            End Get
        End Property

        Friend Sub ApplyTo(c As Control)
            If Not mBack.IsEmpty Then c.BackColor = mBack
            If Not mFore.IsEmpty Then c.ForeColor = mFore
            Dim l = TryCast(c, Label)
            If l IsNot Nothing Then
                If mHAlign <> HAlign.Default OrElse mVAlign <> VAlign.Default Then l.TextAlign = ToContentAlignment(mHAlign, mVAlign)
                If Bitmap IsNot Nothing Then l.Image = Bitmap
            End If
        End Sub

        Friend Sub ApplyTo(s As DataGridViewCellStyle)
            If Not mBack.IsEmpty Then s.BackColor = mBack
            If Not mFore.IsEmpty Then s.ForeColor = mFore
            If mHAlign <> HAlign.Default Then s.Alignment = CType(ToContentAlignment(mHAlign, VAlign.Middle), DataGridViewContentAlignment)
        End Sub

        Friend Shared Function ToContentAlignment(h As HAlign, v As VAlign) As ContentAlignment
            Dim col = If(h = HAlign.Center, 1, If(h = HAlign.Right, 2, 0))
            Dim row = If(v = VAlign.Top, 0, If(v = VAlign.Bottom, 2, 1))
            Return CType(1 << (row * 4 + col), ContentAlignment)
        End Function
    End Class

    ''' <summary>A list of data values with display texts, used as a grid column's drop-down.</summary>
    Public Interface IValueList
        ''' <summary>The (data value, display text) pairs of the list.</summary>
        Function GetPairs() As List(Of KeyValuePair(Of Object, String))
    End Interface

    Public Class ValueListItem
        Public Property DataValue As Object
        Public Property DisplayText As String
        Public Sub New()
        End Sub
        Public Sub New(dataValue As Object, displayText As String)
            Me.DataValue = dataValue : Me.DisplayText = displayText
        End Sub
        Public Overrides Function ToString() As String
            Return If(DisplayText, CStr(If(DataValue, "")))
        End Function
    End Class

    Public Class ValueListItemsCollection
        Inherits System.Collections.ObjectModel.Collection(Of ValueListItem)
        Public Overloads Function Add(dataValue As Object, displayText As String) As ValueListItem
            Dim it As New ValueListItem(dataValue, If(displayText Is Nothing, Nothing, CStr(displayText)))
            Add(it)
            Return it
        End Function
        Public Overloads Function Add(dataValue As Object) As ValueListItem
            Return Add(dataValue, CStr(dataValue))
        End Function
        Public Sub AddRange(items As ValueListItem())
            For Each it In items : Add(it) : Next
        End Sub
    End Class

    Public Class ValueList
        Implements IValueList
        Public Property Key As String
        Public Property DisplayStyle As ValueListDisplayStyle
        Public ReadOnly Property ValueListItems As New ValueListItemsCollection
        Public Sub New()
        End Sub
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public Function GetPairs() As List(Of KeyValuePair(Of Object, String)) Implements IValueList.GetPairs
            Dim l As New List(Of KeyValuePair(Of Object, String))
            For Each it In ValueListItems
                l.Add(New KeyValuePair(Of Object, String)(it.DataValue, If(DisplayStyle = ValueListDisplayStyle.DataValue, CStr(If(it.DataValue, "")), it.ToString())))
            Next
            Return l
        End Function
    End Class

    Public Class ValueListsCollection
        Inherits System.Collections.ObjectModel.KeyedCollection(Of String, ValueList)
        Public Sub New()
            MyBase.New(StringComparer.OrdinalIgnoreCase)
        End Sub
        Protected Overrides Function GetKeyForItem(item As ValueList) As String
            Return item.Key
        End Function
        ''' <summary>Adds a new list; a list already under the key is replaced (layouts are rebuilt on each binding).</summary>
        Public Overloads Function Add(key As String) As ValueList
            If Contains(key) Then Remove(key)
            Dim v As New ValueList(key)
            Add(v)
            Return v
        End Function
    End Class

    ''' <summary>Items found by index or by key (case-insensitive); adding or removing one tells the owner.</summary>
    Public MustInherit Class KeyedItemsCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Protected MustOverride Function KeyOf(item As T) As String
        Protected MustOverride Sub Attach(item As T)
        Protected MustOverride Sub Changed()
        Default Public Overloads ReadOnly Property Item(key As String) As T
            Get
                For Each it In Me
                    If String.Equals(KeyOf(it), key, StringComparison.OrdinalIgnoreCase) Then Return it
                Next
                Throw New ArgumentException("Key not found: " & key)
            End Get
        End Property
        Public Sub AddRange(items As T())
            For Each it In items : Add(it) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            Attach(item)
            MyBase.InsertItem(index, item)
            Changed()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Changed()
        End Sub
    End Class

End Namespace
