' Stand-in for DevExpress.XtraGrid.Views.Base.ViewFilter (commercial, not served): the view's active filter,
' applied to a DataView as its RowFilter.
Imports DevExpress.Data.Filtering

Namespace DevExpress.XtraGrid.Views.Base

    Public Class ViewFilter
        Private ReadOnly view As ColumnView
        Private fCriteria As CriteriaOperator

        Friend Sub New(view As ColumnView)
            Me.view = view
        End Sub

        Public Property NonColumnFilterCriteria As CriteriaOperator
            Get
                Return fCriteria
            End Get
            Set(value As CriteriaOperator)
                fCriteria = value
                Apply()
            End Set
        End Property

        Public Sub Clear()
            NonColumnFilterCriteria = Nothing
        End Sub

        Friend Sub Apply()
            ' Filtering runs through DataView.RowFilter text in this stub, unlike DevExpress,
            ' which evaluates criteria itself.
            view.SetRowFilter(If(fCriteria Is Nothing, "", fCriteria.ToRowFilter()))
        End Sub
    End Class

End Namespace
