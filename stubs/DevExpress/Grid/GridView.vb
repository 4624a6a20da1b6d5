' Stand-in for DevExpress.XtraGrid.Views.Grid.GridView (commercial, not served): draws the view in its grid's
' DataGridView, edits cells in place (repository editors over the cell), shows the footer summaries.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class GridView
        Inherits ColumnView

        Private dgv As DataGridView
        Private syncPending, syncing As Boolean
        Private activeEdit As BaseEdit, editColumn As GridColumn, editKey As Object, typedChar As Char
        Private ruleRows As Dictionary(Of GridFormatRule, HashSet(Of Object))
        Private fIndicatorWidth As Integer = -1, fRowHeight As Integer = -1, fColumnPanelRowHeight As Integer = -1

        Public Sub New()
            Dim redraw As Action = AddressOf ColumnsChanged
            OptionsView.Changed = redraw : OptionsSelection.Changed = redraw : OptionsBehavior.Changed = redraw
        End Sub

        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property GroupSummary As New List(Of GridSummaryItem)
        Public Property FooterPanelHeight As Integer
        Public Property LevelIndent As Integer
        Public Property PreviewIndent As Integer
        Public Property DetailHeight As Integer
        Public Property ViewCaptionHeight As Integer
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property CustomizationFormBounds As Rectangle

        Public Event RowCellStyle As RowCellStyleEventHandler
        Public Event RowStyle As RowStyleEventHandler
        Public Event CustomDrawRowIndicator As RowIndicatorCustomDrawEventHandler
        Public Event PopupMenuShowing As PopupMenuShowingEventHandler

        Public Property IndicatorWidth As Integer
            Get
                Return fIndicatorWidth
            End Get
            Set(value As Integer)
                fIndicatorWidth = value : ColumnsChanged()
            End Set
        End Property

        Public Property RowHeight As Integer
            Get
                Return fRowHeight
            End Get
            Set(value As Integer)
                fRowHeight = value : ColumnsChanged()
            End Set
        End Property

        Public Property ColumnPanelRowHeight As Integer
            Get
                Return fColumnPanelRowHeight
            End Get
            Set(value As Integer)
                fColumnPanelRowHeight = value : ColumnsChanged()
            End Set
        End Property

        ' Kept only: rows are not grouped (SortInfo still sorts them).
        Public Property GroupCount As Integer

        ''' <summary>
        ''' Does nothing, since rows are never grouped. In DevExpress, this call expands every group
        ''' row.
        ''' </summary>
        Public Sub ExpandAllGroups()
        End Sub

        Public Property TopRowIndex As Integer
            Get
                Return If(Live(), Math.Max(0, dgv.FirstDisplayedScrollingRowIndex), 0)
            End Get
            Set(value As Integer)
                If Live() AndAlso value >= 0 AndAlso value < dgv.Rows.Count Then dgv.FirstDisplayedScrollingRowIndex = value
            End Set
        End Property

        ' ---- hooking the grid's DataGridView ----

        Friend Overrides Sub Attach()
            dgv = fGrid.Grid
            AddHandler dgv.HandleCreated, AddressOf GridHandleCreated
            AddHandler dgv.CellFormatting, AddressOf GridCellFormatting
            AddHandler dgv.CurrentCellChanged, AddressOf GridCurrentCellChanged
            AddHandler dgv.SelectionChanged, AddressOf GridSelectionChanged
            AddHandler dgv.CellBeginEdit, AddressOf GridCellBeginEdit
            AddHandler dgv.CellValueChanged, AddressOf GridCellValueChanged
            AddHandler dgv.CellClick, AddressOf GridCellClick
            AddHandler dgv.CellPainting, AddressOf GridCellPainting
            AddHandler dgv.ColumnHeaderMouseClick, AddressOf GridColumnHeaderMouseClick
            AddHandler dgv.DataError, AddressOf GridDataError
            AddHandler dgv.DataBindingComplete, AddressOf GridBindingComplete
            AddHandler dgv.EditingControlShowing, AddressOf GridEditingControlShowing
            AddHandler dgv.DoubleClick, AddressOf GridDoubleClick
            AddHandler dgv.Click, AddressOf GridClick
            AddHandler dgv.MouseUp, AddressOf GridMouseUp
            AddHandler dgv.ColumnWidthChanged, AddressOf GridColumnWidthChanged
            AddHandler dgv.Scroll, AddressOf GridScroll
            AddHandler dgv.RowPostPaint, AddressOf GridRowPostPaint
            AddHandler dgv.GotFocus, AddressOf GridGotFocus
            AddHandler dgv.KeyPress, AddressOf GridKeyPress
            AddHandler fGrid.Leave, AddressOf GridGotFocus
            AddHandler fGrid.Footer.Paint, AddressOf FooterPaint
            fGrid.Grid.DialogKey = AddressOf DialogKey
            fGrid.Grid.KeyHandler = AddressOf GridKeyDown
            MyBase.Attach()
            ColumnsChanged()
        End Sub

        Friend Overrides Sub Detach()
            HideEditor()
            If dgv IsNot Nothing Then
                RemoveHandler dgv.HandleCreated, AddressOf GridHandleCreated
                RemoveHandler dgv.CellFormatting, AddressOf GridCellFormatting
                RemoveHandler dgv.CurrentCellChanged, AddressOf GridCurrentCellChanged
                RemoveHandler dgv.SelectionChanged, AddressOf GridSelectionChanged
                RemoveHandler dgv.CellBeginEdit, AddressOf GridCellBeginEdit
                RemoveHandler dgv.CellValueChanged, AddressOf GridCellValueChanged
                RemoveHandler dgv.CellClick, AddressOf GridCellClick
                RemoveHandler dgv.CellPainting, AddressOf GridCellPainting
                RemoveHandler dgv.ColumnHeaderMouseClick, AddressOf GridColumnHeaderMouseClick
                RemoveHandler dgv.DataError, AddressOf GridDataError
                RemoveHandler dgv.DataBindingComplete, AddressOf GridBindingComplete
                RemoveHandler dgv.EditingControlShowing, AddressOf GridEditingControlShowing
                RemoveHandler dgv.DoubleClick, AddressOf GridDoubleClick
                RemoveHandler dgv.Click, AddressOf GridClick
                RemoveHandler dgv.ColumnWidthChanged, AddressOf GridColumnWidthChanged
                RemoveHandler dgv.Scroll, AddressOf GridScroll
                RemoveHandler dgv.RowPostPaint, AddressOf GridRowPostPaint
                RemoveHandler dgv.GotFocus, AddressOf GridGotFocus
                RemoveHandler dgv.KeyPress, AddressOf GridKeyPress
                RemoveHandler fGrid.Leave, AddressOf GridGotFocus
                RemoveHandler fGrid.Footer.Paint, AddressOf FooterPaint
                fGrid.Grid.DialogKey = Nothing
                fGrid.Grid.KeyHandler = Nothing
                dgv.DataSource = Nothing
                dgv.Columns.Clear()
            End If
            dgv = Nothing
            MyBase.Detach()
        End Sub

        ' True when the DataGridView shows this view's rows one to one.
        Private Function Live() As Boolean
            Return dgv IsNot Nothing AndAlso dgv.Columns.Count > 0 AndAlso dgv.DataSource IsNot Nothing AndAlso dgv.Rows.Count - If(dgv.NewRowIndex >= 0, 1, 0) = DataRowCount
        End Function

        Private Function ColumnOf(index As Integer) As GridColumn
            If dgv Is Nothing OrElse index < 0 OrElse index >= dgv.Columns.Count Then Return Nothing
            Return TryCast(dgv.Columns(index).Tag, GridColumn)
        End Function

        Private Function GridIndexOf(column As GridColumn) As Integer
            If dgv Is Nothing OrElse column Is Nothing Then Return -1
            For Each c As DataGridViewColumn In dgv.Columns
                If c.Tag Is column Then Return c.Index
            Next
            Return -1
        End Function

        Private Function IsSelectorColumn(index As Integer) As Boolean
            Return dgv IsNot Nothing AndAlso index >= 0 AndAlso index < dgv.Columns.Count AndAlso dgv.Columns(index).Name = "__select"
        End Function

        Friend Overrides Sub BindList()
            If dgv Is Nothing Then Return
            HideEditor()
            ruleRows = Nothing
            syncing = True
            Try
                dgv.DataSource = Nothing
                dgv.DataSource = List
            Finally
                syncing = False
            End Try
            ColumnsChanged()
            fGrid.Footer.Invalidate()
        End Sub

        Friend Overrides Sub DataChanged()
            ruleRows = Nothing
            If fGrid IsNot Nothing Then fGrid.Footer.Invalidate()
        End Sub

        Friend Overrides Sub LayoutChanged()
            ColumnsChanged()
        End Sub

        ' Rebuilds the drawn columns soon (once, however many column properties change meanwhile).
        Friend Overrides Sub ColumnsChanged()
            If dgv Is Nothing Then Return
            If Initializing OrElse Not dgv.IsHandleCreated Then syncPending = True : Return
            If syncPending Then Return
            syncPending = True
            dgv.BeginInvoke(New MethodInvoker(AddressOf SyncNow))
        End Sub

        Private Sub GridHandleCreated(sender As Object, e As EventArgs)
            SyncNow()
        End Sub

        ' Builds the DataGridView columns from the view's visible columns and options.
        Friend Sub SyncNow()
            syncPending = False
            If dgv Is Nothing Then Return
            HideEditor()
            syncing = True
            Try
                dgv.RowHeadersVisible = OptionsView.ShowIndicator
                ' Any position other than None turns on the DataGridView's new row, which always
                ' sits last. So Top also shows it at the bottom, unlike DevExpress, which places
                ' it above the data rows.
                dgv.AllowUserToAddRows = OptionsView.NewItemRowPosition <> NewItemRowPosition.None
                If fIndicatorWidth > 0 Then dgv.RowHeadersWidth = Math.Max(4, fIndicatorWidth)
                If fRowHeight > 0 Then dgv.RowTemplate.Height = fRowHeight
                If OptionsView.ColumnHeaderAutoHeight = DefaultBoolean.True Then
                    dgv.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
                    dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
                End If
                If fColumnPanelRowHeight > 0 Then
                    dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
                    dgv.ColumnHeadersHeight = Math.Max(4, fColumnPanelRowHeight)
                End If
                Dim rowMulti = OptionsSelection.MultiSelect AndAlso OptionsSelection.MultiSelectMode <> GridMultiSelectMode.CheckBoxRowSelect
                dgv.MultiSelect = rowMulti
                dgv.SelectionMode = If(OptionsBehavior.Editable AndAlso Not rowMulti, DataGridViewSelectionMode.CellSelect,
                    If(OptionsBehavior.Editable, DataGridViewSelectionMode.RowHeaderSelect, DataGridViewSelectionMode.FullRowSelect))
                ' Of the view's appearances, only the header panel's font and fore color and the
                ' focused row's back and fore colors are copied to the grid. DevExpress applies
                ' every view appearance, such as even, odd and selected rows.
                Dim hp = Appearance.HeaderPanel
                If hp.Options.UseFont AndAlso hp.Font IsNot Nothing Then dgv.ColumnHeadersDefaultCellStyle.Font = hp.Font
                If hp.Options.UseForeColor Then dgv.ColumnHeadersDefaultCellStyle.ForeColor = hp.ForeColor
                Dim fr = Appearance.FocusedRow
                If fr.Options.UseBackColor Then dgv.DefaultCellStyle.SelectionBackColor = fr.BackColor
                If fr.Options.UseForeColor Then dgv.DefaultCellStyle.SelectionForeColor = fr.ForeColor

                If dgv.HorizontalScrollingOffset > 0 Then fGrid.Grid.ScrollToFirstColumn()
                dgv.Columns.Clear()
                Dim cols As New List(Of DataGridViewColumn)
                If OptionsSelection.MultiSelect AndAlso OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect Then
                    cols.Add(New DataGridViewTextBoxColumn With {.Name = "__select", .HeaderText = "", .ReadOnly = True, .Frozen = True,
                        .Width = If(OptionsSelection.CheckBoxSelectorColumnWidth > 0, OptionsSelection.CheckBoxSelectorColumnWidth, 26),
                        .AutoSizeMode = DataGridViewAutoSizeColumnMode.None, .SortMode = DataGridViewColumnSortMode.NotSortable, .Resizable = DataGridViewTriState.False})
                End If
                ' Header clicks sort here only when the bound list is an IBindingList that
                ' supports sorting, through the DataGridView's own sort. DevExpress sorts any data
                ' source through its own data layer.
                Dim sortable = TypeOf List Is IBindingList AndAlso DirectCast(List, IBindingList).SupportsSorting AndAlso OptionsCustomization.AllowSort
                Dim vis = VisibleColumns
                Dim total = Math.Max(1, vis.Sum(Function(c) Math.Max(1, c.Width)))
                For Each c In vis
                    Dim dc As DataGridViewColumn
                    If TypeOf c.ColumnEdit Is RepositoryItemCheckEdit Then
                        dc = New DataGridViewTextBoxColumn With {.ReadOnly = True}
                    Else
                        dc = New DataGridViewTextBoxColumn With {.DataPropertyName = If(HasField(c.FieldName), c.FieldName, "")}
                    End If
                    dc.Name = If(c.Name <> "", c.Name, c.FieldName)
                    dc.HeaderText = c.HeaderText
                    dc.Tag = c
                    dc.Width = Math.Max(5, c.Width)
                    dc.FillWeight = Math.Max(1, CSng(Math.Max(1, c.Width) * 60000.0 / total))
                    dc.MinimumWidth = 5
                    dc.SortMode = If(sortable AndAlso TypeOf dc Is DataGridViewTextBoxColumn, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
                    dc.DefaultCellStyle.Alignment = Alignment(c)
                    If c.AppearanceHeader.Options.UseFont AndAlso c.AppearanceHeader.Font IsNot Nothing Then dc.HeaderCell.Style.Font = c.AppearanceHeader.Font
                    If c.AppearanceHeader.Options.UseForeColor Then dc.HeaderCell.Style.ForeColor = c.AppearanceHeader.ForeColor
                    If c.AppearanceHeader.Options.UseBackColor Then dc.HeaderCell.Style.BackColor = c.AppearanceHeader.BackColor
                    If Not String.IsNullOrEmpty(c.ToolTip) Then dc.ToolTipText = c.ToolTip
                    cols.Add(dc)
                Next
                ' ColumnAutoWidth keeps the designer widths: Mono's DataGridView repaints without end in Fill mode once it scrolls.
                dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                dgv.Columns.AddRange(cols.ToArray())
                fGrid.Footer.Visible = OptionsView.ShowFooter
                fGrid.CaptionLabel.Visible = OptionsView.ShowViewCaption
                fGrid.CaptionLabel.Text = ViewCaption
            Finally
                syncing = False
            End Try
            FocusedRowSet()
            SelectionSet()
            fGrid.Footer.Invalidate()
        End Sub

        Private Function Alignment(c As GridColumn) As DataGridViewContentAlignment
            Dim h = If(c.AppearanceCell.Options.UseTextOptions, c.AppearanceCell.TextOptions.HAlignment, HorzAlignment.Default)
            Select Case h
                Case HorzAlignment.Near : Return DataGridViewContentAlignment.MiddleLeft
                Case HorzAlignment.Center : Return DataGridViewContentAlignment.MiddleCenter
                Case HorzAlignment.Far : Return DataGridViewContentAlignment.MiddleRight
            End Select
            If TypeOf c.ColumnEdit Is RepositoryItemCheckEdit Then Return DataGridViewContentAlignment.MiddleCenter
            Dim t = c.ColumnType
            If TypeOf c.ColumnEdit Is RepositoryItemLookUpEditBase Then Return DataGridViewContentAlignment.MiddleLeft
            If t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single) OrElse t Is GetType(Integer) OrElse t Is GetType(Long) OrElse t Is GetType(Short) Then
                Return DataGridViewContentAlignment.MiddleRight
            End If
            Return DataGridViewContentAlignment.MiddleLeft
        End Function

        ' ---- focus and selection shown in the grid ----

        Friend Overrides Sub FocusedRowSet()
            If Not Live() Then Return
            Dim h = FocusedRowHandle
            If h >= dgv.Rows.Count Then Return
            Dim ci = GridIndexOf(FocusedColumn)
            If ci < 0 AndAlso dgv.CurrentCell IsNot Nothing Then ci = dgv.CurrentCell.ColumnIndex
            If ci < 0 OrElse Not dgv.Columns(ci).Visible Then ci = If(dgv.Columns.Count > 0, dgv.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible).Index, -1)
            If ci < 0 Then Return
            If FocusedColumn Is Nothing Then SetFocusedColumnFromGrid(ColumnOf(ci))
            syncing = True
            Try
                ' No focused row: no current cell either, so that a click on any cell focuses its row.
                If h < 0 OrElse dgv.CurrentCell Is Nothing OrElse dgv.CurrentCell.RowIndex <> h OrElse dgv.CurrentCell.ColumnIndex <> ci Then dgv.CurrentCell = If(h < 0, Nothing, dgv(ci, h))
            Catch ex As InvalidOperationException
            Finally
                syncing = False
            End Try
        End Sub

        Friend Overrides Sub SelectionSet()
            If Not Live() Then Return
            If OptionsSelection.MultiSelect AndAlso OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect Then
                If IsSelectorColumn(0) Then dgv.InvalidateColumn(0)
            ElseIf dgv.MultiSelect Then
                syncing = True
                Try
                    For Each r As DataGridViewRow In dgv.Rows
                        Dim want = IsRowSelected(r.Index)
                        If r.Selected <> want Then r.Selected = want
                    Next
                Finally
                    syncing = False
                End Try
            End If
        End Sub

        Private Sub GridBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs)
            If syncing Then Return
            FocusedRowSet()
            SelectionSet()
        End Sub

        Private Sub GridCurrentCellChanged(sender As Object, e As EventArgs)
            If syncing OrElse dgv.CurrentCell Is Nothing OrElse Not Live() Then Return
            HideEditorPosted()
            Dim c = ColumnOf(dgv.CurrentCell.ColumnIndex)
            If c IsNot Nothing Then SetFocusedColumnFromGrid(c)
            SetFocusedRow(dgv.CurrentCell.RowIndex, True)
        End Sub

        ' The focused row moves first: SelectionChanged handlers read it.
        Private Sub GridSelectionChanged(sender As Object, e As EventArgs)
            If syncing OrElse Not dgv.MultiSelect OrElse Not Live() Then Return
            GridCurrentCellChanged(sender, e)
            ' In cell-select multi-select mode, each selected cell selects its whole row here.
            ' DevExpress keeps the selected cells themselves for that mode.
            Dim rows As New HashSet(Of Integer)
            For Each c As DataGridViewCell In dgv.SelectedCells
                rows.Add(c.RowIndex)
            Next
            For Each r As DataGridViewRow In dgv.SelectedRows
                rows.Add(r.Index)
            Next
            SetSelectionFromGrid(rows)
        End Sub

        ' ---- drawing cells ----

        Private Sub GridCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If syncing OrElse e.RowIndex < 0 OrElse e.RowIndex >= DataRowCount Then Return
            If IsSelectorColumn(e.ColumnIndex) Then
                e.Value = If(IsRowSelected(e.RowIndex), "1", "") : e.FormattingApplied = True : Return
            End If
            Dim c = ColumnOf(e.ColumnIndex)
            If c Is Nothing Then Return
            Dim v = GetRowCellValue(e.RowIndex, c)
            Dim chk = TryCast(c.ColumnEdit, RepositoryItemCheckEdit)
            If chk IsNot Nothing Then
                e.Value = If(IsChecked(chk, v), "1", "")
            Else
                e.Value = DisplayText(e.RowIndex, c, v)
            End If
            e.FormattingApplied = True
            Dim a As New AppearanceObject
            If c.AppearanceCell.Options.UseBackColor Then a.BackColor = c.AppearanceCell.BackColor
            If c.AppearanceCell.Options.UseForeColor Then a.ForeColor = c.AppearanceCell.ForeColor
            If c.AppearanceCell.Options.UseFont Then a.Font = c.AppearanceCell.Font
            ApplyRules(e.RowIndex, c, a)
            ' RowStyle is raised once for each cell as it is formatted, so a handler runs once per
            ' column of the row. In DevExpress, it runs once per row.
            If RowStyleEvent IsNot Nothing Then RaiseEvent RowStyle(Me, New RowStyleEventArgs(e.RowIndex, a))
            If RowCellStyleEvent IsNot Nothing Then RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(e.RowIndex, c, v, a))
            ' Only the back color, fore color and font of the combined appearance reach the cell
            ' here. DevExpress also applies the appearance's text options and BackColor2 gradient.
            If a.BackColor <> Color.Empty Then e.CellStyle.BackColor = a.BackColor
            If a.ForeColor <> Color.Empty Then e.CellStyle.ForeColor = a.ForeColor
            If a.Font IsNot Nothing Then e.CellStyle.Font = a.Font
        End Sub

        Private Shared Function IsChecked(item As RepositoryItemCheckEdit, value As Object) As Boolean
            If value Is Nothing OrElse IsDBNull(value) Then Return False
            If RepositoryItemLookUpEditBase.SameValue(value, item.ValueChecked) Then Return True
            If TypeOf value Is Boolean Then Return CBool(value)
            Dim d As Decimal
            Return Decimal.TryParse(value.ToString(), d) AndAlso d <> 0 AndAlso Not RepositoryItemLookUpEditBase.SameValue(value, item.ValueUnchecked)
        End Function

        ' Format rules: rows where the rule's expression holds take its appearance.
        Private Sub ApplyRules(rowHandle As Integer, column As GridColumn, a As AppearanceObject)
            ' Rules take effect only when the view is bound to a DataView, and only expression
            ' rules do; an expression that fails to parse matches no row. DevExpress also applies
            ' value, data bar, icon set and other rule kinds on any data source.
            If FormatRules.Count = 0 Then Return
            Dim dv = TryCast(List, DataView)
            If dv Is Nothing Then Return
            If ruleRows Is Nothing Then
                ruleRows = New Dictionary(Of GridFormatRule, HashSet(Of Object))
                For Each r In FormatRules
                    Dim rule = TryCast(r.Rule, FormatConditionRuleExpression)
                    Dim rows As New HashSet(Of Object)
                    If rule IsNot Nothing AndAlso Not String.IsNullOrEmpty(rule.Expression) Then
                        Try
                            Dim filter = DevExpress.Data.Filtering.CriteriaOperator.Parse(rule.Expression).ToRowFilter()
                            For Each drv As DataRowView In New DataView(dv.Table, filter, "", DataViewRowState.CurrentRows)
                                rows.Add(drv.Row)
                            Next
                        Catch ex As Exception
                        End Try
                    End If
                    ruleRows(r) = rows
                Next
            End If
            Dim key = KeyOf(GetRow(rowHandle))
            For Each r In FormatRules
                If Not ruleRows(r).Contains(key) Then Continue For
                If Not (r.ColumnApplyTo Is column OrElse (r.ColumnApplyTo Is Nothing AndAlso r.Column Is column)) Then Continue For
                Dim ra = DirectCast(r.Rule, FormatConditionRuleExpression).Appearance
                If ra.Options.UseBackColor Then a.BackColor = ra.BackColor
                If ra.Options.UseForeColor Then a.ForeColor = ra.ForeColor
                If ra.Options.UseFont AndAlso ra.Font IsNot Nothing Then a.Font = ra.Font
            Next
        End Sub

        Private Sub GridRowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs)
            If CustomDrawRowIndicatorEvent Is Nothing OrElse Not dgv.RowHeadersVisible Then Return
            Dim b As New Rectangle(e.RowBounds.Left, e.RowBounds.Top, dgv.RowHeadersWidth, e.RowBounds.Height)
            ' The handler gets only the row index. Of what it sets, only the display text, its
            ' horizontal alignment and its fore color are drawn over the already painted row
            ' header. DevExpress gives the handler the graphics and bounds, so it can paint the
            ' whole indicator itself.
            Dim a As New RowIndicatorCustomDrawEventArgs(e.RowIndex)
            RaiseEvent CustomDrawRowIndicator(Me, a)
            If Not String.IsNullOrEmpty(a.Info.DisplayText) Then
                Dim flags = TextFormatFlags.VerticalCenter Or If(a.Appearance.TextOptions.HAlignment = HorzAlignment.Far, TextFormatFlags.Right,
                    If(a.Appearance.TextOptions.HAlignment = HorzAlignment.Center, TextFormatFlags.HorizontalCenter, TextFormatFlags.Left))
                Dim fc = If(a.Appearance.ForeColor <> Color.Empty, a.Appearance.ForeColor, dgv.RowHeadersDefaultCellStyle.ForeColor)
                TextRenderer.DrawText(e.Graphics, a.Info.DisplayText, dgv.Font, Rectangle.Inflate(b, -2, 0), fc, flags)
            End If
        End Sub

        ' ---- footer ----

        Private Sub FooterPaint(sender As Object, e As PaintEventArgs)
            If dgv Is Nothing Then Return
            ComputeSummaries()
            Dim footer = fGrid.Footer
            For Each dc As DataGridViewColumn In dgv.Columns
                Dim c = TryCast(dc.Tag, GridColumn)
                If c Is Nothing OrElse c.Summary.Count = 0 Then Continue For
                ' Several summary items of one column share one line here, two spaces apart. In
                ' DevExpress, they stack one under another in the footer.
                Dim text = String.Join("  ", c.Summary.Select(Function(s) s.DisplayText).Where(Function(t) t <> ""))
                If text = "" Then Continue For
                Dim r = dgv.GetColumnDisplayRectangle(dc.Index, False)
                If r.Width <= 0 Then Continue For
                Dim x = footer.PointToClient(dgv.PointToScreen(r.Location)).X
                TextRenderer.DrawText(e.Graphics, text, dgv.Font, New Rectangle(x, 0, r.Width - 2, footer.Height), dgv.ForeColor,
                    TextFormatFlags.VerticalCenter Or TextFormatFlags.Right Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        Private Sub GridScroll(sender As Object, e As ScrollEventArgs)
            HideEditorPosted()
            fGrid.Footer.Invalidate()
        End Sub

        Private Sub GridColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)
            If syncing Then Return
            Dim c = TryCast(e.Column.Tag, GridColumn)
            If c IsNot Nothing Then c.SetWidthFromUser(e.Column.Width)
            fGrid.Footer.Invalidate()
        End Sub

        ' ---- editing ----

        Private Function UsesEditor(c As GridColumn) As Boolean
            ' A column with no ColumnEdit, or with a plain RepositoryItemTextEdit, is edited in
            ' the DataGridView's own text box. That item's settings therefore do not apply here,
            ' as they would in DevExpress.
            Return c.ColumnEdit IsNot Nothing AndAlso Not TypeOf c.ColumnEdit Is RepositoryItemCheckEdit AndAlso c.ColumnEdit.GetType() IsNot GetType(RepositoryItemTextEdit)
        End Function

        Private Sub GridCellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            If syncing Then e.Cancel = True : Return
            Dim c = ColumnOf(e.ColumnIndex)
            If c Is Nothing OrElse Not CanEdit(c) Then e.Cancel = True : Return
            If e.RowIndex = dgv.NewRowIndex Then
                e.Cancel = True
                EditNewRow(e.ColumnIndex)
            ElseIf UsesEditor(c) Then
                e.Cancel = True
                Dim row = e.RowIndex
                dgv.BeginInvoke(New MethodInvoker(Sub() OpenEditor(row, c)))
            End If
        End Sub

        ' Editing the new-item row adds a row (AddNewRow raises InitNewRow) and edits the same cell of it.
        Private Sub EditNewRow(columnIndex As Integer)
            AddNewRow()
            FocusedRowSet()
            If FocusedRowHandle >= 0 Then GridCellClick(dgv, New DataGridViewCellEventArgs(columnIndex, FocusedRowHandle))
        End Sub

        Private Sub GridCellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            If syncing OrElse e.RowIndex < 0 Then Return
            Dim c = ColumnOf(e.ColumnIndex)
            If c IsNot Nothing Then RaiseCellValueChanged(e.RowIndex, c)
            fGrid.Footer.Invalidate()
        End Sub

        ' Check boxes (check-edit columns and the row selector) are drawn here.
        Private Sub GridCellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.RowIndex >= DataRowCount Then Return
            Dim state As Boolean
            If IsSelectorColumn(e.ColumnIndex) Then
                state = IsRowSelected(e.RowIndex)
            Else
                Dim c = ColumnOf(e.ColumnIndex)
                Dim chk = If(c Is Nothing, Nothing, TryCast(c.ColumnEdit, RepositoryItemCheckEdit))
                If chk Is Nothing Then Return
                state = IsChecked(chk, GetRowCellValue(e.RowIndex, c))
            End If
            e.PaintBackground(e.CellBounds, dgv.Rows(e.RowIndex).Selected OrElse (dgv.CurrentCell IsNot Nothing AndAlso dgv.CurrentCell.RowIndex = e.RowIndex AndAlso dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect))
            Dim b = e.CellBounds
            ControlPaint.DrawCheckBox(e.Graphics, New Rectangle(b.Left + (b.Width - 13) \ 2, b.Top + (b.Height - 13) \ 2, 13, 13), If(state, ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
            e.Handled = True
        End Sub

        Private Sub GridCellClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 Then Return
            If IsSelectorColumn(e.ColumnIndex) Then
                SetRowSelected(e.RowIndex, Not IsRowSelected(e.RowIndex), True)
                Return
            End If
            Dim c = ColumnOf(e.ColumnIndex)
            If c Is Nothing OrElse Not CanEdit(c) Then Return
            ' A click on an editable cell opens its editor, as in the real grid.
            If TypeOf c.ColumnEdit Is RepositoryItemCheckEdit Then
                ToggleCheck(e.RowIndex, c)
            ElseIf UsesEditor(c) AndAlso e.RowIndex <> dgv.NewRowIndex Then
                OpenEditor(e.RowIndex, c)
            ElseIf dgv.CurrentCell IsNot Nothing AndAlso Not dgv.IsCurrentCellInEditMode Then
                dgv.BeginEdit(False)
            End If
        End Sub

        Private Sub ToggleCheck(rowHandle As Integer, c As GridColumn)
            If Not CanEdit(c) Then Return
            Dim item = DirectCast(c.ColumnEdit, RepositoryItemCheckEdit)
            Dim now = IsChecked(item, GetRowCellValue(rowHandle, c))
            SetRowCellValue(rowHandle, c, If(now, item.ValueUnchecked, item.ValueChecked))
            item.RaiseCheckedChanged(dgv, EventArgs.Empty)
            dgv.InvalidateCell(GridIndexOf(c), rowHandle)
        End Sub

        Private Sub GridColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If Not IsSelectorColumn(e.ColumnIndex) Then Return
            If SelectedRowsCount = DataRowCount Then ClearSelection() Else SelectAll()
        End Sub

        Private Sub GridDataError(sender As Object, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
            e.Cancel = False
        End Sub

        Public ReadOnly Property IsEditing As Boolean
            Get
                Return activeEdit IsNot Nothing OrElse (dgv IsNot Nothing AndAlso dgv.IsCurrentCellInEditMode)
            End Get
        End Property

        Public Overrides Sub ShowEditor()
            Dim c = FocusedColumn
            If c Is Nothing OrElse Not Live() OrElse FocusedRowHandle < 0 Then Return
            If UsesEditor(c) Then
                OpenEditor(FocusedRowHandle, c)
            ElseIf dgv.CurrentCell IsNot Nothing Then
                dgv.BeginEdit(True)
            End If
        End Sub

        ' Shows the column's repository editor over the cell; its value is written back when it closes.
        Private Sub OpenEditor(rowHandle As Integer, c As GridColumn)
            If dgv Is Nothing OrElse Not CanEdit(c) Then Return
            If activeEdit IsNot Nothing AndAlso editColumn Is c AndAlso Object.Equals(editKey, KeyOf(GetRow(rowHandle))) Then Return
            CloseEditor()
            Dim ci = GridIndexOf(c)
            If ci < 0 OrElse rowHandle < 0 OrElse rowHandle >= dgv.Rows.Count Then Return
            Dim r = dgv.GetCellDisplayRectangle(ci, rowHandle, False)
            If r.IsEmpty Then Return
            Dim ed = c.ColumnEdit.CreateEditor()
            ed.EditValue = GetRowCellValue(rowHandle, c)
            editColumn = c : editKey = KeyOf(GetRow(rowHandle))
            activeEdit = ed
            ed.Bounds = r
            AddHandler ed.KeyDown, AddressOf EditorKeyDown
            dgv.Controls.Add(ed)
            ed.BringToFront()
            ed.Focus()
            ' A key typed on the cell starts the editor's text, as typing into a cell does.
            Dim box = ed.Controls.OfType(Of TextBox)().FirstOrDefault()
            If typedChar <> Nothing AndAlso box IsNot Nothing AndAlso Not TypeOf ed Is PopupBaseEdit Then
                box.Text = typedChar
                box.SelectionStart = 1
            End If
            typedChar = Nothing
        End Sub

        ' The key that opened the editor reaches the grid before or after the editor shows: it is kept or passed on.
        Private Sub GridKeyPress(sender As Object, e As KeyPressEventArgs)
            Dim c = If(dgv.CurrentCell Is Nothing, Nothing, ColumnOf(dgv.CurrentCell.ColumnIndex))
            If Char.IsControl(e.KeyChar) OrElse c Is Nothing OrElse Not UsesEditor(c) Then Return
            If activeEdit Is Nothing Then
                typedChar = e.KeyChar
            Else
                Dim box = activeEdit.Controls.OfType(Of TextBox)().FirstOrDefault()
                If box IsNot Nothing AndAlso Not TypeOf activeEdit Is PopupBaseEdit Then
                    box.SelectedText = e.KeyChar
                    box.SelectionStart = box.TextLength
                End If
                e.Handled = True
            End If
        End Sub

        Private Function EditHandle() As Integer
            If Object.Equals(KeyOf(GetRow(FocusedRowHandle)), editKey) Then Return FocusedRowHandle
            For h = 0 To DataRowCount - 1
                If Object.Equals(KeyOf(GetRow(h)), editKey) Then Return h
            Next
            Return GridControl.InvalidRowHandle
        End Function

        Public Overrides Function PostEditor() As Boolean
            If dgv IsNot Nothing AndAlso dgv.IsCurrentCellInEditMode Then dgv.EndEdit()
            If activeEdit Is Nothing Then Return True
            Dim h = EditHandle()
            If h = GridControl.InvalidRowHandle Then Return False
            Dim v = activeEdit.EditValue
            If Not SameCellValue(v, GetRowCellValue(h, editColumn)) Then SetRowCellValue(h, editColumn, v)
            Return True
        End Function

        Private Shared Function SameCellValue(a As Object, b As Object) As Boolean
            Dim ea = a Is Nothing OrElse IsDBNull(a) OrElse (TypeOf a Is String AndAlso CStr(a) = "")
            Dim eb = b Is Nothing OrElse IsDBNull(b) OrElse (TypeOf b Is String AndAlso CStr(b) = "")
            If ea OrElse eb Then Return ea = eb
            Return Object.Equals(a, b) OrElse a.ToString() = b.ToString()
        End Function

        Public Overrides Sub HideEditor()
            If dgv IsNot Nothing AndAlso dgv.IsCurrentCellInEditMode Then dgv.CancelEdit() : dgv.EndEdit()
            If activeEdit Is Nothing Then Return
            Dim ed = activeEdit
            activeEdit = Nothing : editColumn = Nothing : editKey = Nothing
            RemoveHandler ed.KeyDown, AddressOf EditorKeyDown
            Dim hadFocus = ed.ContainsFocus
            If dgv IsNot Nothing Then dgv.Controls.Remove(ed)
            ed.Dispose()
            If hadFocus AndAlso dgv IsNot Nothing Then dgv.Focus()
        End Sub

        Private Sub HideEditorPosted()
            If activeEdit IsNot Nothing Then CloseEditor()
        End Sub

        Private Sub GridGotFocus(sender As Object, e As EventArgs)
            HideEditorPosted()
        End Sub

        Friend Overrides Sub CellValueSet(rowHandle As Integer, fieldName As String, value As Object)
            If activeEdit IsNot Nothing AndAlso editColumn IsNot Nothing AndAlso String.Equals(editColumn.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) AndAlso
               Object.Equals(KeyOf(GetRow(rowHandle)), editKey) Then
                Dim v = GetRowCellValue(rowHandle, fieldName)
                activeEdit.EditValue = If(IsDBNull(v), Nothing, v)
            End If
            If dgv IsNot Nothing AndAlso Not syncing AndAlso dgv.IsCurrentCellInEditMode AndAlso dgv.CurrentCell.RowIndex = rowHandle Then
                Dim c = ColumnOf(dgv.CurrentCell.ColumnIndex)
                If c IsNot Nothing AndAlso String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then dgv.RefreshEdit()
            End If
            If fGrid IsNot Nothing Then fGrid.Footer.Invalidate()
        End Sub

        Private Sub EditorKeyDown(sender As Object, e As KeyEventArgs)
            fGrid.RaiseEditorKeyDown(e)
        End Sub

        ' Enter and Escape in a cell editor close it (the grid does not move down a row).
        Private Function DialogKey(keyData As Keys) As Boolean
            If keyData <> Keys.Enter AndAlso keyData <> Keys.Escape Then Return False
            If activeEdit Is Nothing AndAlso Not dgv.IsCurrentCellInEditMode Then Return False
            Dim e As New KeyEventArgs(keyData)
            fGrid.RaiseEditorKeyDown(e)
            If e.Handled Then Return True
            If keyData = Keys.Escape Then
                HideEditor()
            Else
                CloseEditor()
                If OptionsNavigation.EnterMoveNextColumn Then MoveNextCell()
            End If
            dgv.Focus()
            Return True
        End Function

        Private Sub GridEditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            RemoveHandler e.Control.KeyDown, AddressOf EditingControlKeyDown
            AddHandler e.Control.KeyDown, AddressOf EditingControlKeyDown
        End Sub

        Private Sub EditingControlKeyDown(sender As Object, e As KeyEventArgs)
            If fGrid IsNot Nothing Then fGrid.RaiseEditorKeyDown(e)
        End Sub

        Private Sub MoveNextCell()
            If dgv.CurrentCell Is Nothing Then Return
            Dim ci = dgv.CurrentCell.ColumnIndex, ri = dgv.CurrentCell.RowIndex
            Do
                ci += 1
                If ci >= dgv.Columns.Count Then ci = 0 : ri += 1
                If ri >= dgv.Rows.Count Then Return
            Loop While Not dgv.Columns(ci).Visible OrElse IsSelectorColumn(ci)
            dgv.CurrentCell = dgv(ci, ri)
        End Sub

        ' ---- keys and mouse ----

        Private Sub GridKeyDown(e As KeyEventArgs)
            fGrid.DoKeyDown(e)
            If Not e.Handled Then RaiseKeyDown(e)
            If e.Handled OrElse dgv.CurrentCell Is Nothing Then Return
            Dim c = ColumnOf(dgv.CurrentCell.ColumnIndex)
            If e.KeyCode = Keys.Space AndAlso e.Modifiers = Keys.None Then
                If IsSelectorColumn(dgv.CurrentCell.ColumnIndex) Then
                    SetRowSelected(dgv.CurrentCell.RowIndex, Not IsRowSelected(dgv.CurrentCell.RowIndex), True) : e.Handled = True
                ElseIf c IsNot Nothing AndAlso TypeOf c.ColumnEdit Is RepositoryItemCheckEdit Then
                    ToggleCheck(dgv.CurrentCell.RowIndex, c) : e.Handled = True
                End If
            ElseIf e.KeyCode = Keys.Enter AndAlso e.Modifiers = Keys.None Then
                ' As in the real grid: Enter moves on only with EnterMoveNextColumn, else it opens the cell's editor.
                If OptionsNavigation.EnterMoveNextColumn Then
                    MoveNextCell()
                ElseIf c IsNot Nothing AndAlso CanEdit(c) Then
                    ShowEditor()
                End If
                e.Handled = True
            ElseIf e.KeyCode = Keys.F2 AndAlso c IsNot Nothing AndAlso UsesEditor(c) Then
                OpenEditor(dgv.CurrentCell.RowIndex, c) : e.Handled = True
            End If
        End Sub

        Private Sub GridDoubleClick(sender As Object, e As EventArgs)
            Dim p = fGrid.PointToClient(Control.MousePosition)
            ' The button is always reported as Left, whatever button was double-clicked.
            ' DevExpress passes on the real mouse button.
            Dim me2 As New MouseEventArgs(MouseButtons.Left, 2, p.X, p.Y, 0)
            fGrid.DoDoubleClick(me2)
            RaiseDoubleClick(me2)
        End Sub

        Private Sub GridClick(sender As Object, e As EventArgs)
            fGrid.DoClick(e)
            RaiseClick(e)
        End Sub

        ' A right click asks for the view's menu (the handler shows its own and clears Allow).
        Private Sub GridMouseUp(sender As Object, e As MouseEventArgs)
            If e.Button <> MouseButtons.Right Then Return
            Dim p = fGrid.PointToClient(dgv.PointToScreen(e.Location))
            ' If handlers leave Allow set, nothing is shown here. In DevExpress, the view then
            ' shows its own column-header or footer menu.
            RaiseEvent PopupMenuShowing(Me, New PopupMenuShowingEventArgs(CalcHitInfo(p), p))
        End Sub

        ' What lies under a point given in the grid control's coordinates.
        Public Function CalcHitInfo(pt As Point) As GridHitInfo
            Dim hi As New GridHitInfo
            If dgv Is Nothing OrElse fGrid Is Nothing Then Return hi
            Dim p = dgv.PointToClient(fGrid.PointToScreen(pt))
            Dim ht = dgv.HitTest(p.X, p.Y)
            ' Only HitTest is filled in here, and no row handle or column is set. A point over the
            ' footer or caption lies outside the inner grid and gives None. In DevExpress, the hit
            ' info carries the row and column, and footer points report the footer.
            Select Case ht.Type
                Case DataGridViewHitTestType.Cell
                    hi.HitTest = GridHitTest.RowCell
                Case DataGridViewHitTestType.RowHeader
                    hi.HitTest = GridHitTest.RowIndicator
                Case DataGridViewHitTestType.ColumnHeader
                    hi.HitTest = GridHitTest.Column
                Case Else
                    hi.HitTest = If(dgv.ClientRectangle.Contains(p), GridHitTest.EmptyRow, GridHitTest.None)
            End Select
            Return hi
        End Function

        ' ---- columns ----

        Public Sub BestFitColumns()
            If Not Live() OrElse OptionsView.ColumnAutoWidth Then Return
            dgv.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        ' The column chooser: every column that may be shown, with a check for shown.
        Public Sub ColumnsCustomization()
            Dim f As New Form With {.Text = "Sütun Seçimi", .FormBorderStyle = FormBorderStyle.SizableToolWindow, .ShowInTaskbar = False,
                .StartPosition = FormStartPosition.CenterParent, .Size = New Size(240, 360)}
            If CustomizationFormBounds.Width > 0 Then f.StartPosition = FormStartPosition.Manual : f.Bounds = CustomizationFormBounds
            Dim list As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True, .IntegralHeight = False}
            Dim cols = Columns.Where(Function(c) c.OptionsColumn.ShowInCustomizationForm).ToList()
            For Each c In cols
                list.Items.Add(c.HeaderText, c.Visible)
            Next
            AddHandler list.ItemCheck, Sub(s, e) cols(e.Index).Visible = (e.NewValue = CheckState.Checked)
            f.Controls.Add(list)
            If fGrid IsNot Nothing AndAlso fGrid.FindForm() IsNot Nothing Then f.Owner = fGrid.FindForm()
            f.Show()
        End Sub

        Public Sub ShowCustomization()
            ColumnsCustomization()
        End Sub
    End Class

End Namespace
