' Saves and deletes a warehouse request: a header row in TDEPTALFIS, its lines in TDEPTALHAR and,
' on delete, the TDEPTALCIKIS rows tied to the same id. Kaydet first runs read-only checks on the
' shared connection Baglan (user level, customer, source document, header warehouse) and asks for
' confirmation. It then writes the header and every grid line inside one transaction, and reloads
' the saved request through Eski. Sil removes the header, lines and TDEPTALCIKIS rows in one
' transaction and then calls Yeni. Both methods close Baglan if it is open, reopen it, and prefix
' every table with the SirketName database.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Enums.Eta
Imports ObredexCommon.Obredex.Params
Imports ObredexCommon.Obredex.Classes
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Functions
Imports ObredexCommon.Obredex.GridFunc
Imports ObredexCommon.Obredex.Data.Eta
Imports System.Math
Imports ObredexCommon.Obredex.Data.DB
Imports ObredexCommon.Obredex.Classes.Sip
Imports DevExpress.PivotGrid.OLAP.Mdx
Imports ObredexResources

Partial Public Class FrmDepoTalep
    Inherits DevExpress.XtraEditors.XtraForm

#Region "TANIMLAMALAR"

#End Region

#Region "FONKSİYONLAR"

    ''' <summary>
    ''' Builds the header from the form's editors and the lines from GridViewDepoTalep. An RID of 0
    ''' inserts a new header; any other value updates that header and replaces all of its lines,
    ''' because existing lines are deleted and the grid rows are inserted again. A line that fails
    ''' validation rolls back the whole transaction and focuses that grid row.
    ''' </summary>
    Public Sub Kaydet()
        Try
            ' Moving focus off every row lets the grid finish the row being edited before its
            ' values are read. Clearing the column and find filters matters because DataRowCount
            ' and the index-based GetRowCellValue below see only rows that pass the filters, so
            ' hidden lines would be lost when the lines are deleted and rewritten.
            GridViewDepoTalep.FocusedRowHandle = -1
            GridViewDepoTalep.ClearColumnsFilter()
            GridViewDepoTalep.ClearFindFilter()

            '*****************KONTROLLER****************************

            If CInt(txtSevNo.Text) < KulSevNo Then
                ' The record's level in txtSevNo must be at least the user's KulSevNo. For
                ' example, a record at 1 with a user at 3 is blocked, while equal levels pass.
                ' Non-numeric text makes CInt throw, and the outer Catch reports it.
                Msg.Mesaj("Kullanıcı Yetki Hatası ...", True)
                Exit Sub
            End If

            ' An empty id means the form holds an unsaved request, so RID 0 selects the insert
            ' path. Text such as "57" selects an update of header 57.
            Dim RID As Integer = If(txtId.Text.Trim = "", 0, CInt(txtId.Text.Trim))

            ' SqlConnection.Open throws if the connection is already open, so the shared
            ' connection is closed first.
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If

            Baglan.Open()

            Dim Komut As New SqlCommand
            Komut.Connection = Baglan

            ' Only the Karavan source requires a customer code. Other sources may save without
            ' one, and then the customer checks below are skipped.
            If txtKaynak.EditValue = Moduller.Karavan Then
                If txtCarKod.Text = "" Then
                    Msg.Hata("Lütfen Müşteri Seçiniz...")
                    txtCarKod.Focus()
                    Exit Sub
                End If
            End If

            If Params.ParamList.Depo.GDepoTalepTakipNo = 0 Then
                Msg.Mesaj("Depo Talebi Takip No Parametresi Tanımlı Değil ...", True)
                Exit Sub
            End If

            Dim YR As String = ""
            Dim YK As String = ""

            Dim Oku As SqlDataReader = Nothing

            If txtCarKod.Text <> "" Then
                Komut.Parameters.Clear()
                ' CariKartSorguKisit's result is appended to the WHERE clause after 1=1. Any
                ' condition it returns therefore narrows which customer cards match, and an
                ' excluded customer is reported as not found.
                Komut.CommandText = "select TOP 1 CARUNVAN,CARCALFLAG AS FLAG FROM " + SirketName + "..CARKART WITH(NOLOCK) WHERE 1=1 " + CariKartSorguKisit() + " AND CARKOD=@CARKOD"
                Komut.Parameters.AddWithValue("@CARKOD", txtCarKod.Text.Trim)
                Oku = Komut.ExecuteReader()

                If Oku.Read Then
                    Dim CU As String = Oku.Item("CARUNVAN").ToString.Trim
                    ' FLAG is read as text and implicitly converted to Integer. A value of 0 marks
                    ' the customer as closed and blocks the save; any other value lets the save
                    ' continue.
                    Dim FL As Integer = Oku.Item("FLAG").ToString

                    Oku.Close()

                    If FL = 0 Then
                        Msg.Mesaj("Seçmiş Olduğunuz Müşteri Çalışma Durumu Kapalı Olarak İşaretlenmiş ...", True)
                        XtraTabControl1.SelectedTabPage = XtraTabPage1
                        txtCarKod.Focus()
                        Exit Sub
                    Else
                        ' The title from the card is copied only into an empty field, so a title
                        ' the user typed is kept.
                        If txtCarUnvan.Text.Trim = "" Then
                            txtCarUnvan.Text = CU
                        End If
                    End If
                Else
                    Oku.Close()

                    Msg.Mesaj("Belirtmiş Olduğunuz Müşteri Tabloda Bulunamadı ...", True)
                    Exit Sub
                End If

                ' For Karavan with a document number, that number must exist in TSERVIS and belong
                ' to the same customer. If no row is found, YK stays empty, so any non-empty
                ' customer code fails the comparison below.
                If txtKaynak.EditValue = Moduller.Karavan And txtEvrNo.Text <> "" Then
                    Komut.Parameters.Clear()
                    Komut.CommandText = "SELECT SERNO,SERCARKOD FROM " + SirketName + "..TSERVIS WITH(NOLOCK) WHERE SERNO=@SERNO"
                    Komut.Parameters.AddWithValue("@SERNO", txtEvrNo.Text.Trim)
                    Oku = Komut.ExecuteReader()

                    If Oku.Read Then
                        YR = Oku.Item("SERNO").ToString.Trim
                        YK = Oku.Item("SERCARKOD").ToString.Trim

                        Oku.Close()
                    Else
                        Oku.Close()
                    End If

                    ' An empty Then branch means a match simply continues. For example, SERCARKOD
                    ' "C01" with txtCarKod "C01" passes, while "C02" shows the mismatch message
                    ' built with lblNo's caption.
                    If txtCarKod.Text.Trim = YK Then
                    Else
                        Msg.Mesaj("Belirtmiş Olduğunuz " + lblNo.Text.Trim + " ile Müşteri Ünvanı Eşleşmiyor ...", True)
                        txtCarKod.Focus()
                        Exit Sub
                    End If
                End If
            End If

            ' The header warehouse is optional. When one is given, it must exist in DEPO.
            If txtDepo.Text.Trim <> "" Then
                Komut.Parameters.Clear()
                Komut.CommandText = "select count(*) from " + SirketName + "..DEPO WITH(NOLOCK) WHERE DEPKOD=@DEPKOD"
                Komut.Parameters.AddWithValue("@DEPKOD", txtDepo.Text.Trim)
                If CInt(Komut.ExecuteScalar) = 0 Then
                    Msg.Mesaj("Belirtmiş Olduğunuz Depo Kodu Tabloda Bulunamadı ...", True)
                    txtDepo.Focus()
                    Exit Sub
                End If
            End If

            ' These per-line variables are declared once and overwritten on each loop iteration.
            Dim STKKOD As String = ""
            Dim STKCINS As String = ""
            Dim STKBRM As String = ""
            Dim STKMIK As String = ""
            Dim KLANMIK As Decimal = 0
            Dim KRSLANANMIK As Decimal = 0
            Dim ACK As String = ""
            Dim ONDEPO As String = ""
            Dim EVRTP As String = ""
            Dim INDATE As String = ""
            Dim DEPO As String = ""
            Dim KAYNAKREF As Integer = 0

            '***************************************************

            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
            Else
                ' Declining the confirmation leaves the database untouched, because every step so
                ' far has only read data.
                Exit Sub
            End If

            ' One transaction covers the header write, the deletion of old lines, every line
            ' insert and the log entry. A failure at any line therefore leaves the stored request
            ' exactly as it was before the save.
            Dim Tran As SqlTransaction = Baglan.BeginTransaction
            Komut.Transaction = Tran

            Try
                Dim TKPNO As String = txtEvrNo.Text.Trim
                Dim SERVFL As Integer = 0

                If RID = 0 Then
                    If txtEvrNo.Text = "" And txtKaynak.EditValue = Moduller.StokTalepleri Then
                    Else
                    End If
                    Komut.Parameters.Clear()
                    ' SCOPE_IDENTITY() returns the identity generated by this INSERT in the same
                    ' scope. ExecuteScalar hands that value back as the new header id.
                    Komut.CommandText = "INSERT INTO " + SirketName + "..TDEPTALFIS(TALFISTAR,TALFISEVRNO,TALFISCARKOD,
                                        TALFISCARUNVAN,TALFISEPOSTA,TALFISYETKILI,TALFISOZKOD1,TALFISOZKOD2,
                                        TALFISOZKOD3,TALFISCARADR1,TALFISCARADR2,TALFISCARADR3,TALFISCARULKE,TALFISCARIL,TALFISCARILCE,TALFISCARTEL,
                                        TALFISCARTEL2,TALFISCARTEL3,TALFISKAYNAK,TALFISILKTAR ,TALFISSONTAR ,TALFISILKKULKOD ,TALFISSONKULKOD,TALFISSEVNO,TALFISDEPO,TALFISNOT)
