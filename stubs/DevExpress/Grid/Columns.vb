' Stand-in for DevExpress.XtraGrid.Columns (commercial, not served): grid columns and their options.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property AllowMove As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property ShowInCustomizationForm As Boolean = True
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowFilter As Boolean = True
    End Class

    Public Class OptionsColumnEditForm
        Public Property Caption As String
    End Class

    Public Class ColumnImageOptions
        Public Property Image As Image
    End Class

    Public Class GridColumn
        Private fFieldName As String = "", fCaption As String = "", fVisible As Boolean, fWidth As Integer = 75
        Private fEdit As RepositoryItem
        Friend Order As Integer = Integer.MaxValue
        Friend fView As ColumnView

        Public Sub New()
            Summary = New GridColumnSummaryItemCollection(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property ToolTip As String
        Public Property ShowUnboundExpressionMenu As Boolean
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property GroupFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public ReadOnly Property OptionsEditForm As New OptionsColumnEditForm
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property ImageOptions As New ColumnImageOptions
        Public ReadOnly Property Summary As GridColumnSummaryItemCollection

        Public ReadOnly Property View As ColumnView
            Get
                Return fView
            End Get
        End Property

        ' The first summary item (made on first use), as the footer shows it.
        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                If Summary.Count = 0 Then Summary.Add(New GridColumnSummaryItem())
                Return TryCast(Summary(0), GridColumnSummaryItem)
            End Get
        End Property

        Public Property FieldName As String
            Get
                Return fFieldName
            End Get
            Set(value As String)
                fFieldName = If(value, "") : Changed()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return fCaption
            End Get
            Set(value As String)
                fCaption = If(value, "") : Changed()
            End Set
        End Property

        ' Caption shown in headers and exports (the field name when no caption is set).
        Friend ReadOnly Property HeaderText As String
            Get
                Return If(fCaption <> "", fCaption, fFieldName)
            End Get
        End Property

        Public Property Width As Integer
            Get
                Return fWidth
            End Get
            Set(value As Integer)
                fWidth = value : Changed()
            End Set
        End Property

        Friend Sub SetWidthFromUser(value As Integer)
            fWidth = value
        End Sub

        Public Property ColumnEdit As RepositoryItem
            Get
                Return fEdit
            End Get
            Set(value As RepositoryItem)
                fEdit = value : Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return fVisible
            End Get
            Set(value As Boolean)
                If value = fVisible Then Return
                If value Then VisibleIndex = Integer.MaxValue Else VisibleIndex = -1
            End Set
        End Property

        ' Position among the view's visible columns; -1 hides the column, a larger number puts it last.
        Public Property VisibleIndex As Integer
            Get
                If Not fVisible Then Return -1
                If fView Is Nothing Then Return Order
                Return fView.VisibleColumns.IndexOf(Me)
            End Get
            Set(value As Integer)
                fVisible = value >= 0
                If fView Is Nothing Then
                    Order = If(fVisible, value, Integer.MaxValue)
                Else
                    fView.MoveVisible(Me, value)
                End If
            End Set
        End Property

        ' Type of the bound field.
        Public ReadOnly Property ColumnType As Type
            Get
                If fView Is Nothing Then Return GetType(Object)
                Return fView.FieldType(fFieldName)
            End Get
        End Property

        Friend Sub Changed()
            If fView IsNot Nothing Then fView.ColumnsChanged()
        End Sub

        Public Overrides Function ToString() As String
            Return HeaderText
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)

        Private ReadOnly view As ColumnView

        Friend Sub New(view As ColumnView)
            Me.view = view
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Friend Function AddField(fieldName As String) As GridColumn
            Dim c As New GridColumn With {.FieldName = fieldName, .Name = "col" & fieldName}
            Add(c)
            Return c
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.fView = view
            If item.Visible Then view.MoveVisible(item, item.Order) Else view.ColumnsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim c = Me(index)
            MyBase.RemoveItem(index)
            c.fView = Nothing
            view.ColumnsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.fView = Nothing
            Next
            MyBase.ClearItems()
            view.ColumnsChanged()
        End Sub
    End Class

    Public Class GridColumnSortInfo
        Public Sub New(column As GridColumn, sortOrder As DevExpress.Data.ColumnSortOrder)
            Me.Column = column : Me.SortOrder = sortOrder
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As DevExpress.Data.ColumnSortOrder
    End Class

    ''' <summary>
    ''' Only AddRange and Clear re-sort the view in this stub; items put in with Add, Insert or
    ''' Remove change nothing shown until one of those two runs. In DevExpress, any change to a
    ''' view's SortInfo re-sorts its rows.
    ''' </summary>
    Public Class GridColumnSortInfoCollection
        Inherits List(Of GridColumnSortInfo)
        Private ReadOnly view As ColumnView
        Friend Sub New(view As ColumnView)
            Me.view = view
        End Sub
        Public Overloads Sub AddRange(items As GridColumnSortInfo())
            MyBase.AddRange(items)
            view.ApplySort()
        End Sub
        Public Overloads Sub Clear()
            MyBase.Clear()
            view.ApplySort()
        End Sub
    End Class

End Namespace
