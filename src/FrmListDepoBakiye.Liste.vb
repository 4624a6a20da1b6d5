' Lists stock cards that hold a non-zero balance in a depot, with each card's category chain and
' last movement date, and lets the user search, open a card or pick it. The constructor sets
' number formats, then Load runs List, restores the saved grid layouts and wires up refreshing.
' List rebuilds the SQL from the search box and the detail filters, fills GridControl1, and always
' refreshes the lot detail in its Finally block. When the form is built as a dialog, Enter or a
' double click adds the focused row to Result and closes the form with OK; otherwise the stock
' card and its movements open.
Imports System.Data.SqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.Compression
Imports DevExpress.Data.Mask.Internal
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraLayout.Filtering.Templates
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Controls
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors
Imports ObredexComponents
Imports ObredexFaturaForms
Imports ObredexForms
Imports ObredexResources
Imports LannoTra.FrmListDepoBakiye

Partial Public Class FrmListDepoBakiye
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Filled only in dialog mode, one entry per pick; the list is never cleared here, so a caller
    ''' reading it after ShowDialog gets every row added while the form was open.
    ''' </summary>
    Public Result As New List(Of IResult)
    ''' <summary>
    ''' Fixed by the constructor; it decides whether a pick returns a result or opens the card, and
    ''' which layout key ("Dialog" or "Liste") the refresh manager gets.
    ''' </summary>
    Private FormDialog As Boolean = False
    Private ReadOnly Msg As New Editors.Messages(ApplicationName)

    'Detay Formun yenilenmesi için
    Private ReadOnly PartiDetayOnbellegi As New Dictionary(Of DataRow, DataTable)

    ''' <summary>
    ''' Pass True to use the form as a picker that returns rows through Result and DialogResult.
    ''' </summary>
    Sub New(_FormDialog As Boolean)
        InitializeComponent()
        FormDialog = _FormDialog


        ' Stock-level quantity columns get the Miktar number format with the Standart button type,
        ' while the lot columns below get the same format with no button.
        Editors.HaneBoy.Column(colSTKKRITIKSEVIYE, HaneBoy.Miktar, Editors.HaneBoy.ButtonType.Standart)
        Editors.HaneBoy.Column(colDEPSTKBAKIYE, HaneBoy.Miktar, Editors.HaneBoy.ButtonType.Standart)
        Editors.HaneBoy.Column(colDEPSTKBAKIYE2, HaneBoy.Miktar, Editors.HaneBoy.ButtonType.Standart)
        Editors.HaneBoy.Column(colSTKOPTIMALSEVIYE, HaneBoy.Miktar, Editors.HaneBoy.ButtonType.Standart)

        Editors.HaneBoy.Column(colDepoPartiGirisMiktar, HaneBoy.Miktar, Editors.HaneBoy.ButtonType.None)
        Editors.HaneBoy.Column(colDepoPartiCikisMiktar, HaneBoy.Miktar, Editors.HaneBoy.ButtonType.None)
        Editors.HaneBoy.Column(colDepoPartiBakiye, HaneBoy.Miktar, Editors.HaneBoy.ButtonType.None)
        Editors.HaneBoy.Column(colDepoPartiBakiye2, HaneBoy.Miktar, Editors.HaneBoy.ButtonType.None)
        Editors.HaneBoy.Column(colDepoKartPARTIBAKIYE, HaneBoy.Miktar, Editors.HaneBoy.ButtonType.None)
        Editors.HaneBoy.Column(colDepoKartPARTIBAKIYE2, HaneBoy.Miktar, Editors.HaneBoy.ButtonType.None)
        Editors.HaneBoy.Column(colDepoPARTIBAKIYE3, HaneBoy.Miktar, Editors.HaneBoy.ButtonType.None)
        Editors.HaneBoy.Column(colDepoPARTIBAKIYE4, HaneBoy.Miktar, Editors.HaneBoy.ButtonType.None)
        Editors.HaneBoy.Column(colDepoPARTIBAKIYE5, HaneBoy.Miktar, Editors.HaneBoy.ButtonType.None)
        Editors.HaneBoy.Column(colDepoPARTIEBTEN, HaneBoy.Miktar, Editors.HaneBoy.ButtonType.None)
        Editors.HaneBoy.Column(colDepoPARTIEBTBOY, HaneBoy.Miktar, Editors.HaneBoy.ButtonType.None)
        Editors.HaneBoy.Column(colDepoPARTIEBTYUK, HaneBoy.Miktar, Editors.HaneBoy.ButtonType.None)
        Editors.HaneBoy.Column(colDepoPARTIEBTHCM, HaneBoy.Miktar, Editors.HaneBoy.ButtonType.None)
        Editors.HaneBoy.Column(colDepoPARTIEBTAGR, HaneBoy.Miktar, Editors.HaneBoy.ButtonType.None)
        ' The summary strings are composite formats built around the same Miktar format, so footer
        ' totals are shown with the same decimals as the cells above them.
        colDepoPartiGirisMiktar.SummaryItem.DisplayFormat = "{0:" & HaneBoy.Miktar & "}"
        colDepoPartiCikisMiktar.SummaryItem.DisplayFormat = "{0:" & HaneBoy.Miktar & "}"
        colDepoPartiBakiye.SummaryItem.DisplayFormat = "{0:" & HaneBoy.Miktar & "}"
        colDepoPartiBakiye2.SummaryItem.DisplayFormat = "{0:" & HaneBoy.Miktar & "}"

    End Sub

    Private Sub FrmListStk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Set before List fills the grid, so the view is editable as soon as rows arrive.
            GridViewListDepoBakiye.OptionsBehavior.Editable = True

            ' Rows are loaded before the saved layouts are restored and the grid options are
            ' applied.
            List()
            ' Both grids save and restore their layout under this form's Name, per layout path and
            ' user.
            Dim _SaveRestore As New Editors.SaveRestore(LayoutPath, KulKod)
            _SaveRestore.EventObject(GridViewListDepoBakiye, Name)
            _SaveRestore.EventObject(GridViewDepoPartileri, Name)

            Dim _ltt1 As New Views.Grid(GridViewListDepoBakiye, BarManager1)
            _ltt1.ListeAyar(50, True)
            Dim _ltt2 As New Views.Grid(GridViewDepoPartileri, BarManager1)
            _ltt2.ListeAyar(50, True)
            ' The lot grid uses checkbox row selection, and ClearSelection starts it with no rows
            ' ticked.
            GridViewDepoPartileri.OptionsSelection.MultiSelect = True
            GridViewDepoPartileri.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            GridViewDepoPartileri.ClearSelection()

            ' The refresh manager reloads this grid through ListeYenileAsync, and its key
            ' separates dialog use from list use.
            ListeYenileme = New Views.ListeYenilemeYoneticisi(Me, BarManager1, Bar1, GridViewListDepoBakiye, If(FormDialog, "Dialog", "Liste"), AddressOf ListeYenileAsync, 300, False)

            ' Column captions come from the title settings after the layout is restored.
            BaslikGetir()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The success flag starts False and becomes True only once the grid has been filled, so a
    ''' failed query leaves it False and skips the detailed filter display.
    ''' </summary>
    Public Sub List()

        listeYuklemesiBasarili = False

        Try
            ' The flag stays set while the list reloads and the lot cache is emptied; Finally
            ' clears it, so it cannot stay set after an error.
            PartiListesiYenileniyor = True
            ' Rows are about to be replaced, so any lot tables cached against old DataRow keys are
            ' dropped.
            PartiDetayOnbelleginiTemizle()

            ' Trims the search text, turns "*" into the SQL wildcard and upper-cases it: "ab*cd"
            ' becomes "AB%CD", which matches any code or name with AB followed later by CD.
            Dim _Ara As String = txtAra.Text.Trim.Replace("*", "%").ToUpper

            ' Parameters from an earlier run are removed first, and both filter builders receive
            ' Command after this, so anything they add to it belongs to the current query.
            Command.Parameters.Clear()

            ' An empty search string makes @ARAMA = '' true, so every stock passes the text test
            ' and only the detailed filter limits the rows.
            Command.Parameters.Add("@ARAMA", SqlDbType.VarChar, 250).Value = _Ara
            ' A non-empty stock condition is joined with " AND " inside FiltreliStoklar, but the
            ' depot condition is appended right after the last join's ON clause, so that text must
            ' bring its own leading space and keyword.
            Dim _StokFiltreKosulu As String = StokDetayKosulu(Command)
            Dim _DepoFiltreKosulu As String = DepoDetayKosulu(Command)

            ' The recursive part walks from each stock's group up through its parent groups. With
            ' group C under B under A, Seviye is C=0, B=1, A=2 and MaxSeviye=2, so
            ' MaxSeviye-Seviye+1 puts A in KATEGORI1, B in KATEGORI2 and C in KATEGORI3. Seviye
            ' stops at 9, so at most ten levels fill the ten columns; in a deeper chain KATEGORI1
            ' is the highest level reached. Only depot rows with a non-zero DEPSTKBAKIYE are
            ' returned, and stocks without movements get the 1900-01-01 date.
            Command.CommandText = "
            ;WITH FiltreliStoklar AS
            (
                SELECT S.*
                FROM " & SirketName & "..STKKART S WITH(NOLOCK)
                WHERE
                    (@ARAMA = ''
                    OR S.STKKOD LIKE '%' + @ARAMA + '%'
                    OR ISNULL(S.STKCINSI, '') LIKE '%' + @ARAMA + '%'
                    OR ISNULL(S.STKCINSI2, '') LIKE '%' + @ARAMA + '%')" & If(_StokFiltreKosulu = "", "", " AND " & _StokFiltreKosulu) & "
            ),
            BaslangicKategoriler AS
            (
                SELECT DISTINCT
                    S.STKGRUPKOD AS BaslangicKod
                FROM FiltreliStoklar S
                WHERE ISNULL(S.STKGRUPKOD, '') <> ''
            ),
            TumKategoriler AS
            (
                -- Stokların doğrudan bağlı olduğu kategori
                SELECT
                    G.STKGRPKOD,
                    G.STKGRPUSTKOD,
                    G.STKGRPADI,
                    B.BaslangicKod,
                    0 AS Seviye
                FROM BaslangicKategoriler B
                INNER JOIN " & SirketName & "..TSTKGRUP G WITH(NOLOCK)
                    ON G.STKGRPKOD = B.BaslangicKod

                UNION ALL

                -- Üst kategorilere doğru ilerle
                SELECT
                    G.STKGRPKOD,
                    G.STKGRPUSTKOD,
                    G.STKGRPADI,
                    T.BaslangicKod,
                    T.Seviye + 1
                FROM TumKategoriler T
                INNER JOIN " & SirketName & "..TSTKGRUP G WITH(NOLOCK)
                    ON G.STKGRPKOD = T.STKGRPUSTKOD
                WHERE T.Seviye < 9
            ),
            SeviyeHesapla AS
            (
                SELECT
                    BaslangicKod,
                    STKGRPKOD,
                    STKGRPADI,
                    Seviye,
                    MAX(Seviye) OVER
                    (
                        PARTITION BY BaslangicKod
                    ) AS MaxSeviye
                FROM TumKategoriler
            ),
            KategoriPivot AS
            (
                SELECT
                    BaslangicKod,
                    MAX(CASE WHEN MaxSeviye - Seviye + 1 = 1 THEN STKGRPADI END) AS KATEGORI1,
                    MAX(CASE WHEN MaxSeviye - Seviye + 1 = 2 THEN STKGRPADI END) AS KATEGORI2,
                    MAX(CASE WHEN MaxSeviye - Seviye + 1 = 3 THEN STKGRPADI END) AS KATEGORI3,
                    MAX(CASE WHEN MaxSeviye - Seviye + 1 = 4 THEN STKGRPADI END) AS KATEGORI4,
                    MAX(CASE WHEN MaxSeviye - Seviye + 1 = 5 THEN STKGRPADI END) AS KATEGORI5,
                    MAX(CASE WHEN MaxSeviye - Seviye + 1 = 6 THEN STKGRPADI END) AS KATEGORI6,
                    MAX(CASE WHEN MaxSeviye - Seviye + 1 = 7 THEN STKGRPADI END) AS KATEGORI7,
                    MAX(CASE WHEN MaxSeviye - Seviye + 1 = 8 THEN STKGRPADI END) AS KATEGORI8,
                    MAX(CASE WHEN MaxSeviye - Seviye + 1 = 9 THEN STKGRPADI END) AS KATEGORI9,
                    MAX(CASE WHEN MaxSeviye - Seviye + 1 = 10 THEN STKGRPADI END) AS KATEGORI10
                FROM SeviyeHesapla
                GROUP BY BaslangicKod
            )
            SELECT
                CAST(0 AS BIT) AS CHECKED,

                ISNULL
                (
                    SH.SONHARTAR,
                    CONVERT(DATETIME, '19000101', 112)
                ) AS SONHARTAR,

                T1.*,
                T2.*,

                ISNULL(D.DEPADI, '') AS DEPADI,
                T1.STKGRUPKOD,
                ISNULL(KAT.KATEGORI1, '')  AS KATEGORI1,
                ISNULL(KAT.KATEGORI2, '')  AS KATEGORI2,
                ISNULL(KAT.KATEGORI3, '')  AS KATEGORI3,
                ISNULL(KAT.KATEGORI4, '')  AS KATEGORI4,
                ISNULL(KAT.KATEGORI5, '')  AS KATEGORI5,
                ISNULL(KAT.KATEGORI6, '')  AS KATEGORI6,
                ISNULL(KAT.KATEGORI7, '')  AS KATEGORI7,
                ISNULL(KAT.KATEGORI8, '')  AS KATEGORI8,
                ISNULL(KAT.KATEGORI9, '')  AS KATEGORI9,
                ISNULL(KAT.KATEGORI10, '') AS KATEGORI10

            FROM FiltreliStoklar T1

            INNER JOIN " & SirketName & "..DEPSTKKART T2 WITH(NOLOCK)
                ON T2.DEPSTKSTKKOD = T1.STKKOD
                AND T2.DEPSTKBAKIYE <> 0

            LEFT JOIN " & SirketName & "..DEPO D WITH(NOLOCK)
                ON D.DEPKOD = T2.DEPSTKDEPOKOD

            OUTER APPLY
            (
                SELECT TOP (1)
                    H.STKHARTAR AS SONHARTAR
                FROM " & SirketName & "..STKHAR H WITH(NOLOCK)
                WHERE H.STKHARSTKKOD = T1.STKKOD
                  AND H.STKHARANADEPO = T2.DEPSTKDEPOKOD
                ORDER BY H.STKHARTAR DESC
            ) SH

            LEFT JOIN KategoriPivot KAT
                ON KAT.BaslangicKod = T1.STKGRUPKOD" & _DepoFiltreKosulu & "

            ORDER BY
                T1.STKKOD,
                T2.DEPSTKDEPOKOD

            OPTION (MAXRECURSION 10, RECOMPILE);"

            ' Runs the command and binds the result to GridControl1; if it throws, the flag below
            ' stays False.
            Obredex.Data.DataFill.View(Command, GridControl1)

            listeYuklemesiBasarili = True

            ' Runs only when the grid was filled.
            DetayliFiltreSonucunuGoster()


        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' Runs on success and on failure, so the lot detail is refreshed against whatever the
            ' main grid now shows.
            PartiListesiYenileniyor = False
            PartiDetayiniYenile()
        End Try
    End Sub

    ''' <summary>
    ''' The Try block is empty, so clicking a custom button on GroupControl2 changes nothing.
    ''' </summary>
    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Also called from the grid's KeyDown handler on Enter, with a KeyEventArgs.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick

        Try


            ' For a mouse double click, the click must land on a row cell, so clicks on headers,
            ' empty space or group rows do nothing; calls from the keyboard skip this test.
            If TypeOf e IsNot KeyEventArgs Then
                Dim _GridInfoDubl As GridHitInfo = GridViewListDepoBakiye.CalcHitInfo(GridControl1.PointToClient(MousePosition))
                If Not _GridInfoDubl.InRowCell Then Exit Sub
            End If
            ' A negative handle, such as a group row or no focused row, does nothing.
            If GridViewListDepoBakiye.FocusedRowHandle >= 0 Then
                Dim _Row As DataRow = GridViewListDepoBakiye.GetDataRow(GridViewListDepoBakiye.FocusedRowHandle)
                Dim _StkKod As String = _Row.Item("STKKOD").ToString.Trim

                If FormDialog Then

                    ' Every value is copied from the focused row; the stock columns exist because
                    ' the query selects T1.* from the stock card table.
                    Result.Add(New IResult() With {.StkKod = _StkKod, .StkCinsi1 = _Row.Item("STKCINSI"), .StkCinsi2 = _Row.Item("STKCINSI2"), .StkCinsi3 = _Row.Item("STKCINSI3"), .Ozkod1 = _Row.Item("STKOZKOD1"), .Ozkod2 = _Row.Item("STKOZKOD2"), .Ozkod3 = _Row.Item("STKOZKOD3"), .Ozkod4 = _Row.Item("STKOZKOD4"), .Ozkod5 = _Row.Item("STKOZKOD5"), .Bakiye = _Row.Item("STKBAKIYE"), .Aciklama1 = _Row.Item("STKACIK1"), .Aciklama2 = _Row.Item("STKACIK2"), .Aciklama3 = _Row.Item("STKACIK3"), .Aciklama4 = _Row.Item("STKACIK4"), .Aciklama5 = _Row.Item("STKACIK5"), .StkBirim = _Row.Item("STKBIRIM").ToString})

                    ' Setting DialogResult closes a modal form with OK, so the caller can then
                    ' read Result.
                    DialogResult = DialogResult.OK
                Else


                    'Kartı aç
                    Dim _stkkart As New FrmStkKart2
                    ' Eski loads the stock code into the card before the card is shown.
                    _stkkart.Eski(_StkKod)
                    _stkkart.Show()
                    ' FrmStkKart2 has no movements tab: the stock's movements open beside it.
                    Call New FrmDetayStk(_StkKod).Show()

                End If


            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Ozkod and Aciklama captions come from the Stok module's titles, and the lot column captions
    ''' come from a second Titles object for the depot lot list. An error stops the rest, so the
    ''' later captions keep their designer text.
    ''' </summary>
    Sub BaslikGetir()
        Try
            Dim _tbasliklar As New Obredex.Data.Eta.Titles(Command, Obredex.Enums.Moduller.Stok)

            Dim _sonuc = _tbasliklar.Islem(Obredex.Data.Eta.Titles.Type.Ozkod)
            colSTKOZKOD1.Caption = _sonuc.Saha1
            colSTKOZKOD2.Caption = _sonuc.Saha2
            colSTKOZKOD3.Caption = _sonuc.Saha3
            colSTKOZKOD4.Caption = _sonuc.Saha4
            colSTKOZKOD5.Caption = _sonuc.Saha5

            _sonuc = _tbasliklar.Islem(Obredex.Data.Eta.Titles.Type.Aciklama)
            colSTKACIK1.Caption = _sonuc.Saha1
            colSTKACIK2.Caption = _sonuc.Saha2
            colSTKACIK3.Caption = _sonuc.Saha3
            colSTKACIK4.Caption = _sonuc.Saha4
            colSTKACIK5.Caption = _sonuc.Saha5

            _tbasliklar = New Obredex.Data.Eta.Titles(Command, Obredex.Enums.Moduller.DepoPartiListesi)

            _sonuc = _tbasliklar.Islem(Obredex.Data.Eta.Titles.Type.DepoPartiOzkod)
            colDepoPARTIOZKOD1.Caption = _sonuc.Saha1
            colDepoPARTIOZKOD2.Caption = _sonuc.Saha2
            colDepoPARTIOZKOD3.Caption = _sonuc.Saha3
            colDepoPARTIOZKOD4.Caption = _sonuc.Saha4
            colDepoPARTIOZKOD5.Caption = _sonuc.Saha5

            _sonuc = _tbasliklar.Islem(Obredex.Data.Eta.Titles.Type.DepoPartiAciklama)
            colDepoPARTIACIKLAMA1.Caption = _sonuc.Saha1
            colDepoPARTIACIKLAMA2.Caption = _sonuc.Saha2
            colDepoPARTIACIKLAMA3.Caption = _sonuc.Saha3
            colDepoPARTIACIKLAMA4.Caption = _sonuc.Saha4
            colDepoPARTIACIKLAMA5.Caption = _sonuc.Saha5

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, it handles the grid's KeyDown. Up on the first row jumps to the last row
    ''' and Down or PageDown on the last row jumps to the first, so the list wraps around. PageUp on
    ''' the first row goes back to the search box.
    ''' </summary>
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                If GridViewListDepoBakiye.FocusedRowHandle = 0 Then
                    GridViewListDepoBakiye.FocusedRowHandle = GridViewListDepoBakiye.DataRowCount - 1
                End If
            ElseIf e.KeyCode = Keys.Prior Then
                If GridViewListDepoBakiye.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If

            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next) And GridViewListDepoBakiye.FocusedRowHandle = GridViewListDepoBakiye.DataRowCount - 1 Then
                GridViewListDepoBakiye.FocusedRowHandle = 0
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter acts like a double click, with the KeyEventArgs telling it to skip the
                ' mouse test.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Close()
            ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Or e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Space Then
            Else
                txtAra.Focus()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            ' With empty text the first button shows its glyph; with text it becomes a Delete
            ' button.
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons.Item(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
            Else
                txtAra.Properties.Buttons.Item(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then
                GridViewListDepoBakiye.Focus()
            End If
            ' The search runs only on Enter, not on every text change; the button kind is set
            ' again first.
            If e.KeyCode = Keys.Enter Then
                If txtAra.Text.Trim = "" Then
                    txtAra.Properties.Buttons.Item(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
                Else
                    txtAra.Properties.Buttons.Item(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
                End If
                List()
            End If
            If e.KeyCode = Keys.Escape Then
                Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            ' Exports the main stock grid, using the form's title.
            Dim _Export As New FrmExport(GridViewListDepoBakiye, Text)
            _Export.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
