' Stand-in for DevExpress.XtraGrid.Views.Base (commercial, not served): the data side of a grid view.
' Row handles are positions in the bound list as it is now ordered and filtered (a DataView for tables).
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Views.Base

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Value = value
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class

    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)

    Public Class CustomColumnDisplayTextEventArgs
        Inherits EventArgs
        Private ReadOnly sourceIndex As Func(Of Integer)
        Friend Sub New(column As GridColumn, value As Object, displayText As String, sourceIndex As Func(Of Integer))
            Me.Column = column : Me.Value = value : Me.DisplayText = displayText : Me.sourceIndex = sourceIndex
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
        Public ReadOnly Property ListSourceRowIndex As Integer
            Get
                Return sourceIndex()
            End Get
        End Property
    End Class

    Public Delegate Sub CustomColumnDisplayTextEventHandler(sender As Object, e As CustomColumnDisplayTextEventArgs)

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle : Me.FocusedRowHandle = focusedRowHandle
        End Sub
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)

    Public Class FocusedRowObjectChangedEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, row As Object)
            Me.RowHandle = rowHandle : Me.Row = row
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
    End Class

    Public Delegate Sub FocusedRowObjectChangedEventHandler(sender As Object, e As FocusedRowObjectChangedEventArgs)

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Friend fGrid As GridControl
        Friend Initializing As Boolean

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property ViewCaption As String = ""
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles

        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler

        Public Property GridControl As GridControl
            Get
                Return fGrid
            End Get
            Set(value As GridControl)
                fGrid = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
            LayoutChanged()
        End Sub

        Public Overridable Sub Focus()
            If fGrid IsNot Nothing Then fGrid.Focus()
        End Sub

        Friend Sub RaiseClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub
        Friend Sub RaiseDoubleClick(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub
        Friend Sub RaiseKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        ' Called by the grid when this view becomes or stops being its main view, and when its data source changes.
        Friend Overridable Sub Attach()
        End Sub
        Friend Overridable Sub Detach()
        End Sub
        Friend Overridable Sub OnDataSourceChanged()
        End Sub
        Friend Overridable Sub LayoutChanged()
        End Sub

        Public Overridable Sub RefreshData()
        End Sub
    End Class

    Public Class ColumnView
        Inherits BaseView

        Private fList As IList
        Private bindingList As IBindingList
        Private fFocused As Integer = GridControl.InvalidRowHandle
        Private fFocusedKey As Object
        Private fFocusedColumn As GridColumn
        Private ReadOnly selected As New HashSet(Of Object)
        Private pendingNew As Object
        Friend SummariesDirty As Boolean = True

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            SortInfo = New GridColumnSortInfoCollection(Me)
            ActiveFilter = New ViewFilter(Me)
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection
        Public ReadOnly Property ActiveFilter As ViewFilter
        Public ReadOnly Property FormatRules As New List(Of GridFormatRule)
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail

        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event FocusedRowObjectChanged As FocusedRowObjectChangedEventHandler
        Public Event InitNewRow As InitNewRowEventHandler
        Public Event CustomColumnDisplayText As CustomColumnDisplayTextEventHandler
        Public Event SelectionChanged As DevExpress.Data.SelectionChangedEventHandler
        Public Event RowDeleted As DevExpress.Data.RowDeletedEventHandler

        ' ---- data source ----

        Friend ReadOnly Property List As IList
            Get
                Return fList
            End Get
        End Property

        Friend Overrides Sub Attach()
            OnDataSourceChanged()
        End Sub

        Friend Overrides Sub Detach()
            If bindingList IsNot Nothing Then RemoveHandler bindingList.ListChanged, AddressOf ListChangedHandler
            bindingList = Nothing : fList = Nothing
        End Sub

        Friend Overrides Sub OnDataSourceChanged()
            If bindingList IsNot Nothing Then RemoveHandler bindingList.ListChanged, AddressOf ListChangedHandler
            fList = ResolveList(If(fGrid Is Nothing, Nothing, fGrid.DataSource))
            bindingList = TryCast(fList, IBindingList)
            If Columns.Count = 0 AndAlso fList IsNot Nothing AndAlso OptionsBehavior.AutoPopulateColumns Then PopulateColumns()
            ApplySort()
            If ActiveFilter.NonColumnFilterCriteria IsNot Nothing Then ActiveFilter.Apply()
            If bindingList IsNot Nothing Then AddHandler bindingList.ListChanged, AddressOf ListChangedHandler
            selected.Clear()
            SummariesDirty = True
            BindList()
            Dim prev = fFocused
            fFocused = If(DataRowCount > 0, 0, GridControl.InvalidRowHandle)
            fFocusedKey = KeyOf(GetRow(fFocused))
            FocusedRowSet()
            ' No focus before or after (no list, or an empty one): nothing changed.
            If prev = GridControl.InvalidRowHandle AndAlso prev = fFocused Then Return
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, fFocused))
            RaiseEvent FocusedRowObjectChanged(Me, New FocusedRowObjectChangedEventArgs(fFocused, GetRow(fFocused)))
        End Sub

        Private Shared Function ResolveList(source As Object) As IList
            If source Is Nothing OrElse TypeOf source Is String Then Return Nothing
            Dim dt = TryCast(source, DataTable)
            If dt IsNot Nothing Then Return New DataView(dt)
            Dim ds = TryCast(source, DataSet)
            If ds IsNot Nothing Then Return If(ds.Tables.Count > 0, New DataView(ds.Tables(0)), Nothing)
            If TypeOf source Is IList Then Return DirectCast(source, IList)
            If TypeOf source Is IListSource Then Return DirectCast(source, IListSource).GetList()
            Return Nothing
        End Function

        Private Sub ListChangedHandler(sender As Object, e As ListChangedEventArgs)
            SummariesDirty = True
            DataChanged()
            If e.ListChangedType <> ListChangedType.ItemChanged Then CheckFocus()
        End Sub

        ' Data source binding and repaint hooks for the drawing view.
        Friend Overridable Sub BindList()
        End Sub
        Friend Overridable Sub DataChanged()
        End Sub
        Friend Overridable Sub FocusedRowSet()
        End Sub
        Friend Overridable Sub SelectionSet()
        End Sub
        Friend Overridable Sub ColumnsChanged()
        End Sub
        Friend Overridable Sub CellValueSet(rowHandle As Integer, fieldName As String, value As Object)
        End Sub

        Public Overrides Sub RefreshData()
            SummariesDirty = True
            BindList()
            CheckFocus()
        End Sub

        Friend Sub PopulateColumns()
            Columns.Clear()
            If fList Is Nothing Then Return
            For Each p As PropertyDescriptor In ListBindingHelper.GetListItemProperties(fList)
                Dim c = Columns.AddField(p.Name)
                c.Caption = p.Name
                c.Visible = True
            Next
        End Sub

        Friend Function FieldType(fieldName As String) As Type
            Dim dv = TryCast(fList, DataView)
            If dv IsNot Nothing Then
                Dim dc = dv.Table.Columns(fieldName)
                Return If(dc Is Nothing, GetType(Object), dc.DataType)
            End If
            If fList Is Nothing Then Return GetType(Object)
            Dim p = ListBindingHelper.GetListItemProperties(fList).Find(fieldName, True)
            Return If(p Is Nothing, GetType(Object), p.PropertyType)
        End Function

        Friend Function HasField(fieldName As String) As Boolean
            Dim dv = TryCast(fList, DataView)
            If dv IsNot Nothing Then Return dv.Table.Columns.Contains(fieldName)
            Return fList IsNot Nothing AndAlso ListBindingHelper.GetListItemProperties(fList).Find(fieldName, True) IsNot Nothing
        End Function

        ' ---- rows and values ----

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return If(fList Is Nothing, 0, fList.Count)
            End Get
        End Property

        ''' <summary>
        ''' RowCount here is the same as DataRowCount; DevExpress also counts group rows in
        ''' RowCount, which this stub does not.
        ''' </summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Return DataRowCount
            End Get
        End Property

        Public Function GetRow(rowHandle As Integer) As Object
            If rowHandle = GridControl.NewItemRowHandle AndAlso pendingNew IsNot Nothing Then Return pendingNew
            If fList Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= fList.Count Then Return Nothing
            Return fList(rowHandle)
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Return RowOf(GetRow(rowHandle))
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(fFocused)
        End Function

        Private Shared Function RowOf(item As Object) As DataRow
            If TypeOf item Is DataRowView Then Return DirectCast(item, DataRowView).Row
            Return TryCast(item, DataRow)
        End Function

        ' The key that stays the same for a row while the list is sorted or filtered.
        Friend Shared Function KeyOf(item As Object) As Object
            Dim r = RowOf(item)
            Return If(r, item)
        End Function

        Friend Shared Function ReadValue(item As Object, fieldName As String) As Object
            If item Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Dim r = RowOf(item)
            If r IsNot Nothing Then
                Dim dc = r.Table.Columns(fieldName)
                If dc Is Nothing OrElse r.RowState = DataRowState.Deleted Then Return Nothing
                Return r(dc)
            End If
            Dim p = TypeDescriptor.GetProperties(item).Find(fieldName, True)
            Return If(p Is Nothing, Nothing, p.GetValue(item))
        End Function

        Private Shared Function WriteValue(item As Object, fieldName As String, value As Object) As Boolean
            Dim r = RowOf(item)
            If r IsNot Nothing Then
                Dim dc = r.Table.Columns(fieldName)
                If dc Is Nothing Then Return False
                If value Is Nothing OrElse (TypeOf value Is String AndAlso dc.DataType IsNot GetType(String) AndAlso CStr(value).Trim() = "") Then value = DBNull.Value
                r(dc) = value
                Return True
            End If
            Dim p = TypeDescriptor.GetProperties(item).Find(fieldName, True)
            If p Is Nothing OrElse p.IsReadOnly Then Return False
            If IsDBNull(value) Then value = Nothing
            If value IsNot Nothing AndAlso Not p.PropertyType.IsInstanceOfType(value) Then
                Dim t = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
                value = If(TypeOf value Is String AndAlso CStr(value) = "" AndAlso t IsNot GetType(String), Nothing, System.Convert.ChangeType(value, t))
            End If
            p.SetValue(item, value)
            Return True
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Return ReadValue(GetRow(rowHandle), fieldName)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(fFocused, fieldName)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(fFocused, column)
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim item = GetRow(rowHandle)
            If item Is Nothing OrElse Not WriteValue(item, fieldName, value) Then Return
            SummariesDirty = True
            CellValueSet(rowHandle, fieldName, value)
            Dim col = Columns.ColumnByFieldName(fieldName)
            If col Is Nothing Then col = New GridColumn With {.FieldName = fieldName}
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, col, value))
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            If column IsNot Nothing Then SetRowCellValue(rowHandle, column.FieldName, value)
        End Sub

        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            SetRowCellValue(fFocused, fieldName, value)
        End Sub

        Public Sub SetFocusedRowCellValue(column As GridColumn, value As Object)
            SetRowCellValue(fFocused, column, value)
        End Sub

        ' Raised for a value the user typed into a cell (already stored by the binding).
        Friend Sub RaiseCellValueChanged(rowHandle As Integer, column As GridColumn)
            SummariesDirty = True
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, GetRowCellValue(rowHandle, column)))
        End Sub

        ' Text a cell shows: lookup display value, display format, then CustomColumnDisplayText.
        Friend Function DisplayText(rowHandle As Integer, column As GridColumn, value As Object) As String
            Dim t = FormattedText(column, value)
            If CustomColumnDisplayTextEvent Is Nothing Then Return t
            Dim item = GetRow(rowHandle)
            Dim e As New CustomColumnDisplayTextEventArgs(column, value, t, Function() SourceIndex(item))
            RaiseEvent CustomColumnDisplayText(Me, e)
            Return e.DisplayText
        End Function

        Private Shared Function FormattedText(column As GridColumn, value As Object) As String
            Dim lookup = TryCast(column.ColumnEdit, RepositoryItemLookUpEditBase)
            If lookup IsNot Nothing AndAlso lookup.DataSource IsNot Nothing Then Return System.Convert.ToString(lookup.GetDisplayValueByKeyValue(value))
            If column.DisplayFormat.FormatType <> DevExpress.Utils.FormatType.None AndAlso column.DisplayFormat.FormatString <> "" Then Return column.DisplayFormat.GetDisplayText(value)
            Dim edit = column.ColumnEdit
            If edit IsNot Nothing AndAlso edit.DisplayFormat.FormatType <> DevExpress.Utils.FormatType.None AndAlso edit.DisplayFormat.FormatString <> "" Then Return edit.DisplayFormat.GetDisplayText(value)
            If TypeOf edit Is RepositoryItemImageComboBox Then Return edit.GetDisplayText(value)
            If TypeOf value Is DateTime Then Return DirectCast(value, DateTime).ToString("d")
            Return If(value Is Nothing OrElse IsDBNull(value), "", System.Convert.ToString(value))
        End Function

        Private Function SourceIndex(item As Object) As Integer
            Dim r = RowOf(item)
            If r IsNot Nothing Then Return r.Table.Rows.IndexOf(r)
            Dim bs = TryCast(fList, BindingSource)
            If bs IsNot Nothing AndAlso TypeOf bs.List Is IList Then Return bs.List.IndexOf(item)
            Return If(fList Is Nothing, -1, fList.IndexOf(item))
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, fieldName As String) As String
            Dim c = Columns.ColumnByFieldName(fieldName)
            If c Is Nothing Then c = New GridColumn With {.FieldName = fieldName}
            Return GetRowCellDisplayText(rowHandle, c)
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If GetRow(rowHandle) Is Nothing Then Return ""
            Return DisplayText(rowHandle, column, GetRowCellValue(rowHandle, column))
        End Function

        ' Handle of the first row whose field equals the value, or InvalidRowHandle.
        Public Function LocateByValue(fieldName As String, value As Object) As Integer
            For h = 0 To DataRowCount - 1
                Dim v = GetRowCellValue(h, fieldName)
                If Object.Equals(v, value) OrElse (v IsNot Nothing AndAlso value IsNot Nothing AndAlso Not IsDBNull(v) AndAlso System.Convert.ToString(v) = System.Convert.ToString(value)) Then Return h
            Next
            Return GridControl.InvalidRowHandle
        End Function

        ' ---- focus ----

        Public Property FocusedRowHandle As Integer
            Get
                Return fFocused
            End Get
            Set(value As Integer)
                If value >= DataRowCount Then value = DataRowCount - 1
                If value < 0 Then value = GridControl.InvalidRowHandle
                SetFocusedRow(value, False)
            End Set
        End Property

        Public Property FocusedColumn As GridColumn
            Get
                Return fFocusedColumn
            End Get
            Set(value As GridColumn)
                fFocusedColumn = value
                FocusedRowSet()
            End Set
        End Property

        Friend Sub SetFocusedColumnFromGrid(column As GridColumn)
            fFocusedColumn = column
        End Sub

        ' Moves focus to a row; fromGrid is set when the drawn grid already shows it.
        Friend Sub SetFocusedRow(rowHandle As Integer, fromGrid As Boolean)
            Dim key = KeyOf(GetRow(rowHandle))
            If rowHandle = fFocused AndAlso Object.Equals(key, fFocusedKey) Then Return
            If Not fromGrid Then CloseEditor()
            Dim prev = fFocused
            Dim objectChanged = Not Object.Equals(key, fFocusedKey)
            fFocused = rowHandle : fFocusedKey = key
            If Not fromGrid Then FocusedRowSet()
            If Not OptionsSelection.MultiSelect Then SelectionSet()
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, rowHandle))
            If objectChanged Then RaiseEvent FocusedRowObjectChanged(Me, New FocusedRowObjectChangedEventArgs(rowHandle, GetRow(rowHandle)))
        End Sub

        ' After the list changed: keep focus on the same row if it is still there, else on the same position.
        Friend Sub CheckFocus()
            Dim n = DataRowCount
            If fFocused = GridControl.NewItemRowHandle Then Return
            Dim h = fFocused
            If fFocusedKey IsNot Nothing AndAlso Not Object.Equals(KeyOf(GetRow(h)), fFocusedKey) Then
                For i = 0 To n - 1
                    If Object.Equals(KeyOf(fList(i)), fFocusedKey) Then h = i : Exit For
                Next
            End If
            If h >= n Then h = n - 1
            If h < 0 AndAlso n > 0 Then h = 0
            If h < 0 Then h = GridControl.InvalidRowHandle
            SetFocusedRow(h, False)
        End Sub

        ' ---- adding and deleting ----

        Public Sub AddNewRow()
            CloseEditor()
            If fList Is Nothing Then Return
            Dim prev = fFocused
            Dim dv = TryCast(fList, DataView)
            Dim item As Object
            If dv IsNot Nothing Then
                item = dv.Table.NewRow()
            Else
                Dim t = ListBindingHelper.GetListItemType(fList)
                If t Is Nothing OrElse t Is GetType(Object) Then Return
                item = Activator.CreateInstance(t)
            End If
            pendingNew = item
            fFocused = GridControl.NewItemRowHandle
            Try
                Dim e As New InitNewRowEventArgs(GridControl.NewItemRowHandle)
                RaiseEvent InitNewRow(Me, e)
            Finally
                pendingNew = Nothing
                fFocused = prev
            End Try
            ' The new item goes into the bound list at once, right after InitNewRow, and focus
            ' then moves to it as an ordinary data row; in DevExpress, AddNewRow leaves focus on
            ' the new item row (NewItemRowHandle) until that row is posted.
            If dv IsNot Nothing Then dv.Table.Rows.Add(DirectCast(item, DataRow)) Else fList.Add(item)
            If bindingList Is Nothing Then BindList()
            SummariesDirty = True
            Dim key = KeyOf(item)
            For i = DataRowCount - 1 To 0 Step -1
                If Object.Equals(KeyOf(fList(i)), key) Then SetFocusedRow(i, False) : Exit For
            Next
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            Dim item = GetRow(rowHandle)
            If item Is Nothing OrElse rowHandle < 0 Then Return
            HideEditor()
            selected.Remove(KeyOf(item))
            If TypeOf item Is DataRowView Then
                DirectCast(item, DataRowView).Delete()
            Else
                fList.RemoveAt(rowHandle)
                If bindingList Is Nothing Then BindList()
            End If
            SummariesDirty = True
            RaiseEvent RowDeleted(Me, New DevExpress.Data.RowDeletedEventArgs(rowHandle, item))
            CheckFocus()
        End Sub

        ' ---- selection ----

        Public Function GetSelectedRows() As Integer()
            If Not OptionsSelection.MultiSelect Then Return If(fFocused >= 0, {fFocused}, New Integer() {})
            Dim r As New List(Of Integer)
            For h = 0 To DataRowCount - 1
                If IsRowSelected(h) Then r.Add(h)
            Next
            Return r.ToArray()
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Function IsRowSelected(rowHandle As Integer) As Boolean
            If Not OptionsSelection.MultiSelect Then Return rowHandle = fFocused AndAlso rowHandle >= 0
            Dim item = GetRow(rowHandle)
            If item Is Nothing Then Return False
            Dim f = OptionsSelection.CheckBoxSelectorField
            If Not String.IsNullOrEmpty(f) AndAlso HasField(f) Then
                Dim v = ReadValue(item, f)
                Return v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso System.Convert.ToBoolean(v)
            End If
            Return selected.Contains(KeyOf(item))
        End Function

        Friend Sub SetRowSelected(rowHandle As Integer, value As Boolean, raise As Boolean)
            Dim item = GetRow(rowHandle)
            If item Is Nothing OrElse Not OptionsSelection.MultiSelect OrElse IsRowSelected(rowHandle) = value Then Return
            Dim f = OptionsSelection.CheckBoxSelectorField
            If Not String.IsNullOrEmpty(f) AndAlso HasField(f) Then
                WriteValue(item, f, value)
            ElseIf value Then
                selected.Add(KeyOf(item))
            Else
                selected.Remove(KeyOf(item))
            End If
            If raise Then
                SelectionSet()
                RaiseEvent SelectionChanged(Me, New DevExpress.Data.SelectionChangedEventArgs(If(value, CollectionChangeAction.Add, CollectionChangeAction.Remove), rowHandle))
            End If
        End Sub

        Public Sub SelectRow(rowHandle As Integer)
            SetRowSelected(rowHandle, True, True)
        End Sub

        Public Sub UnselectRow(rowHandle As Integer)
            SetRowSelected(rowHandle, False, True)
        End Sub

        Public Sub SelectAll()
            SetAllSelected(True)
        End Sub

        Public Sub ClearSelection()
            SetAllSelected(False)
        End Sub

        Private Sub SetAllSelected(value As Boolean)
            If Not OptionsSelection.MultiSelect Then Return
            For h = 0 To DataRowCount - 1
                SetRowSelected(h, value, False)
            Next
            SelectionSet()
            RaiseEvent SelectionChanged(Me, New DevExpress.Data.SelectionChangedEventArgs(CollectionChangeAction.Refresh, GridControl.InvalidRowHandle))
        End Sub

        ' Selection taken from the drawn grid (the user selected rows there).
        Friend Sub SetSelectionFromGrid(rowHandles As IEnumerable(Of Integer))
            Dim want As New HashSet(Of Integer)(rowHandles)
            Dim changed = False
            For h = 0 To DataRowCount - 1
                If IsRowSelected(h) <> want.Contains(h) Then SetRowSelected(h, want.Contains(h), False) : changed = True
            Next
            If changed Then RaiseEvent SelectionChanged(Me, New DevExpress.Data.SelectionChangedEventArgs(CollectionChangeAction.Refresh, GridControl.InvalidRowHandle))
        End Sub

        ' ---- editing ----

        Public Overridable Sub ShowEditor()
        End Sub
        Public Overridable Sub HideEditor()
        End Sub
        Public Overridable Function PostEditor() As Boolean
            Return True
        End Function

        Public Sub CloseEditor()
            PostEditor()
            HideEditor()
        End Sub

        ''' <summary>
        ''' This returns True in every case and runs no row validation, unlike DevExpress, where a
        ''' row that fails validation makes UpdateCurrentRow return False.
        ''' </summary>
        Public Overridable Function UpdateCurrentRow() As Boolean
            CloseEditor()
            Dim drv = TryCast(GetRow(fFocused), DataRowView)
            If drv IsNot Nothing AndAlso drv.IsEdit Then drv.EndEdit()
            Return True
        End Function

        ' Whether a cell of the column may be edited now.
        Friend Function CanEdit(column As GridColumn) As Boolean
            Return OptionsBehavior.Editable AndAlso Not OptionsBehavior.ReadOnly AndAlso column IsNot Nothing AndAlso
                column.OptionsColumn.AllowEdit AndAlso Not column.OptionsColumn.ReadOnly AndAlso column.OptionsColumn.AllowFocus
        End Function

        ' ---- columns, sorting, filtering ----

        Public Overridable ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.Order).ThenBy(Function(c) Columns.IndexOf(c)).ToList()
            End Get
        End Property

        Friend Sub MoveVisible(column As GridColumn, index As Integer)
            Dim vis = VisibleColumns
            vis.Remove(column)
            If column.Visible Then vis.Insert(Math.Max(0, Math.Min(index, vis.Count)), column)
            For i = 0 To vis.Count - 1
                vis(i).Order = i
            Next
            If Not column.Visible Then column.Order = Integer.MaxValue
            ColumnsChanged()
        End Sub

        Friend Sub ApplySort()
            Dim dv = TryCast(fList, DataView)
            ' Only a DataView is sorted here; any other list keeps its own order, unlike
            ' DevExpress, which sorts any bound list.
            If dv Is Nothing Then Return
            Dim parts = SortInfo.Where(Function(s) s.SortOrder <> DevExpress.Data.ColumnSortOrder.None AndAlso dv.Table.Columns.Contains(s.Column.FieldName)).
                Select(Function(s) "[" & s.Column.FieldName & "]" & If(s.SortOrder = DevExpress.Data.ColumnSortOrder.Descending, " DESC", " ASC"))
            Dim sort = String.Join(", ", parts)
            If SortInfo.Count > 0 OrElse dv.Sort <> "" Then dv.Sort = sort
        End Sub

        Public Sub ClearSorting()
            SortInfo.Clear()
        End Sub

        Public Sub ClearColumnsFilter()
            ActiveFilter.Clear()
        End Sub

        ' No find panel is drawn, so there is no find text to clear.
        Public Sub ClearFindFilter()
        End Sub

        ' Applies a row filter to the bound DataView (the only kind of list that filters).
        Friend Sub SetRowFilter(filter As String)
            Dim dv = TryCast(fList, DataView)
            If dv Is Nothing Then Return
            If dv.RowFilter <> filter Then dv.RowFilter = filter
        End Sub

        ' ---- summaries ----

        Friend Sub ComputeSummaries()
            If Not SummariesDirty Then Return
            SummariesDirty = False
            For Each c In Columns
                For Each s In c.Summary
                    s.Compute(Me, c)
                Next
            Next
        End Sub

        ' ---- export and layout ----

        Friend Overridable Function ExportData(ByRef headers As List(Of String)) As List(Of Object())
            Dim vis = VisibleColumns
            headers = vis.Select(Function(c) c.HeaderText).ToList()
            Dim rows As New List(Of Object())
            For h = 0 To DataRowCount - 1
                Dim hh = h
                rows.Add(vis.Select(Function(c) ExportValue(hh, c)).ToArray())
            Next
            Return rows
        End Function

        Private Function ExportValue(rowHandle As Integer, column As GridColumn) As Object
            ' Values stay numbers and dates unless a lookup or CustomColumnDisplayText changes the text.
            Dim v = GetRowCellValue(rowHandle, column)
            If TypeOf column.ColumnEdit Is RepositoryItemLookUpEditBase Then Return DisplayText(rowHandle, column, v)
            If CustomColumnDisplayTextEvent IsNot Nothing Then
                Dim t = DisplayText(rowHandle, column, v)
                If t <> FormattedText(column, v) Then Return t
            End If
            Return v
        End Function

        Public Sub ExportToXlsx(filePath As String)
            Dim headers As List(Of String) = Nothing
            Dim rows = ExportData(headers)
            DevExpress.XtraPrinting.SheetFile.WriteXlsx(filePath, If(ViewCaption <> "", ViewCaption, "Sayfa1"), headers, rows)
        End Sub

        ''' <summary>
        ''' The options argument is ignored in this stub; DevExpress applies the given export
        ''' options.
        ''' </summary>
        Public Sub ExportToXlsx(filePath As String, options As DevExpress.XtraPrinting.XlsxExportOptions)
            ExportToXlsx(filePath)
        End Sub

        Public Sub SaveLayoutToXml(xmlFile As String)
            LayoutFile.Save(xmlFile, Columns.Cast(Of Object))
        End Sub

        Public Sub RestoreLayoutFromXml(xmlFile As String)
            LayoutFile.Restore(xmlFile, Columns.Cast(Of Object))
            ColumnsChanged()
        End Sub
    End Class

End Namespace
