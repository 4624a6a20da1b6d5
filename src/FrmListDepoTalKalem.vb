' Lists depot request line items in one of two modes, chosen by the AkFlag passed to the
' constructor: open lines that still have quantity left to issue, or the issue records already
' made against lines. The constructor sets up the toolbar and selection for that mode and loads
' the user and module lookups. The Load handler then runs the first query, applies grid settings
' and sets up the refresh manager, whose refresh action reruns the same query. Open lines selected
' from a single request receipt can be sent to the fulfilment dialog, after which the list
' reloads.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Views
Imports ObredexCommon.Obredex.Editors

Public Class FrmListDepoTalKalem
    ''' <summary>
    ''' This one connection serves every query on the form and is closed after each query.
    ''' </summary>
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)

    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    Private ListeYenileme As ListeYenilemeYoneticisi
    Dim dt As New DataTable
    Dim bekle As Boolean = False
    Dim AkFlag As Eta.AkFlag
    ''' <summary>
    ''' The flag is stored before anything else because Liste, called later from Load and on
    ''' refresh, reads it to pick which query to run.
    ''' </summary>
    Sub New(_AkFlag As Eta.AkFlag)
        InitializeComponent()
        AkFlag = _AkFlag

        ' Multi-select and the fulfil button are enabled only in open-lines mode, because the
        ' fulfil handler builds its input from the selected rows.
        If AkFlag = Eta.AkFlag.AcikFormlar Then
            btnKarsila.Visibility = BarItemVisibility.Always
            GridViewTalepKalemListesi.OptionsSelection.MultiSelect = True
            Text = "Bekleyen Depo Talep Kalem Listesi"
        Else
            btnKarsila.Visibility = BarItemVisibility.Never
            GridViewTalepKalemListesi.OptionsSelection.MultiSelect = False
            Text = "Karşılanan Depo Talep Kalem Listesi"
        End If

        ' The lookups are filled before Load so that the user and module columns can show names as
        ' soon as the first data arrives.
        KullaniciGetir()
        KaynakGetir()
        ' Applies the Miktar setting from Islemler.HaneBoy to each of the three quantity columns.
        HaneBoy.Column(colKALANMIKTAR, Islemler.HaneBoy.Miktar, HaneBoy.ButtonType.Buton02)
        HaneBoy.Column(colKARSILANANMIKTAR, Islemler.HaneBoy.Miktar, HaneBoy.ButtonType.Buton02)
        HaneBoy.Column(colTALHARSTKMIKTAR, Islemler.HaneBoy.Miktar, HaneBoy.ButtonType.Buton02)
    End Sub
    Private Sub FrmListDepoTalKalem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Data is loaded before grid settings and the saved layout are applied, so those
            ' settings act on a grid that already has its columns bound.
            Liste()
            Dim Grd As New Obredex.Views.Grid(GridViewTalepKalemListesi, BarManager1)
            Grd.ListeAyar()
            ' The refresh manager is given this form's own ListeYenileAsync as its action, and the
            ' mode name as its state, so a refresh reruns Liste in the current mode.
            ListeYenileme = New ListeYenilemeYoneticisi(
                form:=Me,
                barManager:=BarManager1,
                ribbonControl:=Bar2,
                gridView:=GridViewTalepKalemListesi,
                durum:=AkFlag.ToString,
                yenileAction:=AddressOf ListeYenileAsync,
                ayarlanabilir:=False
            )
            ' The saved grid layout is keyed by the layout path, the current user code and this
            ' form's Name.
            Dim SavRes As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            SavRes.EventObject(GridViewTalepKalemListesi, Name)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub
    Public Sub KaynakGetir()
        Try
            Dim Cnv As New Obredex.Convert
            ' Turns the Moduller enum into a table with ID and NAME columns, so that stored module
            ' values are shown by their enum name.
            secKaynak.DataSource = Cnv.EnumToDatatable(GetType(Obredex.Enums.Moduller))
            secKaynak.ValueMember = "ID"
            secKaynak.DisplayMember = "NAME"
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub
    Public Sub KullaniciGetir()
        Try
            ' Opening a SqlConnection that is already open throws, so any connection left open is
            ' closed before it is opened again.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim sorgu As New SqlCommand
            sorgu.Connection = Baglan
            ' Reads users from the master database named in Islemler.MasterName. NOLOCK lets the
            ' read skip waiting on locks, at the cost of possibly uncommitted rows.
            sorgu.CommandText = "SELECT KULKOD,KULADI FROM " & Islemler.MasterName & "..TKULDETAY WITH(NOLOCK) ORDER BY KULADI ASC"
            Dim adp As New SqlDataAdapter(sorgu)
            Dim dt As New DataTable
            adp.Fill(dt)
            secKulKod.DataSource = dt
            secKulKod.ValueMember = "KULKOD"
            secKulKod.DisplayMember = "KULADI"
        Catch Ex As Exception
            Msg.Hata(Ex)
        Finally
            Baglan.Close()
        End Try
    End Sub
    Public Sub Liste()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim sorgu As New SqlCommand
            sorgu.Connection = Baglan


            ' Open mode gives one row per request line. An issued total is built per tracking
            ' number and subtracted from the requested quantity. Example: requested 10, issues of
            ' 3 and 1 give KARSILANANMIKTAR 4 and KALANMIKTAR 6. A line with no issues gets 0
            ' through ISNULL. A line issued in full reaches 0 and is dropped by the WHERE clause.
            If AkFlag = Eta.AkFlag.AcikFormlar Then
                sorgu.CommandText = $"
    ;WITH CikisToplam AS
    (
        SELECT
            TALCIKISTAKIPNO,
            SUM(ISNULL(TALCIKISMIKTAR, 0)) AS TOPLAM_CIKIS
        FROM {Islemler.SirketName}..TDEPTALCIKIS WITH(NOLOCK)
        GROUP BY TALCIKISTAKIPNO
    )
    SELECT
        T2.TALFISEVRNO,
        T2.TALFISILKKULKOD,
        T2.TALFISSONKULKOD,
        T2.TALFISCARKOD,
        T2.TALFISCARUNVAN,
        T.TALHARTALTAR,
        T.TALHARID,
        T.TALHARFISID,
        T.TALHARTAKIPNO,
        T.TALHARSTKBRM,
        T.TALHARSTKKOD,
        T.TALHARSTKCINS,
        T.TALHARSTKMIKTAR,
        T.TALHARKAYNAK,
        T.TALHARDEPO,
        T.TALHARONDEPO,
        T.TALHARACIKLAMA,
        T3.STKRAFKODU,
        T3.STKREYKODU,
        ISNULL(C.TOPLAM_CIKIS, 0) AS KARSILANANMIKTAR,
        T.TALHARSTKMIKTAR - ISNULL(C.TOPLAM_CIKIS, 0) AS KALANMIKTAR
    FROM {Islemler.SirketName}..TDEPTALHAR T WITH(NOLOCK)
    LEFT JOIN {Islemler.SirketName}..TDEPTALFIS T2 WITH(NOLOCK)
        ON T2.TALFISID = T.TALHARFISID
    LEFT JOIN {Islemler.SirketName}..STKKART T3 WITH(NOLOCK)
        ON T3.STKKOD = T.TALHARSTKKOD
    LEFT JOIN CikisToplam C
        ON C.TALCIKISTAKIPNO = T.TALHARTAKIPNO
    WHERE T.TALHARSTKMIKTAR - ISNULL(C.TOPLAM_CIKIS, 0) > 0
    ORDER BY T.TALHARFISID, T.TALHARID;
    "
            Else
                ' Fulfilled mode gives one row per issue record, and the INNER JOIN leaves out
                ' lines that have never been issued. With issues of 3 and 1 against a request of
                ' 10, there are two rows: KARSILANANMIKTAR shows 3 and 1, and both rows show
                ' TOPLAMKARSILANANMIKTAR 4 and KALANMIKTAR 6.
                sorgu.CommandText = $"
    ;WITH CikisToplam AS
    (
        SELECT
            TALCIKISTAKIPNO,
            SUM(ISNULL(TALCIKISMIKTAR, 0)) AS TOPLAM_CIKIS
        FROM {Islemler.SirketName}..TDEPTALCIKIS WITH(NOLOCK)
        GROUP BY TALCIKISTAKIPNO
    )
    SELECT
        T2.TALFISEVRNO,
        T2.TALFISILKKULKOD,
        T2.TALFISSONKULKOD,
        T2.TALFISCARKOD,
        T2.TALFISCARUNVAN,
        T.TALHARTALTAR,
        T.TALHARID,
        T.TALHARFISID,
        T.TALHARTAKIPNO,
        T.TALHARSTKBRM,
        T.TALHARSTKKOD,
        T.TALHARSTKCINS,
        T.TALHARSTKMIKTAR,
        T.TALHARKAYNAK,
        T.TALHARDEPO,
        T.TALHARONDEPO,
        T.TALHARACIKLAMA,
        T3.STKRAFKODU,
        T3.STKREYKODU,

        C.TALCIKISID AS CIKISID,
        C.TALCIKISMIKTAR AS KARSILANANMIKTAR,
        ISNULL(CT.TOPLAM_CIKIS, 0) AS TOPLAMKARSILANANMIKTAR,
        T.TALHARSTKMIKTAR - ISNULL(CT.TOPLAM_CIKIS, 0) AS KALANMIKTAR,

        C.TALCIKISDEPO AS CIKISDEPO,
        C.TALCIKISSERINO AS SERINO,
        C.TALCIKISBARKOD AS BARKOD,
        C.TALCIKISACIKLAMA AS CIKISACIKLAMA

    FROM {Islemler.SirketName}..TDEPTALCIKIS C WITH(NOLOCK)

    INNER JOIN {Islemler.SirketName}..TDEPTALHAR T WITH(NOLOCK)
        ON T.TALHARTAKIPNO = C.TALCIKISTAKIPNO

    LEFT JOIN {Islemler.SirketName}..TDEPTALFIS T2 WITH(NOLOCK)
        ON T2.TALFISID = T.TALHARFISID

    LEFT JOIN {Islemler.SirketName}..STKKART T3 WITH(NOLOCK)
        ON T3.STKKOD = T.TALHARSTKKOD

    LEFT JOIN CikisToplam CT
        ON CT.TALCIKISTAKIPNO = C.TALCIKISTAKIPNO

    ORDER BY C.TALCIKISID;
    "
            End If

            Dim dt1 As New DataTable
            Dim da1 As New SqlDataAdapter(sorgu)
            da1.Fill(dt1)
            ' Each call binds a new table, replacing the previous data rather than merging into
            ' it.
            GridControl2.DataSource = dt1

        Catch Ex As Exception
            Msg.Hata(Ex)
        Finally
            Baglan.Close()
        End Try

    End Sub

    Private Sub btnKarsila_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKarsila.ItemClick
        Try
            Dim ids As New List(Of Integer)
            Dim fisIds As New List(Of String)

            ' The loop walks data rows by index and keeps only the selected ones, collecting their
            ' line IDs and the receipt ID they belong to.
            For r As Integer = 0 To GridViewTalepKalemListesi.DataRowCount - 1
                If GridViewTalepKalemListesi.IsRowSelected(r) Then
                    Dim yeniFisId As String = GridViewTalepKalemListesi.GetRowCellValue(r, "TALHARFISID").ToString().Trim()

                    ' The first selected row fixes the receipt. Any later selected row from a
                    ' different receipt stops the handler with a message, so fisIds never holds
                    ' more than one entry.
                    If fisIds.Count = 0 Then
                        fisIds.Add(yeniFisId)
                    Else
                        Dim sayac As Integer = 0
                        For Each f In fisIds
                            If f = yeniFisId Then sayac += 1
                        Next
                        If sayac = 0 Then
                            Msg.Mesaj("Birden Fazla Farklı Depo Talep Fişi Karşılanamaz ...", True)
                            Exit Sub
                        End If
                    End If
                    ' A TALHARID that does not convert to an integer throws here, and the outer
                    ' Catch reports it.
                    ids.Add(CInt(GridViewTalepKalemListesi.GetRowCellValue(r, "TALHARID").ToString().Trim()))
                End If
            Next


            ' With no row selected, both lists are empty and the dialog is not opened, so
            ' fisIds(0) below is never read from an empty list.
            If ids.Count = 0 And fisIds.Count = 0 Then
                Msg.Mesaj("Lütfen Kalem Seçiniz ...", True)
                Exit Sub
            End If

            Dim Sbt As New FrmDepoTalKarsila(ids, fisIds(0))
            Sbt.Yeni()
            ' The list reloads only when the dialog returns OK, so the updated issued and
            ' remaining quantities show up.
            If Sbt.ShowDialog = DialogResult.OK Then Liste()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            Dim Fm As New ObredexForms.FrmExport(GridViewTalepKalemListesi, "Depo Talep Kalem Listesi")
            Fm.Show()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

    Private Sub GridControl2_DoubleClick(sender As Object, e As EventArgs) Handles GridControl2.DoubleClick
        Try
            Dim fisID As Integer
            ' Opens the request form for the receipt of the focused row, using its TALHARFISID.
            fisID = CInt(GridViewTalepKalemListesi.GetFocusedRowCellValue("TALHARFISID"))
            Dim f As FrmDepoTalep
            f = New FrmDepoTalep()
            f.Eski(fisID)
            f.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Async Function ListeYenileAsync() As Task
        ' Yielding lets the caller's await return before the query runs. Under the UI
        ' synchronization context the rest resumes on the UI thread, where Liste runs
        ' synchronously and rebinds the grid.
        Await Task.Yield

        Liste()
    End Function

    Private Async Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            ' Refresh goes through the manager, not through a direct call to Liste, passing True
            ' to YenileAsync.
            Await ListeYenileme.YenileAsync(True)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
