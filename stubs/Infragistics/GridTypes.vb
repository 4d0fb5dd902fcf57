' Replacement of the Infragistics controls built on Windows Forms: the layout, band, column, row and
' cell objects and the event arguments of Infragistics.Win.UltraWinGrid, shared by UltraGrid and
' UltraCombo. Columns and cells of an UltraGrid act on its DataGridView columns and cells.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinGrid

#Region "Enumerations"
    Public Enum AutoFitStyle
        None = 0
        ResizeAllColumns
        ExtendLastColumn
    End Enum
    Public Enum ScrollStyle
        [Default] = 0
        Immediate
        Deferred
    End Enum
    Public Enum ScrollBounds
        ScrollToLastItem = 0
        ScrollToFill
    End Enum
    Public Enum HeaderClickAction
        [Default] = 0
        [Select]
        SortSingle
        SortMulti
        ExternalSortSingle
        ExternalSortMulti
    End Enum
    Public Enum CellClickAction
        [Default] = 0
        Edit
        RowSelect
        CellSelect
        EditAndSelectText
    End Enum
    Public Enum ViewStyleBand
        Vertical = 0
        Horizontal
        OutlookGroupBy
    End Enum
    Public Enum ViewStyle
        SingleBand = 0
        MultiBand
    End Enum
    Public Enum AllowAddNew
        [Default] = 0
        No
        Yes
        TemplateOnBottom
        TemplateOnTop
        FixedAddRowOnTop
        FixedAddRowOnBottom
    End Enum
    Public Enum Activation
        AllowEdit = 0
        ActivateOnly
        NoEdit
        Disabled
    End Enum
    Public Enum RowSelectorHeaderStyle
        [Default] = 0
        None
        SeparateElement
        ExtendFirstColumn
        ColumnChooserButton
    End Enum
    Public Enum RowConnectorStyle
        [Default] = 0
        None
        Dotted
        Dashed
        Solid
    End Enum
    Public Enum MergedCellStyle
        [Default] = 0
        Never
        Always
        OnlyWhenSorted
    End Enum
    Public Enum MergedCellEvaluationType
        [Default] = 0
        MergeSameValue
        MergeSameText
    End Enum
    Public Enum TabNavigation
        NextCell = 0
        NextControl
        NextControlOnLastCell
    End Enum
    Public Enum RowSelectorNumberStyle
        None = 0
        DataRowIndex
        ListIndex
        RowIndex
        VisibleIndex
    End Enum
    Public Enum UltraGridAction
        FirstRowInGrid = 0
        LastRowInGrid
        PrevRow
        NextRow
        FirstCellInGrid
        LastCellInGrid
    End Enum
    Public Enum AllowRowSummaries
        [Default] = 0
        [False]
        [True]
        SingleSummary
        BasedOnDataType
    End Enum
    Public Enum ColumnStyle
        [Default] = 0
        Edit
        CheckBox
        DropDown
        DropDownList
        DropDownValidate
        DropDownCalendar
        Button
        EditButton
        [Integer]
        [Double]
    End Enum
    <Flags> Public Enum SummaryDisplayAreas
        None = 0
        Top = 1
        TopFixed = 2
        Bottom = 4
        BottomFixed = 8
        InGroupByRows = 16
    End Enum
    Public Enum SelectType
        [Default] = 0
        None
        [Single]
        Extended
    End Enum
    Public Enum GroupBySummaryDisplayStyle
        [Default] = 0
        Text
        SummaryCells
        SummaryCellsAlwaysBelowDescription
    End Enum
    Public Enum TipStyle
        [Default] = 0
        Show
        Hide
    End Enum
    Public Enum Scrollbars
        [Default] = 0
        None
        Horizontal
        Vertical
        Both
        Automatic
    End Enum
#End Region

