' Saves the form's edits to the company database, one table at a time: stock types, the
' sub-headings (parameters) of a stock type, the values under a parameter, and the brands of a
' stock type. Each save method walks a DataTable and skips unchanged rows. It turns deleted, added
' and modified rows into DELETE, INSERT and UPDATE commands inside one transaction per call, so a
' failure on any row rolls back that table's changes and is rethrown. Three flags decide which
' optional columns are written. The child saves take the owning ID as an argument, and small
' helpers read the focused grid rows and show messages.
Imports Convert = System.Convert
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Islemler
Partial Public Class FrmTanimStkParametre
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Grid-bound tables whose row states (Added, Modified, Deleted, Unchanged) decide which SQL
    ''' each save method sends for every row.
    ''' </summary>
    Private StokTurleri As DataTable
    Private Parametreler As DataTable
    Private Degerler As DataTable
    ''' <summary>
    ''' When set, the weight, unit, measurement-target and special-code columns are added to both
    ''' the column lists and the parameter lists; the two must stay in step.
    ''' </summary>
    Private AktarimKurulu As Boolean
    ''' <summary>
    ''' When set, the volume and weight measurement columns are written and the target-combination
    ''' check in ParametreleriKaydet runs.
    ''' </summary>
    Private EkHedeflerKurulu As Boolean
    ''' <summary>
    ''' When set, the default VAT column VARSAYILANKDVNO is written for stock types.
    ''' </summary>
    Private KdvAyariKurulu As Boolean
    ''' <summary>
    ''' Its focused row supplies the selected stock type's ID and caption text.
    ''' </summary>
    Friend WithEvents ViewStokTuru As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Opens its own connection and transaction, so stock types commit or roll back independently
    ''' of the other tables' saves.
    ''' </summary>
    Private Sub StokTurleriniKaydet()
        Using baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            baglanti.Open()
            Using islem As SqlTransaction = baglanti.BeginTransaction
                Try
                    For Each SatirY As DataRow In StokTurleri.Rows
                        ' Unchanged rows send nothing, so calling this with no edits opens a
                        ' connection and commits an empty transaction.
                        If SatirY.RowState = DataRowState.Unchanged Then Continue For
                        Using x As New SqlCommand
                            x.Connection = baglanti
                            x.Transaction = islem
                            If SatirY.RowState = DataRowState.Deleted Then
                                x.CommandText = "DELETE FROM " & SirketName & "..TSTKTURU WHERE ID=@ID"
                                ' A deleted row's current values can no longer be read, so its ID
                                ' comes from the Original version.
                                x.Parameters.Add("@ID", SqlDbType.Int).Value = SatirY("ID", DataRowVersion.Original)
                            Else
                                Dim KodText As String = Convert.ToString(SatirY("KOD")).Trim
                                Dim AdText As String = Convert.ToString(SatirY("AD")).Trim
                                Dim KodOnekiText As String = Convert.ToString(SatirY("KODONEKI")).Trim
                                Dim SayacHaneValue As Integer = Convert.ToInt32(SatirY("SAYACHANE"))
                                Dim BaslangicNoValue As Long = Convert.ToInt64(SatirY("BASLANGICNO"))
                                ' Validation throws inside the Try, so statements already run for
                                ' earlier rows in this call are rolled back too.
                                If KodText = "" OrElse AdText = "" Then Throw New Exception("Stok türü kodu ve adı boş bırakılamaz.")
                                If SayacHaneValue < 1 OrElse SayacHaneValue > 18 Then Throw New Exception("Sayaç hane değeri 1 ile 18 arasında olmalıdır.")
                                ' The prefix and counter digits must fit 40 characters: a
                                ' 25-character prefix with 18 digits gives 43 and is rejected,
                                ' while 22 with 18 gives exactly 40 and passes.
                                If KodOnekiText.Length + SayacHaneValue > 40 Then Throw New Exception("Kod ön eki ve sayaç hane toplamı 40 karakteri geçemez.")
                                If SatirY.RowState = DataRowState.Added Then
                                    ' Optional columns are appended only when their flag is set;
                                    ' the matching parameters are added further down under the
                                    ' same flags. The AGIRLIKYOGUNLUK column takes @YOGUNLUK.
                                    x.CommandText = "INSERT INTO " & SirketName & "..TSTKTURU(KOD,AD,KODONEKI,SAYACHANE,BASLANGICNO,SIRA,CINSSERBEST,AKTIF" & If(AktarimKurulu, ",AGIRLIKYOGUNLUK,AGIRLIKBIRIM,ADETBIRIM", "") & If(KdvAyariKurulu, ",VARSAYILANKDVNO", "") & ") VALUES(@KOD,@AD,@KODONEKI,@SAYACHANE,@BASLANGICNO,@SIRA,@CINSSERBEST,@AKTIF" & If(AktarimKurulu, ",@YOGUNLUK,@AGIRLIKBIRIM,@ADETBIRIM", "") & If(KdvAyariKurulu, ",@VARSAYILANKDVNO", "") & ")"
                                Else
                                    x.CommandText = "UPDATE " & SirketName & "..TSTKTURU SET KOD=@KOD,AD=@AD,KODONEKI=@KODONEKI,SAYACHANE=@SAYACHANE,BASLANGICNO=@BASLANGICNO,SIRA=@SIRA,CINSSERBEST=@CINSSERBEST,AKTIF=@AKTIF" & If(AktarimKurulu, ",AGIRLIKYOGUNLUK=@YOGUNLUK,AGIRLIKBIRIM=@AGIRLIKBIRIM,ADETBIRIM=@ADETBIRIM", "") & If(KdvAyariKurulu, ",VARSAYILANKDVNO=@VARSAYILANKDVNO", "") & " WHERE ID=@ID"
                                    ' Only updates need @ID; inserts let the database assign it.
                                    x.Parameters.Add("@ID", SqlDbType.Int).Value = SatirY("ID")
                                End If
                                x.Parameters.Add("@KOD", SqlDbType.VarChar, 30).Value = KodText
                                x.Parameters.Add("@AD", SqlDbType.VarChar, 100).Value = AdText
                                x.Parameters.Add("@KODONEKI", SqlDbType.VarChar, 30).Value = KodOnekiText
                                x.Parameters.Add("@SAYACHANE", SqlDbType.TinyInt).Value = SayacHaneValue
                                x.Parameters.Add("@BASLANGICNO", SqlDbType.BigInt).Value = BaslangicNoValue
                                x.Parameters.Add("@SIRA", SqlDbType.Int).Value = Convert.ToInt32(SatirY("SIRA"))
                                x.Parameters.Add("@CINSSERBEST", SqlDbType.Int).Value = Convert.ToBoolean(SatirY("CINSSERBEST"))
                                If KdvAyariKurulu Then
                                    x.Parameters.Add("@VARSAYILANKDVNO", SqlDbType.Int).Value = SatirY("VARSAYILANKDVNO")
                                End If
                                If AktarimKurulu Then
                                    ' A null density counts as 0, which means no weight
                                    ' calculation, so the two unit fields may then stay empty.
                                    Dim YogunlukValue As Decimal = If(SatirY.IsNull("AGIRLIKYOGUNLUK"), 0D, CType(SatirY("AGIRLIKYOGUNLUK"), Decimal))
                                    If YogunlukValue < 0 Then Throw New InvalidOperationException("Yoğunluk negatif olamaz.")
                                    Dim Birim1Value As String = Convert.ToString(SatirY("AGIRLIKBIRIM")).Trim()
                                    Dim Birim2Value As String = Convert.ToString(SatirY("ADETBIRIM")).Trim()
                                    ' A positive density needs two non-empty, different units. For
                                    ' example, density 7.85 with both units "KG" is rejected,
                                    ' while density 0 with empty units passes.
                                    If YogunlukValue > 0 AndAlso ((Birim1Value = "" OrElse Birim2Value = "") OrElse Birim1Value = Birim2Value) Then Throw New InvalidOperationException("Ağırlık hesabı için Birim 1 ve Birim 2 farklı olmalıdır. Birim 1 kilogramı, Birim 2 bir plakayı temsil eder.")
                                    ' Precision 12 with scale 6 leaves six digits before the
                                    ' decimal point, so densities up to 999999.999999 fit.
                                    OndalikParametreEkle(x, "@YOGUNLUK", YogunlukValue, 12)
                                    ' An empty unit is stored as NULL rather than an empty string.
                                    x.Parameters.Add("@AGIRLIKBIRIM", SqlDbType.VarChar, 40).Value = If(Birim1Value <> "", CObj(Birim1Value), DBNull.Value)
                                    x.Parameters.Add("@ADETBIRIM", SqlDbType.VarChar, 40).Value = If(Birim2Value <> "", CObj(Birim2Value), DBNull.Value)
                                End If
                                x.Parameters.Add("@AKTIF", SqlDbType.Int).Value = Convert.ToBoolean(SatirY("AKTIF"))
                            End If
                            x.ExecuteNonQuery()
                        End Using
                    Next
                    islem.Commit()
                Catch ex As Exception
                    islem.Rollback()
                    Throw
                End Try
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Writes the sub-headings of one stock type. Every statement is scoped by StokTuruID,
    ''' including inserts, because new rows carry no owner ID of their own.
    ''' </summary>
    Private Sub ParametreleriKaydet(StokTuruID As Integer)
        If EkHedeflerKurulu Then
            ' Collects the measurement targets of active, non-deleted rows, treating a null target
            ' as 0 (Yok), and runs before any connection opens, so a rejection sends nothing.
            Dim Hedefler As List(Of StokOlcuHedefi) = Parametreler.Rows.Cast(Of DataRow)().Where(Function(satir) satir.RowState <> DataRowState.Deleted AndAlso Not satir.IsNull("AKTIF") AndAlso CBool(satir("AKTIF"))).[Select](Function(satir) CType(If(satir.IsNull("OLCUHEDEF"), 0, CInt(satir("OLCUHEDEF"))), StokOlcuHedefi)).ToList()
            ' EnBoy cannot sit beside En or Boy: active targets 2 and 3 throw, while 3 and 4
            ' without 2 are allowed.
            If Hedefler.Contains(StokOlcuHedefi.EnBoy) AndAlso (Hedefler.Contains(StokOlcuHedefi.En) OrElse Hedefler.Contains(StokOlcuHedefi.Boy)) Then Throw New InvalidOperationException("En ve boy hedefi ile ayrı En veya Boy hedefi aynı stok türünde birlikte kullanılamaz.")
        End If
        Using baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            baglanti.Open()
            Using islem As SqlTransaction = baglanti.BeginTransaction
                Try
                    For Each SatirY As DataRow In Parametreler.Rows
                        If SatirY.RowState = DataRowState.Unchanged Then Continue For
                        Using x As New SqlCommand
                            x.Connection = baglanti
                            x.Transaction = islem
                            If SatirY.RowState = DataRowState.Deleted Then
                                ' Matching on STKTURUID too keeps a delete from reaching a row
                                ' that belongs to another stock type.
                                x.CommandText = "DELETE FROM " & SirketName & "..TSTKPARAMETRE WHERE ID=@ID AND STKTURUID=@STKTURUID"
                                x.Parameters.Add("@ID", SqlDbType.Int).Value = SatirY("ID", DataRowVersion.Original)
                            Else
                                Dim AdText As String = Convert.ToString(SatirY("AD")).Trim
                                If AdText = "" Then Throw New Exception("Alt başlık adı boş bırakılamaz.")
                                If SatirY.RowState = DataRowState.Added Then
                                    x.CommandText = "INSERT INTO " & SirketName & "..TSTKPARAMETRE(STKTURUID,AD,SIRA,CINSONCELIK,CINSEEKLE,ZORUNLU,AKTIF" & If(AktarimKurulu, ",OLCUHEDEF,OZKODHEDEF", "") & ") VALUES(@STKTURUID,@AD,@SIRA,@CINSONCELIK,@CINSEEKLE,@ZORUNLU,@AKTIF" & If(AktarimKurulu, ",@OLCUHEDEF,@OZKODHEDEF", "") & ")"
                                Else
                                    x.CommandText = "UPDATE " & SirketName & "..TSTKPARAMETRE SET AD=@AD,SIRA=@SIRA,CINSONCELIK=@CINSONCELIK,CINSEEKLE=@CINSEEKLE,ZORUNLU=@ZORUNLU,AKTIF=@AKTIF" & If(AktarimKurulu, ",OLCUHEDEF=@OLCUHEDEF,OZKODHEDEF=@OZKODHEDEF", "") & " WHERE ID=@ID AND STKTURUID=@STKTURUID"
                                    x.Parameters.Add("@ID", SqlDbType.Int).Value = SatirY("ID")
                                End If
                                x.Parameters.Add("@AD", SqlDbType.VarChar, 100).Value = AdText
                                x.Parameters.Add("@SIRA", SqlDbType.Int).Value = Convert.ToInt32(SatirY("SIRA"))
                                x.Parameters.Add("@CINSONCELIK", SqlDbType.Int).Value = Convert.ToInt32(SatirY("CINSONCELIK"))
                                x.Parameters.Add("@CINSEEKLE", SqlDbType.Int).Value = Convert.ToBoolean(SatirY("CINSEEKLE"))
                                x.Parameters.Add("@ZORUNLU", SqlDbType.Int).Value = Convert.ToBoolean(SatirY("ZORUNLU"))
                                If AktarimKurulu Then
                                    ' Null targets are stored as 0, the Yok member of
                                    ' StokOlcuHedefi.
                                    x.Parameters.Add("@OLCUHEDEF", SqlDbType.Int).Value = If(SatirY.IsNull("OLCUHEDEF"), 0, CInt(SatirY("OLCUHEDEF")))
                                    x.Parameters.Add("@OZKODHEDEF", SqlDbType.Int).Value = If(SatirY.IsNull("OZKODHEDEF"), 0, CInt(SatirY("OZKODHEDEF")))
                                End If
                                x.Parameters.Add("@AKTIF", SqlDbType.Int).Value = Convert.ToBoolean(SatirY("AKTIF"))
                            End If
                            ' Added for every row state, since the DELETE, INSERT and UPDATE texts
                            ' above all reference it.
                            x.Parameters.Add("@STKTURUID", SqlDbType.Int).Value = StokTuruID
                            x.ExecuteNonQuery()
                        End Using
                    Next
                    islem.Commit()
                Catch ex As Exception
                    islem.Rollback()
                    Throw
                End Try
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Writes the values of one parameter, with each statement scoped by ParametreID the same way
    ''' ParametreleriKaydet uses StokTuruID.
    ''' </summary>
    Private Sub DegerleriKaydet(ParametreID As Integer)
        Using baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            baglanti.Open()
            Using islem As SqlTransaction = baglanti.BeginTransaction
                Try
                    For Each SatirY As DataRow In Degerler.Rows
                        If SatirY.RowState = DataRowState.Unchanged Then Continue For
                        Using x As New SqlCommand
                            x.Connection = baglanti
                            x.Transaction = islem
                            If SatirY.RowState = DataRowState.Deleted Then
                                x.CommandText = "DELETE FROM " & SirketName & "..TSTKPARAMETREDEGER WHERE ID=@ID AND PARAMETREID=@PARAMETREID"
                                x.Parameters.Add("@ID", SqlDbType.Int).Value = SatirY("ID", DataRowVersion.Original)
                            Else
                                Dim KodText As String = Convert.ToString(SatirY("KOD")).Trim
                                Dim AciklamaText As String = Convert.ToString(SatirY("ACIKLAMA")).Trim
                                If SatirY.RowState = DataRowState.Added Then
                                    ' Only new rows get filled in: an empty description is built
                                    ' from the measurements with
                                    ' FrmStkHizliTanim.OlcuMetniOlustur. Volume and weight are
                                    ' passed only when EkHedeflerKurulu is set, otherwise Nothing.
                                    If AciklamaText = "" AndAlso AktarimKurulu Then AciklamaText = FrmStkHizliTanim.OlcuMetniOlustur(SatirY.Field(Of Decimal?)("OLCUEN"), SatirY.Field(Of Decimal?)("OLCUBOY"), SatirY.Field(Of Decimal?)("OLCUKALINLIK"), If(EkHedeflerKurulu, SatirY.Field(Of Decimal?)("OLCUHACIM"), Nothing), If(EkHedeflerKurulu, SatirY.Field(Of Decimal?)("OLCUAGIRLIK"), Nothing))
                                    ' The code is then derived from the description, which may
                                    ' itself have just been generated.
                                    If KodText = "" Then KodText = FrmStkHizliTanim.DegerKoduOlustur(AciklamaText)
                                End If
                                ' Modified rows get no auto-fill, so clearing the code or
                                ' description of an existing value always fails here.
                                If KodText = "" OrElse AciklamaText = "" Then Throw New Exception("Bir değer veya tam ölçü girin.")
                                If SatirY.RowState = DataRowState.Added Then
                                    x.CommandText = "INSERT INTO " & SirketName & "..TSTKPARAMETREDEGER(PARAMETREID,KOD,ACIKLAMA,SIRA,AKTIF" & If(AktarimKurulu, ",OLCUEN,OLCUBOY,OLCUKALINLIK,ETAOZKOD", "") & If(EkHedeflerKurulu, ",OLCUHACIM,OLCUAGIRLIK", "") & ") VALUES(@PARAMETREID,@KOD,@ACIKLAMA,@SIRA,@AKTIF" & If(AktarimKurulu, ",@EN,@BOY,@KALINLIK,@ETAOZKOD", "") & If(EkHedeflerKurulu, ",@HACIM,@AGIRLIK", "") & ")"
                                Else
                                    x.CommandText = "UPDATE " & SirketName & "..TSTKPARAMETREDEGER SET KOD=@KOD,ACIKLAMA=@ACIKLAMA,SIRA=@SIRA,AKTIF=@AKTIF" & If(AktarimKurulu, ",OLCUEN=@EN,OLCUBOY=@BOY,OLCUKALINLIK=@KALINLIK,ETAOZKOD=@ETAOZKOD", "") & If(EkHedeflerKurulu, ",OLCUHACIM=@HACIM,OLCUAGIRLIK=@AGIRLIK", "") & " WHERE ID=@ID AND PARAMETREID=@PARAMETREID"
                                    x.Parameters.Add("@ID", SqlDbType.Int).Value = SatirY("ID")
                                End If
                                x.Parameters.Add("@KOD", SqlDbType.NVarChar, 100).Value = KodText
                                x.Parameters.Add("@ACIKLAMA", SqlDbType.NVarChar, 150).Value = AciklamaText
                                If EkHedeflerKurulu Then
                                    ' Precision 16 with scale 6 allows ten digits before the
                                    ' decimal point. The raw cell is passed through, so a null
                                    ' cell is sent as DBNull.
                                    OndalikParametreEkle(x, "@HACIM", SatirY("OLCUHACIM"), 16)
                                    OndalikParametreEkle(x, "@AGIRLIK", SatirY("OLCUAGIRLIK"), 16)
                                End If
                                If AktarimKurulu Then
                                    OndalikParametreEkle(x, "@EN", SatirY("OLCUEN"), 16)
                                    OndalikParametreEkle(x, "@BOY", SatirY("OLCUBOY"), 16)
                                    OndalikParametreEkle(x, "@KALINLIK", SatirY("OLCUKALINLIK"), 16)
                                    Dim EtaOzKodText As String = Convert.ToString(SatirY("ETAOZKOD")).Trim()
                                    ' The 40-character limit matches the VarChar(40) parameter
                                    ' below, and an empty code is stored as NULL.
                                    If EtaOzKodText.Length > 40 Then Throw New InvalidOperationException("Özel kod karşılığı 40 karakteri geçemez.")
                                    x.Parameters.Add("@ETAOZKOD", SqlDbType.VarChar, 40).Value = If(EtaOzKodText <> "", CObj(EtaOzKodText), DBNull.Value)
                                End If
                                x.Parameters.Add("@SIRA", SqlDbType.Int).Value = Convert.ToInt32(SatirY("SIRA"))
                                x.Parameters.Add("@AKTIF", SqlDbType.Int).Value = Convert.ToBoolean(SatirY("AKTIF"))
                            End If
                            x.Parameters.Add("@PARAMETREID", SqlDbType.Int).Value = ParametreID
                            x.ExecuteNonQuery()
                        End Using
                    Next
                    islem.Commit()
                Catch ex As Exception
                    islem.Rollback()
                    Throw
                End Try
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Writes the brands of one stock type in the same pattern, with the brand name as the only
    ''' required field.
    ''' </summary>
    Private Sub StokTuruMarkalariniKaydet(StokTuruID As Integer)
        Using baglanti As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            baglanti.Open()
            Using islem As SqlTransaction = baglanti.BeginTransaction
                Try
                    For Each SatirY As DataRow In StokTuruMarkalari.Rows
                        If SatirY.RowState = DataRowState.Unchanged Then Continue For
                        Using x As New SqlCommand
                            x.Connection = baglanti
                            x.Transaction = islem
                            If SatirY.RowState = DataRowState.Deleted Then
                                x.CommandText = "DELETE FROM " & SirketName & "..TSTKTURUMARKA WHERE ID=@ID AND STKTURUID=@STKTURUID"
                                x.Parameters.Add("@ID", SqlDbType.Int).Value = SatirY("ID", DataRowVersion.Original)
                            Else
                                Dim AdText As String = Convert.ToString(SatirY("AD")).Trim
                                If AdText = "" Then Throw New Exception("Marka adı boş bırakılamaz.")
                                If SatirY.RowState = DataRowState.Added Then
                                    x.CommandText = "INSERT INTO " & SirketName & "..TSTKTURUMARKA(STKTURUID,AD,SIRA) VALUES(@STKTURUID,@AD,@SIRA)"
                                Else
                                    x.CommandText = "UPDATE " & SirketName & "..TSTKTURUMARKA SET AD=@AD,SIRA=@SIRA WHERE ID=@ID AND STKTURUID=@STKTURUID"
                                    x.Parameters.Add("@ID", SqlDbType.Int).Value = SatirY("ID")
                                End If
                                x.Parameters.Add("@AD", SqlDbType.VarChar, 100).Value = AdText
                                x.Parameters.Add("@SIRA", SqlDbType.Int).Value = Convert.ToInt32(SatirY("SIRA"))
                            End If
                            ' New rows have no STKTURUID of their own; the argument gives it.
                            x.Parameters.Add("@STKTURUID", SqlDbType.Int).Value = StokTuruID
                            x.ExecuteNonQuery()
                        End Using
                    Next
                    islem.Commit()
                Catch ex As Exception
                    islem.Rollback()
                    Throw
                End Try
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Adds a decimal parameter with the given precision and a fixed scale of 6. The value is
    ''' passed as an object, so DBNull goes through unchanged.
    ''' </summary>
    Private Shared Sub OndalikParametreEkle(komut As SqlCommand, ad As String, deger As Object, basamak As Byte)
        Dim p As SqlParameter = komut.Parameters.Add(ad, SqlDbType.Decimal)
        p.Precision = basamak
        p.Scale = 6
        p.Value = deger
    End Sub
    Private Function SeciliStokTuruID() As Integer
        Dim Satir As DataRow = ViewStokTuru.GetFocusedDataRow
        ' Returning Nothing from an Integer function yields 0, so 0 covers no focused row, a
        ' deleted row and an unsaved row without an ID alike.
        If Satir Is Nothing OrElse Satir.RowState = DataRowState.Deleted OrElse Satir.IsNull("ID") Then Return Nothing
        Return Convert.ToInt32(Satir("ID"))
    End Function
    Private Function SeciliParametreID() As Integer
        Dim Satir As DataRow = ViewAltBaslik.GetFocusedDataRow
        ' Same rule as SeciliStokTuruID, read from the sub-heading grid's focused row.
        If Satir Is Nothing OrElse Satir.RowState = DataRowState.Deleted OrElse Satir.IsNull("ID") Then Return Nothing
        Return Convert.ToInt32(Satir("ID"))
    End Function
    Private Function SeciliStokTuruMetni() As String
        Dim Satir As DataRow = ViewStokTuru.GetFocusedDataRow
        If Satir Is Nothing Then Return ""
        ' Builds a caption suffix such as " - PL / Plaka", or an empty string when nothing is
        ' focused.
        Return " - " & Convert.ToString(Satir("KOD")) & " / " & Convert.ToString(Satir("AD"))
    End Function
    Private Function SeciliParametreMetni() As String
        Dim Satir As DataRow = ViewAltBaslik.GetFocusedDataRow
        If Satir Is Nothing Then Return ""
        Return " - " & Convert.ToString(Satir("AD"))
    End Function
    Private Sub BilgiGoster(Metin As String)
        Msg.Mesaj(Metin, False)
    End Sub
    Private Sub HataGoster(Metin As String, Hata As Exception)
        ' Shows the caller's text with the exception message on the next line.
        Msg.Mesaj(Metin & Environment.NewLine & Hata.Message, False)
    End Sub
End Class
''' <summary>
''' Stored as an integer in the OLCUHEDEF column, where 0 (Yok) also stands in for a null target.
''' </summary>
Friend Enum StokOlcuHedefi
    Yok = 0
    Kalinlik = 1
    EnBoy = 2
    En = 3
    Boy = 4
    Hacim = 5
    Agirlik = 6
End Enum
