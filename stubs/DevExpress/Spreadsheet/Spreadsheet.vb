' Stand-in for DevExpress.Spreadsheet and DevExpress.XtraSpreadsheet (commercial, not served): a workbook read from
' an xlsx file with ClosedXML (cell values only) and a control that shows the active sheet.
Imports System.Globalization
Imports ClosedXML.Excel

Namespace DevExpress.Spreadsheet

    Public Enum CellValueType
        None
        [Boolean]
        [Error]
        Text
        Numeric
        DateTime
        Unknown
    End Enum

    Public Class CellValue
        Private ReadOnly fValue As Object

        Public Shared ReadOnly Empty As New CellValue(Nothing)

        Friend Sub New(value As Object)
            fValue = value
        End Sub

        Public ReadOnly Property Type As CellValueType
            Get
                If fValue Is Nothing Then Return CellValueType.None
                If TypeOf fValue Is Double Then Return CellValueType.Numeric
                If TypeOf fValue Is Date Then Return CellValueType.DateTime
                If TypeOf fValue Is Boolean Then Return CellValueType.Boolean
                ' Error cells are loaded as their formatted text, so they report Text here,
                ' whereas DevExpress gives CellValueType.Error for them.
                Return CellValueType.Text
            End Get
        End Property

        Public ReadOnly Property IsNumeric As Boolean
            Get
                Return TypeOf fValue Is Double
            End Get
        End Property
        Public ReadOnly Property IsDateTime As Boolean
            Get
                Return TypeOf fValue Is Date
            End Get
        End Property
        Public ReadOnly Property NumericValue As Double
            Get
                Return If(TypeOf fValue Is Double, CDbl(fValue), If(TypeOf fValue Is Date, CDate(fValue).ToOADate(), 0))
            End Get
        End Property
        Public ReadOnly Property DateTimeValue As DateTime
            Get
                Return If(TypeOf fValue Is Date, CDate(fValue), If(TypeOf fValue Is Double, DateTime.FromOADate(CDbl(fValue)), DateTime.MinValue))
            End Get
        End Property

        Public Overrides Function ToString() As String
            If fValue Is Nothing Then Return ""
            If TypeOf fValue Is Date Then
                Dim d = CDate(fValue)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToString("d"), d.ToString("g"))
            End If
            Return Convert.ToString(fValue, CultureInfo.CurrentCulture)
        End Function
    End Class

    ' A rectangle of cells; row and column indexes are zero-based, the indexer counts from the top-left cell.
    Public Class CellRange
        Friend ReadOnly Sheet As Worksheet
        Friend Sub New(sheet As Worksheet, top As Integer, left As Integer, bottom As Integer, right As Integer)
            Me.Sheet = sheet : TopRowIndex = top : LeftColumnIndex = left : BottomRowIndex = bottom : RightColumnIndex = right
        End Sub
        Public ReadOnly Property TopRowIndex As Integer
        Public ReadOnly Property LeftColumnIndex As Integer
        Public ReadOnly Property BottomRowIndex As Integer
        Public ReadOnly Property RightColumnIndex As Integer
        Default Public ReadOnly Property Item(rowOffset As Integer, columnOffset As Integer) As Cell
            Get
                Return New Cell(Sheet, TopRowIndex + rowOffset, LeftColumnIndex + columnOffset)
            End Get
        End Property
    End Class

    Public Class Cell
        Inherits CellRange
        Friend Sub New(sheet As Worksheet, row As Integer, column As Integer)
            MyBase.New(sheet, row, column, row, column)
        End Sub
        ''' <summary>
        ''' Read-only here, while DevExpress also lets code assign Cell.Value.
        ''' </summary>
        Public ReadOnly Property Value As CellValue
            Get
                Return New CellValue(Sheet.ValueAt(TopRowIndex, LeftColumnIndex))
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend ReadOnly Values As New Dictionary(Of Long, Object)
        Friend MaxRow As Integer = -1, MaxCol As Integer = -1, MinRow As Integer = Integer.MaxValue, MinCol As Integer = Integer.MaxValue

        Friend Sub New(name As String)
            Me.Name = name
        End Sub

        Public Property Name As String
        Public Property Visible As Boolean = True

        Friend Sub SetValue(row As Integer, col As Integer, value As Object)
            Values(CLng(row) << 20 Or col) = value
            MaxRow = Math.Max(MaxRow, row) : MaxCol = Math.Max(MaxCol, col)
            MinRow = Math.Min(MinRow, row) : MinCol = Math.Min(MinCol, col)
        End Sub

        Friend Function ValueAt(row As Integer, col As Integer) As Object
            Dim v As Object = Nothing
            Values.TryGetValue(CLng(row) << 20 Or col, v)
            Return v
        End Function

        Default Public ReadOnly Property Item(rowIndex As Integer, columnIndex As Integer) As Cell
            Get
                Return New Cell(Me, rowIndex, columnIndex)
            End Get
        End Property

        ' From A1 to the last used row and column.
        Public ReadOnly Property Cells As CellRange
            Get
                ' DevExpress Worksheet.Cells covers the whole sheet, but here the range stops at
                ' the last used row and column, and an empty sheet gives only A1.
                Return New CellRange(Me, 0, 0, Math.Max(0, MaxRow), Math.Max(0, MaxCol))
            End Get
        End Property

        Public Function GetUsedRange() As CellRange
            If MaxRow < 0 Then Return New CellRange(Me, 0, 0, 0, 0)
            Return New CellRange(Me, MinRow, MinCol, MaxRow, MaxCol)
        End Function
    End Class

    Public Class WorksheetCollection
        Inherits List(Of Worksheet)
        Private fActive As Worksheet
        Friend Changed As Action
        Default Public Overloads ReadOnly Property Item(name As String) As Worksheet
            Get
                Dim w = Me.FirstOrDefault(Function(s) String.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase))
                If w Is Nothing Then Throw New ArgumentException("No sheet named " & name)
                Return w
            End Get
        End Property
        Public Property ActiveWorksheet As Worksheet
            Get
                Return If(fActive, Me.FirstOrDefault())
            End Get
            Set(value As Worksheet)
                fActive = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property
    End Class

    Public Interface IWorkbook
        ReadOnly Property Worksheets As WorksheetCollection
        ReadOnly Property Sheets As WorksheetCollection
        Function LoadDocument(fileName As String) As Boolean
    End Interface

    Public Class Workbook
        Implements IWorkbook

        Public ReadOnly Property Worksheets As New WorksheetCollection Implements IWorkbook.Worksheets

        Public ReadOnly Property Sheets As WorksheetCollection Implements IWorkbook.Sheets
            Get
                Return Worksheets
            End Get
        End Property

        ' Reads every sheet's cell values (formulas give their last computed value).
        Public Function LoadDocument(fileName As String) As Boolean Implements IWorkbook.LoadDocument
            Worksheets.Clear()
            Worksheets.ActiveWorksheet = Nothing
            Using wb As New XLWorkbook(fileName)
                For Each ws In wb.Worksheets
                    Dim sheet As New Worksheet(ws.Name) With {.Visible = ws.Visibility = XLWorksheetVisibility.Visible}
                    For Each c In ws.CellsUsed()
                        ' Only values are kept: number formats, styles and formulas are dropped,
                        ' while DevExpress loads all of them with the document.
                        Dim v = c.Value
                        Dim o As Object = Nothing
                        If v.IsNumber Then
                            o = v.GetNumber()
                        ElseIf v.IsDateTime Then
                            o = v.GetDateTime()
                        ElseIf v.IsBoolean Then
                            o = v.GetBoolean()
                        ElseIf v.IsTimeSpan Then
                            o = v.GetTimeSpan().TotalDays
                        ElseIf v.IsText Then
                            o = v.GetText()
                        ElseIf v.IsError Then
                            o = c.GetFormattedString()
                        End If
                        If o IsNot Nothing Then sheet.SetValue(c.Address.RowNumber - 1, c.Address.ColumnNumber - 1, o)
                    Next
                    Worksheets.Add(sheet)
                Next
            End Using
            Worksheets.ActiveWorksheet = Worksheets.FirstOrDefault(Function(s) s.Visible)
            Return True
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraSpreadsheet

    ' Shows the active sheet of its workbook in a read-only grid (columns A, B, C ...; rows numbered from 1).
    Public Class SpreadsheetControl
        Inherits Control

        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .VirtualMode = True, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .AllowUserToResizeRows = False, .BackgroundColor = SystemColors.Window, .RowHeadersWidth = 50}
        Private ReadOnly book As New DevExpress.Spreadsheet.Workbook

        Public Sub New()
            Controls.Add(grid)
            Size = New Size(400, 300)
            book.Worksheets.Changed = AddressOf ShowSheet
            AddHandler grid.CellValueNeeded, Sub(s, e)
                                                 Dim ws = book.Worksheets.ActiveWorksheet
                                                 ' The text comes from CellValue.ToString, so number
                                                 ' formats stored in the file are not applied, unlike
                                                 ' the DevExpress control, which shows each value
                                                 ' through its cell format.
                                                 If ws IsNot Nothing Then e.Value = ws(e.RowIndex, e.ColumnIndex).Value.ToString()
                                             End Sub
            AddHandler grid.RowPostPaint, Sub(s, e) TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(), grid.Font,
                New Rectangle(e.RowBounds.Left, e.RowBounds.Top, grid.RowHeadersWidth - 4, e.RowBounds.Height), grid.ForeColor, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
        End Sub

        Public ReadOnly Property Document As DevExpress.Spreadsheet.IWorkbook
            Get
                Return book
            End Get
        End Property

        Public Function LoadDocument(fileName As String) As Boolean
            Dim ok = book.LoadDocument(fileName)
            ShowSheet()
            Return ok
        End Function

        Private Sub ShowSheet()
            grid.Rows.Clear()
            grid.Columns.Clear()
            Dim ws = book.Worksheets.ActiveWorksheet
            If ws Is Nothing OrElse ws.MaxRow < 0 Then Return
            For c = 0 To ws.MaxCol
                grid.Columns.Add("c" & c, ColumnLetter(c))
                grid.Columns(c).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            grid.RowCount = ws.MaxRow + 1
        End Sub

        Private Shared Function ColumnLetter(index As Integer) As String
            Dim s = ""
            index += 1
            While index > 0
                Dim m = (index - 1) Mod 26
                s = ChrW(65 + m) & s
                index = (index - 1) \ 26
            End While
            Return s
        End Function
    End Class

End Namespace
