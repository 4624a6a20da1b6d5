' Builds a stock-holding report. The load handler fills the priority lookup, the warehouse
' checklist and the special-code captions. The list button turns the filter controls into one
' parameterized SQL query on STKKART, binds the result to both the banded grid and a pivot, then
' computes a shortage or surplus quantity for each row in code. ModulGizle hides options for
' modules switched off in configuration, and it runs after load and after every tab change. The
' shared Baglan connection is closed before each Open, so every query starts from a closed
' connection.
Imports DevExpress.Utils.Menu
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports ObredexCommon
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports ObredexCommon.Obredex.Data.Eta
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars

Partial Public Class FrmRprStkBulundurma
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the filter page once when the form opens; any exception goes to Hata and skips the
    ''' remaining setup steps.
    ''' </summary>
    Private Sub FrmRprStkBulundurma_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Two-row in-memory lookup: ID 1 is shown as "Yüksek" and ID 2 as "Normal".
            Dim dt As New DataTable

            dt.Columns.Add("ID", GetType(Integer))
            dt.Columns.Add("NAME", GetType(String))
            dt.Rows.Add(1, "Yüksek")
            dt.Rows.Add(2, "Normal")

            secOncelik.DataSource = dt
            secOncelik.ValueMember = "ID"      ' Arkaplanda tutacağımız veri
            secOncelik.DisplayMember = "NAME"

            ' Closing first keeps Open from throwing if an earlier handler left the shared
            ' connection open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            ' The display text joins code and name, for example code 01 with name Merkez shows
            ' "01-Merkez", while DEPKOD is kept separately as the item value.
            cmd.CommandText = "select DEPKOD,DEPKOD + '-' + DEPADI AS DEPADI 
