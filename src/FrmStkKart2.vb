' Edits one stock card (code, name, unit, VAT rate, sale price and barcode) stored in the company
' database's STKKART, STKFIYAT and STKBARKOD tables. A card is either loaded by code through Eski,
' which sets the status box to "Eski" and locks the code, or started blank through Yeni, which
' sets it to "Yeni". The save, delete and code-lookup handlers all branch on that status text. The
' Bekle flag is set by any edit and cleared after a load, reset or save, and it decides whether
' closing or switching cards asks first. Saving writes the card, its sale price, its barcode and a
' company log entry in one transaction, while deleting is refused for a card that has STKHAR
' movements.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Public Class FrmStkKart2
    ''' <summary>
    ''' True while the shown card has edits not yet saved; Degisti sets it and Eski, Yeni and a
    ''' successful save clear it.
    ''' </summary>
    Dim Bekle As Boolean = False
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' Shares the connection string of Islemler.Command; each handler closes it if open, reopens it
    ''' and closes it again when done.
    ''' </summary>
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    ''' <summary>
    ''' Used only to write the company log entry at the end of a save.
    ''' </summary>
    Dim General As New Obredex.Data.Eta.Genel(Islemler.Command)


    Sub New()

        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra başlatma kodunu ekleyin.
        Dim f As New Obredex.Data.Eta.Repository.StkBirimCombo(Islemler.Command, txtbirim1)
        ' Values set while the form is built are not edits.
        Bekle = False


    End Sub

    Sub Eski(ByVal _StkKod As String)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim kmt As New SqlCommand
            kmt.Connection = Baglan
            kmt.CommandText = "select top 1 * from " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@StkKod"
            kmt.Parameters.AddWithValue("@StkKod", _StkKod)
            Dim dr As SqlDataReader = kmt.ExecuteReader
            If dr.Read Then
                txtstkkod.Text = dr("STKKOD").ToString.Trim
                txtbirim1.Text = dr("STKBIRIM").ToString.Trim
                txtstkcinsi.Text = dr("STKCINSI").ToString.Trim
                ' The card stores a VAT section number, not a rate; it is kept so the rate can be
                ' looked up after the reader closes.
                Dim StkGenKdvNo As Integer = dr("STKGENKDVNO").ToString.Trim
                ' The reader is closed before each new query, because by default a connection
                ' allows only one open reader.
                dr.Close()
                ' KDVKISIM sits in the master database, not the company one, and the editor shows
                ' the rate KDVKISORAN; saving maps that rate back to a section number.
                kmt.CommandText = "SELECT top 1 * FROM " & Islemler.MasterName & "..KDVKISIM WHERE KDVKISNO=@KdvNo"
                kmt.Parameters.AddWithValue("@KdvNo", CStr(StkGenKdvNo))
                dr = kmt.ExecuteReader
                If dr.Read Then
                    stkkdvno.EditValue = CDec(dr("KDVKISORAN").ToString)
                    dr.Close()
                Else
                    dr.Close()
                    stkkdvno.EditValue = 0D
                End If
                ' Price number 2 is the sale price that the save handler deletes and rewrites, so
                ' the price shown here is the one saving replaces.
                kmt.CommandText = "SELECT TOP 1 STKFIYTUTAR FROM " & Islemler.SirketName & "..STKFIYAT WHERE STKFIYNO=2 AND STKFIYSTKKOD=@StkKod"
                dr = kmt.ExecuteReader
                If dr.Read Then
                    txtSatis.EditValue = CDec(dr("STKFIYTUTAR").ToString)
                    dr.Close()
                Else
                    dr.Close()
                    txtSatis.EditValue = 0D
                End If
                kmt.CommandText = "SELECT TOP 1 STKBARKOD FROM " & Islemler.SirketName & "..STKBARKOD WHERE  STKBARSTKKOD=@StkKod"
                dr = kmt.ExecuteReader
                If dr.Read Then
                    txtBarkod.Text = dr("STKBARKOD").ToString
                    dr.Close()
                Else
                    dr.Close()
                    txtBarkod.Text = ""
                End If
                ' Setting the status to "Eski" fires txtDurum_TextChanged, which makes the code
                ' box read-only for a loaded card.
                txtDurum.Text = "Eski"
                txtstkkod.Focus()
                ' Cleared last, because filling the editors above fires Degisti and would
                ' otherwise leave a freshly loaded card marked as edited.
                Bekle = False
            Else
                dr.Close()
                ' An unknown code leaves the editors as they were and shows only a warning.
                Msg.Mesaj("Stok Sistemde Bulunamadı ...", True)
                Exit Sub
            End If
        Catch ex As Exception
            Msg.Hata(ex)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Puts the form into new-card mode: the fields are emptied, the unit defaults to ADET and the
    ''' label count to 1, and clearing Bekle afterwards means these resets do not count as edits.
    ''' </summary>
    Sub Yeni()
        Try
            txtstkkod.Text = ""
            txtbirim1.Text = "ADET"
            txtstkcinsi.Text = ""
            stkkdvno.EditValue = 0D
            txtSatis.EditValue = 0D
            txtDurum.Text = "Yeni"
            txtBarkod.Text = ""
            txtstkkod.Focus()
            txtSayi.EditValue = 1
            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
            Exit Sub

        End Try
    End Sub
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs)
        Try

            Me.Close()


        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtstkkod_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtstkkod.KeyDown
        Try
            ' Only Enter and Tab trigger the lookup; any other key is left to the editor.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            Else
                Exit Sub
            End If
            ' A loaded card's code is read-only and already matches, so the lookup only runs in
            ' new-card mode.
            If txtDurum.Text.Trim = "Eski" Then Exit Sub
            Dim Stokkod As String = ""
            If txtstkkod.Text.Trim <> "" Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim kmt As New SqlCommand
                kmt.Connection = Baglan
                kmt.CommandText = "select TOP 1 STKKOD from " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@StkKod"
                kmt.Parameters.AddWithValue("@StkKod", txtstkkod.Text.Trim)
                Dim dr As SqlDataReader = kmt.ExecuteReader
                If dr.Read Then
                    Stokkod = dr("STKKOD").ToString.Trim

                End If
                dr.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' Unlike the Leave handler, an existing code typed here is opened straight away
                ' without asking, behind a wait form.
                If Stokkod <> "" Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm("Lütfen Bekleyiniz", "Yükleniyor ...")
                    Eski(Stokkod)
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closing asks for confirmation only when Bekle shows unsaved edits; any answer other than OK
    ''' keeps the form open.
    ''' </summary>
    Private Sub FrmStkKart2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try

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
            Exit Sub
        End Try
    End Sub

    Private Sub txtstkkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtstkkod.ButtonClick
        Try
            Try
                ' Button 0 opens the stock list for picking a card, and button 1 fills the code
                ' box with a suggested code.
                If e.Button.Index = 0 Then
                    Dim f As New FrmListStk(True)
                    If f.ShowDialog = DialogResult.OK Then
                        ' Picking another card would discard unsaved edits, so the user must
                        ' confirm first.
                        If Bekle Then
                            If Msg.Sor(Msg.AskNew, True) = DialogResult.OK Then

                            Else
                                Exit Sub
                            End If
                        End If
                        Eski(f.Result(0).StkKod.ToString.Trim)
                    End If
                ElseIf e.Button.Index = 1 Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim kmt As New SqlCommand
                    kmt.Connection = Baglan
                    Dim dr As SqlDataReader = Nothing
                    ' With an empty code box, the suggestion is the record code from the newest
                    ' stock-module SIRKETLOG row with topic 1 and record type 1, ordered by
                    ' SIRLOGILKTAR.
                    If txtstkkod.Text.Trim = "" Then
                        kmt.CommandText = "SELECT TOP 1 SIRLOGKYTKODU FROM " & Islemler.SirketName & "..SIRKETLOG WITH(NOLOCK) WHERE SIRLOGMODUL='" & Obredex.Enums.Moduller.ETA_STOK & "' AND SIRLOGKONU=1 AND SIRLOGKYTTIPI=1 ORDER BY SIRLOGILKTAR DESC"
                        dr = kmt.ExecuteReader
                        If dr.Read Then
                            txtstkkod.Text = dr("SIRLOGKYTKODU").ToString.Trim
                            dr.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Else
                            dr.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        End If
                    Else

                        ' A typed code is used as a prefix with "*" acting as a wildcard: "AB*1"
                        ' becomes the pattern AB%1%, and the highest matching STKKOD is put in the
                        ' box. MAX yields one row even when nothing matches, and its NULL value
                        ' turns into an empty string.
                        kmt.CommandText = "SELECT MAX(STKKOD) AS STKKOD from " & Islemler.SirketName & "..STKKART WITH(NOLOCK)  WHERE STKKOD LIKE @StkKod + '%'"
                        kmt.Parameters.AddWithValue("@StkKod", txtstkkod.Text.Trim.Replace("*", "%"))
                        dr = kmt.ExecuteReader
                        If dr.Read Then
                            txtstkkod.Text = dr("STKKOD").ToString.Trim
                            dr.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Else
                            dr.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        End If

                    End If
                End If
            Catch ex As Exception
                Msg.Hata(ex)
                Exit Sub
            End Try

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Locks the code of a loaded card, so save and delete always act on the code that Eski read.
    ''' </summary>
    Private Sub txtDurum_TextChanged(sender As Object, e As EventArgs) Handles txtDurum.TextChanged
        Try
            If txtDurum.Text.Trim = "Eski" Then
                txtstkkod.Properties.ReadOnly = True
            Else
                txtstkkod.Properties.ReadOnly = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
            Exit Sub

        End Try
    End Sub

    Private Sub FrmStkKart2_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            txtstkkod.Focus()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same lookup as the Enter/Tab handler, but here an existing code is opened only after the
    ''' user confirms.
    ''' </summary>
    Private Sub txtstkkod_Leave(sender As Object, e As EventArgs) Handles txtstkkod.Leave
        Try
            If txtDurum.Text = "Eski" Then Exit Sub
            Dim Stokkod As String = ""
            If txtstkkod.Text.Trim <> "" Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim kmt As New SqlCommand
                kmt.Connection = Baglan
                kmt.CommandText = "select TOP 1 STKKOD from " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@StkKod"
                kmt.Parameters.AddWithValue("@StkKod", txtstkkod.Text.Trim)
                Dim dr As SqlDataReader = kmt.ExecuteReader
                If dr.Read Then
                    Stokkod = dr("STKKOD").ToString.Trim

                End If
                dr.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                If Stokkod <> "" Then
                    If Msg.Sor("Stok Kartı Bulundu Açmak İster Misiniz ...", False) = DialogResult.OK Then
                        Eski(Stokkod)
                    Else

                    End If
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Builds a 13-digit barcode from the fixed prefix 869173 and the stock code, then appends a
    ''' check digit.
    ''' </summary>
    Private Sub txtBarkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtBarkod.ButtonClick
        Try
            Dim random As New Random()

            ' Sabit parçaları belirle
            Dim firmaKod As String = "869" ' Türkiye için standart
            Dim firmaUnvan As String = "173" ' Firmaya özel sabit

            ' Dinamik kısmı oluştur ve sabit kısımlarla birleştir
            Dim randomPart As String = ""
            ' A code with a non-digit character makes Integer.Parse below throw, and the error is
            ' shown by Msg.Hata instead of filling the box.
            Dim ProductcCode As String = txtstkkod.Text.Trim
            ' Codes shorter than six characters get random digits appended up to six, so two
            ' clicks can give different barcodes.
            If ProductcCode.Length < 6 Then
                For i As Integer = ProductcCode.Length + 1 To 6
                    ProductcCode += random.Next(0, 10).ToString()
                Next
            End If

            ' Tam barkod dizisini oluştur
            Dim barkod As String = firmaKod & firmaUnvan & ProductcCode ' Toplams 12 hane olacak

            ' Barkod uzunluğunu kontrol et
            If barkod.Length <> 12 Then
                ' The prefix is six digits and short codes are padded to six, so only a code
                ' longer than six characters ends up here; 123456 gives 869173123456.
                Throw New Exception("Barkod uzunluğu 12 haneli olmalıdır.")
            End If

            ' Kontrol karakteri hesaplama
            Dim toplam As Integer = 0
            ' Digits in odd positions count once and digits in even positions count three times.
            ' For 869173123456 that gives 8+9+7+1+3+5=33 plus 3×(6+1+3+2+4+6)=66, a total of 99.
            For i As Integer = 1 To 12
                Dim sayi As Integer = Integer.Parse(barkod(i - 1).ToString())
                If i Mod 2 = 0 Then
                    toplam += sayi * 3
                Else
                    toplam += sayi
                End If
            Next

            ' The check digit brings the total up to the next multiple of 10, so 99 gives 1 and
            ' the barcode 8691731234561; the outer Mod turns a total already ending in 0 into 0
            ' rather than 10.
            Dim kontrolKarakteri As Integer = (10 - (toplam Mod 10)) Mod 10

            ' Barkodun sonuna kontrol karakterini ekle
            barkod &= kontrolKarakteri.ToString()

            ' Barkodu ekrana yazdır


            txtBarkod.Text = barkod

        Catch ex As Exception
            Msg.Hata(ex)
            Exit Sub

        End Try
    End Sub

    ''' <summary>
    ''' Handles both Save and Save-and-New. The checks run first, then every write happens in one
    ''' transaction, so a failure at any step rolls back the card, price and barcode changes
    ''' together.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick, btnKaydetYeni.ItemClick
        Try
            ' Apostrophes are stripped from the name before it is saved.
            txtstkcinsi.Text = txtstkcinsi.Text.Replace("'", "")
            If txtstkkod.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Stok Kodu Girişi Yapınız ...", True)
                txtstkkod.Focus()
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim kmt As New SqlCommand
            kmt.Connection = Baglan
            ' These parameters stay on the one command for every later statement; @KdvOran,
            ' @KdvNo, @ItemNo and the others are added as they are needed.
            kmt.Parameters.AddWithValue("@StkKod", txtstkkod.Text.Trim)
            kmt.Parameters.AddWithValue("@Barkod", txtBarkod.Text.Trim)
            Dim dr As SqlDataReader = Nothing

            ' A new card must not reuse an existing code; a loaded card skips this check because
            ' its code cannot change.
            If txtDurum.Text = "Eski" Then

            Else
                kmt.CommandText = "SELECT TOP 1 STKKOD FROM  " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@StkKod"
                dr = kmt.ExecuteReader
                If dr.Read Then
                    dr.Close()
                    Msg.Mesaj("Belirtmiş Olduğunuz Stok Kodu Sistemde Daha Önce Tanımlanmıştır ...", True)
                    txtstkkod.Focus()
                    Baglan.Close()
                    Exit Sub
                End If
                dr.Close()
            End If

            ' A new card with an empty barcode skips the check, but an existing card is checked
            ' even when its barcode box is empty.
            If txtDurum.Text = "Eski" OrElse txtBarkod.Text <> "" Then

                ' This check runs for an existing card and for a new card with a barcode, and
                ' ignores that card's own barcode.
                kmt.CommandText = "select TOP 1  STKBARKOD from " & Islemler.SirketName & "..STKBARKOD WITH(NOLOCK) WHERE STKBARSTKKOD<>@StkKod AND STKBARKOD=@Barkod"
                dr = kmt.ExecuteReader
                If dr.Read Then
                    dr.Close()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj("Belirtmiş Olduğunuz Barkod Daha Önce Tanımlanmış ...", True)
                    Exit Sub
                End If
                dr.Close()
            End If

            Dim kmTrans As SqlTransaction = Baglan.BeginTransaction
            kmt.Transaction = kmTrans
            Try
                Dim st As String
                ' The unit is saved only when it matches a combo item; free text typed into the
                ' unit box is saved as an empty unit.
                If txtbirim1.SelectedItem Is Nothing Then
                    st = ""
                Else
                    st = txtbirim1.Text.Trim
                End If
                Dim KdvNo As Integer = 0
                If stkkdvno.EditValue Is Nothing Then
                    KdvNo = 0
                Else
                    If stkkdvno.EditValue.ToString = "" Then
                        KdvNo = 0
                    Else
                        ' The editor holds a rate, and CInt rounds it; for example a rate of 18 is
                        ' looked up as KDVKISORAN='18' and replaced by that row's KDVKISNO.
                        KdvNo = CInt(stkkdvno.EditValue)
                    End If
                End If
                ' A rate of 0 is stored as section 0 without a lookup, and a rate with no matching
                ' row is stored as the rate value itself.
                If KdvNo = 0 Then
                Else
                    kmt.CommandText = "SELECT top 1 KDVKISNO FROM " & Islemler.MasterName & "..KDVKISIM WITH(NOLOCK)
