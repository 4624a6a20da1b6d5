' Lists stock cards in a DevExpress grid, either as a standalone list or as a picker dialog chosen
' by the constructor flag. Load checks the view permission, fills the grid through List, then sets
' up layout saving, the refresh manager, column captions, the user and quality lookups and
' log-column visibility. List builds one SQL query that joins each card with its log, general and
' reserve rows and a flattened group path, filtered by the search box. Search box keys, grid keys
' and bar buttons all lead back into List or into the double-click handler. That handler either
' returns the chosen row through Result or opens the card form.
Imports DevExpress.XtraEditors.ButtonsLoadingPanel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Yetki
Imports ObredexCommon
Imports ObredexCommon.Obredex.Views
Imports ObredexCommon.Obredex.Xls
Imports ObredexCariForms.FrmCariKart
Imports ObredexForms
Imports ObredexCommon.Obredex.Kisit
Imports System.Data.SqlClient
Imports ObredexFaturaForms.FrmSeri_No_Giris

Public Class FrmListStk
    ''' <summary>
    ''' One picked stock card as handed back to the caller in dialog mode; GridControl1_DoubleClick
    ''' copies every field from the focused grid row, with Bakiye taken from STKBAKIYE and the rest
    ''' as text.
    ''' </summary>
    Public Class IResult
        Public Property StkKod As String
        Public Property StkCinsi1 As String
        Public Property StkCinsi2 As String
        Public Property StkCinsi3 As String
        Public Property StkBirim As String
        Public Property Ozkod1 As String
        Public Property Ozkod2 As String
        Public Property Ozkod3 As String
        Public Property Ozkod4 As String
        Public Property Ozkod5 As String
        Public Property Bakiye As Decimal
        Public Property Aciklama1 As String
        Public Property Aciklama2 As String
        Public Property Aciklama3 As String
        Public Property Aciklama4 As String
        Public Property Aciklama5 As String
    End Class
    ''' <summary>
    ''' Filled only in dialog mode, one entry per pick; the handlers shown here only add to it, so a
    ''' caller that reuses the form also sees earlier picks.
    ''' </summary>
    Public Result As New List(Of IResult)
    ''' <summary>
    ''' Set by the constructor; it decides whether Load hides Bar1, which mode text the refresh
    ''' manager gets, and whether picking a row returns it or opens the card form.
    ''' </summary>
    Private FormDialog As Boolean = False
    Private Yetki As New Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command)
    ''' <summary>
    ''' A separate connection built from Command's connection string, so KaliteGetir can open and
    ''' close it without touching the connection Command uses.
    ''' </summary>
    Private Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Private Kisit As New Obredex.Kisit.Controls(KulInfo.KULKISITKOD, Command)

#Region "Tanımlamalar"
    ''' <summary>
    ''' Assigned only in Load, and only after the view permission check passes; the F5 key and
    ''' btnYenile both refresh through it.
    ''' </summary>
    Private ListeYenileme As ListeYenilemeYoneticisi
    Private Msg As New Messages(ApplicationName)
#End Region
#Region " Zorunlu"
    Public Sub New(_FormDialog As Boolean)

        ' Bu çağrı Tasarımcı için gereklidir.
        InitializeComponent()
        ' Must be stored here, before Load runs, because Load reads it to set up the toolbar and
        ' the refresh manager.
        FormDialog = _FormDialog
        ' InitializeComponent()'den sonra başlatma kodunu ekleyin.
        txtAra.Focus()

    End Sub
    Private Sub FrmListStk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Without view permission Load stops here, so the grid stays empty and none of the
            ' setup below runs, ListeYenileme included.
            If Yetki.Stok(Obredex.Yetki.Stok.Goruntuleme, True) = False Then Exit Sub
            radioFiltreleme.SelectedIndex = 1
            List()
            txtAra.Focus()
            If FormDialog Then
                ' In dialog mode the toolbar is hidden, so bar buttons such as btnYeni and
                ' btnDisaVer can only be reached from the standalone list.
                Bar1.Visible = False
            Else
                Bar1.Visible = True
            End If
            Dim Kayit As New SaveRestore(LayoutPath, KulKod)
            Kayit.EventObject(GridViewStokListesi, Me.Name)
            GridViewStokListesi.OptionsView.ShowViewCaption = False
            Dim GridConfig As New Grid(GridViewStokListesi, BarManager1)
            GridConfig.ListeAyar(50, True)
            ' ListeYenile Yönetimi
            ListeYenileme = New ListeYenilemeYoneticisi(Me, BarManager1, Bar1, GridViewStokListesi, If(FormDialog, "Dialog", "Liste"), AddressOf ListeYenileAsync, 300, False)
            ' Captions, lookups and log-column visibility are set after List has already bound the
            ' data, so they change only how the loaded columns look.
            BaslikGetir()
            KullaniciGetir()
            ' Runs after the layout and grid setup calls above, so its column visibility settings
            ' are applied after theirs.
            YetkiKontrol()
            KaliteGetir()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Sub KaliteGetir()
        Try
            ' SqlConnection.Open throws on a connection that is already open, so a connection left
            ' open, for example by an earlier failed call, is closed first.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Com As New SqlCommand
            Com.Connection = Baglan
            Com.CommandText = "select GRPID,GRUPACIK from " & SirketName & "..TKALTANKONT WITH(NOLOCK) "
            Dim Dt As New DataTable
            Dim SorguAdaptoru As New SqlDataAdapter(Com)
            ' Fill leaves an already open connection open, which is why the connection is closed
            ' by hand below.
            SorguAdaptoru.Fill(Dt)
            ' Binds the quality-control groups as a lookup: GRPID is the stored value and GRUPACIK
            ' is the shown text.
            secKaliteKontrol.DataSource = Dt
            secKaliteKontrol.ValueMember = "GRPID"
            secKaliteKontrol.DisplayMember = "GRUPACIK"
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Sub YetkiKontrol()
        Try
            ' The EKLEYEN, EKLEMETARIHI, GUNCELLEYEN and GUNCELLEMETARIHI columns follow the Log
            ' permission; when hidden they are also removed from the customization form, so the
            ' user cannot bring them back by hand.
            If Yetki.Stok(Obredex.Yetki.Stok.Log, False) = True Then
                colEKLEYEN.Visible = True
                colEKLEMETARIHI.Visible = True
                colGUNCELLEYEN.Visible = True
                colGUNCELLEMETARIHI.Visible = True
                colEKLEYEN.OptionsColumn.ShowInCustomizationForm = True
                colEKLEMETARIHI.OptionsColumn.ShowInCustomizationForm = True
                colGUNCELLEYEN.OptionsColumn.ShowInCustomizationForm = True
                colGUNCELLEMETARIHI.OptionsColumn.ShowInCustomizationForm = True
            Else
                colEKLEYEN.Visible = False
                colEKLEMETARIHI.Visible = False
                colGUNCELLEYEN.Visible = False
                colGUNCELLEMETARIHI.Visible = False
                colEKLEYEN.OptionsColumn.ShowInCustomizationForm = False
                colEKLEMETARIHI.OptionsColumn.ShowInCustomizationForm = False
                colGUNCELLEYEN.OptionsColumn.ShowInCustomizationForm = False
                colGUNCELLEMETARIHI.OptionsColumn.ShowInCustomizationForm = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#Region "Diğer"
    Public Sub BaslikGetir()
        Try
            ' Titles gives five caption slots per kind for the stock module: the Ozkod kind feeds
            ' the five STKOZKOD columns and the Aciklama kind feeds the five STKACIK columns, so
            ' these headers come from Titles rather than the designer.
            Dim OzelAlanBasliklariAl As New Titles(Command, Obredex.Enums.Moduller.Stk)
            Dim Alan As Titles.IResult = OzelAlanBasliklariAl.Islem(Titles.Type.Ozkod)
            colSTKOZKOD1.Caption = Alan.Saha1
            colSTKOZKOD2.Caption = Alan.Saha2
            colSTKOZKOD3.Caption = Alan.Saha3
            colSTKOZKOD4.Caption = Alan.Saha4
            colSTKOZKOD5.Caption = Alan.Saha5

            Alan = OzelAlanBasliklariAl.Islem(Titles.Type.Aciklama) '' StkAciklama
            colSTKACIK1.Caption = Alan.Saha1
            colSTKACIK2.Caption = Alan.Saha2
            colSTKACIK3.Caption = Alan.Saha3
            colSTKACIK4.Caption = Alan.Saha4
            colSTKACIK5.Caption = Alan.Saha5
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Sub List()
        Try
            ' Checked again here because List is also reached from the search box, the clear
            ' button and the refresh manager, not only from Load.
            If Yetki.Stok(Obredex.Yetki.Stok.Goruntuleme, True) = False Then Exit Sub
            Dim StokKisit As String = ""

            ' Each group that has at least one card seeds the recursive part, which climbs parents
            ' up to ten steps. Levels are then renumbered from the top as MaxSeviye - Seviye + 1.
            ' For card group C under B under A, C is 0, B is 1 and A is 2, so MaxSeviye is 2 and A
            ' lands in KATEGORI1, B in KATEGORI2 and C in KATEGORI3. The search text is trimmed,
            ' quotes are doubled, * becomes % and the text is upper-cased. It is matched anywhere
            ' in code, name and name 2 joined with spaces, so "abc*12" becomes LIKE '%ABC%12%'.
            ' A NULL name is taken as an empty string, so the joined string is never NULL and that
            ' row can still match.
            Command.CommandText =
$"

WITH 
-- ADIM 1: TÜM kategori hiyerarşisini BİR KEZ hesapla (sadece benzersiz STKGRUPKOD'lar için)
TumKategoriler AS (
    -- En alt seviyeler (stokların bağlı olduğu kategoriler)
    SELECT DISTINCT
        g.STKGRPKOD,
        g.STKGRPUSTKOD,
        g.STKGRPADI,
        g.STKGRPKOD AS BaslangicKod,
        0 AS Seviye
    FROM {SirketName}..TSTKGRUP g WITH(NOLOCK)
    WHERE EXISTS (
        SELECT 1 FROM {SirketName}..STKKART s WITH(NOLOCK) 
        WHERE s.STKGRUPKOD = g.STKGRPKOD
    )
    
    UNION ALL
    
    -- Üst kategorilere recursive git
    SELECT 
        g.STKGRPKOD,
        g.STKGRPUSTKOD,
        g.STKGRPADI,
        t.BaslangicKod,
        t.Seviye + 1
    FROM {SirketName}..TSTKGRUP g WITH(NOLOCK)
    INNER JOIN TumKategoriler t ON g.STKGRPKOD = t.STKGRPUSTKOD
    WHERE t.Seviye < 10  -- Maksimum 10 seviye
),
-- ADIM 2: Her kategori için maksimum seviyeyi hesapla
SeviyeHesapla AS (
    SELECT 
        BaslangicKod,
        STKGRPKOD,
        STKGRPADI,
        Seviye,
        MAX(Seviye) OVER (PARTITION BY BaslangicKod) AS MaxSeviye
    FROM TumKategoriler
),
-- ADIM 3: Pivot et (en üst = KATEGORI1)
KategoriPivot AS (
    SELECT 
        BaslangicKod,
        MAX(CASE WHEN (MaxSeviye - Seviye + 1) = 1 THEN STKGRPADI END) AS KATEGORI1,
        MAX(CASE WHEN (MaxSeviye - Seviye + 1) = 2 THEN STKGRPADI END) AS KATEGORI2,
        MAX(CASE WHEN (MaxSeviye - Seviye + 1) = 3 THEN STKGRPADI END) AS KATEGORI3,
        MAX(CASE WHEN (MaxSeviye - Seviye + 1) = 4 THEN STKGRPADI END) AS KATEGORI4,
        MAX(CASE WHEN (MaxSeviye - Seviye + 1) = 5 THEN STKGRPADI END) AS KATEGORI5,
        MAX(CASE WHEN (MaxSeviye - Seviye + 1) = 6 THEN STKGRPADI END) AS KATEGORI6,
        MAX(CASE WHEN (MaxSeviye - Seviye + 1) = 7 THEN STKGRPADI END) AS KATEGORI7,
        MAX(CASE WHEN (MaxSeviye - Seviye + 1) = 8 THEN STKGRPADI END) AS KATEGORI8,
        MAX(CASE WHEN (MaxSeviye - Seviye + 1) = 9 THEN STKGRPADI END) AS KATEGORI9,
        MAX(CASE WHEN (MaxSeviye - Seviye + 1) = 10 THEN STKGRPADI END) AS KATEGORI10
    FROM SeviyeHesapla
    GROUP BY BaslangicKod
)
SELECT 
    -- Kullanıcı alanları
    ISNULL(T2.SIRLOGILKKULKOD,'') AS EKLEYEN,
    ISNULL(T2.SIRLOGILKTAR,'') AS EKLEMETARIHI,
    ISNULL(T2.SIRLOGSONKULKOD,'') AS GUNCELLEYEN,
    ISNULL(T2.SIRLOGSONTAR,'') AS GUNCELLEMETARIHI,
    CASE T1.STKCALFLAG WHEN 0 THEN 'İzin Verme' WHEN 1 THEN 'İzin Ver' WHEN 2 THEN 'Uyar' ELSE '' END AS STKCALFLAG,
    ISNULL(T3.GENSTR,'') AS DEPOKODU,
    ISNULL(T4.STKREZGIRSIPTEMGUN,0) AS STKREZGIRSIPTEMGUN,
    ISNULL(T4.STKREZGIRSIPMINMIK,0) AS STKREZGIRSIPMINMIK,
    




    -- Kategori alanları (EN ÜST'TEN EN ALTA)
    ISNULL(KAT.KATEGORI1,'') KATEGORI1,   -- En üst kategori (örn: 1)
    ISNULL(KAT.KATEGORI2,'') KATEGORI2,   -- 2. seviye (örn: 1.1)
    ISNULL(KAT.KATEGORI3,'') KATEGORI3,   -- 3. seviye (örn: 1.1.1)
    ISNULL(KAT.KATEGORI4,'') KATEGORI4,
    ISNULL(KAT.KATEGORI5,'') KATEGORI5,
    ISNULL(KAT.KATEGORI6,'') KATEGORI6,
    ISNULL(KAT.KATEGORI7,'') KATEGORI7,
    ISNULL(KAT.KATEGORI8,'') KATEGORI8,
    ISNULL(KAT.KATEGORI9,'') KATEGORI9,
    ISNULL(KAT.KATEGORI10,'') KATEGORI10,  -- En alt kategori
    
    -- STKKART tüm alanları
    T1.*
    
FROM {SirketName}..STKKART T1 WITH(NOLOCK) 
LEFT JOIN {SirketName}..SIRKETLOG T2 WITH(NOLOCK) ON(SIRLOGKYTTIPI='{1}' AND SIRLOGKONU='{1}' AND T1.STKKOD=T2.SIRLOGKYTKODU AND T2.SIRLOGMODUL='{1}')
LEFT JOIN {SirketName}..TSTKGENEL T3 WITH(NOLOCK) ON(T1.STKKOD=T3.GENSTKKOD AND GENMODUL='{1}' AND GENKONU='{1}')
LEFT JOIN {SirketName}..STKREZERV T4 WITH(NOLOCK) ON(T1.STKKOD=T4.STKREZSTKKOD)
LEFT JOIN KategoriPivot KAT ON T1.STKGRUPKOD = KAT.BaslangicKod


 WHERE 1=1 {StokKisit} AND (UPPER(STKKOD) + ' ' + UPPER(ISNULL(STKCINSI,'')) + ' ' + UPPER(ISNULL(STKCINSI2,''))  LIKE '%' + '{txtAra.Text.Trim.Replace("'", "''").Replace("*", "%").ToUpper}' + '%')"
            ' The select puts the computed columns first and then T1.*, so STKKOD, STKBAKIYE and
            ' the STKOZKOD and STKACIK fields read on double-click all reach the grid under their
            ' own names; each '{1}' in the join conditions is an interpolation of the integer 1,
            ' so those conditions compare against the text 1.
            Obredex.Data.DataFill.View(Command, GridControl1)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the shared DtKullanicilar table as a lookup that stores KULKOD and shows KULADI; this
    ''' method runs no query of its own.
    ''' </summary>
    Public Sub KullaniciGetir()
        Try
            secKullanici.DataSource = DtKullanicilar
            secKullanici.ValueMember = "KULKOD"
            secKullanici.DisplayMember = "KULADI"
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Task.Yield hands control back to the refresh manager before List runs; when called on the UI
    ''' thread the rest of the method is posted back to that thread, so List still works on the grid
    ''' from the UI thread.
    ''' </summary>
    Private Async Function ListeYenileAsync() As Task
        Await Task.Yield()
        List()
    End Function
