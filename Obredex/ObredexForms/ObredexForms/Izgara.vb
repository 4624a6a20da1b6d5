Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexForms
    ' Grid helpers the library forms share.
    Friend Module Izgaralar
        ' Adds read-only columns to a view: "FIELD:Caption|FIELD2:Caption2"; without a spec, one per column of dt.
        Sub Kolonlar(view As GridView, spec As String, Optional dt As DataTable = Nothing)
            ' Existing columns are cleared first, so a repeated call replaces the columns instead
            ' of adding to them.
            view.Columns.Clear()
            Dim alanlar As New List(Of String())
            ' A spec takes priority over dt; with no spec and no dt the view gets no columns.
            If spec <> "" Then
                For Each k In spec.Split("|"c)
                    ' Each entry must contain a colon, since the loop below reads index 1 as the
                    ' caption.
                    alanlar.Add(k.Split(":"c))
                Next
            ElseIf dt IsNot Nothing Then
                For Each c As DataColumn In dt.Columns
                    alanlar.Add({c.ColumnName, c.ColumnName})
                Next
            End If
            For i As Integer = 0 To alanlar.Count - 1
                ' VisibleIndex i keeps the columns in spec or table order.
                Dim col As New GridColumn With {.FieldName = alanlar(i)(0), .Caption = alanlar(i)(1), .Name = "col" & alanlar(i)(0), .Visible = True, .VisibleIndex = i}
                col.OptionsColumn.AllowEdit = False
                view.Columns.Add(col)
            Next
            ' Editing is turned off for the whole view as well as for each column.
            view.OptionsBehavior.Editable = False
            view.OptionsView.ShowGroupPanel = False
        End Sub

        ' A grid control showing view, docked to fill its parent.
        Function Izgara(view As GridView) As DevExpress.XtraGrid.GridControl
            Dim gc As New DevExpress.XtraGrid.GridControl With {.Dock = DockStyle.Fill, .Name = "GridControl1"}
            gc.MainView = view
            ' The view is registered with the grid and told its grid, so the link holds both ways.
            gc.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {view})
            view.GridControl = gc
            Return gc
        End Function

    End Module
End Namespace