#Region "Layout"
    Public Class GroupByBox
        Public Property Appearance As Appearance
        Public Property BandLabelAppearance As Appearance
        Public Property PromptAppearance As Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property Hidden As Boolean = True
    End Class

    ''' <summary>Behaviour settings of all bands; the grid applies the edit, add, delete, select and sort ones after each binding.</summary>
    Public Class UltraGridOverride
        Public Property ActiveCellAppearance As Appearance
        Public Property ActiveRowAppearance As Appearance
        Public Property CardAreaAppearance As Appearance
        Public Property CellAppearance As Appearance
        Public Property GroupByRowAppearance As Appearance
        Public Property HeaderAppearance As Appearance
        Public Property RowAppearance As Appearance
        Public Property RowSelectorAppearance As Appearance
        Public Property SelectedRowAppearance As Appearance
        Public Property TemplateAddRowAppearance As Appearance
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowDelete As DefaultableBoolean
        Public Property AllowUpdate As DefaultableBoolean
        Public Property AllowRowSummaries As AllowRowSummaries
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property CellSpacing As Integer
        Public Property GroupBySummaryDisplayStyle As GroupBySummaryDisplayStyle
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property RowSelectorHeaderStyle As RowSelectorHeaderStyle
        Public Property RowSelectorNumberStyle As RowSelectorNumberStyle
        Public Property RowSelectors As DefaultableBoolean
        Public Property RowSpacingAfter As Integer
        Public Property RowSpacingBefore As Integer
        Public Property SelectTypeCell As SelectType
        Public Property SelectTypeCol As SelectType
        Public Property SelectTypeRow As SelectType
        Public Property SummaryDisplayArea As SummaryDisplayAreas
        Public Property TipStyleScroll As TipStyle
    End Class

    Public Class UltraGridLayout
        Friend Grid As UltraGrid
        Public Property Appearance As Appearance
        Public Property AutoFitStyle As AutoFitStyle
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionVisible As DefaultableBoolean
        Public ReadOnly Property GroupByBox As New GroupByBox
        Public Property InterBandSpacing As Integer
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public ReadOnly Property Override As New UltraGridOverride
        Public Property RowConnectorColor As Color
        Public Property RowConnectorStyle As RowConnectorStyle
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property Scrollbars As Scrollbars
        Public Property TabNavigation As TabNavigation
        Public Property ViewStyle As ViewStyle
        Public Property ViewStyleBand As ViewStyleBand
        Public ReadOnly Property ValueLists As New ValueListsCollection
        Public ReadOnly Property Bands As New BandsCollection
        Friend Sub New(grid As UltraGrid)
            Me.Grid = grid
        End Sub
    End Class

    Public Class BandsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraGridBand)
        Default Public Overloads ReadOnly Property Item(key As String) As UltraGridBand
            Get
                For Each b In Me
                    If String.Equals(b.Key, key, StringComparison.OrdinalIgnoreCase) Then Return b
                Next
                Throw New ArgumentException("Key not found: " & key)
            End Get
        End Property
    End Class

    Public Class UltraGridBand
        Public ReadOnly Property Key As String
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property Layout As UltraGridLayout
        Public ReadOnly Property Columns As ColumnsCollection
        ''' <summary>The DataGridView that shows the band's rows (Nothing for a combo).</summary>
        Friend View As DataGridView
        Friend Sub New(layout As UltraGridLayout, index As Integer, key As String, view As DataGridView)
            Me.Layout = layout : Me.Index = index : Me.Key = key : Me.View = view
            Columns = New ColumnsCollection(Me)
        End Sub
    End Class

    Public Class ColumnsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraGridColumn)
        Private ReadOnly mBand As UltraGridBand
        Friend Sub New(band As UltraGridBand)
            mBand = band
        End Sub
        Default Public Overloads ReadOnly Property Item(key As String) As UltraGridColumn
            Get
                Dim c = Find(key)
                If c Is Nothing Then Throw New ArgumentException("Key not found: " & key)
                Return c
            End Get
        End Property
        Friend Function Find(key As String) As UltraGridColumn
            For Each c In Me
                If String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function
        Public Function Exists(key As String) As Boolean
            Return Find(key) IsNot Nothing
        End Function
        ''' <summary>Adds an unbound column; its cell values live in the rows.</summary>
        Public Overloads Function Add(key As String, caption As String) As UltraGridColumn
            Dim dc As DataGridViewColumn = Nothing
            If mBand.View IsNot Nothing Then
                dc = New DataGridViewTextBoxColumn With {.Name = key, .HeaderText = caption}
                mBand.View.Columns.Add(dc)
            End If
            Dim c As New UltraGridColumn(mBand, key, Count, dc, False)
            c.Header.Caption = caption
            Add(c)
            Return c
        End Function
        Public Overloads Function Add(key As String) As UltraGridColumn
            Return Add(key, key)
        End Function
    End Class

    Public Class ColumnHeader
        Private ReadOnly mColumn As UltraGridColumn
        Private mCaption As String
        Friend Sub New(column As UltraGridColumn)
            mColumn = column
        End Sub
        Public Property Caption As String
            Get
                Return If(mCaption, mColumn.Key)
            End Get
            Set(value As String)
                mCaption = value
                If mColumn.GridColumn IsNot Nothing Then mColumn.GridColumn.HeaderText = value
            End Set
        End Property
    End Class

    Public Class UltraGridColumn
        Private mHidden As Boolean
        Private mWidth As Integer = 100
        Private mFormat As String
        Private mActivation As Activation
        Private mStyle As ColumnStyle
        Private mValueList As IValueList
        Private WithEvents mCellAppearance As Appearance
        Public ReadOnly Property Band As UltraGridBand
        Public ReadOnly Property Key As String
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property Header As ColumnHeader
        ''' <summary>True when the column shows a field of the data source.</summary>
        Public ReadOnly Property IsBound As Boolean
        Private mDataType As Type = GetType(String)
        Public Property DefaultCellValue As Object
        Public Property MergedCellStyle As MergedCellStyle
        Public Property MergedCellEvaluationType As MergedCellEvaluationType
        Friend GridColumn As DataGridViewColumn

        Public Property DataType As Type
            Get
                Return mDataType
            End Get
            Set(value As Type)
                mDataType = value
                If GridColumn IsNot Nothing AndAlso Not IsBound Then GridColumn.ValueType = value
            End Set
        End Property

        Friend Sub New(band As UltraGridBand, key As String, index As Integer, gridColumn As DataGridViewColumn, bound As Boolean)
            Me.Band = band : Me.Key = key : Me.Index = index : Me.GridColumn = gridColumn : IsBound = bound
            Header = New ColumnHeader(Me)
            If gridColumn IsNot Nothing Then
                gridColumn.Tag = Me
                mWidth = gridColumn.Width
                If gridColumn.ValueType IsNot Nothing Then mDataType = gridColumn.ValueType
            End If
        End Sub

        ''' <summary>Takes over a new DataGridView column and applies this column's settings to it.</summary>
        Friend Sub Attach(dc As DataGridViewColumn)
            GridColumn = dc
            dc.Tag = Me
            If Not IsBound Then dc.ValueType = mDataType
            Header.Caption = Header.Caption
            Hidden = mHidden : Width = mWidth : Format = mFormat : CellActivation = mActivation
            If mCellAppearance IsNot Nothing Then ApplyAppearance()
            If mStyle <> ColumnStyle.Default Then Style = mStyle
        End Sub

        Public Property Hidden As Boolean
            Get
                Return mHidden
            End Get
            Set(value As Boolean)
                mHidden = value
                If GridColumn IsNot Nothing Then GridColumn.Visible = Not value
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return mWidth
            End Get
            Set(value As Integer)
                mWidth = value
                If GridColumn IsNot Nothing AndAlso value > 0 Then
                    GridColumn.Width = value
                    GridColumn.FillWeight = Math.Max(1, value)
                End If
            End Set
        End Property
        Public Property Format As String
            Get
                Return mFormat
            End Get
            Set(value As String)
                mFormat = value
                If GridColumn IsNot Nothing Then GridColumn.DefaultCellStyle.Format = value
            End Set
        End Property
        ''' <summary>NoEdit and Disabled make the cells read-only; Disabled also greys them.</summary>
        Public Property CellActivation As Activation
            Get
                Return mActivation
            End Get
            Set(value As Activation)
                mActivation = value
                If GridColumn IsNot Nothing Then
                    ' Disabled only makes the column read-only and grey here, so its cells can
                    ' still become the current cell. In Infragistics, a Disabled cell cannot be
                    ' activated at all.
                    GridColumn.ReadOnly = value >= Activation.NoEdit
                    If value = Activation.Disabled Then GridColumn.DefaultCellStyle.ForeColor = SystemColors.GrayText
                End If
            End Set
        End Property
        Public Property CellAppearance As Appearance
            Get
                If mCellAppearance Is Nothing Then mCellAppearance = New Appearance
                Return mCellAppearance
            End Get
            Set(value As Appearance)
                mCellAppearance = value
                ApplyAppearance()
            End Set
        End Property
        Private Sub ApplyAppearance() Handles mCellAppearance.Changed
            If GridColumn IsNot Nothing AndAlso mCellAppearance IsNot Nothing Then mCellAppearance.ApplyTo(GridColumn.DefaultCellStyle)
        End Sub
        ''' <summary>The cell editor: CheckBox and Button change the column's cells; DropDownList and
        ''' DropDownCalendar edit through a drop-down.</summary>
        Public Property Style As ColumnStyle
            Get
                Return mStyle
            End Get
            Set(value As ColumnStyle)
                mStyle = value
                If Band.Layout.Grid IsNot Nothing Then Band.Layout.Grid.ColumnStyleChanged(Me)
            End Set
        End Property
        ''' <summary>The list whose display texts the cells show and whose values editing offers.</summary>
        Public Property ValueList As IValueList
            Get
                Return mValueList
            End Get
            Set(value As IValueList)
                mValueList = value
                If GridColumn IsNot Nothing Then GridColumn.DataGridView?.InvalidateColumn(GridColumn.Index)
            End Set
        End Property

        ''' <summary>Text of a value as a cell of this column shows it.</summary>
        Friend Function DisplayText(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If mValueList IsNot Nothing Then
                For Each p In mValueList.GetPairs()
                    If SameValue(p.Key, value) Then Return p.Value
                Next
            End If
            If Not String.IsNullOrEmpty(mFormat) AndAlso TypeOf value Is IFormattable AndAlso Not FormatFails(value) Then Return CType(value, IFormattable).ToString(mFormat, Nothing)
            Return Convert.ToString(value)
        End Function

        Friend Function FormatFails(value As Object) As Boolean
            If String.IsNullOrEmpty(mFormat) OrElse Not TypeOf value Is IFormattable Then Return False
            Try
                CType(value, IFormattable).ToString(mFormat, Nothing)
                Return False
            Catch ex As FormatException
                Return True
            End Try
        End Function

        Friend Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing OrElse TypeOf a Is DBNull OrElse TypeOf b Is DBNull Then Return False
            Return Object.Equals(a, b) OrElse String.Equals(Convert.ToString(a), Convert.ToString(b))
        End Function
    End Class
#End Region

#Region "Rows and cells"
    Public Class UltraGridRow
        Friend ReadOnly Grid As UltraGrid
        Friend ReadOnly Unbound As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Friend GridRow As DataGridViewRow
        ''' <summary>Identity of the row across re-sorting: its DataRow (or list item).</summary>
        Friend Key As Object
        Private mCells As CellsCollection
        Public ReadOnly Property Band As UltraGridBand
        ''' <summary>The data source item (a DataRowView for DataTable sources).</summary>
        Public Property ListObject As Object
        Public ReadOnly Property IsAddRow As Boolean

        Friend Sub New(grid As UltraGrid, band As UltraGridBand, listObject As Object, gridRow As DataGridViewRow, isAddRow As Boolean)
            Me.Grid = grid : Me.Band = band : Me.ListObject = listObject : Me.GridRow = gridRow : Me.IsAddRow = isAddRow
        End Sub

        Public ReadOnly Property Cells As CellsCollection
            Get
                If mCells Is Nothing Then mCells = New CellsCollection(Me)
                Return mCells
            End Get
        End Property

        ''' <summary>Position among the band's rows as shown (sorting changes it).</summary>
        Public ReadOnly Property Index As Integer
            Get
                Dim r = Grid.LocateRow(Me)
                Return If(r Is Nothing, -1, r.Index)
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Dim r = Grid.LocateRow(Me)
                Return r IsNot Nothing AndAlso r.Selected
            End Get
            Set(value As Boolean)
                Dim r = Grid.LocateRow(Me)
                If r IsNot Nothing Then r.Selected = value
            End Set
        End Property

        Public Property Hidden As Boolean
            Get
                Dim r = Grid.LocateRow(Me)
                Return r IsNot Nothing AndAlso Not r.Visible
            End Get
            Set(value As Boolean)
                Dim r = Grid.LocateRow(Me)
                If r IsNot Nothing Then Grid.SafeRowVisible(r, Not value)
            End Set
        End Property

        Public Sub Activate()
            Grid.ActiveRow = Me
        End Sub

        ''' <summary>Child rows are shown in the grid's lower pane for the active parent row.</summary>
        Public Sub ExpandAll()
        End Sub

        Public Function Delete() As Boolean
            Return Grid.DeleteRows(New UltraGridRow() {Me}, True)
        End Function
        Public Function Delete(displayPrompt As Boolean) As Boolean
            Return Grid.DeleteRows(New UltraGridRow() {Me}, displayPrompt)
        End Function
    End Class

    Public Class CellsCollection
        Private ReadOnly mRow As UltraGridRow
        Private ReadOnly mCells As New Dictionary(Of UltraGridColumn, UltraGridCell)
        Friend Sub New(row As UltraGridRow)
            mRow = row
        End Sub
        Friend Sub ReapplyAll()
            For Each c In mCells.Values : c.Reapply() : Next
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
            Get
                Return Item(mRow.Band.Columns(index))
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraGridCell
            Get
                Return Item(mRow.Band.Columns(key))
            End Get
        End Property
        Default Public ReadOnly Property Item(column As UltraGridColumn) As UltraGridCell
            Get
                Dim c As UltraGridCell = Nothing
                If Not mCells.TryGetValue(column, c) Then
                    c = New UltraGridCell(mRow, column)
                    mCells(column) = c
                End If
                Return c
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return mRow.Band.Columns.Count
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return mRow.Band.Columns.Exists(key)
        End Function
    End Class

    Public Class UltraGridCell
        Private WithEvents mAppearance As Appearance
        Private mActivation As Activation
        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property Column As UltraGridColumn

        Friend Sub New(row As UltraGridRow, column As UltraGridColumn)
            Me.Row = row : Me.Column = column
        End Sub

        Friend ReadOnly Property GridCell As DataGridViewCell
            Get
                Dim r = Row.Grid.LocateRow(Row)
                If r Is Nothing OrElse Column.GridColumn Is Nothing OrElse Column.GridColumn.Index < 0 Then Return Nothing
                Return r.Cells(Column.GridColumn.Index)
            End Get
        End Property

        ''' <summary>The cell's value: the data source field of a bound column (writes go to the DataRow), else the row's own store.</summary>
        Public Property Value As Object
            Get
                Return Row.Grid.GetCellValue(Me)
            End Get
            Set(v As Object)
                Row.Grid.SetCellValue(Me, v)
            End Set
        End Property

        ''' <summary>
        ''' The storeInUndo argument is ignored, and the value is simply assigned, so no undo entry
        ''' is ever recorded. In Infragistics, passing True lets the change be undone.
        ''' </summary>
        Public Sub SetValue(v As Object, storeInUndo As Boolean)
            Value = v
        End Sub

        ''' <summary>The text shown, or the text being typed while the cell is in edit mode.</summary>
        Public ReadOnly Property Text As String
            Get
                Dim gc = GridCell
                If gc IsNot Nothing AndAlso gc.IsInEditMode AndAlso TypeOf gc Is DataGridViewCheckBoxCell Then Return Convert.ToString(CType(gc, IDataGridViewEditingCell).EditingCellFormattedValue)
                If gc IsNot Nothing AndAlso gc.IsInEditMode AndAlso gc.DataGridView.EditingControl IsNot Nothing Then Return gc.DataGridView.EditingControl.Text
                Return Column.DisplayText(Value)
            End Get
        End Property

        Public ReadOnly Property IsActiveCell As Boolean
            Get
                Return Row.Grid.IsActiveCell(Me)
            End Get
        End Property

        Public Sub Activate()
            Dim gc = GridCell
            If gc IsNot Nothing AndAlso gc.Visible Then gc.DataGridView.CurrentCell = gc
        End Sub

        Public Property Appearance As Appearance
            Get
                If mAppearance Is Nothing Then mAppearance = New Appearance
                Return mAppearance
            End Get
            Set(v As Appearance)
                mAppearance = v
                ApplyAppearance()
            End Set
        End Property
        Private Sub ApplyAppearance() Handles mAppearance.Changed
            Dim gc = GridCell
            If gc IsNot Nothing AndAlso mAppearance IsNot Nothing Then mAppearance.ApplyTo(gc.Style)
        End Sub
        ''' <summary>Re-applies this cell's look after the grid re-created its rows.</summary>
        Friend Sub Reapply()
            If mAppearance IsNot Nothing Then ApplyAppearance()
            If mActivation <> Activation.AllowEdit Then Activation = mActivation
        End Sub

        Public Property Activation As Activation
            Get
                Return If(mActivation <> Activation.AllowEdit, mActivation, Column.CellActivation)
            End Get
            Set(v As Activation)
                mActivation = v
                Dim gc = GridCell
                If gc IsNot Nothing Then
                    gc.ReadOnly = v >= Activation.NoEdit OrElse Column.CellActivation >= Activation.NoEdit
                    If v = Activation.Disabled Then gc.Style.ForeColor = SystemColors.GrayText
                End If
            End Set
        End Property
    End Class

    ''' <summary>The rows of a band in display order, without the empty add-row.</summary>
    Public Class RowsCollection
        Implements IEnumerable(Of UltraGridRow)
        Private ReadOnly mGrid As UltraGrid
        Private ReadOnly mBand As Integer
        Friend Sub New(grid As UltraGrid, band As Integer)
            mGrid = grid : mBand = band
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                If index < 0 OrElse index >= Count Then Throw New IndexOutOfRangeException("Row index " & index)
                Return mGrid.RowFor(mBand, mGrid.View(mBand).Rows(index))
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Dim v = mGrid.View(mBand)
                If v Is Nothing Then Return 0
                Return v.Rows.Count - If(v.AllowUserToAddRows AndAlso v.Rows.Count > 0 AndAlso v.Rows(v.Rows.Count - 1).IsNewRow, 1, 0)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of UltraGridRow) Implements IEnumerable(Of UltraGridRow).GetEnumerator
            Dim l As New List(Of UltraGridRow)
            For i = 0 To Count - 1 : l.Add(Item(i)) : Next
            Return l.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
        ''' <summary>Child rows are shown in the lower pane for the active parent row.</summary>
        Public Sub ExpandAll(recursive As Boolean)
        End Sub
    End Class

    Public Class SelectedRowsCollection
        Inherits List(Of UltraGridRow)
    End Class

    Public Class Selected
        Private ReadOnly mGrid As UltraGrid
        Friend Sub New(grid As UltraGrid)
            mGrid = grid
        End Sub
        Public ReadOnly Property Rows As SelectedRowsCollection
            Get
                Return mGrid.SelectedRowList()
            End Get
        End Property
    End Class
#End Region

#Region "Event arguments"
    Public Class InitializeLayoutEventArgs
        Inherits EventArgs
        Public ReadOnly Property Layout As UltraGridLayout
        Public Sub New(layout As UltraGridLayout)
            Me.Layout = layout
        End Sub
    End Class

    Public Class InitializeRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property ReInitialize As Boolean
        Public Sub New(row As UltraGridRow, reInitialize As Boolean)
            Me.Row = row : Me.ReInitialize = reInitialize
        End Sub
    End Class

    Public Class CellEventArgs
        Inherits EventArgs
        Public ReadOnly Property Cell As UltraGridCell
        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
    End Class

    Public Class RowEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As UltraGridRow
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
    End Class

    Public Class DoubleClickRowEventArgs
        Inherits RowEventArgs
        Public Sub New(row As UltraGridRow)
            MyBase.New(row)
        End Sub
    End Class

    Public Class BeforeRowsDeletedEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property Rows As UltraGridRow()
        ''' <summary>When True (the default) the user is asked to confirm the deletion.</summary>
        Public Property DisplayPromptMsg As Boolean
        Public Sub New(rows As UltraGridRow(), displayPromptMsg As Boolean)
            Me.Rows = rows : Me.DisplayPromptMsg = displayPromptMsg
        End Sub
    End Class
#End Region

End Namespace
