' Looks up items and edits the lines of the stock voucher grid GridViewsStokFisKalem, and guards
' the voucher header against unsaved edits. UrunGetir turns a typed code into a stock card and
' fills the focused row from it. When the code is not a stock code, UrunGetir tries barcode,
' STKDETAY and PARTI mappings in turn and calls itself again with the mapped stock code. The
' header TextChanged handler sets bekle, which FormClosing and voucher-list loading check before
' discarding the form's contents. A single toolbar handler runs the row commands by item name,
' including a clipboard paste. The date display handlers show year-1900 dates as blank.
Partial Public Class FrmStkFis
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Kod is resolved in a fixed order: STKKART by STKKOD first, then STKBARKOD, then STKDETAY
    ''' with type Stok, then STKDETAY with type Benzer, then PARTI, and finally a selection list.
    ''' The first match writes the typed value into its own grid column and recurses with the mapped
    ''' stock code, so the stock fields are only filled by the STKKART branch.
    ''' </summary>
    Public Sub UrunGetir(ByVal Kod As String)
        ' The connection is created locally from Baglan's connection string, so each recursive
        ' call opens and disposes its own connection.
        Dim Baglanti As New SqlClient.SqlConnection(Baglan.ConnectionString)
        Try
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()
            Dim comm As New SqlClient.SqlCommand
            comm.Connection = Baglanti
            ' Only the table's database prefix comes from SirketName; the code goes in as a
            ' parameter, with Nothing sent as an empty string. TOP 1 means only one matching card
            ' is used.
            comm.CommandText = "Select TOP 1 * from " & ObredexCommon.Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@Kod"
            comm.Parameters.AddWithValue("@Kod", If(Kod, ""))
            Dim dr As SqlClient.SqlDataReader = comm.ExecuteReader
            If dr.Read Then
                ' kolonbekle stays True from here until every cell below, including the five
                ' dimension cells, has been written.
                kolonbekle = True
                ' Kod is replaced by the stored STKKOD, so the row, the balance lookup and later
                ' steps all use the database's form of the code.
                Kod = dr("STKKOD").ToString
                ' Both automatic codes are read now because the reader is closed before the choice
                ' between them is made further down.
                Dim StkOtoCikFiy As String = dr("STKOTOCIKFIY").ToString.Trim
                Dim StkOtoGirFiy As String = dr("STKOTOGIRFIY").ToString.Trim
                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARSTKKOD", Kod)
                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARSTKCINS", dr("STKCINSI").ToString)
                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARSTKBRM", dr("STKBIRIM").ToString)
                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARDOVKOD", dr("STKDOVKOD1"))
                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARDOVTUR", dr("STKDOVTUR1"))
                ' The text is converted implicitly to Integer, so a non-numeric value throws and
                ' ends in the Catch.
                Dim KdvNo As Integer = dr("STKGENKDVNO").ToString
                ' The reader has to be closed before comm runs another query on the same
                ' connection. The parameters are cleared so that Genel starts with an empty
                ' command.
                dr.Close()
                comm.Parameters.Clear()

                Dim EtaGenel As New ObredexCommon.Obredex.Data.Eta.Genel(comm)
                ' The cell gets whatever GetKdvOran returns for KdvNo, looked up in the database
                ' named by MasterName.
                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARKDVYUZ", EtaGenel.GetKdvOran(KdvNo, ObredexCommon.Islemler.MasterName))

                ' Only the first dimension record of the stock module with EBATKONU=1 and
                ' EBATSIRANO=1 is used.
                comm.CommandText = "SELECT TOP 1 * FROM " & ObredexCommon.Islemler.SirketName & "..EBATLAR WHERE EBATMODUL='" & ObredexCommon.Obredex.Enums.Moduller.Stok & "' AND EBATKONU=1 AND EBATSIRANO=1 AND EBATKOD=@Kod"
                comm.Parameters.Clear()
                comm.Parameters.AddWithValue("@Kod", If(Kod, ""))
                dr = comm.ExecuteReader
                If dr.Read Then
                    ' A NULL dimension is written as 0, like a missing dimension record.
                    GridViewsStokFisKalem.SetFocusedRowCellValue("STKHAREBTEN", If(IsDBNull(dr("EBATMIK1")), 0D, CDec(dr("EBATMIK1").ToString)))
                    ' EBATMIK1 to EBATMIK5 fill EN, BOY, YUK, HCM and AGR in that order. Each
                    ' value goes through CDec on its text form, which parses it under the current
                    ' culture.
                    GridViewsStokFisKalem.SetFocusedRowCellValue("STKHAREBTBOY", If(IsDBNull(dr("EBATMIK2")), 0D, CDec(dr("EBATMIK2").ToString)))
                    GridViewsStokFisKalem.SetFocusedRowCellValue("STKHAREBTYUK", If(IsDBNull(dr("EBATMIK3")), 0D, CDec(dr("EBATMIK3").ToString)))
                    GridViewsStokFisKalem.SetFocusedRowCellValue("STKHAREBTHCM", If(IsDBNull(dr("EBATMIK4")), 0D, CDec(dr("EBATMIK4").ToString)))
                    GridViewsStokFisKalem.SetFocusedRowCellValue("STKHAREBTAGR", If(IsDBNull(dr("EBATMIK5")), 0D, CDec(dr("EBATMIK5").ToString)))
                    dr.Close()
                Else
                    ' With no dimension record, all five cells are set to 0. This stops dimensions
                    ' left over from a stock previously chosen on the same row from staying in
                    ' place.
                    GridViewsStokFisKalem.SetFocusedRowCellValue("STKHAREBTEN", 0)
                    GridViewsStokFisKalem.SetFocusedRowCellValue("STKHAREBTBOY", 0)
                    GridViewsStokFisKalem.SetFocusedRowCellValue("STKHAREBTYUK", 0)
                    GridViewsStokFisKalem.SetFocusedRowCellValue("STKHAREBTHCM", 0)
                    GridViewsStokFisKalem.SetFocusedRowCellValue("STKHAREBTAGR", 0)
                    dr.Close()
                End If

                kolonbekle = False

                ' The connection is closed early because the remaining steps do not use it. The
                ' Finally block still disposes it.
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
                UserStokBakiye1.Getir(Kod)
                ' An empty or "0" header value makes the row take the card's own automatic code:
                ' STKOTOGIRFIY when TipGenel.STKGENFTTIP is 1, otherwise STKOTOCIKFIY. Any other
                ' header value, for example "3", is copied into the STKHARFIYTIP cell of the row.
                If txtfisfiyatno.Text.Trim = "" Or txtfisfiyatno.Text.Trim = "0" Then
                    GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARFIYTIP", If(TipGenel.STKGENFTTIP = 1, StkOtoGirFiy, StkOtoCikFiy))
                Else
                    GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARFIYTIP", txtfisfiyatno.Text.Trim)
                End If
            Else
                ' The code is not a stock code. Each table below is tried only if the previous one
                ' had no match, and the reader is closed before every new query.
                dr.Close()
                comm.CommandText = "SELECT top 1 STKBARSTKKOD FROM " & ObredexCommon.Islemler.SirketName & "..STKBARKOD WITH(NOLOCK) WHERE STKBARKOD=@Kod"
                comm.Parameters.Clear()
                comm.Parameters.AddWithValue("@Kod", If(Kod, ""))
                dr = comm.ExecuteReader
                If dr.Read Then
                    Dim bar As String = dr("STKBARSTKKOD").ToString.Trim
                    ' The typed barcode is written before recursing. The STKKART branch never
                    ' writes STKHARBARKOD, so the barcode stays on the row while the recursive
                    ' call fills in the stock fields.
                    GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARBARKOD", Kod)
                    dr.Close()
                    ' The recursive call runs while this call's connection is still open; this
                    ' connection is closed after the call returns.
                    UrunGetir(bar)
                Else
                    dr.Close()
                    ' STKDETAY rows of type Stok map STKDETBKOD, which is matched against the
                    ' typed code, to the stock code in STKDETSKOD.
                    comm.CommandText = "select TOP 1 STKDETSKOD from " & ObredexCommon.Islemler.SirketName & "..STKDETAY WITH(NOLOCK) WHERE STKDETTIP='" & ObredexCommon.Obredex.Enums.StkDetaySorguType.Stok & "' and STKDETBKOD=@Kod"
                    comm.Parameters.Clear()
                    comm.Parameters.AddWithValue("@Kod", If(Kod, ""))
                    dr = comm.ExecuteReader
                    If dr.Read Then
                        Dim OzelStokKod As String = dr("STKDETSKOD").ToString.Trim
                        dr.Close()
                        ' The typed value is kept in STKHAROZDESKOD, and the mapped code is then
                        ' resolved like any other input.
                        GridViewsStokFisKalem.SetFocusedRowCellValue("STKHAROZDESKOD", Kod)
                        UrunGetir(OzelStokKod)
                    Else
                        dr.Close()
                        ' The same mapping table is queried with type Benzer, but only after the
                        ' Stok type found nothing. The typed value then goes to STKHARBENZERKOD.
                        comm.CommandText = "select TOP 1 STKDETSKOD from " & ObredexCommon.Islemler.SirketName & "..STKDETAY WITH(NOLOCK) WHERE STKDETTIP='" & ObredexCommon.Obredex.Enums.StkDetaySorguType.Benzer & "' and STKDETBKOD=@Kod"
                        comm.Parameters.Clear()
                        comm.Parameters.AddWithValue("@Kod", If(Kod, ""))
                        dr = comm.ExecuteReader
                        If dr.Read Then
                            Dim BenzerStokKod As String = dr("STKDETSKOD").ToString.Trim
                            dr.Close()
                            GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARBENZERKOD", Kod)
                            UrunGetir(BenzerStokKod)
                        Else
                            dr.Close()

                            ' yeni becomes True only when the PARTI lookup also fails, which means
                            ' no table matched.
                            Dim yeni As Boolean = False
                            ' PARTI rows of the stock module map PARTIKOD to PARTIKAYKOD. On a
                            ' match, the typed value is stored in STKHARPARTINO.
                            comm.CommandText = "select PARTIKAYKOD FROM " & ObredexCommon.Islemler.SirketName & "..PARTI  WITH(NOLOCK) WHERE  PARTIKAYPROG='" & ObredexCommon.Obredex.Enums.Moduller.Stok & "' AND  PARTIKOD=@Kod"
                            comm.Parameters.Clear()
                            comm.Parameters.AddWithValue("@Kod", If(Kod, ""))
                            dr = comm.ExecuteReader
                            If dr.Read Then
                                Dim PartiKayKod As String = dr("PARTIKAYKOD").ToString.Trim
                                dr.Close()
                                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARPARTINO", Kod)
                                UrunGetir(PartiKayKod)
                                dr.Close()
                            Else
                                dr.Close()
                                yeni = True
                            End If

                            ' As a last step, the stock list opens with its search box filled with
                            ' the typed code. OK resolves the first selected result's StkKod
                            ' through UrunGetir; cancel leaves the row unchanged.
                            If yeni Then
                                Dim frm As New FrmListStk(True)
                                frm.txtAra.Text = Kod

                                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                    UrunGetir(frm.Result(0).StkKod)
                                End If
                            End If

                        End If
                    End If
                End If
                If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            End If

        Catch ex As Exception
            ' Any failure, including conversion errors in the reads above, is passed to Msg.Hata.
            ' The Finally block disposes the connection on every path.
            Msg.Hata(ex)
        Finally
            Baglanti.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' When bekle is True, the form closes only if Msg.Sor with AskCloseSave returns OK; any other
    ''' answer cancels the close. When bekle is False, the form closes without asking.
    ''' </summary>
    Private Sub FrmStkFis_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If bekle = True Then
                If Msg.Sor(Msg.AskCloseSave, True) = Windows.Forms.DialogResult.OK Then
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

    ''' <summary>
    ''' The StokFisListesi permission is checked before the list opens. The unsaved-changes question
    ''' is asked only after a voucher has been picked, so declining it drops that choice and keeps
    ''' the current voucher.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFisListesi.ItemClick
        Try
            If Not Yetki.Stok(ObredexCommon.Obredex.Yetki.Stok.StokFisListesi, True) Then Exit Sub

            Dim frm As New FrmListStkFis(True)

            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then

                If bekle = True Then
                    If Msg.Sor(Msg.AskAdd, True) = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If
                End If
                ' Only the first selected result's StkFisRefNo is loaded.
                EskiStkFis(frm.Result(0).StkFisRefNo)
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only the displayed text of STKHARVADETAR changes: a year-1900 date, for example 1900-01-01,
    ''' shows as empty while the cell value stays the same. A value CDate cannot convert goes to
    ''' Msg.Hata.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewsStokFisKalem.CustomColumnDisplayText
        Try
            Dim FieldName As String = e.Column.FieldName.ToString.Trim
            Select Case FieldName
                Case "STKHARVADETAR"
                    If e.Value IsNot Nothing Then
                        If e.Value.ToString.Trim <> "" Then
                            If CDate(e.Value).Year = 1900 Then
                                e.DisplayText = ""
                            End If
                        End If
                    End If
            End Select

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the grid column, this editor also has its EditValue set to Nothing, so the year-1900
    ''' date is removed from the editor's value as well as from its display.
    ''' </summary>
    Private Sub Txtstkfistrntar_CustomDisplayText(sender As Object, e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles txtstkfistrntar.CustomDisplayText
        Try
            If e.Value IsNot Nothing Then
                If e.Value.ToString.Trim <> "" Then
                    If CDate(e.Value).Year = 1900 Then
                        e.DisplayText = ""
                        TryCast(sender, DevExpress.XtraEditors.DateEdit).EditValue = Nothing
                    End If
                End If
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Works the same way as the txtstkfistrntar handler: a year-1900 value is shown blank and
    ''' cleared from the editor.
    ''' </summary>
    Private Sub Txtstkfisdovtar_CustomDisplayText(sender As Object, e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles txtstkfisdovtar.CustomDisplayText
        Try
            If e.Value IsNot Nothing Then
                If e.Value.ToString.Trim <> "" Then
                    If CDate(e.Value).Year = 1900 Then
                        e.DisplayText = ""
                        TryCast(sender, DevExpress.XtraEditors.DateEdit).EditValue = Nothing
                    End If
                End If
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way for the voucher date editor, txtstkfistar.
    ''' </summary>
    Private Sub Txtstkfistar_CustomDisplayText(sender As Object, e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles txtstkfistar.CustomDisplayText
        Try
            If e.Value IsNot Nothing Then
                If e.Value.ToString.Trim <> "" Then
                    If CDate(e.Value).Year = 1900 Then
                        e.DisplayText = ""
                        TryCast(sender, DevExpress.XtraEditors.DateEdit).EditValue = Nothing
                    End If
                End If
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' After a row is deleted, GridDegisim is set, the balance panel is called with an empty code,
    ''' and AltToplam recalculates the totals.
    ''' </summary>
    Private Sub GridView1_RowDeleted(sender As Object, e As DevExpress.Data.RowDeletedEventArgs) Handles GridViewsStokFisKalem.RowDeleted
        Try
            GridDegisim = True
            UserStokBakiye1.Getir("")
            AltToplam()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Txtstkfiskaynak_TextChanged(sender As Object, e As EventArgs)
        Try
            ' A value of 1 sets the background to an empty Color, which is the same as
            ' Color.Empty. Any other value sets it to Peru.
            If CInt(txtstkfiskaynak.EditValue) = 1 Then
                XtraTabControl1.BackColor = New System.Drawing.Color
            Else
                XtraTabControl1.BackColor = Drawing.Color.Peru
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any text change in these header editors marks the form with bekle = True. WinForms raises
    ''' TextChanged for text set by code as well as by typing.
    ''' </summary>
    Private Sub Txtstkfistar_TextChanged(sender As Object, e As EventArgs) Handles txtstkfisozkod1.TextChanged, txtstkfisozkod3.TextChanged, txtstkfisozkod2.TextChanged,
                                                                                   txtstkfistar.TextChanged, txtstkfisevrakno2.TextChanged, txtstkfisevrakno3.TextChanged,
                                                                                   txtstkfisaciklama1.TextChanged, txtstkfisaciklama2.TextChanged, txtstkfisaciklama3.TextChanged,
                                                                                   txtstkfisdistip.TextChanged, txtstkfisdiskod.TextChanged, txtstkfisdovtar.TextChanged,
                                                                                   txtstkfisdovtop.TextChanged, txtstkfisdovtur.TextChanged, txtstkfisdovkod.TextChanged,
                                                                                   txtstkfispartikod.TextChanged, txtstkfismasmer.TextChanged, txtstkfissevno.TextChanged,
                                                                                   txtstkfisisykod.TextChanged, txtstkfisotvflag.TextChanged, txtstkfistrnrefno.TextChanged,
                                                                                   txtstkfistrntipi.TextChanged, txtfisfiyatno.TextChanged, txtstkfistrntar.TextChanged,
                                                                                   txtstkfiskaynak.TextChanged, txtstkfisevrakno1.TextChanged, txtstkfisdovkur.TextChanged,
                                                                                   txtstkfisrefno2.TextChanged
        Try
            bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Btnyazdir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnyazdir.ItemClick
        Try
            ' Printing needs the Yazdir permission. The design list opens for the StokFis module,
            ' keyed by the trimmed voucher reference number.
            If Not Yetki.Stok(ObredexCommon.Obredex.Yetki.Stok.Yazdir, True) Then Exit Sub

            Dim frm As New ObredexForms.FrmListDizaynTip(ObredexCommon.Obredex.Enums.Design.Moduller.StokFis, txtstkfisrefno.Text.Trim, "", "")
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Secfiytip_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secfiytip.ButtonClick
        Try
            ' A negative row handle means the focus is not on a data row, such as DevExpress's
            ' new-item row, so nothing happens.
            If Not GridViewsStokFisKalem.FocusedRowHandle < 0 Then

                Dim StokKodu As String = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim

                ' A row without a stock code cannot offer choices, so the user is told to choose a
                ' stock first.
                If StokKodu = "" Then
                    Msg.Hata("Lütfen Stok Seçimi Yapınız ...")
                    Exit Sub
                End If

                Dim frm As New ObredexForms.FrmListStkFiyat(StokKodu)

                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' Only the first selected result's StkFiyNo is written to STKHARFIYTIP.
                    GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARFIYTIP", frm.Result(0).StkFiyNo)
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub SecBarkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles SecBarkod.ButtonClick
        Try
            If Not GridViewsStokFisKalem.FocusedRowHandle < 0 Then

                Dim StokKodu As String = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
                Dim BarKod As String = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARBARKOD").ToString.Trim

                ' The barcode list receives the row's stock code, which may be empty, and opens
                ' with the current barcode as its search text.
                Dim frm As New FrmListStkBarkod(StokKodu, True)
                frm.txtAra.Text = BarKod
                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The picked stock code is written only when the row has none, so an existing
                    ' stock code is never replaced. The barcode is written on every OK.
                    If StokKodu = "" Then
                        GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARSTKKOD", frm.Result(0).StkKod)
                    End If
                    GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARBARKOD", frm.Result(0).BarkodKod)
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Btnsatirekle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnsatirekle.ItemClick,
        btnsatirsil.ItemClick,
        btnotomatik.ItemClick,
        btnSatirYukari.ItemClick,
        btnSatirAsagi.ItemClick,
        btnCopy.ItemClick,
        btnYapistir.ItemClick,
        btnDisardanAl.ItemClick,
        btnDisaVer.ItemClick,
        btnsutun.ItemClick,
        btnhareketler.ItemClick,
        btnkart.ItemClick

        Try
            ' The clicked item is matched by comparing e.Item.Name with each button's Name, so
            ' every button listed in Handles needs a distinct Name.
            Select Case e.Item.Name
                Case btnsatirekle.Name : GridViewsStokFisKalem.AddNewRow()
                Case btnsutun.Name : GridViewsStokFisKalem.ColumnsCustomization()
                ' Deleting the row raises RowDeleted, which refreshes the balance panel and the
                ' totals.
                Case btnsatirsil.Name : GridViewsStokFisKalem.DeleteRow(GridViewsStokFisKalem.FocusedRowHandle)
                Case btnotomatik.Name : GridViewsStokFisKalem.BestFitColumns()
                Case btnhareketler.Name
                    Dim StokKodu As String = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
                    If StokKodu = "" Then
                        Msg.Mesaj("Lütfen Stok Seçimi Yapınız ...", True)
                    Else
                        Dim frm As New FrmDetayStk(StokKodu)
                        ' The movement detail form opens without blocking, so several of them can
                        ' be open at the same time.
                        frm.Show()
                    End If

                Case btnkart.Name
                    Dim StokKodu As String = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
                    ' This branch uses the shared Baglan connection, not a local one, and closes
                    ' it again before any form opens.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim comm As New SqlClient.SqlCommand
                    comm.Connection = Baglan
                    comm.CommandText = "SELECT COUNT(*) FROM " & ObredexCommon.Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@Kod"
                    comm.Parameters.AddWithValue("@Kod", StokKodu)
                    Dim x As Integer = comm.ExecuteScalar
                    ' A count of 0 treats the code as new. For example, a row coded X that has no
                    ' STKKART record opens an empty card filled with X, STKHARSTKCINS and
                    ' STKHARSTKBRM. A row with no code at all also opens a new card.
                    If x = 0 Then StokKodu = ""
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    If StokKodu = "" Then
                        Dim frm As New FrmStkKart2()
                        ' Yeni is called before the fields are filled, so the values taken from
                        ' the row are set after it runs.
                        frm.Yeni()
                        frm.txtstkkod.Text = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
                        frm.txtstkcinsi.Text = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKCINS").ToString.Trim
                        frm.txtbirim1.Text = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKBRM").ToString.Trim

                        frm.Show()
                    Else
                        Dim frm As New FrmStkKart2()
                        frm.Eski(StokKodu)
                        frm.Show()
                    End If

                Case btnSatirYukari.Name
                    Dim gw As New ObredexCommon.Obredex.Views.Grid(GridViewsStokFisKalem)
                    gw.UpRow()
                    ' GridDegisim is set because reordering changes the grid, just as a deletion
                    ' does.
                    GridDegisim = True


                Case btnSatirAsagi.Name
                    Dim gw As New ObredexCommon.Obredex.Views.Grid(GridViewsStokFisKalem)
                    gw.DownRow()
                    GridDegisim = True


                Case btnCopy.Name
                    ObredexCommon.Obredex.Views.Grid.CopyRow(GridViewsStokFisKalem)

                Case btnYapistir.Name

                    ' Each clipboard line becomes a KOD and a MIKTAR.
                    Dim clipDT As New DataTable
                    With clipDT.Columns
                        .Add("KOD", GetType(String))
                        .Add("MIKTAR", GetType(Decimal))
                    End With

                    Try

                        ' Line feeds and runs of three tabs are removed first, and the text is
                        ' then split on carriage returns. Example: "A1\t5\r\nB2\r\n" becomes the
                        ' pieces "A1\t5", "B2" and "". These give the rows (A1, 5) and (B2, 0),
                        ' and the empty piece is skipped.
                        Dim text As String = Clipboard.GetText().Replace(ControlChars.Lf, "").Replace(ControlChars.Tab & ControlChars.Tab & ControlChars.Tab, "")

                        Dim texts() As String = text.Split(ControlChars.Cr)

                        For a As Integer = 0 To texts.Length - 1
                            Dim t2 As String = texts(a).Replace(ControlChars.Lf, "")
                            If t2 = "" Then Continue For

                            ' A line with one field gets quantity 0. A line with two fields takes
                            ' the second as quantity, converted to Decimal by the DataTable, and a
                            ' non-numeric value throws. A line with more than two fields is
                            ' ignored.
                            Select Case t2.Split(ControlChars.Tab).Length
                                Case 0
                                Case 1
                                    clipDT.Rows.Add(t2.Split(ControlChars.Tab)(0), 0)
                                Case 2
                                    clipDT.Rows.Add(t2.Split(ControlChars.Tab)(0), t2.Split(ControlChars.Tab)(1))
                            End Select

                        Next

                        ' Values are written to consecutive handles starting at the focused row,
                        ' or at 0 when no row is focused. For example, focus on handle 2 with
                        ' three parsed lines writes handles 2, 3 and 4.
                        Dim focr As Integer = Math.Max(GridViewsStokFisKalem.FocusedRowHandle, 0) - 1

                        For a As Integer = 0 To clipDT.Rows.Count - 1
                            ' AddNewRow is called once for each parsed line before any value is
                            ' written.
                            GridViewsStokFisKalem.AddNewRow()
                        Next
                        For a As Integer = 0 To clipDT.Rows.Count - 1
                            GridViewsStokFisKalem.FocusedRowHandle = focr + 1 + a
                            GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARSTKKOD", clipDT.Rows(a)(0).ToString.Trim)
                            GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARMIKTAR", clipDT.Rows(a)(1).ToString.Trim)
                        Next
                    Catch ex As Exception
                        ' On failure the table is disposed and the error is reported. Rows already
                        ' filled before the failure keep their values.
                        clipDT.Dispose()
                        Msg.Hata(ex)
                    End Try

                Case btnDisardanAl.Name
                    ' The import and export forms receive the grid view itself. Import is tied to
                    ' the stock module, and export uses the title "Stok Kalem Listesi".
                    Dim frm As New FrmImports(GridViewsStokFisKalem, ObredexCommon.Obredex.Enums.Moduller.Stok)
                    frm.ShowDialog()
                Case btnDisaVer.Name
                    Dim frm As New ObredexForms.FrmExport(GridViewsStokFisKalem, "Stok Kalem Listesi")
                    frm.ShowDialog()
            End Select

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Txtstkfisanadepo_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtstkfisanadepo.ButtonClick
        Try
            Dim frm As New ObredexForms.FrmListDepo()
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Only the first selected depot's DepKod, trimmed, is written into the field.
                txtstkfisanadepo.Text = frm.Result(0).DepKod.Trim
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
