' Replacement of the Infragistics controls built on Windows Forms: UltraCombo
' (Infragistics.Win.UltraWinGrid) as a ComboBox listing the rows of its data source, drawn in the
' visible columns of DisplayLayout.Bands(0); Value is the ValueMember field of the chosen row.
Imports System.ComponentModel
Imports System.Linq

Namespace Infragistics.Win.UltraWinGrid

    Public Class UltraCombo
        Inherits ComboBox
        Implements IValueList, ISupportInitialize

        Private ReadOnly mLayout As New UltraGridLayout(Nothing)
        Private mDataSource As Object
        Private mDataMember As String = ""
        Private mDisplayMember As String = ""
        Private mValueMember As String = ""
        Private mTable As DataTable
        Private mList As IList
        Private mLastValue As Object
        Private mBinding As Boolean

        Public Event InitializeLayout As EventHandler(Of InitializeLayoutEventArgs)
        ''' <summary>Raised when Value changes, by choice, typing or the program.</summary>
        Public Event ValueChanged As EventHandler

        ''' <summary>
        ''' This stub only stores the value and nothing here reads it, so typed text keeps its case,
        ''' whereas the Infragistics UltraCombo changes the case of what is typed to match this
        ''' setting.
        ''' </summary>
        Public Property CharacterCasing As CharacterCasing
        ''' <summary>
        ''' This stub only stores the value and does not change how the combo is drawn, whereas
        ''' Infragistics draws the control in the chosen display style.
        ''' </summary>
        Public Property DisplayStyle As EmbeddableElementDisplayStyle

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDown
            DrawMode = DrawMode.OwnerDrawFixed
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
            Get
                Return mLayout
            End Get
        End Property

        Public Shadows Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                mDataSource = value
                Bind(True)
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return mDataMember
            End Get
            Set(value As String)
                mDataMember = If(value, "")
                Bind(True)
            End Set
        End Property

        Public Shadows Property DisplayMember As String
            Get
                Return mDisplayMember
            End Get
            Set(value As String)
                mDisplayMember = If(value, "")
                Bind(False)
            End Set
        End Property

        Public Shadows Property ValueMember As String
            Get
                Return mValueMember
            End Get
            Set(value As String)
                mValueMember = If(value, "")
                Bind(False)
            End Set
        End Property

        Public Sub DataBind()
            Bind(True)
        End Sub

        ''' <summary>Refills the list from the data source; a new source also rebuilds the layout and raises InitializeLayout.</summary>
        Private Sub Bind(newSource As Boolean)
            Dim keep = Value
            mBinding = True
            Try
                mTable = Nothing : mList = Nothing
                If TypeOf mDataSource Is DataSet Then
                    Dim ds = CType(mDataSource, DataSet)
                    If ds.Tables.Count > 0 Then mTable = If(mDataMember <> "" AndAlso ds.Tables.Contains(mDataMember), ds.Tables(mDataMember), ds.Tables(0))
                ElseIf TypeOf mDataSource Is DataTable Then
                    mTable = CType(mDataSource, DataTable)
                ElseIf TypeOf mDataSource Is DataView Then
                    mTable = CType(mDataSource, DataView).Table
                    mList = CType(mDataSource, DataView)
                ElseIf TypeOf mDataSource Is IList Then
                    mList = CType(mDataSource, IList)
                End If
                If mTable IsNot Nothing AndAlso mList Is Nothing Then mList = mTable.DefaultView
                BeginUpdate()
                Items.Clear()
                If mList IsNot Nothing Then
                    For Each item In mList
                        Items.Add(New ComboRow(Me, item))
                    Next
                End If
                EndUpdate()
                If newSource Then
                    mLayout.Bands.Clear()
                    Dim band As New UltraGridBand(mLayout, 0, If(mTable Is Nothing, "Band 0", mTable.TableName), Nothing)
                    If mTable IsNot Nothing Then
                        For Each dc As DataColumn In mTable.Columns
                            band.Columns.Add(New UltraGridColumn(band, dc.ColumnName, band.Columns.Count, Nothing, True) With {.DataType = dc.DataType})
                        Next
                    End If
                    mLayout.Bands.Add(band)
                End If
                SelectedIndex = -1
                Text = ""
                If keep IsNot Nothing Then SelectValue(keep)
            Finally
                mBinding = False
            End Try
            mLastValue = Value
            If newSource AndAlso mDataSource IsNot Nothing Then RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(mLayout))
            UpdateDropDownWidth()
        End Sub

        Friend Function Field(item As Object, member As String) As Object
            If item Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(member) Then
                Dim drv0 = TryCast(item, DataRowView)
                Return If(drv0 IsNot Nothing, drv0(0), item)
            End If
            Dim drv = TryCast(item, DataRowView)
            If drv IsNot Nothing Then Return If(drv.Row.Table.Columns.Contains(member), drv(member), Nothing)
            Dim pd = TypeDescriptor.GetProperties(item)(member)
            Return If(pd Is Nothing, item, pd.GetValue(item))
        End Function

        Private Function SelectValue(v As Object) As Boolean
            For i = 0 To Items.Count - 1
                If UltraGridColumn.SameValue(Field(CType(Items(i), ComboRow).Item, mValueMember), v) Then
                    SelectedIndex = i
                    Return True
                End If
            Next
            Return False
        End Function

        ''' <summary>The ValueMember field of the chosen row; the typed text when it matches no row; Nothing when empty.</summary>
        Public Property Value As Object
            Get
                If SelectedIndex >= 0 AndAlso SelectedIndex < Items.Count Then
                    Dim v = Field(CType(Items(SelectedIndex), ComboRow).Item, mValueMember)
                    If v IsNot Nothing Then Return v
                End If
                If Text <> "" Then Return Text
                Return Nothing
            End Get
            Set(v As Object)
                If v Is Nothing OrElse TypeOf v Is DBNull Then
                    SelectedIndex = -1
                    Text = ""
                ElseIf Not SelectValue(v) Then
                    SelectedIndex = -1
                    Text = CStr(v)
                End If
                CheckValueChanged()
            End Set
        End Property

        ''' <summary>The chosen row (its Cells read the data source fields).</summary>
        Public ReadOnly Property SelectedRow As ComboRow
            Get
                Return If(SelectedIndex >= 0, CType(Items(SelectedIndex), ComboRow), Nothing)
            End Get
        End Property

        Public ReadOnly Property ActiveRow As ComboRow
            Get
                Return SelectedRow
            End Get
        End Property

        Public ReadOnly Property Rows As List(Of ComboRow)
            Get
                Return Items.Cast(Of ComboRow).ToList()
            End Get
        End Property

        Private Sub CheckValueChanged()
            If mBinding Then Return
            Dim v = Value
            If Object.Equals(v, mLastValue) Then Return
            mLastValue = v
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            CheckValueChanged()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            CheckValueChanged()
        End Sub

        Public Function GetPairs() As List(Of KeyValuePair(Of Object, String)) Implements IValueList.GetPairs
            Dim l As New List(Of KeyValuePair(Of Object, String))
            For Each r As ComboRow In Items
                l.Add(New KeyValuePair(Of Object, String)(Field(r.Item, mValueMember), r.ToString()))
            Next
            Return l
        End Function

        Private Function VisibleColumns() As List(Of UltraGridColumn)
            If mLayout.Bands.Count = 0 Then Return New List(Of UltraGridColumn)
            Return mLayout.Bands(0).Columns.Where(Function(c) Not c.Hidden).ToList()
        End Function

        Private Sub UpdateDropDownWidth()
            Dim w = VisibleColumns().Sum(Function(c) Math.Max(20, c.Width))
            DropDownWidth = Math.Max(Width, Math.Min(w, 1000))
        End Sub

        Protected Overrides Sub OnDropDown(e As EventArgs)
            UpdateDropDownWidth()
            MyBase.OnDropDown(e)
        End Sub

        ''' <summary>Draws a list row as its visible columns side by side (just the display text when one column is visible).</summary>
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim r = CType(Items(e.Index), ComboRow)
                Dim cols = VisibleColumns()
                Dim fore = If((e.State And DrawItemState.Selected) <> 0, SystemColors.HighlightText, ForeColor)
                If cols.Count <= 1 OrElse (e.State And DrawItemState.ComboBoxEdit) <> 0 Then
                    TextRenderer.DrawText(e.Graphics, r.ToString(), Font, e.Bounds, fore, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                Else
                    Dim x = e.Bounds.X
                    For Each c In cols
                        Dim w = Math.Max(20, c.Width)
                        Dim cellRect As New Rectangle(x, e.Bounds.Y, w - 2, e.Bounds.Height)
                        TextRenderer.DrawText(e.Graphics, c.DisplayText(Field(r.Item, c.Key)), Font, cellRect, fore, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                        x += w
                    Next
                End If
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>One list row of an UltraCombo.</summary>
    Public Class ComboRow
        Private ReadOnly mOwner As UltraCombo
        Public ReadOnly Property Item As Object
        Friend Sub New(owner As UltraCombo, item As Object)
            mOwner = owner : Me.Item = item
        End Sub
        Public ReadOnly Property ListObject As Object
            Get
                Return Item
            End Get
        End Property
        ''' <summary>Field values by column key or index.</summary>
        Public ReadOnly Property Cells(key As Object) As ComboCell
            Get
                Dim name As String = If(TypeOf key Is String, CStr(key), mOwner.DisplayLayout.Bands(0).Columns(CInt(key)).Key)
                Return New ComboCell(mOwner.Field(Item, name))
            End Get
        End Property
        Public Overrides Function ToString() As String
            Dim v = mOwner.Field(Item, If(mOwner.DisplayMember <> "", mOwner.DisplayMember, mOwner.ValueMember))
            Return If(v Is Nothing OrElse TypeOf v Is DBNull, "", Convert.ToString(v))
        End Function
    End Class

    Public Class ComboCell
        Public ReadOnly Property Value As Object
        Friend Sub New(value As Object)
            Me.Value = value
        End Sub
        Public ReadOnly Property Text As String
            Get
                Return If(Value Is Nothing OrElse TypeOf Value Is DBNull, "", Convert.ToString(Value))
            End Get
        End Property
    End Class

End Namespace
