' Replacement of the Infragistics controls built on Windows Forms: UltraTabControl
' (Infragistics.Win.UltraWinTabControl) as a panel with a strip of tab buttons over its pages.
Imports System.ComponentModel
Imports System.Linq

Namespace Infragistics.Win.UltraWinTabControl

    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Tab As UltraTab
        Public ReadOnly Property PreviousSelectedTab As UltraTab
        Public Sub New(tab As UltraTab, previous As UltraTab)
            Me.Tab = tab : PreviousSelectedTab = previous
        End Sub
    End Class

    ''' <summary>The container of one tab's controls.</summary>
    Public Class UltraTabPageControl
        Inherits Panel
        Public Property Tab As UltraTab
    End Class

    ''' <summary>Controls shared by all tabs (the forms put none there).</summary>
    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    Public Class UltraTab
        Private mText As String = ""
        Private mVisible As Boolean = True
        Private mPage As UltraTabPageControl
        Friend Owner As UltraTabControl
        Public Property Key As String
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
                mText = value
                If Owner IsNot Nothing Then Owner.Rebuild()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If Owner IsNot Nothing Then Owner.TabVisibilityChanged(Me)
            End Set
        End Property
        Public Property TabPage As UltraTabPageControl
            Get
                Return mPage
            End Get
            Set(value As UltraTabPageControl)
                mPage = value
                If value IsNot Nothing Then value.Tab = Me
                If Owner IsNot Nothing Then Owner.Rebuild()
            End Set
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.Tabs.IndexOf(Me))
            End Get
        End Property
        Public Property Selected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
            Set(value As Boolean)
                If value AndAlso Owner IsNot Nothing Then Owner.SelectedTab = Me
            End Set
        End Property
        Public Overrides Function ToString() As String
            Return mText
        End Function
    End Class

    Public Class UltraTabsCollection
        Inherits KeyedItemsCollection(Of UltraTab)
        Private ReadOnly mOwner As UltraTabControl
        Friend Sub New(owner As UltraTabControl)
            mOwner = owner
        End Sub
        Protected Overrides Function KeyOf(item As UltraTab) As String
            Return item.Key
        End Function
        Protected Overrides Sub Attach(item As UltraTab)
            item.Owner = mOwner
        End Sub
        Protected Overrides Sub Changed()
            mOwner.Rebuild()
        End Sub
    End Class

    ''' <summary>A strip of toggle buttons (one per visible tab) above the selected tab's page.</summary>
    Public Class UltraTabControl
        Inherits Panel
        Implements ISupportInitialize
        Private Const StripHeight As Integer = 26
        Private ReadOnly mStrip As New FlowLayoutPanel With {.WrapContents = False, .AutoScroll = False, .Padding = New Padding(0), .Margin = New Padding(0)}
        Private mSelected As UltraTab
        Private mInit As Boolean
        Public Event SelectedTabChanged As EventHandler(Of SelectedTabChangedEventArgs)

        Public ReadOnly Property Tabs As UltraTabsCollection
        Public Property SharedControlsPage As UltraTabSharedControlsPage

        Public Sub New()
            Tabs = New UltraTabsCollection(Me)
            Controls.Add(mStrip)
        End Sub

        Public Property SelectedTab As UltraTab
            Get
                Return mSelected
            End Get
            Set(value As UltraTab)
                If value Is mSelected Then Return
                Dim previous = mSelected
                mSelected = value
                ShowSelected()
                RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(value, previous))
            End Set
        End Property

        Friend Sub TabVisibilityChanged(t As UltraTab)
            If Not t.Visible AndAlso t Is mSelected Then
                SelectedTab = Tabs.FirstOrDefault(Function(x) x.Visible)
            End If
            Rebuild()
        End Sub

        Friend Sub Rebuild()
            If mInit Then Return
            mStrip.SuspendLayout()
            For Each c As Control In mStrip.Controls.Cast(Of Control).ToList()
                c.Dispose()
            Next
            mStrip.Controls.Clear()
            For Each t In Tabs
                If Not t.Visible Then Continue For
                Dim b As New RadioButton With {.Appearance = System.Windows.Forms.Appearance.Button, .AutoSize = True, .Text = t.Text, .Tag = t,
                    .Margin = New Padding(0, 2, 2, 0), .Checked = (t Is mSelected), .FlatStyle = FlatStyle.System}
                AddHandler b.Click, AddressOf TabButtonClick
                mStrip.Controls.Add(b)
            Next
            mStrip.ResumeLayout()
            If mSelected Is Nothing OrElse Not Tabs.Contains(mSelected) Then
                mSelected = Tabs.FirstOrDefault(Function(x) x.Visible)
            End If
            ShowSelected()
        End Sub

        Private Sub TabButtonClick(sender As Object, e As EventArgs)
            SelectedTab = CType(CType(sender, Control).Tag, UltraTab)
        End Sub

        Private Sub ShowSelected()
            For Each b As RadioButton In mStrip.Controls
                b.Checked = (b.Tag Is mSelected)
            Next
            For Each c As Control In Controls
                If TypeOf c Is UltraTabPageControl Then
                    c.Visible = mSelected IsNot Nothing AndAlso c Is mSelected.TabPage
                ElseIf TypeOf c Is UltraTabSharedControlsPage Then
                    ' This stub always hides the shared controls page, whereas in Infragistics the
                    ' controls on that page show on every tab.
                    c.Visible = False
                End If
            Next
            PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Dim r = ClientRectangle
            mStrip.Bounds = New Rectangle(0, 0, r.Width, StripHeight)
            For Each c As Control In Controls
                If TypeOf c Is UltraTabPageControl Then c.Bounds = New Rectangle(0, StripHeight, r.Width, Math.Max(0, r.Height - StripHeight))
            Next
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' A shared controls page is never any tab's TabPage, so this also leaves it hidden
            ' when it is added, unlike Infragistics, where its controls appear on all tabs.
            If TypeOf e.Control Is UltraTabPageControl OrElse TypeOf e.Control Is UltraTabSharedControlsPage Then
                e.Control.Visible = mSelected IsNot Nothing AndAlso e.Control Is mSelected.TabPage
            End If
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
