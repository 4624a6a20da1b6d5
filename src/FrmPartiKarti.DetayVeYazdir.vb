' Handles the party card form's toolbar buttons and party-code field, using the text of txtdurum
' ("Eski Kart" or "Yeni Kart") to decide what each action may do. Picking a code from
' FrmListParti, or typing a code that already exists into a new card, both end in a call to eski
' with that code. The Leave lookup uses the shared Baglan connection and leaves it closed
' afterwards.
Imports ObredexCommon.Obredex.Enums
Imports System.Data.SqlClient

Partial Public Class FrmPartiKarti
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub btnDetayBilgi_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKayitBilgi.ItemClick
        Try
            ' The record-info form opens only for a card in the "Eski Kart" state, keyed by the
            ' trimmed party code.
            If txtdurum.Text = "Eski Kart" Then
                'Kayıt Bilgi Ekrani Acılacak
                Dim Frm As New ObredexForms.FrmKayitBilgi(Moduller.PartiKarti, 0, txtPartiKod.Text.Trim)
                Frm.Show()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

        Try

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYazdir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try
            ' An unsaved card is refused with a message and the handler returns.
            If txtdurum.Text.Trim = "Yeni Kart" Then
                Msg.Mesaj("Kayıt Edilmemiş Parti Kartını Yazdıramazsınız ...", True)
                Exit Sub
            End If


        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub txtPartiKod_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtPartiKod.ButtonClick
        Try
            Dim Frm As New FrmListParti(True)

            If Frm.ShowDialog = DialogResult.OK Then
                ' When Bekle is True, the user must confirm through Msg.Sor first; otherwise the
                ' first selected row's code is loaded directly.
                If Bekle = True Then
                    If Msg.Sor(Msg.AskAdd, False) = DialogResult.OK Then
                        eski(Frm.Result(0).PartiKod)
                    End If
                Else
                    eski(Frm.Result(0).PartiKod)
                End If

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub txtPartiKod_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPartiKod.Leave
        ' The lookup runs only while the card is not in the "Eski Kart" state.
        If txtdurum.Text.Trim = "Eski Kart" Then
            Exit Sub
        End If

        Dim b As String = ""
        If txtPartiKod.Text.Trim <> "" Then
            ' Closing first lets Open succeed even if the shared connection was left open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            cmd.CommandText = "select TOP 1 PARTIKOD from " & ObredexCommon.Islemler.SirketName & "..PARTI WITH(NOLOCK) WHERE PARTIKOD=@PartiKod"
            cmd.Parameters.AddWithValue("@PartiKod", txtPartiKod.Text.Trim)
            Dim dtr As SqlDataReader = cmd.ExecuteReader
            If dtr.Read = True Then
                b = dtr("PARTIKOD").ToString.Trim
            End If
            dtr.Close()
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            ' An empty b means no row matched, so a code absent from PARTI leaves the card
            ' unchanged.
            If b <> "" Then
                If Msg.Sor("Parti Kartı Bulundu Açmak İster Misiniz ...", False) = DialogResult.OK Then
                    eski(b)
                End If
            End If
        End If
    End Sub

End Class
