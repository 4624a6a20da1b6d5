' Stand-in for DevExpress.XtraPivotGrid (commercial, not served): sums the data-area fields of its DataSource over
' the distinct values of its row-area and column-area fields and shows the table; a field list beside it lets the
' user move a field to another area (right-click).
Imports System.ComponentModel
Imports System.Globalization

Namespace DevExpress.XtraPivotGrid

    ''' <summary>
    ''' Groups the items of DataSource (a DataTable's default view, an IList or an IListSource's
    ''' list) by the text of their row-area and column-area fields and sums each data-area field per
    ''' cell. When column fields exist it adds a total column for each data field, and when row
    ''' fields exist it adds a grand-total row. Values that do not parse as numbers in the current
    ''' culture are skipped, and a cell with none stays empty. Changing a field's Area, adding or
    ''' clearing fields, or setting DataSource recomputes the table, except between BeginInit and
    ''' EndInit.
    ''' </summary>
    Public Enum PivotArea
        RowArea
        ColumnArea
        FilterArea
        DataArea
    End Enum

    Public Class PivotGridField
        Private fArea As PivotArea = PivotArea.FilterArea
        Friend Owner As PivotGridControl
        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property AreaIndex As Integer
        Public Property Visible As Boolean = True
        Public Property Area As PivotArea
            Get
                Return fArea
            End Get
            Set(value As PivotArea)
                fArea = value
                If Owner IsNot Nothing Then Owner.RefreshData()
            End Set
        End Property
        Friend ReadOnly Property HeaderText As String
            Get
                Return If(Caption <> "", Caption, FieldName)
            End Get
        End Property
    End Class

    Public Class PivotGridFieldCollection
        Inherits List(Of PivotGridField)
        Private ReadOnly owner As PivotGridControl
        Friend Sub New(owner As PivotGridControl)
            Me.owner = owner
        End Sub
        Public Overloads Sub Add(field As PivotGridField)
            field.Owner = owner
            MyBase.Add(field)
            owner.RefreshData()
        End Sub
        Public Overloads Sub AddRange(fields As PivotGridField())
            For Each f In fields
                f.Owner = owner
            Next
            MyBase.AddRange(fields)
            owner.RefreshData()
        End Sub
        Public Overloads Sub Clear()
            MyBase.Clear()
            owner.RefreshData()
        End Sub
        Default Public Overloads ReadOnly Property Item(fieldName As String) As PivotGridField
            Get
                Return Me.FirstOrDefault(Function(f) f.FieldName = fieldName OrElse f.Name = fieldName)
            End Get
        End Property
    End Class

    Public Class PivotGridControl
        Inherits Control
        Implements ISupportInitialize

        Private fDataSource As Object
        Private initializing As Boolean
        Private ReadOnly fieldList As New ListBox With {.Dock = DockStyle.Left, .Width = 180, .IntegralHeight = False}
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .AllowUserToResizeRows = False, .BackgroundColor = SystemColors.Window, .BorderStyle = BorderStyle.None, .RowHeadersVisible = False}
        Private result As New DataTable

        Public Sub New()
            Fields = New PivotGridFieldCollection(Me)
            Controls.Add(grid)
            Controls.Add(fieldList)
            Size = New Size(400, 300)
            Dim menu As New ContextMenuStrip
            For Each a In {Tuple.Create("Satır Alanı", PivotArea.RowArea), Tuple.Create("Sütun Alanı", PivotArea.ColumnArea),
                           Tuple.Create("Veri Alanı", PivotArea.DataArea), Tuple.Create("Filtre Alanı", PivotArea.FilterArea)}
                Dim area = a.Item2
                menu.Items.Add(a.Item1, Nothing, Sub(s, e) MoveSelectedField(area))
            Next
            fieldList.ContextMenuStrip = menu
            AddHandler fieldList.MouseDown, Sub(s, e)
                                                Dim i = fieldList.IndexFromPoint(e.Location)
                                                If i >= 0 Then fieldList.SelectedIndex = i
                                            End Sub
        End Sub

        Public ReadOnly Property Fields As PivotGridFieldCollection
        Public Property MenuManager As Object

        Public Property DataSource As Object
            Get
                Return fDataSource
            End Get
            Set(value As Object)
                fDataSource = value
                RefreshData()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            RefreshData()
        End Sub

        Private Sub MoveSelectedField(area As PivotArea)
            Dim f = TryCast(fieldList.SelectedItem, FieldItem)
            If f Is Nothing Then Return
            f.Field.AreaIndex = Fields.Where(Function(x) x.Area = area).Select(Function(x) x.AreaIndex + 1).DefaultIfEmpty(0).Max()
            f.Field.Area = area
        End Sub

        Private Class FieldItem
            Public Field As PivotGridField
            Public Overrides Function ToString() As String
                Dim a = Field.Area
                Return If(a = PivotArea.RowArea, "[Satır] ", If(a = PivotArea.ColumnArea, "[Sütun] ", If(a = PivotArea.DataArea, "[Veri] ", ""))) & Field.HeaderText
            End Function
        End Class

        Private Function Rows() As IList
            If TypeOf fDataSource Is DataTable Then Return DirectCast(fDataSource, DataTable).DefaultView
            If TypeOf fDataSource Is IList Then Return DirectCast(fDataSource, IList)
            If TypeOf fDataSource Is IListSource Then Return DirectCast(fDataSource, IListSource).GetList()
            Return Nothing
        End Function

        Private Shared Function Value(item As Object, field As String) As Object
            Return DevExpress.XtraGrid.Views.Base.ColumnView.ReadValue(item, field)
        End Function

        Private Shared Function Text(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If TypeOf v Is DateTime Then Return CDate(v).ToString("d")
            Return Convert.ToString(v).Trim()
        End Function

        ' Recomputes the table from the data source and the fields' areas.
        Friend Sub RefreshData()
            If initializing Then Return
            fieldList.Items.Clear()
            For Each f In Fields.Where(Function(x) x.Visible)
                fieldList.Items.Add(New FieldItem With {.Field = f})
            Next
            result = Compute()
            grid.DataSource = result
            For Each c As DataGridViewColumn In grid.Columns
                If c.ValueType Is GetType(Decimal) Then c.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight : c.DefaultCellStyle.Format = "n2"
            Next
        End Sub

        Private Function Compute() As DataTable
            Dim t As New DataTable("Pivot")
            Dim list = Rows()
            ' In this stub, fields with Visible set to False still enter the table, whereas
            ' DevExpress leaves hidden fields out of the pivot layout.
            Dim rowF = Fields.Where(Function(f) f.Area = PivotArea.RowArea).OrderBy(Function(f) f.AreaIndex).ToList()
            Dim colF = Fields.Where(Function(f) f.Area = PivotArea.ColumnArea).OrderBy(Function(f) f.AreaIndex).ToList()
            Dim dataF = Fields.Where(Function(f) f.Area = PivotArea.DataArea).OrderBy(Function(f) f.AreaIndex).ToList()
            If list Is Nothing OrElse (rowF.Count = 0 AndAlso colF.Count = 0 AndAlso dataF.Count = 0) Then Return t
            Dim cells As New Dictionary(Of String, List(Of Object))
            Dim rowKeys As New SortedDictionary(Of String, String())(StringComparer.CurrentCulture)
            Dim colKeys As New SortedSet(Of String)(StringComparer.CurrentCulture)
            For Each item In list
                Dim rv = rowF.Select(Function(f) Text(Value(item, f.FieldName))).ToArray()
                Dim rk = String.Join(ChrW(1), rv), ck = String.Join(" | ", colF.Select(Function(f) Text(Value(item, f.FieldName))))
                rowKeys(rk) = rv
                colKeys.Add(ck)
                For Each d In dataF
                    For Each key In {rk & ChrW(2) & ck, rk & ChrW(2) & ChrW(3), ChrW(4) & ChrW(2) & ck, ChrW(4) & ChrW(2) & ChrW(3)}
                        Dim k = key & ChrW(2) & d.FieldName
                        If Not cells.ContainsKey(k) Then cells(k) = New List(Of Object)
                        Dim v = Value(item, d.FieldName)
                        If v IsNot Nothing AndAlso Not IsDBNull(v) Then cells(k).Add(v)
                    Next
                Next
            Next
            For Each f In rowF
                t.Columns.Add(f.HeaderText, GetType(String))
            Next
            Dim dataCols As New List(Of Tuple(Of String, PivotGridField, String))
            For Each ck In colKeys
                For Each d In dataF
                    dataCols.Add(Tuple.Create(ck, d, If(colF.Count = 0, d.HeaderText, ck & If(dataF.Count > 1, " | " & d.HeaderText, ""))))
                Next
            Next
            If colF.Count > 0 Then
                For Each d In dataF
                    dataCols.Add(Tuple.Create(CStr(ChrW(3)), d, "Toplam" & If(dataF.Count > 1, " | " & d.HeaderText, "")))
                Next
            End If
            For Each dc In dataCols
                Dim name = dc.Item3, n = 1
                While t.Columns.Contains(name)
                    n += 1 : name = dc.Item3 & " (" & n & ")"
                End While
                t.Columns.Add(name, GetType(Decimal))
            Next
            Dim addRow = Sub(rk As String, labels As String())
                             Dim r = t.NewRow()
                             For i = 0 To labels.Length - 1
                                 r(i) = labels(i)
                             Next
                             For i = 0 To dataCols.Count - 1
                                 Dim vals As List(Of Object) = Nothing
                                 If cells.TryGetValue(rk & ChrW(2) & dataCols(i).Item1 & ChrW(2) & dataCols(i).Item2.FieldName, vals) Then r(rowF.Count + i) = Sum(vals)
                             Next
                             t.Rows.Add(r)
                         End Sub
            For Each kv In rowKeys
                addRow(kv.Key, kv.Value)
            Next
            If rowF.Count > 0 Then addRow(ChrW(4), Enumerable.Repeat("", rowF.Count).Select(Function(s, i) If(i = 0, "Genel Toplam", s)).ToArray())
            Return t
        End Function

        Private Shared Function Sum(vals As List(Of Object)) As Object
            Dim nums As New List(Of Decimal)
            For Each v In vals
                Dim d As Decimal
                If TypeOf v Is IConvertible AndAlso Decimal.TryParse(Convert.ToString(v, CultureInfo.CurrentCulture), NumberStyles.Any, CultureInfo.CurrentCulture, d) Then nums.Add(d)
            Next
            Return If(nums.Count = 0, DBNull.Value, CObj(nums.Sum()))
        End Function

        Public Sub ExportToXlsx(filePath As String)
            Dim headers = result.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToList()
            DevExpress.XtraPrinting.SheetFile.WriteXlsx(filePath, "Pivot", headers, result.Rows.Cast(Of DataRow).Select(Function(r) r.ItemArray).ToList())
        End Sub
    End Class

End Namespace
