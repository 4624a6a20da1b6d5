' Stand-in for DevExpress.XtraGrid (commercial, not served): GridControl hosts a DataGridView that its MainView
' fills; summary items, format rules and level nodes.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Public Const NewItemRowHandle As Integer = Integer.MinValue + 1
        Public Const AutoFilterRowHandle As Integer = Integer.MinValue + 2

        Friend ReadOnly Grid As New GridDataGrid
        Friend ReadOnly Footer As New GridFooter
        Friend ReadOnly CaptionLabel As New Label With {.Dock = DockStyle.Top, .Height = 20, .Visible = False, .TextAlign = ContentAlignment.MiddleCenter}
        Private fDataSource As Object, fMainView As BaseView

        Public Event DataSourceChanged As EventHandler
        Public Event EditorKeyDown As KeyEventHandler

        Public Sub New()
            Controls.Add(Grid)
            Controls.Add(Footer)
            Controls.Add(CaptionLabel)
            Size = New Size(400, 200)
        End Sub

        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property LevelTree As New GridLevelTree
        Public ReadOnly Property EmbeddedNavigator As New GridEmbeddedNavigator
        Public Property MenuManager As Object

        Public Property DataSource As Object
            Get
                Return fDataSource
            End Get
            Set(value As Object)
                fDataSource = value
                If fMainView IsNot Nothing Then fMainView.OnDataSourceChanged()
                RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return fMainView
            End Get
            Set(value As BaseView)
                If value Is fMainView Then Return
                If fMainView IsNot Nothing Then fMainView.Detach()
                fMainView = value
                If value IsNot Nothing Then
                    value.fGrid = Me
                    If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                    value.Attach()
                End If
            End Set
        End Property

        Public Sub RefreshDataSource()
            If fMainView IsNot Nothing Then fMainView.RefreshData()
        End Sub

        ' Builds the drawn columns now instead of when the grid is first shown.
        Public Sub ForceInitialize()
            Dim gv = TryCast(fMainView, Views.Grid.GridView)
            If gv IsNot Nothing Then gv.SyncNow()
        End Sub

        ''' <summary>
        ''' Only the inner grid's layout is suspended here; painting and the view's own refreshes go
        ''' on between BeginUpdate and EndUpdate. In DevExpress, BeginUpdate locks all visual
        ''' updates of the control until EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
            Grid.SuspendLayout()
        End Sub

        Public Sub EndUpdate()
            Grid.ResumeLayout()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If fMainView IsNot Nothing Then fMainView.LayoutChanged()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Grid.Focus()
        End Sub

        Friend Sub RaiseEditorKeyDown(e As KeyEventArgs)
            RaiseEvent EditorKeyDown(Me, e)
        End Sub

        Friend Sub DoKeyDown(e As KeyEventArgs)
            OnKeyDown(e)
        End Sub

        Friend Sub DoDoubleClick(e As EventArgs)
            OnDoubleClick(e)
        End Sub

        Friend Sub DoClick(e As EventArgs)
            OnClick(e)
        End Sub
    End Class

    ' The drawn grid inside a GridControl.
    Friend Class GridDataGrid
        Inherits DataGridView

        ' Dialog keys (Enter, Escape) go to the view first while a cell editor is open.
        Friend DialogKey As Func(Of Keys, Boolean)
        ' Keys go to the view first; a key it handles is not processed by the grid.
        Friend KeyHandler As Action(Of KeyEventArgs)

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If KeyHandler IsNot Nothing Then KeyHandler(e)
            If Not e.Handled Then MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If DialogKey IsNot Nothing AndAlso DialogKey(keyData) Then Return True
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        ' Scrolls back to the first column (Mono's DataGridView keeps its first drawn column while its columns are replaced).
        Friend Sub ScrollToFirstColumn()
            HorizontalScrollBar.Value = 0
            OnResize(EventArgs.Empty)
        End Sub

        Public Sub New()
            Dock = DockStyle.Fill
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            AllowUserToOrderColumns = False
            BackgroundColor = SystemColors.Window
            BorderStyle = BorderStyle.None
            EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            RowHeadersWidth = 24
            RowTemplate.Height = 20
            DoubleBuffered = True
        End Sub

        ' Mono adds a row to the data source as soon as the new row is entered; the view adds one when a cell is edited.
        Protected Overrides Sub OnUserAddedRow(e As DataGridViewRowEventArgs)
        End Sub

        ' Entering the new row also moves the list's position there; the list, without that row, moves it back to its last
        ' row and the current cell with it. That inner move is skipped.
        Private enteringNewRow As Boolean

        Protected Overrides Function SetCurrentCellAddressCore(columnIndex As Integer, rowIndex As Integer, setAnchorCellAddress As Boolean,
                                                               validateCurrentCellAddress As Boolean, throughMouseClick As Boolean) As Boolean
            If enteringNewRow Then Return False
            enteringNewRow = rowIndex >= 0 AndAlso rowIndex = NewRowIndex
            Try
                Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCellAddress, throughMouseClick)
            Finally
                enteringNewRow = False
            End Try
        End Function
    End Class

    Friend Class GridFooter
        Inherits Panel
        Public Sub New()
            Dock = DockStyle.Bottom
            Height = 22
            Visible = False
            BorderStyle = BorderStyle.FixedSingle
            DoubleBuffered = True
        End Sub
    End Class

    ''' <summary>
    ''' Holds only a name, and no navigator is ever drawn here. In DevExpress, the embedded data
    ''' navigator shows at the bottom of the grid when it is turned on.
    ''' </summary>
    Public Class GridEmbeddedNavigator
        Public Property Name As String
    End Class

    ''' <summary>
    ''' A node here keeps only its relation name, and no detail view is ever built from it. In
    ''' DevExpress, level nodes give master-detail views under the rows.
    ''' </summary>
    Public Class GridLevelNode
        Public Property RelationName As String
    End Class

    Public Class GridLevelTree
        Public ReadOnly Property Nodes As New List(Of GridLevelNode)
    End Class

    Public Class GridFormatRule
        Public Property Name As String
        Public Property Column As GridColumn
        Public Property ColumnApplyTo As GridColumn
        Public Property Rule As DevExpress.XtraEditors.FormatConditionRuleBase
    End Class

    Public Class GridSummaryItem
        Private fValue As Object

        Public Sub New()
        End Sub

        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType : Me.FieldName = fieldName : Me.DisplayFormat = displayFormat
        End Sub

        Public Property SummaryType As DevExpress.Data.SummaryItemType = DevExpress.Data.SummaryItemType.None
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
        Public Property Tag As Object

        ' Sum, count, average, min or max over the view's rows (as filtered).
        Friend Sub Compute(view As ColumnView, column As GridColumn)
            Dim field = If(FieldName <> "", FieldName, column.FieldName)
            Dim values As New List(Of Object)
            For h = 0 To view.DataRowCount - 1
                Dim v = view.GetRowCellValue(h, field)
                If v IsNot Nothing AndAlso Not IsDBNull(v) Then values.Add(v)
            Next
            Select Case SummaryType
                Case DevExpress.Data.SummaryItemType.Count
                    fValue = view.DataRowCount
                Case DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryItemType.Average
                    Dim nums = values.Select(Function(v) ToDecimal(v)).Where(Function(d) d.HasValue).Select(Function(d) d.Value).ToList()
                    fValue = If(SummaryType = DevExpress.Data.SummaryItemType.Sum, nums.Sum(), If(nums.Count = 0, 0D, nums.Average()))
                Case DevExpress.Data.SummaryItemType.Min
                    fValue = If(values.Count = 0, Nothing, values.Min())
                Case DevExpress.Data.SummaryItemType.Max
                    fValue = If(values.Count = 0, Nothing, values.Max())
                ' Custom and None give no value here, so nothing is drawn for them. In DevExpress,
                ' Custom summaries are computed by the view's CustomSummaryCalculate event.
                Case Else
                    fValue = Nothing
            End Select
        End Sub

        Private Shared Function ToDecimal(v As Object) As Decimal?
            Try
                Return System.Convert.ToDecimal(v, CultureInfo.CurrentCulture)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Friend ReadOnly Property DisplayText As String
            Get
                If fValue Is Nothing Then Return ""
                If String.IsNullOrEmpty(DisplayFormat) Then Return System.Convert.ToString(fValue)
                Try
                    Return String.Format(CultureInfo.CurrentCulture, If(DisplayFormat.Contains("{"), DisplayFormat, "{0:" & DisplayFormat & "}"), fValue)
                Catch ex As FormatException
                    Return System.Convert.ToString(fValue)
                End Try
            End Get
        End Property
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType)
            Me.SummaryType = summaryType
        End Sub
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String, tag As Object)
            MyBase.New(summaryType, fieldName, displayFormat)
            Me.Tag = tag
        End Sub
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The showInGroupColumnFooter argument is ignored here. In DevExpress, it sets the column
        ''' under whose footer the group summary shows.
        ''' </summary>
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, showInGroupColumnFooter As GridColumn, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    Public Class GridColumnSummaryItemCollection
        Inherits List(Of GridSummaryItem)
        Private ReadOnly column As GridColumn
        Friend Sub New(column As GridColumn)
            Me.column = column
        End Sub
        Public Overloads Sub AddRange(items As GridSummaryItem())
            MyBase.AddRange(items)
            If column.View IsNot Nothing Then column.View.SummariesDirty = True
        End Sub
    End Class

End Namespace
