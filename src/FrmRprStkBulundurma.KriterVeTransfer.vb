' Handles the criteria panel and the follow-up actions of a stock-holding report form. It clears
' the filter editors, fills stock-code and special-code editors from lookup dialogs, checks or
' unchecks every item in chkDepoList, and exports whichever view the tab control is showing. It
' also builds a new stock slip in FrmStkFis from the rows selected in BandedGridView1. That grid's
' selection enables the transfer and purchase-request buttons, and it also decides which rows the
' transfer copies.
Option Infer On
Option Strict On

Imports DevExpress.Spreadsheet
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu
Imports DevExpress.Data.ODataLinq.Helpers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.Data.Browsing
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Utilities
Imports ObredexForms
Imports ObredexCommon.Obredex.Entities

Partial Class FrmRprStkBulundurma
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Empties the criteria editors in GroupControl1 and GroupControl4. The exact type test matches
    ''' only plain ButtonEdit and TextEdit controls, so other editor kinds keep their values. Only
    ''' direct children of each group are visited. The cast to TextEdit works for ButtonEdit because
    ''' ButtonEdit derives from TextEdit.
    ''' </summary>
    Private Sub btnTemizle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTemizle.ItemClick
        Try

            For Each con As Control In GroupControl1.Controls
                If con.GetType = GetType(DevExpress.XtraEditors.ButtonEdit) Then
                    CType(con, TextEdit).Text = ""
                End If
                If con.GetType = GetType(DevExpress.XtraEditors.TextEdit) Then
                    CType(con, TextEdit).Text = ""
                End If
            Next
            For Each con As Control In GroupControl4.Controls
                If con.GetType = GetType(DevExpress.XtraEditors.ButtonEdit) Then
                    CType(con, TextEdit).Text = ""
                End If
                If con.GetType = GetType(DevExpress.XtraEditors.TextEdit) Then
                    CType(con, TextEdit).Text = ""
                End If
            Next
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Opens the stock list already filtered by the trimmed current text. On OK it copies the first
    ''' result's code and first description field.
    ''' </summary>
    Private Sub txtStkKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtStkKod.ButtonClick
        Try

            Using frm As New FrmListStk(True)
                frm.txtAra.Text = txtStkKod.Text.Trim
                If frm.ShowDialog = DialogResult.OK Then
                    txtStkKod.Text = frm.Result(0).StkKod
                    txtStkCins.Text = frm.Result(0).StkCinsi1
                End If
            End Using
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Runs the same lookup as txtStkKod for the second code and description pair.
    ''' </summary>
    Private Sub txtStkKod2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtStkKod2.ButtonClick
        Try

            Dim frm As New FrmListStk(True)
            frm.txtAra.Text = txtStkKod2.Text.Trim
            If frm.ShowDialog = DialogResult.OK Then
                txtStkKod2.Text = frm.Result(0).StkKod
                txtStkCins2.Text = frm.Result(0).StkCinsi1
            End If
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all ten special-code editors. Each editor's Tag is converted with CInt
    ''' and passed to FrmListOzkod together with the stock module, so every editor needs a numeric
    ''' Tag. A blank or non-numeric Tag throws, and the error is shown through Msg.Hata.
    ''' </summary>
    Private Sub txtOzelKod1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtOzelKod21.ButtonClick, txtOzelKod22.ButtonClick, txtOzelKod23.ButtonClick, txtOzelKod24.ButtonClick, txtOzelKod25.ButtonClick, txtOzelKod11.ButtonClick, txtOzelKod12.ButtonClick, txtOzelKod13.ButtonClick, txtOzelKod14.ButtonClick, txtOzelKod15.ButtonClick
        Try
            Dim frm As New FrmListOzkod(CInt(CType(sender, DevExpress.XtraEditors.ButtonEdit).Tag), ObredexCommon.Obredex.Enums.Moduller.Stok)
            If frm.ShowDialog = DialogResult.OK Then
                CType(sender, DevExpress.XtraEditors.ButtonEdit).Text = frm.Result(0).OzKod
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Exceptions here and in the uncheck handler are swallowed without any message.
    ''' </summary>
    Private Sub btnIslemCinsiTumIsaretle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIslemCinsiTumIsaretle.ItemClick
        Try
            chkDepoList.CheckAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnFisTipiTumKaldir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFisTipiTumKaldir.ItemClick
        Try
            chkDepoList.UnCheckAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            Dim grid As Object
            ' The tab pages are compared by Name. Any page other than tabDetay exports the pivot,
            ' and tabDetay exports the banded detail view.
            If Not XtraTabControl2.SelectedTabPage.Name = tabDetay.Name Then
                grid = Pivot

            Else
                grid = BandedGridView1

            End If
            ' The export form is shown modelessly, so the report stays usable while it is open.
            Dim frm As New FrmExport(grid, Me.Text)
            frm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnDepoTransfer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDepoTransfer.ItemClick
        Try
            'Rapor listesinde stok fişi taslağının üretilmesi, fiş taslağına stok kalemlerinin aktarılması işlemi yapılacak.
            'Islem tipi "Depolar Arası Transfer Fişi" olacak
            If BandedGridView1.SelectedRowsCount = 0 Then
                Msg.Mesaj("Lütfen Kayıt Seçimi Yapınız ...", True)
                Exit Sub
            End If
            ' Lets the user pick a slip type. The FisTipNo of the first chosen result then seeds a
            ' new slip through YeniStkFis.
            Dim frmfistip As New FrmStkFisTipList(2, 0, 1)
            If frmfistip.ShowDialog = DialogResult.OK Then
                Dim fisTipNo As Integer = frmfistip.Result(0).FisTipNo
                Dim frm As New FrmStkFis
                frm.YeniStkFis(fisTipNo)
                Dim i As Integer = 0
                ' Creates one blank line per selected row before filling any of them. This lets
                ' the fill loop address lines by index i, starting at 0 with the first line after
                ' FocusedRowHandle is set.
                For s As Integer = 0 To BandedGridView1.SelectedRowsCount - 1
                    frm.GridViewsStokFisKalem.AddNewRow()
                Next
                frm.GridViewsStokFisKalem.FocusedRowHandle = 0
                ' kolonbekle is set to True for the whole time cells are written and set back to
                ' False before the slip form is shown.
                frm.kolonbekle = True
                ' Walks the data rows in grid order and keeps only the selected ones. Slip lines
                ' therefore follow the grid's row order, not the order in which rows were
                ' selected.
                For sat As Integer = 0 To BandedGridView1.DataRowCount - 1
                    If BandedGridView1.IsRowSelected(sat) Then
                        Dim dr As DataRow = BandedGridView1.GetDataRow(sat)
                        ' A blank TALEPMIKTAR, including a DBNull value whose ToString is empty,
                        ' counts as 0. Any other value is parsed with CDec.
                        Dim takipmiktar As Decimal = If(dr("TALEPMIKTAR").ToString = "", 0, CDec(dr("TALEPMIKTAR").ToString))

                        If takipmiktar > 0 Then
                            frm.GridViewsStokFisKalem.SetRowCellValue(i, "STKHARSTKKOD", dr("STKKOD").ToString)
                            frm.GridViewsStokFisKalem.SetRowCellValue(i, "STKHARSTKCINS", dr("STKCINSI").ToString)
                            frm.GridViewsStokFisKalem.SetRowCellValue(i, "STKHARSTKBRM", dr("STKBIRIM").ToString)
                            frm.GridViewsStokFisKalem.SetRowCellValue(i, "STKHARMIKTAR", dr("TALEPMIKTAR").ToString)

                            i += 1
                        End If
                    End If
                Next
                frm.kolonbekle = False
                frm.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enables both action buttons only while at least one row is selected. Any exception here is
    ''' ignored.
    ''' </summary>
    Private Sub BandedGridView1_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles BandedGridView1.SelectionChanged
        Try
            If BandedGridView1.SelectedRowsCount > 0 Then
                btnDepoTransfer.Enabled = True
                btnSatinalmaTalep.Enabled = True
            Else
                btnDepoTransfer.Enabled = False
                btnSatinalmaTalep.Enabled = False

            End If

        Catch ex As Exception
        End Try
    End Sub
End Class
