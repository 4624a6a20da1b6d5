' Builds a stock price report. On load, the form fills the special-code and description captions,
' fills the checked list of price types and hands the grid to the layout helpers. The list button
' turns the criteria into one dynamic SQL query and fills a DataTable with the result. That query
' adds a price and currency column pair for each checked price type and filters by stock code, the
' five special-code ranges, the active flag, balance sign and description. The grid columns for
' those pairs are then rebuilt to match, and the report tab is shown. Baglan and komut are
' form-level objects shared by every query method; each method closes Baglan if it is open before
' reopening it. Tab changes decide whether export and print are enabled.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views

Partial Public Class FrmRprStkFiyat
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The steps run in order: captions, then the price type list, then the grid is passed to
    ''' SaveRestore and Grid, which also receive the layout path, user code and form name.
    ''' </summary>
    Private Sub FrmRprStkFiyat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            BaslikGetir()
            FiyatTipiGetir()
            Dim Json As New SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            Dim view As New Grid(Me.GridViewDetay)
            Json.EventObject(Me.GridViewDetay, Me.Name)
            view.ListeAyar(50, True)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up one stock card by exact code and copies its code and name into both the start and
    ''' end boxes, so the range covers that single card. If no row matches, the boxes are left as
    ''' they were.
    ''' </summary>
    Sub StokGetir(ByVal stkKod As String)
        Try
            ' Closing first keeps Open from failing if an earlier method left Baglan open.
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan

            cmd.CommandText = "SELECT * FROM STKKART WHERE STKKOD=@STKKOD"
            cmd.Parameters.AddWithValue("@STKKOD", stkKod.ToString.Trim())

            Dim Sdr As SqlClient.SqlDataReader = cmd.ExecuteReader
            ' Only the first matching row is read, and the reader is closed on both branches
            ' before Baglan is closed.
            If Sdr.Read Then
                txtStkKod.Text = Sdr("STKKOD")
                txtStkKod2.Text = Sdr("STKKOD")
                txtStkCinsi.Text = Sdr("STKCINSI")
                txtStkCinsi2.Text = Sdr("STKCINSI")
                Sdr.Close()
            Else
                Sdr.Close()
            End If
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills CheckedListBoxFiyTip with every row of STKFIYTIP, all checked. Each item's Value is
    ''' the price number, and its description is "number - name"; for example, number 3 named
    ''' Perakende gives "3 - Perakende". The list click handler later parses the number back out of
    ''' that text.
    ''' </summary>
    Sub FiyatTipiGetir()
        Try
            Dim sql As String
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()
            ' komut gets its connection only here, yet btnListe reuses komut without setting one,
            ' so listing depends on this running first at load.
            komut.Connection = Baglan
            ' The database name from SirketName is joined with ".." so the table is read from that
            ' database's default schema.
            sql = "select STKFTFIYNO,cast(STKFTFIYNO as VARCHAR) + ' - ' +  STKFTFIYADI AS STKFTFIYADI,CASE WHEN STKFTFIYTIPI=1 THEN 'Alış' else 'Satış' end STKFTFIYTIPI from " & ObredexCommon.Islemler.SirketName & "..STKFIYTIP WITH(NOLOCK) ORDER BY STKFTFIYNO"
            komut.CommandText = sql
            Dim da1 As New SqlDataAdapter(komut)
            Dim dt As New DataTable
            da1.Fill(dt)
            For i As Integer = 0 To dt.Rows.Count - 1
                ' Items are appended without clearing the list first, so another call would add
                ' each price type again.
                Me.CheckedListBoxFiyTip.Items.Add(dt(i).Item("STKFTFIYNO"), dt(i).Item("STKFTFIYADI"), CheckState.Checked, True)
            Next
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Asks Titles for the stock card module's special-code and description titles. Saha1 to Saha5
    ''' are copied into the grid column captions and the criteria labels, so the report headers and
    ''' the filter boxes use the same names.
    ''' </summary>
    Sub BaslikGetir()
        Try
            Dim title As New Obredex.Data.Eta.Titles(ObredexCommon.Islemler.Command, Enums.Moduller.frmStokKart)
            Dim oZkod As Obredex.Data.Eta.Titles.IResult = title.Islem(Obredex.Data.Eta.Titles.Type.Ozkod)
            colSTKOZKOD1.Caption = oZkod.Saha1
            colSTKOZKOD2.Caption = oZkod.Saha2
            colSTKOZKOD3.Caption = oZkod.Saha3
            colSTKOZKOD4.Caption = oZkod.Saha4
            colSTKOZKOD5.Caption = oZkod.Saha5
            lblOzKod11.Text = oZkod.Saha1
            lblOzKod12.Text = oZkod.Saha2
            lblOzKod13.Text = oZkod.Saha3
            lblOzKod14.Text = oZkod.Saha4
            lblOzKod15.Text = oZkod.Saha5

            ' The second label row labels the end-of-range special-code boxes and repeats the
            ' first row's titles.
            lblOzKod21.Text = oZkod.Saha1
            lblOzKod22.Text = oZkod.Saha2
            lblOzKod23.Text = oZkod.Saha3
            lblOzKod24.Text = oZkod.Saha4
            lblOzKod25.Text = oZkod.Saha5

            Dim aciklama As Obredex.Data.Eta.Titles.IResult = title.Islem(Obredex.Data.Eta.Titles.Type.Aciklama)
            colSTKACIK1.Caption = aciklama.Saha1
            colSTKACIK2.Caption = aciklama.Saha2
            colSTKACIK3.Caption = aciklama.Saha3
            colSTKACIK4.Caption = aciklama.Saha4
            colSTKACIK5.Caption = aciklama.Saha5
            lblAciklama1.Text = aciklama.Saha1
            lblAciklama2.Text = aciklama.Saha2
            lblAciklama3.Text = aciklama.Saha3
            lblAciklama4.Text = aciklama.Saha4
            lblAciklama5.Text = aciklama.Saha5
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the price columns and joins, the filters and the parameters, then runs the query and
    ''' rebuilds the dynamic grid columns before binding. Binding comes last so the new fields find
    ''' matching columns.
    ''' </summary>
    Private Sub btnListe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListe.ItemClick
        Try

            ' This guard is required: with no type checked, fiytip stays empty and the SELECT
            ' would end in "RESIMDETAY," right before FROM, which is invalid SQL.
            If Me.CheckedListBoxFiyTip.CheckedItemsCount = 0 Then
                Msg.Mesaj("Lütfen Fiyat Tipi Seçiniz ...", True)
                Me.CheckedListBoxFiyTip.Focus()
                Exit Sub
            End If

            Dim fiytip As String = ""
            Dim sql As String = ""


            ' Each checked item adds a price and currency column pair plus its own aliased join.
            ' Both the alias and the STKFIYNO filter use the item's price type number (Value).
            ' For example, type 3 gives FIY3 joined on STKFIYNO = 3. The grid columns built
            ' below use the same number, so the two loops must stay in step.
            For i = 0 To Me.CheckedListBoxFiyTip.ItemCount - 1
                Dim n = Me.CheckedListBoxFiyTip.Items(i).Value
                If CheckedListBoxFiyTip.GetItemChecked(i) = True Then
                    ' A card with no price row for this type gets 0 from the outer ISNULL. Its
                    ' currency shows TL whether the code is NULL or an empty string.
                    fiytip &= "ISNULL(FIY" & n & ".STKFIYTUTAR, 0) AS FIY" & n & "," &
                              "ISNULL(IIF(FIY" & n & ".STKFIYDOVKOD = '', 'TL', FIY" & n & ".STKFIYDOVKOD), 'TL') AS FIY" & n & "DOVKOD,"

                    sql &= "LEFT JOIN " & ObredexCommon.Islemler.SirketName & "..STKFIYAT FIY" & n & " WITH(NOLOCK) ON " &
                           "(FIY" & n & ".STKFIYSTKKOD = STKKART.STKKOD AND FIY" & n & ".STKFIYNO = " & n & ")"

                End If
            Next

            ' Every pair ends with a comma, so the last one is removed. For example, types 1 and 3
            ' give "...AS FIY1DOVKOD,...AS FIY3DOVKOD" with no trailing comma.
            If fiytip.EndsWith(",") Then
                fiytip = fiytip.Substring(0, fiytip.Length - 1)
            End If
            ' The previous result is detached before its columns are removed and rebuilt.
            Me.GridControl1.DataSource = ""

            Dim sqlCalisan As String = ""
            ' The active flag is filtered only when exactly one of the two boxes is checked. With
            ' both or neither checked, no condition is added and every card is listed.
            If chkCalisanKartlar.Checked = False And chkCalismayanKartlar.Checked = True Then
                sqlCalisan += " AND STKCALFLAG=0 "
            ElseIf chkCalisanKartlar.Checked = True And chkCalismayanKartlar.Checked = False Then
                sqlCalisan += " AND STKCALFLAG=1 "
            End If

            ' The three boxes stand for positive, zero and negative balance, and each one- or
            ' two-box combination maps to one comparison. For example, positive plus zero gives
            ' STKBAKIYE>=0. With all three or none checked, no balance condition is added.
            If chkBakiyeli.Checked = True And chkBakiyesizler.Checked = False And chkEksiBakiye.Checked = False Then
                sqlCalisan += " AND STKBAKIYE>0 "
            ElseIf chkBakiyeli.Checked = True And chkBakiyesizler.Checked = True And chkEksiBakiye.Checked = False Then
                sqlCalisan += " AND STKBAKIYE>=0 "
            ElseIf chkBakiyeli.Checked = True And chkBakiyesizler.Checked = False And chkEksiBakiye.Checked = True Then
                sqlCalisan += " AND STKBAKIYE<>0 "
            ElseIf chkBakiyeli.Checked = False And chkBakiyesizler.Checked = True And chkEksiBakiye.Checked = False Then
                sqlCalisan += " AND STKBAKIYE=0 "
            ElseIf chkBakiyeli.Checked = False And chkBakiyesizler.Checked = True And chkEksiBakiye.Checked = True Then
                sqlCalisan += " AND STKBAKIYE<=0 "
            ElseIf chkBakiyeli.Checked = False And chkBakiyesizler.Checked = False And chkEksiBakiye.Checked = True Then
                sqlCalisan += " AND STKBAKIYE<0 "
            End If

            ' Each description is an exact match and is added only when its box is not blank. All
            ' five parameters are still added below, and any not named in the text are simply not
            ' used.
            If txtAciklama1.Text.Trim <> "" Then
                sqlCalisan += " AND STKACIK1=@ACIKLAMA1 "
            End If
            If txtAciklama2.Text.Trim <> "" Then
                sqlCalisan += " AND STKACIK2=@ACIKLAMA2 "
            End If
            If txtAciklama3.Text.Trim <> "" Then
                sqlCalisan += " AND STKACIK3=@ACIKLAMA3 "
            End If
            If txtAciklama4.Text.Trim <> "" Then
                sqlCalisan += " AND STKACIK4=@ACIKLAMA4 "
            End If
            If txtAciklama5.Text.Trim <> "" Then
                sqlCalisan += " AND STKACIK5=@ACIKLAMA5 "
            End If

            ' komut is shared, so parameters from an earlier run are removed before this run's
            ' parameters are added.
            komut.Parameters.Clear()
            ' An empty box sends '', which the CASE in the WHERE clause treats as no bound.
            komut.Parameters.Add("@STKKOD", SqlDbType.VarChar, 40).Value = txtStkKod.Text.Trim
            komut.Parameters.Add("@STKKOD2", SqlDbType.VarChar, 40).Value = txtStkKod2.Text.Trim
            komut.Parameters.Add("@OZKOD11", SqlDbType.VarChar, 40).Value = txtOzelKod11.Text.Trim
            komut.Parameters.Add("@OZKOD21", SqlDbType.VarChar, 40).Value = txtOzelKod21.Text.Trim
            komut.Parameters.Add("@OZKOD12", SqlDbType.VarChar, 40).Value = txtOzelKod12.Text.Trim
            komut.Parameters.Add("@OZKOD22", SqlDbType.VarChar, 40).Value = txtOzelKod22.Text.Trim
            komut.Parameters.Add("@OZKOD13", SqlDbType.VarChar, 40).Value = txtOzelKod13.Text.Trim
            komut.Parameters.Add("@OZKOD23", SqlDbType.VarChar, 40).Value = txtOzelKod23.Text.Trim
            komut.Parameters.Add("@OZKOD14", SqlDbType.VarChar, 40).Value = txtOzelKod14.Text.Trim
            komut.Parameters.Add("@OZKOD24", SqlDbType.VarChar, 40).Value = txtOzelKod24.Text.Trim
            komut.Parameters.Add("@OZKOD15", SqlDbType.VarChar, 40).Value = txtOzelKod15.Text.Trim
            komut.Parameters.Add("@OZKOD25", SqlDbType.VarChar, 40).Value = txtOzelKod25.Text.Trim
            komut.Parameters.Add("@ACIKLAMA1", SqlDbType.VarChar, 80).Value = txtAciklama1.Text.Trim
            komut.Parameters.Add("@ACIKLAMA2", SqlDbType.VarChar, 80).Value = txtAciklama2.Text.Trim
            komut.Parameters.Add("@ACIKLAMA3", SqlDbType.VarChar, 80).Value = txtAciklama3.Text.Trim
            komut.Parameters.Add("@ACIKLAMA4", SqlDbType.VarChar, 80).Value = txtAciklama4.Text.Trim
            komut.Parameters.Add("@ACIKLAMA5", SqlDbType.VarChar, 80).Value = txtAciklama5.Text.Trim

            ' Each BETWEEN swaps an empty bound for the row's own column. For example, start code
            ' "A" with an empty end code becomes STKKOD BETWEEN 'A' AND STKKOD, which keeps every
            ' code from "A" upward. The balance, flag and description conditions are appended
            ' after the last range, and the outer SELECT orders the result by code.
            komut.CommandText = "
WITH FIYLIST AS (
SELECT 
        STKKART.STKKOD,
        STKKART.STKCINSI,
        STKKART.STKCINSI2,
        STKKART.STKCINSI3,
        STKKART.STKOZKOD1,
        STKKART.STKOZKOD2,
        STKKART.STKOZKOD3,
        STKKART.STKOZKOD4,
        STKKART.STKOZKOD5,
        STKKART.STKACIK1,
        STKKART.STKACIK2,
        STKKART.STKACIK3,
        STKKART.STKACIK4,
        STKKART.STKACIK5,
		STKKART.STKRAFKODU,
		STKKART.STKDISGTIPKOD,
		STKKART.STKGRUPKOD,
		STKKART.STKKRITIKSEVIYE,
		STKKART.STKOPTIMALSEVIYE,
		STKKART.STKBAKIYE,
		RESIMLER.RESIMDETAY,  
        " & fiytip & "
from STKKART 
        " & sql & " LEFT JOIN  " & ObredexCommon.Islemler.SirketName & "..RESIMLER ON STKKART.STKKOD = RESIMLER.RESIMKOD
        WHERE 
(STKKOD BETWEEN CASE WHEN ISNULL(@STKKOD,'')='' THEN STKKOD ELSE @STKKOD END AND CASE WHEN ISNULL(@STKKOD2,'')='' THEN STKKOD ELSE @STKKOD2 END) AND
(STKOZKOD1 BETWEEN CASE WHEN ISNULL(@OZKOD11,'')='' THEN STKOZKOD1 ELSE @OZKOD11 END AND CASE WHEN ISNULL(@OZKOD21,'')='' THEN STKOZKOD1 ELSE @OZKOD21 END) AND
(STKOZKOD2 BETWEEN CASE WHEN ISNULL(@OZKOD12,'')='' THEN STKOZKOD2 ELSE @OZKOD12 END AND CASE WHEN ISNULL(@OZKOD22,'')='' THEN STKOZKOD2 ELSE @OZKOD22 END) AND
(STKOZKOD3 BETWEEN CASE WHEN ISNULL(@OZKOD13,'')='' THEN STKOZKOD3 ELSE @OZKOD13 END AND CASE WHEN ISNULL(@OZKOD23,'')='' THEN STKOZKOD3 ELSE @OZKOD23 END) AND
(STKOZKOD4 BETWEEN CASE WHEN ISNULL(@OZKOD14,'')='' THEN STKOZKOD4 ELSE @OZKOD14 END AND CASE WHEN ISNULL(@OZKOD24,'')='' THEN STKOZKOD4 ELSE @OZKOD24 END) AND
(STKOZKOD5 BETWEEN CASE WHEN ISNULL(@OZKOD15,'')='' THEN STKOZKOD5 ELSE @OZKOD15 END AND CASE WHEN ISNULL(@OZKOD25,'')='' THEN STKOZKOD5 ELSE @OZKOD25 END) " & sqlCalisan & "
)
 
 SELECT * FROM FIYLIST ORDER BY STKKOD ASC"


            ' Fill opens and closes komut's connection itself when that connection is closed,
            ' which is how Baglan is left after FiyatTipiGetir.
            Dim da1 As New SqlDataAdapter(komut)
            Dim dt As New DataTable
            da1.Fill(dt)
            ' The parameters are cleared again, so komut carries no values into the next query.
            komut.Parameters.Clear()


            ' Both generated columns are removed for every item, checked or not, so a type
            ' unchecked since the last run loses its old columns. The number is the description
            ' text before the first dash; for example, "3 - Perakende" gives "3". That matches
            ' Value because FiyatTipiGetir builds the description from the same number.
            For i = 0 To Me.CheckedListBoxFiyTip.ItemCount - 1
                Dim xIndex As Integer = Me.CheckedListBoxFiyTip.Items(i).Description.IndexOf("-"c)
                Dim depNo As String = Me.CheckedListBoxFiyTip.Items(i).Description.Substring(0, xIndex).Trim
                Dim depCol As GridColumn = GridViewDetay.Columns.ColumnByFieldName("FIY" & depNo)
                If depCol IsNot Nothing Then ' if already exists, delete  
                    GridViewDetay.Columns.Remove(depCol)
                End If

                ' Parses the same number again to find and remove the matching currency column.
                Dim xIndex2 As Integer = Me.CheckedListBoxFiyTip.Items(i).Description.IndexOf("-"c)
                Dim depNo2 As String = Me.CheckedListBoxFiyTip.Items(i).Description.Substring(0, xIndex2).Trim
                Dim depCol2 As GridColumn = GridViewDetay.Columns.ColumnByFieldName("FIY" & depNo2 & "DOVKOD")
                If depCol2 IsNot Nothing Then ' if already exists, delete  
                    GridViewDetay.Columns.Remove(depCol2)
                End If
            Next

            ' Columns are added in list order for checked items only, with field names matching
            ' the aliases built in the SQL loop. Prices use the n2 format, so 1234.5 shows as
            ' 1,234.50 under the current culture.
            For i = 0 To Me.CheckedListBoxFiyTip.ItemCount - 1
                If Me.CheckedListBoxFiyTip.GetItemChecked(i) Then
                    Dim n = Me.CheckedListBoxFiyTip.Items(i).Value
                    Dim column As New GridColumn
                    column.FieldName = "FIY" & n
                    column.Caption = Me.CheckedListBoxFiyTip.Items(i).Description
                    column.DisplayFormat.FormatString = "n2"
                    column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    column.Visible = True
                    GridViewDetay.Columns.Add(column)

                    Dim column2 As New GridColumn
                    column2.FieldName = "FIY" & n & "DOVKOD"
                    column2.Caption = Me.CheckedListBoxFiyTip.Items(i).Description & " Döviz Kodu"
                    column2.Visible = True
                    GridViewDetay.Columns.Add(column2)
                End If
            Next
            Me.GridControl1.DataSource = dt

            ' Changing the tab raises SelectedPageChanging, which enables export and print now
            ' that the grid has rows.
            Me.XtraTabControl1.SelectedTabPage = tabRapor


        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Errors are already reported inside Yeni, so this outer handler only wraps the call.
    ''' </summary>
    Private Sub btnTemizle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTemizle.ItemClick
        Try
            Yeni()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Restores the criteria defaults. All active and balance boxes are checked, so neither filter
    ''' is added, and every price type is checked again. Returning to the criteria tab disables
    ''' export and print through the tab change handler.
    ''' </summary>
    Sub Yeni()
        Try
            txtStkKod.Text = ""
            txtStkCinsi.Text = ""
            txtOzelKod11.Text = ""
            txtOzelKod12.Text = ""
            txtOzelKod13.Text = ""
            txtOzelKod14.Text = ""
            txtOzelKod15.Text = ""
            txtStkKod2.Text = ""
            txtStkCinsi2.Text = ""
            txtOzelKod21.Text = ""
            txtOzelKod22.Text = ""
            txtOzelKod23.Text = ""
            txtOzelKod24.Text = ""
            txtOzelKod25.Text = ""
            txtAciklama1.Text = ""
            txtAciklama2.Text = ""
            txtAciklama3.Text = ""
            txtAciklama4.Text = ""
            txtAciklama5.Text = ""
            chkCalisanKartlar.Checked = True
            chkCalismayanKartlar.Checked = True
            chkEksiBakiye.Checked = True
            chkBakiyeli.Checked = True
            chkBakiyesizler.Checked = True
            Me.XtraTabControl1.SelectedTabPage = tabKriterler
            Me.GridControl1.DataSource = ""

            For i = 0 To Me.CheckedListBoxFiyTip.Items.Count - 1
                Me.CheckedListBoxFiyTip.SetItemChecked(i, True)
            Next

            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving for the report tab with no rows leaves the buttons as they were, and they are
    ''' disabled after any visit to the criteria tab.
    ''' </summary>
    Private Sub XtraTabControl1_SelectedPageChanging(sender As Object, e As DevExpress.XtraTab.TabPageChangingEventArgs) Handles XtraTabControl1.SelectedPageChanging
        Try
            Select Case e.Page.Name
                Case Me.tabKriterler.Name
                    Me.btnDisaVer.Enabled = False
                    Me.btnYazdir.Enabled = False
                Case Else
                    If GridViewDetay.RowCount > 0 Then
                        Me.btnDisaVer.Enabled = True
                        Me.btnYazdir.Enabled = True
                    End If
            End Select
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' Passes the detail view and a title to the export form, which opens without blocking
            ' this form.
            Dim export As New ObredexForms.FrmExport(GridViewDetay, "Stok Fiyat Listesi")
            export.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYazdir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try
            ' DataRowCount counts data rows only, so a grid with no result rows is refused before
            ' the design form opens.
            If Me.GridViewDetay.DataRowCount <= 0 Then
                Msg.Mesaj("Yazdırılacak Veri Bulunamadı ...", True)
                Exit Sub
            End If
            ' Passes the stock price report module and the grid control to the list design form,
            ' which opens without blocking.
            Dim wizard As New ObredexForms.FrmListDizaynTip(ObredexCommon.Obredex.Enums.Design.Moduller.Rapor_Stok_Fiyat, "", "", "", Me.GridControl1)
            wizard.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtStkKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtStkKod.ButtonClick
        Try
            ' The picker is seeded with the current code as its search text. On OK, the first
            ' Result entry fills the start code and name, and the end boxes are left unchanged.
            Dim formListStk As New FrmListStk(True)
            formListStk.txtAra.Text = Me.txtStkKod.Text.Trim
            If formListStk.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.txtStkKod.Text = formListStk.Result(0).StkKod
                txtStkCinsi.Text = formListStk.Result(0).StkCinsi1
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtStkKod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtStkKod.KeyDown
        Try
            ' Ctrl with the keypad plus key copies the start code, name and special codes into the
            ' end boxes, so the range covers one value. The description boxes are not copied.
            If e.KeyCode = Keys.Add And e.Control Then
                txtStkKod2.Text = txtStkKod.Text
                txtStkCinsi2.Text = txtStkCinsi.Text
                txtOzelKod21.Text = txtOzelKod11.Text
                txtOzelKod22.Text = txtOzelKod12.Text
                txtOzelKod23.Text = txtOzelKod13.Text
                txtOzelKod24.Text = txtOzelKod14.Text
                txtOzelKod25.Text = txtOzelKod15.Text
            End If
            ' Enter looks up the typed code exactly and, when a card is found, replaces the box
            ' with the stored code and fills the name. An unknown code leaves both boxes
            ' unchanged.
            If e.KeyCode = Keys.Enter Then
                If Baglan.State = ConnectionState.Open Then
                    Baglan.Close()
                End If
                Baglan.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan
                cmd.CommandText = "SELECT STKKOD,STKCINSI FROM " & ObredexCommon.Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@STKKOD"
                cmd.Parameters.AddWithValue("@STKKOD", txtStkKod.Text)
                ' As in StokGetir, only the first row is read, and the reader is closed on both
                ' branches before Baglan is closed.
                Dim Sdr As SqlClient.SqlDataReader = cmd.ExecuteReader
                If Sdr.Read Then
                    Me.txtStkKod.Text = Sdr("STKKOD")
                    txtStkCinsi.Text = Sdr("STKCINSI")
                    Sdr.Close()
                Else
                    Sdr.Close()
                End If

                If Baglan.State = ConnectionState.Open Then
                    Baglan.Close()
                End If
            End If
        Catch

        End Try
    End Sub

End Class
