' Stand-in for DevExpress.XtraGrid.Views.BandedGrid (commercial, not served): a grid view whose columns are
' grouped under bands; the bands are kept, the columns are drawn as in a plain grid view.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Views.BandedGrid

    Public Class BandedGridColumn
        Inherits GridColumn
        Public Property AutoFillDown As Boolean
        Public Property OwnerBand As GridBand
    End Class

    Public Class GridBandColumnCollection
        Inherits List(Of BandedGridColumn)
        Private ReadOnly band As GridBand
        Friend Sub New(band As GridBand)
            Me.band = band
        End Sub
        Public Overloads Sub Add(column As BandedGridColumn)
            MyBase.Add(column)
            column.OwnerBand = band
        End Sub
    End Class

    Public Class GridBand
        Public Sub New()
            Columns = New GridBandColumnCollection(Me)
        End Sub
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property VisibleIndex As Integer
        Public Property Width As Integer = 75
        Public Property Visible As Boolean = True
        Public ReadOnly Property Columns As GridBandColumnCollection
        Public ReadOnly Property Children As New List(Of GridBand)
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
                Dim add As Action(Of IEnumerable(Of GridBand)) = Nothing
                add = Sub(bands)
                          For Each b In bands.Where(Function(x) x.Visible).OrderBy(Function(x) x.VisibleIndex)
                              inBands.AddRange(b.Columns.Where(Function(c) c.Visible AndAlso Columns.Contains(c)))
                              add(b.Children)
                          Next
                      End Sub
                add(Bands)
                Return inBands.Concat(MyBase.VisibleColumns.Where(Function(c) Not inBands.Contains(c))).ToList()
            End Get
        End Property
    End Class

End Namespace
