' Handles the stock slip form's toolbar and grid-editor events. It fills code cells on the focused
' line from lookup dialogs and deletes the current slip inside one SQL transaction on the shared
' Baglan connection. It also switches buttons and the title suffix as the reference number
' changes, and handles the Home key in grid editors. The title suffix is tracked in mBaslikRefEk
' so each new reference number replaces the previous one instead of piling up. A delete only runs
' after permission, source-module, transfer-flag and level checks and two confirmations.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Enums.Eta
Imports ObredexCommon.Obredex.Class
Imports ObredexCommon.Obredex.Class.Eta.Document
Imports ObredexForms

Partial Public Class FrmStkFis
    Inherits DevExpress.XtraEditors.XtraForm

    ' The reference number suffix last appended to the form title.
    Private mBaslikRefEk As String = ""

    ''' <summary>
    ''' Removes the previous suffix only while the title still ends with it, then appends the new
    ''' one. For example, "Stok Fişi(12)" with "(12)" stored becomes "Stok Fişi(0)" when called with
    ''' "(0)". If the title no longer ends with the stored suffix, the new suffix is appended
    ''' without removing anything.
    ''' </summary>
    Private Sub BaslikRefNoYaz(ByVal ek As String)
        If mBaslikRefEk <> "" AndAlso Me.Text.EndsWith(mBaslikRefEk) Then
            Me.Text = Me.Text.Substring(0, Me.Text.Length - mBaslikRefEk.Length)
        End If
        mBaslikRefEk = ek
        Me.Text &= ek
    End Sub

    ''' <summary>
    ''' Opens the detail list filtered by the line's stock code, with the current identical code as
    ''' the search text. On OK it takes the first result and writes its stock code only when the
    ''' line had none.
    ''' </summary>
    Private Sub SecOzdes_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles SecOzdes.ButtonClick
        Try
            ' Negative row handles, such as group rows or the new-item row, are not data lines, so
            ' nothing is looked up.
            If GridViewsStokFisKalem.FocusedRowHandle < 0 Then Exit Sub
            Dim StkKod As String = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
            Dim StkOzdesKod As String = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHAROZDESKOD").ToString.Trim
            Dim Frm As New FrmListStkDet(StkKod, StokDetayTip.Ozdeskod, True)
            Frm.txtAra.Text = StkOzdesKod
            Frm.Text = "Özdeş Kod Listesi"
            If Frm.ShowDialog() = DialogResult.OK Then
                If StkKod = "" Then GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARSTKKOD", (Frm.Result(0).StkKod))
                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHAROZDESKOD", (Frm.Result(0).DetayKod))
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as the identical-code picker, but for the similar-code detail type and column.
    ''' </summary>
    Private Sub SecBenzer_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles SecBenzer.ButtonClick
        Try
            If GridViewsStokFisKalem.FocusedRowHandle < 0 Then Exit Sub
            Dim StkKod As String = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
            Dim StkBenzerKod As String = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARBENZERKOD").ToString.Trim
            Dim Frm As New FrmListStkDet(StkKod, StokDetayTip.Benzerkod, True)
            Frm.Text = "Benzer Kod Listesi"
            Frm.txtAra.Text = StkBenzerKod
            If Frm.ShowDialog() = DialogResult.OK Then
                If StkKod = "" Then GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARSTKKOD", (Frm.Result(0).StkKod))
                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARBENZERKOD", (Frm.Result(0).DetayKod))
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub Btnsil_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnsil.ItemClick
        Try
            If Yetki.Stok(ObredexCommon.Obredex.Yetki.Stok.FisSil, True) = False Then Exit Sub
            ' Only slips whose source module is Stok can be deleted here, and transferred slips
            ' are refused on the next line.
            If txtstkfiskaynak.EditValue = Moduller.Stok Then Else Msg.Hata("Kaynak Modül Stok Değil ...") : Exit Sub
            If txtstkfistrntipi.Checked = True Then Msg.Hata("Transfer Edilmiş Fiş Üzerinde Silme İşlemi Yapılamaz ...") : Exit Sub
            ' A slip whose level number is lower than the user's level is rejected with the level
            ' message.
            If CInt(txtstkfissevno.Text.Trim) < Islemler.KulSevNo Then Msg.Mesaj(Msg.Seviye, True) : Exit Sub
            If Msg.Sor(Msg.AskDelete, True) = DialogResult.OK Then Else Exit Sub
            ' This second question is read the opposite way: answering OK here cancels the delete.
            If Msg.Sor("Silme İşlemini Kesmek İster Misiniz ...", False) = DialogResult.OK Then Exit Sub
            ' The connection is closed if open and reopened, so the transaction always begins on a
            ' freshly opened connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim MsCmd As New SqlCommand
            MsCmd.Connection = Baglan
            Dim MTran As SqlTransaction
            MTran = Baglan.BeginTransaction
            MsCmd.Transaction = MTran
            Try
                Dim gen As Genel = New Genel(MsCmd)
                ' The lock calls and the delete all run on the same command and transaction, so
                ' they commit or roll back together.
                gen.GetLockTable(Moduller.Stok)
                Dim fnk As YObredex.Data.Eta.Manage.ManageStok = New YObredex.Data.Eta.Manage.ManageStok(MsCmd, Islemler.MasterName, Islemler.KulKod)
                fnk.DeleteStokFis(CInt(txtstkfisrefno.Text.Trim), Islemler.SirketName)
                gen.SetLockTable(Moduller.Stok)
                MTran.Commit()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj(Msg.Deleted, False)
                ' After a successful commit the form is reset to a new slip, totals are
                ' recalculated and bekle is cleared.
                YeniStkFis(TipFis.STKFTNO)
                txtstkfistar.Focus()
                AltToplam()
                bekle = False
            Catch ex As Exception
                ' Rollback has its own Try so that a failure while rolling back does not hide the
                ' original exception shown below.
                Try
                    MTran.Rollback()
                Catch
                End Try
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub Txtstkfisrefno_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtstkfisrefno.TextChanged
        Try
            ' An empty or "0" reference number means an unsaved slip, so delete, print, navigation
            ' and record info are disabled. Saving then depends on the FisKaydet permission
            ' instead of FisGuncelle.
            If txtstkfisrefno.Text.Trim = "" Or txtstkfisrefno.Text.Trim = "0" Then
                btnsil.Enabled = False
                btnyazdir.Enabled = False
                btnilk.Enabled = False
                btnson.Enabled = False
                btnonceki.Enabled = False
                btnsonraki.Enabled = False
                btnkayitbil.Enabled = False
                BaslikRefNoYaz("(0)")
                If Yetki.Stok(ObredexCommon.Obredex.Yetki.Stok.FisKaydet, False) = True Then
                    btnKaydet.Enabled = True
                    btnKaydet_Yeni.Enabled = True
                Else
                    btnKaydet.Enabled = False
                    btnKaydet_Yeni.Enabled = False
                End If
            Else
                If Yetki.Stok(ObredexCommon.Obredex.Yetki.Stok.FisGuncelle, False) = True Then
                    btnKaydet.Enabled = True
                    btnKaydet_Yeni.Enabled = True
                Else
                    btnKaydet.Enabled = False
                    btnKaydet_Yeni.Enabled = False
                End If
                btnsil.Enabled = True
                btnyazdir.Enabled = True
                btnilk.Enabled = True
                btnson.Enabled = True
                btnonceki.Enabled = True
                btnsonraki.Enabled = True
                btnkayitbil.Enabled = True
                ' An existing slip shows its number in the title, e.g. "(57)".
                BaslikRefNoYaz("(" & txtstkfisrefno.Text.Trim & ")")
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub SecStok_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles SecStok.ButtonClick
        Try
            Dim Frm As FrmListStk = New FrmListStk(True)
            Dim StkKod As String = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
            Frm.txtAra.Text = StkKod
            If Frm.ShowDialog() = DialogResult.OK Then
                ' Saha is set to "-" before the stock code cell is written.
                Saha = "-"
                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARSTKKOD", Frm.Result(0).StkKod.Trim)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub
    Private Sub SecBirim_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles SecBirim.ButtonClick
        Try
            ' The unit list is opened without any filter from the focused line, and the first
            ' chosen unit code is written to it.
            Dim Frm As FrmListStkBirim = New FrmListStkBirim()
            If Frm.ShowDialog() = DialogResult.OK Then
                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARSTKBRM", (Frm.Result(0).BrmKod))
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GridControl1_EditorKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridControl1.EditorKeyDown
        Try
            ' Home inside a grid editor moves focus to the first visible column rather than moving
            ' the caret.
            If e.KeyCode = Keys.Home Then GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.VisibleColumns(0)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
