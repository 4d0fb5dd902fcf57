' Replacement of the Infragistics controls built on Windows Forms: UltraExplorerBar
' (Infragistics.Win.UltraWinExplorerBar) as a scrolling panel of group headers and item buttons.
Imports System.ComponentModel
Imports System.Linq

Namespace Infragistics.Win.UltraWinExplorerBar

    Public Enum GroupStyle
        [Default] = 0
        ItemsOnlyWrapped
        LargeImages
        LargeImagesWithText
        LargeImagesWithTextBelow
        ListView
        Selector
        SmallImagesWithText
    End Enum

    Public Enum UltraExplorerBarStyle
        ExplorerBar = 0
        Listbar
        OutlookNavigationPane
        Toolbox
        VisualStudio2005Toolbox
    End Enum

    Public Class ItemEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As UltraExplorerBarItem
        Public Sub New(item As UltraExplorerBarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class Margins
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Class

    Public Class GroupSettings
        ''' <summary>
        ''' The group style is only stored. Rebuild lays out every group the same way, while in
        ''' Infragistics this setting changes how a group's items are arranged.
        ''' </summary>
        Public Property Style As GroupStyle
        Public ReadOnly Property ItemAreaInnerMargins As New Margins
    End Class

    Public Class AppearancesHolder
        Public Property Appearance As Appearance
    End Class

    Public Class ItemSettings
        Public ReadOnly Property AppearancesLarge As New AppearancesHolder
        Public ReadOnly Property AppearancesSmall As New AppearancesHolder
    End Class

    Public Class UltraExplorerBarItem
        Private mText As String = ""
        Private mVisible As Boolean = True
        Private mGroup As UltraExplorerBarGroup
        Public Property Key As String
        Public ReadOnly Property Settings As New ItemSettings
        Public Sub New()
        End Sub
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value : Changed()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value : Changed()
            End Set
        End Property
        Public Property Group As UltraExplorerBarGroup
            Get
                Return mGroup
            End Get
            Friend Set(value As UltraExplorerBarGroup)
                mGroup = value
            End Set
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return If(Group Is Nothing, -1, Group.Items.IndexOf(Me))
            End Get
        End Property
        Friend ReadOnly Property Bar As UltraExplorerBar
            Get
                Return If(Group Is Nothing, Nothing, Group.Bar)
            End Get
        End Property
        Private Sub Changed()
            If Bar IsNot Nothing Then Bar.Rebuild()
        End Sub
        Public Overrides Function ToString() As String
            Return mText
        End Function
    End Class

    Public Class UltraExplorerBarItemsCollection
        Inherits KeyedItemsCollection(Of UltraExplorerBarItem)
        Private ReadOnly mGroup As UltraExplorerBarGroup
        Friend Sub New(owner As UltraExplorerBarGroup)
            mGroup = owner
        End Sub
        Protected Overrides Function KeyOf(item As UltraExplorerBarItem) As String
            Return item.Key
        End Function
        Protected Overrides Sub Attach(item As UltraExplorerBarItem)
            item.Group = mGroup
        End Sub
        Protected Overrides Sub Changed()
            If mGroup.Bar IsNot Nothing Then mGroup.Bar.Rebuild()
        End Sub
    End Class

    Public Class UltraExplorerBarGroup
        Private mText As String = ""
        Private mVisible As Boolean = True
        Friend Bar As UltraExplorerBar
        Public Property Key As String
        Public ReadOnly Property Items As UltraExplorerBarItemsCollection
        Public Sub New()
            Items = New UltraExplorerBarItemsCollection(Me)
        End Sub
        Public Sub New(key As String)
            Me.New()
            Me.Key = key
        End Sub
        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
                If Bar IsNot Nothing Then Bar.Rebuild()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If Bar IsNot Nothing Then Bar.Rebuild()
            End Set
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return If(Bar Is Nothing, -1, Bar.Groups.IndexOf(Me))
            End Get
        End Property
    End Class

    Public Class UltraExplorerBarGroupsCollection
        Inherits KeyedItemsCollection(Of UltraExplorerBarGroup)
        Private ReadOnly mBar As UltraExplorerBar
        Friend Sub New(owner As UltraExplorerBar)
            mBar = owner
        End Sub
        Protected Overrides Function KeyOf(item As UltraExplorerBarGroup) As String
            Return item.Key
        End Function
        Protected Overrides Sub Attach(item As UltraExplorerBarGroup)
            item.Bar = mBar
        End Sub
        Protected Overrides Sub Changed()
            mBar.Rebuild()
        End Sub
    End Class

    ''' <summary>Groups shown as captions with their visible items as buttons below; a click on an item raises ItemClick.</summary>
    Public Class UltraExplorerBar
        Inherits Panel
        Implements ISupportInitialize
        Private mInit As Boolean
        Public Event ItemClick As EventHandler(Of ItemEventArgs)

        Public ReadOnly Property Groups As UltraExplorerBarGroupsCollection
        Public ReadOnly Property GroupSettings As New GroupSettings
        Public Property Appearance As Appearance
        Public Property ColumnSpacing As Integer
        Public Property GroupSpacing As Integer
        Public Property ImageSizeLarge As Size = New Size(32, 32)
        ''' <summary>
        ''' The bar style is only stored, and Rebuild always draws the same list of captions and
        ''' buttons. In Infragistics, styles such as Listbar or OutlookNavigationPane change the
        ''' whole look and behaviour of the control.
        ''' </summary>
        Public Property Style As UltraExplorerBarStyle

        Public Sub New()
            Groups = New UltraExplorerBarGroupsCollection(Me)
            AutoScroll = True
            BackColor = SystemColors.Window
        End Sub

        Friend Sub Rebuild()
            If mInit Then Return
            SuspendLayout()
            For Each c As Control In Controls.Cast(Of Control).ToList()
                c.Dispose()
            Next
            Controls.Clear()
            Dim y = 4
            Dim w = Math.Max(40, ClientSize.Width - 8)
            ' Item images are drawn at no more than 24 pixels a side, whatever ImageSizeLarge asks
            ' for.
            Dim imgSide = Math.Min(24, Math.Min(ImageSizeLarge.Width, ImageSizeLarge.Height))
            For Each g In Groups
                If Not g.Visible Then Continue For
                ' Each group is drawn as a plain label, so it is always expanded and clicking its
                ' caption does nothing. In the Infragistics ExplorerBar style, a group can be
                ' collapsed and expanded from its header.
                Dim head As New Label With {.Text = g.Text, .Font = New Font(Font, FontStyle.Bold), .BackColor = SystemColors.ActiveCaption,
                    .ForeColor = SystemColors.ActiveCaptionText, .TextAlign = ContentAlignment.MiddleLeft, .Location = New Point(4, y),
                    .Size = New Size(w, 22), .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right}
                Controls.Add(head)
                y += 24
                For Each it In g.Items
                    If Not it.Visible Then Continue For
                    Dim b As New Button With {.Text = it.Text, .Tag = it, .FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleLeft,
                        .Location = New Point(4, y), .Size = New Size(w, imgSide + 8), .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right}
                    b.FlatAppearance.BorderSize = 0
                    Dim app = it.Settings.AppearancesLarge.Appearance
                    If app IsNot Nothing AndAlso app.Bitmap IsNot Nothing Then
                        b.Image = New Bitmap(app.Bitmap, imgSide, imgSide)
                        b.ImageAlign = ContentAlignment.MiddleLeft
                        b.TextImageRelation = TextImageRelation.ImageBeforeText
                    End If
                    AddHandler b.Click, AddressOf ItemButtonClick
                    Controls.Add(b)
                    y += b.Height + 2
                Next
                y += 6 + GroupSpacing
            Next
            ResumeLayout()
        End Sub

        Private Sub ItemButtonClick(sender As Object, e As EventArgs)
            RaiseEvent ItemClick(Me, New ItemEventArgs(CType(CType(sender, Control).Tag, UltraExplorerBarItem)))
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Rebuild()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = False
            Rebuild()
        End Sub
    End Class

End Namespace
