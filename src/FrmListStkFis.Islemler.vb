' Event handlers for a form with two grids: a list of voucher headers (GridViewFisListesi) and a
' list of their lines (GridViewUrunFisKalemListesi, inside GridControl2). When the focus moves in
' the header grid, a query keyed on the row's STKFISREFNO runs and its rows are bound to
' GridControl2. Double-click, Enter and btnDuzenle all take one path: when FormDialog is set, the
' number is returned through Result; otherwise FrmStkFis opens. Toolbar and popup buttons read the
' focused row of either grid to open cards, exports or design lists. Each handler passes its
' exceptions to Msg.Hata.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexForms
Imports ObredexCommon.Obredex.Editors

Partial Public Class FrmListStkFis
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs only on a real data row. A negative handle, or any exception, binds GridControl2 to an
    ''' empty string, which clears the line grid.
    ''' </summary>
    Private Sub GridView1_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles GridViewFisListesi.FocusedRowObjectChanged
        Try
            If GridViewFisListesi.FocusedRowHandle >= 0 Then
                Dim RefNo As Integer
                RefNo = CInt(GridViewFisListesi.GetFocusedRowCellValue("STKFISREFNO"))
                ' Closing the connection first lets SqlDataAdapter.Fill open and close it itself,
                ' so the connection is not left open after the query.
                If Baglan.State = ConnectionState.Open Then
                    Baglan.Close()
                End If
                Dim myCommand As New SqlCommand
                myCommand.Connection = Baglan
                ' Selects every STKHAR row with the focused number and LEFT JOINs its STKFIS
                ' header, so lines without a header still appear. The subqueries add the first
                ' matching STKFTKOD and CARUNVAN. The casts turn STKHARIADE, STKFISOZELFIS and
                ' STKFISDEPO into bit columns, which reach the grid as booleans. The database is
                ' taken from Islemler.SirketName each time the query is built.
                myCommand.CommandText = "select *,
