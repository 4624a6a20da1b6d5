' Wires the toolbar buttons, lookup buttons and header fields of FrmStkFis to record navigation,
' pick-list dialogs and bulk edits of the line grid GridViewsStokFisKalem. Most lookups follow one
' pattern: open a list form modally and, on OK, write the first selected result into a column of
' the focused grid row. Database access goes through the shared connection Baglan, which each
' query closes if open, reopens, and closes again before handing off to loading routines. The flag
' bekle is set by depot text changes and checked before navigating or starting a new slip, so
' unsaved edits trigger a confirmation. Errors are reported through Msg.Hata rather than
' propagated.
Imports System.Data.SqlClient
Imports Convert = System.Convert
Imports DevExpress.XtraEditors.Controls
Imports ObredexCommon

Partial Public Class FrmStkFis
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the record-info dialog for the slip currently shown, keyed by its reference number
    ''' under the stock module.
    ''' </summary>
    Private Sub btnkayitbil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnkayitbil.ItemClick
        Try
            Dim istek As String = txtstkfisrefno.Text.Trim
            ' With no reference number there is no saved slip to describe, so nothing opens.
            If istek = "" Then Exit Sub
            ' CInt throws on non-numeric text; that exception lands in the Catch and is shown by
            ' Msg.Hata.
            Dim Frm As New ObredexForms.FrmKayitBilgi(ObredexCommon.Obredex.Enums.Moduller.Stok, CInt(txtstkfisrefno.Text.Trim), "")
            Frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps UserStokBakiye1 in step with the grid: whenever the focused line changes, it is asked
    ''' to show data for that line's stock code.
    ''' </summary>
    Private Sub GridView1_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles GridViewsStokFisKalem.FocusedRowObjectChanged
        Try
            ' Negative handles are not data rows, for example group rows or the new-item row, so
            ' there is no stock code to read and the balance grid's data source is cleared
            ' instead.
            If GridViewsStokFisKalem.FocusedRowHandle >= 0 Then
                Dim StokKod As String = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
                UserStokBakiye1.Getir(StokKod)
            Else
                UserStokBakiye1.GridControl1.DataSource = ""
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a special code and writes the trimmed code of the first selected entry
    ''' into STKHAROZKOD of the focused line.
    ''' </summary>
    Private Sub SecOzelKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles SecOzelKod.ButtonClick
        Try
            Dim Secim As New ObredexForms.FrmListOzkod(9, Obredex.Enums.Moduller.Stok)
            If Secim.ShowDialog = DialogResult.OK Then
                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHAROZKOD", Secim.Result(0).OzKod.Trim)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves first, last, next and previous; e.Item.Name chooses the query. Example:
    ''' slips of the current type with numbers 10, 12 and 15, current 12: next gives 15, previous
    ''' 10, first 10, last 15; next from 15 finds no row and shows the not-found message.
    ''' </summary>
    Private Sub btnilk_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnonceki.ItemClick, btnsonraki.ItemClick, btnilk.ItemClick, btnson.ItemClick
        Try
            ' bekle marks unsaved edits; moving to another slip would drop them, so the user must
            ' confirm first.
            If bekle Then
                If Msg.Sor(Msg.AskAdd, True) <> DialogResult.OK Then Exit Sub
            End If
            ' Closing before opening guarantees a fresh open even if an earlier handler left the
            ' connection open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim command As New SqlCommand
            Dim dr As SqlDataReader
            command.Connection = Baglan
            Select Case e.Item.Name
                Case btnilk.Name
                    ' SirketName is prepended as the database part of a three-part name, so the
                    ' query runs against the current company's STKFIS table; every branch also
                    ' filters on the slip type shown in txtStkFisTipi.
                    command.CommandText = "select TOP 1 STKFISREFNO from " & ObredexCommon.Islemler.SirketName + "..STKFIS WITH(NOLOCK) WHERE STKFISTIPI=@tip ORDER BY STKFISREFNO ASC"
                    command.Parameters.AddWithValue("@tip", txtStkFisTipi.Text.Trim)
                Case btnson.Name
                    command.CommandText = "select TOP 1 STKFISREFNO from " & ObredexCommon.Islemler.SirketName + "..STKFIS WITH(NOLOCK) WHERE STKFISTIPI=@tip ORDER BY STKFISREFNO DESC"
                    command.Parameters.AddWithValue("@tip", txtStkFisTipi.Text.Trim)
                Case btnsonraki.Name
                    ' Strict greater-than and less-than skip the current slip itself; TOP 1 with
                    ' the matching sort direction picks the nearest neighbour.
                    command.CommandText = "select TOP 1 STKFISREFNO from " & ObredexCommon.Islemler.SirketName + "..STKFIS WITH(NOLOCK) WHERE STKFISREFNO>@refno AND STKFISTIPI=@tip ORDER BY STKFISREFNO ASC"
                    command.Parameters.AddWithValue("@refno", txtstkfisrefno.Text.Trim)
                    command.Parameters.AddWithValue("@tip", txtStkFisTipi.Text.Trim)
                Case btnonceki.Name
                    command.CommandText = "select TOP 1 STKFISREFNO from " & ObredexCommon.Islemler.SirketName + "..STKFIS WITH(NOLOCK) WHERE STKFISREFNO<@refno AND STKFISTIPI=@tip ORDER BY STKFISREFNO  DESC"
                    command.Parameters.AddWithValue("@refno", txtstkfisrefno.Text.Trim)
                    command.Parameters.AddWithValue("@tip", txtStkFisTipi.Text.Trim)
            End Select
            dr = command.ExecuteReader
            ' At most one row comes back, so a single Read decides between loading a slip and
            ' reporting that none exists.
            If dr.Read Then
                Dim id As Integer = CInt(dr.Item("STKFISREFNO").ToString)
                ' The reader and connection are closed before EskiStkFis runs, so nothing from
                ' this query stays open while the slip loads.
                dr.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                EskiStkFis(id)
            Else
                dr.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj("Kayıt Bulunamadı ...", True)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Currency-code lookup for the focused line; the trimmed code goes into STKHARDOVKOD.
    ''' </summary>
    Private Sub SecDovizKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles SecDovizKod.ButtonClick
        Try
            Dim Secim As New ObredexForms.FrmListDovizKod
            If Secim.ShowDialog = DialogResult.OK Then
                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARDOVKOD", Secim.Result(0).DovKod.Trim)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a blank stock card modally so a new stock item can be created without leaving the
    ''' slip.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Dim form As New FrmStkKart2
            form.Yeni()
            form.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Customer lookup for the focused line.
    ''' </summary>
    Private Sub secCarKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secCarKod.ButtonClick
        Try
            Dim secim As New ObredexCariForms.FrmListCarKart(True)
            If secim.ShowDialog = DialogResult.OK Then
                ' Both code and title are written so the line shows the customer's name without a
                ' separate lookup.
                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARCARKOD", secim.Result(0).CarKod.ToString)
                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARCARUNVAN", secim.Result(0).Unvan1.ToString)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Main-depot lookup; it uses the same list form as the counter-depot button below and differs
    ''' only in the target column.
    ''' </summary>
    Private Sub SecAnaDepo_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles SecAnaDepo.ButtonClick
        Try
            Dim secim As New ObredexForms.FrmListDepo(True)
            If secim.ShowDialog = DialogResult.OK Then GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARANADEPO", secim.Result(0).DepKod)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Counter-depot lookup; the chosen depot code goes into STKHARKARDEPO of the focused line.
    ''' </summary>
    Private Sub SecKarsiDepo_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles SecKarsiDepo.ButtonClick
        Try
            Dim Secim As New ObredexForms.FrmListDepo(True)
            If Secim.ShowDialog = DialogResult.OK Then GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARKARDEPO", Secim.Result(0).DepKod)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the main and counter depot text boxes: any change marks the slip as modified
    ''' through bekle, which the navigation and new-slip handlers check, and also sets GridDegisim.
    ''' </summary>
    Private Sub txtstkfisanadepo_TextChanged(sender As Object, e As EventArgs) Handles txtstkfisanadepo.TextChanged, txtstkfiskardepo.TextChanged
        Try
            Me.bekle = True
            Me.GridDegisim = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Currency-type lookup for the focused line, written to STKHARDOVTUR.
    ''' </summary>
    Private Sub SecDovizTuru_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles SecDovizTuru.ButtonClick
        Try
            Dim Secim As New ObredexForms.FrmListDovizTur
            If Secim.ShowDialog = DialogResult.OK Then
                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARDOVTUR", Secim.Result(0).DovTurKod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' On leaving the currency-code box, fills the header exchange rate from the current rates in
    ''' DovizKurlari.Detay.
    ''' </summary>
    Private Sub txtstkfisdovkod_Leave(sender As Object, e As EventArgs) Handles txtstkfisdovkod.Leave
        Try
            Dim Kod As String = txtstkfisdovkod.Text.Trim
            ' An empty code leaves the rate untouched; Exit Try skips the lookup but not the rest
            ' of the method.
            If Kod = "" Then Exit Try
            Dim Vdov As New ObredexCommon.Obredex.Views.DovizKurlari
            ' Only USD and EURO have a rate source here; any other code sets the rate to zero, for
            ' example GBP gives 0.
            Select Case Kod
                Case "USD"
                    txtstkfisdovkur.EditValue = Vdov.Detay.UsdSatis
                Case "EURO"
                    txtstkfisdovkur.EditValue = Vdov.Detay.EuroSatis
                Case Else
                    txtstkfisdovkur.EditValue = 0D
            End Select
        Catch ex As Exception
            ' A failed rate lookup also resets the rate to zero so no stale value remains, then
            ' the error is shown.
            txtstkfisdovkur.EditValue = 0D
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Cost-centre lookup for the focused line, written to STKHARMASMER.
    ''' </summary>
    Private Sub SecMasMerKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles SecMasMerKod.ButtonClick
        Try
            Dim Sec As New ObredexForms.FrmListMasMer
            If Sec.ShowDialog = DialogResult.OK Then
                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARMASMER", Sec.Result(0).MasMerKod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves keyboard entry into the line grid: focuses its first visible column and opens the cell
    ''' editor.
    ''' </summary>
    Private Sub BarButtonItem10_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGridFocus.ItemClick
        Try
            ' If the grid had no visible columns, indexing 0 would throw and the error would be
            ' shown by Msg.Hata.
            GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.VisibleColumns(0)
            GridViewsStokFisKalem.Focus()
            GridViewsStokFisKalem.ShowEditor()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a new slip after the user picks a slip type.
    ''' </summary>
    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            If bekle Then  'Değişti ise temizlenmeden önce uyarı verilir değilse doğrudan yeni
                If Msg.Sor(Msg.AskNew, True) <> DialogResult.OK Then Exit Sub
            End If
            ' Two settings from TipGenel are passed to FrmStkFisTipList together with 0; their
            ' values shape which slip types the list offers.
            Dim Secim As Integer = TipGenel.STKGENFTOZELFIS
            Dim Depo As Integer = TipGenel.STKGENFTDEPO
            Dim Frm As New FrmStkFisTipList(0, Secim, Depo)
            Dim Tip As Integer = 0
            ' Cancelling the type list leaves the current slip as it is; only an OK result clears
            ' it through YeniStkFis with the chosen type number.
            If Frm.ShowDialog = DialogResult.OK Then
                Tip = Frm.Result(0).FisTipNo
                YeniStkFis(Tip)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Batch lookup for the focused line.
    ''' </summary>
    Private Sub secParti_Click(sender As Object, e As EventArgs) Handles secParti.ButtonClick
        Try
            Dim StokKod As String = ""
            ' Without a focused data row there is nothing to write the batch number into, so
            ' nothing opens.
            If GridViewsStokFisKalem.FocusedRowHandle >= 0 Then
                StokKod = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
                ' When the line already has a stock code, the list is opened for that code, so the
                ' offered batches relate to that item.
                If StokKod <> "" Then
                    Dim fp As New FrmListParti(StokKod, True)
                    If fp.ShowDialog = DialogResult.OK Then GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARPARTINO", fp.Result(0).PartiKod)
                End If
                ' Without a stock code the list form is created without one, and any batch chosen
                ' there is still written to the line.
                If StokKod = "" Then
                    Dim fp As New FrmListParti(True)
                    If fp.ShowDialog = DialogResult.OK Then
                        GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARPARTINO", fp.Result(0).PartiKod)
                    End If
                End If
            End If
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

    ''' <summary>
    ''' Copies one header currency value (code, type or rate) into every line of the grid; which one
    ''' is chosen by the name of the sender control.
    ''' </summary>
    Public Sub Degistir(sender As Object)
        Try
            Dim Mesaj As String = ""
            Dim Deger As String = ""
            Dim Alan As String = ""
            ' sender is typed Object, so .name is resolved late at run time and must match one of
            ' the three header editors.
            Select Case sender.name
                Case txtstkfisdovkod.Name
                    ' An empty header value is refused with a message before anything is asked or
                    ' changed.
                    If txtstkfisdovkod.EditValue Is Nothing Or txtstkfisdovkod.Text = "" Then
                        Msg.Mesaj("Lütfen Döviz Kodu Girişi Sağlayınız ...", True)
                        Exit Sub
                    End If
                    Deger = txtstkfisdovkod.Text.Trim
                    Alan = "STKHARDOVKOD"
                    Mesaj = "Döviz Kodlarını"
                Case txtstkfisdovtur.Name
                    If txtstkfisdovtur.EditValue Is Nothing Or txtstkfisdovtur.Text = "" Then
                        Msg.Mesaj("Lütfen Döviz Türü Girişi Sağlayınız ...", True)
                        Exit Sub
                    End If
                    Deger = txtstkfisdovtur.Text.Trim
                    Alan = "STKHARDOVTUR"
                    Mesaj = "Döviz Türlerini"
                Case txtstkfisdovkur.Name
                    If txtstkfisdovkur.EditValue Is Nothing Or txtstkfisdovkur.Text = "" Then
                        Msg.Mesaj("Lütfen Döviz Kuru Girişi Sağlayınız ...", True)
                        Exit Sub
                    End If
                    ' The rate is stored as the string form of the editor's value, and
                    ' SetRowCellValue converts it for the target column.
                    Deger = CStr(txtstkfisdovkur.EditValue)
                    Alan = "STKHARDOVKUR"
                    Mesaj = "Döviz Kurlarını"
            End Select
            ' The confirmation names the kind of value being changed; declining leaves every line
            ' unchanged.
            If Msg.Sor("Tüm " & Mesaj & " Değiştirmek İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                ' Walks data rows by index from 0 to DataRowCount - 1, which covers every data row
                ' of the view and not group rows.
                For i As Integer = 0 To GridViewsStokFisKalem.DataRowCount - 1
                    Dim kod As String = Convert.ToString(GridViewsStokFisKalem.GetRowCellValue(i, "STKHARSTKKOD")).Trim
                    ' Lines without a stock code are skipped. Example: five lines where the third
                    ' has no stock code, so four lines receive the new value.
                    If kod <> "" Then
                        GridViewsStokFisKalem.SetRowCellValue(i, Alan, Deger)
                    End If
                Next
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Two buttons share this handler, told apart by index.
    ''' </summary>
    Private Sub txtstkfisdovkur_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtstkfisdovkur.ButtonClick
        Try
            ' Button 0 opens the exchange-rate history from the header date, or from now when the
            ' date is empty; the chosen row overwrites date, code, rate and type together.
            If e.Button.Index = 0 Then
                ' The check on both EditValue and Text covers an editor that has a value object
                ' but shows nothing.
                Dim Frm As New ObredexForms.FrmListDovKurGecmis(If(txtstkfisdovtar.EditValue Is Nothing Or txtstkfisdovtar.Text = "", Now, CDate(txtstkfisdovtar.EditValue)))
                If Frm.ShowDialog = DialogResult.OK Then
                    txtstkfisdovtar.EditValue = Frm.Result(0).DovTar
                    txtstkfisdovkod.EditValue = Frm.Result(0).DovKod
                    txtstkfisdovkur.EditValue = Frm.Result(0).DovKur
                    txtstkfisdovtur.EditValue = Frm.Result(0).DovTur
                End If
            ElseIf e.Button.Index = 1 Then
                ' Button 1 passes the rate editor itself, so Degistir takes its rate branch and
                ' pushes the rate to all lines.
                Degistir(sender)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the customer card for the header customer code, non-modally, so the slip stays usable.
    ''' </summary>
    Private Sub btnSeciliMusteriKarti_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeciliMusteriKarti.ItemClick
        Try
            Dim CarKod As String = txtstkfiscarkod.Text.Trim
            Dim CarKart As New ObredexCariForms.FrmCariKart(Obredex.Enums.Moduller.Cari, ObredexCariForms.FrmCariKart.PotType.Cari)
            CarKart.Eski_carkart(CarKod)
            CarKart.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the stock card for the focused line, either loading an existing item or preparing a
    ''' new one from the line's data.
    ''' </summary>
    Private Sub btnSeciliStokKarti_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeciliStokKarti.ItemClick
        Try
            Dim StokKod As String = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
            Dim Frm As New FrmStkKart2
            ' With no stock code a new card is started and prefilled with the line's description
            ' and unit.
            If StokKod = "" Then
                Frm.Yeni()
                Frm.txtstkcinsi.Text = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKCINS").ToString.Trim
                Frm.txtbirim1.Text = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKBRM").ToString.Trim
            Else
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlCommand
                cmd.Connection = Baglan
                ' Only existence matters here, so the query returns at most one row with the code
                ' itself.
                cmd.CommandText = "select top 1 STKKOD FROM " + ObredexCommon.Islemler.SirketName + "..STKKART WITH(NOLOCK) WHERE STKKOD=@kod"
                cmd.Parameters.AddWithValue("@kod", StokKod)
                Dim Dr As SqlDataReader = cmd.ExecuteReader
                ' A found code loads the existing card; otherwise a new card is prefilled with the
                ' code, description and unit so the item can be created with what the line already
                ' holds.
                If Dr.Read Then
                    Dr.Close()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Frm.Eski(StokKod)
                Else
                    Dr.Close()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Frm.Yeni()
                    Frm.txtstkkod.Text = StokKod
                    Frm.txtstkcinsi.Text = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKCINS").ToString.Trim
                    Frm.txtbirim1.Text = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKBRM").ToString.Trim
                End If
                ' Repeated close so the connection ends closed whichever branch ran; the card is
                ' shown afterwards, non-modally.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End If
            Frm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a blank stock card modally; any error is ignored silently.
    ''' </summary>
    Private Sub btnYeniStkKart_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeniStkKart.ItemClick
        Try
            Dim YniFrm As New FrmStkKart2
            YniFrm.Yeni()
            YniFrm.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens a blank customer card modally; any error is ignored silently.
    ''' </summary>
    Private Sub btnYeniMusteriKarti_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeniMusteriKarti.ItemClick
        Try
            Dim yni As New ObredexCariForms.FrmCariKart(Obredex.Enums.Moduller.Cari, ObredexCariForms.FrmCariKart.PotType.Cari)
            yni.Yeni_carkart()
            yni.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the account statement of the header customer.
    ''' </summary>
    Private Sub btnSeciliMusteriHesapEkstresi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeciliMusteriHesapEkstresi.ItemClick
        Try
            ' Without the permission to view customer statements the handler stops; the second
            ' argument is passed as False.
            If Yetki.Cari(ObredexCommon.Obredex.Yetki.Cari.Musteri_Ekstreleri_Gorebilir, False) = False Then Exit Try
            Dim Ekstre As New ObredexCariForms.FrmRprCarEkstre
            Ekstre.Yeni()
            Ekstre.TekCariGetir(txtstkfiscarkod.Text)
            Ekstre.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Last purchase prices of the focused line's stock (FrmStkSonFiyat); the picked price goes to the line.</summary>
    Private Sub BtnSonFiyat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Concatenating with an empty string turns a missing cell value into "", so a line
            ' without stock goes to the message instead of throwing.
            Dim StokKod As String = (GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD") & "").Trim
            If StokKod = "" Then Msg.Mesaj("Lütfen Stok Seçimi Yapınız ...", True) : Exit Sub
            ' The list is opened with the incoming flag, the header customer code and the line's
            ' stock code.
            Dim Frm As New FrmStkSonFiyat(Obredex.Enums.Eta.Gcflag.Giris, txtstkfiscarkod.Text.Trim, StokKod)
            ' Only an OK result changes STKHARFIYAT, and only on the focused line; the first
            ' returned row's price is used.
            If Frm.ShowDialog() = DialogResult.OK Then GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARFIYAT", Frm.IResult(0).STKHARFIYAT)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
