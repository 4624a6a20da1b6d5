' Stand-in for DevExpress.XtraPrinting export options and DevExpress.Export (commercial, not served); the sheets
' themselves are written with ClosedXML.
Imports ClosedXML.Excel

Namespace DevExpress.Export
    Public Enum ExportType
        [Default]
        DataAware
        WYSIWYG
    End Enum
End Namespace

Namespace DevExpress.XtraPrinting

    ''' <summary>
    ''' Holds no settings here, while DevExpress XlsxExportOptions carries options such as
    ''' SheetName.
    ''' </summary>
    Public Class XlsxExportOptions
    End Class

    Public Class XlsxExportOptionsEx
        Inherits XlsxExportOptions
        Public Property ExportType As DevExpress.Export.ExportType
    End Class

    ' Writes a header row and value rows to an xlsx file.
    Friend Module SheetFile

        Public Sub WriteXlsx(path As String, sheetName As String, headers As IList(Of String), rows As IEnumerable(Of Object()))
            Using wb As New XLWorkbook()
                Dim ws = wb.Worksheets.Add(SafeSheetName(sheetName))
                For c = 0 To headers.Count - 1
                    ws.Cell(1, c + 1).Value = headers(c)
                    ws.Cell(1, c + 1).Style.Font.Bold = True
                Next
                Dim r = 2
                For Each row In rows
                    For c = 0 To row.Length - 1
                        SetCell(ws.Cell(r, c + 1), row(c))
                    Next
                    r += 1
                Next
                If headers.Count > 0 Then ws.Columns(1, headers.Count).AdjustToContents()
                wb.SaveAs(path)
            End Using
        End Sub

        Private Sub SetCell(cell As IXLCell, v As Object)
            If v Is Nothing OrElse IsDBNull(v) Then Return
            Select Case Type.GetTypeCode(v.GetType())
                Case TypeCode.Decimal, TypeCode.Double, TypeCode.Single, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Byte, TypeCode.UInt16, TypeCode.UInt32
                    cell.Value = Convert.ToDouble(v)
                Case TypeCode.DateTime
                    cell.Value = CDate(v)
                Case TypeCode.Boolean
                    cell.Value = CBool(v)
                Case Else
                    cell.Value = Convert.ToString(v)
            End Select
        End Sub

        Private Function SafeSheetName(name As String) As String
            Dim s = New String(If(name, "").Where(Function(ch) "[]*?/\:".IndexOf(ch) < 0).ToArray()).Trim()
            If s = "" Then s = "Sayfa1"
            Return If(s.Length > 31, s.Substring(0, 31), s)
        End Function

    End Module

End Namespace
