Imports System.Drawing.Printing

Namespace ObredexForms
    ' Printing of rows as a plain table (the library forms' print path).
    Friend Module Yazici
        ''' <summary>Print preview of dt as a table: title, a header line, one line per row, as many pages as needed.</summary>
        ''' <param name="alanlar">(field, caption) pairs, in print order.</param>
        Sub Onizle(baslik As String, dt As DataTable, alanlar As List(Of String()), sahip As IWin32Window)
            ' sira is the index of the next row to print. The PrintPage handler captures it, so
            ' each page continues from where the previous one stopped.
            Dim sira As Integer = 0
            Dim doc As New PrintDocument With {.DocumentName = baslik}
            ' Resetting on BeginPrint makes every new rendering start again from the first row,
            ' for example printing from the preview after it has been shown.
            AddHandler doc.BeginPrint, Sub() sira = 0
            AddHandler doc.PrintPage,
                Sub(s As Object, e As PrintPageEventArgs)
                    Using f As New Font("Arial", 8), fb As New Font("Arial", 8, FontStyle.Bold), ft As New Font("Arial", 12, FontStyle.Bold)
                        Dim m = e.MarginBounds, y As Single = m.Top, h As Single = f.Height + 3
                        ' Each field gets an equal share of the margin width. Math.Max keeps the
                        ' divisor at least 1 when alanlar is empty.
                        Dim gen As Single = CSng(m.Width / Math.Max(1, alanlar.Count))
                        e.Graphics.DrawString(baslik, ft, Brushes.Black, m.Left, y) : y += ft.Height + 8
                        For i As Integer = 0 To alanlar.Count - 1
                            e.Graphics.DrawString(alanlar(i)(1), fb, Brushes.Black, New RectangleF(m.Left + i * gen, y, gen - 4, h))
                        Next
                        y += h : e.Graphics.DrawLine(Pens.Black, m.Left, y, m.Right, y) : y += 3
                        ' Rows are drawn only while one more full line fits above the bottom
                        ' margin. The title and header line are redrawn on every page.
                        While sira < dt.Rows.Count AndAlso y + h <= m.Bottom
                            For i As Integer = 0 To alanlar.Count - 1
                                ' A field name that dt does not contain prints as empty text in
                                ' every row.
                                Dim v = If(dt.Columns.Contains(alanlar(i)(0)), dt.Rows(sira)(alanlar(i)(0)), Nothing)
                                ' Dates use the short date form. Decimals and doubles get two
                                ' decimals with group separators, for example 1234.5 becomes
                                ' 1,234.50 under an English culture. Everything else is trimmed.
                                Dim t = If(TypeOf v Is Date, CDate(v).ToShortDateString, If(TypeOf v Is Decimal OrElse TypeOf v Is Double, String.Format("{0:n2}", v), Convert.ToString(v).Trim))
                                e.Graphics.DrawString(t, f, Brushes.Black, New RectangleF(m.Left + i * gen, y, gen - 4, h))
                            Next
                            y += h : sira += 1
                        End While
                        ' Another page is requested only while unprinted rows remain.
                        e.HasMorePages = sira < dt.Rows.Count
                    End Using
                End Sub
            Using p As New PrintPreviewDialog With {.Document = doc, .Width = 900, .Height = 700}
                p.ShowDialog(sahip)
            End Using
        End Sub
    End Module
End Namespace
