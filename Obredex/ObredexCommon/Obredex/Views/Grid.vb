Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList

Namespace ObredexCommon.Obredex.Views

    ''' <summary>The program's standard settings for its grids and trees, and row moves in data-entry grids.</summary>
    Public Class Grid
        Private ReadOnly View As GridView
        Private ReadOnly Agac As TreeList

        Sub New(_View As GridView, Optional _BarManager As BarManager = Nothing)
            View = _View
        End Sub

        Sub New(_Agac As TreeList)
            Agac = _Agac
        End Sub

        ''' <summary>A read-only list: row numbers in an indicator of the given width, optionally the
        ''' auto-filter row under the headers.</summary>
        Sub ListeAyar(Optional Genislik As Integer = 50, Optional FiltreSatiri As Boolean = True)
            If Agac IsNot Nothing Then
                Agac.OptionsBehavior.Editable = False
                Return
            End If
            View.OptionsBehavior.Editable = False
            View.OptionsView.ShowGroupPanel = False
            View.OptionsView.ShowAutoFilterRow = FiltreSatiri
            Indicator(Genislik)
        End Sub

        ''' <summary>A data-entry grid: editable, row numbers in the indicator.</summary>
        Sub VeriListeAyar(Optional Genislik As Integer = 50)
            View.OptionsBehavior.Editable = True
            View.OptionsView.ShowGroupPanel = False
            Indicator(Genislik)
        End Sub

        ''' <summary>Editing on, as data-entry grids need it.</summary>
        Sub EditSettings()
            View.OptionsBehavior.Editable = True
            View.OptionsView.ShowAutoFilterRow = False
        End Sub

        ''' <summary>Row numbers (1, 2, …) in the row indicator.</summary>
        Sub Indicator(Optional Genislik As Integer = 45)
            View.IndicatorWidth = Genislik
            RemoveHandler View.CustomDrawRowIndicator, AddressOf SiraNo
            AddHandler View.CustomDrawRowIndicator, AddressOf SiraNo
        End Sub

        Private Shared Sub SiraNo(sender As Object, e As RowIndicatorCustomDrawEventArgs)
            If e.Info.IsRowIndicator AndAlso e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString
        End Sub

        ''' <summary>The grid's visible columns (in their order, under their field names) as a table: the selected
        ''' rows when SeciliSatirlar and some are selected, otherwise every row as the grid shows them.</summary>
        Function SeciliSutunlariGetir(Optional SeciliSatirlar As Boolean = False) As DataTable
            Dim dt As New DataTable
            Dim Kaynak = Tabloyu(View)
            Dim Kolonlar = View.VisibleColumns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn).Where(Function(c) c.FieldName <> "").ToList
            For Each c In Kolonlar
                dt.Columns.Add(c.FieldName, If(Kaynak IsNot Nothing AndAlso Kaynak.Columns.Contains(c.FieldName), Kaynak.Columns(c.FieldName).DataType, GetType(Object)))
            Next
            Dim Satirlar = If(SeciliSatirlar AndAlso View.SelectedRowsCount > 0, View.GetSelectedRows(), Enumerable.Range(0, View.DataRowCount).ToArray)
            For Each h In Satirlar.Where(Function(x) x >= 0)
                dt.Rows.Add(Kolonlar.Select(Function(c) If(View.GetRowCellValue(h, c.FieldName), DBNull.Value)).ToArray)
            Next
            Return dt
        End Function

        ''' <summary>Swaps the focused row with the one above it.</summary>
        Sub UpRow()
            Degistir(View, View.FocusedRowHandle, View.FocusedRowHandle - 1)
        End Sub

        ''' <summary>Swaps the focused row with the one below it.</summary>
        Sub DownRow()
            Degistir(View, View.FocusedRowHandle, View.FocusedRowHandle + 1)
        End Sub

        ''' <summary>Inserts an empty row above the focused one (at the end when none is focused).</summary>
        Shared Sub ArayaSatir(_View As GridView)
            Ekle(_View, Nothing, 0)
        End Sub

        ''' <summary>Inserts a copy of the focused row below it.</summary>
        Shared Sub CopyRow(_View As GridView)
            Dim Kaynak = _View.GetDataRow(_View.FocusedRowHandle)
            If Kaynak IsNot Nothing Then Ekle(_View, Kaynak.ItemArray, 1)
        End Sub

        ''' <summary>Puts a new row (with the given values) next to the focused one (Kayma 0 above, 1 below) and focuses it.</summary>
        Private Shared Sub Ekle(_View As GridView, Degerler As Object(), Kayma As Integer)
            _View.CloseEditor()
            _View.UpdateCurrentRow()
            Dim Tablo = Tabloyu(_View)
            Dim Odak = _View.GetDataRow(_View.FocusedRowHandle)
            If Tablo Is Nothing Then
                _View.AddNewRow()
                Return
            End If
            Dim Yeni = Tablo.NewRow()
            If Degerler IsNot Nothing Then Yeni.ItemArray = Degerler
            Dim Yer = If(Odak Is Nothing, Tablo.Rows.Count, Tablo.Rows.IndexOf(Odak) + Kayma)
            Tablo.Rows.InsertAt(Yeni, Yer)
            For h = 0 To _View.DataRowCount - 1
                If _View.GetDataRow(h) Is Yeni Then _View.FocusedRowHandle = h : Exit For
            Next
        End Sub

        Private Shared Sub Degistir(_View As GridView, a As Integer, b As Integer)
            If a < 0 OrElse b < 0 OrElse a >= _View.DataRowCount OrElse b >= _View.DataRowCount Then Return
            _View.CloseEditor()
            _View.UpdateCurrentRow()
            Dim Ra = _View.GetDataRow(a), Rb = _View.GetDataRow(b)
            Dim Tut = Ra.ItemArray
            Ra.ItemArray = Rb.ItemArray
            Rb.ItemArray = Tut
            _View.FocusedRowHandle = b
        End Sub

        Private Shared Function Tabloyu(_View As GridView) As DataTable
            Dim Kaynak = _View.GridControl.DataSource
            If TypeOf Kaynak Is DataView Then Return DirectCast(Kaynak, DataView).Table
            Return TryCast(Kaynak, DataTable)
        End Function
    End Class

End Namespace
