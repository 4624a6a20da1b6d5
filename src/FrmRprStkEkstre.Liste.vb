' Builds a per-stock movement statement: filter criteria from the criteria tab become a SQL query,
' the result is bound to GridViewDetay, and a running BAKIYE column is computed row by row. For
' each stock code the query returns a "Nakli Yekun" opening row, the in-range movement rows and a
' "Toplam" closing row, and RowCellStyle bolds the two summary labels. The form-level Bekle flag
' is set by every criteria edit handler, cleared by Yeni, and read in FormClosing to decide
' whether to ask before closing. Switching tabs turns the export and print buttons on or off
' depending on the active page and whether the grid has rows.
Imports ObredexCommon
Imports ObredexCommon.Obredex

Partial Public Class FrmRprStkEkstre
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub GridViewDetay_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridViewDetay.RowCellStyle
        Try
            ' Negative row handles, which DevExpress uses for group and special rows, are skipped.
            ' Any exception, such as a Nothing cell value failing on ToString, is swallowed here.
            If e.RowHandle >= 0 Then
                If e.Column.FieldName = "TARIH" Then
                    ' These two labels are the literal TARIH values the query gives summary rows.
                    ' Detail rows carry a dd.MM.yyyy date string from CONVERT style 104, so they
                    ' never match.
                    If e.CellValue.ToString = "Nakli Yekun" Or e.CellValue.ToString = "Toplam" Then
                        e.Appearance.Font = New Font("Tahoma", 8.25, FontStyle.Bold)
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnTemizle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTemizle.ItemClick
        Try
            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Sub Yeni()
        Try
            ' Resets the range to the first and last day of the current calendar year.
            txtIlkTar.EditValue = DateSerial(Year(Date.Now), 1, 1)
            txtSonTar.EditValue = DateSerial(Year(Date.Now), 12, 31)
            txtStkKod.Text = ""
            txtStkCins.Text = ""
            txtStkKod2.Text = ""
            txtStkCins2.Text = ""
            txtOzelKod11.Text = ""
            txtOzelKod12.Text = ""
            txtOzelKod13.Text = ""
            txtOzelKod14.Text = ""
            txtOzelKod15.Text = ""
            txtOzelKod21.Text = ""
            txtOzelKod22.Text = ""
            txtOzelKod23.Text = ""
            txtOzelKod24.Text = ""
            txtOzelKod25.Text = ""
            XtraTabControl1.SelectedTabPage = tabKriterler
            GridControl1.DataSource = ""
            Dim sayac As Integer
            ' Checking every item in both lists makes the next query match all modules and all
            ' slip types.
            For sayac = 0 To CheckedListBoxFisTipleri.Items.Count - 1 Step 1
                CheckedListBoxFisTipleri.SetItemChecked(sayac, True)
            Next

            For sayac = 0 To chkModuller.Items.Count - 1 Step 1
                chkModuller.SetItemChecked(sayac, True)
            Next

            txtStkKod.Focus()
            ' Bekle is cleared last, after the text and check changes above that can raise
            ' handlers setting it to True, so a freshly reset form closes without a prompt.
            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Sub btnListe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListe.ItemClick
        Try
            ' StokEkstreGetir has no Try of its own, so its SQL and conversion errors surface in
            ' this handler's Msg.Hata.
            StokEkstreGetir()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Sub StokEkstreGetir()
        ' ksmodul collects the extra WHERE fragment that is spliced into the EKSTRE CTE, so it
        ' also limits the opening and total rows. For example, checked module values 1 and 3 give
        ' " AND STKHARKAYNAK IN (1,3) ".
        Dim ksmodul As String = " AND STKHARKAYNAK IN ("
        Dim ksmodulsayac As Integer = 0
        Dim sayac As Integer
        For sayac = 0 To chkModuller.ItemCount - 1 Step 1
            If chkModuller.GetItemChecked(sayac) Then
                ksmodul = ksmodul & chkModuller.Items(sayac).Value.ToString & ","
                ksmodulsayac = ksmodulsayac + 1
            End If
        Next
        ' With nothing checked, an empty "IN ()" would be invalid SQL, so the clause becomes " AND
        ' 1=0 " and the CTE returns no rows.
        If ksmodulsayac = 0 Then
            ksmodul = " AND 1=0 "
        Else
            ' Each item appends a trailing comma, and the last one is cut off before the closing
            ' parenthesis.
            If ksmodul.EndsWith(",") = True Then
                ksmodul = ksmodul.Substring(0, ksmodul.Length - 1)
            End If
            ksmodul = ksmodul & ") "
        End If

        ksmodulsayac = 0
        ksmodul = ksmodul & " AND STKHARTIPI IN ("
        For sayac = 0 To CheckedListBoxFisTipleri.ItemCount - 1 Step 1
            If CheckedListBoxFisTipleri.GetItemChecked(sayac) Then
                ksmodul = ksmodul & CheckedListBoxFisTipleri.Items(sayac).Value.ToString & ","
                ksmodulsayac = ksmodulsayac + 1
            End If
        Next
        If ksmodulsayac = 0 Then
            ' This replaces the whole fragment, including the module clause built above. The
            ' result is still empty because 1=0 alone excludes every row.
            ksmodul = " AND 1=0 "
        Else
            If ksmodul.EndsWith(",") = True Then
                ksmodul = ksmodul.Substring(0, ksmodul.Length - 1)
            End If
            ksmodul = ksmodul & ") "
        End If

        'Kartların durumu
        If chkCalisanKartlar.Checked = True And chkCalismayanKartlar.Checked = True Then
            ksmodul = ksmodul & " AND STKCALFLAG IN (0,1,2) "
        ElseIf chkCalisanKartlar.Checked = False And chkCalismayanKartlar.Checked = True Then
            ksmodul = ksmodul & " AND STKCALFLAG IN (0) "
        ElseIf chkCalisanKartlar.Checked = True And chkCalismayanKartlar.Checked = False Then
            ksmodul = ksmodul & " AND STKCALFLAG IN (1,2) "
        End If

        'Bakiye tipi 
        If chkBakiyeli.Checked = True And chkBakiyesizler.Checked = False And chkEksiBakiye.Checked = False Then
            ksmodul = ksmodul & " AND STKBAKIYE>0 "
        ElseIf chkBakiyeli.Checked = True And chkBakiyesizler.Checked = True And chkEksiBakiye.Checked = False Then
            ksmodul = ksmodul & " AND STKBAKIYE>=0 "
        ElseIf chkBakiyeli.Checked = True And chkBakiyesizler.Checked = False And chkEksiBakiye.Checked = True Then
            ksmodul = ksmodul & " AND STKBAKIYE<>0 "
        ElseIf chkBakiyeli.Checked = False And chkBakiyesizler.Checked = True And chkEksiBakiye.Checked = False Then
            ksmodul = ksmodul & " AND STKBAKIYE=0 "
        ElseIf chkBakiyeli.Checked = False And chkBakiyesizler.Checked = True And chkEksiBakiye.Checked = True Then
            ksmodul = ksmodul & " AND STKBAKIYE<=0 "
        ElseIf chkBakiyeli.Checked = False And chkBakiyesizler.Checked = False And chkEksiBakiye.Checked = True Then
            ksmodul = ksmodul & " AND STKBAKIYE<0 "
        End If

        If txtEkleyen.Text <> "" Then
            ' The parameter values for @EKLEYEN and @GUNCELLEYEN are added further down whether or
            ' not these clauses are present.
            ksmodul = ksmodul & " AND SIRLOGILKKULKOD=@EKLEYEN"
        End If
        If txtGuncelleyen.Text <> "" Then
            ksmodul = ksmodul & " AND SIRLOGSONKULKOD=@GUNCELLEYEN "
        End If

        Dim KisitDeger As String
        ' Whatever string ModulKontrol returns is concatenated into the CTE's WHERE right after
        ' ksmodul, so it has to be valid SQL in that position.
        KisitDeger = Kisit.ModulKontrol(CType(1, Enums.Moduller), 1).ToString

        ' The shared Baglan connection is closed first when it is already open, so Open is always
        ' called on a closed connection.
        If Baglan.State = ConnectionState.Open Then
            Baglan.Close()
        End If
        Baglan.Open()

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Baglan
        ' EKSTRE joins movements, cards, slips and log rows in the database named by
        ' Islemler.SirketName and numbers each stock's rows by date, order and reference. An empty
        ' code bound falls back to the column itself, so BETWEEN keeps every non-null value.
        ' Opening rows (ID 0) sum entries (GCFLAG 1) and exits (GCFLAG 2) before @ILKTAR. Total
        ' rows (ID 9999999999) sum everything up to @SONTAR. The inner grouping by GCFLAG repeats
        ' identical sums, and MAX collapses them. The ORDER BY on stock code and then ID puts the
        ' opening row first and the total row last in each block.
        cmd.CommandText = "
