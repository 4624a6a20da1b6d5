Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums

Namespace ObredexForms
    ''' <summary>
    ''' Print of a module's document or list: shows the rows to print (the lines of the document refNo, or the rows
    ''' the caller hands over as a grid or a table) and Yazdır opens their print preview.
    ''' </summary>
    Public Class FrmListDizaynTip
        Inherits XtraForm
        Public WithEvents GridView1 As New GridView With {.Name = "GridView1"}
        Public GridControl1 As DevExpress.XtraGrid.GridControl = Izgara(GridView1)
        Public WithEvents btnYazdir As New SimpleButton With {.Text = "Yazdır", .Name = "btnYazdir"}
        Public WithEvents btnKapat As New SimpleButton With {.Text = "Kapat", .Name = "btnKapat"}
        Private Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
        ''' <summary>
        ''' The rows that the print preview gets; Goster sets it in every constructor.
        ''' </summary>
        Private Veriler As New DataTable
        ''' <summary>
        ''' The field and caption pairs given to the preview, one two-element array for each column.
        ''' </summary>
        Private Alanlar As New List(Of String())

        ''' <summary>The lines of one document: refNo (and for one slip line stkKod and siraNo).</summary>
        Public Sub New(modul As Design.Moduller, refNo As String, stkKod As String, siraNo As String)
            ' Kur must run first; it builds the form and its controls before Goster fills the
            ' grid.
            Kur(modul)
            Try
                Dim tbl As String, p As String
                ' Picks the lines table and its column prefix; every module not listed, including
                ' stk_list_fis_kalem, reads STKHAR.
                Select Case modul
                    Case Design.Moduller.Fatura : tbl = "FATHAR" : p = "FATHAR"
                    Case Design.Moduller.Irsaliye : tbl = "IRSHAR" : p = "IRSHAR"
                    Case Design.Moduller.DepoTalep : tbl = "TDEPTALHAR" : p = "TALHAR"
                    Case Else : tbl = "STKHAR" : p = "STKHAR"
                End Select
                ' Depot requests have their own column list, with no order number or price; for
                ' the others the prefix is put in, so "FATHAR" gives
                ' "FATHARSIRANO:Sıra|FATHARSTKKOD:Stok Kodu|…".
                Dim spec = If(p = "TALHAR", "TALHARSTKKOD:Stok Kodu|TALHARSTKCINS:Stok Adı|TALHARSTKMIKTAR:Miktar|TALHARSTKBRM:Birim|TALHARDEPO:Depo|TALHARACIKLAMA:Açıklama",
                    String.Format("{0}SIRANO:Sıra|{0}STKKOD:Stok Kodu|{0}STKCINS:Stok Adı|{0}MIKTAR:Miktar|{0}STKBRM:Birim|{0}FIYAT:Fiyat|{0}TUTAR:Tutar", p))
                ' The SELECT list is the field part of each spec entry. Depot requests match on
                ' TALHARFISID with no ORDER BY; the others match on the REFNO column and sort by
                ' SIRANO.
                Dim sql = "SELECT " & String.Join(", ", spec.Split("|"c).Select(Function(k) k.Split(":"c)(0))) & " FROM " & S(tbl) & " WITH(NOLOCK) WHERE " &
                    If(p = "TALHAR", "TALHARFISID=@REFNO", p & "REFNO=@REFNO ORDER BY " & p & "SIRANO")
                ' This needs the " ORDER BY" that the STKHAR query has, so the line filter is
                ' inserted before it.
                If modul = Design.Moduller.stk_list_fis_kalem Then sql = sql.Replace(" ORDER BY", " AND STKHARSTKKOD=@STKKOD AND STKHARSIRANO=@SIRANO ORDER BY")
                ' Val reads leading digits and gives 0 for text with none: "12abc" gives 12 and ""
                ' gives 0. Parameters the query does not use are passed anyway.
                Goster(Tablo(sql, "@REFNO", CInt(Val(refNo)), "@STKKOD", If(stkKod, ""), "@SIRANO", CInt(Val(siraNo))), spec)
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        ''' <summary>The rows of a grid, with its visible columns.</summary>
        Public Sub New(modul As Design.Moduller, refNo As String, stkKod As String, siraNo As String, grid As DevExpress.XtraGrid.GridControl)
            Kur(modul)
            Dim kaynak = grid.DataSource
            ' A DataView is copied with ToTable, which keeps its current filter and sort; any
            ' other source type leaves dt Nothing, which becomes an empty table below.
            Dim dt As DataTable = If(TypeOf kaynak Is DataView, CType(kaynak, DataView).ToTable, TryCast(kaynak, DataTable))
            ' Only the visible columns are used, each with its caption, so the print matches what
            ' the grid shows.
            Dim spec = String.Join("|", From c As DevExpress.XtraGrid.Columns.GridColumn In CType(grid.MainView, GridView).VisibleColumns Select c.FieldName & ":" & c.Caption)
            Goster(If(dt, New DataTable), spec)
        End Sub

        ''' <summary>The rows of a table, all its columns.</summary>
        Public Sub New(modul As Design.Moduller, refNo As String, stkKod As String, siraNo As String, dt As DataTable)
            Kur(modul)
            ' Every column is shown, using its name as the caption.
            Goster(dt, String.Join("|", From c In dt.Columns.Cast(Of DataColumn)() Select c.ColumnName & ":" & c.ColumnName))
        End Sub

        Private Sub Kur(modul As Design.Moduller)
            Text = "Yazdır - " & modul.ToString : Name = "FrmListDizaynTip"
            Size = New Size(800, 480) : StartPosition = FormStartPosition.CenterParent
            Controls.Add(GridControl1)
            Controls.Add(AltSerit(btnKapat, btnYazdir))
        End Sub

        Private Sub Goster(dt As DataTable, spec As String)
            Veriler = dt
            ' Empty entries are dropped, and each entry is split into field and caption.
            Alanlar = spec.Split("|"c).Where(Function(k) k <> "").Select(Function(k) k.Split(":"c)).ToList
            Kolonlar(GridView1, spec)
            GridControl1.DataSource = dt
        End Sub

        Private Sub btnYazdir_Click(sender As Object, e As EventArgs) Handles btnYazdir.Click
            Try
                ' The preview gets the whole stored table, not only what the grid now shows.
                Onizle(Text, Veriler, Alanlar, Me)
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub btnKapat_Click(sender As Object, e As EventArgs) Handles btnKapat.Click
            Close()
        End Sub
    End Class
End Namespace
