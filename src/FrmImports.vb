' Runs an import wizard that copies rows from one sheet of a spreadsheet into the DataTable behind
' another GridView. The constructor fills Dt with one mapping row for each customizable column of
' that view. The user loads a workbook and picks a sheet. On the field page, each sheet header
' becomes a choice in DtField that can be assigned to a mapping row. On finish, each sheet row
' below the header is converted through the mappings into a new row of a copy of the view's table,
' and that copy replaces the view's data source. Mappings can be saved to and reloaded from
' per-module XML template files, or exported to xlsx.
Imports ObredexCommon
Imports Convert = System.Convert
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.IO
Imports System.Reflection
Public Class FrmImports
    ''' <summary>
    ''' Mapping table bound to GridControl1. ColumnType holds the target column's .NET type,
    ''' ColumnName its field name, ColumnCaption its caption, and Field the chosen spreadsheet
    ''' header. This table is also what templates save and load.
    ''' </summary>
    Dim Dt As New DataTable("Import")
    ''' <summary>
    ''' The target grid view; it is cast to GridView, so any other kind of object makes the
    ''' constructor and the finish step fail.
    ''' </summary>
    Private View As Object
    ''' <summary>
    ''' Header choices for the Field mapping: id holds a sheet column index as text, name holds the
    ''' header text, and type holds a label from TypeName.
    ''' </summary>
    Dim DtField As New DataTable
    Dim Modul As Obredex.Enums.Moduller
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' Template folder beside the executable; template files are named "&lt;module&gt;_&lt;template
    ''' name&gt;.tmp".
    ''' </summary>
    Dim TemplatePath As String = Application.StartupPath & "\Template"
    Public Sub New(ByVal _view As Object, ByVal _Mdl As Obredex.Enums.Moduller)

        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra gerekli ek başlatma kodunu ekleyin

        Try
            ' Modul must be set before SablonGetir runs, because its file search and name prefix
            ' are built from it.
            Modul = _Mdl
            If My.Computer.FileSystem.DirectoryExists(TemplatePath) Then
            Else
                My.Computer.FileSystem.CreateDirectory(TemplatePath)
            End If
            SablonGetir()

            Dt.Columns.Add("ColumnType", GetType(Type))
            Dt.Columns.Add("ColumnName", GetType(String))
            Dt.Columns.Add("ColumnCaption", GetType(String))
            Dt.Columns.Add("Field", GetType(String))
            ' Blank first mapping row; its Field stays empty, so the finish step skips it.
            Dt.Rows.Add(Nothing, "", "", "")
            GridControl1.DataSource = Dt
            View = _view
            DtField.Columns.Add("id", GetType(String))
            DtField.Columns.Add("name", GetType(String))
            DtField.Columns.Add("type", GetType(String))
            ' Placeholder choice until a sheet is read; the type column stays empty.
            DtField.Rows.Add("", "")

            ' Only columns offered in the view's customization form get a mapping row, and their
            ' Field is left unset for the user to choose.
            For Each col As GridColumn In (TryCast(View, GridView)).Columns
                If col.OptionsColumn.ShowInCustomizationForm = True Then Dt.Rows.Add((TryCast(View, GridView)).Columns(col.FieldName).ColumnType, col.FieldName, col.Caption.ToString())
            Next
            DtField.AcceptChanges()
            secField.DataSource = DtField
            secField.ValueMember = "id"
            secField.DisplayMember = "name"
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Refills the template dropdown from files in TemplatePath whose names start with the module
    ''' prefix and an underscore. Only the part between the first underscore and the extension is
    ''' shown: "X_Prices.tmp" (12 characters) gives start 2 and length 12 - 4 - 2 = 6, so the entry
    ''' is "Prices". Any error ends the refill silently, keeping whatever was added after the clear.
    ''' </summary>
    Public Sub SablonGetir()
        Try

            txtSablon.Properties.Items.Clear()
            Dim files As String() = System.IO.Directory.GetFiles(TemplatePath, Modul & "*.tmp")
            For Each File_Path In files
                Dim file As FileInfo
                file = New FileInfo(File_Path)
                If file.Name.StartsWith(Modul & "_") Then txtSablon.Properties.Items.Add(file.Name.ToString.Substring((file.Name.IndexOf("_"c) + 1), file.Name.Length - file.Extension.Length - (file.Name.IndexOf("_"c) + 1)))
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads the chosen workbook into the preview control and lists its sheets. A workbook with a
    ''' single sheet has it selected at once, which raises txtSheets_SelectedValueChanged.
    ''' </summary>
    Private Sub txtFile_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtFile.ButtonClick
        Try
            Dim dialog As New OpenFileDialog()
            If dialog.ShowDialog() = DialogResult.OK Then
                txtFile.Text = dialog.FileName.ToString.Trim()
                SpreadsheetControl1.LoadDocument(txtFile.Text.Trim())
                txtSheets.Properties.Items.Clear()
                For I As Integer = 0 To SpreadsheetControl1.Document.Sheets.Count - 1 Step 1
                    txtSheets.Properties.Items.Add(SpreadsheetControl1.Document.Sheets(I).Name)
                Next
                If txtSheets.Properties.Items.Count = 1 Then txtSheets.SelectedIndex = 0
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub WizardControl1_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardPageChangedEventArgs) Handles WizardControl1.SelectedPageChanged
        Try
            Select Case e.Page.Name.ToString
                Case tabAyar.Name

                ' Entering the field page rebuilds the header choices from row 0 of the selected
                ' sheet. An empty choice with id -1 comes first, then one entry for each column
                ' with a non-empty header, whose type label comes from the cell in row 1. With no
                ' sheet selected, the exception is swallowed and DtField is left empty.
                Case tabAlan.Name
                    DtField.Rows.Clear()
                    Dim doc As IWorkbook = SpreadsheetControl1.Document
                    Dim worksheet As Worksheet = doc.Worksheets(txtSheets.SelectedItem.ToString)
                    DtField.Rows.Add(-1, "")
                    For I As Integer = worksheet.Cells.LeftColumnIndex To worksheet.Cells.RightColumnIndex Step 1
                        If worksheet(0, I).Value.ToString <> "" Then DtField.Rows.Add(I, worksheet(0, I).Value.ToString, TypeName(worksheet(1, I).Value.Type))
                    Next
                    DtField.AcceptChanges()
            End Select
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Maps a cell value type to a display label. DATETIME and DATE give the same label, and any
    ''' type not listed, such as a boolean or empty cell, yields an empty string.
    ''' </summary>
    Public Function TypeName(_type As CellValueType) As Object
        Try
            Dim _retval As String = ""
            ' The type name is upper-cased with the invariant culture, so the match does not
            ' depend on the current culture.
            Select Case _type.ToString.ToUpperInvariant
                Case "TEXT"
                    _retval = "Metin"
                Case "NUMERIC"
                    _retval = "Sayı"
                Case "DATETIME"
                    _retval = "Tarih"
                Case "DATE"
                    _retval = "Tarih"
            End Select
            Return _retval
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Shows only the selected sheet in the preview and makes it the active sheet.
    ''' </summary>
    Private Sub txtSheets_SelectedValueChanged(sender As Object, e As EventArgs) Handles txtSheets.SelectedIndexChanged
        Try
            ' Every sheet is shown before the others are hidden, so the selected sheet is already
            ' visible when hiding starts and the workbook is never left with no visible sheet
            ' partway through.
            For I As Integer = 0 To SpreadsheetControl1.Document.Sheets.Count - 1
                SpreadsheetControl1.Document.Worksheets(SpreadsheetControl1.Document.Sheets(I).Name).Visible = True
            Next
            For I As Integer = 0 To SpreadsheetControl1.Document.Sheets.Count - 1
                ' Sheet names are trimmed before the comparison; the selected item's text is not.
                If SpreadsheetControl1.Document.Sheets(I).Name.Trim = txtSheets.SelectedItem.ToString Then Continue For
                SpreadsheetControl1.Document.Worksheets(SpreadsheetControl1.Document.Sheets(I).Name).Visible = False
            Next
            SpreadsheetControl1.Document.Worksheets.ActiveWorksheet = SpreadsheetControl1.Document.Sheets(txtSheets.SelectedItem.ToString)
        Catch ex As Exception

        End Try
    End Sub



    ''' <summary>
    ''' Builds the imported rows and swaps them in for the target view's data, so rows already in
    ''' that table are not kept.
    ''' </summary>
    Private Sub WizardControl1_FinishClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.FinishClick
        Try
            Dim gv As GridView = TryCast(View, GridView)

            ' Copying and then clearing keeps the target table's columns and types but none of its
            ' rows.
            Dim targetTable As DataTable = TryCast(gv.GridControl.DataSource, DataTable).Copy()
            targetTable.Rows.Clear()

            Dim doc As IWorkbook = SpreadsheetControl1.Document
            Dim worksheet As Worksheet = doc.Worksheets(txtSheets.SelectedItem.ToString)

            ' Excel sütun başlıklarını inceliyoruz (0. satır: başlıklar)
            Dim columnMap As New Dictionary(Of String, Integer)
            ' Header names map to their column index within the used range. Blank headers are
            ' ignored, and for a repeated header only its leftmost column is used.
            Dim usedRange As CellRange = worksheet.GetUsedRange()
            Dim headerRow As Integer = 0

            For colIndex As Integer = usedRange.LeftColumnIndex To usedRange.RightColumnIndex
                Dim headerValue As String = worksheet.Cells(headerRow, colIndex).Value.ToString().Trim()
                If Not String.IsNullOrEmpty(headerValue) AndAlso Not columnMap.ContainsKey(headerValue) Then
                    columnMap.Add(headerValue, colIndex)
                End If
            Next

            ' Veri okuma
            Dim lastRow As Integer = usedRange.BottomRowIndex

            ' Each row from 1 through the used range's last row becomes a target row, blank rows
            ' included; row 0 is the header. Columns without a usable mapping keep the table's
            ' default values.
            For rowIndex As Integer = 1 To lastRow
                Dim newRow As DataRow = targetTable.NewRow()

                For i As Integer = 0 To GridView1.DataRowCount - 1
                    ' The Field cell's displayed text, the header name, is what gets matched
                    ' against columnMap, not its stored id.
                    Dim excelColName As String = GridView1.GetRowCellDisplayText(i, "Field").ToString().Trim()
                    Dim targetColName As String = GridView1.GetRowCellValue(i, "ColumnName").ToString().Trim()

                    If excelColName <> "" AndAlso columnMap.ContainsKey(excelColName) Then
                        Dim excelColIndex As Integer = columnMap(excelColName)

                        ' Hücre değeri ve türü
                        Dim cellValue As CellValue = worksheet.Cells(rowIndex, excelColIndex).Value
                        ' Despite its name, this holds the cell's value as text, which is used
                        ' both for lookup matching and for string columns.
                        Dim excelTypeStr As String = cellValue.ToString()

                        ' LookUp kolonu mu
                        Dim column As DevExpress.XtraGrid.Columns.GridColumn = gv.Columns(targetColName)
                        ' For a lookup column, the cell text is matched against the editor's
                        ' display values and the matching key is stored; when nothing matches,
                        ' DBNull is stored.
                        If column IsNot Nothing AndAlso TypeOf column.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit Then
                            Dim lookupEdit = CType(column.ColumnEdit, RepositoryItemLookUpEdit)
                            Dim valueToSet = FindLookupID(lookupEdit, excelTypeStr)

                            If valueToSet IsNot Nothing Then
                                newRow(targetColName) = valueToSet
                            Else
                                newRow(targetColName) = DBNull.Value
                            End If
                        Else

                            ' TargetTable formatı ile eşleştirerek uygun değeri veriyoruz
                            Dim targetType As String = GridView1.GetRowCellValue(i, "ColumnType").ToString().Trim()
                            ' ColumnType holds a Type, so its text is a full name such as
                            ' "System.Decimal"; an empty type is treated as a string column.
                            If String.IsNullOrEmpty(targetType) Then targetType = "System.String"

                            ' In a Decimal column, a non-numeric cell becomes 0. In a DateTime
                            ' column, a non-date cell becomes DBNull. Any other type receives the
                            ' cell's text, or DBNull when the text does not fit the column.
                            If targetType = "System.Decimal" OrElse targetType = "Decimal" Then
                                If cellValue.IsNumeric Then
                                    newRow(targetColName) = Convert.ToDecimal(cellValue.NumericValue)
                                Else
                                    newRow(targetColName) = 0 ' fallback davranış
                                End If
                            ElseIf targetType = "System.DateTime" OrElse targetType = "DateTime" Then
                                If cellValue.IsDateTime Then
                                    newRow(targetColName) = cellValue.DateTimeValue
                                Else
                                    newRow(targetColName) = DBNull.Value
                                End If
                            Else
                                ' default olarak string atıyoruz
                                Try
                                    newRow(targetColName) = excelTypeStr
                                Catch
                                    newRow(targetColName) = DBNull.Value
                                End Try
                            End If
                        End If

                    End If
                Next

                targetTable.Rows.Add(newRow)
            Next

            ' AcceptChanges marks the new rows unchanged, so the target table reports no pending
            ' additions.
            targetTable.AcceptChanges()
            gv.GridControl.DataSource = targetTable
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub
    ''' <summary>
    ''' Finds the key whose display value equals searchText. Returns Nothing when the source is
    ''' missing or of another kind, when nothing matches, or when any error occurs.
    ''' </summary>
    Private Function FindLookupID(lookup As RepositoryItemLookUpEdit, searchText As String) As Object
        Try
            Dim sourceObj = lookup.DataSource
            If sourceObj Is Nothing Then Return Nothing

            ' DataTable ise
            If TypeOf sourceObj Is DataTable Then
                Dim table As DataTable = DirectCast(sourceObj, DataTable)
                ' Single quotes are doubled for the filter expression, so "O'Neil" becomes
                ' 'O''Neil'. DataTable.Select compares strings case-insensitively unless the
                ' table's CaseSensitive is set, whereas the list branch below needs an exact
                ' match.
                Dim rows As DataRow() = table.Select($"{lookup.DisplayMember} = '{searchText.Replace("'", "''")}'")
                If rows.Length > 0 Then
                    Return rows(0)(lookup.ValueMember)
                End If

                ' List veya Entity List ise
            ElseIf TypeOf sourceObj Is System.Collections.IList Then
                Dim lst As System.Collections.IList = DirectCast(sourceObj, System.Collections.IList)

                ' Items are read by reflection using the editor's member names, and the first item
                ' whose display text matches wins.
                For Each item In lst
                    Dim displayProp As PropertyInfo = item.GetType().GetProperty(lookup.DisplayMember)
                    If displayProp IsNot Nothing Then
                        Dim displayValue = displayProp.GetValue(item, Nothing)
                        If displayValue IsNot Nothing AndAlso displayValue.ToString() = searchText Then
                            Dim valueProp As PropertyInfo = item.GetType().GetProperty(lookup.ValueMember)
                            Return valueProp.GetValue(item, Nothing)
                        End If
                    End If
                Next
            End If
        Catch
        End Try
        Return Nothing
    End Function


    ''' <summary>
    ''' Saves the current mapping rows, chosen fields included, as XML under the module prefix and
    ''' the typed name, then refreshes the list. Reusing a name overwrites that template's file.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Dt.WriteXml(TemplatePath & "\" & Modul & "_" & txtSablon.Text.Trim & ".tmp")
            SablonGetir()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtSablon_EditValueChanged(sender As Object, e As EventArgs) Handles txtSablon.EditValueChanged
        Try
            Try
                ' Only an item picked from the list loads a template. A freshly typed name gives
                ' index -1, so the current mapping stays in place and can be saved under that
                ' name.
                If Not txtSablon.SelectedIndex = -1 Then
                    Dim path = TemplatePath & "\" & Modul & "_" & txtSablon.SelectedItem.ToString.Trim() & ".tmp"
                    If IO.File.Exists(path) Then

                        ' Clearing first makes the file's rows replace the current mappings rather
                        ' than add to them.
                        Dt.Clear()
                        Dt.ReadXml(path)
                        GridControl1.DataSource = Dt

                    Else
                        MsgBox("Seçilen şablon dosyası bulunamadı.")
                        Dt.Clear()
                        GridControl1.DataSource = Dt

                    End If
                End If
            Catch ex As Exception
                Msg.Hata(ex)
                MsgBox("Şablon yüklenirken bir hata oluştu.")

            End Try

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Exports the mapping grid in data-aware mode to an xlsx file the user chooses.
    ''' </summary>
    Private Sub btnSablonCikart_Click(sender As Object, e As EventArgs) Handles btnSablonCikart.Click
        Try
            Dim sfd As New SaveFileDialog()
            sfd.Filter = "Excel Dosyası|*.xlsx"
            sfd.Title = "Şablon Olarak Kaydet"

            If sfd.ShowDialog() = DialogResult.OK Then
                ' Önce sütunları otomatik yayıyoruz
                GridView1.OptionsPrint.AutoWidth = False

                ' Sütunlardan sadece gizlenmemiş olanları düzgün genişliğe ayarla
                GridView1.BestFitColumns()


                ' Ayarlı örnek
                Dim options As New DevExpress.XtraPrinting.XlsxExportOptionsEx()
                options.ExportType = DevExpress.Export.ExportType.DataAware

                GridView1.ExportToXlsx(sfd.FileName, options)

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub
End Class
