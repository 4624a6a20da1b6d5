' A picker dialog that loads rows from an XML file under the startup folder into a grid and lets
' the user pick one by double-click or Enter. The picked row's code, description and unit go into
' Result, and the dialog closes with OK, while Escape closes it without adding anything. If
' loading fails, DialogResult is set to Cancel.
Imports DevExpress.XtraEditors
Imports ObredexCommon
Imports ObredexCommon.Obredex.Views

Partial Public Class FrmListGtip
    Inherits XtraForm

    ''' <summary>
    ''' Callers read this after an OK result; each pick appends one item and nothing here clears it.
    ''' </summary>
    Public Result As New List(Of IResult)
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)

#Region "Init Yapısı"
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region "Form Load"
    Private Sub FrmListGtip_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            GTipDoldur()
            Dim Grid As New Grid(GridViewGtipListesi)
            Grid.ListeAyar(45, True)

            Dim SaveRestore As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            SaveRestore.EventObject(GridViewGtipListesi, "Gtip Listesi")

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region "Gtip Doldur"
    Public Sub GTipDoldur()
        Try
            Dim DS As New DataSet("XML DataSet")
            Dim filelocation As String = Application.StartupPath & "\ObredexXml\gtip.xml"
            DS.ReadXml(filelocation)
            ' DS.Tables returns Nothing when the file has no "gtip" table, which leaves the grid
            ' unbound.
            GridControl1.DataSource = DS.Tables("gtip")
        Catch ex As Exception
            Msg.Hata("Dosya Konumunda İlgili XML Dosyası Bulunamadı ...")
            ' Setting DialogResult on a modal form closes it, so a missing file ends the dialog
            ' with no selection.
            DialogResult = DialogResult.Cancel
        End Try
    End Sub
#End Region

#Region "Grid View Cift Tıklama"
    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridViewGtipListesi.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is added.
            If GridViewGtipListesi.FocusedRowHandle >= 0 Then
                ' If a column is absent, the value is Nothing, ToString throws and the Catch
                ' reports it.
                Dim Gtipkod As String = (GridViewGtipListesi.GetFocusedRowCellValue("GUMRUKTARIFISTATISTIKNUMARASI").ToString.Trim)
                Dim MalGrupVeTanimlari As String = (GridViewGtipListesi.GetFocusedRowCellValue("MALGRUPVETANIMLARI").ToString.Trim)
                Dim Gtipbirim As String = (GridViewGtipListesi.GetFocusedRowCellValue("BİRİM").ToString.Trim)

                Result.Add(New IResult With {.GTIPKOD = Gtipkod, .GTIPTANIM = MalGrupVeTanimlari, .GTIPBIRIM = Gtipbirim})
                DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region "Grid View KeyDown"
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewGtipListesi.KeyDown
        If e.KeyCode = Keys.Enter Then GridView1_DoubleClick(sender, e)
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
#End Region

#Region "Class"
    Public Class IResult
        Public Property GTIPKOD As String
        Public Property GTIPTANIM As String
        Public Property GTIPBIRIM As String
    End Class
#End Region

End Class