WHERE KDVKISORAN=@KdvOran"
                    kmt.Parameters.AddWithValue("@KdvOran", CStr(KdvNo))
                    dr = kmt.ExecuteReader
                    If dr.Read Then
                        KdvNo = dr("KDVKISNO").ToString
                        dr.Close()
                    Else
                        dr.Close()
                    End If
                End If

                kmt.Parameters.AddWithValue("@StkCinsi", txtstkcinsi.Text.Trim)
                kmt.Parameters.AddWithValue("@StkBirim", st)
                kmt.Parameters.AddWithValue("@KdvNo", CStr(KdvNo))
                ' Updating sets STKOTOCIKFIY to '2' as the insert does; an insert also records the
                ' user's STKSEVNO and sets STKCALFLAG to 1.
                If txtDurum.Text = "Eski" Then
                    kmt.CommandText = "UPDATE " & Islemler.SirketName & "..STKKART 
SET STKCINSI=@StkCinsi,STKBIRIM=@StkBirim,STKGENKDVNO=@KdvNo,STKOTOCIKFIY='2' where STKKOD=@StkKod"
                Else
                    kmt.Parameters.AddWithValue("@KulSevNo", CStr(Islemler.KulSevNo))
                    kmt.CommandText = "INSERT INTO " & Islemler.SirketName & "..STKKART(STKKOD,STKCINSI,STKBIRIM,STKGENKDVNO,STKSEVNO,STKCALFLAG,STKOTOCIKFIY)
