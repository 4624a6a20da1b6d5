' Builds a grid for creating many stock cards at once: the user types rows, loads existing cards
' or imports them, and the rows are saved in one transaction. The constructor fills the unit, VAT,
' quality and warehouse lookups, gives DtStok its columns through the SrgStr query with an
' always-false filter, seeds rows from the caller's StokInfo list and appends blank rows. User
' edits reach YanTopla through the CellValueChanged handler; YanTopla flags the row, rejects
' duplicate codes, offers Getir for existing cards and recomputes STKSTATE through UrunState. The
' YanBekle field stops that handler from re-entering while code writes cells. btnKaydet validates
' the rows, turns each into an STKKART with its size, warehouse and reserve lists, and hands them
' to ManageStok.CreateStok inside a transaction on the shared connection.
#Region "Imports"
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Data.Eta.Manage
Imports ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Views
Imports ObredexForms
Imports ObredexIrsaliyeForms
Imports Convert = System.Convert
#End Region

Public Class FrmTopluStokKarti
    ''' <summary>
    ''' Backing table of the grid. Its columns are set once by the constructor's empty fill from
    ''' SrgStr, and UrunState, Getir and btnKaydet all rely on that same column set.
    ''' </summary>
    Dim DtStok As New DataTable
    Dim RowCount As Integer = 100 ' Açılışta gelecek satır sayısı
    ''' <summary>
    ''' Command used only by the constructor, bound to Baglan. Its parameters are cleared before
    ''' each reuse.
    ''' </summary>
    Dim komut As New SqlCommand
    ''' <summary>
    ''' Select text with no WHERE clause. Callers append one of three endings: a false filter to get
    ''' only the schema, a code filter for one card, or a true filter for every card.
    ''' </summary>
    Dim SrgStr As String
    ''' <summary>
    ''' While True, the CellValueChanged handler returns at once, so cell values written by code do
    ''' not run YanTopla again. Every place that sets it resets it, and the catch blocks in YanTopla
    ''' and Getir also reset it.
    ''' </summary>
    Dim YanBekle As Boolean = False
    ''' <summary>
    ''' Rows the caller wants pre-entered. It may be Nothing, and then no rows are seeded.
    ''' </summary>
    Public StokInfo As List(Of StokKartInfo)
#Region "Baglanti Ayarlari"
    ''' <summary>
    ''' One connection is shared by all methods. Each method closes it if it is open and then
    ''' reopens it.
    ''' </summary>
    Dim Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    Dim Msg As New Messages(ApplicationName)