#End Region
#End Region

#Region "Gridler"

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' DevExpress gives group rows and other non-data rows negative handles, so only a real
            ' data row is picked or opened.
            If GridViewStokListesi.FocusedRowHandle >= 0 Then
                Dim cari = GridViewStokListesi.GetDataRow(GridViewStokListesi.FocusedRowHandle)
                Dim stkKod As String = cari("STKKOD").ToString().Trim()
                If FormDialog = True Then
                    ' The row is appended to Result and DialogResult is set to OK, which closes a
                    ' form shown with ShowDialog and lets the caller read Result; a DBNull in
                    ' STKBAKIYE cannot convert to Decimal and is reported through Msg.Hata
                    ' instead.
                    Result.Add(New IResult With {
                        .StkKod = stkKod,
                        .StkCinsi1 = cari!STKCINSI.ToString(),
                        .StkCinsi2 = cari!STKCINSI2.ToString(),
                        .StkCinsi3 = cari!STKCINSI3.ToString(),
                        .Ozkod1 = cari!STKOZKOD1.ToString(),
                        .Ozkod2 = cari!STKOZKOD2.ToString(),
                        .Ozkod3 = cari!STKOZKOD3.ToString(),
                        .Ozkod4 = cari!STKOZKOD4.ToString(),
                        .Ozkod5 = cari!STKOZKOD5.ToString(),
                        .Bakiye = cari!STKBAKIYE,
                        .Aciklama1 = cari!STKACIK1.ToString(),
                        .Aciklama2 = cari!STKACIK2.ToString(),
                        .Aciklama3 = cari!STKACIK3.ToString(),
                        .Aciklama4 = cari!STKACIK4.ToString(),
                        .Aciklama5 = cari!STKACIK5.ToString(),
                        .StkBirim = cari!STKBIRIM.ToString()
                    })
                    Me.DialogResult = DialogResult.OK
                Else
                    Dim Frm As New FrmStkKart2
                    Frm.Eski(stkKod)
                    Frm.ShowDialog()
                End If


            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Async Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Up on the first row wraps to the last row and Down or PageDown on the last row wraps
            ' to the first, so the list loops; PageUp on the first row hands focus back to the
            ' search box.
            If e.KeyCode = Keys.Up Then
                If GridViewStokListesi.FocusedRowHandle = 0 Then GridViewStokListesi.FocusedRowHandle = GridViewStokListesi.DataRowCount - 1
            ElseIf e.KeyCode = Keys.Prior Then
                If GridViewStokListesi.FocusedRowHandle = 0 Then txtAra.Focus()
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next) And GridViewStokListesi.FocusedRowHandle = GridViewStokListesi.DataRowCount - 1 Then
                GridViewStokListesi.FocusedRowHandle = 0
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter picks or opens the focused row exactly as a double-click does.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Prior Or e.KeyCode = Keys.Enter Then
            ElseIf e.KeyCode = Keys.F5 Then
                ' F5 refreshes through the same manager as btnYenile.
                Await ListeYenileme.YenileAsync(True)
            Else
                ' Any key not handled above, such as a letter or digit, moves focus to the search
                ' box; arrow and paging keys are caught earlier by the empty branch, so the grid
                ' keeps handling them.
                txtAra.Focus()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region