VALUES(@StkKod,@StkCinsi,@StkBirim,@KdvNo,
@KulSevNo,1,'2')"
                End If
                kmt.ExecuteNonQuery()
                ' The old sale price rows are deleted before one new row is written, so saving
                ' twice does not pile up price rows.
                kmt.CommandText = "delete from " & Islemler.SirketName & "..STKFIYAT WHERE STKFIYNO='" & Obredex.Enums.FiyatNo.Satis & "' AND STKFIYSTKKOD=@StkKod"
                kmt.ExecuteNonQuery()
                ' Takes the highest item number left for this code after the delete, or 0 when
                ' none is left, and uses it unchanged as the new row's STKFIYITEMNO.
                kmt.CommandText = "SELECT ISNULL(max(STKFIYITEMNO),0) STKFIYITEMNO FROM " & Islemler.SirketName & "..STKFIYAT WITH(NOLOCK) WHERE STKFIYSTKKOD=@StkKod"
                Dim fiyitemno As Integer = kmt.ExecuteScalar()
                kmt.Parameters.AddWithValue("@ItemNo", CStr(fiyitemno))
                ' An empty or null price is saved as 0; otherwise the decimal is written with a
                ' dot, so 12,50 shown in a comma culture is sent as 12.50.
                kmt.Parameters.AddWithValue("@Tutar", CStr(If(txtSatis.EditValue Is Nothing, 0, If(txtSatis.EditValue.ToString.Trim = "", 0, CDec(txtSatis.EditValue.ToString).ToString.Replace(",", ".")))))
                kmt.CommandText = "INSERT INTO " & Islemler.SirketName & "..STKFIYAT([STKFIYSTKKOD],[STKFIYNO],
