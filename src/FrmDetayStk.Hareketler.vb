' Shows the detail view of one stock item: the constructor stores the stock code, and the Load
' handler calls DigerUygulama, which checks permission, fills the header from STKKART and then
' reuses one command and adapter to fill each tab's grid. All handlers share the single connection
' Baglanti; each closes it if it is still open, then opens it, and closes it again when done.
' Later handlers react to the loaded grids: choosing a depot loads that depot's monthly balances,
' and double-clicking an entry row opens the stock slip or invoice behind it. The remaining
' handlers export the current tab's grids or close the form.
Imports ObredexCommon
Imports System.Data.SqlClient
Partial Public Class FrmDetayStk
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Built from the connection string of the shared Islemler command, so it reaches the same
    ''' database; every handler in this form uses this one connection object.
    ''' </summary>
    Dim Baglanti As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim con As New Obredex.Convert
    ''' <summary>
    ''' Reports errors and messages under the application name; each handler's catch block sends its
    ''' exception here.
    ''' </summary>
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' Checks the current user's permission code; DigerUygulama uses it before loading any data.
    ''' </summary>
    Dim Yetki As New Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)
    Sub New(ByVal fstkkod As String)
        InitializeComponent()
        stkkod = fstkkod
    End Sub


    ''' <summary>
    ''' DigerUygulama runs first, so data is loaded before the grid, column and tab settings below
    ''' are applied.
    ''' </summary>
    Private Sub frm_stkhar_detay_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call DigerUygulama()
        Dim SaveRestore = New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
        SaveRestore.EventObject(GridViewDetayStk, Me.Name)
        Dim Grid As New ObredexCommon.Obredex.Views.Grid(GridViewDetayStk)
        ' Applies the shared list settings to the entry grid's view (50 and True are passed as
        ' given).
        Grid.ListeAyar(50, True)
        ' The four quantity columns get the quantity digit setting from Islemler.HaneBoy and a
        ' numeric editor, so they show the same precision as the rest of the program.
        Obredex.Editors.HaneBoy.Column(colGIREN, Islemler.HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.Numeric)
        Obredex.Editors.HaneBoy.Column(colGIREN2, Islemler.HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.Numeric)
        Obredex.Editors.HaneBoy.Column(colGIREN2s, Islemler.HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.Numeric)
        Obredex.Editors.HaneBoy.Column(colGIRENs, Islemler.HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.Numeric)
        ' The two purchase tabs are shown only when the purchasing module is enabled in the first
        ' config row.
        XtraTabPage3.PageVisible = Islemler.Config(0).MdlSatinAlma
        XtraTabPage4.PageVisible = Islemler.Config(0).MdlSatinAlma
        GridColumn17.ColumnEdit = secIadeMi
    End Sub

    ''' <summary>
    ''' Loads every tab in a fixed order: stock card header, entries, exits, depot balances, period
    ''' balances, open orders, batches, service records and, if production is enabled, the recipe.
    ''' Any exception stops the remaining steps and is shown through Msg.Hata.
    ''' </summary>
    Private Sub DigerUygulama()
        Try
            ' Without the stock detail permission the method returns before opening the
            ' connection, so the header and all grids stay empty.
            If Yetki.Stok(Obredex.Yetki.Stok.StokDetay, True) = False Then Exit Sub
            ' Layout save and restore is hooked for each of the nine views, keyed by this form's
            ' name and the current user.
            Dim SaveRestore = New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            SaveRestore.EventObject(GridViewDetayStk, Me.Name)
            SaveRestore.EventObject(GridView2, Me.Name)
            SaveRestore.EventObject(GridView3, Me.Name)
            SaveRestore.EventObject(GridView4, Me.Name)
            SaveRestore.EventObject(GridView5, Me.Name)
            SaveRestore.EventObject(GridView6, Me.Name)
            SaveRestore.EventObject(GridView7, Me.Name)
            SaveRestore.EventObject(GridView8, Me.Name)
            SaveRestore.EventObject(GridView9, Me.Name)
            ' Closing first means an open state left by another handler cannot make Open throw.
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim sorgu As New SqlClient.SqlCommand
            sorgu.Connection = Baglanti
            ' A null stock code is sent as an empty string, which matches no stock card; the same
            ' parameter stays on the command for every later query.
            sorgu.Parameters.AddWithValue("@stkkod", If(stkkod, ""))
            sorgu.CommandText = "select STKKOD,STKCINSI,STKBAKIYE,STKBAKIYE2,STKBIRIM,STKBIRIM2  " & _
                                "from STKKART WITH(NOLOCK) WHERE STKKOD=@stkkod"
            Dim okuyucu As SqlClient.SqlDataReader
            okuyucu = sorgu.ExecuteReader
            ' When the code is not found, only the unit labels are cleared; the code, name and
            ' balance boxes keep whatever they held.
            If okuyucu.Read Then
                txtstkkod.Text = stkkod
                txtstkcins.Text = okuyucu("STKCINSI").ToString.Trim
                ' The balance is read as text and converted with CDec before being shown.
                txtbakiye.Text = CDec(okuyucu("STKBAKIYE").ToString.Trim)
                txtbakiye2.Text = CDec(okuyucu("STKBAKIYE2").ToString.Trim)
                lblbrm.Text = okuyucu("STKBIRIM").ToString.Trim
                lblbrm2.Text = okuyucu("STKBIRIM2").ToString.Trim
                okuyucu.Close()
            Else
                lblbrm.Text = ""
                lblbrm2.Text = ""
                okuyucu.Close()
            End If
            ' The reader must be closed before the adapter reuses the same command and connection;
            ' a second Close on an already closed reader has no effect.
            okuyucu.Close()
            ' The adapter's select command is this same command object, so each change of
            ' CommandText below makes the next Fill run the new query with the same @stkkod.
            Dim adptr As New SqlClient.SqlDataAdapter(sorgu)
            Dim tbl As New DataTable
            'Stok Giriş hareketleri '
            sorgu.CommandText = "select STKFISKAYNAK,CASE WHEN STKFISKAYNAK=1 THEN STKFISREFNO " & vbCrLf & _
            "WHEN STKFISKAYNAK=3 THEN (SELECT TOP 1 FATFISREFNO FROM FATFIS WHERE FATFISSTKREFNO=STKFISREFNO)" & vbCrLf & _
            "WHEN STKFISKAYNAK=6 THEN (SELECT TOP 1 IRSFISREFNO FROM IRSFIS WHERE IRSFISSTKREFNO=STKFISREFNO)" & vbCrLf & _
            "WHEN STKFISKAYNAK=7 THEN (SELECT TOP 1 URTFISREFNO FROM URTFIS WHERE URTFISSTKCIKREFNO=STKFISREFNO)" & vbCrLf & _
            "END AS REFNO,cast (STKHARIADE as bit) as STKHARIADEBIT," & vbCrLf & _
            "CASE WHEN STKFISKAYNAK=1 THEN 'Stok' " & vbCrLf & _
            "WHEN STKFISKAYNAK=3 THEN 'Fatura'" & vbCrLf & _
            "WHEN STKFISKAYNAK=6 THEN 'İrsaliye'" & vbCrLf & _
            "WHEN STKFISKAYNAK=7 THEN 'Üretim'" & vbCrLf & _
            "END as Kaynak," & vbCrLf & _
            "STKHARGCFLAG,STKHARTAR,STKFISEVRAKNO1,STKHARANADEPO,STKHARKARDEPO," & vbCrLf & _
            "CAST(STKHARIADE AS bit) AS STKHARIADE,STKFISCARKOD,(SELECT CARUNVAN FROM CARKART WHERE CARKOD=STKFISCARKOD) AS CARUNVAN,STKHARMASMER,STKHARVADETAR,STKHARKDVYUZ,STKHARKDVTUTAR,STKHARKDVMATRAH,STKHARTUTAR,STKHARPARTINO,STKHAREBTEN,STKHAREBTBOY,STKHAREBTYUK," & vbCrLf & _
            "STKHARFIYAT,STKHARMIKTAR GIREN,STKHARMIKTAR2 GIREN2 from STKHAR INNER JOIN STKFIS ON STKFISREFNO=STKHARREFNO" & vbCrLf & _
            "WHERE STKHARSTKKOD=@stkkod and STKHARGCFLAG=1" & vbCrLf & _
            "ORDER BY STKHARTAR DESC"
            ' Entry movements are the STKHAR rows with STKHARGCFLAG=1, newest first. REFNO depends
            ' on STKFISKAYNAK: for 1 it is the stock slip's own number; for 3, 6 and 7 it is the
            ' first linked invoice, delivery note or production slip found through that table's
            ' stock reference. Any other source gives NULL for both REFNO and Kaynak.
            adptr.Fill(tbl)
            GridControl1.DataSource = tbl
            'Stok Çıkış Hareketleri
            sorgu.CommandText = "select STKFISKAYNAK,CASE WHEN STKFISKAYNAK=1 THEN STKFISREFNO " & vbCrLf & _
              "WHEN STKFISKAYNAK=3 THEN (SELECT TOP 1 FATFISREFNO FROM FATFIS WITH(NOLOCK) WHERE FATFISSTKREFNO=STKFISREFNO)" & vbCrLf & _
              "WHEN STKFISKAYNAK=6 THEN (SELECT TOP 1 IRSFISREFNO FROM IRSFIS WITH(NOLOCK) WHERE IRSFISSTKREFNO=STKFISREFNO)" & vbCrLf & _
              "WHEN STKFISKAYNAK=7 THEN (SELECT TOP 1 URTFISREFNO FROM URTFIS WITH(NOLOCK) WHERE URTFISSTKCIKREFNO=STKFISREFNO)" & vbCrLf & _
              "END AS REFNO,cast (STKHARIADE as bit) as STKHARIADEBIT," & vbCrLf & _
              "CASE WHEN STKFISKAYNAK=1 THEN 'Stok' " & vbCrLf & _
              "WHEN STKFISKAYNAK=3 THEN 'Fatura'" & vbCrLf & _
              "WHEN STKFISKAYNAK=6 THEN 'İrsaliye'" & vbCrLf & _
              "WHEN STKFISKAYNAK=7 THEN 'Üretim'" & vbCrLf & _
            "END as Kaynak," & vbCrLf & _
            "STKHARGCFLAG,STKHARTAR,STKFISEVRAKNO1,STKHARANADEPO,STKHARKARDEPO," & vbCrLf & _
            "CAST(STKHARIADE AS bit) AS STKHARIADE,STKFISCARKOD,(SELECT CARUNVAN FROM CARKART WHERE CARKOD=STKFISCARKOD) AS CARUNVAN,STKHARMASMER,STKHARVADETAR,STKHARKDVYUZ,STKHARKDVTUTAR,STKHARKDVMATRAH,STKHARTUTAR,STKHARPARTINO,STKHAREBTEN,STKHAREBTBOY,STKHAREBTYUK," & vbCrLf & _
            "STKHARFIYAT,STKHARMIKTAR GIREN,STKHARMIKTAR2 GIREN2 from STKHAR INNER JOIN STKFIS ON STKFISREFNO=STKHARREFNO" & vbCrLf & _
            "WHERE STKHARSTKKOD=@stkkod and STKHARGCFLAG=2" & vbCrLf & _
            "ORDER BY STKHARTAR DESC"
            Dim tblcikis As New DataTable
            ' Exit movements are built the same way but with STKHARGCFLAG=2; the quantities still
            ' use the aliases GIREN and GIREN2, so both grids can share column names.
            adptr.Fill(tblcikis)
            GridControl2.DataSource = tblcikis
            'Depo Bakiyeleri
            sorgu.CommandText = "select STKDEPO,SUM(STKBORC) AS GIREN,SUM(STKALACAK) AS CIKAN,SUM(STKBORC)-SUM(STKALACAK) AS BAKIYE from STKMIZDEGER " & vbCrLf & _
            "WHERE STKRAKTIP=1 AND STKKOD=@stkkod" & vbCrLf & _
            "GROUP BY STKKOD,STKRAKTIP,STKDEPO"
            Dim tbldpbkyise As New DataTable
            ' One row per depot from STKMIZDEGER with STKRAKTIP=1. BAKIYE is total debit minus
            ' total credit; for example 100 in and 30 out gives 70.
            adptr.Fill(tbldpbkyise)
            GridControl3.DataSource = tbldpbkyise
            'Dönemsel Bakiye
            sorgu.CommandText = "select CAST(STKYIL AS VARCHAR) + '/' + CASE WHEN LEN(CAST(STKAY AS VARCHAR))=1 THEN '0' ELSE '' END +CAST(STKAY AS VARCHAR) AS DONEM,SUM(STKBORC) AS GIREN,SUM(STKALACAK) AS CIKAN,SUM(STKBORC)-SUM(STKALACAK) AS BAKIYE from STKMIZDEGER " & vbCrLf & _
            "WHERE STKRAKTIP=1 AND STKKOD=@stkkod" & vbCrLf & _
            "GROUP BY STKKOD,STKRAKTIP,STKAY,STKYIL ORDER BY STKYIL,STKAY"
            Dim tblnet As New DataTable
            ' Groups the same totals by year and month. DONEM is the year, a slash and the month
            ' padded to two digits: month 4 becomes 04, month 11 stays 11. Rows are ordered by
            ' year, then month.
            adptr.Fill(tblnet)
            GridControl5.DataSource = tblnet
            'Sipariş
            sorgu.CommandText = "SELECT *,SS.Adet-SS.TESLIM_ADET AS KALAN FROM (select SIPHARTAR,SIPHARTAKIPNO,SIPHARTERMINTAR,SIPHARCARKOD,(SELECT CARUNVAN FROM CARKART WHERE CARKOD=SIPHARCARKOD) AS SIPHARCARUNVAN,SIPHARSTKKOD,SIPHARSTKCINS,SIPHARMIKTAR as 'Net KG',SIPHARMIKTAR2 AS 'Adet'," & vbCrLf & _
            "ISNULL((SELECT SUM(SIPHARMIKTAR) FROM SIPHAR KAPAMA WHERE ACMA.SIPHARTAKIPNO=KAPAMA.SIPHARTAKIPNO AND SIPHARAKFLAG=2 AND SIPHARGCFLAG=1),0) AS TESLIM_NET," & vbCrLf & _
            "ISNULL((SELECT SUM(SIPHARMIKTAR2) FROM SIPHAR KAPAMA WHERE ACMA.SIPHARTAKIPNO=KAPAMA.SIPHARTAKIPNO AND SIPHARAKFLAG=2 AND SIPHARGCFLAG=1),0) AS TESLIM_ADET,SIPHARTESFLAG" & vbCrLf & _
            " from SIPHAR AS ACMA WHERE SIPHARAKFLAG=1 and SIPHARGCFLAG=1 AND SIPHARKALMIKTAR2>0)SS where SS.SIPHARSTKKOD=@stkkod " & _
            " ORDER BY SIPHARTERMINTAR ASC"

            Dim tblsip As New DataTable
            ' The inner query keeps open order lines (AKFLAG=1, GCFLAG=1) that still have quantity
            ' left, and sums the closing lines (AKFLAG=2) with the same tracking number as
            ' delivered quantities, using 0 when there are none. The outer query filters by stock
            ' code and sets KALAN = Adet − TESLIM_ADET; for example 10 ordered and 4 delivered
            ' gives 6. Rows are ordered by due date, earliest first.
            adptr.Fill(tblsip)
            GridControl6.DataSource = tblsip
            ''Parti Kayit
            sorgu.CommandText = "select PARTIKOD,PARTIACIKLAMA from PARTI WITH(NOLOCK) where PARTIKAYKOD=@stkkod"
            Dim tblparti As New DataTable
            ' Lists the batch codes and descriptions recorded for this stock code.
            adptr.Fill(tblparti)
            GridControl8.DataSource = tblparti
            'Servis Kayit
            sorgu.CommandText = "select * from SATTEKFIS,SATTEKHAR,SATTALEP WHERE SATTEKHARFISID=SATTEKFISID AND SATTEKHARTALID=TALID AND TALKODTIP='" & 1 & "'" & vbCrLf & _
                       "AND TALSTKKOD=@stkkod" & vbCrLf & _
                       "ORDER BY SATTEKFISTAR"
            Dim tblservis As New DataTable
            ' Joins service slips, their lines and requests, keeping requests of code type 1 for
            ' this stock, ordered by slip date.
            adptr.Fill(tblservis)
            GridControl9.DataSource = tblservis
            ' The recipe tab is hidden and its query skipped when the production module is off.
            XtraTabPage9.PageVisible = Islemler.Config(0).MdlUretim
            If Islemler.Config(0).MdlUretim Then
                'Üretim Reçetesi
                sorgu.CommandText = "select CAST(TBL.URTRECID AS VARCHAR) + '.'+ CAST(URTRECKEY AS VARCHAR) as RPARENT," & vbCrLf & _
                "CAST(TBL.URTRECID AS VARCHAR) + '.'+ CAST(URTRECPARENT AS VARCHAR) as RKEY,* from TURTRECKART TBL,TURTRECDETAY " & vbCrLf & _
                "WHERE TBL.URTRECKOD=TURTRECDETAY.URTRECKOD" & vbCrLf & _
                "AND TBL.URTRECMAMKOD=@stkkod  " & vbCrLf & _
                "ORDER BY RKEY,RPARENT"
                Dim tblureccete As New DataTable
                ' Each key joins the recipe id, a dot and a node number: RPARENT uses URTRECKEY
                ' and RKEY uses URTRECPARENT. The recipe prefix keeps node numbers from different
                ' recipes apart.
                adptr.Fill(tblureccete)
                GridControl10.DataSource = tblureccete
            End If
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the focused row of the depot balance view changes, and loads that depot's monthly
    ''' balances into GridControl4.
    ''' </summary>
    Private Sub GridView3_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles GridView3.FocusedRowObjectChanged
        Try
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim sorgu As New SqlClient.SqlCommand
            sorgu.Connection = Baglanti
            sorgu.Parameters.AddWithValue("@stkkod", If(stkkod, ""))
            ' The depot comes from the focused row's STKDEPO cell; if that cell has no value,
            ' ToString throws and the catch block below handles it.
            sorgu.Parameters.AddWithValue("@depo", GridView3.GetFocusedRowCellValue("STKDEPO").ToString.Trim)
            ' Same period query as the general one, limited to the chosen depot with @depo.
            sorgu.CommandText = "select CAST(STKYIL AS VARCHAR) + '/' + CASE WHEN LEN(CAST(STKAY AS VARCHAR))=1 THEN '0' ELSE '' END +CAST(STKAY AS VARCHAR) AS DONEM,SUM(STKBORC) AS GIREN," & vbCrLf & _
            "SUM(STKALACAK) AS CIKAN,SUM(STKBORC)-SUM(STKALACAK) AS BAKIYE from STKMIZDEGER WITH(NOLOCK) " & vbCrLf & _
            "WHERE STKRAKTIP=1 AND STKKOD=@stkkod AND STKDEPO=@depo" & vbCrLf & _
            "GROUP BY STKKOD,STKRAKTIP,STKAY,STKYIL ORDER BY STKYIL,STKAY"
            Dim tblnet As New DataTable
            Dim adptr As New SqlClient.SqlDataAdapter(sorgu)
            adptr.Fill(tblnet)
            ' The connection is closed before binding, because the grid only needs the filled
            ' table.
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            GridControl4.DataSource = tblnet
        Catch ex As Exception
            ' On failure the grid's data source is replaced with an empty string before the error
            ' is shown.
            GridControl4.DataSource = ""
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the stock card form for this stock code as a modal dialog.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Dim FrmStkKart As New FrmStkKart2
            FrmStkKart.Eski(stkkod)
            FrmStkKart.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking an entry row opens its source document. Only source 1 (stock slip) and
    ''' source 3 (invoice) are handled; other sources do nothing.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative row handle means no data row is focused.
            If GridViewDetayStk.FocusedRowHandle < 0 Then Exit Sub
            ' Both values are read as text and converted to Integer by assignment; the conversion
            ' fails when the cell is empty, for example a NULL REFNO, and the catch block reports
            ' it.
            Dim kaynak As Integer = GridViewDetayStk.GetFocusedRowCellValue("STKFISKAYNAK").ToString
            Dim refno As Integer = GridViewDetayStk.GetFocusedRowCellValue("REFNO").ToString.Trim
            Dim FrmFis As FrmStkFis
            Select Case kaynak
                Case 1
                    FrmFis = New FrmStkFis()
                    FrmFis.EskiStkFis(refno)
                    FrmFis.ShowDialog()
                Case 3
                    If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                    Baglanti.Open()
                    Dim command As New SqlClient.SqlCommand
                    Dim reader As SqlClient.SqlDataReader
                    command.Connection = Baglanti
                    ' For source 3, REFNO is already the invoice number (FATFISREFNO).
                    command.CommandText = "select top 1 FATFISREFNO from FATFIS WITH(NOLOCK) WHERE FATFISREFNO='" & refno & "'"
                    ' If no invoice has that number, the user sees a not-found message and nothing
                    ' opens.
                    reader = command.ExecuteReader
                    If reader.Read = True Then
                        refno = reader("FATFISREFNO").ToString.Trim
                        reader.Close()
                        If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                    Else
                        reader.Close()
                        If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                        Msg.Mesaj("Fatura Tabloda Bulunamadı ...", True)
                        Exit Sub
                    End If
                    ' The invoice form opens only when the invoice module is enabled; otherwise
                    ' the double-click has no visible effect.
                    If Islemler.Config(0).MdlFatura Then
                        Dim FrmFatura As New ObredexFaturaForms.FrmFatura
                        FrmFatura.EskiFatura(refno)
                        FrmFatura.ShowDialog()
                    End If
            End Select

        Catch ex As Exception

            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Each GridControl placed directly on the selected tab page gets its own export dialog, one
    ''' after another.
    ''' </summary>
    Private Sub btnExport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExport.ItemClick
        Try
            For Each kontrol In TabPane1.SelectedPage.Controls
                If kontrol.GetType Is GetType(DevExpress.XtraGrid.GridControl) Then
                    Dim baslik As String = ""
                    ' GridControl1 gets the entry list title; any other grid on the page gets the
                    ' exit list title.
                    If CType(kontrol, DevExpress.XtraGrid.GridControl).Name = "GridControl1" Then
                        baslik = "Stok Giriş Hareket Listesi"
                    Else
                        baslik = "Stok Çıkış Hareket Listesi"
                    End If
                    ' The export opens only when the clicked item is named btnExport.
                    Dim ss As String = e.Item.Name.ToString.Trim
                    Select Case ss
                        Case "btnExport"
                            Dim FrmExport = New ObredexForms.FrmExport(CType(CType(kontrol, DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView), baslik)
                            FrmExport.ShowDialog()
                    End Select
                End If
            Next
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form.
    ''' </summary>
    Private Sub FrmDetayStk_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The code and name boxes also close the form on Escape.
    ''' </summary>
    Private Sub txtstkkod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtstkkod.KeyDown, txtstkcins.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same export loop, but titles are matched against GridControl1 and GridControl2 by name;
    ''' other grids are exported with an empty title.
    ''' </summary>
    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            For Each kontrol In TabPane1.SelectedPage.Controls
                If kontrol.GetType Is GetType(DevExpress.XtraGrid.GridControl) Then
                    Dim baslik As String = ""
                    If CType(kontrol, DevExpress.XtraGrid.GridControl).Name = GridControl1.Name Then
                        baslik = "Stok Giriş Hareket Listesi"
                    ElseIf CType(kontrol, DevExpress.XtraGrid.GridControl).Name = GridControl2.Name Then
                        baslik = "Stok Çıkış Hareket Listesi"
                    End If
                    Dim FrmExport = New ObredexForms.FrmExport(CType(CType(kontrol, DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView), baslik)
                    FrmExport.ShowDialog()
                End If
            Next
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
