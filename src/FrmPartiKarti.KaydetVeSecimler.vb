' Saves, deletes and browses batch cards stored in the company database's PARTI table, and fills
' the form's lookup fields from picker dialogs. The txtdurum text ("Yeni Kart" for a new card,
' "Eski Kart" for a saved one) decides whether saving checks for a duplicate code or replaces an
' existing row. It also decides which toolbar buttons are enabled. The shared Bekle flag is set by
' any field edit and cleared after a successful save, and navigation checks it before leaving the
' card. Each database handler closes the shared connection Baglan if it is open, reopens it, and
' closes it again on every exit path it reaches.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports ObredexCommon.General
Partial Public Class FrmPartiKarti
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Serves both Save and Save-and-New, telling them apart only at the end by the clicked item's
    ''' name. Checks run in order: permission, then required fields, then user confirmation, and
    ''' only after that the database work.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick, btnKaydetYeni.ItemClick
        Try
            If Not Yetki.Parti(Obredex.Yetki.Parti.Kayit, True) Then Return
            If txtPartiKod.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Parti Kodunu Giriniz ...", True)
                txtPartiKod.Focus()
                Return
            End If
            ' A value of -1 means no source was chosen. Save later checks only the values 1 (stock
            ' card) and 2 (account card), so any other source value is saved without a card check.
            If txtmodul.EditValue = -1 Then
                Msg.Mesaj("Lütfen Kaynak Seçimi Yapınız ...", True)
                txtmodul.Focus()
                Return
            End If
            If txtkartkodu.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Kart Kodu Seçimi Yapınız ...", True)
                txtkartkodu.Focus()
                Return
            End If
            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Return
            ' Closing any connection left open means the transaction below always starts on a
            ' freshly opened connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            Dim trn As SqlTransaction = Baglan.BeginTransaction
            ' SqlClient rejects commands on a connection that has a pending local transaction
            ' unless the command carries that transaction, so every query here reuses this one
            ' command.
            cmd.Transaction = trn
            Try
                Dim dr As SqlDataReader
                ' The duplicate check runs only for unsaved cards. For saved cards the code field
                ' is read-only, so the delete-and-insert below targets the same PARTIKOD.
                If txtdurum.Text = "Yeni Kart" Then
                    cmd.CommandText = "SELECT TOP 1 PARTIKOD FROM " & Islemler.SirketName & "..PARTI WITH(NOLOCK) WHERE PARTIKOD=@PARTIKOD"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@PARTIKOD", txtPartiKod.Text.Trim)
                    dr = cmd.ExecuteReader
                    If dr.Read Then
                        dr.Close()
                        trn.Rollback()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Msg.Mesaj("Parti Kodu Daha Önce Tanımlanmış ...", True)
                        Return
                    Else
                        dr.Close()
                    End If
                End If
                ' The card code must exist in the table that matches the source: STKKART for 1 and
                ' CARKART for 2. A missing card rolls back and aborts before anything is written.
                If txtmodul.EditValue = 1 Then
                    cmd.CommandText = "SELECT TOP 1 STKKOD FROM " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@KARTKOD"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@KARTKOD", txtkartkodu.Text.Trim)
                    dr = cmd.ExecuteReader
                    If dr.Read Then
                        dr.Close()
                    Else
                        dr.Close()
                        trn.Rollback()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Msg.Mesaj("Stok Kartı Tabloda Bulunamadı ...", True)
                        Return
                    End If
                ElseIf txtmodul.EditValue = 2 Then
                    cmd.CommandText = "SELECT TOP 1 CARKOD FROM " & Islemler.SirketName & "..CARKART WITH(NOLOCK) WHERE CARKOD=@KARTKOD"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@KARTKOD", txtkartkodu.Text.Trim)
                    dr = cmd.ExecuteReader
                    If dr.Read Then
                        dr.Close()
                    Else
                        dr.Close()
                        trn.Rollback()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Msg.Mesaj("Cari Kartı Tabloda Bulunamadı ...", True)
                        Return
                    End If
                End If
                ' Blank dimension fields become 0. Other text is converted with CDec using the
                ' current culture, and non-numeric text throws into the catch at the end, which
                ' closes the connection.
                Dim eni As Decimal = If(txten.Text.Trim = "", 0, CDec(txten.Text.Trim))
                Dim boyu As Decimal = If(txtboy.Text.Trim = "", 0, CDec(txtboy.Text.Trim))
                Dim yukseklik As Decimal = If(txtyukseklik.Text.Trim = "", 0, CDec(txtyukseklik.Text.Trim))
                Dim hacim As Decimal = If(txthacim.Text.Trim = "", 0, CDec(txthacim.Text.Trim))
                Dim agirlik As Decimal = If(txtagirlik.Text.Trim = "", 0, CDec(txtagirlik.Text.Trim))
                ' A saved card is updated by deleting its row and inserting a fresh one in the
                ' same transaction. If the insert fails, closing the connection in the catch
                ' discards the uncommitted delete.
                If txtdurum.Text = "Eski Kart" Then
                    cmd.CommandText = "delete FROM " & Islemler.SirketName & "..PARTI WHERE PARTIKOD=@PARTIKOD"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@PARTIKOD", txtPartiKod.Text.Trim)
                    cmd.ExecuteNonQuery()
                End If
                cmd.CommandText = "INSERT INTO " & Islemler.SirketName & "..PARTI(
