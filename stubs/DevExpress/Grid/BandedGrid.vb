' Stand-in for DevExpress.XtraGrid.Views.BandedGrid (commercial, not served): a grid view whose columns are
' grouped under bands; the bands are kept, the columns are drawn as in a plain grid view.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Views.BandedGrid

    Public Class BandedGridColumn
        Inherits GridColumn
        Public Property AutoFillDown As Boolean
    End Class

    Public Class GridBandColumnCollection
        Inherits List(Of BandedGridColumn)
    End Class

    Public Class GridBand
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property VisibleIndex As Integer
        Public Property Width As Integer = 75
        Public ReadOnly Property Columns As New GridBandColumnCollection
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property ImageOptions As New ColumnImageOptions
    End Class

    Public Class GridBandCollection
        Inherits List(Of GridBand)
    End Class

    Public Class BandedGridView
        Inherits GridView
        Public ReadOnly Property Bands As New GridBandCollection
        Public Property BandPanelRowHeight As Integer

        ' Shown columns band by band (bands in their order, columns in the band's order), then any outside a band.
        Public Overrides ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Dim inBands As New List(Of GridColumn)
                For Each b In Bands.OrderBy(Function(x) x.VisibleIndex)
                    inBands.AddRange(b.Columns.Where(Function(c) c.Visible AndAlso Columns.Contains(c)))
                Next
                Return inBands.Concat(MyBase.VisibleColumns.Where(Function(c) Not inBands.Contains(c))).ToList()
            End Get
        End Property
    End Class

End Namespace
