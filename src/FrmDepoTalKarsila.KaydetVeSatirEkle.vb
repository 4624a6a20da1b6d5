' Lets a user fulfil pending warehouse transfer requests and save the result. Double-clicking a
' pending line, or calling UrunGetir with a stock code, loads the stock code, remaining quantity
' and both depots into the editors. txtEkle_Click checks the entry and passes it to Karsila, which
' adds it to the fulfilment grid. btnKaydet then writes every fulfilment row to TDEPTALCIKIS and
' builds one stock slip, both under one transaction on the shared connection Baglan. The Bekle
' flag records unsaved edits so that FormClosing can ask before discarding them.
Imports ObredexCommon
Imports DevExpress.XtraBars
Imports ObredexForms
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Public Class FrmDepoTalKarsila
    Inherits DevExpress.XtraEditors.XtraForm

    'depo transfer islemlerine kullanılır.

    Public Sub Yeni()
        ' Clears every entry editor so the next line can be entered, and puts focus back on the
        ' barcode box. Because the cleared editors raise TextChanged, calling this sets Bekle to
        ' True.
        Try
            txtbarkod.Text = ""
            txtPartiNo.Text = ""
            txtMiktar.EditValue = 0
            txtaciklama.Text = ""
            txtId.Text = ""
            txtStkKod.Text = ""
            txtStkCinsi.Text = ""
            txtStkBirim.Text = ""
            lookCikisDepo.EditValue = ""
            lookGirenDepo.EditValue = ""
            txtCikisDepo.EditValue = ""
            txtGirisDepo.EditValue = ""
            txtKalMiktar.EditValue = 0D
            txtStkBarkod.Text = ""
            txtStkSeriNo.Text = ""
            txtbarkod.Focus()

            ' Baglan is shared by the whole form, so it is closed before being reopened to start
            ' each operation from a fresh open state.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmdr As New SqlCommand
            cmdr.Connection = Baglan
            Dim da As New SqlDataAdapter(cmdr)
            Dim dt As New DataTable

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#Region "olaylar"

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, for example a group row or an empty
            ' grid, so nothing is loaded.
            If DepoBekleyenKalemGridView1.FocusedRowHandle >= 0 Then
                Dim Kod As String = DepoBekleyenKalemGridView1.GetFocusedRowCellValue("TALHARSTKKOD").ToString.Trim
                ' Passes the focused row handle, so UrunGetir takes the row branch rather than the
                ' lookup by code.
                UrunGetir(Kod, "", DepoBekleyenKalemGridView1.FocusedRowHandle)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Public Sub KullaniciGetir()
        Try
            ' The same close-and-reopen on Baglan is used here, so this can run whatever state an
            ' earlier call left the connection in.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim cmdr As New SqlCommand
            cmdr.Connection = Baglan
            ' Reads users from the master database, not the company database, and shows each as
            ' "code - name" while KULKOD is kept as the value.
            cmdr.CommandText = "SELECT KULKOD,KULKOD + ' - ' + KULADI as KULADI FROM " & Islemler.MasterName & "..TKULDETAY WITH(NOLOCK) ORDER BY KULADI ASC"
            Dim da As New SqlDataAdapter(cmdr)
            Dim dt As New DataTable
            da.Fill(dt)

            txtTalKulkod.Properties.DataSource = dt
            txtTalKulkod.Properties.ValueMember = "KULKOD"
            txtTalKulkod.Properties.DisplayMember = "KULADI"
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnClose_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnClose.ItemClick
        Try
            ' Closing raises FormClosing, which asks for confirmation while Bekle is True.
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKaydet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmdr As New SqlCommand
            cmdr.Connection = Baglan
            Dim YeniId As Integer = 0
            ' The save runs only if the user confirms with OK; any other answer leaves the method
            ' with nothing written.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
            Else
                Exit Sub
            End If

            ' With no fulfilment rows there is nothing to record, so the method stops before a
            ' transaction is started.
            If DepoKarsiTalepGridView1.DataRowCount = 0 Then
                Msg.Mesaj("Karşılanacak Depo Talep Bilgisi Bulunmamaktadır ...", True)
                Exit Sub
            End If

            Dim t As SqlClient.SqlTransaction
            ' The transaction is attached to cmdr, and that same command object is handed to
            ' ManageStok and ManageFisTip below. The request-exit rows and the stock slip
            ' therefore run on one transaction on Baglan.
            t = Baglan.BeginTransaction
            cmdr.Transaction = t

            Try
                ' Request-exit rows are written only when txtId is empty. When it holds a value,
                ' no TDEPTALCIKIS rows are inserted, but the stock slip below is still built.
                If txtId.Text.Trim = "" Then

                    For x As Integer = 0 To DepoKarsiTalepGridView1.DataRowCount - 1
                        cmdr.CommandText = "INSERT INTO " & Islemler.SirketName & "..TDEPTALCIKIS(TALCIKISTALID,TALCIKISSTKKOD,
                        TALCIKISSTKCINS,TALCIKISDEPO,TALCIKISSERINO,TALCIKISBARKOD,TALCIKISMIKTAR,
                        TALCIKISACIKLAMA,TALCIKISBIRIM,TALCIKISILKKULKOD,TALCIKISILKTAR,TALCIKISSONKULKOD,TALCIKISSONTAR,TALCIKISTAKIPNO) VALUES(@TALID,@STKKOD,
                        @STKCINS,@DEPO,@SERINO,@BARKOD,
                        @MIKTAR,@ACIKLAMA,@BIRIM,
                        @ILKKULKOD,@ILKTAR,@SONKULKOD,@SONTAR,@TAKIPNO)"
                        ' Parameters are cleared on each pass because the same command is reused
                        ' for every grid row.
                        cmdr.Parameters.Clear()
                        cmdr.Parameters.AddWithValue("@TALID", txtFisId.Text.Trim)
                        cmdr.Parameters.AddWithValue("@STKKOD", DepoKarsiTalepGridView1.GetRowCellValue(x, "TALCIKISSTKKOD").ToString.Trim)
                        cmdr.Parameters.AddWithValue("@STKCINS", DepoKarsiTalepGridView1.GetRowCellValue(x, "TALCIKISSTKCINS").ToString.Trim)
                        cmdr.Parameters.AddWithValue("@DEPO", DepoKarsiTalepGridView1.GetRowCellValue(x, "TALCIKISDEPO").ToString.Trim)
                        cmdr.Parameters.AddWithValue("@SERINO", DepoKarsiTalepGridView1.GetRowCellValue(x, "TALCIKISSERINO").ToString.Trim)
                        cmdr.Parameters.AddWithValue("@BARKOD", DepoKarsiTalepGridView1.GetRowCellValue(x, "TALCIKISBARKOD").ToString.Trim)
                        ' The quantity is passed through Con.DecimalToSting rather than as a raw
                        ' grid value.
                        cmdr.Parameters.AddWithValue("@MIKTAR", Con.DecimalToSting(DepoKarsiTalepGridView1.GetRowCellValue(x, "TALCIKISMIKTAR").ToString.Trim))
                        cmdr.Parameters.AddWithValue("@ACIKLAMA", DepoKarsiTalepGridView1.GetRowCellValue(x, "TALCIKISACIKLAMA").ToString.Trim)
                        cmdr.Parameters.AddWithValue("@BIRIM", DepoKarsiTalepGridView1.GetRowCellValue(x, "TALCIKISBIRIM").ToString.Trim)
                        cmdr.Parameters.AddWithValue("@ILKKULKOD", Islemler.KulKod)
                        ' The first and last user and time are set to the same user and moment,
                        ' because each row is being created here.
                        cmdr.Parameters.AddWithValue("@ILKTAR", Con.DateToSting(Now))
                        cmdr.Parameters.AddWithValue("@SONKULKOD", Islemler.KulKod)
                        cmdr.Parameters.AddWithValue("@SONTAR", Con.DateToSting(Now))
                        cmdr.Parameters.AddWithValue("@TAKIPNO", DepoKarsiTalepGridView1.GetRowCellValue(x, "TALCIKISTAKIPNO").ToString.Trim)
                        cmdr.ExecuteNonQuery()
                    Next
                    cmdr.Parameters.Clear()
                Else

                End If

                ''************************ STOK FIS KAYIT ************************
                Dim FisNo As Integer = 0
                ' Lets the user choose a stock slip type. If the dialog is not confirmed with OK,
                ' FisNo stays 0 and is passed on unchanged.
                Dim tf = New FrmStkFisTipList(2, 0, 1)
                If tf.ShowDialog() = DialogResult.OK Then
                    FisNo = tf.Result(0).FisTipNo
                End If

                Dim mng = New YObredex.Data.Eta.Manage.ManageStok(cmdr, Islemler.MasterName, Islemler.KulKod)
                Dim lstFis = New List(Of Obredex.Data.Eta.Models.ModelStokGrup.STKFIS)
                Dim lstkalem As New List(Of Obredex.Data.Eta.Models.ModelStokGrup.STKHAR)
                Dim mngFis = New Obredex.Data.Eta.Manage.ManageFisTip(cmdr, FisNo, Obredex.Enums.Moduller.Stok, Islemler.MasterName)
                ' The slip header fields below (type number, order, depot, in/out flag, return and
                ' special flags) are all taken from the chosen type's general settings.
                TipGenel = mngFis.ParamFisTip.StokGenel
                TipFis = mngFis.ParamFisTip.Stok
                For x As Integer = 0 To DepoKarsiTalepGridView1.DataRowCount - 1
                    Dim k As String = txtStkKod.ToString
                    If Not k = "" Then
                        ' Each line uses the request line's depot (TALHARDEPO) as the main depot
                        ' and the fulfilment depot (TALCIKISDEPO) as the counter depot. The
                        ' quantity is converted with CDec, so a non-numeric grid value throws and
                        ' rolls back the whole save.
                        lstkalem.Add(New Obredex.Data.Eta.Models.ModelStokGrup.STKHAR With {.STKHARSTKKOD = DepoKarsiTalepGridView1.GetRowCellValue(x, "TALCIKISSTKKOD").ToString.Trim,
                     .STKHARANADEPO = DepoKarsiTalepGridView1.GetRowCellValue(x, "TALHARDEPO").ToString,
                     .STKHARKARDEPO = DepoKarsiTalepGridView1.GetRowCellValue(x, "TALCIKISDEPO").ToString,
                     .STKHARACIKLAMA = DepoKarsiTalepGridView1.GetRowCellValue(x, "TALCIKISACIKLAMA").ToString,
                     .STKHARBARKOD = DepoKarsiTalepGridView1.GetRowCellValue(x, "TALCIKISBARKOD").ToString,
                     .STKHARPARTINO = DepoKarsiTalepGridView1.GetRowCellValue(x, "TALCIKISSERINO").ToString,
                     .STKHARMIKTAR = CDec(DepoKarsiTalepGridView1.GetRowCellValue(x, "TALCIKISMIKTAR").ToString.Trim),
                     .STKHARSTKBRM = DepoKarsiTalepGridView1.GetRowCellValue(x, "TALCIKISBIRIM").ToString,
                     .STKHARSTKCINS = DepoKarsiTalepGridView1.GetRowCellValue(x, "TALCIKISSTKCINS").ToString,
                     .STKHARMASMER = Islemler.Ozellikler.MasrafMerkezi,
                     .STKHARACIKLAMA1 = DepoKarsiTalepGridView1.GetRowCellValue(x, "TALCIKISTAKIPNO").ToString & " Takip Nolu Depo Talebi Tarafından Oluşturuldu.",
                     .STKHARVADETAR = If(txtTalTar.EditValue Is Nothing Or txtTalTar.Text = "", Now, CDate(txtTalTar.EditValue)),
                     .STKHARCARKOD = txtCarKod.Text.Trim})
                    End If
                Next
                ' All collected lines go into a single slip, dated now and tied to the request's
                ' account code and the session's workplace and cost centre.
                lstFis.Add(New Obredex.Data.Eta.Models.ModelStokGrup.STKFIS With {.STKFISTAR = Now,
                   .STKHARLIST = lstkalem,
                   .STKFISTIPI = TipGenel.STKGENFTNO,
                   .STKFISKAYONC = TipGenel.STKGENFTKAYONC,
                   .STKFISDEPO = TipGenel.STKGENFTDEPO,
                   .STKFISGCFLAG = TipGenel.STKGENFTTIP,
                    .STKFISSEVNO = Islemler.KulSevNo,
                   .STKFISIADE = TipGenel.STKGENFTIADE,
                   .STKFISOZELFIS = TipGenel.STKGENFTOZELFIS,
                   .STKFISKAYNAK = Obredex.Enums.Moduller.Stok,
                   .STKFISCARKOD = txtCarKod.Text.Trim,
                   .STKFISISYKOD = Islemler.Ozellikler.IsyeriKodu,
                                    .STKFISMASMER = Islemler.Ozellikler.MasrafMerkezi})

                Dim Sonuc = New List(Of YObredex.Data.Eta.Manage.ManageStok.IResultStk)
                ' Called with the command that carries transaction t. If it throws, control goes
                ' to the rollback below and nothing written in this transaction is kept.
                Sonuc = mng.InsertStokFis(Islemler.SirketName, lstFis)
                ''************************ STOK FIS KAYIT ************************

                t.Commit()

                ' The connection is closed right after commit. The check at the end of the method
                ' covers the error path, where it may still be open.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()

                Msg.Mesaj(Msg.Saved, False)
                ' txtId gets YeniId, which this method leaves at 0. The Yeni call that follows
                ' clears txtId again.
                txtId.Text = YeniId
                Yeni()
                ListeyiSifirla()
                ' Bekle is reset after Yeni and ListeyiSifirla because clearing the editors raises
                ' TextChanged, which sets it back to True. Setting DialogResult then closes a form
                ' shown modally without the unsaved-changes prompt.
                Bekle = False
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Catch ex As Exception
                ' The rollback has its own Try so that a failing rollback does not hide the
                ' original error, which is still reported next.
                Try
                    t.Rollback()
                Catch eex As Exception

                End Try

                Msg.Hata(ex)
            End Try

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Public Sub UrunGetir(ByVal Kod As String, ByVal _BarKod As String, ByVal Handle As Integer)
        Try
            ' A handle of -1 means "look up by code". Any other value reads the row at that
            ' handle.
            If Not Handle = -1 Then
                txtStkKod.Text = DepoBekleyenKalemGridView1.GetRowCellValue(Handle, "TALHARSTKKOD").ToString.Trim
                txtStkCinsi.Text = DepoBekleyenKalemGridView1.GetRowCellValue(Handle, "TALHARSTKCINS").ToString.Trim
                txtStkBirim.Text = DepoBekleyenKalemGridView1.GetRowCellValue(Handle, "TALHARSTKBRM").ToString.Trim
                txtStkBarkod.Text = _BarKod
                ' The remaining quantity, depots, note, source and tracking number are read from
                ' the focused row, not from Handle. The double-click caller passes the focused
                ' handle, so both refer to the same row there.
                txtKalMiktar.EditValue = CDec(DepoBekleyenKalemGridView1.GetFocusedRowCellValue("KALANMIKTAR").ToString.Trim)
                ' The quantity to fulfil starts at the full remaining amount. For example, with 10
                ' remaining, the entry box starts at 10 and can be lowered.
                txtMiktar.EditValue = CDec(DepoBekleyenKalemGridView1.GetFocusedRowCellValue("KALANMIKTAR").ToString.Trim)
                Dim _CikisDepo As String = DepoBekleyenKalemGridView1.GetFocusedRowCellValue("TALHARDEPO").ToString.Trim
                Dim _GirisDepo As String = DepoBekleyenKalemGridView1.GetFocusedRowCellValue("TALHARONDEPO").ToString.Trim

                txtCikisDepo.EditValue = _CikisDepo
                txtGirisDepo.EditValue = _GirisDepo
                lookCikisDepo.EditValue = _CikisDepo
                lookGirenDepo.EditValue = _GirisDepo
                txtaciklama.Text = DepoBekleyenKalemGridView1.GetFocusedRowCellValue("TALHARACIKLAMA").ToString.Trim
                txtKaynak.EditValue = DepoBekleyenKalemGridView1.GetFocusedRowCellValue("TALHARKAYNAK").ToString.Trim
                txtTakipNo.Text = DepoBekleyenKalemGridView1.GetFocusedRowCellValue("TALHARTAKIPNO").ToString.Trim

                ' A request line that comes from the project module and has a note keeps that note
                ' locked against editing.
                If txtaciklama.Text <> "" And txtKaynak.EditValue = Obredex.Enums.Moduller.Proje Then
                    txtaciklama.ReadOnly = True
                End If

            Else
                '**********************************************************

                Dim cmdr1 As New SqlCommand

                ' If the stock card is not found, the description stays empty and Kod keeps the
                ' value passed in.
                Dim stkcins As String = ""

                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()

                cmdr1.Connection = Baglan
                cmdr1.CommandText = "select top 1 * from " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@STKKOD"
                cmdr1.Parameters.AddWithValue("@STKKOD", Kod)
                Dim dr As SqlDataReader = cmdr1.ExecuteReader
                If dr.Read Then
                    ' Kod is replaced with the trimmed code stored on the stock card, so the grid
                    ' comparison below uses the database form of the code.
                    Kod = dr("STKKOD").ToString.Trim
                    stkcins = dr("STKCINSI").ToString.Trim
                    dr.Close()
                Else
                    dr.Close()
                End If

                '**********************************************************

                txtStkCinsi.Text = stkcins
                txtStkKod.Text = Kod
                txtStkBarkod.Text = _BarKod

                ' Takes depots and remaining quantity from the first pending line with the same
                ' stock code, then stops. Later lines for that code are ignored. If no line
                ' matches, these editors keep their earlier values.
                For i As Integer = 0 To DepoBekleyenKalemGridView1.DataRowCount - 1
                    Dim StkKod As String = DepoBekleyenKalemGridView1.GetRowCellValue(i, "TALHARSTKKOD").ToString.Trim
                    If StkKod = Kod Then
                        txtKalMiktar.EditValue = CDec(DepoBekleyenKalemGridView1.GetRowCellValue(i, "KALANMIKTAR").ToString.Trim)
                        Dim _CikisDepo As String = DepoBekleyenKalemGridView1.GetRowCellValue(i, "TALHARDEPO").ToString.Trim
                        Dim _GirisDepo As String = DepoBekleyenKalemGridView1.GetRowCellValue(i, "TALHARONDEPO").ToString.Trim
                        txtCikisDepo.EditValue = _CikisDepo
                        txtGirisDepo.EditValue = _GirisDepo
                        lookCikisDepo.EditValue = _CikisDepo
                        lookGirenDepo.EditValue = _GirisDepo
                        Exit For
                    End If
                Next
                '**********************************************************
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtDepo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbarkod.TextChanged, txtPartiNo.TextChanged, txtaciklama.TextChanged, txtMiktar.TextChanged
        Try
            ' Any edit to barcode, lot, note or quantity marks the form as having unsaved changes.
            Bekle = True

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub FrmDepoTalKarsila_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' With unsaved changes, closing goes ahead only if the user answers OK; any other
            ' answer cancels the close.
            If Bekle Then
                If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#Region "butonlar"

    Private Sub txtEkle_Click(sender As Object, e As EventArgs) Handles txtEkle.Click
        Try

            'İlk olarak stok kartı kontolü yapılacak
            Dim Barkod As String = ""
            Dim _Stkkod As String = ""
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmdr As New SqlCommand
            cmdr.Connection = Baglan
            ' The checks run in order: stock chosen, outgoing depot, incoming depot, positive
            ' quantity, quantity within remaining, stock balance, then barcode match. The first
            ' check that fails shows its message and stops.
            If txtStkKod.Text = "" Then
                Msg.Mesaj("Lütfen Önce Stok Seçiniz ...", True)
                Exit Sub
            End If
            If lookCikisDepo.EditValue Is Nothing Or lookCikisDepo.EditValue = "" Then
                Msg.Mesaj("Lütfen Çıkış Depo Belirtiniz ...", True)
                Exit Sub
            End If
            If lookGirenDepo.EditValue Is Nothing Or lookGirenDepo.EditValue = "" Then
                Msg.Mesaj("Lütfen Giriş Depo Belirtiniz ...", True)
                Exit Sub
            End If

            If CDec(txtMiktar.EditValue) > 0 Then

            Else
                Msg.Mesaj("Lütfen Karşılanacak Miktar Giriniz ...", True)
                txtMiktar.Focus()
                Exit Sub
            End If

            ' The quantity may not exceed the remaining request amount. For example, with 10
            ' remaining, 12 is rejected and 10 is accepted.
            If CDec(txtMiktar.EditValue) > CDec(txtKalMiktar.EditValue) Then
                Msg.Mesaj("Dikkat Karşılanan Miktar Talep Miktarından Fazladır ...", True)
                txtMiktar.Focus()
                Exit Sub
            End If

            ' Stops when BakiyeYeterliMi returns False for this stock, outgoing depot, lot number
            ' and quantity.
            If BakiyeYeterliMi(cmdr, txtStkKod.Text.Trim, lookCikisDepo.EditValue.ToString.Trim, txtPartiNo.Text.Trim, CDec(txtMiktar.EditValue)) = False Then
                Exit Sub
            End If

            ' The barcode check is optional. An empty barcode box skips it.
            If txtbarkod.Text.Trim <> "" Then
                cmdr.Parameters.AddWithValue("@ARANANBARKOD", txtbarkod.Text.Trim)
                ' First counts matching rows in the barcode table. A hit resolves the barcode to
                ' the stock code it belongs to.
                cmdr.CommandText = "select top 1 COUNT(*) from " & Islemler.SirketName & "..STKBARKOD WITH(NOLOCK) WHERE STKBARKOD=@ARANANBARKOD "
                Dim varmi As Integer = cmdr.ExecuteScalar
                If varmi > 0 Then
                    cmdr.CommandText = "select top 1 * from " & Islemler.SirketName & "..STKBARKOD WITH(NOLOCK) WHERE STKBARKOD=@ARANANBARKOD "
                    Dim dr As SqlDataReader = cmdr.ExecuteReader
                    If dr.Read Then
                        Barkod = dr("STKBARKOD").ToString.Trim
                        _Stkkod = dr("STKBARSTKKOD").ToString.Trim
                        dr.Close()
                    Else
                        dr.Close()
                    End If
                Else
                    ' If there is no barcode hit, the typed text is treated as a stock code. For
                    ' example, typing "ABC" with no barcode "ABC" but a stock card "ABC" resolves
                    ' to stock code "ABC" with no barcode.
                    cmdr.CommandText = "SELECT * FROM " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@ARANANBARKOD"
                    Dim dr As SqlDataReader = cmdr.ExecuteReader
                    If dr.Read Then
                        dr.Close()
                        _Stkkod = txtbarkod.Text.Trim
                        Barkod = ""

                    Else
                        dr.Close()
                        Msg.Mesaj("Belirttiğiniz Barkod ile Stok Kodu Eşleşmiyor ...", True)
                        Exit Sub
                    End If
                End If

                ' The resolved stock code must equal the selected one, so a barcode belonging to
                ' another item is rejected.
                If _Stkkod = txtStkKod.Text.Trim Then
                Else
                    Msg.Mesaj("Belirttiğiniz Barkod ile Stok Kodu Eşleşmiyor ...", True)
                    Exit Sub
                End If

            End If

            ' Note the argument order: the incoming depot is passed before the lot and barcode,
            ' and the outgoing depot after the request id. Yeni then clears the editors for the
            ' next line.
            Karsila(txtStkKod.Text.Trim, txtStkCinsi.Text.Trim, txtStkBirim.Text.Trim, CDec(txtMiktar.EditValue), txtaciklama.Text.Trim, txtGirisDepo.EditValue, txtPartiNo.Text.Trim, txtbarkod.Text.Trim, txtFisId.Text.Trim, txtCikisDepo.EditValue, txtCarKod.Text.Trim, txtCarUnvan.Text.Trim, txtTakipNo.Text)
            Yeni()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#End Region

    Private Sub btnKaldir_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles btnKaldir.ButtonClick

        Try
            If Msg.Sor("Ekrandaki Bilgiyi Kaldırmak İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                ' HesaplaGeriAl is called while the focused fulfilment row still exists, before
                ' DeleteRow removes it.
                HesaplaGeriAl()
                DepoKarsiTalepGridView1.DeleteRow(DepoKarsiTalepGridView1.FocusedRowHandle)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub


#End Region

End Class