PARTIKOD,PARTIACIKLAMA,PARTIBASTAR,PARTIBITTAR,PARTIKAYPROG,PARTIKAYKOD,
PARTIACIKLAMA1,PARTIACIKLAMA2,PARTIACIKLAMA3,PARTIACIKLAMA4,PARTIACIKLAMA5,
PARTIOZKOD1,PARTIOZKOD2,PARTIOZKOD3,PARTIOZKOD4,PARTIOZKOD5,PARTICALFLAG,PARTIEBTEN,PARTIEBTBOY,PARTIEBTYUK,PARTIEBTHCM,PARTIEBTAGR)
VALUES(@PARTIKOD,@PARTIACIKLAMA,@PARTIBASTAR,
@PARTIBITTAR,
@PARTIKAYPROG,
@PARTIKAYKOD,@PARTIACIKLAMA1,@PARTIACIKLAMA2,@PARTIACIKLAMA3,@PARTIACIKLAMA4,@PARTIACIKLAMA5,
@PARTIOZKOD1,@PARTIOZKOD2,@PARTIOZKOD3,@PARTIOZKOD4,@PARTIOZKOD5,
@PARTICALFLAG,@PARTIEBTEN,@PARTIEBTBOY,@PARTIEBTYUK
,@PARTIEBTHCM,@PARTIEBTAGR)"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@PARTIKOD", txtPartiKod.Text.Trim)
                cmd.Parameters.AddWithValue("@PARTIACIKLAMA", txtpartiaciklama.Text.Trim)
                ' Dates are stored as eight-character yyyyMMdd strings. An editor with no value or
                ' blank text is stored as an empty string.
                cmd.Parameters.AddWithValue("@PARTIBASTAR", If(txtpartibaslama.EditValue Is Nothing Or txtpartibaslama.Text = "", "", CDate(txtpartibaslama.EditValue).ToString("yyyyMMdd")))
                cmd.Parameters.AddWithValue("@PARTIBITTAR", If(txtpartibitis.EditValue Is Nothing Or txtpartibitis.Text = "", "", CDate(txtpartibitis.EditValue).ToString("yyyyMMdd")))
                ' The source selector's value is stored as text, so source 2 is saved as "2".
                cmd.Parameters.AddWithValue("@PARTIKAYPROG", System.Convert.ToString(txtmodul.EditValue))
                cmd.Parameters.AddWithValue("@PARTIKAYKOD", txtkartkodu.Text.Trim)
                cmd.Parameters.AddWithValue("@PARTIACIKLAMA1", txtaciklama1.Text.Trim)
                cmd.Parameters.AddWithValue("@PARTIACIKLAMA2", txtaciklama2.Text.Trim)
                cmd.Parameters.AddWithValue("@PARTIACIKLAMA3", txtaciklama3.Text.Trim)
                cmd.Parameters.AddWithValue("@PARTIACIKLAMA4", txtaciklama4.Text.Trim)
                cmd.Parameters.AddWithValue("@PARTIACIKLAMA5", txtaciklama5.Text.Trim)
                cmd.Parameters.AddWithValue("@PARTIOZKOD1", txtozkod1.Text.Trim)
                cmd.Parameters.AddWithValue("@PARTIOZKOD2", txtozkod2.Text.Trim)
                cmd.Parameters.AddWithValue("@PARTIOZKOD3", txtozkod3.Text.Trim)
                cmd.Parameters.AddWithValue("@PARTIOZKOD4", txtozkod4.Text.Trim)
                cmd.Parameters.AddWithValue("@PARTIOZKOD5", txtozkod5.Text.Trim)
                cmd.Parameters.AddWithValue("@PARTICALFLAG", System.Convert.ToString(txtcalflag.EditValue))
                ' Each dimension goes Decimal to Single to text, and commas are swapped for dots
                ' so the stored text uses a dot separator under any culture. For example, 12.5
                ' shown as "12,5" under a Turkish culture is stored as "12.5". The Single step can
                ' round values with many significant digits.
                cmd.Parameters.AddWithValue("@PARTIEBTEN", Replace(System.Convert.ToSingle(eni).ToString.Trim, ",", ".").ToString.Trim)
                cmd.Parameters.AddWithValue("@PARTIEBTBOY", Replace(System.Convert.ToSingle(boyu).ToString.Trim, ",", ".").ToString.Trim)
                cmd.Parameters.AddWithValue("@PARTIEBTYUK", Replace(System.Convert.ToSingle(yukseklik).ToString.Trim, ",", ".").ToString.Trim)
                cmd.Parameters.AddWithValue("@PARTIEBTHCM", Replace(System.Convert.ToSingle(hacim).ToString.Trim, ",", "."))
                cmd.Parameters.AddWithValue("@PARTIEBTAGR", Replace(System.Convert.ToSingle(agirlik).ToString.Trim, ",", "."))
                cmd.ExecuteNonQuery()
                Dim miktar As Integer = txtmodul.EditValue
                trn.Commit()
                ' The log entry is written only after the commit, so a rolled-back save leaves no
                ' log row.
                SetSirketLog(Obredex.Enums.Moduller.PartiKarti, Islemler.KulKod, 0, txtPartiKod.Text.Trim, Obredex.Enums.Eta.SirlogKytTipi.PartiKayit, Obredex.Enums.Eta.SirlogKonu.Parti)
                ' The document folder path is the configured batch path with the card code
                ' appended, so every card has its own folder name.
                Dim FlPath As String = Islemler.Path.PartiPath & txtPartiKod.Text.Trim
                UserDocument1.Getir(FlPath, True)
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' The card is saved; Save-and-New then clears it to a new card.
                txtdurum.Text = "Eski Kart"
                ' The reset for Save-and-New has its own empty catch, so a failure there still
                ' lets the saved message appear and Bekle be cleared.
                Try
                    If e.Item.Name.ToString.Trim = btnKaydetYeni.Name Then yeni()
                Catch ex As Exception
                End Try
                Msg.Mesaj(Msg.Saved)
                ' Clearing Bekle last overrides any TextChanged events raised while the form was
                ' reset or refilled, so the next navigation does not ask about unsaved changes.
                Bekle = False
            Catch hata As Exception
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(hata)
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub TextEdit1_EditValueChanged(sender As Object, e As EventArgs)
        Try
        Catch hata As Exception
            Msg.Hata(hata)
        End Try
    End Sub
    ''' <summary>
    ''' Each special-code field opens the same picker with its own list number: 6 through 10 for
    ''' fields 1 through 5. Only the first selected row is used.
    ''' </summary>
    Private Sub txtozkod1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtozkod1.ButtonClick
        Try
            Dim frm As New ObredexForms.FrmListOzkod(6, Obredex.Enums.Moduller.Parti)
            If frm.ShowDialog = DialogResult.OK Then
                txtozkod1.Text = frm.Result(0).OzKod.Trim
            End If
        Catch hata As Exception
            Msg.Hata(hata)
        End Try
    End Sub
    Private Sub txtozkod2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtozkod2.ButtonClick
        Try
            Dim frm As New ObredexForms.FrmListOzkod(7, Obredex.Enums.Moduller.Parti)
            If frm.ShowDialog = DialogResult.OK Then
                txtozkod2.Text = frm.Result(0).OzKod.Trim
            End If
        Catch hata As Exception
            Msg.Hata(hata)
        End Try
    End Sub
    Private Sub txtozkod3_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtozkod3.ButtonClick
        Try
            Dim frm As New ObredexForms.FrmListOzkod(8, Obredex.Enums.Moduller.Parti)
            If frm.ShowDialog = DialogResult.OK Then
                txtozkod3.Text = frm.Result(0).OzKod.Trim
            End If
        Catch hata As Exception
            Msg.Hata(hata)
        End Try
    End Sub
    Private Sub txtozkod4_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtozkod4.ButtonClick
        Try
            Dim frm As New ObredexForms.FrmListOzkod(9, Obredex.Enums.Moduller.Parti)
            If frm.ShowDialog = DialogResult.OK Then
                txtozkod4.Text = frm.Result(0).OzKod.Trim
            End If
        Catch hata As Exception
            Msg.Hata(hata)
        End Try
    End Sub
    Private Sub txtozkod5_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtozkod5.ButtonClick
        Try
            Dim frm As New ObredexForms.FrmListOzkod(10, Obredex.Enums.Moduller.Parti)
            If frm.ShowDialog = DialogResult.OK Then
                txtozkod5.Text = frm.Result(0).OzKod.Trim
            End If
        Catch hata As Exception
            Msg.Hata(hata)
        End Try
    End Sub
    ''' <summary>
    ''' The picker depends on the chosen source: the stock list for Stok and the account list for
    ''' Cari. Any other source makes the button do nothing.
    ''' </summary>
    Private Sub txtkartkodu_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtkartkodu.ButtonClick
        Try
            If txtmodul.EditValue = Obredex.Enums.Moduller.Stok Then
                Dim frm As New FrmListStk(True)
                If frm.ShowDialog = DialogResult.OK Then
                    txtkartkodu.Text = frm.Result(0).StkKod.Trim
                End If
            ElseIf txtmodul.EditValue = Obredex.Enums.Moduller.Cari Then
                Dim frm As New ObredexCariForms.FrmListCarKart(True)
                If frm.ShowDialog = DialogResult.OK Then
                    txtkartkodu.Text = frm.Result(0).CarKod.Trim
                End If
            End If
        Catch hata As Exception
            Msg.Hata(hata)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes only saved cards, only with delete permission, and only after two prompts.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            If txtdurum.Text = "Yeni Kart" Then
                Msg.Mesaj("Kayıt Edilmemiş Parti Kartını Silemezsiniz ...", True)
                Return
            End If
            If Not Yetki.Parti(Obredex.Yetki.Parti.Silme, True) Then Return
            ' The first prompt confirms the delete. Answering OK to the second prompt ("do you
            ' want to cancel") aborts, so the delete goes ahead only when the second prompt is
            ' declined.
            If Msg.Sor(Msg.AskDelete, True) = DialogResult.OK Then
                If Msg.Sor("İşlemi Kesmek İster Misiniz ...", True) = DialogResult.OK Then Return
            Else
                Return
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            cmd.Parameters.AddWithValue("@PARTIKOD", txtPartiKod.Text.Trim)
            ' A card referenced by any stock movement row (STKHAR.STKHARPARTINO) is refused, so
            ' cards already used in movements cannot be deleted.
            cmd.CommandText = "SELECT TOP 1 STKHARTAR FROM  " & Islemler.SirketName & "..STKHAR WITH(NOLOCK) WHERE STKHARPARTINO =@PARTIKOD"
            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader
            If dr.Read Then
                dr.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj("Parti Kartı Daha Önce Hareket Görmüş ...", True)
                Return
            End If
            dr.Close()
            ' These statements run with no transaction. The card row goes first, then the log rows
            ' tied to this code.
            cmd.CommandText = "DELETE FROM " & Islemler.SirketName & "..PARTI WHERE PARTIKOD=@PARTIKOD"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "DELETE FROM " & Islemler.SirketName & "..SIRKETLOG WHERE SIRLOGMODUL=15 AND SIRLOGKONU=2 AND SIRLOGKYTKODU=@PARTIKOD"
            cmd.ExecuteNonQuery()
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' After a successful delete the form is reset to a new card before the success message
            ' appears.
            yeni()
            Msg.Mesaj("Kayıt Başarıyla Silindi ...")
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Handles the first, last, previous and next buttons with one query chosen by the clicked
    ''' item's name. Every branch loads the found code through eski.
    ''' </summary>
    Private Sub BarLargeButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOnceki.ItemClick, btnSonraki.ItemClick, btnIlk.ItemClick, btnSon.ItemClick
        Try
            Try
                ' With unsaved edits, the user must confirm before another card replaces them. Any
                ' other answer keeps the current card.
                If Bekle Then
                    If Msg.Sor(Msg.AskAdd, True) = DialogResult.OK Then
                    Else
                        Return
                    End If
                End If
                If txtdurum.Text.Trim = "Yeni Kart" Then Return
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlCommand
                cmd.Connection = Baglan
                cmd.Parameters.AddWithValue("@PARTIKOD", txtPartiKod.Text.Trim)
                Select Case e.Item.Name.ToString.Trim
                    Case btnIlk.Name
                        cmd.CommandText = "select TOP 1 PARTIKOD from " & Islemler.SirketName & "..PARTI WITH(NOLOCK) ORDER BY PARTIKOD ASC"
                    Case btnSon.Name
                        cmd.CommandText = "select TOP 1 PARTIKOD from " & Islemler.SirketName & "..PARTI WITH(NOLOCK) ORDER BY PARTIKOD DESC"
                    Case btnOnceki.Name
                        ' Previous and next use string order on PARTIKOD, not numeric order. For
                        ' example, from "B10" the next card is the smallest code above it, which
                        ' may be "B2".
                        cmd.CommandText = "select TOP 1 PARTIKOD FROM " & Islemler.SirketName & "..PARTI WITH(NOLOCK) WHERE PARTIKOD<@PARTIKOD ORDER BY PARTIKOD DESC"
                    Case btnSonraki.Name
                        cmd.CommandText = "select TOP 1 PARTIKOD FROM " & Islemler.SirketName & "..PARTI WITH(NOLOCK) WHERE PARTIKOD>@PARTIKOD ORDER BY PARTIKOD ASC"
                End Select
                Dim dr As SqlDataReader
                dr = cmd.ExecuteReader
                If dr.Read Then
                    ' The code is read and the reader closed before eski runs, so the connection
                    ' has no open reader if that call uses it.
                    Dim partikod As String = dr.Item("PARTIKOD").ToString.Trim
                    dr.Close()
                    eski(partikod)
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Else
                    dr.Close()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    ' Reached when there is no card before or after the current one, or when the
                    ' table is empty for first and last.
                    Msg.Mesaj("Kayıt Bulunamadı ...", True)
                    Return
                End If
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        Catch hata As Exception
            Msg.Hata(hata)
        End Try
    End Sub
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
        Catch hata As Exception
            Msg.Hata(hata)
        End Try
    End Sub
    ''' <summary>
    ''' Any edit to a listed field marks the card as changed. The save path clears the flag, and
    ''' navigation reads it.
    ''' </summary>
    Private Sub txtpartino_TextChanged(sender As Object, e As EventArgs) Handles txtpartiaciklama.TextChanged, txtpartibaslama.TextChanged, txtpartibitis.TextChanged, txtmodul.TextChanged, txtkartkodu.TextChanged, txtozkod1.TextChanged, txtozkod2.TextChanged, txtozkod3.TextChanged, txtozkod4.TextChanged, txtozkod5.TextChanged, txtagirlik.TextChanged, txthacim.TextChanged, txtyukseklik.TextChanged, txtboy.TextChanged, txten.TextChanged, txtaciklama1.TextChanged, txtaciklama2.TextChanged, txtaciklama3.TextChanged, txtaciklama4.TextChanged, txtaciklama5.TextChanged, txtPartiKod.TextChanged
        Try
            Bekle = True
        Catch hata As Exception
            Msg.Hata(hata)
        End Try
    End Sub
    ''' <summary>
    ''' "Yeni Kart" turns off navigation, delete, record info and print, and unlocks the code so a
    ''' new key can be typed. Any other text enables those buttons and locks the code, so a saved
    ''' card's key cannot change between loading and saving.
    ''' </summary>
    Private Sub txtdurum_EditValueChanged(sender As Object, e As EventArgs) Handles txtdurum.EditValueChanged
        Try
            If txtdurum.Text.Trim = "Yeni Kart" Then
                btnSonraki.Enabled = False
                btnOnceki.Enabled = False
                btnSon.Enabled = False
                btnIlk.Enabled = False
                btnSil.Enabled = False
                btnKayitBilgi.Enabled = False
                btnYazdir.Enabled = False
                txtdurum.ForeColor = Color.Black
                txtdurum.BackColor = Color.Transparent
                txtPartiKod.ReadOnly = False
            Else
                btnSonraki.Enabled = True
                btnOnceki.Enabled = True
                btnSon.Enabled = True
                btnIlk.Enabled = True
                btnSil.Enabled = True
                btnKayitBilgi.Enabled = True
                btnYazdir.Enabled = True
                txtdurum.ForeColor = Color.White
                txtdurum.BackColor = Color.Red
                txtPartiKod.ReadOnly = True
            End If
        Catch hata As Exception
            Msg.Hata(hata)
        End Try
    End Sub

End Class