DECLARE
@STKKOD VARCHAR(40),@STKKOD2 VARCHAR(40),
@OZKOD1 VARCHAR(40),@OZKOD21 VARCHAR(40),
@OZKOD2 VARCHAR(40),@OZKOD22 VARCHAR(40),
@OZKOD3 VARCHAR(40),@OZKOD23 VARCHAR(40),
@OZKOD4 VARCHAR(40),@OZKOD24 VARCHAR(40),
@OZKOD5 VARCHAR(40),@OZKOD25 VARCHAR(40),
@ILKTAR DATETIME,@SONTAR DATETIME
SET @STKKOD=@PSTKKOD
SET @STKKOD2=@PSTKKOD2
SET @OZKOD1=@POZKOD1
SET @OZKOD21=@POZKOD21
SET @OZKOD2=@POZKOD2
SET @OZKOD22=@POZKOD22
SET @OZKOD3=@POZKOD3
SET @OZKOD23=@POZKOD23
SET @OZKOD4=@POZKOD4
SET @OZKOD24=@POZKOD24
SET @OZKOD5=@POZKOD5
SET @OZKOD25=@POZKOD25
SET @ILKTAR=@PILKTAR
SET @SONTAR=@PSONTAR;

WITH EKSTRE AS (
select ROW_NUMBER() OVER(PARTITION by STKHARSTKKOD ORDER BY STKHARSTKKOD,STKHARTAR,STKHARKAYONC,STKHARREFNO) AS ID,
*
from " & Islemler.SirketName & "..STKHAR , " & Islemler.SirketName & "..STKKART, " & Islemler.SirketName & "..STKFIS, " & Islemler.SirketName & "..SIRKETLOG 
WHERE STKKOD=STKHARSTKKOD AND STKFISREFNO=STKHARREFNO AND STKFISREFNO=SIRLOGKYTREFNO AND SIRLOGMODUL='" & 1 & "' AND SIRLOGKYTTIPI='" & 3 & "' AND SIRLOGKONU='" & 2 & "' AND
(STKHARSTKKOD BETWEEN CASE WHEN ISNULL(@STKKOD,'')='' THEN STKHARSTKKOD ELSE @STKKOD END AND CASE WHEN ISNULL(@STKKOD2,'')='' THEN STKHARSTKKOD ELSE @STKKOD2 END) AND
(STKOZKOD1 BETWEEN CASE WHEN ISNULL(@OZKOD1,'')='' THEN STKOZKOD1 ELSE @OZKOD1 END AND CASE WHEN ISNULL(@OZKOD21,'')='' THEN STKOZKOD1 ELSE @OZKOD21 END) AND
(STKOZKOD2 BETWEEN CASE WHEN ISNULL(@OZKOD2,'')='' THEN STKOZKOD2 ELSE @OZKOD2 END AND CASE WHEN ISNULL(@OZKOD22,'')='' THEN STKOZKOD2 ELSE @OZKOD22 END) AND
(STKOZKOD3 BETWEEN CASE WHEN ISNULL(@OZKOD3,'')='' THEN STKOZKOD3 ELSE @OZKOD3 END AND CASE WHEN ISNULL(@OZKOD23,'')='' THEN STKOZKOD3 ELSE @OZKOD23 END) AND
(STKOZKOD4 BETWEEN CASE WHEN ISNULL(@OZKOD4,'')='' THEN STKOZKOD4 ELSE @OZKOD4 END AND CASE WHEN ISNULL(@OZKOD24,'')='' THEN STKOZKOD4 ELSE @OZKOD24 END) AND
(STKOZKOD5 BETWEEN CASE WHEN ISNULL(@OZKOD5,'')='' THEN STKOZKOD5 ELSE @OZKOD5 END AND CASE WHEN ISNULL(@OZKOD25,'')='' THEN STKOZKOD5 ELSE @OZKOD25 END)
" & ksmodul & KisitDeger & "
)