VALUES (@TAR,@EVRNO,@CARKOD,@CARUNVAN,
@EPOSTA,@YETKILI,@OZKOD1,@OZKOD2,@OZKOD3,@ADR1,
@ADR2,@ADR3,@ULKE,@IL,@ILCE,@TEL,@TEL2,
@TEL3,@KAYNAK,@ILKTAR,@SONTAR,@ILKKULKOD,@SONKULKOD,
@SEVNO,@DEPO,@NOT) select SCOPE_IDENTITY()"
                    ' Dates are sent as text in the form four-digit year, month, day, a space,
                    ' then hours:minutes, with no seconds.
                    Komut.Parameters.AddWithValue("@TAR", CDate(txtTar.EditValue).ToString("yyyyMMdd HH:mm"))
                    Komut.Parameters.AddWithValue("@EVRNO", txtEvrNo.Text.Trim)
                    Komut.Parameters.AddWithValue("@CARKOD", txtCarKod.Text.Trim)
                    Komut.Parameters.AddWithValue("@CARUNVAN", txtCarUnvan.Text.Trim)
                    Komut.Parameters.AddWithValue("@EPOSTA", txtEposta.Text.Trim)
                    Komut.Parameters.AddWithValue("@YETKILI", txtCarYetkili.Text.Trim)
                    Komut.Parameters.AddWithValue("@OZKOD1", txtOzkod1.Text.Trim)
                    Komut.Parameters.AddWithValue("@OZKOD2", txtOzkod2.Text.Trim)
                    Komut.Parameters.AddWithValue("@OZKOD3", txtOzkod3.Text.Trim)
                    Komut.Parameters.AddWithValue("@ADR1", txtAdr1.Text.Trim)
                    Komut.Parameters.AddWithValue("@ADR2", txtAdr2.Text.Trim)
                    Komut.Parameters.AddWithValue("@ADR3", txtAdr3.Text.Trim)
                    Komut.Parameters.AddWithValue("@ULKE", txtUlke.Text.Trim)
                    Komut.Parameters.AddWithValue("@IL", txtIl.Text.Trim)
                    Komut.Parameters.AddWithValue("@ILCE", txtIlce.Text.Trim)
                    Komut.Parameters.AddWithValue("@TEL", txtTel.Text.Trim)
                    Komut.Parameters.AddWithValue("@TEL2", txtTel2.Text.Trim)
                    Komut.Parameters.AddWithValue("@TEL3", txtTel3.Text.Trim)
                    Komut.Parameters.AddWithValue("@KAYNAK", txtKaynak.EditValue & "")
                    ' On insert, the first and last timestamps and user codes are set to the same
                    ' values. The update below writes only the SON fields, so the creation stamp
                    ' and creator are kept.
                    Komut.Parameters.AddWithValue("@ILKTAR", Now.ToString("yyyyMMdd HH:mm"))
                    Komut.Parameters.AddWithValue("@SONTAR", Now.ToString("yyyyMMdd HH:mm"))
                    Komut.Parameters.AddWithValue("@ILKKULKOD", KulKod & "")
                    Komut.Parameters.AddWithValue("@SONKULKOD", KulKod & "")
                    Komut.Parameters.AddWithValue("@SEVNO", KulSevNo)
                    Komut.Parameters.AddWithValue("@DEPO", txtDepo.Text)
                    Komut.Parameters.AddWithValue("@NOT", txtNot.Text.Trim)
                    ' SCOPE_IDENTITY comes back as a numeric value that is implicitly converted to
                    ' Integer. RID then becomes the TALHARFISID for every line inserted below.
                    RID = Komut.ExecuteScalar

                    ' Writing SERVFL while it is still 0 would reset the stock slips' number counters
                    ' (EVRNOMODUL 1), so the update runs only for a number that was set.
                    If SERVFL <> 0 Then
                        Komut.Parameters.Clear()
                        Komut.CommandText = "UPDATE EVRAKNO SET EVRNO='" & SERVFL & "' WHERE EVRNOMODUL=1 "
                        Komut.ExecuteNonQuery()
                    End If
                Else
                    Komut.Parameters.Clear()
                    ' TALFISILKTAR and TALFISILKKULKOD are deliberately absent from this SET list,
                    ' so the original creation data survives an edit.
                    Komut.CommandText = "UPDATE " + SirketName + "..TDEPTALFIS SET TALFISTAR=@TAR,TALFISEVRNO=@EVRNO,
