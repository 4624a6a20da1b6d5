' Runs several stock-slip form actions: it enables context-menu shortcuts after checking that the
' focused stock code and the entered account code exist, opens or prints the document the slip
' references, resets the slip so it can be saved as a new one, and checks warehouse balance
' against a slip quantity. Editing the account code sets the shared bekle flag, FarkliKaydet
' clears it, and the Save As button asks for confirmation only while it is set. DepoBakiye borrows
' a caller's command and takes its own parameters off again, so the caller can keep using that
' command.
Imports ObredexCariForms
Imports ObredexFaturaForms
Imports ObredexIrsaliyeForms
Imports ObredexEtiketForms
Imports ObredexForms
Imports ObredexCommon
Imports ObredexComponents
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports ObredexCommon.Ayarlar.Enums
Imports ObredexCommon.Kurumsal
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Export
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports DevExpress.XtraSpreadsheet
Imports ObredexMuhasebeForms
Imports ObredexCommon.Obredex.Enums.Design
Imports ObredexIrsaliyeForms.FrmIrsaliye

Partial Public Class FrmStkFis
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BarSubItem1_ItemPress(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSubItem1.ItemPress
        Try

            ' If no row is focused or the cell holds no value, ToString throws and the Catch block
            ' reports it through Msg.Hata.
            Dim StkKod As String = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
            Dim CarKod As String = txtstkfiscarkod.Text.Trim

            ' An open connection is closed and reopened, so each press starts from a freshly
            ' opened connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close() : Baglan.Open() Else Baglan.Open()
            Dim cmd As New System.Data.SqlClient.SqlCommand
            cmd.Connection = Baglan
            If Not CarKod = "" Then
                ' CariKartSorguKisit() adds an extra filter, so an account that exists but falls
                ' outside that filter counts as not found.
                cmd.CommandText = "select COUNT(*) FROM " + ObredexCommon.Islemler.SirketName + "..CARKART WITH(NOLOCK) WHERE 1=1 " + CariKartSorguKisit() + " AND CARKOD=@CARKOD"
                cmd.Parameters.AddWithValue("@CARKOD", CarKod)
                ' Blanking a code that was not found lets the enabling logic below treat it the
                ' same as an empty field.
                If CInt(cmd.ExecuteScalar) = 0 Then CarKod = ""
            End If

            If Not StkKod = "" Then
                cmd.CommandText = "SELECT COUNT(*) FROM " + ObredexCommon.Islemler.SirketName + "..STKKART WITH(NOLOCK) WHERE STKKOD=@STKKOD"
                cmd.Parameters.AddWithValue("@STKKOD", StkKod)
                If CInt(cmd.ExecuteScalar) = 0 Then StkKod = ""
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' All three buttons start disabled and each is enabled only by a code that was found;
            ' for example, a found account and a missing stock enable the account card and
            ' statement but leave the stock card off.
            btnSeciliMusteriKarti.Enabled = False
            btnSeciliMusteriHesapEkstresi.Enabled = False
            btnSeciliStokKarti.Enabled = False
            If CarKod = "" And StkKod = "" Then btnSeciliMusteriKarti.Enabled = False : btnSeciliMusteriHesapEkstresi.Enabled = False : btnSeciliStokKarti.Enabled = False
            If Not CarKod = "" Then btnSeciliMusteriKarti.Enabled = True : btnSeciliMusteriHesapEkstresi.Enabled = True
            If Not StkKod = "" Then btnSeciliStokKarti.Enabled = True

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtstkfiscarkod_TextChanged(sender As Object, e As EventArgs) Handles txtstkfiscarkod.TextChanged
        Try
            ' Any change to the account code marks the slip as edited, which makes Save As ask for
            ' confirmation first.
            bekle = True
            Dim carkod As String = txtstkfiscarkod.Text.Trim()
            If carkod = "" Then
                txtstkfiscarunvan.Text = ""
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtstkfisrefno2_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtstkfisrefno2.ButtonClick
        Try
            Dim refno As Integer
            ' A blank entry or "0" means no reference; any other text goes to CInt, and
            ' non-numeric text throws and is reported.
            If txtstkfisrefno2.Text.Trim = "0" Or txtstkfisrefno2.Text.Trim = "" Then
                refno = 0
            Else
                refno = CInt(txtstkfisrefno2.Text.Trim)
            End If

            ' Button 0 opens the referenced document in its own form, and button 1 opens the
            ' design list for it; each module is reachable only when its flag in Config.Item(0) is
            ' true.
            If e.Button.Index = 0 Then
                If Not refno = 0 Then
                    Select Case txtstkfiskaynak.EditValue
                        Case ObredexCommon.Obredex.Enums.Moduller.Fatura
                            If Config.Item(0).MdlFatura = True Then Dim frm As New FrmFatura : frm.EskiFatura(refno) : frm.Show()

                        Case ObredexCommon.Obredex.Enums.Moduller.Irsaliye
                            If Config.Item(0).MdlIrsaliye = True Then Dim frm_irs As New FrmIrsaliye : frm_irs.eski_irsaliye(refno) : frm_irs.Show()

                        Case ObredexCommon.Obredex.Enums.Moduller.Urun
                            ' A slip that comes from the Urun module opens in a second FrmStkFis
                            ' instance.
                            If Config.Item(0).MdlUrun = True Then Dim frms2 As New FrmStkFis : frms2.EskiStkFis(refno) : frms2.Show()
                    End Select
                Else
                    Msg.Mesaj("Fiş Bulunamadı ...", True)
                End If
            ElseIf e.Button.Index = 1 Then
                If Not refno = 0 Then
                    ' Button 1 has no Urun case, so for slip sources it does nothing.
                    Select Case txtstkfiskaynak.EditValue
                        Case ObredexCommon.Obredex.Enums.Moduller.Fatura
                            If Config.Item(0).MdlFatura = True Then
                                Dim frm As New FrmListDizaynTip(ObredexCommon.Obredex.Enums.Design.Moduller.Fatura, txtstkfisrefno2.Text.Trim, "", "")
                                frm.ShowDialog()
                            End If
                        Case ObredexCommon.Obredex.Enums.Moduller.Irsaliye
                            If Config.Item(0).MdlIrsaliye = True Then
                                Dim frm As New FrmListDizaynTip(ObredexCommon.Obredex.Enums.Design.Moduller.Irsaliye, txtstkfisrefno2.Text.Trim, "", "")
                                frm.ShowDialog()
                            End If
                    End Select
                Else
                    Msg.Mesaj("Fiş Bulunamadı ...", True)
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnFarkliKaydet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFarkliKaydet.ItemClick
        Try

            ' The confirmation appears only when the slip has been edited; cancelling it leaves
            ' the form unchanged.
            If bekle Then
                If Msg.Sor(Msg.AskSaveAs, True) = DialogResult.OK Then

                Else
                    Return
                End If
            End If
            FarkliKaydet()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Public Sub FarkliKaydet()
        Try
            ' Clearing the reference numbers, date and document number leaves no link to the
            ' loaded record, so the next save is treated as a new slip.
            txtstkfisrefno.Text = "" : txtstkfisrefno2.Text = "" : txtstkfistrntar.Text = ""
            txtstkfistrnrefno.Text = "" : txtstkfisevrakno1.Text = ""
            txtstkfiskaynak.EditValue = ObredexCommon.Obredex.Enums.Moduller.Urun : txtstkfissevno.Text = KulSevNo
            ' Focus moves to the stock code cell of the first row, ready for editing.
            GridViewsStokFisKalem.FocusedColumn = GridViewsStokFisKalem.Columns("STKHARSTKKOD") : GridViewsStokFisKalem.Focus() : GridViewsStokFisKalem.FocusedRowHandle = 0
            bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the quantity fits the warehouse balance or the parameter allows going
    ''' below it; the command must already have an open connection.
    ''' </summary>
    Public Function DepoBakiye(command As SqlCommand, Kod As String, DepoKodu As String, miktar As Decimal) As Boolean
        Try
            Dim Bakiye As Boolean = True
            ' With no matching rows ExecuteScalar returns Nothing, CDec turns that into 0, and any
            ' positive quantity then exceeds the balance.
            command.CommandText = "select SUM(DEPSTKBAKIYE) from DEPSTKKART WITH (NOLOCK)  
                            where 1=1
                              AND DEPSTKSTKKOD =@DEPBAKSTKKOD
                              AND DEPSTKDEPOKOD =@DEPBAKDEPOKOD
                            GROUP BY DEPSTKSTKKOD,DEPSTKDEPOKOD"
            Dim prmKod As SqlParameter = command.Parameters.AddWithValue("@DEPBAKSTKKOD", Kod)
            Dim prmDepo As SqlParameter = command.Parameters.AddWithValue("@DEPBAKDEPOKOD", DepoKodu)
            Dim DepoBakiyesi As Decimal
            Try
                DepoBakiyesi = CDec(command.ExecuteScalar)
            Finally
                ' The parameters are removed in Finally, so a failed query still leaves the
                ' caller's command free of them.
                command.Parameters.Remove(prmKod)
                command.Parameters.Remove(prmDepo)
            End Try

            If miktar > DepoBakiyesi Then
                ' Flag 0 blocks the save with a message, 1 allows it silently, and 2 asks the
                ' user; any other value keeps True. For example, with a balance of 5, a quantity
                ' of 8 and flag 2, the prompt shows Bakiye 5 and Fiş Miktarı 8.
                Select Case ObredexCommon.Obredex.Params.ParamList.Stok.GDepoKartBakiyeKontroluOnayFlagi
                    Case 0
                        Msg.Mesaj("Depo Bakiyesi Sıfırın Altına Düşüyor Fiş Kayıt Edilemez ...", True)
                        Bakiye = False
                    Case 1
                    Case 2
                        If Msg.Sor("Stok Bakiyesi Sıfırın Altına Düşüyor, Emin Misiniz ..." + Chr(13) + Chr(10) + "Stok Kodu : " + Kod + Chr(13) + Chr(10) + "Bakiye : " & DepoBakiyesi & _
                                  Chr(13) + Chr(10) + "Fiş Miktarı : " & miktar & "", False) = Windows.Forms.DialogResult.OK Then
                            Bakiye = True
                        Else
                            Bakiye = False
                        End If
                End Select
            End If
            DepoBakiye = Bakiye
        Catch ex As Exception
            ' Errors go back to the caller instead of being shown here.
            Throw ex
        End Try
    End Function

End Class