#Region "Textbox"
    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then GridViewStokListesi.Focus()
            ' Enter sets button 0 to Redo when the box is blank and to Delete when it holds text,
            ' then reloads; txtAra_ButtonClick uses the same button to clear the text.
            If e.KeyCode = Keys.Enter Then
                If txtAra.Text.Trim = "" Then
                    txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Redo
                Else
                    txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
                End If
                List()
            End If
            If e.KeyCode = Keys.Escape Then Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtAra_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtAra.ButtonClick
        Try
            ' Only the first button clears the search and reloads the list; other buttons do
            ' nothing here.
            If e.Button.Index = 0 Then
                txtAra.Text = ""
                List()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region
#Region "RadioButton"
    Private Sub radioFiltreleme_SelectedIndexChanged(sender As Object, e As EventArgs) Handles radioFiltreleme.SelectedIndexChanged
        Try


        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region
#Region "Bar"
    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnDuzenle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDuzenle.ItemClick
        Try
            ' Reuses the double-click path, so in dialog mode this picks the row instead of
            ' opening the card.
            GridControl1_DoubleClick(sender, e)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            Dim Frm As New FrmStkKart2
            Frm.Yeni()
            ' Uses Show rather than ShowDialog, so the list stays usable while the new card is
            ' open.
            Frm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            Dim _rapor = New FrmExport(GridViewStokListesi, "Stok Listesi")
            _rapor.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Async Sub btnYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            Await ListeYenileme.YenileAsync(True)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region
#Region "Gridler"
    Private Sub GridViewStokListesi_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewStokListesi.CustomColumnDisplayText
        Try
            If e.Column.FieldName = "EKLEMETARIHI" Then
                ' If the log date columns are datetime, SQL Server turns the '' in ISNULL into 1
                ' January 1900, so year 1900 is shown blank; a value CDate cannot read throws, and
                ' the empty Catch keeps the grid's default text.
                e.DisplayText = If(IsDBNull(e.Value) Or e.Value Is Nothing, "", If(CDate(e.Value).Year = 1900, "", e.Value))
            ElseIf e.Column.FieldName = "GUNCELLEMETARIHI" Then
                e.DisplayText = If(IsDBNull(e.Value) Or e.Value Is Nothing, "", If(CDate(e.Value).Year = 1900, "", e.Value))
            End If

        Catch

        End Try
    End Sub
#End Region
End Class
