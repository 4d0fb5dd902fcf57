' Replacement of the Infragistics controls built on Windows Forms: UltraGrid
' (Infragistics.Win.UltraWinGrid) as a panel holding a DataGridView for band 0 and, when the data
' source's table has a child relation, a second DataGridView below it with the child rows (band 1)
' of the active parent row.
Imports System.ComponentModel
Imports System.Linq

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>
    ''' Band 1 appears in a second DataGridView docked below band 0 and lists only the child rows of
    ''' band 0's current row, whereas Infragistics' UltraGrid nests child rows under expandable
    ''' parent rows within one grid.
    ''' </summary>
    Public Class UltraGrid
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly mViews(1) As DataGridView
        Private ReadOnly mSources(1) As BindingSource
        Private ReadOnly mMaps(1) As Dictionary(Of Object, UltraGridRow)
        Private ReadOnly mAddRows(1) As UltraGridRow
        Private ReadOnly mSplitter As New Splitter With {.Dock = DockStyle.Bottom, .Visible = False}
        Private ReadOnly mDirty As New HashSet(Of UltraGridRow)
        ''' <summary>The add-row: clicking it adds a data row (defaults from DefaultCellValue) and puts it in edit.</summary>
        Private ReadOnly mAddStrip As New Label With {.Dock = DockStyle.Bottom, .Height = 22, .Visible = False, .Text = "Click here to add a new row",
            .BackColor = SystemColors.ControlLight, .ForeColor = SystemColors.GrayText, .TextAlign = ContentAlignment.MiddleLeft, .BorderStyle = BorderStyle.FixedSingle}
        Private ReadOnly mNewRows As New HashSet(Of UltraGridRow)
        Private ReadOnly mCurrentRows(1) As UltraGridRow
        Private ReadOnly mEditors As New HashSet(Of Control)
        Private mLayout As UltraGridLayout
        Private mDataSource As Object
        Private mDataMember As String = ""
        Private mActiveBand As Integer
        Private mSuppress As Integer
        Private mUpdatingCell As UltraGridCell
        Private mOverlayCombo As ComboBox
        Private mOverlayDate As DateTimePicker
        Private mOverlayView As DataGridView
        Private mOverlayCell As UltraGridCell
        Private mOverlayValues As List(Of Object)

        Public Event InitializeLayout As EventHandler(Of InitializeLayoutEventArgs)
        Public Event InitializeRow As EventHandler(Of InitializeRowEventArgs)
        Public Event AfterCellUpdate As EventHandler(Of CellEventArgs)
        Public Event CellChange As EventHandler(Of CellEventArgs)
        Public Event ClickCell As EventHandler(Of CellEventArgs)
        Public Event ClickCellButton As EventHandler(Of CellEventArgs)
        Public Event DoubleClickRow As EventHandler(Of DoubleClickRowEventArgs)
        Public Event AfterRowUpdate As EventHandler(Of RowEventArgs)
        Public Event BeforeRowsDeleted As EventHandler(Of BeforeRowsDeletedEventArgs)
        Public Event AfterRowsDeleted As EventHandler

        Public Sub New()
            mLayout = New UltraGridLayout(Me)
            For i = 0 To 1
                Dim v As New DataGridView With {.Dock = If(i = 0, DockStyle.Fill, DockStyle.Bottom), .BindingContext = New BindingContext(),
                    .AllowUserToDeleteRows = False, .AllowUserToAddRows = False, .BackgroundColor = SystemColors.Window,
                    .EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2, .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect,
                    .RowHeadersWidth = 24, .Visible = (i = 0), .Tag = i}
                mViews(i) = v
                mMaps(i) = New Dictionary(Of Object, UltraGridRow)
                AddHandler v.CellValueChanged, AddressOf View_CellValueChanged
                AddHandler v.CurrentCellChanged, AddressOf View_CurrentCellChanged
                AddHandler v.EditingControlShowing, AddressOf View_EditingControlShowing
                AddHandler v.CellFormatting, AddressOf View_CellFormatting
                AddHandler v.CellParsing, AddressOf View_CellParsing
                AddHandler v.CellClick, AddressOf View_CellClick
                AddHandler v.CellContentClick, AddressOf View_CellContentClick
                AddHandler v.CellDoubleClick, AddressOf View_CellDoubleClick
                AddHandler v.KeyDown, AddressOf View_KeyDown
                AddHandler v.Enter, AddressOf View_Enter
                AddHandler v.Leave, AddressOf View_Leave
                AddHandler v.DataError, AddressOf View_DataError
                AddHandler v.DataBindingComplete, AddressOf View_DataBindingComplete
                AddHandler v.Sorted, Sub(s, e) RestoreRows(BandOf(s))
                AddHandler v.ColumnAdded, Sub(s, e) QueueReattach(BandOf(s))
                AddHandler v.HandleCreated, Sub(s, e) QueueReattach(BandOf(s))
                AddHandler v.DefaultValuesNeeded, AddressOf View_DefaultValuesNeeded
                AddHandler v.Scroll, Sub() HideOverlay()
                AddHandler v.Click, Sub(s, e) OnClick(e)
                AddHandler v.DoubleClick, Sub(s, e) OnDoubleClick(e)
                AddHandler v.MouseHover, Sub(s, e) OnMouseHover(e)
                AddHandler v.MouseLeave, Sub(s, e) OnMouseLeave(e)
            Next
            Controls.Add(mViews(0))
            Controls.Add(mAddStrip)
            Controls.Add(mSplitter)
            Controls.Add(mViews(1))
            AddHandler mAddStrip.Click, Sub() AddNewRow()
        End Sub

#Region "Binding"
        Public ReadOnly Property DisplayLayout As UltraGridLayout
            Get
                Return mLayout
            End Get
        End Property

        ''' <summary>A DataSet (first table or DataMember), DataTable, DataView or list; setting it binds at once.</summary>
        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                mDataSource = value
                Bind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return mDataMember
            End Get
            Set(value As String)
                mDataMember = If(value, "")
                If mDataSource IsNot Nothing Then Bind()
            End Set
        End Property

        Public Sub DataBind()
            Bind()
        End Sub

        Friend ReadOnly Property View(band As Integer) As DataGridView
            Get
                Return If(band >= 0 AndAlso band <= 1, mViews(band), Nothing)
            End Get
        End Property

        Private Sub Bind()
            HideOverlay()
            mDirty.Clear()
            mCurrentRows(0) = Nothing : mCurrentRows(1) = Nothing
            mNewRows.Clear()
            For i = 1 To 0 Step -1
                Dim v = mViews(i)
                If v.IsCurrentCellInEditMode Then v.CancelEdit()
                v.DataSource = Nothing
                v.Columns.Clear()
                mMaps(i).Clear()
                mAddRows(i) = Nothing
                If mSources(i) IsNot Nothing Then RemoveHandler mSources(i).CurrentChanged, AddressOf Parent_CurrentChanged
                mSources(i) = Nothing
            Next
            mLayout.Bands.Clear()
            mActiveBand = 0
            mViews(1).Visible = False : mSplitter.Visible = False
            If mDataSource Is Nothing Then Return

            Dim table As DataTable = Nothing
            If TypeOf mDataSource Is DataSet Then
                Dim ds = CType(mDataSource, DataSet)
                If ds.Tables.Count = 0 Then Return
                table = If(mDataMember <> "" AndAlso ds.Tables.Contains(mDataMember), ds.Tables(mDataMember), ds.Tables(0))
                mSources(0) = New BindingSource(ds, table.TableName)
            ElseIf TypeOf mDataSource Is DataTable Then
                table = CType(mDataSource, DataTable)
                mSources(0) = New BindingSource(table, "")
            ElseIf TypeOf mDataSource Is DataView Then
                table = CType(mDataSource, DataView).Table
                mSources(0) = New BindingSource With {.Filter = CType(mDataSource, DataView).RowFilter, .DataSource = mDataSource}
            Else
                mSources(0) = New BindingSource(mDataSource, mDataMember)
            End If
            mViews(0).AutoGenerateColumns = True
            mViews(0).DataSource = mSources(0)
            mLayout.Bands.Add(MakeBand(0, If(table Is Nothing, "Band 0", table.TableName)))

            ' Only the first child relation of the bound table becomes a band here, and the child
            ' table's own relations are never followed, while UltraGrid adds a band for each child
            ' relation at every level of the hierarchy.
            If table IsNot Nothing AndAlso table.ChildRelations.Count > 0 Then
                Dim rel = table.ChildRelations(0)
                mSources(1) = New BindingSource(ChildRows(rel), "")
                mViews(1).AutoGenerateColumns = True
                mViews(1).DataSource = mSources(1)
                mViews(1).Height = Math.Max(60, Height * 2 \ 5)
                mViews(1).Visible = True : mSplitter.Visible = True
                mLayout.Bands.Add(MakeBand(1, rel.ChildTable.TableName))
                AddHandler mSources(0).CurrentChanged, AddressOf Parent_CurrentChanged
            End If

            ApplyOverride()
            RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(mLayout))
            ApplyOverride()
            For b = 0 To mLayout.Bands.Count - 1
                RaiseInitializeRows(b)
            Next
        End Sub

        Private Function MakeBand(index As Integer, key As String) As UltraGridBand
            Dim band As New UltraGridBand(mLayout, index, key, mViews(index))
            Dim cols = mViews(index).Columns.Cast(Of DataGridViewColumn).OrderBy(Function(c) c.Index).ToList()
            For Each dc In cols
                Dim key2 = If(String.IsNullOrEmpty(dc.DataPropertyName), dc.Name, dc.DataPropertyName)
                band.Columns.Add(New UltraGridColumn(band, key2, band.Columns.Count, dc, Not String.IsNullOrEmpty(dc.DataPropertyName)))
            Next
            Return band
        End Function

        Private Sub RaiseInitializeRows(band As Integer)
            Dim rows As New RowsCollection(Me, band)
            For Each r In rows
                RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(r, False))
            Next
        End Sub

        Private Sub Parent_CurrentChanged(sender As Object, e As EventArgs)
            mSources(1).DataSource = ChildRows(CType(mSources(0).List, DataView).Table.ChildRelations(0))
            If mLayout.Bands.Count > 1 Then Defer(Sub() RaiseInitializeRows(1))
        End Sub

        ''' <summary>The child rows of the parent band's current row; none when it has no current row.</summary>
        Private Function ChildRows(rel As DataRelation) As DataView
            Dim drv = TryCast(mSources(0).Current, DataRowView)
            Return If(drv IsNot Nothing, drv.CreateChildView(rel), New DataView(rel.ChildTable, "false", "", DataViewRowState.CurrentRows))
        End Function

        ''' <summary>Applies the Override settings that change behaviour to the views.</summary>
        Private Sub ApplyOverride()
            Dim o = mLayout.Override
            For i = 0 To mLayout.Bands.Count - 1
                Dim v = mViews(i)
                If i = 0 Then
                    mAddStrip.Visible = o.AllowAddNew <> AllowAddNew.Default AndAlso o.AllowAddNew <> AllowAddNew.No AndAlso
                        o.AllowUpdate <> DefaultableBoolean.False AndAlso mSources(0) IsNot Nothing AndAlso mSources(0).AllowNew
                    mAddStrip.Dock = If(o.AllowAddNew = AllowAddNew.FixedAddRowOnTop OrElse o.AllowAddNew = AllowAddNew.TemplateOnTop, DockStyle.Top, DockStyle.Bottom)
                End If
                v.ReadOnly = (o.AllowUpdate = DefaultableBoolean.False)
                v.RowHeadersVisible = (o.RowSelectors <> DefaultableBoolean.False)
                v.MultiSelect = (o.SelectTypeRow <> SelectType.Single AndAlso o.SelectTypeRow <> SelectType.None)
                Select Case o.CellClickAction
                    Case CellClickAction.RowSelect
                        v.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                        v.EditMode = DataGridViewEditMode.EditProgrammatically
                    Case Else
                        v.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
                        v.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
                End Select
                Dim sortable = o.HeaderClickAction <> HeaderClickAction.Select
                v.AutoSizeColumnsMode = If(mLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                For Each c As DataGridViewColumn In v.Columns
                    c.SortMode = If(sortable AndAlso Not TypeOf c Is DataGridViewButtonColumn, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
                Next
            Next
        End Sub

        ''' <summary>Adds a data row as the user's new row and starts editing its first editable visible cell;
        ''' leaving it untouched removes it again.</summary>
        Public Sub AddNewRow()
            If mSources(0) Is Nothing OrElse Not mSources(0).AllowNew Then Return
            Dim v = mViews(0)
            If v.IsCurrentCellInEditMode AndAlso Not v.EndEdit() Then v.CancelEdit()
            Dim item = mSources(0).AddNew()
            Dim drv = TryCast(item, DataRowView)
            For Each c In mLayout.Bands(0).Columns
                If c.IsBound AndAlso c.DefaultCellValue IsNot Nothing AndAlso drv IsNot Nothing Then drv(c.GridColumn.DataPropertyName) = c.DefaultCellValue
            Next
            Try
                If drv IsNot Nothing Then drv.EndEdit() Else mSources(0).EndEdit()
            Catch ex As Exception
                ' a required field is empty: the row stays pending until the user fills it and leaves it
            End Try
            mSources(0).ResetBindings(False)
            Dim r As UltraGridRow = Nothing
            For i = 0 To v.Rows.Count - 1
                If Object.Equals(KeyOf(v.Rows(i).DataBoundItem), KeyOf(item)) Then r = RowFor(0, v.Rows(i)) : Exit For
            Next
            If r Is Nothing Then Return
            mNewRows.Add(r)
            RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(r, False))
            Dim gr = LocateRow(r)
            Dim first = v.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible AndAlso Not c.ReadOnly).OrderBy(Function(c) c.DisplayIndex).FirstOrDefault()
            If gr Is Nothing OrElse first Is Nothing Then Return
            v.Focus()
            v.CurrentCell = gr.Cells(first.Index)
            mCurrentRows(0) = r
            If TypeOf v.CurrentCell Is DataGridViewTextBoxCell Then v.BeginEdit(True)
        End Sub

        ''' <summary>Gives a column the cell type its Style asks for (check box or button).</summary>
        Friend Sub ColumnStyleChanged(col As UltraGridColumn)
            Dim old = col.GridColumn
            If old Is Nothing OrElse old.DataGridView Is Nothing Then Return
            Dim nc As DataGridViewColumn = Nothing
            Select Case col.Style
                Case ColumnStyle.CheckBox
                    If Not TypeOf old Is DataGridViewCheckBoxColumn Then nc = New DataGridViewCheckBoxColumn
                Case ColumnStyle.Button, ColumnStyle.EditButton
                    If Not TypeOf old Is DataGridViewButtonColumn Then nc = New DataGridViewButtonColumn
                Case Else
                    If TypeOf old Is DataGridViewCheckBoxColumn OrElse TypeOf old Is DataGridViewButtonColumn Then nc = New DataGridViewTextBoxColumn
            End Select
            If nc Is Nothing Then Return
            Dim v = old.DataGridView
            nc.Name = old.Name : nc.DataPropertyName = old.DataPropertyName : nc.HeaderText = old.HeaderText
            nc.Width = old.Width : nc.FillWeight = old.FillWeight : nc.Visible = old.Visible : nc.ReadOnly = old.ReadOnly
            nc.DefaultCellStyle = old.DefaultCellStyle.Clone() : nc.Tag = col
            If Not col.IsBound Then nc.ValueType = col.DataType
            Dim idx = old.Index
            mSuppress += 1
            Try
                v.Columns.RemoveAt(idx)
                v.Columns.Insert(idx, nc)
                col.GridColumn = nc
                RestoreRows(CInt(v.Tag))
            Finally
                mSuppress -= 1
            End Try
        End Sub
#End Region

#Region "Rows and cells"
        Public ReadOnly Property Rows As RowsCollection
            Get
                Return New RowsCollection(Me, 0)
            End Get
        End Property

        Public ReadOnly Property Selected As Selected
            Get
                Return New Selected(Me)
            End Get
        End Property

        Private Shared Function KeyOf(item As Object) As Object
            Dim drv = TryCast(item, DataRowView)
            Return If(drv IsNot Nothing, CObj(drv.Row), item)
        End Function

        ''' <summary>The row object of a view row; the same object for the same data row.</summary>
        Friend Function RowFor(band As Integer, gr As DataGridViewRow) As UltraGridRow
            If gr Is Nothing Then Return Nothing
            If gr.IsNewRow Then Return AddRow(band)

            Dim item = gr.DataBoundItem
            Dim key = If(KeyOf(item), CObj(gr))
            Dim r As UltraGridRow = Nothing
            If Not mMaps(band).TryGetValue(key, r) Then
                r = New UltraGridRow(Me, mLayout.Bands(band), item, gr, False) With {.Key = key}
                mMaps(band)(key) = r
            End If
            r.GridRow = gr
            If item IsNot Nothing Then r.ListObject = item
            Return r
        End Function

        Private Function AddRow(band As Integer) As UltraGridRow
            If mAddRows(band) Is Nothing Then mAddRows(band) = New UltraGridRow(Me, mLayout.Bands(band), Nothing, Nothing, True)
            Return mAddRows(band)
        End Function

        ''' <summary>The view row now showing a row object, or Nothing when it is not shown.</summary>
        Friend Function LocateRow(r As UltraGridRow) As DataGridViewRow
            Dim v = mViews(r.Band.Index)
            Dim gr = r.GridRow
            If gr IsNot Nothing AndAlso gr.DataGridView Is v AndAlso gr.Index >= 0 AndAlso gr.Index < v.Rows.Count AndAlso v.Rows(gr.Index) Is gr Then
                If r.IsAddRow Then Return If(gr.IsNewRow, gr, Nothing)
                If Object.Equals(If(KeyOf(gr.DataBoundItem), CObj(gr)), r.Key) Then Return gr
            End If
            For i = 0 To v.Rows.Count - 1
                gr = v.Rows(i)
                If gr.IsNewRow Then
                    If r.IsAddRow Then r.GridRow = gr : Return gr
                ElseIf Object.Equals(If(KeyOf(gr.DataBoundItem), CObj(gr)), r.Key) Then
                    r.GridRow = gr
                    Return gr
                End If
            Next
            Return Nothing
        End Function

        Friend Sub SafeRowVisible(gr As DataGridViewRow, visible As Boolean)
            Try
                gr.Visible = visible
            Catch ex As InvalidOperationException
                ' the current row cannot be hidden, as in the original grid
            End Try
        End Sub

        Friend Function GetCellValue(cell As UltraGridCell) As Object
            Dim col = cell.Column
            If cell.Row.IsAddRow Then Return DBNull.Value
            If col.IsBound Then
                Dim item = cell.Row.ListObject
                Dim prop = col.GridColumn.DataPropertyName
                Dim drv = TryCast(item, DataRowView)
                If drv IsNot Nothing Then Return drv(prop)
                Return TypeDescriptor.GetProperties(item)(prop).GetValue(item)
            End If
            Dim v As Object = Nothing
            If cell.Row.Unbound.TryGetValue(col.Key, v) AndAlso v IsNot Nothing Then Return v
            If col.DefaultCellValue IsNot Nothing Then Return col.DefaultCellValue
            If col.DataType Is GetType(Boolean) Then Return False
            Return DBNull.Value
        End Function

        ''' <summary>Writes a value set by the program: into the DataRow for a bound column (the view follows), else into the row's store and the shown cell.</summary>
        Friend Sub SetCellValue(cell As UltraGridCell, value As Object)
            Dim col = cell.Column
            If cell.Row.IsAddRow Then Return
            If col.IsBound Then
                Dim item = cell.Row.ListObject
                Dim prop = col.GridColumn.DataPropertyName
                Dim drv = TryCast(item, DataRowView)
                If drv IsNot Nothing Then
                    drv.Row(prop) = If(value Is Nothing, DBNull.Value, value)
                Else
                    TypeDescriptor.GetProperties(item)(prop).SetValue(item, value)
                End If
                Dim gr = LocateRow(cell.Row)
                If gr IsNot Nothing Then mViews(cell.Row.Band.Index).InvalidateRow(gr.Index)
            Else
                cell.Row.Unbound(col.Key) = value
                Dim gc = cell.GridCell
                If gc IsNot Nothing Then
                    mSuppress += 1
                    Try
                        gc.Value = value
                    Finally
                        mSuppress -= 1
                    End Try
                End If
            End If
        End Sub

        Friend Function IsActiveCell(cell As UltraGridCell) As Boolean
            If mUpdatingCell IsNot Nothing Then Return mUpdatingCell.Row Is cell.Row AndAlso mUpdatingCell.Column Is cell.Column
            Dim v = mViews(cell.Row.Band.Index)
            Dim cc = v.CurrentCell
            If cc Is Nothing OrElse cell.Column.GridColumn Is Nothing Then Return False
            Return cc.ColumnIndex = cell.Column.GridColumn.Index AndAlso RowFor(cell.Row.Band.Index, v.Rows(cc.RowIndex)) Is cell.Row
        End Function

        ''' <summary>The active row of the band the user last worked in (the add-row while it is current).</summary>
        Public Property ActiveRow As UltraGridRow
            Get
                If mLayout.Bands.Count <= mActiveBand Then Return Nothing
                Dim v = mViews(mActiveBand)
                If v.CurrentRow Is Nothing Then Return Nothing
                Return RowFor(mActiveBand, v.CurrentRow)
            End Get
            Set(value As UltraGridRow)
                If value Is Nothing Then
                    mViews(mActiveBand).CurrentCell = Nothing
                    mViews(mActiveBand).ClearSelection()
                    Return
                End If
                Dim gr = LocateRow(value)
                If gr Is Nothing Then Return
                Dim v = mViews(value.Band.Index)
                Dim first = EdgeColumn(v, False)
                If first Is Nothing Then Return
                v.CurrentCell = gr.Cells(first.Index)
                mActiveBand = value.Band.Index
            End Set
        End Property

        Public ReadOnly Property ActiveCell As UltraGridCell
            Get
                Dim r = ActiveRow
                Dim cc = mViews(mActiveBand).CurrentCell
                If r Is Nothing OrElse cc Is Nothing Then Return Nothing
                Dim col = TryCast(mViews(mActiveBand).Columns(cc.ColumnIndex).Tag, UltraGridColumn)
                Return If(col Is Nothing, Nothing, r.Cells(col))
            End Get
        End Property

        ''' <summary>The first (or last) visible column in display order.</summary>
        Private Shared Function EdgeColumn(v As DataGridView, last As Boolean) As DataGridViewColumn
            Dim cols = v.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            If cols.Count = 0 Then Return Nothing
            Return If(last, cols(cols.Count - 1), cols(0))
        End Function

        Friend Function SelectedRowList() As SelectedRowsCollection
            Dim l As New SelectedRowsCollection
            Dim v = mViews(mActiveBand)
            For i = 0 To v.Rows.Count - 1
                If v.Rows(i).Selected AndAlso Not v.Rows(i).IsNewRow Then l.Add(RowFor(mActiveBand, v.Rows(i)))
            Next
            Return l
        End Function

        ''' <summary>Moves the active row; False when the move is not possible.</summary>
        Public Function PerformAction(action As UltraGridAction) As Boolean
            Dim v = mViews(mActiveBand)
            Dim n = New RowsCollection(Me, mActiveBand).Count
            Dim cur = If(v.CurrentCell Is Nothing, -1, v.CurrentCell.RowIndex)
            Dim target As Integer
            Select Case action
                Case UltraGridAction.FirstRowInGrid, UltraGridAction.FirstCellInGrid : target = 0
                Case UltraGridAction.LastRowInGrid, UltraGridAction.LastCellInGrid : target = n - 1
                Case UltraGridAction.PrevRow : target = cur - 1
                ' Every action not matched above is treated here as a move to the next row,
                ' whereas UltraGrid carries out the action each UltraGridAction value names, such
                ' as entering or leaving edit mode.
                Case Else : target = cur + 1
            End Select
            If target < 0 OrElse target >= n OrElse (target = cur AndAlso (action = UltraGridAction.PrevRow OrElse action = UltraGridAction.NextRow)) Then Return False
            Dim col = EdgeColumn(v, action = UltraGridAction.LastCellInGrid)
            If col Is Nothing Then Return False
            Try
                v.CurrentCell = v.Rows(target).Cells(col.Index)
                Return True
            Catch ex As InvalidOperationException
                Return False
            End Try
        End Function

        ''' <summary>Deletes rows after BeforeRowsDeleted (cancelable) and the user's confirmation, then raises AfterRowsDeleted.</summary>
        Friend Function DeleteRows(rows As UltraGridRow(), displayPrompt As Boolean) As Boolean
            If rows.Length = 0 Then Return False
            Dim e As New BeforeRowsDeletedEventArgs(rows, displayPrompt)
            RaiseEvent BeforeRowsDeleted(Me, e)
            If e.Cancel Then Return False
            If e.DisplayPromptMsg AndAlso MessageBox.Show("You have selected " & rows.Length & " row(s) for deletion." & vbCrLf &
                    "Choose Yes to delete the row(s) or No to exit.", "Delete Rows", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return False
            For Each r In rows
                Dim v = mViews(r.Band.Index)
                If v.IsCurrentCellInEditMode Then v.CancelEdit()
                mDirty.Remove(r)
                Dim drv = TryCast(r.ListObject, DataRowView)
                If drv IsNot Nothing Then
                    drv.Delete()
                ElseIf mSources(r.Band.Index) IsNot Nothing AndAlso r.ListObject IsNot Nothing Then
                    mSources(r.Band.Index).Remove(r.ListObject)
                End If
                mMaps(r.Band.Index).Remove(r.Key)
            Next
            RaiseEvent AfterRowsDeleted(Me, EventArgs.Empty)
            Return True
        End Function
#End Region

#Region "View events"
        Private Function BandOf(sender As Object) As Integer
            Return CInt(CType(sender, DataGridView).Tag)
        End Function

        Private Function ColumnAt(v As DataGridView, index As Integer) As UltraGridColumn
            If index < 0 OrElse index >= v.Columns.Count Then Return Nothing
            Return TryCast(v.Columns(index).Tag, UltraGridColumn)
        End Function

        Private Function CellAt(band As Integer, rowIndex As Integer, colIndex As Integer) As UltraGridCell
            Dim v = mViews(band)
            Dim col = ColumnAt(v, colIndex)
            If col Is Nothing OrElse rowIndex < 0 OrElse rowIndex >= v.Rows.Count Then Return Nothing
            Return RowFor(band, v.Rows(rowIndex)).Cells(col)
        End Function

        ''' <summary>Runs an action after the view has finished its own event (handlers may rebind the grid).</summary>
        Private Sub Defer(a As Action)
            If IsHandleCreated Then BeginInvoke(a) Else a()
        End Sub

        Private Sub View_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            If mSuppress > 0 OrElse e.RowIndex < 0 Then Return
            Dim band = BandOf(sender)
            Dim v = mViews(band)
            Dim cell = CellAt(band, e.RowIndex, e.ColumnIndex)
            If cell Is Nothing OrElse cell.Row.IsAddRow Then Return
            If Not cell.Column.IsBound Then cell.Row.Unbound(cell.Column.Key) = v.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            mDirty.Add(cell.Row)
            Defer(Sub() RaiseCellUpdated(cell))
        End Sub

        Private Sub RaiseCellUpdated(cell As UltraGridCell)
            mUpdatingCell = cell
            Try
                RaiseEvent AfterCellUpdate(Me, New CellEventArgs(cell))
            Finally
                mUpdatingCell = Nothing
            End Try
            If cell.Row.Grid Is Me AndAlso LocateRow(cell.Row) IsNot Nothing Then RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(cell.Row, True))
        End Sub

        ''' <summary>When the active row changes, the row left behind is committed (AfterRowUpdate) or, if it is an
        ''' add-row the user never typed into, dropped again.</summary>
        Private Sub View_CurrentCellChanged(sender As Object, e As EventArgs)
            Dim band = BandOf(sender)
            If mLayout.Bands.Count <= band Then Return
            Dim v = mViews(band)
            Dim now = If(v.CurrentRow Is Nothing OrElse v.CurrentRow.Index < 0, Nothing, RowFor(band, v.CurrentRow))
            Dim prev = mCurrentRows(band)
            If prev Is now Then Return
            mCurrentRows(band) = now
            HideOverlay()
            If prev IsNot Nothing AndAlso Not prev.IsAddRow Then Defer(Sub() FinishRow(prev))
        End Sub

        Private Sub FinishRow(r As UltraGridRow)
            Dim drv = TryCast(r.ListObject, DataRowView)
            Dim isNew = mNewRows.Remove(r)
            If mDirty.Remove(r) Then
                Try
                    If drv IsNot Nothing AndAlso (drv.IsNew OrElse drv.IsEdit) Then drv.EndEdit()
                Catch ex As Exception
                    Return
                End Try
                RaiseEvent AfterRowUpdate(Me, New RowEventArgs(r))
            ElseIf isNew AndAlso drv IsNot Nothing AndAlso r IsNot mCurrentRows(r.Band.Index) Then
                mMaps(r.Band.Index).Remove(r.Key)
                If drv.IsNew Then
                    drv.CancelEdit()
                ElseIf drv.Row.RowState = DataRowState.Added Then
                    drv.Row.Delete()
                End If
            End If
        End Sub

        Private Sub View_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            Dim v = CType(sender, DataGridView)
            If Not mEditors.Contains(e.Control) Then
                mEditors.Add(e.Control)
                AddHandler e.Control.TextChanged, Sub(s, a) EditorTextChanged(v)
            End If
            Dim col = ColumnAt(v, v.CurrentCell.ColumnIndex)
            If col IsNot Nothing AndAlso (col.ValueList IsNot Nothing OrElse col.Style = ColumnStyle.DropDownCalendar) Then
                Defer(Sub() ShowOverlay(v, col))
            End If
        End Sub

        Private Sub EditorTextChanged(v As DataGridView)
            If mSuppress > 0 OrElse v.CurrentCell Is Nothing OrElse Not v.IsCurrentCellInEditMode Then Return
            Dim cell = CellAt(CInt(v.Tag), v.CurrentCell.RowIndex, v.CurrentCell.ColumnIndex)
            If cell IsNot Nothing Then RaiseEvent CellChange(Me, New CellEventArgs(cell))
        End Sub

        Private Sub View_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim col = ColumnAt(CType(sender, DataGridView), e.ColumnIndex)
            If col Is Nothing OrElse Not TypeOf CType(sender, DataGridView).Columns(e.ColumnIndex) Is DataGridViewTextBoxColumn Then Return
            ' Besides value lists: a format the value's type does not take (integer "d" on a decimal) shows the plain value.
            If col.ValueList Is Nothing AndAlso Not col.FormatFails(e.Value) Then Return
            e.Value = col.DisplayText(e.Value)
            e.FormattingApplied = True
        End Sub

        ''' <summary>Turns a display text typed or picked in a value-list column back into its data value.</summary>
        Private Sub View_CellParsing(sender As Object, e As DataGridViewCellParsingEventArgs)
            Dim col = ColumnAt(CType(sender, DataGridView), e.ColumnIndex)
            If col Is Nothing OrElse col.ValueList Is Nothing Then Return
            Dim text = Convert.ToString(e.Value)
            For Each p In col.ValueList.GetPairs()
                If String.Equals(p.Value, text, StringComparison.OrdinalIgnoreCase) Then
                    Dim dv = p.Key
                    If col.IsBound AndAlso dv IsNot Nothing AndAlso e.DesiredType IsNot Nothing AndAlso e.DesiredType IsNot GetType(Object) Then
                        Try
                            dv = Convert.ChangeType(dv, If(Nullable.GetUnderlyingType(e.DesiredType), e.DesiredType))
                        Catch ex As Exception
                        End Try
                    End If
                    e.Value = dv
                    e.ParsingApplied = True
                    Return
                End If
            Next
        End Sub

        Private Sub View_CellClick(sender As Object, e As DataGridViewCellEventArgs)
            Dim v = CType(sender, DataGridView)
            mActiveBand = BandOf(sender)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim cell = CellAt(mActiveBand, e.RowIndex, e.ColumnIndex)
            If cell IsNot Nothing Then RaiseEvent ClickCell(Me, New CellEventArgs(cell))
            Dim act = mLayout.Override.CellClickAction
            If (act = CellClickAction.Default OrElse act = CellClickAction.Edit OrElse act = CellClickAction.EditAndSelectText) AndAlso
                    Not v.IsCurrentCellInEditMode AndAlso v.CurrentCell IsNot Nothing AndAlso Not v.CurrentCell.ReadOnly AndAlso
                    TypeOf v.CurrentCell Is DataGridViewTextBoxCell Then
                v.BeginEdit(True)
            End If
        End Sub

        ''' <summary>A button cell raises ClickCellButton; a check box cell raises CellChange and commits at once.</summary>
        Private Sub View_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
            Dim v = CType(sender, DataGridView)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim cell = CellAt(BandOf(sender), e.RowIndex, e.ColumnIndex)
            If cell Is Nothing Then Return
            If TypeOf v.Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then
                RaiseEvent ClickCellButton(Me, New CellEventArgs(cell))
            ElseIf TypeOf v.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn AndAlso Not v.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly Then
                RaiseEvent CellChange(Me, New CellEventArgs(cell))
                v.EndEdit()
            End If
        End Sub

        Private Sub View_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 Then Return
            Dim band = BandOf(sender)
            mActiveBand = band
            RaiseEvent DoubleClickRow(Me, New DoubleClickRowEventArgs(RowFor(band, mViews(band).Rows(e.RowIndex))))
        End Sub

        Private Sub View_KeyDown(sender As Object, e As KeyEventArgs)
            Dim v = CType(sender, DataGridView)
            If e.KeyCode <> Keys.Delete OrElse v.IsCurrentCellInEditMode OrElse v.ReadOnly OrElse mLayout.Override.AllowDelete = DefaultableBoolean.False Then Return
            Dim band = BandOf(sender)
            Dim rows As New List(Of UltraGridRow)
            For i = 0 To v.Rows.Count - 1
                If v.Rows(i).Selected AndAlso Not v.Rows(i).IsNewRow Then rows.Add(RowFor(band, v.Rows(i)))
            Next
            If rows.Count = 0 Then Return
            e.Handled = True
            mActiveBand = band
            DeleteRows(rows.ToArray(), True)
        End Sub

        Private Sub View_Enter(sender As Object, e As EventArgs)
            mActiveBand = BandOf(sender)
        End Sub

        ''' <summary>Leaving the grid commits the row being edited, as the original does on losing focus.</summary>
        Private Sub View_Leave(sender As Object, e As EventArgs)
            Dim band = BandOf(sender)
            Dim v = mViews(band)
            If (mOverlayCombo IsNot Nothing AndAlso mOverlayCombo.Visible) OrElse (mOverlayDate IsNot Nothing AndAlso mOverlayDate.Visible) Then Return
            If v.CurrentRow Is Nothing OrElse v.CurrentRow.IsNewRow Then Return
            Dim r = RowFor(band, v.CurrentRow)
            If Not mDirty.Contains(r) Then Return
            v.EndEdit()
            Defer(Sub() FinishRow(r))
        End Sub

        Private Sub View_DataError(sender As Object, e As DataGridViewDataErrorEventArgs)
            ' Every DataGridView data error is swallowed here without a message, while UltraGrid
            ' reports such errors through its Error event and shows an error dialog by default.
            e.ThrowException = False
        End Sub

        Private Sub View_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs)
            Reattach(BandOf(sender))
            If e.ListChangedType = System.ComponentModel.ListChangedType.Reset Then RestoreRows(BandOf(sender))
        End Sub

        ''' <summary>When the view re-generated its columns (a reset of a child list does that), the band's columns take
        ''' the new ones over and apply their settings again; unbound columns are added back.</summary>
        Private ReadOnly mReattachQueued(1) As Boolean

        ''' <summary>The view may re-generate its columns when it gets its window (a page shown later): checks once it has.</summary>
        Private Sub QueueReattach(band As Integer)
            If mReattachQueued(band) OrElse Not IsHandleCreated Then Return
            mReattachQueued(band) = True
            BeginInvoke(Sub()
                            mReattachQueued(band) = False
                            If Reattach(band) Then RestoreRows(band)
                        End Sub)
        End Sub

        Private Function Reattach(band As Integer) As Boolean
            If mLayout.Bands.Count <= band Then Return False
            Dim v = mViews(band)
            Dim changed = False
            For Each col In mLayout.Bands(band).Columns
                Dim gc = col.GridColumn
                If gc IsNot Nothing AndAlso gc.Index >= 0 AndAlso gc.Index < v.Columns.Count AndAlso v.Columns(gc.Index) Is gc Then Continue For
                Dim dc As DataGridViewColumn = Nothing
                If col.IsBound Then
                    dc = v.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) Not TypeOf c.Tag Is UltraGridColumn AndAlso String.Equals(c.DataPropertyName, col.Key, StringComparison.OrdinalIgnoreCase))
                Else
                    dc = New DataGridViewTextBoxColumn With {.Name = col.Key}
                    v.Columns.Add(dc)
                End If
                If dc Is Nothing Then Continue For
                col.Attach(dc)
                changed = True
            Next
            If changed Then ApplyOverride()
            Return changed
        End Function

        ''' <summary>After the view re-created its rows (sorting, resets): puts back unbound values and cell looks.</summary>
        Private Sub RestoreRows(band As Integer)
            If mLayout.Bands.Count <= band Then Return
            Dim v = mViews(band)
            mSuppress += 1
            Try
                For Each r In mMaps(band).Values.ToList()
                    Dim gr = LocateRow(r)
                    If gr Is Nothing Then Continue For
                    For Each kv In r.Unbound
                        Dim col = mLayout.Bands(band).Columns.Find(kv.Key)
                        If col IsNot Nothing AndAlso col.GridColumn IsNot Nothing Then gr.Cells(col.GridColumn.Index).Value = kv.Value
                    Next
                    r.Cells.ReapplyAll()
                Next
            Finally
                mSuppress -= 1
            End Try
        End Sub

        Private Sub View_DefaultValuesNeeded(sender As Object, e As DataGridViewRowEventArgs)
            Dim band = BandOf(sender)
            If mLayout.Bands.Count <= band Then Return
            For Each col In mLayout.Bands(band).Columns
                If col.DefaultCellValue IsNot Nothing AndAlso col.GridColumn IsNot Nothing Then e.Row.Cells(col.GridColumn.Index).Value = col.DefaultCellValue
            Next
        End Sub

