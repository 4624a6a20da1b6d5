' Handles the row editing and toolbar actions of the depot request form: grid lines, stock and
' customer lookup, and the header pickers. Typing in the stock code cell raises CellValueChanged,
' which calls YanTopla. YanTopla matches the text against STKKART and passes the chosen code to
' UrunGetir, which writes the code, kind and unit and then moves focus. The form-level YanBekle
' flag is raised while UrunGetir writes the code, and Bekle marks unsaved header edits that New
' and closing ask about. All database work shares the Baglan connection: each user closes it if
' open, opens it, and closes it again, while Saha carries a focus hint from callers into
' UrunGetir.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports ObredexCommon

Partial Public Class FrmDepoTalep
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads one stock card by exact code and fills the focused row's code, kind and unit. It then
    ''' focuses the column just before the quantity column. Kind and unit start empty and stay empty
    ''' when no card matches, so an unknown code clears both cells and leaves the code cell
    ''' unchanged.
    ''' </summary>
    Public Sub UrunGetir(ByVal Kod As String, ByVal View As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            ' Target column is the one one visible slot before quantity. Example: quantity at
            ' visible index 4 gives 3, while quantity at index 0 stays 0 and so targets quantity
            ' itself.
            Dim ColIdx = GridViewDepoTalep.Columns("TALHARSTKMIKTAR").VisibleIndex
            If ColIdx > 0 Then
                ColIdx -= 1
            End If
            Dim StkCins As String = ""
            Dim StkBrm As String = ""
            ' Closing first makes Open valid even if another handler left the shared connection
            ' open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Stk As New SqlCommand
            Stk.Connection = Baglan
            Stk.CommandText = "SELECT top 1 * FROM " & Islemler.SirketName & "..STKKART WITH (NOLOCK) WHERE STKKOD=@StkKod"
            Stk.Parameters.AddWithValue("@StkKod", Kod)
            Dim dr As SqlDataReader
            dr = Stk.ExecuteReader
            If dr.Read = True Then
                ' YanBekle makes the CellValueChanged handler return at once, so writing the code
                ' here does not start a new search on the code just chosen.
                YanBekle = True
                View.SetFocusedRowCellValue("TALHARSTKKOD", Kod)
                YanBekle = False
                StkCins = dr("STKCINSI").ToString.Trim
                StkBrm = dr("STKBIRIM").ToString.Trim
                dr.Close()
            Else
                dr.Close()
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            View.SetFocusedRowCellValue("TALHARSTKCINS", StkCins)
            View.SetFocusedRowCellValue("TALHARSTKBRM", StkBrm)
            ' Saha is only overwritten when some column sits at the target index, so otherwise it
            ' keeps the value the caller set ("" or "-").
            For i = 0 To GridViewDepoTalep.Columns.Count - 1
                If GridViewDepoTalep.Columns(i).VisibleIndex = ColIdx Then
                    Saha = GridViewDepoTalep.Columns(i).FieldName
                End If
            Next
            GridViewDepoTalep.FocusedColumn = GridViewDepoTalep.Columns(Saha)
            ' "-" survives only when no column matched, and in that case focus falls back to the
            ' quantity column.
            If Saha = "-" Then
                If GridViewDepoTalep.FocusedColumn.FieldName <> "TALHARSTKMIKTAR" Then GridViewDepoTalep.FocusedColumn = GridViewDepoTalep.Columns("TALHARSTKMIKTAR")
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSatirEkle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatirEkle.ItemClick
        Try
            ObredexCommon.Obredex.Views.Grid.ArayaSatir(GridViewDepoTalep)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnSatirSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatirSil.ItemClick
        Try
            Try
                ' Only data rows are considered; a negative handle means no ordinary row is
                ' focused and nothing is deleted.
                If GridViewDepoTalep.FocusedRowHandle >= 0 Then
                    ' Lines with a fulfilled quantity above zero cannot be deleted. A line not saved yet
                    ' has no fulfilled quantity (DBNull) and counts as 0.
                    Dim KarsilananMiktar = CDec(If(IsDBNull(GridViewDepoTalep.GetFocusedRowCellValue("KARSILANANMIKTAR")), 0, GridViewDepoTalep.GetFocusedRowCellValue("KARSILANANMIKTAR")))
                    If KarsilananMiktar > 0 Then
                        Msg.Mesaj("Karşılanmış Bir Talep Silinemez!", True)
                        Return
                    End If
                    GridViewDepoTalep.DeleteRow(GridViewDepoTalep.FocusedRowHandle)
                End If
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnOtomatikGenislik_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOtomatikGenislik.ItemClick
        Try
            GridViewDepoTalep.BestFitColumns()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnYukari_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYukari.ItemClick
        Try
            ' The helper wraps this grid and moves the focused row one place up; btnAsagi does the
            ' same downward.
            Dim yayGrid As New ObredexCommon.Obredex.Views.Grid(GridViewDepoTalep)
            yayGrid.UpRow()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnAsagi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAsagi.ItemClick
        Try
            Dim yayGrid As New ObredexCommon.Obredex.Views.Grid(GridViewDepoTalep)
            yayGrid.DownRow()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCikis.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            ' Bekle is set by any header text change, so New asks for confirmation only when the
            ' header has been edited. Any answer other than OK cancels.
            If Bekle = True Then
                If Msg.Sor(Msg.AskNew, True) = Windows.Forms.DialogResult.OK Then

                Else
                    Return
                End If
            End If
            Yeni(1, "", "")
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtCarKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtCarKod.ButtonClick
        Try
            Dim frm As ObredexCariForms.FrmListCarKart = New ObredexCariForms.FrmListCarKart(True)
            ' The first selected customer's code is loaded through CariGetir, and cancelling the
            ' dialog changes nothing.
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                CariGetir(frm.Result(0).CarKod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all three code editors. The sender's name picks list number 1, 2 or 3,
    ''' and Sira stays 0 if it matches none. The list is always opened for the service module, and
    ''' the chosen code is written back, trimmed, into whichever editor was clicked.
    ''' </summary>
    Private Sub txtOzkod1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtOzkod1.ButtonClick, txtOzkod2.ButtonClick, txtOzkod3.ButtonClick
        Try
            Dim Ozkod As Obredex.Enums.Moduller = Obredex.Enums.Moduller.Servis
            Dim Sira As Integer
            Select Case sender.name
                Case txtOzkod1.Name
                    Sira = 1
                Case txtOzkod2.Name
                    Sira = 2
                Case txtOzkod3.Name
                    Sira = 3
            End Select
            Dim ct As ObredexForms.FrmListOzkod = New ObredexForms.FrmListOzkod(Sira, Ozkod)
            If ct.ShowDialog = Windows.Forms.DialogResult.OK Then
                TryCast(sender, DevExpress.XtraEditors.ButtonEdit).Text = ct.Result(0).OzKod.Trim
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            Kaydet()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnListe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListe.ItemClick
        Try
            Try
                ' The request list opens in selection mode, and the TALID of the first selected
                ' result is loaded through Eski.
                Dim frm As FrmDepoTalList = New FrmDepoTalList(True)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Eski(frm.IResult(0).TALID)
                End If
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Any key in an empty customer code box clears the name and contact fields. Enter resolves the
    ''' typed text to a customer, loading a service document first when one is given without a
    ''' customer.
    ''' </summary>
    Private Sub txtCarKod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCarKod.KeyDown
        Dim Carkod As String = ""
        Try
            If DirectCast(txtCarKod, TextEdit).Text.Trim = "" Then
                txtCarUnvan.Text = ""
                txtCarYetkili.Text = ""
            End If
            If e.KeyCode = Keys.Enter Then
                Dim Say As Integer

                'EvrGetir
                If (txtEvrNo.Text <> "") And (txtKaynak.EditValue = Obredex.Enums.Moduller.Servis) And (txtCarKod.Text = "") Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim EvrKart As New SqlCommand
                    EvrKart.Connection = Baglan
                    EvrKart.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TSERVIS WITH(NOLOCK) JOIN " & Islemler.SirketName & "..TSERVISAKT ON TSERVIS.SERID = TSERVISAKT.SERAKTSERID " &
                        "WHERE SERNO=@SerNo"
                    EvrKart.Parameters.AddWithValue("@SerNo", Me.txtEvrNo.Text.Trim)
                    Dim dr As SqlDataReader
                    dr = EvrKart.ExecuteReader
                    If dr.Read = True Then
                        Carkod = dr("SERCARKOD").ToString.Trim
                        dr.Close()
                        Yeni(Obredex.Enums.Moduller.Servis, txtEvrNo.Text.Trim, Carkod)
                    Else
                        dr.Close()
                    End If
                Else

                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                komut.Connection = Baglan
                ' komut is a shared command, so its old parameters are cleared before the search
                ' parameter is added.
                komut.Parameters.Clear()
                ' A star becomes a SQL wildcard and the pattern is wrapped in %, so "AB*LTD"
                ' matches LIKE '%AB%LTD%' against code plus space plus title. CariKartSorguKisit
                ' is appended as an extra filter.
                komut.Parameters.AddWithValue("@CarAra", DirectCast(txtCarKod, TextEdit).Text.Trim.Replace("*", "%"))
                komut.CommandText = "select count(*) from " & Islemler.SirketName & "..CARKART WITH(NOLOCK)" & vbCrLf &
                    "WHERE 1=1 " & Me.CariKartSorguKisit & " AND CARKOD + ' ' + CARUNVAN LIKE '%' + @CarAra + '%'"
                Say = komut.ExecuteScalar
                ' Exactly one match is loaded directly. Zero or several matches open the customer
                ' list with the typed text as its search.
                If Say = 1 Then
                    komut.CommandText = "select top 1 CARKOD from " & Islemler.SirketName & "..CARKART WITH(NOLOCK)" & vbCrLf &
                    "WHERE 1=1 " & Me.CariKartSorguKisit & " AND CARKOD + ' ' + CARUNVAN LIKE '%' + @CarAra + '%'"
                    Carkod = CStr(komut.ExecuteScalar)
                    ' The connection is closed on each branch before CariGetir or the list dialog
                    ' runs, and once more after the Enter block.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    CariGetir(Carkod)
                Else
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Dim frm2 As ObredexCariForms.FrmListCarKart = New ObredexCariForms.FrmListCarKart(True)
                    frm2.txtAra.Text = DirectCast(txtCarKod, TextEdit).Text.Trim
                    If frm2.ShowDialog = Windows.Forms.DialogResult.OK Then
                        CariGetir(frm2.Result(0).CarKod)
                    End If
                End If
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtEvrNo_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtEvrNo.ButtonClick
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            Sil()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewDepoTalep.CellValueChanged
        Try
            ' Set only while UrunGetir writes the code cell, so that write does not run YanTopla
            ' again.
            If YanBekle = True Then
                Return
            End If
            YanTopla(sender, e)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs after each cell edit. For the stock code cell it resolves the typed text to one stock,
    ''' and for every edit it fills an empty source depot from the header.
    ''' </summary>
    Public Sub YanTopla(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Try
            ' Read before any writes. An empty cell reads as "" because the value's ToString is
            ' used.
            Dim Ron = GridViewDepoTalep.GetRowCellValue(e.RowHandle, "TALHARONDEPO").ToString.Trim
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If e.Column.FieldName = "TALHARSTKKOD" Then
                ' Emptying the code clears kind and unit without touching the database.
                If e.Value.ToString = "" Then
                    GridViewDepoTalep.SetFocusedRowCellValue("TALHARSTKCINS", "")
                    GridViewDepoTalep.SetFocusedRowCellValue("TALHARSTKBRM", "")
                Else
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim StokKart As New SqlCommand
                    StokKart.Connection = Baglan
                    StokKart.CommandText = "SELECT COUNT(*) FROM " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD + ' '  + ISNULL(STKCINSI,'') LIKE '%' +  @StkAra  + '%'"
                    ' Search works like the customer search: star becomes %, and the pattern is
                    ' matched against code plus space plus kind (a null kind counts as empty).
                    StokKart.Parameters.AddWithValue("@StkAra", e.Value.ToString.Replace("*", "%"))
                    Dim Say As Integer
                    Say = StokKart.ExecuteScalar
                    ' Exactly one match is loaded directly, with Saha "" as the focus hint. If the
                    ' second query unexpectedly reads no row, the stock list opens instead.
                    If Say = 1 Then
                        StokKart.CommandText = "SELECT top 1 STKKOD FROM " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD + ' '  + ISNULL(STKCINSI,'') LIKE '%' +  @StkAra  + '%'"
                        Dim dr2 As SqlDataReader
                        dr2 = StokKart.ExecuteReader
                        If dr2.Read = True Then
                            Dim S1 As String = dr2("STKKOD").ToString.Trim
                            Saha = ""
                            UrunGetir(S1, GridViewDepoTalep)
                            dr2.Close()
                        Else
                            dr2.Close()
                            Dim frm2 = New FrmListStk(True)
                            frm2.txtAra.Text = e.Value.ToString.Trim
                            If frm2.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Dim S1 As String = frm2.Result(0).StkKod.Trim
                                Saha = "-"
                                UrunGetir(S1, GridViewDepoTalep)
                            End If
                        End If
                    Else
                        ' Zero or several matches open the stock list seeded with the typed text.
                        ' Saha "-" makes UrunGetir fall back to the quantity column when no column
                        ' sits before it.
                        Dim frm = New FrmListStk(True)
                        frm.txtAra.Text = e.Value.ToString.Trim
                        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Dim S1 As String = frm.Result(0).StkKod.Trim
                            Saha = "-"
                            UrunGetir(S1, GridViewDepoTalep)
                        End If
                    End If
                End If
            End If
            ' The header depot is copied only into rows without a source depot. Writing it raises
            ' CellValueChanged again, but that pass reads a filled depot and stops.
            If Ron = "" Then
                If txtDepo.Text = "" Then

                Else
                    GridViewDepoTalep.SetRowCellValue(e.RowHandle, "TALHARONDEPO", txtDepo.Text)
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub secStkKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secStkKod.ButtonClick
        Try
            Try
                Using frm As New FrmListStk(True)
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Saha = "-"
                        ' UrunGetir writes the chosen code without starting a search, then fills
                        ' kind and unit.
                        UrunGetir(frm.Result(0).StkKod.ToString.Trim, GridViewDepoTalep)
                    End If
                End Using
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Every header editor shares this handler, so any text change marks the form as unsaved
    ''' through Bekle.
    ''' </summary>
    Private Sub txtTar_TextChanged(sender As Object, e As EventArgs) Handles txtCarKod.TextChanged, txtCarUnvan.TextChanged, txtCarYetkili.TextChanged, txtEvrNo.TextChanged, txtOzkod1.TextChanged, txtOzkod2.TextChanged, txtOzkod3.TextChanged, txtTar.TextChanged
        Try
            Bekle = True
        Catch ex As Exception

            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub FrmDepoTalep_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' With unsaved header edits, closing goes ahead only on OK. Any other answer cancels
            ' the close.
            If Bekle = True Then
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

    Private Sub secStkKod_KeyDown(sender As Object, e As KeyEventArgs) Handles secStkKod.KeyDown

    End Sub

    Private Sub txtEvrNo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtEvrNo.KeyDown
        Try

            If txtEvrNo.Text = "" Then
                If e.KeyCode = Keys.Enter Then

                End If
            End If

        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub

    Private Sub FrmDepoTalep_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The shared grid helper applies edit settings and VeriListeAyar(50) to the line grid.
            Dim Grd As New ObredexCommon.Obredex.Views.Grid(GridViewDepoTalep)
            Grd.EditSettings()
            Grd.VeriListeAyar(50)
            ' The grid layout is saved and restored under the layout path and user code, tied to
            ' this grid and the form's name.
            Dim LayoutXML As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            LayoutXML.EventObject(GridViewDepoTalep, Name)
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            GridViewDepoTalep.ColumnsCustomization()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewDepoTalep.CustomColumnDisplayText
        Try
            ' Only the request date column is reformatted. Null, DBNull and any date in year 1900
            ' show as blank, for example 1900-01-01 appears empty, while other dates show their
            ' raw value.
            If e.Column.FieldName = "TALHARTALTAR" Then
                e.DisplayText = If((IsDBNull(e.Value) Or (e.Value Is Nothing)), "", If(CDate(e.Value).Year = 1900, "", e.Value))
            End If
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub

    Private Sub btnCopy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCopy.ItemClick
        Try
            ' The shared grid helper's CopyRow acts on the line grid.
            ObredexCommon.Obredex.Views.Grid.CopyRow(GridViewDepoTalep)
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub
    Private Sub btnDisardanAl_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisardanAl.ItemClick
        Try
            ' The import form is bound to this grid and the depot request module. It is shown
            ' non-modally, so the user can keep working on this form.
            Dim dpl As New FrmImports(GridViewDepoTalep, Obredex.Enums.Moduller.DepoTalep)
            dpl.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' Export runs non-modally on the line grid, with the given text as its title.
            Dim decv As New ObredexForms.FrmExport(GridViewDepoTalep, "Depo Talep Kalem Listesi")
            decv.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSutunSecimi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSutunSecimi.ItemClick
        Try
            GridViewDepoTalep.ColumnsCustomization()
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub

    Private Sub btnDetay_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDetay.ItemClick
        Try
            ' Details need a focused data row whose stock code is filled, and an empty code gives
            ' a message instead. The detail form opens non-modally for the trimmed code.
            If Not GridViewDepoTalep.FocusedRowHandle < 0 Then
                Dim StokKod As String = ""
                StokKod = Me.GridViewDepoTalep.GetFocusedRowCellValue("TALHARSTKKOD").ToString.Trim
                If StokKod = "" Then
                    Msg.Mesaj("Lütfen Önce Stok Seçimi Yapınız ...", True)
                    Return
                End If
                Dim dtl As New FrmDetayStk(Me.GridViewDepoTalep.GetFocusedRowCellValue("TALHARSTKKOD").ToString.Trim)
                dtl.Show()
            Else

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtDepo_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtDepo.ButtonClick
        Try
            Dim dp As New ObredexForms.FrmListDepo
            If dp.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The depot picked here is what YanTopla copies into lines that have no source
                ' depot.
                txtDepo.Text = dp.Result(0).DepKod
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
