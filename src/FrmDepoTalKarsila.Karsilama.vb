' Fulfils pending depot request lines in DepoBekleyenKalemGridView1, each carrying requested
' (TALHARSTKMIKTAR), met (KARSIMIKTAR) and open (KALANMIKTAR) quantities, and collects prepared
' entries in DtHazirlanan. Single entries go through Karsila, which appends one and lets Hesapla
' add the typed quantity to one matching row. The bulk button sends selected rows through
' TopluKarsila, which checks balance over the shared connection Baglan, appends, and lets
' TopluHesapla spread the quantity over rows with the same stock code and tracking number.
' HesaplaGeriAl takes a quantity back out, and pressing Enter in the barcode box focuses the
' matching pending row before UrunGetir runs.
Partial Public Class FrmDepoTalKarsila
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reverses a fulfilment for the line focused in DepoKarsiTalepGridView1. The first pending row
    ''' whose stock code and description equal that line's TALCIKISSTKKOD and TALCIKISACIKLAMA has
    ''' the line's TALCIKISMIKTAR taken back out of KARSIMIKTAR, and KALANMIKTAR is recomputed from
    ''' the requested quantity. Later matching rows are left untouched.
    ''' </summary>
    Public Sub HesaplaGeriAl()
        Try
            Dim rowCount As Integer = DepoBekleyenKalemGridView1.DataRowCount
            For i As Integer = 0 To rowCount - 1
                Dim stkKod As String = DepoBekleyenKalemGridView1.GetRowCellValue(i, "TALHARSTKKOD")?.ToString()
                Dim aciklama As String = DepoBekleyenKalemGridView1.GetRowCellValue(i, "TALHARACIKLAMA")?.ToString()
                If String.IsNullOrEmpty(stkKod) Then Continue For

                ' The focused counterpart line is reread on each pass, but its values do not
                ' depend on i.
                Dim stkKodOdeme As String = DepoKarsiTalepGridView1.GetFocusedRowCellValue("TALCIKISSTKKOD")?.ToString()
                Dim stkCinsOdeme As String = DepoKarsiTalepGridView1.GetFocusedRowCellValue("TALCIKISACIKLAMA")?.ToString()
                If stkKod = stkKodOdeme And aciklama = stkCinsOdeme Then
                    Dim talepEdilenMiktar As Decimal = CDec(DepoBekleyenKalemGridView1.GetRowCellValue(i, "TALHARSTKMIKTAR"))
                    Dim karsilananMiktar As Decimal = CDec(DepoBekleyenKalemGridView1.GetRowCellValue(i, "KARSIMIKTAR"))
                    Dim OdemeMiktarCikan As Decimal = DepoKarsiTalepGridView1.GetFocusedRowCellValue("TALCIKISMIKTAR")

                    ' Example: requested 10, met 6 and outgoing 4 give met 2 and remaining 10 - 2
                    ' = 8.
                    Dim onceAlinacakMiktar As Decimal = karsilananMiktar - OdemeMiktarCikan
                    Dim kalanMiktar As Decimal = talepEdilenMiktar - onceAlinacakMiktar

                    ' If the outgoing quantity exceeds what was met, the method leaves without
                    ' changing any row, so this path never drives a met quantity below zero.
                    If onceAlinacakMiktar < 0 Then
                        Exit Sub

                    End If

                    DepoBekleyenKalemGridView1.SetRowCellValue(i, "KARSIMIKTAR", onceAlinacakMiktar)
                    DepoBekleyenKalemGridView1.SetRowCellValue(i, "KALANMIKTAR", kalanMiktar)
                    Exit For
                End If
            Next
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Spreads a quantity over the pending rows with the given stock code and tracking number, in
    ''' grid order, filling each row only up to its open amount (requested minus met). kalanMiktar
    ''' carries what is still to place from row to row, and once it reaches zero later matching rows
    ''' are skipped.
    ''' </summary>
    Private Sub TopluHesapla(ByVal stokKodu As String, ByVal miktar As Decimal, ByVal TakipNo As String)
        Try
            Dim kalanMiktar As Decimal = miktar ' Eklenecek miktarı tut
            Dim rowCount As Integer = DepoBekleyenKalemGridView1.DataRowCount

            For i As Integer = 0 To rowCount - 1
                Dim mevcutStokKodu As String = DepoBekleyenKalemGridView1.GetRowCellValue(i, "TALHARSTKKOD")?.ToString()
                Dim mevcutTakipNo As String = DepoBekleyenKalemGridView1.GetRowCellValue(i, "TALHARTAKIPNO")?.ToString()
                If String.IsNullOrEmpty(mevcutStokKodu) Then Continue For

                If (mevcutStokKodu = stokKodu AndAlso kalanMiktar > 0) And TakipNo = mevcutTakipNo Then
                    Dim talepEdilenMiktar As Decimal = CDec(DepoBekleyenKalemGridView1.GetRowCellValue(i, "TALHARSTKMIKTAR"))
                    Dim karsilananMiktar As Decimal = CDec(DepoBekleyenKalemGridView1.GetRowCellValue(i, "KARSIMIKTAR"))
                    Dim satirKalanMiktar As Decimal = talepEdilenMiktar - karsilananMiktar

                    ' Rows already fully met are skipped. Example: a quantity of 7 over two
                    ' matching rows open by 5 and 4 gives the first row 5 and the second 2,
                    ' leaving nothing over.
                    If satirKalanMiktar > 0 Then
                        ' Doldurulabilecek miktar kadar doldur
                        Dim eklenecekMiktar As Decimal = Math.Min(kalanMiktar, satirKalanMiktar)
                        Dim yeniKarsimiktar As Decimal = karsilananMiktar + eklenecekMiktar
                        Dim yeniKalanMiktar As Decimal = talepEdilenMiktar - yeniKarsimiktar ' Yeni kalan miktarı hesapla

                        DepoBekleyenKalemGridView1.SetRowCellValue(i, "KARSIMIKTAR", yeniKarsimiktar)
                        DepoBekleyenKalemGridView1.SetRowCellValue(i, "KALANMIKTAR", yeniKalanMiktar)

                        ' Kalan miktar düşür
                        kalanMiktar -= eklenecekMiktar
                    End If
                End If
            Next

            ' Rows filled before this point keep their new values, and the message reports only
            ' the part that found no open row. For example, 9 against a single row open by 5
            ' reports 4.
            If kalanMiktar > 0 Then
                Msg.Hata(String.Format("'{0}' için {1} kadar miktar karşılanamadı, talep miktarını aşıyor.", stokKodu, kalanMiktar))
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Bulk path for one entry: it checks stock balance first, and only if BakiyeYeterliMi returns
    ''' True does it append the entry to DtHazirlanan and distribute its quantity with TopluHesapla.
    ''' It returns False on a failed check or on any exception, which is shown through Msg.Hata.
    ''' </summary>
    Function TopluKarsila(ByVal StkKod As String, ByVal StkCinsi As String, ByVal Birim As String, ByVal Miktar As String, ByVal Aciklama As String, ByVal Depo As String, ByVal SeriNo As String, ByVal Barkod As String, ByVal TalId As String, ByVal KarsiDepo As String, ByVal CariKodu As String, ByVal CariUnvan As String, ByVal TakipNo As String) As Boolean
        Try
            ' Baglan is closed if open and then reopened, so the command always starts on a
            ' freshly opened connection; it is still open when the function returns.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan
            Cmd.CommandText = ""
            ' The balance check runs against KarsiDepo, with SeriNo and the quantity still as
            ' text. A False result returns before anything is added, so DtHazirlanan and the grid
            ' stay unchanged.
            If BakiyeYeterliMi(Cmd, StkKod, KarsiDepo, SeriNo, Miktar) = False Then Return False
            DtHazirlanan.Rows.Add(StkKod, StkCinsi, Birim, CDec(Miktar), Aciklama, Depo, SeriNo, Barkod, TalId, KarsiDepo, CariKodu, CariUnvan, TakipNo)
            DtHazirlanan.AcceptChanges()
            ' Miktar is a String and is converted implicitly to Decimal here; a non-numeric value
            ' would already have thrown at CDec on the line above.
            TopluHesapla(StkKod, Miktar, TakipNo)
            Return True
        Catch ex As Exception
            Msg.Hata(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Single-entry counterpart of TopluHesapla. It adds the quantity typed in txtMiktar to the
    ''' first pending row whose stock code and tracking number equal txtStkKod and txtTakipNo,
    ''' reading the entry from those editors rather than from parameters.
    ''' </summary>
    Private Sub Hesapla()
        Try
            Dim rowCount As Integer = DepoBekleyenKalemGridView1.DataRowCount
            For i As Integer = 0 To rowCount - 1
                ' Stok koduna göre satır bul
                Dim stkKod As String = DepoBekleyenKalemGridView1.GetRowCellValue(i, "TALHARSTKKOD")?.ToString()
                Dim stkTakipNo As String = DepoBekleyenKalemGridView1.GetRowCellValue(i, "TALHARTAKIPNO")?.ToString()
                If String.IsNullOrEmpty(stkKod) Then Continue For

                If txtStkKod.Text.Trim() = stkKod And txtTakipNo.Text.Trim() = stkTakipNo Then
                    Dim talepEdilenMiktar As Decimal = CDec(DepoBekleyenKalemGridView1.GetRowCellValue(i, "TALHARSTKMIKTAR"))

                    ' An empty quantity editor counts as 0, which leaves the row's figures as they
                    ' were.
                    Dim eklenecekMiktar As Decimal = CDec(If(txtMiktar.EditValue IsNot Nothing, txtMiktar.EditValue, 0))

                    Dim karsilananMiktar As Decimal = CDec(DepoBekleyenKalemGridView1.GetRowCellValue(i, "KARSIMIKTAR"))

                    Dim yeniKarsimiktar As Decimal = karsilananMiktar + eklenecekMiktar
                    Dim yeniKalanMiktar As Decimal = talepEdilenMiktar - yeniKarsimiktar
                    ' Overfilling is refused for the row as a whole rather than clipped. Example:
                    ' requested 10 and met 4 with an entry of 7 gives 11, which is rejected; an
                    ' entry of 6 gives met 10 and remaining 0.
                    If (yeniKarsimiktar > talepEdilenMiktar) Then
                        Msg.Hata("Karşılanan miktar talep miktarından büyük olamaz!")
                        Exit Sub
                    End If
                    DepoBekleyenKalemGridView1.SetRowCellValue(i, "KARSIMIKTAR", yeniKarsimiktar)
                    DepoBekleyenKalemGridView1.SetRowCellValue(i, "KALANMIKTAR", yeniKalanMiktar)
                    Exit For
                End If
            Next
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the prepared entries table and resets the counterpart grid's selection, sorting and
    ''' column filters. The pending rows' KARSIMIKTAR and KALANMIKTAR are not touched here.
    ''' </summary>
    Private Sub ListeyiSifirla()
        Try
            DtHazirlanan.Clear()
            DtHazirlanan.AcceptChanges()
            GridControl2.RefreshDataSource()
            DepoKarsiTalepGridView1.ClearSelection()
            DepoKarsiTalepGridView1.ClearSorting()
            DepoKarsiTalepGridView1.ClearColumnsFilter()

        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Single-entry path: unlike TopluKarsila, it makes no balance check and appends the entry to
    ''' DtHazirlanan straight away before calling Hesapla.
    ''' </summary>
    Public Sub Karsila(ByVal StkKod As String, ByVal StkCinsi As String, ByVal Birim As String, ByVal Miktar As String, ByVal Aciklama As String, ByVal Depo As String, ByVal SeriNo As String, ByVal Barkod As String, ByVal TalId As String, ByVal KarsiDepo As String, ByVal CariKodu As String, ByVal CariUnvan As String, ByVal TakipNo As String)
        Try
            DtHazirlanan.Rows.Add(StkKod, StkCinsi, Birim, CDec(Miktar), Aciklama, Depo, SeriNo, Barkod, TalId, KarsiDepo, CariKodu, CariUnvan, TakipNo)
            DtHazirlanan.AcceptChanges()
            ' Hesapla takes the stock code, tracking number and quantity from the entry editors,
            ' not from these arguments. The row appended above stays in DtHazirlanan even when
            ' Hesapla refuses the quantity.
            Hesapla()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' On Enter, resolves the typed text to a stock code, first as a barcode in STKBARKOD and,
    ''' failing that, as a stock code in STKKART. It then focuses the first pending row with that
    ''' stock code and passes it to UrunGetir.
    ''' </summary>
    Private Sub txtBarkod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtbarkod.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Not txtbarkod.Text.Trim = "" Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()

                    Dim Cmd As New SqlClient.SqlCommand
                    Cmd.Connection = Baglan
                    Dim StkBrKod As String = "", StkKod As String = "", VarmiStkKod As String = ""
                    ' The table name is prefixed with the company database name from
                    ' ObredexCommon.Islemler.SirketName. WITH(NOLOCK) reads without taking shared
                    ' locks, so uncommitted rows can be seen.
                    Cmd.CommandText = "select top 1   * from " & ObredexCommon.Islemler.SirketName & "..STKBARKOD WITH(NOLOCK) WHERE STKBARKOD=@Barkod "
                    Cmd.Parameters.AddWithValue("@Barkod", txtbarkod.Text.Trim)
                    Dim Dr As SqlClient.SqlDataReader = Cmd.ExecuteReader
                    If Dr.Read Then
                        StkBrKod = Dr("STKBARKOD").ToString.Trim : StkKod = Dr("STKBARSTKKOD").ToString.Trim
                        Dr.Close()
                    Else
                        Dr.Close()
                        ' The same command and @Barkod parameter are reused, so the typed text is
                        ' now tried as a stock code. StkBrKod stays empty in this case.
                        Cmd.CommandText = "select top 1 STKKOD FROM " & ObredexCommon.Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@Barkod"
                        Dr = Cmd.ExecuteReader
                        If Dr.Read Then
                            StkBrKod = "" : StkKod = Dr("STKKOD").ToString.Trim
                            Dr.Close()
                        Else
                            Dr.Close()
                            Msg.Mesaj("Stok Kodu / Barkod Sistemde Bulunamadı ...", True)
                            Exit Sub
                        End If
                    End If
                    Dim StkCount As Integer = -1
                    ' Only the stock code is compared, not the tracking number, so when several
                    ' lines share one stock the first in grid order is chosen.
                    For i As Integer = 0 To DepoBekleyenKalemGridView1.DataRowCount - 1
                        VarmiStkKod = DepoBekleyenKalemGridView1.GetRowCellValue(i, "TALHARSTKKOD").ToString.Trim
                        If VarmiStkKod = StkKod Then StkCount = i : Exit For
                    Next
                    If StkCount = -1 Then Msg.Mesaj("Belirtmiş Olduğunuz Stok Kodu / Barkod Bulunamadı ...", True) : Exit Sub
                    ' The matched pending line is focused, so UrunGetir reads all its fields from that line.
                    DepoBekleyenKalemGridView1.FocusedRowHandle = StkCount
                    UrunGetir(StkKod, StkBrKod, StkCount)

                End If
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the selected exit depot into txtCikisDepo whenever the lookup's text changes.
    ''' </summary>
    Private Sub txtDepo_TextChanged_1(sender As Object, e As EventArgs) Handles lookCikisDepo.TextChanged
        Try
            txtCikisDepo.EditValue = lookCikisDepo.EditValue
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared handler for several editors. Whichever of them changes, it copies the selected entry
    ''' depot from lookGirenDepo into txtGirisDepo, so that field is re-synced on any edit of
    ''' barcode, lot, description, quantity or depot.
    ''' </summary>
    Private Sub txtDepo_TextChanged_2(sender As Object, e As EventArgs) Handles txtbarkod.TextChanged, txtPartiNo.TextChanged, txtaciklama.TextChanged, lookGirenDepo.TextChanged, txtMiktar.TextChanged
        Try
            txtGirisDepo.EditValue = lookGirenDepo.EditValue
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Bulk fulfilment for the selected pending rows. Each row with an open quantity is passed to
    ''' TopluKarsila with its whole KALANMIKTAR, and Me.Yeni is called after each success.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles btnTopluEkle.Click
        Try
            Dim selectedRows As Integer() = DepoBekleyenKalemGridView1.GetSelectedRows()
            If selectedRows Is Nothing OrElse selectedRows.Length = 0 Then
                Msg.Mesaj("Lütfen karşılanacak kayıtları seçiniz...", True)
                Exit Sub
            End If

            ' Each row has its own Try, so an exception on one row is reported and the loop moves
            ' to the next. A missing depot, by contrast, ends the whole loop and leaves rows
            ' already handled as they are.
            For Each rowIndex As Integer In selectedRows
                Try
                    Dim stkKod As String = DepoBekleyenKalemGridView1.GetRowCellValue(rowIndex, "TALHARSTKKOD").ToString()
                    Dim stkCins As String = DepoBekleyenKalemGridView1.GetRowCellValue(rowIndex, "TALHARSTKCINS").ToString()
                    Dim stkBirim As String = DepoBekleyenKalemGridView1.GetRowCellValue(rowIndex, "TALHARSTKBRM").ToString()
                    ' TopluHesapla places this amount on matching rows in grid order, which need
                    ' not be this row when several rows share the stock code and tracking number.
                    Dim karsiMiktar As Decimal = DepoBekleyenKalemGridView1.GetRowCellValue(rowIndex, "KALANMIKTAR")
                    Dim aciklama As String = DepoBekleyenKalemGridView1.GetRowCellValue(rowIndex, "TALHARACIKLAMA").ToString()
                    Dim CariKod As String = DepoBekleyenKalemGridView1.GetRowCellValue(rowIndex, "TALFISCARKOD").ToString()
                    ' The value passed in the CariKodu position is read from TALFISCARKOD, the
                    ' same column as CariKod.
                    Dim karsiDepo As String = DepoBekleyenKalemGridView1.GetRowCellValue(rowIndex, "TALFISCARKOD").ToString()
                    Dim CariUnvan As String = DepoBekleyenKalemGridView1.GetRowCellValue(rowIndex, "TALFISCARUNVAN").ToString()
                    Dim Talepdepo As String = DepoBekleyenKalemGridView1.GetRowCellValue(rowIndex, "TALHARDEPO").ToString()
                    Dim Ondepo As String = DepoBekleyenKalemGridView1.GetRowCellValue(rowIndex, "TALHARONDEPO").ToString()
                    Dim TakipNo As String = DepoBekleyenKalemGridView1.GetRowCellValue(rowIndex, "TALHARTAKIPNO").ToString()
                    If Talepdepo = "" Then
                        Msg.Hata("Toplu Karşılamak İçin Çıkış Depoların Olması Gerekmektedir ...")
                        DepoBekleyenKalemGridView1.FocusedRowHandle = rowIndex
                        Exit Sub
                    End If
                    If Ondepo = "" Then
                        Msg.Hata("Toplu Karşılamak İçin Giriş Depoların Olması Gerekmektedir ...")
                        DepoBekleyenKalemGridView1.FocusedRowHandle = rowIndex
                        Exit Sub
                    End If
                    ' Rows with nothing left open are skipped without a message.
                    If karsiMiktar = 0 Then
                        ' Kalan miktar "0" ise
                    Else
                        ' Kalan miktar daha fazla ise
                        Dim Kontrol As Boolean = TopluKarsila(stkKod, stkCins, stkBirim, karsiMiktar, aciklama, Ondepo, "", "", txtFisId.Text.Trim, Talepdepo, karsiDepo, CariUnvan, TakipNo)
                        ' In the call above, TALHARONDEPO goes in as Depo and TALHARDEPO as
                        ' KarsiDepo, the depot whose balance TopluKarsila checks. Serial number
                        ' and barcode are passed empty.
                        If Kontrol = True Then Me.Yeni()
                    End If
                Catch ex As Exception
                    Msg.Hata(ex)
                End Try
            Next

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the lot list for the current stock code and, on OK, puts the first returned lot's
    ''' PartiKod into txtPartiNo. Using disposes the dialog afterwards.
    ''' </summary>
    Private Sub txtBarkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtPartiNo.ButtonClick
        Try
            Using frm As New FrmListParti(txtStkKod.Text.Trim, True)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    txtPartiNo.Text = frm.Result(0).PartiKod
                End If
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub PanelControl2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl2.Paint

    End Sub
End Class
