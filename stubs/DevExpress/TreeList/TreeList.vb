' Stand-in for DevExpress.XtraTreeList (commercial, not served): a tree built from a list by KeyFieldName and
' ParentFieldName, drawn as a DataGridView whose first column is indented with expand glyphs.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList.Columns

    Public Class TreeListOptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property ShowInCustomizationForm As Boolean = True
    End Class

    Public Class TreeListColumn
        Private fVisible As Boolean, fVisibleIndex As Integer = -1
        Friend Tree As TreeList
        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 75
        Public Property Tag As Object
        Public Property ColumnEdit As RepositoryItem
        Public ReadOnly Property Format As New FormatInfo
        Public ReadOnly Property OptionsColumn As New TreeListOptionsColumn
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject

        Public Property Visible As Boolean
            Get
                Return fVisible
            End Get
            Set(value As Boolean)
                If value = fVisible Then Return
                fVisible = value
                If value AndAlso fVisibleIndex < 0 Then fVisibleIndex = Integer.MaxValue
                If Tree IsNot Nothing Then Tree.LayoutChanged()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return If(fVisible, fVisibleIndex, -1)
            End Get
            Set(value As Integer)
                fVisibleIndex = value
                fVisible = value >= 0
                If Tree IsNot Nothing Then Tree.LayoutChanged()
            End Set
        End Property

        Friend ReadOnly Property HeaderText As String
            Get
                Return If(Caption <> "", Caption, FieldName)
            End Get
        End Property
    End Class

    Public Class TreeListColumnCollection
        Inherits List(Of TreeListColumn)
        Private ReadOnly tree As TreeList
        Friend Sub New(tree As TreeList)
            Me.tree = tree
        End Sub
        Default Public Overloads ReadOnly Property Item(fieldName As String) As TreeListColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property
        Public Function ColumnByFieldName(fieldName As String) As TreeListColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function
        Public Overloads Sub AddRange(columns As TreeListColumn())
            For Each c In columns
                c.Tree = tree
            Next
            MyBase.AddRange(columns)
            tree.LayoutChanged()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Nodes

    Public Class TreeListNode
        Private fExpanded As Boolean
        Friend ReadOnly Data As Object
        Friend ReadOnly Tree As TreeList

        Friend Sub New(tree As TreeList, data As Object, parent As TreeListNode)
            Me.Tree = tree : Me.Data = data : ParentNode = parent
        End Sub

        Public ReadOnly Property ParentNode As TreeListNode
        Public ReadOnly Property Nodes As New TreeListNodes

        Public ReadOnly Property TreeList As TreeList
            Get
                Return Tree
            End Get
        End Property

        Public ReadOnly Property Level As Integer
            Get
                Return If(ParentNode Is Nothing, 0, ParentNode.Level + 1)
            End Get
        End Property

        Public ReadOnly Property HasChildren As Boolean
            Get
                Return Nodes.Count > 0
            End Get
        End Property

        Public Property Expanded As Boolean
            Get
                Return fExpanded
            End Get
            Set(value As Boolean)
                If value = fExpanded Then Return
                ' No BeforeExpand, AfterExpand or collapse events exist or are raised here, unlike
                ' DevExpress TreeList, which raises them around an expand or collapse.
                fExpanded = value
                Tree.RowsChanged()
            End Set
        End Property

        Public Function GetValue(column As Object) As Object
            Dim field = If(TypeOf column Is TreeListColumn, DirectCast(column, TreeListColumn).FieldName, Convert.ToString(column))
            Return DevExpress.XtraGrid.Views.Base.ColumnView.ReadValue(Data, field)
        End Function

        Default Public ReadOnly Property Item(column As Object) As Object
            Get
                Return GetValue(column)
            End Get
        End Property

    End Class

    Public Class TreeListNodes
        Inherits List(Of TreeListNode)
        Friend ReadOnly Property FirstNode As TreeListNode
            Get
                Return If(Count > 0, Me(0), Nothing)
            End Get
        End Property
    End Class

    Public Class TreeListNodesIterator
        Private ReadOnly tree As TreeList
        Friend Sub New(tree As TreeList)
            Me.tree = tree
        End Sub
        ' Every node, parents before their children.
        Public ReadOnly Property All As IEnumerable(Of TreeListNode)
            Get
                Return tree.AllNodes()
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraTreeList

    Public Class TreeListOptionsBehavior
        ''' <summary>
        ''' This is never read and the grid is always read-only, whereas DevExpress TreeList edits
        ''' cells in place when Editable is true.
        ''' </summary>
        Public Property Editable As Boolean = True
        Public Property PopulateServiceColumns As Boolean
    End Class

    Public Class TreeListOptionsView
        Public Property ShowIndicator As Boolean = True
        ''' <summary>
        ''' This is ignored here, while DevExpress shows an auto filter row when it is true.
        ''' </summary>
        Public Property ShowAutoFilterRow As Boolean
    End Class

    Public Class TreeList
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .AllowUserToResizeRows = False, .ReadOnly = True, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False,
            .BackgroundColor = SystemColors.Window, .BorderStyle = BorderStyle.None, .RowHeadersWidth = 24, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Private fDataSource As Object
        Private fFocused As TreeListNode
        Private shown As New List(Of TreeListNode)
        Private updating As Integer, syncing As Boolean
        Private Const Indent As Integer = 16

        Public Sub New()
            Columns = New TreeListColumnCollection(Me)
            NodesIterator = New TreeListNodesIterator(Me)
            Controls.Add(grid)
            Size = New Size(300, 200)
            AddHandler grid.CurrentCellChanged, AddressOf GridCurrentCellChanged
            AddHandler grid.CellPainting, AddressOf GridCellPainting
            AddHandler grid.CellMouseClick, AddressOf GridCellMouseClick
            AddHandler grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler grid.Click, Sub(s, e) OnClick(e)
            AddHandler grid.KeyDown, AddressOf GridKeyDown
        End Sub

        Public ReadOnly Property Columns As TreeListColumnCollection
        Public ReadOnly Property Nodes As New TreeListNodes
        Public ReadOnly Property NodesIterator As TreeListNodesIterator
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property OptionsBehavior As New TreeListOptionsBehavior
        Public ReadOnly Property OptionsView As New TreeListOptionsView
        Public Property KeyFieldName As String = "ID"
        Public Property ParentFieldName As String = "ParentID"
        Public Property MenuManager As Object

        Public Property DataSource As Object
            Get
                Return fDataSource
            End Get
            Set(value As Object)
                ' Nodes are built only when DataSource is set or when AppendNode rebuilds them, so
                ' later edits to the list do not show. DevExpress TreeList follows the change
                ' notifications of a bound IBindingList.
                fDataSource = value
                BuildNodes()
            End Set
        End Property

        Private ReadOnly Property Items As IList
            Get
                If TypeOf fDataSource Is DataTable Then Return DirectCast(fDataSource, DataTable).DefaultView
                If TypeOf fDataSource Is IList Then Return DirectCast(fDataSource, IList)
                If TypeOf fDataSource Is IListSource Then Return DirectCast(fDataSource, IListSource).GetList()
                Return Nothing
            End Get
        End Property

        Private Shared Function KeyText(v As Object) As String
            Return If(v Is Nothing OrElse IsDBNull(v), "", Convert.ToString(v).Trim())
        End Function

        ' Nodes from the list: a row whose parent key names no other row is a root.
        Private Sub BuildNodes()
            Nodes.Clear()
            Dim list = Items
            If list IsNot Nothing Then
                Dim byKey As New Dictionary(Of String, TreeListNode)
                Dim pending As New List(Of Tuple(Of Object, String))
                For Each item In list
                    pending.Add(Tuple.Create(item, KeyText(ColumnValue(item, ParentFieldName))))
                Next
                Dim keys As New HashSet(Of String)(pending.Select(Function(p) KeyText(ColumnValue(p.Item1, KeyFieldName))))
                ' Parents are placed before children however the list is ordered.
                Dim placed = True
                While pending.Count > 0 AndAlso placed
                    placed = False
                    For Each p In pending.ToList()
                        Dim parent As TreeListNode = Nothing
                        ' There is no RootValue here, unlike DevExpress, which compares the parent
                        ' field with TreeList.RootValue. An empty parent key, a parent key that
                        ' matches no row, or the row's own key makes the row a root.
                        Dim isRoot = p.Item2 = "" OrElse Not keys.Contains(p.Item2) OrElse p.Item2 = KeyText(ColumnValue(p.Item1, KeyFieldName))
                        If Not isRoot AndAlso Not byKey.TryGetValue(p.Item2, parent) Then Continue For
                        Dim n As New TreeListNode(Me, p.Item1, parent)
                        If parent Is Nothing Then Nodes.Add(n) Else parent.Nodes.Add(n)
                        Dim k = KeyText(ColumnValue(p.Item1, KeyFieldName))
                        If Not byKey.ContainsKey(k) Then byKey(k) = n
                        pending.Remove(p)
                        placed = True
                    Next
                End While
                For Each p In pending
                    Nodes.Add(New TreeListNode(Me, p.Item1, Nothing))
                Next
            End If
            fFocused = Nodes.FirstNode
            RowsChanged()
        End Sub

        Private Shared Function ColumnValue(item As Object, field As String) As Object
            Return DevExpress.XtraGrid.Views.Base.ColumnView.ReadValue(item, field)
        End Function

        Friend Iterator Function AllNodes() As IEnumerable(Of TreeListNode)
            Dim stack As New Stack(Of TreeListNode)(Nodes.AsEnumerable().Reverse())
            While stack.Count > 0
                Dim n = stack.Pop()
                Yield n
                For i = n.Nodes.Count - 1 To 0 Step -1
                    stack.Push(n.Nodes(i))
                Next
            End While
        End Function

        Public Sub ForceInitialize()
            SyncColumns()
        End Sub

        Public Sub BeginUpdate()
            updating += 1
        End Sub

        Public Sub EndUpdate()
            updating = Math.Max(0, updating - 1)
            If updating = 0 Then RowsChanged()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            updating += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            updating = Math.Max(0, updating - 1)
            LayoutChanged()
        End Sub

        Public Sub ExpandAll()
            SetAllExpanded(True)
        End Sub

        Public Sub CollapseAll()
            SetAllExpanded(False)
        End Sub

        Private Sub SetAllExpanded(value As Boolean)
            BeginUpdate()
            For Each n In AllNodes()
                If n.HasChildren Then n.Expanded = value
            Next
            EndUpdate()
        End Sub

        Public Function FindNodeByKeyID(keyID As Object) As TreeListNode
            Dim k = KeyText(keyID)
            Return AllNodes().FirstOrDefault(Function(n) KeyText(n.GetValue(KeyFieldName)) = k)
        End Function

        Public Function GetDataRecordByNode(node As TreeListNode) As Object
            Return If(node Is Nothing, Nothing, node.Data)
        End Function

        Public Property FocusedNode As TreeListNode
            Get
                Return fFocused
            End Get
            Set(value As TreeListNode)
                If value Is fFocused Then Return
                ' No FocusedNodeChanged event exists or is raised here, neither from this setter
                ' nor from a grid click, whereas DevExpress TreeList raises it whenever focus
                ' moves to another node.
                fFocused = value
                If value IsNot Nothing Then MakeNodeVisible(value)
                ShowFocus()
            End Set
        End Property

        ' Expands the node's parents so that it is shown.
        Public Sub MakeNodeVisible(node As TreeListNode)
            Dim p = node.ParentNode
            BeginUpdate()
            While p IsNot Nothing
                p.Expanded = True
                p = p.ParentNode
            End While
            EndUpdate()
            Dim i = shown.IndexOf(node)
            If i >= 0 AndAlso i < grid.Rows.Count AndAlso grid.IsHandleCreated Then
                Try
                    grid.FirstDisplayedScrollingRowIndex = i
                Catch ex As InvalidOperationException
                End Try
            End If
        End Sub

        ' Adds a row to the bound table: values in column order, under the parent node (-1 or Nothing for a root).
        Public Function AppendNode(nodeData As Object, parentNode As Object) As TreeListNode
            Dim dv = TryCast(Items, DataView)
            ' This returns Nothing unless the source is a DataTable, while DevExpress AppendNode
            ' also adds nodes in unbound mode with no data source.
            If dv Is Nothing Then Return Nothing
            Dim row = dv.Table.NewRow()
            Dim values = TryCast(nodeData, Object())
            If values IsNot Nothing Then
                For i = 0 To Math.Min(values.Length, Columns.Count) - 1
                    If dv.Table.Columns.Contains(Columns(i).FieldName) AndAlso values(i) IsNot Nothing Then row(Columns(i).FieldName) = values(i)
                Next
            End If
            Dim parent = TryCast(parentNode, TreeListNode)
            If parent IsNot Nothing AndAlso dv.Table.Columns.Contains(ParentFieldName) Then row(ParentFieldName) = parent.GetValue(KeyFieldName)
            dv.Table.Rows.Add(row)
            BuildNodes()
            Return AllNodes().FirstOrDefault(Function(n) TypeOf n.Data Is DataRowView AndAlso DirectCast(n.Data, DataRowView).Row Is row)
        End Function

        Public Sub DeleteNode(node As TreeListNode)
            If node Is Nothing Then Return
            For Each n In node.Nodes.ToList()
                DeleteNode(n)
            Next
            Dim drv = TryCast(node.Data, DataRowView)
            If drv IsNot Nothing Then
                drv.Row.Delete()
            ElseIf Items IsNot Nothing AndAlso Not Items.IsFixedSize Then
                Items.Remove(node.Data)
            End If
            If node.ParentNode Is Nothing Then Nodes.Remove(node) Else node.ParentNode.Nodes.Remove(node)
            If fFocused Is node Then fFocused = If(node.ParentNode, Nodes.FirstNode)
            RowsChanged()
        End Sub

        ' ---- drawing ----

        Friend Sub LayoutChanged()
            If updating = 0 Then SyncColumns()
        End Sub

        Private Sub SyncColumns()
            syncing = True
            Try
                grid.Columns.Clear()
                For Each c In Columns.Where(Function(k) k.Visible).OrderBy(Function(k) k.VisibleIndex)
                    ' Headers are not sortable here, while DevExpress TreeList sorts nodes when a
                    ' column header is clicked.
                    grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = If(c.Name <> "", c.Name, c.FieldName), .HeaderText = c.HeaderText,
                        .Tag = c, .FillWeight = Math.Max(1, c.Width), .SortMode = DataGridViewColumnSortMode.NotSortable})
                Next
                grid.RowHeadersVisible = OptionsView.ShowIndicator
            Finally
                syncing = False
            End Try
            FillRows()
        End Sub

        Friend Sub RowsChanged()
            If updating = 0 Then FillRows()
        End Sub

        ' Rows for the nodes whose parents are all expanded.
        Private Sub FillRows()
            shown = New List(Of TreeListNode)
            Dim add As Action(Of TreeListNodes) = Nothing
            add = Sub(list)
                      For Each n In list
                          shown.Add(n)
                          If n.Expanded Then add(n.Nodes)
                      Next
                  End Sub
            add(Nodes)
            If grid.Columns.Count = 0 Then Return
            syncing = True
            Try
                grid.Rows.Clear()
                For Each n In shown
                    Dim r = grid.Rows(grid.Rows.Add(grid.Columns.Cast(Of DataGridViewColumn).Select(Function(dc) CellText(n, DirectCast(dc.Tag, TreeListColumn))).ToArray()))
                    r.Tag = n
                    r.Cells(0).Style.Padding = New Padding(n.Level * Indent + Indent, 0, 0, 0)
                Next
            Finally
                syncing = False
            End Try
            ShowFocus()
        End Sub

        Private Shared Function CellText(n As TreeListNode, c As TreeListColumn) As Object
            Dim v = n.GetValue(c)
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Dim lookup = TryCast(c.ColumnEdit, RepositoryItemLookUpEditBase)
            If lookup IsNot Nothing AndAlso lookup.DataSource IsNot Nothing Then Return Convert.ToString(lookup.GetDisplayValueByKeyValue(v))
            If c.Format.FormatType <> FormatType.None Then Return c.Format.GetDisplayText(v)
            If TypeOf v Is DateTime Then Return CDate(v).ToString("d")
            Return Convert.ToString(v)
        End Function

        Private Sub ShowFocus()
            Dim i = shown.IndexOf(fFocused)
            If i < 0 OrElse i >= grid.Rows.Count OrElse grid.Columns.Count = 0 Then Return
            syncing = True
            Try
                grid.CurrentCell = grid(0, i)
            Catch ex As InvalidOperationException
            Finally
                syncing = False
            End Try
        End Sub

        Private Sub GridCurrentCellChanged(sender As Object, e As EventArgs)
            If syncing OrElse grid.CurrentRow Is Nothing Then Return
            Dim n = TryCast(grid.CurrentRow.Tag, TreeListNode)
            If n IsNot Nothing Then fFocused = n
        End Sub

        Private Sub GridCellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.ColumnIndex <> 0 OrElse e.RowIndex < 0 Then Return
            Dim n = TryCast(grid.Rows(e.RowIndex).Tag, TreeListNode)
            If n Is Nothing OrElse Not n.HasChildren Then Return
            e.Paint(e.CellBounds, DataGridViewPaintParts.All)
            Dim x = e.CellBounds.Left + n.Level * Indent + 3
            Dim y = e.CellBounds.Top + (e.CellBounds.Height - 9) \ 2
            Dim box As New Rectangle(x, y, 8, 8)
            e.Graphics.FillRectangle(Brushes.White, box)
            e.Graphics.DrawRectangle(Pens.Gray, box)
            e.Graphics.DrawLine(Pens.Black, x + 2, y + 4, x + 6, y + 4)
            If Not n.Expanded Then e.Graphics.DrawLine(Pens.Black, x + 4, y + 2, x + 4, y + 6)
            e.Handled = True
        End Sub

        Private Sub GridCellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.ColumnIndex <> 0 OrElse e.RowIndex < 0 Then Return
            Dim n = TryCast(grid.Rows(e.RowIndex).Tag, TreeListNode)
            If n IsNot Nothing AndAlso n.HasChildren AndAlso e.X >= n.Level * Indent AndAlso e.X < (n.Level + 1) * Indent Then n.Expanded = Not n.Expanded
        End Sub

        Private Sub GridKeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
            If e.Handled OrElse fFocused Is Nothing Then Return
            If (e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Add) AndAlso fFocused.HasChildren Then fFocused.Expanded = True : e.Handled = True
            If (e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Subtract) AndAlso fFocused.HasChildren Then fFocused.Expanded = False : e.Handled = True
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            grid.Focus()
        End Sub

        ' ---- export and layout ----

        Public Sub ExportToXlsx(filePath As String)
            Dim cols = Columns.Where(Function(k) k.Visible).OrderBy(Function(k) k.VisibleIndex).ToList()
            Dim rows = AllNodes().Select(Function(n) cols.Select(Function(c) n.GetValue(c)).ToArray()).ToList()
            DevExpress.XtraPrinting.SheetFile.WriteXlsx(filePath, "Sayfa1", cols.Select(Function(c) c.HeaderText).ToList(), rows)
        End Sub

        Public Sub SaveLayoutToXml(xmlFile As String)
            DevExpress.XtraGrid.Views.Base.LayoutFile.Save(xmlFile, Columns.Cast(Of Object))
        End Sub

        Public Sub RestoreLayoutFromXml(xmlFile As String)
            DevExpress.XtraGrid.Views.Base.LayoutFile.Restore(xmlFile, Columns.Cast(Of Object))
            LayoutChanged()
        End Sub
    End Class

End Namespace