#End Region

#Region "Drop-down editing"
        ''' <summary>Shows a drop-down (value list) or a calendar over the cell being edited; the choice goes
        ''' through the cell's normal commit, so new rows and AfterCellUpdate work as for typed text.</summary>
        Private Sub ShowOverlay(v As DataGridView, col As UltraGridColumn)
            If Not v.IsCurrentCellInEditMode OrElse v.CurrentCell Is Nothing Then Return
            Dim rect = v.GetCellDisplayRectangle(v.CurrentCell.ColumnIndex, v.CurrentCell.RowIndex, False)
            Dim current = If(v.EditingControl Is Nothing, "", v.EditingControl.Text)
            mOverlayView = v
            mOverlayCell = CellAt(CInt(v.Tag), v.CurrentCell.RowIndex, v.CurrentCell.ColumnIndex)
            If mOverlayCell Is Nothing OrElse mOverlayCell.Row.IsAddRow Then Return
            If col.ValueList IsNot Nothing Then
                If mOverlayCombo Is Nothing Then
                    mOverlayCombo = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Visible = False}
                    AddHandler mOverlayCombo.SelectionChangeCommitted, Sub() If mOverlayCombo.SelectedIndex >= 0 Then CommitOverlay(mOverlayValues(mOverlayCombo.SelectedIndex))
                    AddHandler mOverlayCombo.Leave, Sub() HideOverlay()
                    Controls.Add(mOverlayCombo)
                End If
                mOverlayCombo.Items.Clear()
                mOverlayValues = New List(Of Object)
                For Each p In col.ValueList.GetPairs()
                    mOverlayCombo.Items.Add(If(p.Value, ""))
                    mOverlayValues.Add(p.Key)
                Next
                mOverlayCombo.SelectedIndex = mOverlayCombo.Items.IndexOf(current)
                PlaceOverlay(mOverlayCombo, v, rect)
                mOverlayCombo.Focus()
            Else
                If mOverlayDate Is Nothing Then
                    mOverlayDate = New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Visible = False}
                    AddHandler mOverlayDate.CloseUp, Sub() CommitOverlay(mOverlayDate.Value.Date)
                    AddHandler mOverlayDate.Leave, Sub() HideOverlay()
                    Controls.Add(mOverlayDate)
                End If
                Dim d As Date
                mOverlayDate.Value = If(Date.TryParse(current, d), d, Date.Today)
                PlaceOverlay(mOverlayDate, v, rect)
                mOverlayDate.Focus()
            End If
        End Sub

        Private Sub PlaceOverlay(c As Control, v As DataGridView, rect As Rectangle)
            Dim p = PointToClient(v.PointToScreen(rect.Location))
            c.SetBounds(p.X, p.Y, Math.Max(rect.Width, 80), rect.Height)
            c.Visible = True
            c.BringToFront()
        End Sub

        ''' <summary>Ends the text edit and writes the chosen data value into the cell as a user edit.</summary>
        Private Sub CommitOverlay(value As Object)
            Dim v = mOverlayView
            Dim cell = mOverlayCell
            HideOverlay()
            If v Is Nothing OrElse cell Is Nothing Then Return
            If v.IsCurrentCellInEditMode Then v.CancelEdit() : v.EndEdit()
            SetCellValue(cell, value)
            mDirty.Add(cell.Row)
            RaiseCellUpdated(cell)
            v.Focus()
        End Sub

        Private Sub HideOverlay()
            If mOverlayCombo IsNot Nothing Then mOverlayCombo.Visible = False
            If mOverlayDate IsNot Nothing Then mOverlayDate.Visible = False
        End Sub
#End Region

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