TALFISCARKOD=@CARKOD,TALFISCARUNVAN=@CARUNVAN,TALFISEPOSTA=@EPOSTA,
TALFISYETKILI=@YETKILI,TALFISOZKOD1=@OZKOD1,TALFISOZKOD2=@OZKOD2,
TALFISOZKOD3=@OZKOD3,TALFISCARADR1=@ADR1,TALFISCARADR2=@ADR2,TALFISCARADR3=@ADR3,TALFISKAYNAK=@KAYNAK,
TALFISCARULKE=@ULKE,TALFISCARIL=@IL,TALFISCARILCE=@ILCE,TALFISCARTEL=@TEL,
TALFISCARTEL2=@TEL2,TALFISCARTEL3=@TEL3,TALFISSONTAR=@SONTAR ,TALFISSONKULKOD=@SONKULKOD,
TALFISSEVNO=@SEVNO,TALFISDEPO=@DEPO,TALFISNOT=@NOT
WHERE TALFISID=@ID"
                    Komut.Parameters.AddWithValue("@TAR", CDate(txtTar.EditValue).ToString("yyyyMMdd HH:mm"))
                    Komut.Parameters.AddWithValue("@EVRNO", txtEvrNo.Text.Trim)
                    Komut.Parameters.AddWithValue("@CARKOD", txtCarKod.Text.Trim)
                    Komut.Parameters.AddWithValue("@CARUNVAN", txtCarUnvan.Text.Trim)
                    Komut.Parameters.AddWithValue("@EPOSTA", txtEposta.Text.Trim)
                    Komut.Parameters.AddWithValue("@YETKILI", txtCarYetkili.Text.Trim)
                    Komut.Parameters.AddWithValue("@OZKOD1", txtOzkod1.Text.Trim)
                    Komut.Parameters.AddWithValue("@OZKOD2", txtOzkod2.Text.Trim)
                    Komut.Parameters.AddWithValue("@OZKOD3", txtOzkod3.Text.Trim)
                    Komut.Parameters.AddWithValue("@ADR1", txtAdr1.Text.Trim)
                    Komut.Parameters.AddWithValue("@ADR2", txtAdr2.Text.Trim)
                    Komut.Parameters.AddWithValue("@ADR3", txtAdr3.Text.Trim)
                    Komut.Parameters.AddWithValue("@KAYNAK", txtKaynak.EditValue & "")
                    Komut.Parameters.AddWithValue("@ULKE", txtUlke.Text.Trim)
                    Komut.Parameters.AddWithValue("@IL", txtIl.Text.Trim)
                    Komut.Parameters.AddWithValue("@ILCE", txtIlce.Text.Trim)
                    Komut.Parameters.AddWithValue("@TEL", txtTel.Text.Trim)
                    Komut.Parameters.AddWithValue("@TEL2", txtTel2.Text.Trim)
                    Komut.Parameters.AddWithValue("@TEL3", txtTel3.Text.Trim)
                    Komut.Parameters.AddWithValue("@SONTAR", Now.ToString("yyyyMMdd HH:mm"))
                    Komut.Parameters.AddWithValue("@SONKULKOD", KulKod & "")
                    Komut.Parameters.AddWithValue("@SEVNO", KulSevNo)
                    Komut.Parameters.AddWithValue("@DEPO", txtDepo.Text.Trim)
                    Komut.Parameters.AddWithValue("@NOT", txtNot.Text.Trim)
                    Komut.Parameters.AddWithValue("@ID", RID)
                    Komut.ExecuteNonQuery()

                    Komut.Parameters.Clear()
                    ' All existing lines of this request are removed and re-inserted from the
                    ' grid. After the save, the table holds exactly the grid's non-empty rows, so
                    ' a row deleted in the grid disappears from the table. Tracking numbers
                    ' survive because they are read back from the grid's TALHARTAKIPNO column.
                    Komut.CommandText = "DELETE FROM " + SirketName + "..TDEPTALHAR WHERE TALHARFISID=@ID"
                    Komut.Parameters.AddWithValue("@ID", RID)
                    Komut.ExecuteNonQuery()
                End If


                ' DataRowCount counts data rows only. With the filters cleared at the start, this
                ' covers every line in the grid's source.
                For i As Integer = 0 To GridViewDepoTalep.DataRowCount - 1


                    STKKOD = GridViewDepoTalep.GetRowCellValue(i, "TALHARSTKKOD").ToString.Trim

                    ' Rows without a stock code, such as a blank trailing row, are skipped without
                    ' a message. A DBNull cell reads as an empty string here.
                    If STKKOD = "" Then
                        Continue For
                    End If

                    STKCINS = GridViewDepoTalep.GetRowCellValue(i, "TALHARSTKCINS").ToString.Trim
                    STKBRM = GridViewDepoTalep.GetRowCellValue(i, "TALHARSTKBRM").ToString.Trim
                    STKMIK = GridViewDepoTalep.GetRowCellValue(i, "TALHARSTKMIKTAR").ToString.Trim
                    KLANMIK = If(GridViewDepoTalep.GetRowCellValue(i, "KALANMIKTAR").ToString().Trim() = "", 0, GridViewDepoTalep.GetRowCellValue(i, "KALANMIKTAR").ToString().Trim())
                    ' An empty fulfilled-quantity cell counts as 0. Otherwise the cell's text is
                    ' implicitly converted to Decimal.
                    KRSLANANMIK = If(GridViewDepoTalep.GetRowCellValue(i, "KARSILANANMIKTAR").ToString().Trim() = "", 0, GridViewDepoTalep.GetRowCellValue(i, "KARSILANANMIKTAR").ToString().Trim())
                    ACK = GridViewDepoTalep.GetRowCellValue(i, "TALHARACIKLAMA").ToString.Trim
                    ONDEPO = GridViewDepoTalep.GetRowCellValue(i, "TALHARONDEPO").ToString.Trim
                    EVRTP = GridViewDepoTalep.GetRowCellValue(i, "TALHARTAKIPNO").ToString.Trim
                    ' A line without its own date takes the header date through Con.DateToSting.
                    ' Otherwise the line date is formatted like the header date.
                    INDATE = If(GridViewDepoTalep.GetRowCellValue(i, "TALHARTALTAR").ToString = "", Con.DateToSting(txtTar.EditValue), CDate(GridViewDepoTalep.GetRowCellValue(i, "TALHARTALTAR")).ToString("yyyyMMdd HH:mm"))
                    DEPO = GridViewDepoTalep.GetRowCellValue(i, "TALHARDEPO").ToString.Trim
                    ' An empty source reference is stored as 0.
                    KAYNAKREF = If(GridViewDepoTalep.GetRowCellValue(i, "TALHARKAYNAKREF").ToString.Trim = "", 0, CInt(GridViewDepoTalep.GetRowCellValue(i, "TALHARKAYNAKREF").ToString.Trim))

                    ' The requested quantity may not fall below what has already been fulfilled.
                    ' For example, requesting 5 with 8 fulfilled rolls back, 10 with 8 passes, and
                    ' 0 fulfilled skips the check.
                    If KRSLANANMIK > 0 AndAlso CDec(STKMIK) < KRSLANANMIK Then
                        Msg.Mesaj("Talep Edilen Miktar Karşılanan Miktardan Büyük Olamaz!", True)
                        GridViewDepoTalep.FocusedRowHandle = i
                        ' Rolling back discards the header change and the line deletion as well,
                        ' restoring the request to its state before the save.
                        Tran.Rollback()
                        Exit Sub
                    End If

                    ' An empty front warehouse defaults to the header warehouse. If both are
                    ' empty, the existence check below is skipped.
                    If ONDEPO = "" Then
                        ONDEPO = txtDepo.Text
                    End If

                    If ONDEPO <> "" Then
                        Komut.Parameters.Clear()
                        Komut.CommandText = "select count(*) from " + SirketName + "..DEPO WITH(NOLOCK) WHERE DEPKOD=@DEPKOD"
                        Komut.Parameters.AddWithValue("@DEPKOD", ONDEPO)
                        If CInt(Komut.ExecuteScalar) = 0 Then
                            Msg.Mesaj("Belirtmiş Olduğunuz Depo Kodu Tabloda Bulunamadı ...", True)
                            GridViewDepoTalep.FocusedRowHandle = i
                            Tran.Rollback()
                            Exit Sub
                        End If
                    End If


                    Komut.Parameters.Clear()
                    ' The reader is closed on both branches before the next command runs. A
                    ' SqlConnection without MARS allows only one open reader, so a reader left
                    ' open would make the next command fail.
                    Komut.CommandText = "SELECT TOP 1 * FROM " + SirketName + "..STKKART WITH(NOLOCK) WHERE STKKOD=@STKKOD"
                    Komut.Parameters.AddWithValue("@STKKOD", STKKOD)
                    Oku = Komut.ExecuteReader()

                    If Oku.Read Then
                        Oku.Close()
                    Else
                        Oku.Close()
                        Msg.Mesaj("Stok Tabloda Bulunamadı ...", True)
                        GridViewDepoTalep.FocusedRowHandle = i
                        Tran.Rollback()
                        Exit Sub
                    End If


                    ' Unlike the front warehouse, the line's own warehouse gets no default. An
                    ' empty value is stored as is, without a check.
                    If DEPO <> "" Then
                        Komut.Parameters.Clear()
                        Komut.CommandText = "select count(*) from " + SirketName + "..DEPO WITH(NOLOCK) WHERE DEPKOD=@DEPKOD"
                        Komut.Parameters.AddWithValue("@DEPKOD", DEPO)
                        If CInt(Komut.ExecuteScalar) = 0 Then
                            Msg.Mesaj("Belirtmiş Olduğunuz Depo Kodu Tabloda Bulunamadı ...", True)
                            GridViewDepoTalep.FocusedRowHandle = i
                            Tran.Rollback()
                            Exit Sub
                        End If
                    End If


                    ' Only lines without a tracking number get a new one, from the DepoTalepTakip
                    ' module's configured series. On a re-save, existing numbers are carried over
                    ' unchanged. Komut, which carries the open transaction, is passed to the
                    ' generator.
                    If EVRTP = "" Then
                        Komut.Parameters.Clear()
                        EVRTP = Genel.GetEtaEvrakNo(Obredex.Enums.Moduller.DepoTalepTakip, Params.ParamList.Depo.GDepoTalepTakipNo, Komut)
                    End If


                    Komut.Parameters.Clear()
                    ' Every line stores the header's source in TALHARKAYNAK, whatever the row
                    ' itself held.
                    Komut.CommandText = "INSERT INTO " + SirketName + "..TDEPTALHAR(TALHARFISID,TALHARSTKKOD,TALHARSTKCINS,TALHARSTKBRM,TALHARSTKMIKTAR,TALHARACIKLAMA,TALHARTALTAR,TALHARDEPO,TALHARKAYNAK,TALHARKAYNAKREF,TALHARONDEPO,TALHARTAKIPNO)
                        VALUES(@FISID,@STKKOD,@STKCINS,@STKBRM,@MIKTAR,@ACIKLAMA,@TALTAR,@DEPO,@KAYNAK,@KAYNAKREF,@ONDEPO,@TAKIPNO)"
                    Komut.Parameters.AddWithValue("@FISID", RID)
                    Komut.Parameters.AddWithValue("@STKKOD", STKKOD)
                    Komut.Parameters.AddWithValue("@STKCINS", STKCINS)
                    Komut.Parameters.AddWithValue("@STKBRM", STKBRM)
                    ' The quantity text is passed through Con.DecimalToSting before it is stored.
                    Komut.Parameters.AddWithValue("@MIKTAR", Con.DecimalToSting(STKMIK) & "")
                    Komut.Parameters.AddWithValue("@ACIKLAMA", ACK.ToString.Trim)
                    Komut.Parameters.AddWithValue("@TALTAR", INDATE & "")
                    Komut.Parameters.AddWithValue("@DEPO", DEPO)
                    Komut.Parameters.AddWithValue("@KAYNAK", txtKaynak.EditValue & "")
                    Komut.Parameters.AddWithValue("@KAYNAKREF", KAYNAKREF)
                    Komut.Parameters.AddWithValue("@ONDEPO", ONDEPO)
                    Komut.Parameters.AddWithValue("@TAKIPNO", EVRTP & "")
                    Komut.ExecuteNonQuery()


                Next

                ' The log entry is written inside the transaction, so it is discarded along with a
                ' rollback. The same Add entry type is used whether the header was inserted or
                ' updated.
                General.SetSirketLog(Moduller.DepoTalepleri, KulKod, RID, "", SirlogKytTipi.Add, SirlogKonu.KartBilgileri)

                Tran.Commit()
                ' Reloading what was saved (the id and the lines' tracking numbers) means a second
                ' save on this form updates this request instead of inserting another.
                txtId.Text = RID.ToString
                Eski(RID)
                Baglan.Close()

                Msg.Mesaj(Msg.Saved, False)
                ' Bekle is reset only on the success path. Any failure leaves it unchanged.
                Bekle = False
            Catch ex As Exception
                ' The rollback has its own Try so that a failing rollback, for example on a broken
                ' connection, does not replace the original exception reported below.
                Try
                    Tran.Rollback()
                Catch ex2 As Exception
                End Try

                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            ' This outer handler catches failures before the transaction exists, such as CInt on
            ' an empty level field or a connection that cannot open.
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the request whose id is in txtId: its header, its lines, and the TDEPTALCIKIS rows
    ''' whose TALCIKISTALID equals that same id.
    ''' </summary>
    Public Sub Sil()
        Try

            ' An empty id means the form shows a request that was never saved, so there is nothing
            ' to delete.
            If txtId.Text = "" Then
                Msg.Hata("Silinecek Kayıt Bulunamadı...")
                Exit Sub
            End If

            If Msg.Sor(Msg.AskDelete, True) = DialogResult.OK Then
            Else
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If

            Baglan.Open()

            Dim Komut As New SqlCommand
            Komut.Connection = Baglan

            Dim Tran As SqlTransaction = Baglan.BeginTransaction
            Komut.Transaction = Tran

            Try
                ' The parameter is added once and never cleared, so all three DELETE statements
                ' reuse the same @ID value. The id is passed as trimmed text.
                Komut.Parameters.AddWithValue("@ID", txtId.Text.Trim())

                ' The three deletes share one transaction, so either all three tables lose the
                ' request's rows or none do.
                Komut.CommandText = "DELETE  FROM " + SirketName + "..TDEPTALFIS WHERE TALFISID=@ID"
                Komut.ExecuteNonQuery()

                Komut.CommandText = "DELETE FROM " + SirketName + "..TDEPTALHAR WHERE TALHARFISID=@ID"
                Komut.ExecuteNonQuery()

                Komut.CommandText = "DELETE FROM " + SirketName + "..TDEPTALCIKIS WHERE TALCIKISTALID=@ID"
                Komut.ExecuteNonQuery()

                Tran.Commit()

                Msg.Mesaj(Msg.Deleted, False)
                Bekle = False

                ' Yeni runs only after the commit succeeded. A failed delete leaves the form
                ' showing the request.
                Yeni(1, "", "")
            Catch ex As Exception
                Try
                    Tran.Rollback()
                Catch ex2 As Exception
                End Try

                ' The rollback failure is swallowed so that the error shown is the one that
                ' stopped the delete.
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#End Region

End Class