#End Region

    ''' <summary>
    ''' Seed record for one row. Kod, Cinsi, Birim and OzKod1-5 fill the matching grid columns, and
    ''' En, Boy and Kalinlik become the three size columns STKEBTMIK1-3.
    ''' </summary>
    Public Class StokKartInfo
        Public Kod As String
        Public Cinsi As String
        Public Birim As String
        Public En As Decimal
        Public Boy As Decimal
        Public Kalinlik As Decimal
        Public OzKod1 As String
        Public OzKod2 As String
        Public OzKod3 As String
        Public OzKod4 As String
        Public OzKod5 As String
    End Class
    ''' <summary>
    ''' Work runs in a fixed order: lookups first, then the DtStok schema, then seeded rows, then
    ''' the remaining lookups, then binding, then blank rows. The seeded rows need the schema to
    ''' exist before Rows.Add can place values by position.
    ''' </summary>
    Public Sub New(_StokInfo As List(Of StokKartInfo))
        InitializeComponent()
        Try
            StokInfo = _StokInfo
            ' BirimleriGetir
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            komut.Connection = Baglan
            ' Unit codes are trimmed and added as plain items to the secBirim editor. Only the
            ' first column is read.
            komut.CommandText = "select STKBIRIMKOD FROM " & SirketName & "..STKBIRIM WITH(NOLOCK) ORDER BY STKBIRIMKOD"
            Dim Adp As New SqlDataAdapter(komut)
            Dim Dt As New DataTable
            Adp.Fill(Dt)
            For i As Integer = 0 To Dt.Rows.Count - 1
                secBirim.Items.Add(Dt(i)(0).ToString.Trim)
            Next
            ' FLAG and STKSTATE are computed columns, so every fill produces the two grid-only
            ' columns. Each ISNULL subquery pulls one child value for the card: the warehouse from
            ' TSTKGENEL, the three sizes from the first EBATLAR row, the reserve values and the
            ' accounting group. A card with no child row gets '' or 0 instead of NULL.
            SrgStr = "select CAST(0 AS BIT) as FLAG,'' STKSTATE,STKKOD,STKCINSI,STKCINSI2,STKCINSI3,STKBIRIM,STKBIRIM2,STKBIRIM3,STKBIRIM4,STKBIRIM5,STKOZKOD1,STKOZKOD2,STKOZKOD3,STKOZKOD4,STKOZKOD5," & vbNewLine &
               "STKACIK1,STKACIK2,STKACIK3,STKACIK4,STKACIK5,STKREYKODU,STKRAFKODU,STKOPTIMALSEVIYE,STKKRITIKSEVIYE,STKBOLKODU,STKGRUPKOD,STKGENKDVNO," & vbNewLine &
               "STKBRM2CAR,STKBRM2BOL,STKBRM3CAR,STKBRM3BOL,STKBRM4CAR,STKBRM4BOL,STKBRM5CAR,STKBRM5BOL,STKKALKONTKOD," & vbNewLine &
               "ISNULL((SELECT GENSTR FROM " & SirketName & "..TSTKGENEL WHERE GENSTKKOD=STKKOD AND GENMODUL='" & 1 & "'),'') AS DEPOKODU," & vbNewLine &
               "ISNULL((SELECT TOP 1 EBATMIK1 FROM " & SirketName & "..EBATLAR WITH(NOLOCK) WHERE EBATMODUL=1 AND EBATKONU=1 AND EBATSIRANO=1 AND EBATKOD=STKKOD),0) STKEBTMIK1," & vbNewLine &
               "ISNULL((SELECT TOP 1 EBATMIK2 FROM " & SirketName & "..EBATLAR WITH(NOLOCK) WHERE EBATMODUL=1 AND EBATKONU=1 AND EBATSIRANO=1 AND EBATKOD=STKKOD),0) STKEBTMIK2," & vbNewLine &
               "ISNULL((SELECT TOP 1 EBATMIK3 FROM " & SirketName & "..EBATLAR WITH(NOLOCK) WHERE EBATMODUL=1 AND EBATKONU=1 AND EBATSIRANO=1 AND EBATKOD=STKKOD),0) STKEBTMIK3," & vbNewLine &
               "ISNULL((SELECT TOP 1 STKREZGIRSIPTEMGUN FROM " & SirketName & "..STKREZERV WHERE STKREZSTKKOD=STKKOD),0) STKREZGIRSIPTEMGUN," & vbNewLine &
               "ISNULL((SELECT TOP 1 STKREZGIRSIPMINMIK FROM " & SirketName & "..STKREZERV WHERE STKREZSTKKOD=STKKOD),0) STKREZGIRSIPMINMIK," & vbNewLine &
               "ISNULL((SELECT TOP 1 SMBGRPKOD FROM " & SirketName & "..STKMUHBAGLANTI WHERE SMBSTKKOD=STKKOD),0) SMBGRPKOD" & vbNewLine &
               "FROM " & SirketName & "..STKKART WITH(NOLOCK) "
            ' The filter 1=0 returns no rows, so the next fill only creates DtStok's columns with
            ' their types.
            komut.CommandText = SrgStr & " WHERE 1=0"
            ' Adp wraps komut itself, so each change to komut.CommandText changes what the next
            ' Adp.Fill runs. The VAT fill below depends on this.
            Adp.Fill(DtStok)
            ' A leading row with KDVKISNO 0 and rate 0 sits before the real VAT groups, so the
            ' lookup has a zero entry that sorts first.
            komut.CommandText = "select 0 KDVKISNO,CAST(0 AS NUMERIC(28,9)) KDVKISORAN" & vbNewLine & _
                                "UNION ALL" & vbNewLine & _
                                "select KDVKISNO,KDVKISORAN FROM " & MasterName & "..KDVKISIM ORDER BY KDVKISNO"
            Dim DtKdv As New DataTable
            Adp.Fill(DtKdv)
            secKdvNo.DataSource = DtKdv
            secKdvNo.ValueMember = "KDVKISNO"
            secKdvNo.DisplayMember = "KDVKISORAN"
            Dim K As SqlDataReader = Nothing
            If StokInfo IsNot Nothing Then
                For Each item As StokKartInfo In StokInfo
                    Dim Kayitekle As Boolean = False
                    ' A blank code always becomes a new row. A non-blank code becomes a row only
                    ' when STKKART has no card with that code, so cards that already exist are
                    ' left out of the seed.
                    If item.Kod = "" Then
                        Kayitekle = True
                    Else
                        komut.CommandText = "select top 1 * FROM " & SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@StkKod"
                        ' komut is reused for every item, so the parameter collection is cleared
                        ' first. Without it, AddWithValue would add a second @StkKod.
                        komut.Parameters.Clear()
                        komut.Parameters.AddWithValue("@StkKod", item.Kod)
                        ' The reader is closed in both branches before anything else runs on
                        ' Baglan. Later ExecuteReader calls and the fills that follow need the
                        ' connection free.
                        K = komut.ExecuteReader
                        If K.Read Then
                            K.Close()
                            Kayitekle = False
                        Else
                            K.Close()
                            Kayitekle = True
                        End If
                    End If
                    ' Rows.Add fills by column position in SrgStr order. The 41 values run from
                    ' FLAG (True), STKSTATE and STKKOD through the eight unit factors to DEPOKODU
                    ' and the three sizes. The reserve and accounting columns stay unset.
                    ' Reordering SrgStr would shift every value here.
                    If Kayitekle Then
                        ' Stok Yoksa Yeni Satir Ekle
                        DtStok.Rows.Add(
                            True, "Yeni Stok", item.Kod, item.Cinsi, "", "", item.Birim, "", "", "", "", item.OzKod1, item.OzKod2, item.OzKod3, item.OzKod4, item.OzKod5, "", "", "", "", "", "", "", 0, 0, "", "", Nothing, 0, 0, 0, 0, 0, 0, 0, 0, Nothing, "", item.En, item.Boy, item.Kalinlik)
                    End If
                Next
            End If
            ' Both lookups reopen and then close Baglan themselves, so the connection is closed
            ' when the constructor ends.
            KaliteGetir()
            DepoGetir()
            GridControl1.DataSource = DtStok
            ' The loop runs from 0 to RowCount inclusive, so with RowCount 100 it adds 101 blank
            ' rows below any seeded rows.
            For sayac As Integer = 0 To RowCount
                Me.GridViewTopluStokKarti.AddNewRow()
            Next
            GridViewTopluStokKarti.FocusedRowHandle = 0
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Renames the special-code and description columns from BASLIKTAN, then restores the user's
    ''' saved grid layout.
    ''' </summary>
    Private Sub FrmTopluStokKarti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.IconOptions.Image = My.Resources.Resources.urun48
            '****************************************************
            '        GRID OZEL KOD VE ACIKLAMA BASLIK AYARLARI
            '****************************************************
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = Baglan
            ' BASKONU 11 rows name the special-code columns and 12 rows name the description
            ' columns. BASITEMNO picks which of the five columns.
            komut.CommandText = "select BASITEMNO,BASKOD,BASKONU from " & SirketName & "..BASLIKTAN WHERE BASMODUL=1 AND BASKONU IN (11,12)"
            Dim Adp As New SqlDataAdapter(komut)
            Dim Dt As New DataTable
            Adp.Fill(Dt)
            For i As Integer = 0 To Dt.Rows.Count - 1
                ' Non-numeric values make CInt throw, which ends the caption loop through the
                ' catch.
                Dim baskonu As Integer = CInt(Dt(i)("BASKONU").ToString)
                Dim basnumara As Integer = CInt(Dt(i)("BASITEMNO").ToString)
                Dim baslik As String = Dt(i)("BASKOD").ToString
                ' A blank BASKOD keeps the caption set in the designer.
                If baslik = "" Then
                Else
                    ' Example: BASKONU 12, BASITEMNO 3, BASKOD "Renk" sets the caption of
                    ' colAciklama3. Item numbers outside 1 to 5 match no case and are ignored.
                    Select Case basnumara
                        Case 1
                            If baskonu = 11 Then
                                colOzKod1.Caption = baslik
                            Else
                                colAciklama1.Caption = baslik
                            End If
                        Case 2
                            If baskonu = 11 Then
                                colOzKod2.Caption = baslik
                            Else
                                colAciklama2.Caption = baslik
                            End If
                        Case 3
                            If baskonu = 11 Then
                                colOzKod3.Caption = baslik
                            Else
                                colAciklama3.Caption = baslik
                            End If
                        Case 4
                            If baskonu = 11 Then
                                colOzKod4.Caption = baslik
                            Else
                                colAciklama4.Caption = baslik
                            End If
                        Case 5
                            If baskonu = 11 Then
                                colOzKod5.Caption = baslik
                            Else
                                colAciklama5.Caption = baslik
                            End If
                    End Select
                End If
            Next
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' Layout is saved and restored per LayoutPath and KulKod, keyed by this form's name.
            Dim mm As New SaveRestore(LayoutPath, KulKod)
            mm.EventObject(Me.GridViewTopluStokKarti, Me.Name)
            Dim GM As New Grid(Me.GridViewTopluStokKarti)
            GM.VeriListeAyar(50)
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the quality-control lookup: GRPID is stored in the cell and GRUPACIK is shown.
    ''' </summary>
    Sub KaliteGetir()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim komut As New SqlCommand
            komut.Connection = Baglan
            komut.CommandText = "select GRPID,GRUPACIK from " & SirketName & "..TKALTANKONT WITH(NOLOCK) "
            Dim Dt As New DataTable
            Dim Adp As New SqlDataAdapter(komut)
            Adp.Fill(Dt)

            ' The DataTable becomes the editor's source directly, so it must stay alive as long as
            ' the form; it is never disposed here.
            secKalKont.DataSource = Dt
            secKalKont.ValueMember = "GRPID"
            secKalKont.DisplayMember = "GRUPACIK"

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the warehouse lookup: DEPKOD is stored and DEPADI is shown. The constructor calls it
    ''' once, before the grid is bound.
    ''' </summary>
    Sub DepoGetir()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim komut As New SqlCommand
            komut.Connection = Baglan
            komut.CommandText = "select DEPKOD,DEPADI from " & SirketName & "..DEPO WITH(NOLOCK) "
            Dim Dt As New DataTable
            Dim Adp As New SqlDataAdapter(komut)
            Adp.Fill(Dt)

            secDepKod.DataSource = Dt
            secDepKod.ValueMember = "DEPKOD"
            secDepKod.DisplayMember = "DEPADI"

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub
    ''' <summary>
    ''' The focused column's Tag holds the special-code number, which is cast to Moduller and passed
    ''' to the list form. Each special-code column therefore needs its number in Tag.
    ''' </summary>
    Private Sub secOzKod_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles secOzKod.ButtonClick
        Try
            Dim SutunKod As GridColumn = Me.GridViewTopluStokKarti.FocusedColumn
            Dim OzKodNo As Integer = CInt(SutunKod.Tag)
            Dim StkOzKodLst As New FrmListOzkod(1, CType(OzKodNo, Moduller))
            If StkOzKodLst.ShowDialog = DialogResult.OK Then
                ' Only the first selected code is used. Writing it raises CellValueChanged, so
                ' YanTopla runs for this cell.
                Me.GridViewTopluStokKarti.SetFocusedRowCellValue(SutunKod, StkOzKodLst.Result(0).OzKod)
            End If
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub
    ''' <summary>
    ''' Called for each user edit that the YanBekle gate lets through. It always marks the row's
    ''' FLAG first, then acts on the edited column: code checks, category defaults, or a STKSTATE
    ''' recompute.
    ''' </summary>
    Sub YanTopla(ByVal e As CellValueChangedEventArgs)
        '****************************************************
        '                    STOK KOD KONTROLÜ
        '****************************************************
        Try
            ' FLAG is set with YanBekle raised so this write does not call YanTopla again.
            YanBekle = True
            GridViewTopluStokKarti.SetRowCellValue(e.RowHandle, "FLAG", True)
            YanBekle = False
            If e.Column.FieldName = "STKKOD" Then
                Dim StkKod As String = e.Value.ToString.Trim
                '****************************************************************************
                ' Boş Kod Girilmediyse
                '****************************************************************************
                If StkKod <> "" Then
                    ' Satır Sayısı Kadar Dönelim
                    For i As Integer = 0 To GridViewTopluStokKarti.DataRowCount - 1
                        ' Codes are compared after trimming, and the edited row itself is skipped.
                        ' Example: typing "A1" in row 5 while row 2 already holds "A1" shows the
                        ' warning, clears row 5's code and moves focus to row 2.
                        Dim k As String = GridViewTopluStokKarti.GetRowCellValue(i, "STKKOD").ToString.Trim
                        ' Aynı Kod Başka Bir Satırda Varsa Uyarı Verecek
                        If k = StkKod And Not i = e.RowHandle Then
                            Msg.Mesaj("Kart Kodu Kullanılmış ...", True)
                            ' This clearing write is not wrapped in YanBekle, so it comes back
                            ' into YanTopla with an empty code, which ends in UrunState.
                            GridViewTopluStokKarti.SetFocusedRowCellValue("STKKOD", "")
                            GridViewTopluStokKarti.FocusedRowHandle = i
                            Exit Sub
                        End If
                    Next

                    '****************************************************************************
                    ' Seçilen Stok Kodu Varsa Öneli Sorar Evet Denirse Kod Bilgilerini Yükler
                    '****************************************************************************
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    ' The earlier duplicate scan only covered the grid. This query checks the
                    ' database for a card with the same code.
                    Baglan.Open()
                    Dim CmdKontrol As New SqlCommand
                    CmdKontrol.Connection = Baglan
                    CmdKontrol.CommandText = "select * FROM " & SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@StkKod"
                    CmdKontrol.Parameters.AddWithValue("@StkKod", StkKod)
                    Dim ReadKontrol As SqlDataReader = CmdKontrol.ExecuteReader
                    ' The reader is closed before asking, because Getir opens its own reader on
                    ' the same connection.
                    If ReadKontrol.Read Then
                        ReadKontrol.Close()
                        If Msg.Sor("Stok Kodu Daha Önce Kullanılmış" & vbNewLine & _
                            "Stok Bilgilerini Yüklemek İster misiniz ...", False) = DialogResult.OK Then
                            ' Getir overwrites every column of the focused row with the stored
                            ' card and marks it as existing.
                            Getir(StkKod)
                        Else
                            GridViewTopluStokKarti.SetFocusedRowCellValue("STKKOD", "")
                        End If
                    Else
                        ReadKontrol.Close()
                        ' This write is not wrapped in YanBekle, so it re-enters YanTopla on the
                        ' STKSTATE column and goes through UrunState.
                        GridViewTopluStokKarti.SetFocusedRowCellValue("STKSTATE", "Yeni Stok")
                    End If
                Else
                    ' An emptied code does not clear the row. UrunState decides from the other
                    ' cells whether the row still counts as a new card.
                    UrunState()
                End If
            ElseIf e.Column.FieldName = "STGRUPKOD" Then
                '****************************************************
                '          STOK DEGERLERINI KATEGORIDEN GETIR
                '****************************************************
                Dim GrupKod As String = e.Value.ToString.Trim
                ' Copies unit, quality, lead-time, minimum-quantity and accounting defaults from
                ' TSTKGRUP into the focused row, replacing what was there. An unknown group
                ' changes nothing.
                If GrupKod <> "" Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim komutKategori As New SqlCommand
                    komutKategori.Connection = Baglan
                    komutKategori.CommandText = "SELECT * FROM " & SirketName & "..TSTKGRUP WITH(NOLOCK) WHERE STKGRPKOD=@GrupKod"
                    komutKategori.Parameters.AddWithValue("@GrupKod", GrupKod)
                    Dim Kat As SqlDataReader = komutKategori.ExecuteReader
                    If Kat.Read Then
                        ' These writes are not wrapped in YanBekle, so each one passes through
                        ' YanTopla and UrunState.
                        GridViewTopluStokKarti.SetFocusedRowCellValue("STKBIRIM", Kat("STKBIRIM"))
                        GridViewTopluStokKarti.SetFocusedRowCellValue("STKKALKONTKOD", Kat("STKKALKONTKOD"))
                        GridViewTopluStokKarti.SetFocusedRowCellValue("STKREZGIRSIPTEMGUN", Kat("STKREZGIRSIPTEMGUN"))
                        GridViewTopluStokKarti.SetFocusedRowCellValue("STKREZGIRSIPMINMIK", Kat("STKREZGIRSIPMINMIK"))
                        GridViewTopluStokKarti.SetFocusedRowCellValue("SMBGRPKOD", Kat("SMBGRPKOD"))
                        Kat.Close()
                    Else
                        Kat.Close()
                    End If

                End If
            Else
                ' Any other column only recomputes the row state.
                UrunState()
            End If
        Catch Ex As Exception
            ' YanBekle is reset in case the failure came between raising and lowering it.
            ' Otherwise every later edit would be ignored.
            YanBekle = False
            Msg.Hata(Ex)
        End Try
    End Sub
    ''' <summary>
    ''' Derives STKSTATE for the focused row from its contents. The old state is cleared first so it
    ''' does not count as content. Every DtStok column except FLAG is then scanned, and the first
    ''' non-blank value marks the row as "Yeni Stok".
    ''' </summary>
    Sub UrunState()
        Try
            YanBekle = True
            GridViewTopluStokKarti.SetFocusedRowCellValue("STKSTATE", "")
            YanBekle = False
            Dim sayac As Integer = 0
            Dim satirDegerleri As Object() = GridViewTopluStokKarti.GetDataRow(GridViewTopluStokKarti.FocusedRowHandle).ItemArray
            For Each col As DataColumn In DtStok.Columns
                Dim item As Object = satirDegerleri(col.Ordinal)
                ' FLAG is skipped because YanTopla always sets it, so it would make every edited
                ' row count as filled.
                If item Is Nothing OrElse col.ColumnName = "FLAG" Then Continue For
                ' DBNull renders as an empty string and counts as blank, but a numeric 0 renders
                ' as "0" and counts as filled. Example: a row holding only STKCINSI "Vida" becomes
                ' "Yeni Stok", and a row with every cell emptied becomes blank. This check cannot
                ' tell existing cards apart; btnKontrolEt and btnKaydet set "Mevcut Stok" later.
                If Not item.ToString.Trim = "" Then
                    sayac = 1
                    Exit For
                End If
            Next
            If sayac = 1 Then
                YanBekle = True
                GridViewTopluStokKarti.SetFocusedRowCellValue("STKSTATE", "Yeni Stok")
                YanBekle = False
            Else
                YanBekle = True
                GridViewTopluStokKarti.SetFocusedRowCellValue("STKSTATE", "")
                YanBekle = False
            End If
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub
    ''' <summary>
    ''' Single entry point for cell edits. The YanBekle check must come first so writes made by code
    ''' are not treated as user edits.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles GridViewTopluStokKarti.CellValueChanged
        Try
            If YanBekle Then Exit Sub
            YanTopla(e)
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub
    ''' <summary>
    ''' Loads one card from STKKART through SrgStr into the focused row. A null code is sent as an
    ''' empty string, which matches nothing and leaves the row unchanged.
    ''' </summary>
    Public Sub Getir(ByVal Kod As String)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = Baglan
            komut.CommandText = SrgStr & " WHERE STKKOD=@StkKod"
            komut.Parameters.AddWithValue("@StkKod", If(Kod, ""))
            Dim Okuyucu As SqlDataReader = komut.ExecuteReader
            ' The reader only tests that the card exists. It is closed so the adapter can run the
            ' same command, with its parameter still attached, on the same connection.
            If Okuyucu.Read Then
                Okuyucu.Close()
                Dim x As New SqlDataAdapter(komut)
                Dim y As New DataTable("STOK")
                x.Fill(y)
                YanBekle = True
                ' Every DtStok column is copied as text under YanBekle, so the loop does not start
                ' YanTopla once per cell. If several rows matched, the last one would be the one
                ' left in the focused row.
                For Each t As DataRow In y.Rows
                    For Each column As DataColumn In DtStok.Columns
                        Dim value As String = t(column.ColumnName).ToString
                        Me.GridViewTopluStokKarti.SetFocusedRowCellValue(column.ColumnName, value)
                    Next
                    ' State and FLAG are set after the column copy because that copy writes the
                    ' query's blank STKSTATE and FLAG false.
                    Me.GridViewTopluStokKarti.SetFocusedRowCellValue("STKSTATE", "Mevcut Stok")
                    Me.GridViewTopluStokKarti.SetFocusedRowCellValue("FLAG", True)
                Next
                YanBekle = False
            Else
                Okuyucu.Close()
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch Ex As Exception
            YanBekle = False
            Msg.Hata(Ex)
        End Try
    End Sub
    ''' <summary>
    ''' The chosen code is trimmed and written into STKKOD. That write raises CellValueChanged, so
    ''' the duplicate and existence checks in YanTopla run as if it had been typed.
    ''' </summary>
    Private Sub secStkKod_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles secStkKod.ButtonClick
        Try
            Dim StkLst As New FrmListStk(True)
            If StkLst.ShowDialog = DialogResult.OK Then
                GridViewTopluStokKarti.SetFocusedRowCellValue("STKKOD", StkLst.Result(0).StkKod.Trim)
            End If
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws 1-based row numbers in the indicator column. Example: handle 0 shows "1". Negative
    ''' handles, such as the new-item row, keep their default look.
    ''' </summary>
    Public Sub indicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridViewTopluStokKarti.CustomDrawRowIndicator
        Try
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString
                Dim ss As Boolean = False
                e.Appearance.TextOptions.HAlignment = HorzAlignment.Near
                e.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
            End If
        Catch ex As Exception
            Msg.Mesaj(ex.Message, True)
        End Try
    End Sub
    ''' <summary>
    ''' Closing goes ahead only when the user answers OK. btnKapat also passes through this
    ''' question.
    ''' </summary>
    Private Sub FrmTopluStokKarti_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Msg.Sor(Msg.AskClose, True) = DialogResult.OK Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub
    ''' <summary>
    ''' Saving runs in stages: confirm, make all rows visible, check stock movements, validate codes
    ''' and descriptions, build the card list, then write everything in one transaction. Any stage
    ''' that stops leaves the database untouched.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
            Else
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            ' Focus is moved off any edited row and all filters are cleared, because DataRowCount
            ' and GetDataRow only reach rows the view shows. Filtered-out rows would otherwise be
            ' skipped.
            GridViewTopluStokKarti.Focus()
            GridViewTopluStokKarti.FocusedRowHandle = -1
            Me.GridViewTopluStokKarti.ClearColumnsFilter()
            Me.GridViewTopluStokKarti.ClearFindFilter()

            ' First pass: a row whose code already has rows in STKHAR stops the whole save, with
            ' focus on that row's code cell. Rows with an empty code are not checked.
            For sat5 As Integer = 0 To GridViewTopluStokKarti.DataRowCount - 1
                If GridViewTopluStokKarti.GetRowCellValue(sat5, "STKKOD").ToString <> "" Then
                    cmd.CommandText = "select count(*) from " & SirketName & "..STKHAR WITH(NOLOCK) WHERE STKHARSTKKOD=@StkKod"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@StkKod", GridViewTopluStokKarti.GetRowCellValue(sat5, "STKKOD").ToString)
                    If CInt(cmd.ExecuteScalar) = 0 Then
                    Else
                        GridViewTopluStokKarti.FocusedColumn = GridViewTopluStokKarti.Columns("STKKOD")
                        GridViewTopluStokKarti.FocusedRowHandle = sat5
                        Msg.Mesaj("Hareket Görmüş Stok Kartı Silme İşlemi Yapılamaz ...", True)
                        Exit Sub
                    End If
                End If
            Next

            '****************************************************************************
            '                   KAYDEDİLMEDEN ÖNCE GERİ KONTROLLERİ
            '****************************************************************************
            For i As Integer = 0 To GridViewTopluStokKarti.DataRowCount - 1
                ' Second pass: a code without a description, or a description without a code,
                ' stops the save at that row. Rows that are fully blank are skipped. Rows with a
                ' code found in STKKART are marked "Mevcut Stok".
                Dim Dr As DataRow = GridViewTopluStokKarti.GetDataRow(i)
                Dim StkKod As String = Dr("STKKOD").ToString.Trim
                Dim Cinsi As String = Dr("STKCINSI").ToString.Trim
                Dim Cinsi2 As String = Dr("STKCINSI2").ToString.Trim
                If StkKod = "" Then
                    If Not Cinsi = "" Then
                        Msg.Mesaj("Lütfen Stok Kodu Belirtiniz ...", True)
                        GridViewTopluStokKarti.FocusedRowHandle = i
                        Exit Sub
                    End If
                Else
                    If Cinsi = "" Then
                        Msg.Mesaj("Lütfen Stok Kodu Belirtiniz ...", True)
                        GridViewTopluStokKarti.FocusedRowHandle = i
                        Exit Sub
                    Else
                        '****************************************************************************
                        ' Kartların Durumlarını Guncelle
                        '****************************************************************************
                        cmd.CommandText = "Select TOP 1 STKKOD from " & SirketName & "..STKKART With(NOLOCK) WHERE STKKOD=@StkKod"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@StkKod", StkKod)
                        ' The reader is closed in both branches, because the next row's
                        ' ExecuteReader uses the same command and connection.
                        Dim y As SqlDataReader = cmd.ExecuteReader()
                        If y.Read Then
                            YanBekle = True
                            GridViewTopluStokKarti.SetRowCellValue(i, "STKSTATE", "Mevcut Stok")
                            YanBekle = False
                            y.Close()
                        Else
                            y.Close()
                        End If

                    End If
                End If


            Next
            '****************************************************************************
            '                           EBAT DEFINE
            '****************************************************************************
            Dim ListStk As New List(Of STKKART)
            ' Third pass builds one STKKART per row that has a code. Rows marked "Mevcut Stok" are
            ' included too; how they are written is decided inside CreateStok.
            For i As Integer = 0 To GridViewTopluStokKarti.DataRowCount - 1
                Dim Dr As DataRow = GridViewTopluStokKarti.GetDataRow(i)
                Dim StkKod As String = Dr("STKKOD").ToString.Trim
                Dim Cinsi As String = Dr("STKCINSI").ToString.Trim
                Dim Cinsi2 As String = Dr("STKCINSI2").ToString.Trim

                If StkKod <> "" Then
                    If Cinsi = "" Then
                        Msg.Mesaj(StkKod & " Kodlu Stok İçin Stok Cinsi Giriniz ...", True)
                        GridViewTopluStokKarti.FocusedRowHandle = i
                        GridViewTopluStokKarti.FocusedColumn = GridViewTopluStokKarti.Columns("STKCINSI")
                        Exit Sub
                    Else
                        Dim ListEbat As New List(Of EBATLAR)
                        Dim ListGen As New List(Of TSTKGENEL)
                        Dim ListRez As New List(Of STKREZERV)
                        ' Blank numeric cells become 0. Any other text goes through CDec, so a
                        ' value that cannot be parsed throws into the outer catch before the
                        ' transaction starts, and nothing is written.
                        Dim En As Decimal = If(Dr("STKEBTMIK1").ToString.Trim = "", 0, CDec(Dr("STKEBTMIK1").ToString.Trim))
                        Dim Boy As Decimal = If(Dr("STKEBTMIK2").ToString.Trim = "", 0, CDec(Dr("STKEBTMIK2").ToString.Trim))
                        Dim Kalinlik As Decimal = If(Dr("STKEBTMIK3").ToString.Trim = "", 0, CDec(Dr("STKEBTMIK3").ToString.Trim))
                        ' Each card carries exactly one size entry, holding the three size values
                        ' from its row.
                        ListEbat.Add(New EBATLAR With {.EBATKOD = Dr("STKKOD").ToString.Trim, .EBATMIK1 = En, .EBATMIK2 = Boy, .EBATMIK3 = Kalinlik})
                        ' Each card carries one TSTKGENEL entry with GENMODUL 1 and GENKONU 1. The
                        ' warehouse code goes in GENSTR, with zero numbers and a fixed GENDATE.
                        ListGen.Add(New TSTKGENEL With {.GENSTKKOD = Dr("STKKOD").ToString.Trim, .GENMODUL = 1, .GENKONU = 1, .GENINT = 0, .GENSTR = Dr("DEPOKODU").ToString.Trim, .GENDBL = 0, .GENDATE = CDate("01.01.1900")})
                        ' The reserve entry takes its minimum quantity and lead time from the row,
                        ' with blank cells becoming 0.
                        ListRez.Add(New STKREZERV With {.STKREZSTKKOD = Dr("STKKOD").ToString.Trim, .STKREZGIRSIPMINMIK = If(Dr("STKREZGIRSIPMINMIK").ToString.Trim = "", 0, CDec(Dr("STKREZGIRSIPMINMIK").ToString.Trim)), .STKREZGIRSIPTEMGUN = If(Dr("STKREZGIRSIPTEMGUN").ToString.Trim = "", 0, CDec(Dr("STKREZGIRSIPTEMGUN").ToString.Trim))})
                        ' STKGENKDVNO comes from the row, or 1 when blank, and STKCALFLAG is
                        ' written as 1 for every card. STKSEVNO
                        ' comes from KulSevNo, and the size, warehouse and reserve lists travel
                        ' inside each card.
                        ListStk.Add(New STKKART With {.STKKOD = Dr("STKKOD").ToString.Trim, .STKCINSI = Dr("STKCINSI").ToString.Trim, .STKCINSI2 = Dr("STKCINSI2").ToString.Trim, .STKCINSI3 = Dr("STKCINSI3").ToString.Trim, .STKACIK1 = Dr("STKACIK1").ToString.Trim, .STKACIK2 = Dr("STKACIK2").ToString.Trim, .STKACIK3 = Dr("STKACIK3").ToString.Trim, .STKACIK4 = Dr("STKACIK4").ToString.Trim, .STKACIK5 = Dr("STKACIK5").ToString.Trim, .STKOZKOD1 = Dr("STKOZKOD1").ToString.Trim, .STKOZKOD2 = Dr("STKOZKOD2").ToString.Trim, .STKOZKOD3 = Dr("STKOZKOD3").ToString.Trim, .STKOZKOD4 = Dr("STKOZKOD4").ToString.Trim, .STKOZKOD5 = Dr("STKOZKOD5").ToString.Trim, .STKBIRIM = Dr("STKBIRIM").ToString.Trim,
                                 .STKBIRIM2 = Dr("STKBIRIM2").ToString.Trim, .STKBIRIM3 = Dr("STKBIRIM3").ToString.Trim, .STKBIRIM4 = Dr("STKBIRIM4").ToString.Trim, .STKBIRIM5 = Dr("STKBIRIM5").ToString.Trim, .STKBRM2BOL = If(Dr("STKBRM2BOL").ToString.Trim = "", 0, CDec(Dr("STKBRM2BOL").ToString.Trim)), .STKBRM2CAR = If(Dr("STKBRM2CAR").ToString.Trim = "", 0, CDec(Dr("STKBRM2CAR").ToString.Trim)), .STKBRM3BOL = If(Dr("STKBRM3BOL").ToString.Trim = "", 0, CDec(Dr("STKBRM3BOL").ToString.Trim)), .STKBRM3CAR = If(Dr("STKBRM3CAR").ToString.Trim = "", 0, CDec(Dr("STKBRM3CAR").ToString.Trim)), .STKBRM4BOL = If(Dr("STKBRM4BOL").ToString.Trim = "", 0, CDec(Dr("STKBRM4BOL").ToString.Trim)), .STKBRM4CAR = If(Dr("STKBRM4CAR").ToString.Trim = "", 0, CDec(Dr("STKBRM4CAR").ToString.Trim)), .STKBRM5BOL = If(Dr("STKBRM5BOL").ToString.Trim = "", 0, CDec(Dr("STKBRM5BOL").ToString.Trim)), .STKBRM5CAR = If(Dr("STKBRM5CAR").ToString.Trim = "", 0, CDec(Dr("STKBRM5CAR").ToString.Trim)), .STKKRITIKSEVIYE = If(Dr("STKKRITIKSEVIYE").ToString.Trim = "", 0, CDec(Dr("STKKRITIKSEVIYE").ToString.Trim)), .STKOPTIMALSEVIYE = If(Dr("STKOPTIMALSEVIYE").ToString.Trim = "", 0, CDec(Dr("STKOPTIMALSEVIYE").ToString.Trim)), .STKRAFKODU = Dr("STKRAFKODU").ToString.Trim, .STKGRUPKOD = Dr("STKGRUPKOD").ToString.Trim, .STKREYKODU = Dr("STKREYKODU").ToString.Trim,
                                 .STKKALKONTKOD = Dr("STKKALKONTKOD").ToString.Trim, .STKSEVNO = KulSevNo, .STKGENKDVNO = If(Dr("STKGENKDVNO").ToString.Trim = "", 1, CInt(Dr("STKGENKDVNO").ToString.Trim)), .STKCALFLAG = 1, .LISTSTKEBAT = ListEbat, .LISTGENEL = ListGen, .LISTREZERV = ListRez})
                    End If
                End If
            Next

            ' The connection is reopened and the parameters left over from the existence checks
            ' are cleared, so CreateStok starts with a clean command.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            cmd.Connection = Baglan
            cmd.Parameters.Clear()

            Dim trn As SqlTransaction
            ' The transaction is attached to cmd, which is passed to ManageStok. Every card is
            ' therefore written under it, and one failure rolls back all of them.
            trn = Baglan.BeginTransaction()
            cmd.Transaction = trn
            Try
                Dim Manage As New YObredex.Data.Eta.Manage.ManageStok(cmd, MasterName, KulKod)
                Manage.CreateStok(ListStk)
                ' Commit runs only after CreateStok has returned for the whole list.
                trn.Commit()
                Msg.Mesaj("Kartlar Başarıyla Oluşturuldu ...", False)
            Catch ex As Exception
                trn.Rollback()
                Msg.Hata(ex)
            End Try
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub
    ''' <summary>
    ''' Checks the rows without saving and refreshes STKSTATE from the database. It stops at the
    ''' first row that fails a check and focuses that row.
    ''' </summary>
    Private Sub btnKontrolEt_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnKontrolEt.ItemClick
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = Baglan
            For Sıra As Integer = 0 To GridViewTopluStokKarti.DataRowCount - 1
                Dim Dr As DataRow = GridViewTopluStokKarti.GetDataRow(Sıra)
                ' Code and description are not trimmed here, so a value made only of spaces counts
                ' as filled in this check.
                Dim StkKod As String = Dr("STKKOD").ToString
                Dim Cinsi As String = Dr("STKCINSI").ToString
                Dim Cinsi2 As String = Dr("STKCINSI2").ToString
                Dim Birim As String = Dr("STKBIRIM").ToString.Trim
                '****************************************************************************
                '                   Stok Kodu Yada Cinsi Boş Giremeyecek
                '****************************************************************************
                If StkKod = "" Then
                    ' Fully blank rows are skipped. A row with a description but no code only has
                    ' its unit checked here.
                    If Cinsi = "" Then
                        Continue For
                    Else
                        If Birim = "" Then
                            Msg.Mesaj("Lütfen Birim Seçimi Yapınız ...", True)
                            GridViewTopluStokKarti.FocusedRowHandle = Sıra
                            Exit Sub
                        End If
                    End If
                Else
                    If Cinsi = "" Then
                        Msg.Mesaj("Lütfen Stok Kodu Belirtiniz ...", True)
                        GridViewTopluStokKarti.FocusedRowHandle = Sıra
                        Exit Sub
                    Else
                        If Birim = "" Then
                            Msg.Mesaj("Lütfen Birim Belirtiniz ...", True)
                            GridViewTopluStokKarti.FocusedRowHandle = Sıra
                            Exit Sub
                        Else
                            '****************************************************************************
                            ' Girilmiş Kart Kodu Yeni Stok mu Tespit Etmeye Yarıyor
                            '****************************************************************************
                            komut.CommandText = "select TOP 1 STKKOD from " & SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@StkKod"
                            komut.Parameters.Clear()
                            komut.Parameters.AddWithValue("@StkKod", StkKod)
                            Dim cıkıs As SqlDataReader = komut.ExecuteReader
                            If cıkıs.Read Then
                                YanBekle = True
                                GridViewTopluStokKarti.SetRowCellValue(Sıra, "STKSTATE", "Mevcut Stok")
                                YanBekle = False
                                cıkıs.Close()
                                Continue For
                            Else
                                cıkıs.Close()
                                GridViewTopluStokKarti.SetRowCellValue(Sıra, "STKSTATE", "Yeni Stok")
                                Continue For
                            End If
                        End If
                    End If
                End If
            Next

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the grid contents with every card in STKKART, clearing the blank and seeded rows.
    ''' The loaded rows come with FLAG false and a blank STKSTATE.
    ''' </summary>
    Private Sub btnTumUrunleriGetir_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnTumUrunleriGetir.ItemClick
        Try
            If Msg.Sor("Tüm Stokleri Yüklemek İstediğinizden Emin misiniz...", False) = DialogResult.OK Then
                SplashScreenManager.ShowDefaultWaitForm("Lütfen Bekleyiniz", "Stok Yükleniyor ...")
                '****************************************************
                '                   TUM STOKLARI GETIR
                '****************************************************
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim komut As New SqlCommand
                komut.Connection = Baglan
                ' With the filter 1=1, SrgStr returns every card.
                komut.CommandText = SrgStr & " WHERE 1=1"
                Dim Adp As New SqlDataAdapter(komut)
                DtStok.Clear()
                Adp.Fill(DtStok)
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                SplashScreenManager.CloseForm()
            End If
        Catch ex As Exception
            ' On error the wait form is closed and the error is shown.
            Try
                ' The empty inner catch keeps a failure while closing the wait form from hiding
                ' the original error.
                SplashScreenManager.CloseForm()
            Catch
            End Try
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnKapat_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub
    Private Sub btnSatirEkle_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnSatirEkle.ItemClick
        Try
            ' Grid.ArayaSatir receives the view and works on it directly.
            Grid.ArayaSatir(Me.GridViewTopluStokKarti)
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

    Private Sub btnSatirSil_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnSatirSil.ItemClick
        Try
            ' Only real data rows are deleted; a negative handle, such as the new-item row, is
            ' ignored.
            If GridViewTopluStokKarti.FocusedRowHandle >= 0 Then
                GridViewTopluStokKarti.DeleteRow(Me.GridViewTopluStokKarti.FocusedRowHandle)
            End If
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub
    Private Sub btnOtoGenislik_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnOtoGenislik.ItemClick
        Try
            GridViewTopluStokKarti.BestFitColumns()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub
    Private Sub btnYukari_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnYukari.ItemClick
        Try
            Dim GM As New Grid(Me.GridViewTopluStokKarti)
            GM.UpRow()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

    Private Sub btnAsagi_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnAsagi.ItemClick
        Try
            Dim GM As New Grid(Me.GridViewTopluStokKarti)
            GM.DownRow()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

    Private Sub btnKopyala_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnKopyala.ItemClick
        Try
            Grid.CopyRow(Me.GridViewTopluStokKarti)
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub
    ''' <summary>
    ''' The export dialog receives the view and the list title, and exports from the grid as it is
    ''' currently shown.
    ''' </summary>
    Private Sub btnDisaVer_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            Dim FExport As New FrmExport(GridViewTopluStokKarti, "Toplu Stok Kartı Listesi")
            FExport.ShowDialog()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

    Private Sub btnKolonSecimi_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnKolonSecimi.ItemClick
        Try
            Me.GridViewTopluStokKarti.ShowCustomization()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the grid to the start-up state: all rows are removed, 101 blank rows are added as in
    ''' the constructor, and focus goes to the first row. Seeded rows from StokInfo are not
    ''' restored.
    ''' </summary>
    Private Sub btnTemizle_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnTemizle.ItemClick
        Try
            If Msg.Sor("Ekrandaki Bilgileri Temizlemek İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                DtStok.Rows.Clear()
                For sayac As Integer = 0 To RowCount
                    Me.GridViewTopluStokKarti.AddNewRow()
                Next
                GridViewTopluStokKarti.Focus()
                GridViewTopluStokKarti.FocusedRowHandle = 0
            End If
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

    Private Sub btnSablonOlustur_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnSablonOlustur.ItemClick
        Try
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

    Private Sub btnDisardanAl_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles btnDisardanAl.ItemClick
        Try
            ' The import dialog writes into this view, tagged with the Stok module.
            Dim FImports As New FrmImports(GridViewTopluStokKarti, Moduller.Stok)
            FImports.ShowDialog()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the chosen group code into the focused column. Unlike the TSTKGRUP branch in
    ''' YanTopla, the defaults below fill a cell only when it is empty and the category supplies a
    ''' value, so values already entered are kept.
    ''' </summary>
    Private Sub secGrupKod_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles secGrupKod.ButtonClick
        Try
            Dim SutunKod As GridColumn = Me.GridViewTopluStokKarti.FocusedColumn
            Dim StkLstKategori As New FrmListKategori(True)
            If StkLstKategori.ShowDialog = DialogResult.OK Then
                '****************************************************
                '          STOK DEGERLERINI KATEGORIDEN GETIR
                '****************************************************
                Me.GridViewTopluStokKarti.SetFocusedRowCellValue(SutunKod, StkLstKategori.Result(0).GrpKod)
                ' Example: a row whose unit is already set keeps it even if the group's unit
                ' differs, while a blank unit takes the group's unit. Each of these writes raises
                ' CellValueChanged.
                If Convert.ToString(Me.GridViewTopluStokKarti.GetFocusedRowCellValue("STKKALKONTKOD")) = "" And StkLstKategori.Result(0).StkGrpKaliteKontrol <> Nothing Then
                    Me.GridViewTopluStokKarti.SetFocusedRowCellValue("STKKALKONTKOD", StkLstKategori.Result(0).StkGrpKaliteKontrol)
                End If
                If Convert.ToString(Me.GridViewTopluStokKarti.GetFocusedRowCellValue("STKREZGIRSIPMINMIK")) = "" And StkLstKategori.Result(0).StkGrpMinTedarikMiktar <> Nothing Then
                    Me.GridViewTopluStokKarti.SetFocusedRowCellValue("STKREZGIRSIPMINMIK", StkLstKategori.Result(0).StkGrpMinTedarikMiktar)
                End If
                If Convert.ToString(Me.GridViewTopluStokKarti.GetFocusedRowCellValue("STKBIRIM")) = "" And StkLstKategori.Result(0).GrpBirim <> "" Then
                    Me.GridViewTopluStokKarti.SetFocusedRowCellValue("STKBIRIM", StkLstKategori.Result(0).GrpBirim)
                End If
                If Convert.ToString(Me.GridViewTopluStokKarti.GetFocusedRowCellValue("STKREZGIRSIPTEMGUN")) = "" And StkLstKategori.Result(0).StkGrpTedarikSure <> Nothing Then
                    Me.GridViewTopluStokKarti.SetFocusedRowCellValue("STKREZGIRSIPTEMGUN", StkLstKategori.Result(0).StkGrpTedarikSure)
                End If
                If Convert.ToString(Me.GridViewTopluStokKarti.GetFocusedRowCellValue("SMBGRPKOD")) = "" And StkLstKategori.Result(0).GrpMuhKod <> "" Then
                    Me.GridViewTopluStokKarti.SetFocusedRowCellValue("SMBGRPKOD", StkLstKategori.Result(0).GrpMuhKod)
                End If
            End If


        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

    Private Sub secMuhGrpKod_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles secMuhGrpKod.ButtonClick
        Try
            Dim FormListStkMuhGrup As New FrmListStkMuhGrup
            If FormListStkMuhGrup.ShowDialog = DialogResult.OK Then
                ' Only the first result's Kod is written into SMBGRPKOD of the focused row,
                ' replacing any value there.
                Me.GridViewTopluStokKarti.SetFocusedRowCellValue("SMBGRPKOD", FormListStkMuhGrup.IResult(0).Kod)
            End If
        Catch Ex As Exception
        End Try
    End Sub
End Class