SELECT
* FROM (
SELECT ID,TARIH,
CASE WHEN MAX(GIRIS)>=0 THEN MAX(GIRIS) ELSE MAX(GIRIS)*-1 END GIRENMIKTAR,
CASE WHEN MAX(CIKIS)>=0 THEN MAX(CIKIS) ELSE MAX(CIKIS)*-1 END CIKANMIKTAR,STKHARSTKKOD, STKHARSTKCINSI,@ILKTAR AS STKHARTAR,STKHARKAYONC,0 AS STKHARREFNO,
0 AS STKHARTIPI,'' STKHAREVRAKNO,'' STKHARACIKLAMA,'' STKHARACIKLAMA1,'' STKHARACIKLAMA2,'' STKHARACIKLAMA3,
'' STKHAROZKOD,'' STKHARVADETAR,'' STKHARMASMER,'' STKHARDOVKOD,0 AS STKHARKAYNAK,'' STKHARISTIPNO,'' STKHARISTIPKOD,
'' STKFISOZKOD1,'' STKFISOZKOD2,'' STKFISOZKOD3,
'' STKFISACIKLAMA1,'' STKFISACIKLAMA2,'' STKFISACIKLAMA3,'' STKFISEVRAKNO1,'' STKFISEVRAKNO2,'' STKFISEVRAKNO3,'' SIRLOGILKKULKOD,'' SIRLOGILKTAR,'' SIRLOGSONKULKOD,'' SIRLOGSONTAR,
0 AS STKHARDOVKUR,'' STKHARDOVTUR,0 AS STKHARDOVTUTAR,'' STKOZKOD1,'' STKOZKOD2,'' STKOZKOD3,'' STKOZKOD4, '' STKOZKOD5

FROM (
SELECT  0 AS ID,'Nakli Yekun' AS TARIH,0 AS STKHARKAYONC,STKHARSTKKOD,STKCINSI STKHARSTKCINSI,
ISNULL((SELECT  SUM(STKHARMIKTAR)  D FROM EKSTRE S WHERE S.STKHARSTKKOD=F.STKHARSTKKOD AND S.STKHARGCFLAG=1 AND S.STKHARTAR<CASE YEAR(@ILKTAR) WHEN 1900 THEN S.STKHARTAR ELSE @ILKTAR END ),0) GIRIS,
ISNULL((SELECT  SUM(STKHARMIKTAR)  D FROM EKSTRE S WHERE S.STKHARSTKKOD=F.STKHARSTKKOD AND S.STKHARGCFLAG=2 AND S.STKHARTAR<CASE YEAR(@ILKTAR) WHEN 1900 THEN S.STKHARTAR ELSE @ILKTAR END ),0) CIKIS
FROM EKSTRE F GROUP BY F.STKHARSTKKOD,F.STKCINSI,STKHARGCFLAG)SS GROUP BY ID,TARIH,STKHARSTKKOD,STKHARSTKCINSI,STKHARKAYONC

UNION ALL

SELECT ID, CONVERT(VARCHAR(10),STKHARTAR,104) AS TARIH,
CASE WHEN STKHARGCFLAG=1 THEN STKHARMIKTAR ELSE 0 END GIRENMIKTAR,
CASE WHEN STKHARGCFLAG=2 THEN STKHARMIKTAR ELSE 0 END CIKANMIKTAR,
STKHARSTKKOD,STKCINSI STKHARSTKUNVAN,STKHARTAR,STKHARKAYONC,STKHARREFNO,STKHARTIPI,'' STKHAREVRAKNO1,STKHARACIKLAMA,STKHARACIKLAMA1,STKHARACIKLAMA2,STKHARACIKLAMA3,
STKHAROZKOD,CASE WHEN YEAR(STKHARVADETAR)=1900 then '' else CONVERT(VARCHAR(10),STKHARVADETAR,104) end STKHARVADETAR,
STKHARMASMER,STKHARDOVKOD,STKHARKAYNAK,'' STKHARISTIPNO,'' STKHARISTIPKOD,STKFISOZKOD1,STKFISOZKOD2,STKFISOZKOD3,
STKFISACIKLAMA1,STKFISACIKLAMA2,STKFISACIKLAMA3,STKFISEVRAKNO1,STKFISEVRAKNO2,STKFISEVRAKNO3,SIRLOGILKKULKOD,SIRLOGILKTAR,SIRLOGSONKULKOD,SIRLOGSONTAR,
STKHARDOVKUR,STKHARDOVTUR,STKHARDOVTUTAR,STKOZKOD1,STKOZKOD2,STKOZKOD3,STKOZKOD4,STKOZKOD5

FROM EKSTRE LIST
WHERE (STKHARTAR BETWEEN CASE YEAR(@ILKTAR) WHEN 1900 THEN STKHARTAR ELSE @ILKTAR END AND CASE YEAR(@SONTAR)  WHEN 1900 THEN STKHARTAR ELSE @SONTAR END)

UNION ALL

SELECT ID,TARIH,
CASE WHEN MAX(BORC)>=0 THEN MAX(BORC) ELSE MAX(BORC) *-1 END GIRENMIKTAR,
CASE WHEN MAX(ALACAK)>=0 THEN MAX(ALACAK) ELSE MAX(ALACAK)*-1 END CIKANMIKTAR,STKHARSTKKOD,STKHARSTKUNVAN,@ILKTAR AS STKHARTAR,STKHARKAYONC,0 AS STKHARREFNO,
0 AS STKHARTIPI,'' STKHAREVRAKNO,'' STKHARACIKLAMA,'' STKHARACIKLAMA1,'' STKHARACIKLAMA2,'' STKHARACIKLAMA3,
'' STKHAROZKOD,'' STKHARVADETAR,'' STKHARMASMER,'' STKHARDOVKOD,0 AS STKHARKAYNAK ,'' STKHARISTIPNO,'' STKHARISTIPKOD,
'' STKFISOZKOD1,'' STKFISOZKOD2,'' STKFISOZKOD3,
'' STKFISACIKLAMA1,'' STKFISACIKLAMA2,'' STKFISACIKLAMA3,'' STKFISEVRAKNO1,'' STKFISEVRAKNO2,'' STKFISEVRAKNO3,'' SIRLOGILKKULKOD,'' SIRLOGILKTAR,'' SIRLOGSONKULKOD,'' SIRLOGSONTAR
,0 AS STKHARDOVKUR,'' STKHARDOVTUR,0 AS STKHARDOVTUTAR,'' STKOZKOD1,'' STKOZKOD2,'' STKOZKOD3,'' STKOZKOD4,'' STKOZKOD5
 FROM (
SELECT  9999999999 AS ID,'Toplam' AS TARIH,99 AS STKHARKAYONC,STKHARSTKKOD,STKCINSI STKHARSTKUNVAN,
ISNULL((SELECT SUM(STKHARMIKTAR) D FROM EKSTRE S WHERE S.STKHARSTKKOD=F.STKHARSTKKOD AND S.STKHARGCFLAG=1 AND S.STKHARTAR<=CASE YEAR(@SONTAR) WHEN 1900 THEN S.STKHARTAR ELSE @SONTAR END ),0) as BORC,
ISNULL((SELECT SUM(STKHARMIKTAR) D FROM EKSTRE S WHERE S.STKHARSTKKOD=F.STKHARSTKKOD AND S.STKHARGCFLAG=2 AND S.STKHARTAR<=CASE YEAR(@SONTAR) WHEN 1900 THEN S.STKHARTAR ELSE @SONTAR END ),0) AS ALACAK
FROM EKSTRE F GROUP BY F.STKHARSTKKOD,F.STKCINSI,STKHARGCFLAG)SS GROUP BY ID,TARIH,STKHARSTKKOD,STKHARSTKUNVAN,STKHARKAYONC
)MM ORDER BY STKHARSTKKOD,ID,STKHARTAR,STKHARKAYONC"
        ' Code bounds are trimmed, so a box holding only spaces is sent as an empty string and
        ' leaves that bound open in the query.
        cmd.Parameters.AddWithValue("@PSTKKOD", txtStkKod.Text.Trim)
        cmd.Parameters.AddWithValue("@PSTKKOD2", txtStkKod2.Text.Trim)
        cmd.Parameters.AddWithValue("@POZKOD1", txtOzelKod11.Text.Trim)
        cmd.Parameters.AddWithValue("@POZKOD21", txtOzelKod21.Text.Trim)
        cmd.Parameters.AddWithValue("@POZKOD2", txtOzelKod12.Text.Trim)
        cmd.Parameters.AddWithValue("@POZKOD22", txtOzelKod22.Text.Trim)
        cmd.Parameters.AddWithValue("@POZKOD3", txtOzelKod13.Text.Trim)
        cmd.Parameters.AddWithValue("@POZKOD23", txtOzelKod23.Text.Trim)
        cmd.Parameters.AddWithValue("@POZKOD4", txtOzelKod14.Text.Trim)
        cmd.Parameters.AddWithValue("@POZKOD24", txtOzelKod24.Text.Trim)
        cmd.Parameters.AddWithValue("@POZKOD5", txtOzelKod15.Text.Trim)
        cmd.Parameters.AddWithValue("@POZKOD25", txtOzelKod25.Text.Trim)
        ' Dates go as yyyyMMdd strings, which SQL Server converts to DATETIME regardless of
        ' language settings. A Nothing value sends "", which converts to a year-1900 DATETIME, and
        ' the query's YEAR(...)=1900 checks treat that as no bound.
        cmd.Parameters.AddWithValue("@PILKTAR", If(txtIlkTar.EditValue Is Nothing, "", (CDate(txtIlkTar.EditValue)).ToString("yyyyMMdd")))
        cmd.Parameters.AddWithValue("@PSONTAR", If(txtSonTar.EditValue Is Nothing, "", (CDate(txtSonTar.EditValue)).ToString("yyyyMMdd")))
        cmd.Parameters.AddWithValue("@EKLEYEN", txtEkleyen.Text)
        cmd.Parameters.AddWithValue("@GUNCELLEYEN", txtGuncelleyen.Text)

        Dim da As New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)
        GridControl1.DataSource = dt
        ' BAKIYE exists only in the client DataTable and is filled by the loop below, not by the
        ' query.
        dt.Columns.Add("BAKIYE", GetType(Decimal))
        If GridViewDetay.RowCount = 0 Then

        Else
            Dim ParcaAdi As String = ""
            Dim Bakiye As Decimal
            Dim satir As Integer = 0
            ' A summary row starts or ends a block with its own net amount. A detail row adds its
            ' net to the row above it. Each block begins with its ID 0 opening row, so satir-1 is
            ' never negative for a detail row. Example: opening 10 in and 4 out gives 6, a detail
            ' row with 5 in gives 11, a detail row with 3 out gives 8, and Toplam 15 in and 7 out
            ' gives 8 again.
            For Each row As DataRow In dt.Rows
                Dim str As String = row("TARIH".Trim)
                Dim gM As Decimal = CDec(row("GIRENMIKTAR"))
                Dim cM As Decimal = CDec(row("CIKANMIKTAR"))
                If str = "Toplam" Or str = "Nakli Yekun" Then
                    row("BAKIYE") = gM - cM
                Else
                    Dim onbakiye As Decimal = CDec(dt(satir - 1)("BAKIYE"))
                    row("BAKIYE") = (gM - cM) + onbakiye
                End If
                satir = satir + 1
            Next
        End If
        ' Selecting the result page raises SelectedPageChanging, which is what turns on the export
        ' and print buttons.
        XtraTabControl1.SelectedTabPage = tabRapor
        XtraTabControl2.SelectedTabPage = tabDetay
    End Sub
    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' The export dialog receives the grid view itself, so it works from what the view
            ' currently shows.
            Dim frm As New ObredexForms.FrmExport(GridViewDetay, "Stok Ekstre")
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub XtraTabControl1_SelectedPageChanging(sender As Object, e As DevExpress.XtraTab.TabPageChangingEventArgs) Handles XtraTabControl1.SelectedPageChanging
        Try
            Dim sayfaadi As String = e.Page.Name
            ' On the criteria page both buttons are disabled. On other pages they are enabled only
            ' when rows exist, and otherwise they keep whatever state they already had.
            If sayfaadi = tabKriterler.Name Then
                btnDisaVer.Enabled = False
                btnYazdir.Enabled = False
            Else
                If GridViewDetay.RowCount > 0 Then
                    btnDisaVer.Enabled = True
                    btnYazdir.Enabled = True
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub FrmRprStkEkstre_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' When Bekle is True, the close goes ahead only if the user answers OK to Msg.Sor.
            ' Otherwise closing is never blocked.
            If Bekle = True Then
                If Msg.Sor(Msg.AskClose, True) = DialogResult.OK Then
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

    Private Sub txtOzelKod15_TextChanged(sender As Object, e As EventArgs) Handles txtOzelKod15.TextChanged, txtStkCins.TextChanged, txtSonTar.TextChanged, txtOzelKod14.TextChanged, txtOzelKod13.TextChanged, txtOzelKod12.TextChanged, txtIlkTar.TextChanged, txtGuncelleyen.TextChanged, txtEkleyen.TextChanged, txtStkCins2.TextChanged, txtOzelKod25.TextChanged, txtOzelKod24.TextChanged, txtOzelKod23.TextChanged, txtOzelKod22.TextChanged, txtOzelKod21.TextChanged, txtOzelKod11.TextChanged
        Try
            ' Any edit to a criteria text or date box marks the form as having unsaved criteria
            ' changes for FormClosing.
            Bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub CheckedListBoxFisTipleri_CheckMemberChanged(sender As Object, e As EventArgs) Handles CheckedListBoxFisTipleri.CheckMemberChanged, chkModuller.CheckMemberChanged
        Try
            ' Changing which member the check lists use for their checked state also counts as a
            ' criteria change.
            Bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub chkBakiyesizler_CheckedChanged(sender As Object, e As EventArgs) Handles chkBakiyesizler.CheckedChanged, chkBakiyeli.CheckedChanged, chkCalismayanKartlar.CheckedChanged, chkCalisanKartlar.CheckedChanged, chkEksiBakiye.CheckedChanged
        Try
            ' Toggling any card-status or balance-type box sets the same flag that FormClosing
            ' reads.
            Bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