FROM DEPO WITH(NOLOCK) ORDER BY DEPKOD"
            Dim adp As New SqlDataAdapter(cmd)
            Dim dtb As New DataTable
            adp.Fill(dtb)
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            chkDepoList.Items.Clear()   ' drops the designer's sample item
            For Dongu = 0 To dtb.Rows.Count - 1
                ' Each item's value is the bare DEPKOD, which btnListe reads back to bind the
                ' warehouse parameters.
                Dim itm As New CheckedListBoxItem(dtb(Dongu).Item("DEPKOD").ToString, dtb(Dongu).Item("DEPADI").ToString)
                chkDepoList.Items.Add(itm)
            Next

            ' One Titles lookup supplies the five special-code captions, and the same text labels
            ' the lower-bound labels, the upper-bound labels and the grid columns.
            Dim ekstra As New Titles(Islemler.Command, Obredex.Enums.Moduller.Stok)
            Dim tmk As Titles.IResult = ekstra.Islem(Titles.Type.StokOzelAdlar)
            lblOzkod1.Text = tmk.Saha1
            lblOzkod2.Text = tmk.Saha2
            lblOzkod3.Text = tmk.Saha3
            lblOzkod4.Text = tmk.Saha4
            lblOzkod5.Text = tmk.Saha5
            lblOzkod21.Text = tmk.Saha1
            lblOzkod22.Text = tmk.Saha2
            lblOzkod23.Text = tmk.Saha3
            lblOzkod24.Text = tmk.Saha4
            lblOzkod25.Text = tmk.Saha5
            colOzkod1.Caption = tmk.Saha1
            colOzkod2.Caption = tmk.Saha2
            colOzkod3.Caption = tmk.Saha3
            colOzkod4.Caption = tmk.Saha4
            colOzkod5.Caption = tmk.Saha5
            ' Runs last so the module settings override the designer's initial visibility.
            ModulGizle()

        Catch ex As Exception
            Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unchecks and hides each option whose module is off in the first Config entry. Unchecking
    ''' matters because btnListe reads Checked, so a hidden option adds no subquery and does not
    ''' change the calculation. Errors here are ignored.
    ''' </summary>
    Sub ModulGizle()
        Try
            If Islemler.Config(0).MdlSatinAlmaTalep = False Then
                chkSatinalmaTalep.Checked = False : chkSatinalmaTalep.Visible = False : btnSatinalmaTalep.Visibility = BarItemVisibility.Never
            End If
            If Islemler.Config(0).MdlSatinAlmaSiparis = False Then
                chkSatinalmaSiparis.Checked = False : chkSatinalmaSiparis.Visible = False
            End If
            If Islemler.Config(0).MdlSiparis = False Then
                chkSatisSiparis.Checked = False : chkSatisSiparis.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds and runs the report query, binds the result to grid and pivot, then fills TALEPMIKTAR
    ''' or TALEPFAZLA for each row.
    ''' </summary>
    Private Sub btnListe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListe.ItemClick
        Try
            ' The warehouse filter is an IN list of numbered parameters. For example, with the
            ' second and fifth warehouses checked it becomes " AND STKHARANADEPO IN
            ' (@DEPO0,@DEPO1) ", and the codes are bound in the same order further down.
            Dim Depo As String = " AND STKHARANADEPO IN ("
            Dim Dongucu As Integer = 0
            Dim DepoKodlari As New List(Of String)
            For Dongu = 0 To chkDepoList.ItemCount - 1
                If chkDepoList.GetItemChecked(Dongu) = True Then
                    Depo &= "@DEPO" & Dongucu & ","
                    DepoKodlari.Add(chkDepoList.Items.Item(Dongu).Value.ToString)
                    Dongucu += 1
                End If
            Next
            ' Drops the trailing comma. With nothing checked the text ends as "IN () ", but the
            ' query does not use it because general balance is then forced on.
            If Depo.EndsWith(",") Then Depo = Depo.Substring(0, Depo.Length - 1)
            Depo &= ") "
            ' No warehouse selected means the overall balance is used. Setting chkGenelBakiye also
            ' raises its CheckedChanged handler, which locks the list.
            If Dongucu = 0 Then
                chkGenelBakiye.Checked = True : colBakiye.Caption = "Bakiye"
            Else
                colBakiye.Caption = "Depo Bakiye"
            End If
            ' flag collects extra conditions that are appended to the STKKART WHERE clause.
            Dim flag As String = ""
            ' Checking both active and inactive cards allows STKCALFLAG 0, 1 and 2. Checking
            ' neither adds no condition, so both states are listed.
            If chkCalisanKartlar.Checked = True And chkCalismayanKartlar.Checked = True Then
                flag &= " AND STKCALFLAG IN (0,1,2) "
            ElseIf chkCalisanKartlar.Checked = False And chkCalismayanKartlar.Checked = True Then
                flag &= " AND STKCALFLAG IN (0) "
            ElseIf chkCalisanKartlar.Checked = True And chkCalismayanKartlar.Checked = False Then
                flag &= " AND STKCALFLAG IN (1,2) "
            End If
            ' Each mix of positive, zero and negative balance maps to one comparison. With all
            ' three or none checked, no balance condition is added.
            If chkBakiyeli.Checked = True And chkBakiyesizler.Checked = False And chkEksiBakiye.Checked = False Then
                flag &= " AND STKBAKIYE>0 "
            ElseIf chkBakiyeli.Checked = True And chkBakiyesizler.Checked = True And chkEksiBakiye.Checked = False Then
                flag &= " AND STKBAKIYE>=0 "
            ElseIf chkBakiyeli.Checked = True And chkBakiyesizler.Checked = False And chkEksiBakiye.Checked = True Then
                flag &= " AND STKBAKIYE<>0 "
            ElseIf chkBakiyeli.Checked = False And chkBakiyesizler.Checked = True And chkEksiBakiye.Checked = False Then
                flag &= " AND STKBAKIYE=0 "
            ElseIf chkBakiyeli.Checked = False And chkBakiyesizler.Checked = True And chkEksiBakiye.Checked = True Then
                flag &= " AND STKBAKIYE<=0 "
            ElseIf chkBakiyeli.Checked = False And chkBakiyesizler.Checked = False And chkEksiBakiye.Checked = True Then
                flag &= " AND STKBAKIYE<0 "
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            ' Innermost layer: filters STKKART by code and special-code ranges plus flag. SS adds
            ' DEPBAKIYE, the flag-1 minus flag-2 movement quantities in the chosen warehouses,
            ' forced to 0 by "1=0" for general balance. MM adds zeroed TALEPMIKTAR and TALEPFAZLA,
            ' BAKIYE chosen by @HESAP, STKTEDARIK, and optional order and request sums, each a
            ' literal 0 when unchecked. ZZ sets KAYONC to 1 when the critical level exceeds
            ' BAKIYE, so those rows sort first.
            cmd.CommandText = "DECLARE @HESAP INT,
@STKKOD VARCHAR(40),@STKKOD2 VARCHAR(40),
@OZKOD1 VARCHAR(40),@OZKOD21 VARCHAR(40),
@OZKOD2 VARCHAR(40),@OZKOD22 VARCHAR(40),
@OZKOD3 VARCHAR(40),@OZKOD23 VARCHAR(40),
@OZKOD4 VARCHAR(40),@OZKOD24 VARCHAR(40),
@OZKOD5 VARCHAR(40),@OZKOD25 VARCHAR(40)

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

SET @HESAP='" & If(chkGenelBakiye.Checked, 1, 2) & "' /*1:Bakiye 2:Depo Bakiye */

SELECT CASE WHEN STKKRITIKSEVIYE>BAKIYE THEN 1 ELSE 2 END KAYONC,* FROM (

SELECT cast(0 as NUMERIC(28,9)) AS TALEPMIKTAR,cast(0 as NUMERIC(28,9)) TALEPFAZLA ,CASE WHEN @HESAP=1 THEN STKBAKIYE ELSE DEPBAKIYE END AS BAKIYE,
ISNULL((SELECT TOP 1 STKREZGIRSIPTEMGUN FROM STKREZERV WHERE STKREZSTKKOD=STKKOD),0) AS STKTEDARIK,
" & If(chkSatisSiparis.Checked = True, "ISNULL((SELECT SUM(SIPHARKALMIKTAR) FROM SIPHAR WITH(NOLOCK) WHERE SIPHARSTKKOD=STKKOD AND SIPHARGCFLAG=2 AND SIPHARAKFLAG=1 AND SIPHARKALMIKTAR<>0),0)", 0) & " KALSATISMIK,
" & If(chkSatinalmaSiparis.Checked = True, "ISNULL((SELECT SUM(SIPHARKALMIKTAR) FROM SIPHAR WITH(NOLOCK) WHERE SIPHARSTKKOD=STKKOD AND SIPHARGCFLAG=1 AND SIPHARAKFLAG=1 AND SIPHARKALMIKTAR<>0),0)", 0) & " KALALISMIK,
" & If(chkSatinalmaTalep.Checked = True, "ISNULL((SELECT SUM(TALMIKTAR) FROM SATTALEP WITH(NOLOCK) WHERE TALSTKKOD=STKKOD AND (SELECT TOP 1 SATAKTTIPI FROM SATAKT WITH(NOLOCK) WHERE SATAKTREFNO=TALID ORDER BY SATAKTTAR DESC) IN  (0,1,4)),0)", 0) & " AS BEKLEYENTALEP,
* FROM (
SELECT 
(SELECT ISNULL(SUM(CASE WHEN STKHARGCFLAG=1 THEN STKHARMIKTAR ELSE 0 END )-SUM(CASE WHEN STKHARGCFLAG=2 THEN STKHARMIKTAR ELSE 0 END ),0) 
FROM STKHAR WITH(NOLOCK) WHERE STKHARSTKKOD=SS.STKKOD  " & If(chkGenelBakiye.Checked, " and 1=0", Depo) & " AND STKHAROZELFIS=0)  AS DEPBAKIYE,
* FROM (SELECT * FROM STKKART WITH(NOLOCK) WHERE (STKKOD BETWEEN CASE WHEN ISNULL(@STKKOD,'')='' THEN STKKOD ELSE @STKKOD END AND CASE WHEN ISNULL(@STKKOD2,'')='' THEN STKKOD ELSE @STKKOD2 END) AND
(STKOZKOD1 BETWEEN CASE WHEN ISNULL(@OZKOD1,'')='' THEN STKOZKOD1 ELSE @OZKOD1 END AND CASE WHEN ISNULL(@OZKOD21,'')='' THEN STKOZKOD1 ELSE @OZKOD21 END) AND
(STKOZKOD2 BETWEEN CASE WHEN ISNULL(@OZKOD2,'')='' THEN STKOZKOD2 ELSE @OZKOD2 END AND CASE WHEN ISNULL(@OZKOD22,'')='' THEN STKOZKOD2 ELSE @OZKOD22 END) AND
(STKOZKOD3 BETWEEN CASE WHEN ISNULL(@OZKOD3,'')='' THEN STKOZKOD3 ELSE @OZKOD3 END AND CASE WHEN ISNULL(@OZKOD23,'')='' THEN STKOZKOD3 ELSE @OZKOD23 END) AND
(STKOZKOD4 BETWEEN CASE WHEN ISNULL(@OZKOD4,'')='' THEN STKOZKOD4 ELSE @OZKOD4 END AND CASE WHEN ISNULL(@OZKOD24,'')='' THEN STKOZKOD4 ELSE @OZKOD24 END) AND
(STKOZKOD5 BETWEEN CASE WHEN ISNULL(@OZKOD5,'')='' THEN STKOZKOD5 ELSE @OZKOD5 END AND CASE WHEN ISNULL(@OZKOD25,'')='' THEN STKOZKOD5 ELSE @OZKOD25 END)
" & flag & "
)SS)MM)ZZ ORDER BY KAYONC ASC,STKTEDARIK DESC"
            ' Inputs are trimmed. An empty value leaves that side of its BETWEEN open, because the
            ' SQL treats '' like NULL and compares the column with itself.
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
            ' Parameter names match the placeholders numbered in the earlier loop, index for
            ' index.
            For DepoSira = 0 To DepoKodlari.Count - 1
                cmd.Parameters.AddWithValue("@DEPO" & DepoSira, DepoKodlari(DepoSira))
            Next

            Dim adp As New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            adp.Fill(dt)
            GridControl1.DataSource = dt

            ' Pivot fields are rebuilt from the grid's columns so both views share field names and
            ' captions.
            Pivot.Fields.Clear()
            For Each Kolonlar As DevExpress.XtraGrid.Columns.GridColumn In BandedGridView1.Columns
                Dim itm As New PivotGridField
                itm.Caption = Kolonlar.Caption : itm.FieldName = Kolonlar.FieldName
                Pivot.Fields.Add(itm)
            Next
            Pivot.DataSource = dt

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' Switching to the result tab also raises SelectedPageChanged, which swaps the visible
            ' toolbar buttons.
            XtraTabControl1.SelectedTabPage = XtraTabPage2
            ' Each optional column is shown only when its data was requested. Otherwise the SQL
            ' returned a literal 0 for it, and it is also removed from the customization form.
            If chkSatinalmaTalep.Checked = True Then
                colSatinalmaTalep.Visible = True : colSatinalmaTalep.OptionsColumn.ShowInCustomizationForm = True
            Else
                colSatinalmaTalep.Visible = False : colSatinalmaTalep.OptionsColumn.ShowInCustomizationForm = False
            End If
            If chkSatisSiparis.Checked = True Then
                colSatissiparis.Visible = True : colSatissiparis.OptionsColumn.ShowInCustomizationForm = True

            Else
                colSatissiparis.Visible = False : colSatissiparis.OptionsColumn.ShowInCustomizationForm = False
            End If
            If chkSatinalmaSiparis.Checked = True Then
                colSatinalmaSiparis.Visible = True : colSatinalmaSiparis.OptionsColumn.ShowInCustomizationForm = True
            Else
                colSatinalmaSiparis.Visible = False : colSatinalmaSiparis.OptionsColumn.ShowInCustomizationForm = False
            End If
            ' Per-row projection: balance plus pending purchase requests and open purchase orders,
            ' minus open sales orders. Each part counts only when its option is checked.
            For Dongu = 0 To dt.Rows.Count - 1
                ' Values go through ToString and CDec, so a NULL in any of these columns becomes
                ' an empty string, CDec throws, and the whole run goes to Hata.
                Dim Bakiye As Decimal = CDec(dt(Dongu).Item("BAKIYE").ToString)
                Dim Kritik As Decimal = CDec(dt(Dongu).Item("STKKRITIKSEVIYE").ToString)
                Dim Optimal As Decimal = CDec(dt(Dongu).Item("STKOPTIMALSEVIYE").ToString)
                Dim Talep As Decimal = CDec(dt(Dongu).Item("BEKLEYENTALEP").ToString)
                Dim SInaMik As Decimal = CDec(dt(Dongu).Item("KALALISMIK").ToString)
                ' The sales quantity is guarded here and again when subtracted; both guards give 0
                ' when the option is unchecked.
                Dim SatisMik As Decimal = If(chkSatisSiparis.Checked = True, CDec(dt(Dongu).Item("KALSATISMIK").ToString), 0)

                Dim sonuc As Decimal = 0
                Dim ornek As Decimal = Bakiye + If(chkSatinalmaTalep.Checked = True, Talep, 0) + If(chkSatinalmaSiparis.Checked = True, SInaMik, 0)
                ornek = ornek - If(chkSatisSiparis.Checked = True, SatisMik, 0)
                ' From the projection the optimal level is subtracted, or the critical level when
                ' there is no optimal level ("((A-F)+D+E)-C"). Example: projection -2 with optimal
                ' 50 gives -52, so TALEPMIKTAR is 52; a projection of 80 gives 30 surplus. With no
                ' level only a negative projection counts. When no branch matches, for instance a
                ' negative optimal with a positive critical level, sonuc stays 0.
                If Optimal <= 0 And Kritik <= 0 Then
                    sonuc = If(ornek < 0, ornek, 0)
                ElseIf Optimal > 0 And Kritik <= 0 Then
                    sonuc = ornek - Optimal
                ElseIf Optimal = 0 And Kritik > 0 Then
                    sonuc = ornek - Kritik
                ElseIf Optimal > 0 And Kritik > 0 Then
                    sonuc = ornek - Optimal
                End If
                ' A positive result fills TALEPFAZLA. A zero or negative result fills TALEPMIKTAR
                ' with the sign flipped, so a result of 0 writes 0 there.
                If sonuc > 0 Then
                    dt(Dongu).Item("TALEPFAZLA") = sonuc
                Else
                    dt(Dongu).Item("TALEPMIKTAR") = sonuc * -1
                End If
            Next
            ' Clears the modified state that the computed column writes left on the rows.
            dt.AcceptChanges()
        Catch ex As Exception
            Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The result page shows export, selection, print, transfer and request buttons; the filter
    ''' page shows Clear and List instead. ModulGizle runs afterwards, so the request button stays
    ''' hidden when its module is off.
    ''' </summary>
    Private Sub XtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        Try
            If e.Page.Name = XtraTabPage2.Name Then
                btnDisaVer.Visibility = BarItemVisibility.Always
                btnTemizle.Visibility = BarItemVisibility.Never
                btnListe.Visibility = BarItemVisibility.Never
                btnTumuKaldir.Visibility = BarItemVisibility.Always
                btnTumuSec.Visibility = BarItemVisibility.Always
                btnYazdir.Visibility = BarItemVisibility.Always
                btnDepoTransfer.Visibility = BarItemVisibility.Always
                btnSatinalmaTalep.Visibility = BarItemVisibility.Always
            Else
                btnDisaVer.Visibility = BarItemVisibility.Never
                btnTemizle.Visibility = BarItemVisibility.Always
                btnListe.Visibility = BarItemVisibility.Always
                btnTumuKaldir.Visibility = BarItemVisibility.Never
                btnTumuSec.Visibility = BarItemVisibility.Never
                btnYazdir.Visibility = BarItemVisibility.Never
                btnDepoTransfer.Visibility = BarItemVisibility.Never
                btnSatinalmaTalep.Visibility = BarItemVisibility.Never
            End If
            ModulGizle()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any error while closing is ignored.
    ''' </summary>
    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnTumuSec_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTumuSec.ItemClick
        Try
            BandedGridView1.SelectAll()
        Catch ex As Exception
            Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Walks row handles 0 to DataRowCount-1, so only data rows are unselected.
    ''' </summary>
    Private Sub btnTumuKaldir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTumuKaldir.ItemClick
        Try
            Dim TumKayitlar As Integer = BandedGridView1.DataRowCount - 1
            For Dongu As Integer = 0 To TumKayitlar
                BandedGridView1.UnselectRow(Dongu)
            Next
        Catch ex As Exception
            Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Overall balance and warehouse choice exclude each other. Checking this box clears and locks
    ''' the list; unchecking it unlocks the list, but btnListe checks it again if no warehouse is
    ''' ticked.
    ''' </summary>
    Private Sub chkGenelBakiye_CheckedChanged(sender As Object, e As EventArgs) Handles chkGenelBakiye.CheckedChanged
        Try
            If chkGenelBakiye.Checked = True Then
                chkDepoList.Enabled = False
                For Dongu = 0 To chkDepoList.ItemCount - 1
                    chkDepoList.Items.Item(Dongu).CheckState = CheckState.Unchecked
                Next
            Else
                chkDepoList.Enabled = True
            End If

        Catch ex As Exception
            Hata(ex)
        End Try
    End Sub

    Private Sub BandedGridView1_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles BandedGridView1.RowCellStyle
        Try

        Catch ex As Exception

        End Try
    End Sub


End Class
