' Builds a new stock code and a descriptive stock name ("cins") from a chosen stock type and the
' values picked for that type's attributes. Row 0 of the panel always lists active stock types,
' and choosing one clears rows 1–9 and refills them with that type's active parameters, each
' registered in Secimler by parameter ID. Every selection change rebuilds a preview of the code
' pattern and the cins text, while the Yukleniyor flag mutes change handlers during programmatic
' rebinding. On export the selections are validated and the cins is checked against existing
' cards. KodOlustur then reserves the next counter number in a serializable transaction, and the
' results are exposed through public properties with DialogResult OK.
Imports DevExpress.XtraEditors
Imports Convert = System.Convert
Imports DevExpress.XtraEditors.Controls
Imports ObredexCommon
Imports System.Data.SqlClient

Public Class FrmStkKodOlustur
    Inherits XtraForm

    Private ReadOnly Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' Holds only the attribute lookups that are currently shown (rows 1 and up), keyed by
    ''' parameter ID; the stock type list is never in it. Preview, validation and transfer all
    ''' iterate this dictionary.
    ''' </summary>
    Private ReadOnly Secimler As New Dictionary(Of Integer, LookUpEdit)()
    ''' <summary>
    ''' Parallel to ParametreSecimleri: index i is the label, the lookup and row i of
    ''' ParametrePaneli, and index 0 is the stock type row.
    ''' </summary>
    Private ParametreEtiketleri() As LabelControl
    Private ParametreSecimleri() As LookUpEdit
    ''' <summary>
    ''' True while code assigns DataSource or EditValue, so the EditValueChanged handlers return
    ''' early instead of reloading or previewing halfway through a rebuild.
    ''' </summary>
    Private Yukleniyor As Boolean
    ''' <summary>
    ''' Zero means no valid stock type; AltBasliklariYukle stops on it and SecimleriDogrula rejects
    ''' it.
    ''' </summary>
    Private SeciliStokTuruID As Integer
    ''' <summary>
    ''' These flags decide which optional columns the queries request. EkHedeflerKurulu and
    ''' KdvAyariKurulu can only be True when AktarimKurulu is True.
    ''' </summary>
    Private AktarimKurulu As Boolean
    Private EkHedeflerKurulu As Boolean
    Private KdvAyariKurulu As Boolean
    ''' <summary>
    ''' Set on export; Nothing when AktarimKurulu is False.
    ''' </summary>
    Friend Property KartAktarimi As StokParametreAktarimi
    Private Yetki As New Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)

    Public Sub New()
        InitializeComponent()
        ParametreEtiketleri = {
            LblParametre1, LblParametre2, LblParametre3, LblParametre4, LblParametre5,
            LblParametre6, LblParametre7, LblParametre8, LblParametre9, LblParametre10
        }
        ParametreSecimleri = {
            SecParametre1, SecParametre2, SecParametre3, SecParametre4, SecParametre5,
            SecParametre6, SecParametre7, SecParametre8, SecParametre9, SecParametre10
        }
    End Sub

    Private Sub FormYuklendi(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The flags must be read before StokTurleriniYukle, because the stock type query
            ' builds its column list from them.
            AktarimKurulu = StokParametreAktarimi.KuruluMu()
            EkHedeflerKurulu = AktarimKurulu AndAlso StokParametreAktarimi.EkHedeflerKuruluMu()
            KdvAyariKurulu = AktarimKurulu AndAlso StokParametreAktarimi.KdvAyariKuruluMu()
            ' The plus button and its handler are attached once, at load. TumSatirlariTemizle does
            ' not remove them, so they survive every reload, and the permission is checked again
            ' on each click.
            If Yetki.Stok(Obredex.Yetki.Stok.Kategori_Tanimlar, False) Then
                For Each liste In ParametreSecimleri
                    liste.Properties.Buttons.Add(New EditorButton(ButtonPredefines.Plus) With {.ToolTip = "Yeni tanım ekle"})
                    AddHandler liste.ButtonClick, AddressOf HizliTanimTiklandi
                Next
            End If
            StokTurleriniYukle()
        Catch ex As Exception
            Msg.Mesaj("Tanımlar yüklenemedi." & Environment.NewLine & ex.Message, False)
        End Try
    End Sub

    Private Sub HizliTanimTiklandi(sender As Object, e As ButtonPressedEventArgs)
        ' Ignores the list's other buttons and any click made while lists are being rebound.
        If e.Button.Kind <> ButtonPredefines.Plus OrElse Yukleniyor Then Exit Sub
        If Not (Yetki.Stok(Obredex.Yetki.Stok.Kategori_Tanimlar, True)) Then Exit Sub
        Dim liste = CType(sender, LookUpEdit)
        Dim parametre = TryCast(liste.Tag, DataRow)
        ' The stock type list carries no parameter row in Tag, so it is recognised by reference.
        ' Cleared attribute rows have Tag Nothing, so clicks on them are ignored.
        Dim stokTuruListesimi = liste Is SecParametre1
        If Not stokTuruListesimi AndAlso parametre Is Nothing Then Exit Sub

        Try
            liste.ClosePopup()
            Using frm As New FrmStkHizliTanim(parametre, AktarimKurulu, EkHedeflerKurulu)
                If frm.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                ' The list is rebound with Yukleniyor set, and EditValue is assigned only after
                ' the flag is cleared. Selecting the new ID therefore runs the normal handler; for
                ' the stock type list this reloads the attribute rows.
                Yukleniyor = True
                Try
                    liste.Properties.DataSource = If(stokTuruListesimi, StokTurleriniGetir(), DegerleriGetir(CInt(parametre("ID"))))
                Finally
                    Yukleniyor = False
                End Try
                liste.EditValue = frm.YeniID
            End Using
        Catch ex As Exception
            Msg.Mesaj("Liste güncellenemedi." & Environment.NewLine & ex.Message, False)
        End Try
    End Sub

    Private Sub FormTusBasildi(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub KapatTiklandi(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnKapat.ItemClick
        Close()
    End Sub

    ''' <summary>
    ''' Resets all ten rows, including the stock type row. Handlers are removed first so that later
    ''' AddHandler calls never stack duplicate subscriptions, and so that clearing EditValue cannot
    ''' trigger a reload.
    ''' </summary>
    Private Sub TumSatirlariTemizle()
        For i = 0 To ParametreSecimleri.Length - 1
            Dim liste = ParametreSecimleri(i)
            RemoveHandler liste.EditValueChanged, AddressOf StokTuruDegisti
            RemoveHandler liste.EditValueChanged, AddressOf ParametreDegisti
            liste.EditValue = Nothing
            liste.Properties.DataSource = Nothing
            liste.Tag = Nothing
            liste.Visible = False
            ParametreEtiketleri(i).Text = ""
            ParametreEtiketleri(i).Visible = False
            ' A height of 0 collapses the panel row, so hidden rows take no space.
            ParametrePaneli.RowStyles(i).Height = 0
        Next
        Secimler.Clear()
        SeciliStokTuruID = 0
    End Sub

    ''' <summary>
    ''' Steps run in a fixed order: clear, fetch, bind, then attach StokTuruDegisti last, so binding
    ''' the data source cannot fire it. If the query throws, Finally clears the flag and the
    ''' exception passes to the caller.
    ''' </summary>
    Private Sub StokTurleriniYukle()
        Yukleniyor = True
        Try
            TumSatirlariTemizle()
            Dim stokTurleri = StokTurleriniGetir()
            Dim stokTuruSecimi = ParametreSecimleri(0)
            Dim stokTuruEtiketi = ParametreEtiketleri(0)
            stokTuruEtiketi.Text = "STOK TÜRÜ *"
            stokTuruEtiketi.Visible = True
            stokTuruSecimi.Properties.DataSource = stokTurleri
            stokTuruSecimi.Visible = True
            ' 38 is the height used for every visible row, here and in AltBasliklariYukle.
            ParametrePaneli.RowStyles(0).Height = 38
            AddHandler stokTuruSecimi.EditValueChanged, AddressOf StokTuruDegisti
        Finally
            Yukleniyor = False
        End Try
        OnizlemeyiGuncelle()
    End Sub

    ''' <summary>
    ''' The column list follows the flags. For example, with AktarimKurulu True and KdvAyariKurulu
    ''' False, the weight and unit columns are added but VARSAYILANKDVNO is not, which matches what
    ''' KartAktariminiHazirla reads. Fill opens and closes the connection itself.
    ''' </summary>
    Private Function StokTurleriniGetir() As DataTable
        Dim tablo As New DataTable()
        Using connection As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            Using command As New SqlCommand()
                command.Connection = connection
                command.CommandText = "SELECT ID,KOD,AD AS ACIKLAMA,KODONEKI,SAYACHANE,BASLANGICNO,SIRA,CINSSERBEST,AKTIF" &
                                      If(AktarimKurulu, ",AGIRLIKYOGUNLUK,AGIRLIKBIRIM,ADETBIRIM", "") &
                                      If(KdvAyariKurulu, ",VARSAYILANKDVNO", "") &
                                      " FROM " & Islemler.SirketName & "..TSTKTURU WHERE AKTIF=1 ORDER BY SIRA,KOD"
                Using sdp As New SqlDataAdapter(command)
                    sdp.Fill(tablo)
                End Using
            End Using
        End Using
        Return tablo
    End Function

    Private Function ParametreleriGetir(StokTuruID As Integer) As DataTable
        Dim tablo As New DataTable()
        Using connection As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            Using command As New SqlCommand()
                command.Connection = connection
                ' Ordering by SIRA and then ID fixes which panel row each parameter lands in.
                command.CommandText = "SELECT ID,STKTURUID,AD,SIRA,CINSONCELIK,CINSEEKLE,ZORUNLU,AKTIF" &
                                      If(AktarimKurulu, ",OLCUHEDEF,OZKODHEDEF", "") &
                                      " FROM " & Islemler.SirketName & "..TSTKPARAMETRE WHERE STKTURUID=@STKTURUID AND AKTIF=1 ORDER BY SIRA,ID"
                command.Parameters.Add("@STKTURUID", SqlDbType.Int).Value = StokTuruID
                Using sdp As New SqlDataAdapter(command)
                    sdp.Fill(tablo)
                End Using
            End Using
        End Using
        Return tablo
    End Function

    Private Function DegerleriGetir(ParametreID As Integer) As DataTable
        Dim tablo As New DataTable()
        Using connection As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            Using command As New SqlCommand()
                command.Connection = connection
                ' ACIKLAMA from these rows becomes the cins text; the extra measurement columns
                ' are only requested when the matching flags are set.
                command.CommandText = "SELECT ID,PARAMETREID,KOD,ACIKLAMA,SIRA,AKTIF" &
                                      If(AktarimKurulu, ",OLCUEN,OLCUBOY,OLCUKALINLIK,ETAOZKOD", "") &
                                      If(EkHedeflerKurulu, ",OLCUHACIM,OLCUAGIRLIK", "") &
                                      " FROM " & Islemler.SirketName & "..TSTKPARAMETREDEGER WHERE PARAMETREID=@PARAMETREID AND AKTIF=1 ORDER BY SIRA,KOD"
                command.Parameters.Add("@PARAMETREID", SqlDbType.Int).Value = ParametreID
                Using sdp As New SqlDataAdapter(command)
                    sdp.Fill(tablo)
                End Using
            End Using
        End Using
        Return tablo
    End Function

    Private Sub StokTuruDegisti(sender As Object, e As EventArgs)
        If Yukleniyor Then Exit Sub
        Try
            Dim stokTuruListesi = CType(sender, LookUpEdit)
            ' An empty or DBNull selection gives 0, which makes AltBasliklariYukle clear the
            ' attribute rows and stop.
            SeciliStokTuruID = If(stokTuruListesi.EditValue Is Nothing OrElse stokTuruListesi.EditValue Is DBNull.Value, 0, Convert.ToInt32(stokTuruListesi.EditValue))
            AltBasliklariYukle()
        Catch ex As Exception
            ' The attribute rows are already cleared, so the type is not kept as a valid selection.
            SeciliStokTuruID = 0
            OnizlemeyiGuncelle()
            Msg.Mesaj(ex.Message, False)
        End Try
    End Sub

    ''' <summary>
    ''' Clears rows 1–9 and the dictionary while leaving the stock type row untouched, then fills
    ''' one row per parameter. For example, a type with four parameters fills rows 1–4 in SIRA order
    ''' and leaves rows 5–9 hidden.
    ''' </summary>
    Private Sub AltBasliklariYukle()
        Yukleniyor = True
        Try
            For i = 1 To ParametreSecimleri.Length - 1
                Dim liste = ParametreSecimleri(i)
                RemoveHandler liste.EditValueChanged, AddressOf ParametreDegisti
                liste.EditValue = Nothing
                liste.Properties.DataSource = Nothing
                liste.Tag = Nothing
                liste.Visible = False
                ParametreEtiketleri(i).Text = ""
                ParametreEtiketleri(i).Visible = False
                ParametrePaneli.RowStyles(i).Height = 0
            Next
            Secimler.Clear()

            If SeciliStokTuruID <= 0 Then Exit Sub
            Dim parametreler = ParametreleriGetir(SeciliStokTuruID)
            ' Nine is ParametreSecimleri.Length - 1. The check runs before any row is filled, so
            ' on failure the rows stay empty and StokTuruDegisti resets the selected type to 0.
            If parametreler.Rows.Count > ParametreSecimleri.Length - 1 Then Throw New Exception("Bir stok türüne en fazla 9 alt başlık tanımlanabilir.")

            Dim satir As Integer = 1
            For Each parametre As DataRow In parametreler.Rows
                Dim parametreID = Convert.ToInt32(parametre("ID"))
                With ParametreEtiketleri(satir)
                    ' Mandatory parameters get " *" appended to their label, matching the stock
                    ' type label.
                    .Text = Convert.ToString(parametre("AD")) & If(Convert.ToBoolean(parametre("ZORUNLU")), " *", "")
                    .Visible = True
                End With

                With ParametreSecimleri(satir)
                    ' The parameter row in Tag is later read by the preview, validation, transfer
                    ' and quick-add code.
                    .Tag = parametre
                    .Properties.DataSource = DegerleriGetir(parametreID)
                    .Visible = True
                    ParametrePaneli.RowStyles(satir).Height = 38
                    ' The handler is attached while Yukleniyor is still True, so binding the data
                    ' source above does not trigger a preview.
                    AddHandler .EditValueChanged, AddressOf ParametreDegisti
                    Secimler(parametreID) = ParametreSecimleri(satir)
                End With
                satir += 1
            Next
        Finally
            Yukleniyor = False
        End Try
        ' Not reached when loading throws; StokTuruDegisti refreshes the preview in its Catch
        ' instead.
        OnizlemeyiGuncelle()
    End Sub

    Private Sub ParametreDegisti(sender As Object, e As EventArgs)
        If Yukleniyor Then Exit Sub
        OnizlemeyiGuncelle()
    End Sub

    ''' <summary>
    ''' The code preview shows only the pattern, never the real next number, which is assigned only
    ''' in KodOlustur. For example, KODONEKI "HM" with SAYACHANE 5 shows "HM00000", and a SAYACHANE
    ''' of 0 or less still shows one zero because of Math.Max.
    ''' </summary>
    Private Sub OnizlemeyiGuncelle()
        Dim cinsParcalari As New List(Of CinsParcasi)

        TxtKodOnizleme.Text = ""
        TxtCinsOnizleme.Properties.ReadOnly = True

        Dim stokTuruSecimi = TryCast(SecParametre1.GetSelectedDataRow, DataRowView)
        Dim kodOnEki As String
        Dim sayacHane As Integer
        If stokTuruSecimi IsNot Nothing Then
            kodOnEki = Convert.ToString(stokTuruSecimi("KODONEKI"))
            sayacHane = Math.Max(1, Convert.ToInt32(stokTuruSecimi("SAYACHANE")))
            TxtKodOnizleme.Text = kodOnEki & New String("0"c, sayacHane)
            ' The cins box is editable only when the type allows free text, and it is rebuilt from
            ' the selections on every change, so manual edits are overwritten.
            TxtCinsOnizleme.Properties.ReadOnly = Not Convert.ToBoolean(stokTuruSecimi("CINSSERBEST"))
        End If

        ' Dictionary order does not matter here, because the parts are sorted before joining.
        For Each liste In Secimler.Values
            If liste.EditValue IsNot Nothing AndAlso liste.EditValue IsNot DBNull.Value Then
                Dim secilen = TryCast(liste.GetSelectedDataRow, DataRowView)
                If secilen Is Nothing Then Continue For

                Dim parametre = CType(liste.Tag, DataRow)
                ' Parameters with CINSEEKLE False still count for validation and transfer, but add
                ' nothing to the cins text.
                If Not Convert.ToBoolean(parametre("CINSEEKLE")) Then Continue For

                Dim ack As String = Convert.ToString(secilen("ACIKLAMA")).Trim
                If ack <> "" Then
                    cinsParcalari.Add(New CinsParcasi With {
                        .Oncelik = Convert.ToInt32(parametre("CINSONCELIK")),
                        .Sira = Convert.ToInt32(parametre("SIRA")),
                        .Metin = ack
                    })
                End If
            End If
        Next

        ' Parts are ordered by CINSONCELIK, then SIRA. For example, (1, 1, "M8"), (1, 3, "Vida")
        ' and (2, 1, "Kırmızı") join to "M8 Vida Kırmızı".
        TxtCinsOnizleme.Text = String.Join(" ", cinsParcalari.OrderBy(Function(x) x.Oncelik).ThenBy(Function(x) x.Sira).Select(Function(x) x.Metin))
    End Sub

    ''' <summary>
    ''' All reads and writes share one serializable transaction. UPDLOCK and HOLDLOCK on the type
    ''' row, the counter row and the STKKART lookups keep two concurrent callers for the same type
    ''' from taking the same number.
    ''' </summary>
    Private Function KodOlustur(StokTuruID As Integer) As String
        Using baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            baglanti.Open()
            Using islem = baglanti.BeginTransaction(IsolationLevel.Serializable)
                Try
                    Dim kodOnEki As String
                    Dim sayacHane As Integer
                    Dim baslangicNo As Long

                    Using komut As New SqlCommand()
                        komut.Connection = baglanti
                        komut.Transaction = islem
                        komut.CommandText = "SELECT KODONEKI,SAYACHANE,BASLANGICNO FROM " & Islemler.SirketName & "..TSTKTURU WITH(UPDLOCK,HOLDLOCK) WHERE ID=@STKTURUID AND AKTIF=1"
                        komut.Parameters.Add("@STKTURUID", SqlDbType.Int).Value = StokTuruID
                        Using okuyucu = komut.ExecuteReader()
                            If Not okuyucu.Read() Then Throw New Exception("Seçilen stok türü bulunamadı veya aktif değil.")
                            kodOnEki = Convert.ToString(okuyucu("KODONEKI"))
                            sayacHane = Convert.ToInt32(okuyucu("SAYACHANE"))
                            baslangicNo = Convert.ToInt64(okuyucu("BASLANGICNO"))
                        End Using
                    End Using

                    ' Eighteen digits always fit in a Long, and the 40-character total matches the
                    ' VarChar(40) size used for the STKKOD lookup.
                    If sayacHane < 1 OrElse sayacHane > 18 Then
                        Throw New Exception("Sayaç hane değeri 1 ile 18 arasında olmalıdır.")
                    End If
                    If kodOnEki.Length + sayacHane > 40 Then
                        Throw New Exception("Kod ön eki ve sayaç hane toplamı 40 karakteri geçemez.")
                    End If

                    Dim sonNumara As Long? = Nothing
                    Using komut As New SqlCommand()
                        komut.Connection = baglanti
                        komut.Transaction = islem
                        komut.CommandText = "SELECT SONNUMARA FROM " & Islemler.SirketName & "..TSTKKODSAYAC WITH(UPDLOCK,HOLDLOCK) WHERE STKTURUID=@STKTURUID"
                        komut.Parameters.Add("@STKTURUID", SqlDbType.Int).Value = StokTuruID
                        Dim sonuc = komut.ExecuteScalar()
                        If sonuc IsNot Nothing AndAlso sonuc IsNot DBNull.Value Then sonNumara = Convert.ToInt64(sonuc)
                    End Using

                    ' On first use there is no counter row, so one is inserted with BASLANGICNO -
                    ' 1, which makes the first code use BASLANGICNO itself.
                    If sonNumara Is Nothing Then
                        sonNumara = baslangicNo - 1
                        Using komut As New SqlCommand()
                            komut.Connection = baglanti
                            komut.Transaction = islem
                            komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..TSTKKODSAYAC(STKTURUID,SONNUMARA,GUNCELLEMETARIHI) VALUES(@STKTURUID,@SONNUMARA,SYSDATETIME())"
                            komut.Parameters.Add("@STKTURUID", SqlDbType.Int).Value = StokTuruID
                            komut.Parameters.Add("@SONNUMARA", SqlDbType.BigInt).Value = sonNumara.Value
                            komut.ExecuteNonQuery()
                        End Using
                    End If

                    ' Math.Max lets a raised BASLANGICNO jump the counter forward. For example,
                    ' SONNUMARA 41 with BASLANGICNO 10 gives 42, and SONNUMARA 5 with BASLANGICNO
                    ' 100 gives 100.
                    Dim yeniNumara As Long = Math.Max(sonNumara.Value + 1, baslangicNo)
                    Dim yeniKod As String
                    ' Skips numbers whose code already exists in STKKART. For example, prefix "HM"
                    ' with 4 digits tries "HM0042", then "HM0043" if that one is taken.
                    While True
                        Dim sayac = yeniNumara.ToString()
                        ' Stops once the number outgrows its width; for example, 10000 with
                        ' SAYACHANE 4 has five digits and throws.
                        If sayac.Length > sayacHane Then
                            Throw New Exception("Tanımlı sayaç hane sayısı doldu. Sayaç hane değerini artırın.")
                        End If
                        yeniKod = kodOnEki & sayac.PadLeft(sayacHane, "0"c)
                        Using komut As New SqlCommand()
                            komut.Connection = baglanti
                            komut.Transaction = islem
                            komut.CommandText = "SELECT CASE WHEN EXISTS(SELECT 1 FROM " & Islemler.SirketName & "..STKKART WITH(UPDLOCK,HOLDLOCK) WHERE STKKOD=@STOKKOD) THEN 1 ELSE 0 END"
                            komut.Parameters.Add("@STOKKOD", SqlDbType.VarChar, 40).Value = yeniKod
                            If Convert.ToInt32(komut.ExecuteScalar()) = 0 Then Exit While
                        End Using
                        yeniNumara += 1
                    End While

                    ' Stores the number actually used, including any skipped ones, so the next
                    ' call starts after it.
                    Using komut As New SqlCommand()
                        komut.Connection = baglanti
                        komut.Transaction = islem
                        komut.CommandText = "UPDATE " & Islemler.SirketName & "..TSTKKODSAYAC SET SONNUMARA=@SONNUMARA,GUNCELLEMETARIHI=SYSDATETIME() WHERE STKTURUID=@STKTURUID"
                        komut.Parameters.Add("@SONNUMARA", SqlDbType.BigInt).Value = yeniNumara
                        komut.Parameters.Add("@STKTURUID", SqlDbType.Int).Value = StokTuruID
                        If komut.ExecuteNonQuery() <> 1 Then Throw New Exception("Stok kodu sayacı güncellenemedi.")
                    End Using

                    islem.Commit()
                    Return yeniKod
                Catch
                    ' Any failure undoes the counter insert or update, so a failed run consumes no
                    ' number.
                    islem.Rollback()
                    Throw
                End Try
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Checks the stock type first, then each mandatory parameter in dictionary order, focusing the
    ''' first list that fails.
    ''' </summary>
    Private Function SecimleriDogrula() As Boolean
        If SeciliStokTuruID <= 0 Then
            Msg.Mesaj("Stok türü seçilmelidir.", False)
            SecParametre1.Focus()
            Return False
        End If

        For Each liste In Secimler.Values
            Dim parametre = CType(liste.Tag, DataRow)
            If Convert.ToBoolean(parametre("ZORUNLU")) AndAlso (liste.EditValue Is Nothing OrElse liste.EditValue Is DBNull.Value) Then
                Msg.Mesaj(Convert.ToString(parametre("AD")) & " seçilmelidir.", False)
                liste.Focus()
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Compares against trimmed STKCINSI; the caller has already trimmed cins. Size -1 maps to
    ''' NVARCHAR(MAX).
    ''' </summary>
    Private Function StokCinsiMevcutMu(cins As String) As Boolean
        Using connection As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            Using command As New SqlCommand("SELECT CASE WHEN EXISTS (SELECT 1 FROM " & Islemler.SirketName &
                                            "..STKKART WHERE LTRIM(RTRIM(STKCINSI))=@CINS) THEN 1 ELSE 0 END", connection)
                command.Parameters.Add("@CINS", SqlDbType.NVarChar, -1).Value = cins
                connection.Open()
                Return Convert.ToInt32(command.ExecuteScalar()) = 1
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Code generation runs last, so the counter advances only after validation, the empty and
    ''' duplicate cins checks, and the transfer build have all passed. The cins check runs outside
    ''' KodOlustur's transaction.
    ''' </summary>
    Private Sub AktarTiklandi(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnAktar.ItemClick
        If Not SecimleriDogrula() Then Exit Sub
        Try
            Dim cins = TxtCinsOnizleme.Text.Trim
            If cins = "" Then
                Msg.Mesaj("Stok cinsi boş olamaz.", False)
                Exit Sub
            End If
            If StokCinsiMevcutMu(cins) Then
                Msg.Mesaj("Bu stok cinsi zaten stok kartlarında mevcut. Aktarım yapılamaz.", False)
                Exit Sub
            End If
            KartAktarimi = If(AktarimKurulu, KartAktariminiHazirla(), Nothing)
            StokKodu = KodOlustur(SeciliStokTuruID)
            StokCinsi = cins
            If StokKodu = "" Then Throw New Exception("Boş stok kodu üretildi.")
            StokTuruID = SeciliStokTuruID
            DialogResult = DialogResult.OK
            Close()
        Catch ex As Exception
            Msg.Mesaj("Stok kodu oluşturulamadı." & Environment.NewLine & ex.Message, False)
        End Try
    End Sub

    ''' <summary>
    ''' Reads weight and unit columns that StokTurleriniGetir requests only when AktarimKurulu is
    ''' True, and the caller invokes this only in that case. CDec throws on a DBNull density, which
    ''' aborts the export before any code is reserved, while Field(Of Integer?) yields Nothing for a
    ''' DBNull KDV number.
    ''' </summary>
    Private Function KartAktariminiHazirla() As StokParametreAktarimi
        Dim stokTuru = CType(SecParametre1.GetSelectedDataRow, DataRowView)
        Dim aktarim As New StokParametreAktarimi() With {
            .Yogunluk = CDec(stokTuru("AGIRLIKYOGUNLUK")),
            .AgirlikBirimi = Convert.ToString(stokTuru("AGIRLIKBIRIM")).Trim,
            .AdetBirimi = Convert.ToString(stokTuru("ADETBIRIM")).Trim,
            .VarsayilanKdvNo = If(KdvAyariKurulu, stokTuru.Row.Field(Of Integer?)("VARSAYILANKDVNO"), Nothing)
        }
        For Each liste In Secimler.Values
            Dim secildi = TryCast(liste.GetSelectedDataRow, DataRowView)
            ' Only attributes with a chosen value are passed on, each as its parameter row paired
            ' with the selected value row.
            If secildi IsNot Nothing Then aktarim.SecimEkle(CType(liste.Tag, DataRow), secildi.Row)
        Next
        Return aktarim
    End Function

    ''' <summary>
    ''' After the definitions form closes, the flags are re-read and every row is rebuilt, which
    ''' discards the current selections. The definitions or the available columns may have changed.
    ''' </summary>
    Private Sub TanimlarTiklandi(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnTanimlar.ItemClick
        If Not (Yetki.Stok(Obredex.Yetki.Stok.Kategori_Tanimlar, True)) Then Exit Sub
        Using frm As New FrmTanimStkParametre()
            frm.ShowDialog(Me)
        End Using
        AktarimKurulu = StokParametreAktarimi.KuruluMu()
        EkHedeflerKurulu = AktarimKurulu AndAlso StokParametreAktarimi.EkHedeflerKuruluMu()
        KdvAyariKurulu = AktarimKurulu AndAlso StokParametreAktarimi.KdvAyariKuruluMu()
        StokTurleriniYukle()
    End Sub

    ''' <summary>
    ''' These are read by the caller after DialogResult OK and are set only in AktarTiklandi.
    ''' </summary>
    Public Property StokKodu As String
    Public Property StokCinsi As String
    Public Property StokTuruID As Integer

    ''' <summary>
    ''' Holds the sort keys and text of one cins fragment for OnizlemeyiGuncelle.
    ''' </summary>
    Private Class CinsParcasi
        Public Property Oncelik As Integer
        Public Property Sira As Integer
        Public Property Metin As String
    End Class
End Class