[STKFIYITEMNO], [STKFIYTUTAR],[STKFIYKDVNO] ,[STKFIYKONTFLAG])
VALUES(@StkKod,2,@ItemNo,@Tutar,@KdvNo,1)"
                kmt.ExecuteNonQuery()
                If txtBarkod.Text <> "" Then
                    ' The delete removes only this exact barcode-and-card pair, so other barcodes
                    ' of the card stay and saving twice does not duplicate the row.
                    kmt.CommandText = "delete from " & Islemler.SirketName & "..STKBARKOD WHERE STKBARKOD=@Barkod AND STKBARSTKKOD=@StkKod"
                    kmt.ExecuteNonQuery()
                    kmt.CommandText = "INSERT INTO " & Islemler.SirketName & "..STKBARKOD(STKBARKOD,
            STKBARSTKKOD,STKBARKATSAYI,STKBARBOYUT1,STKBARBOYUT2,STKBARFIYTIP,STKBARITEMNO) VALUES(@Barkod,@StkKod,
            '1','0','0','" & Obredex.Enums.StkBarFiyTip.Aciklama & "','0')"
                    kmt.ExecuteNonQuery()

                End If
                ' The log entry is written before the commit, so it is part of the same save.
                General.SetSirketLog(Obredex.Enums.Moduller.ETA_STOK, Islemler.KulKod, 0, txtstkkod.Text.Trim, Obredex.Enums.Eta.SirlogKytTipi.Kart, Obredex.Enums.Eta.SirlogKonu.Kaydet)
                kmTrans.Commit()
                Bekle = False
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' Save-and-New clears the form for the next card; plain Save keeps the card shown
                ' and reports success.
                If e.Item.Name = btnKaydetYeni.Name Then
                    Yeni()
                Else
                    Msg.Mesaj(Msg.Saved, False)
                End If
            Catch ex As Exception
                Try
                    ' A rollback failure is ignored, so the user sees the original error.
                    kmTrans.Rollback()
                Catch

                End Try
                Msg.Hata(ex)
                Exit Sub

            End Try
        Catch ex As Exception
            Msg.Hata(ex)
            Exit Sub
        End Try
    End Sub

    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            ' Starting a new card discards unsaved edits only after the user agrees.
            If Bekle Then
                If Msg.Sor(Msg.AskNew, True) = DialogResult.OK Then

                Else
                    Exit Sub
                End If
            End If
            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
            Exit Sub
        End Try
    End Sub

    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            ' Only a card loaded with Eski can be deleted, and the user must confirm.
            If txtDurum.Text.Trim = "Yeni" Then
                Msg.Mesaj("Kayıt Edilmemiş Stok Kartını Silemezsiniz ...", True)
                Exit Sub
            End If
            If txtDurum.Text = "Eski" Then
                If Msg.Sor(Msg.AskDelete, True) = DialogResult.OK Then

                Else
                    Exit Sub
                End If
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim kmt As New SqlCommand
            kmt.Connection = Baglan
            kmt.CommandText = "SELECT * FROM " & Islemler.SirketName & "..STKHAR WHERE STKHARSTKKOD=@StkKod"
            kmt.Parameters.AddWithValue("@StkKod", txtstkkod.Text.Trim)
            Dim dr As SqlDataReader = kmt.ExecuteReader
            ' Any STKHAR row for the code blocks the delete.
            If dr.Read Then
                dr.Close()
                Msg.Mesaj("Hareket Görmüş Stok Kartında Silme İşlemi Gerçekleştirilemez...", True)
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Exit Sub
            Else
                dr.Close()
                ' The STKKART, STKFIYAT and STKBARKOD rows are removed, each as its own statement
                ' outside a transaction.
                kmt.CommandText = "DELETE FROM " & Islemler.SirketName & "..STKKART WHERE STKKOD=@StkKod"
                kmt.ExecuteNonQuery()
                kmt.CommandText = "DELETE FROM " & Islemler.SirketName & "..STKFIYAT WHERE STKFIYSTKKOD=@StkKod"
                kmt.ExecuteNonQuery()
                kmt.CommandText = "DELETE FROM " & Islemler.SirketName & "..STKBARKOD WHERE STKBARSTKKOD=@StkKod"
                kmt.ExecuteNonQuery()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' After the delete the form returns to new-card mode, which also unlocks the code
                ' box.
                Yeni()
                Msg.Mesaj(Msg.Deleted, False)
            End If

        Catch ex As Exception
            Msg.Hata(ex)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Opens the stock list, asks before replacing a card with unsaved edits, and loads the first
    ''' picked row through Eski.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListe.ItemClick
        Try
            Dim f As New FrmListStk(True)
            If f.ShowDialog = DialogResult.OK Then
                If Bekle Then
                    If Msg.Sor(Msg.AskAdd, True) = DialogResult.OK Then

                    Else
                        Exit Sub
                    End If
                End If
                Eski(f.Result(0).StkKod)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends the stock code and label count to the label design form as one row with columns KOD1,
    ''' KOD2 (left empty) and ETIKETMIK; a count of 0 is refused.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try
            If CInt(txtSayi.EditValue) = 0 Then
                Msg.Mesaj("Etiket Miktarı Giriniz ...", True)
                Exit Sub
            End If

            Dim f As New ObredexEtiketForms.FrmDizaynList("Stok")
            f.dt.Columns.Add("KOD1")
            f.dt.Columns.Add("KOD2")
            f.dt.Columns.Add("ETIKETMIK", GetType(Integer))
            f.dt.Rows.Add(txtstkkod.Text.Trim, "", CInt(txtSayi.EditValue))
            f.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closing goes through FormClosing, which asks first when there are unsaved edits.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
            Exit Sub
        End Try

    End Sub


    Private Sub Degisti(sender As Object, e As EventArgs) Handles txtstkkod.EditValueChanged, txtstkcinsi.EditValueChanged, txtbirim1.EditValueChanged, stkkdvno.EditValueChanged, txtSatis.EditValueChanged, txtBarkod.EditValueChanged
        ' An edit marks the card unsaved, so closing, a new card or a list pick asks first.
        Bekle = True
    End Sub

    Private Sub FrmStkKart2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