(Select  TOP 1 STKFTKOD FROM STKFISTIP WHERE STKFTNO=T1.STKHARTIPI) AS STKHARTIPI2,
(SELECT top 1 CARUNVAN FROM CARKART WHERE CARKOD=T1.STKHARCARKOD) AS STKHARCARUNVAN,
cast (T1.STKHARIADE as bit) as STKHARIADEBIT,
cast (T2.STKFISOZELFIS as bit) as STKFISOZELFISBIT,
cast (T2.STKFISDEPO as bit) as STKFISDEPOBIT 
from " & Islemler.SirketName & "..STKHAR T1 WITH(NOLOCK) 
LEFT JOIN " & Islemler.SirketName & "..STKFIS T2 ON(T1.STKHARREFNO=T2.STKFISREFNO)
where STKHARREFNO='" & RefNo & "'"
                Dim DA As New SqlDataAdapter(myCommand)
                Dim dt As New DataTable
                DA.Fill(dt)
                GridControl2.DataSource = dt
                If Baglan.State = ConnectionState.Open Then
                    Baglan.Close()
                End If
            Else
                GridControl2.DataSource = ""
            End If
        Catch ex As Exception
            Msg.Hata(ex)
            GridControl2.DataSource = ""
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            If GridViewFisListesi.FocusedRowHandle >= 0 Then
                Dim FisRefNo As Integer
                ' The trimmed string is converted implicitly to Integer, so a non-numeric value
                ' throws and is reported by Msg.Hata.
                FisRefNo = GridViewFisListesi.GetFocusedRowCellValue("STKFISREFNO").ToString.Trim
                ' In dialog mode the number is appended to Result. Setting DialogResult to OK then
                ' closes the modal form, and no card is opened.
                If FormDialog = True Then 'Form başka bir sayfadan çağırılmışsa
                    Result.Add(New IResult With {.StkFisRefNo = FisRefNo})
                    Me.DialogResult = DialogResult.OK
                Else
                    Dim Kart As New FrmStkFis
                    Kart.EskiStkFis(FisRefNo)
                    Kart.ShowDialog()
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter reuses the double-click path, so it also respects dialog mode. Escape closes the form,
    ''' and Ctrl+Shift+D resizes the header grid's columns to fit their content.
    ''' </summary>
    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                GridControl1_DoubleClick(sender, e)
            End If
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
            If e.KeyCode = Keys.D AndAlso e.Shift AndAlso e.Control Then
                GridViewFisListesi.BestFitColumns()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same keys as the header grid, except that Enter does nothing here and Ctrl+Shift+D fits the
    ''' columns of the line grid.
    ''' </summary>
    Private Sub GridControl2_KeyDown(sender As Object, e As KeyEventArgs)
        Try

            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
            If e.KeyCode = Keys.D AndAlso e.Shift AndAlso e.Control Then
                GridViewUrunFisKalemListesi.BestFitColumns()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Btnedit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEntegreFisDuzenle.ItemClick
        Try
            ' STKFISKAYNAK is converted to the Moduller enum. There is no focused-row check here,
            ' so an empty grid makes ToString fail and the error goes to Msg.Hata.
            Dim Kaynak As Obredex.Enums.Moduller = CInt(GridViewFisListesi.GetFocusedRowCellValue("STKFISKAYNAK").ToString.Trim)
            Dim RefNo As Integer
            RefNo = CInt(GridViewFisListesi.GetFocusedRowCellValue("STKFISREFNO").ToString.Trim)
            ' Only the Fatura and Irsaliye values open a form, each in Eski_Entegre mode with Stok
            ' as the calling module. Every other value does nothing.
            Select Case Kaynak
                Case Obredex.Enums.Moduller.Fatura
                    Dim Kart As New ObredexFaturaForms.FrmFatura
                    Kart.Eski_Entegre(RefNo, Obredex.Enums.Moduller.Stok)
                    Kart.Show()
                Case Obredex.Enums.Moduller.Irsaliye
                    Dim Kart As New ObredexIrsaliyeForms.FrmIrsaliye
                    Kart.Eski_Entegre(RefNo, Obredex.Enums.Moduller.Stok)
                    Kart.Show()

            End Select
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks the display of four date fields: STKFISDOVTAR, EKLEMETARIHI, GUNCELLEMETARIHI and
    ''' STKHARVADETAR. A null, a DBNull or a date whose year is 1900 shows as empty text, and any
    ''' other date shows its value. The If operator evaluates only the branch it picks, so CDate is
    ''' never applied to a null value. Other columns keep their default text.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewFisListesi.CustomColumnDisplayText
        Try
            If e.Column.FieldName = "STKFISDOVTAR" Then
                e.DisplayText = If(IsDBNull(e.Value) Or (e.Value Is Nothing), "",
               (If(CDate(e.Value).Year = 1900, "", e.Value)).ToString)
            Else
                If e.Column.FieldName = "STKFISDOVTAR" Then
                    e.DisplayText = If(IsDBNull(e.Value) Or (e.Value Is Nothing), "",
                   If(CDate(e.Value).Year = 1900, "", e.Value))
                Else
                    If e.Column.FieldName = "EKLEMETARIHI" Then
                        e.DisplayText = If(IsDBNull(e.Value) Or (e.Value Is Nothing), "",
                       If(CDate(e.Value).Year = 1900, "", e.Value))
                    Else
                        If e.Column.FieldName = "GUNCELLEMETARIHI" Then
                            e.DisplayText = If(IsDBNull(e.Value) Or (e.Value Is Nothing), "",
                           If(CDate(e.Value).Year = 1900, "", e.Value))
                        ElseIf e.Column.FieldName = "STKHARVADETAR" Then
                            e.DisplayText = If(IsDBNull(e.Value) Or (e.Value Is Nothing), "",
                               If(CDate(e.Value).Year = 1900, "", e.Value))
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves four buttons and tells them apart by item name. BarButtonItem3 opens
    ''' FrmStkKart2 for the stock code, BarButtonItem6 opens FrmDetayStk, and BarButtonItem9 opens
    ''' the design list for the header. Anything else, which here means BarButtonItem7, falls
    ''' through to the export of the line grid.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick, BarButtonItem6.ItemClick, BarButtonItem7.ItemClick, BarButtonItem9.ItemClick
        Try
            Dim KalemStokKod As String
            ' Read before any branch, so even the design and export buttons depend on the line
            ' grid having a focused row. A DBNull code becomes an empty string, and the card
            ' buttons then open nothing.
            KalemStokKod = GridViewUrunFisKalemListesi.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
            If e.Item.Name.ToString.Trim = BarButtonItem3.Name Then
                If KalemStokKod <> "" Then
                    Dim FisKart As New FrmStkKart2
                    FisKart.Eski(KalemStokKod)
                    FisKart.ShowDialog()
                End If
                Return
            End If
            If e.Item.Name.ToString = BarButtonItem6.Name Then
                If KalemStokKod <> "" Then
                    Dim Kart As New FrmDetayStk(KalemStokKod)
                    Kart.ShowDialog()
                End If
                Return
            End If
            If e.Item.Name.ToString = BarButtonItem9.Name Then 'Dizayn
                Dim FrmListDizayn As New FrmListDizaynTip(Obredex.Enums.Design.Moduller.StokFis, GridViewFisListesi.GetFocusedRowCellValue("STKFISREFNO").ToString.Trim, "", "")
                FrmListDizayn.ShowDialog()
                Return
            End If
            Dim FrmExport As New FrmExport(GridViewUrunFisKalemListesi, "Stok Kalem Listesi")
            FrmExport.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView2_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridViewUrunFisKalemListesi.PopupMenuShowing
        Try
            ' The default grid menu is suppressed only for clicks inside a row. e.Point is
            ' relative to the grid, so it is converted to screen coordinates before PopupMenu1 is
            ' shown.
            If e.HitInfo.InRow Then ' HitTest Row alone is only the space beside the cells
                e.Allow = False
                PopupMenu1.ShowPopup(GridControl2.PointToScreen(e.Point))
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFisListesiDisaVer.ItemClick
        Try
            Dim FrmExport As New FrmExport(GridViewFisListesi, "Stok Fiş Listesi")
            FrmExport.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDuzenle.ItemClick
        Try
            ' Routes through the double-click handler, so in dialog mode this button also returns
            ' the selection and closes the form.
            GridControl1_DoubleClick(sender, e)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKalemListesiDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKalemListesiDisaVer.ItemClick
        Try
            Dim FrmExport As New FrmExport(GridViewUrunFisKalemListesi, "Stok Fişi Kalem Listesi")
            FrmExport.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYeniUrunKarti_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeniUrunKarti.ItemClick
        Try
            Dim FisKart As New FrmStkKart2
            FisKart.Yeni()
            FisKart.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYeniUrunFisi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeniUrunFisi.ItemClick
        Try
            ' The focused header's STKFISDEPOBIT is converted implicitly to Int32. With no focused
            ' row, Nothing becomes 0 and the unfiltered type list is used. A True value becomes a
            ' nonzero number and takes the filtered list below.
            Dim Depo As Int32 = GridViewFisListesi.GetFocusedRowCellValue("STKFISDEPOBIT")
            If Depo = 0 Then
                Dim FrmFisTip As New FrmStkFisTipList()
                If FrmFisTip.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim Kart As New FrmStkFis
                    ' Result(0) is read only after the type list returned OK, so a cancelled
                    ' dialog never reaches it.
                    Kart.YeniStkFis(FrmFisTip.Result(0).FisTipNo)
                    Kart.Show()
                End If
            Else 'Sadece Depo fiş tipleri gelecek
                Dim FrmFisTip As New FrmStkFisTipList(0, 0, 1)
                If FrmFisTip.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim Kart As New FrmStkFis
                    Kart.YeniStkFis(FrmFisTip.Result(0).FisTipNo)
                    Kart.Show()
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridViewFisListesi_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridViewFisListesi.SelectionChanged
        Try
            If GridViewFisListesi.FocusedRowHandle >= 0 Then
                Dim FisKaynak As Integer = GridViewFisListesi.GetFocusedRowCellValue("STKFISKAYNAK").ToString.Trim
                ' The button is disabled first, so any source value not listed below leaves it
                ' off. When there is no focused row, the handler changes nothing and the button
                ' keeps its previous state.
                btnEntegreFisDuzenle.Enabled = False
                Select Case FisKaynak
                    Case 1 'stok fişi
                        btnEntegreFisDuzenle.Enabled = False
                    ' Source values 3, 6 and 7 enable the button only when the matching module
                    ' flag in Islemler.Config(0) is True.
                    Case 3 'fatura
                        If Islemler.Config(0).MdlFatura = True Then
                            btnEntegreFisDuzenle.Enabled = True
                        Else
                            btnEntegreFisDuzenle.Enabled = False
                        End If
                    Case 6 'irsaliye
                        If Islemler.Config(0).MdlIrsaliye = True Then
                            btnEntegreFisDuzenle.Enabled = True
                        Else
                            btnEntegreFisDuzenle.Enabled = False
                        End If
                    Case 7
                        If Islemler.Config(0).MdlUretim = True Then
                            btnEntegreFisDuzenle.Enabled = True
                        Else
                            btnEntegreFisDuzenle.Enabled = False
                        End If
                End Select
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSeciliCariyeYeniFis_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeciliCariyeYeniFis.ItemClick
        Try
            ' The permission check runs before anything else. When Yetki.Stok returns False, the
            ' handler exits without opening any form.
            If Yetki.Stok(Obredex.Yetki.Stok.Ekleme_Degistirme, True) = False Then Exit Sub

            If GridViewFisListesi.FocusedRowHandle >= 0 Then
                Dim FisCariKod As String = GridViewFisListesi.GetFocusedRowCellValue("STKFISCARKOD").ToString
                ' An empty customer code, including one read from a DBNull cell, does nothing.
                ' CariGetir then runs on the new form after YeniStkFis and before Show.
                If FisCariKod <> "" Then
                    Dim FrmFisTip As New FrmStkFisTipList()
                    If FrmFisTip.ShowDialog = DialogResult.OK Then

                        Dim FisKart As New FrmStkFis
                        FisKart.YeniStkFis(FrmFisTip.Result(0).FisTipNo)
                        FisKart.CariGetir(FisCariKod)
                        FisKart.Show()
                    End If
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        Try
            ' Unlike the BarButtonItem9 branch, this checks for a focused header row before
            ' reading STKFISREFNO.
            If GridViewFisListesi.FocusedRowHandle >= 0 Then
                Dim FrmListDizayn As New FrmListDizaynTip(Obredex.Enums.Design.Moduller.StokFis, GridViewFisListesi.GetFocusedRowCellValue("STKFISREFNO").ToString.Trim, "", "")
                FrmListDizayn.ShowDialog()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' Opens the type list with the argument 0 where the depot branch of btnYeniUrunFisi
            ' passes 1. The first type returned then starts a new FrmStkFis, shown without
            ' blocking.
            Dim FrmFisTip As New FrmStkFisTipList(0, 0, 0) 'Depo fişleri gelmeyecek
            If FrmFisTip.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim fisturu As Integer = FrmFisTip.Result(0).FisTipNo
                Dim Kart As New FrmStkFis
                Kart.YeniStkFis(fisturu)
                Kart.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Carries the chosen voucher number back to the caller through Result when the form runs as a
    ''' dialog.
    ''' </summary>
    Public Class IResult
        Public Property StkFisRefNo As Integer
    End Class
End Class
