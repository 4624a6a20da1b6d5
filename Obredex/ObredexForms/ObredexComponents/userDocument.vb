Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexForms

Namespace ObredexComponents
    ''' <summary>
    ''' The documents of a record: the files in its folder. Ekle copies chosen files into the folder (or keeps them
    ''' aside while the record has none yet, until Getir(folder, True)); Aç, or a double-click, opens the focused file.
    ''' </summary>
    Public Class userDocument
        Inherits UserControl
        Public WithEvents GridView1 As New GridView With {.Name = "GridView1"}
        ''' <summary>
        ''' Izgara links the grid and the view both ways and docks the grid to fill the control.
        ''' </summary>
        Public GridControl1 As DevExpress.XtraGrid.GridControl = Izgara(GridView1)
        Public WithEvents btnEkle As New SimpleButton With {.Text = "Ekle", .Name = "btnEkle"}
        Public WithEvents btnAc As New SimpleButton With {.Text = "Aç", .Name = "btnAc"}
        ''' <summary>
        ''' An empty string means the record has no folder yet; btnEkle then queues the chosen files
        ''' in Bekleyen instead of copying them.
        ''' </summary>
        Private Klasor As String = ""
        ''' <summary>
        ''' Holds the full source paths chosen while there is no folder; Listele shows them next to
        ''' the folder's files, and only Getir empties the list.
        ''' </summary>
        Private ReadOnly Bekleyen As New List(Of String)

        Public Sub New()
            Kolonlar(GridView1, "DOSYA:Dosya|BOYUT:Boyut (KB)|TARIH:Tarih")
            Controls.Add(GridControl1)
            Controls.Add(AltSerit(btnAc, btnEkle))
        End Sub

        ''' <summary>Shows the files of folder path ("" = no folder yet). kaydet: the record is saved now, so the folder is
        ''' created and the files kept aside are copied into it.</summary>
        Public Sub Getir(path As String, Optional kaydet As Boolean = False)
            Try
                ' Nothing counts as "" (no folder), so Listele shows only the queued files.
                Klasor = If(path, "").Trim
                ' Queued files are copied only when the record is being saved and now has a
                ' folder; a file of the same name in the folder is overwritten.
                If kaydet AndAlso Klasor <> "" Then
                    IO.Directory.CreateDirectory(Klasor)
                    For Each f In Bekleyen
                        IO.File.Copy(f, IO.Path.Combine(Klasor, IO.Path.GetFileName(f)), True)
                    Next
                End If
                ' The queue is cleared in every case, so calling Getir without kaydet drops files
                ' still waiting (for example, when another record is loaded).
                Bekleyen.Clear()
                Listele()
            Catch ex As Exception
                Call New Obredex.Editors.Messages(Islemler.ApplicationName).Hata(ex)
            End Try
        End Sub

        Private Sub Listele()
            Dim dt As New DataTable
            ' YOL is not among the grid columns; it holds the full path that btnAc_Click opens.
            dt.Columns.Add("DOSYA") : dt.Columns.Add("BOYUT", GetType(Decimal)) : dt.Columns.Add("TARIH", GetType(Date)) : dt.Columns.Add("YOL")
            ' A folder that is missing or not yet set lists nothing instead of throwing.
            Dim dosyalar = If(Klasor <> "" AndAlso IO.Directory.Exists(Klasor), IO.Directory.GetFiles(Klasor).ToList, New List(Of String))
            For Each f In dosyalar.Concat(Bekleyen)
                Dim fi As New IO.FileInfo(f)
                ' The size is shown in kilobytes with one decimal; 1536 bytes shows as 1.5.
                dt.Rows.Add(fi.Name, Math.Round(fi.Length / 1024D, 1), fi.LastWriteTime, f)
            Next
            GridControl1.DataSource = dt
        End Sub

        Private Sub btnEkle_Click(sender As Object, e As EventArgs) Handles btnEkle.Click
            Try
                Using d As New OpenFileDialog With {.Multiselect = True}
                    ' A cancelled dialog leaves both the queue and the list unchanged.
                    If d.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                    If Klasor = "" Then
                        Bekleyen.AddRange(d.FileNames)
                    Else
                        ' CreateDirectory does nothing if the folder already exists, so the first
                        ' copy into a new record's folder still works.
                        IO.Directory.CreateDirectory(Klasor)
                        For Each f In d.FileNames
                            IO.File.Copy(f, IO.Path.Combine(Klasor, IO.Path.GetFileName(f)), True)
                        Next
                    End If
                End Using
                Listele()
            Catch ex As Exception
                Call New Obredex.Editors.Messages(Islemler.ApplicationName).Hata(ex)
            End Try
        End Sub

        ''' <summary>
        ''' The same handler serves the Aç button and a double-click on a row.
        ''' </summary>
        Private Sub btnAc_Click(sender As Object, e As EventArgs) Handles btnAc.Click, GridView1.DoubleClick
            Try
                ' A negative handle means no data row has the focus, so nothing is opened.
                If GridView1.FocusedRowHandle < 0 Then Exit Sub
                ' The stored full path goes to Process.Start, which covers both queued files and
                ' files in the folder.
                Process.Start(CStr(GridView1.GetDataRow(GridView1.FocusedRowHandle)("YOL")))
            Catch ex As Exception
                Call New Obredex.Editors.Messages(Islemler.ApplicationName).Hata(ex)
            End Try
        End Sub
    End Class
End Namespace
