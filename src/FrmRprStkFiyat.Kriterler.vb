' Partial code of a report form that gathers filter criteria: stock code lookups, special-code
' pickers, a price-type checklist and the balance and card-state check boxes. Edits to most
' criteria controls and check boxes set the shared Bekle flag, and FormClosing reads that flag to
' decide whether to ask before closing. FiyatTipiIsaretDegistir reads STKFIYTIP to check
' price-type items by type, and the bar buttons clear the list before checking one type, since
' that method never unchecks. Ctrl with the numeric-keypad plus key copies a first-range field
' into its paired second field, and double-clicking the detail grid opens the focused stock card.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports ObredexForms
Imports ObredexCariForms
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports ObredexCommon.Islemler
Imports DevExpress.Utils
Imports System.Data.SqlTypes

Partial Public Class FrmRprStkFiyat
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Price-type selector for FiyatTipiIsaretDegistir; Alis and Satis are also matched against
    ''' STKFTFIYTIPI in the query, while Tumu skips the query and acts on every list item.
    ''' </summary>
    Enum FiyType
        Alis = 1
        Satis = 2
        Tumu = 3
    End Enum
    ''' <summary>
    ''' Tells FiyatTipiIsaretDegistir whether to check or uncheck; it is read only in the Tumu
    ''' branch.
    ''' </summary>
    Enum IslemType
        Isaretle = 1
        Kaldir = 2
    End Enum
    ''' <summary>
    ''' On Enter, looks up the typed code in the company's STKKART and fills the description; an
    ''' unknown code leaves both fields as they were.
    ''' </summary>
    Private Sub txtStkKod2_KeyDown(sender As Object, e As KeyEventArgs) Handles txtStkKod2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Closing first lets Open succeed whatever state the shared connection was left in
                ' by earlier calls.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlCommand
                cmd.Connection = Baglan
                cmd.CommandText = "SELECT STKKOD,STKCINSI FROM " & SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@STKKOD"
                cmd.Parameters.AddWithValue("@STKKOD", txtStkKod2.Text)
                Dim oku As SqlDataReader = cmd.ExecuteReader
                If oku.Read Then
                    ' Rewrites the field with the code as stored, so the shown text matches the
                    ' database row.
                    txtStkKod2.Text = oku("STKKOD")
                    txtStkCinsi2.Text = oku("STKCINSI").ToString
                    oku.Close()
                Else
                    oku.Close()
                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the stock list seeded with the current text and takes the first selected row on OK.
    ''' </summary>
    Private Sub txtStkKod2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtStkKod2.ButtonClick
        Try
            Dim frm As New FrmListStk(True)
            frm.txtAra.Text = txtStkKod2.Text.Trim
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtStkKod2.Text = frm.Result(0).StkKod
                txtStkCinsi2.Text = frm.Result(0).StkCinsi1
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by all ten special-code editors; each editor's Tag is passed to the list form
    ''' together with Moduller.Stok, and the first result is written back into whichever editor was
    ''' clicked.
    ''' </summary>
    Private Sub txtOzelKod11_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtOzelKod21.ButtonClick, txtOzelKod11.ButtonClick, txtOzelKod22.ButtonClick, txtOzelKod12.ButtonClick, txtOzelKod23.ButtonClick, txtOzelKod13.ButtonClick, txtOzelKod24.ButtonClick, txtOzelKod14.ButtonClick, txtOzelKod25.ButtonClick, txtOzelKod15.ButtonClick
        Try
            Dim frm As New FrmListOzkod(TryCast(sender, DevExpress.XtraEditors.ButtonEdit).Tag, Moduller.Stok)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                TryCast(sender, DevExpress.XtraEditors.ButtonEdit).Text = frm.Result(0).OzKod
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtStkKod_TextChanged(sender As Object, e As EventArgs) Handles txtStkKod.TextChanged
        Try
            ' Clearing the code also clears its description; that in turn sets Bekle through the
            ' txtStkCinsi TextChanged handler.
            If txtStkKod.Text.Trim = "" Then txtStkCinsi.Text = ""
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtStkKod2_TextChanged(sender As Object, e As EventArgs) Handles txtStkKod2.TextChanged
        Try
            ' Marks the criteria as changed so that closing asks for confirmation.
            Bekle = True
            If txtStkKod2.Text.Trim = "" Then txtStkCinsi2.Text = ""
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any edit to these criteria fields marks the form as changed; the flag is never reset in this
    ''' code.
    ''' </summary>
    Private Sub txtOzelKod15_TextChanged(sender As Object, e As EventArgs) Handles txtOzelKod11.TextChanged, txtOzelKod21.TextChanged, txtOzelKod12.TextChanged, txtOzelKod22.TextChanged, txtOzelKod13.TextChanged, txtOzelKod23.TextChanged, txtOzelKod14.TextChanged, txtOzelKod24.TextChanged, txtOzelKod15.TextChanged, txtOzelKod25.TextChanged, txtStkCinsi.TextChanged, txtStkCinsi2.TextChanged, txtAciklama1.TextChanged, txtAciklama2.TextChanged, txtAciklama3.TextChanged, txtAciklama4.TextChanged, txtAciklama5.TextChanged
        Try
            Bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub CheckedListBoxFiyTip_CheckMemberChanged(sender As Object, e As EventArgs) Handles CheckedListBoxFiyTip.CheckMemberChanged
        Try
            Bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub chkEksiBakiye_CheckedChanged(sender As Object, e As EventArgs) Handles chkEksiBakiye.CheckedChanged, chkBakiyesizler.CheckedChanged, chkBakiyeli.CheckedChanged, chkCalisanKartlar.CheckedChanged, chkCalismayanKartlar.CheckedChanged
        Try
            Bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' For Alis or Satis, only checks items whose description equals a fetched name after trimming.
    ''' Matching items already checked stay checked, and other items are left as they are, so islem
    ''' has no effect there. For Tumu, every item is set according to islem.
    ''' </summary>
    Public Sub FiyatTipiIsaretDegistir(ByVal FiyatTipi As FiyType, ByVal islem As FrmRprStkFiyat.IslemType)
        Try
            Dim FiyatTipleriTablosu As New DataTable
            If FiyatTipi <> FiyType.Tumu Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim komut As New SqlClient.SqlCommand
                komut.Connection = Baglan
                ' Builds names in the form "<STKFTFIYNO> - <STKFTFIYADI>", so a row with number 3
                ' must match a list item whose description is "3 - " plus that name.
                komut.CommandText = "select (CONVERT(VARCHAR,STKFTFIYNO)+' - '+STKFTFIYADI) AS FIYADI from STKFIYTIP WHERE STKFTFIYTIPI='" & FiyatTipi & "'"
                Dim adt_1 As New SqlClient.SqlDataAdapter(komut)
                adt_1.Fill(FiyatTipleriTablosu)
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End If
            ' The Alis and Satis branches run the same matching loop; only the fetched rows
            ' differ.
            If FiyatTipi = FiyType.Alis Then
                For i As Integer = 0 To FiyatTipleriTablosu.Rows.Count - 1
                    Dim NewFiyatAdi As String = FiyatTipleriTablosu(i)("FIYADI")
                    For t As Integer = 0 To CheckedListBoxFiyTip.Items.Count - 1
                        If CheckedListBoxFiyTip.Items(t).Description.ToString.Trim = FiyatTipleriTablosu(i)("FIYADI").ToString.Trim Then CheckedListBoxFiyTip.SetItemChecked(t, True)
                    Next
                Next
            ElseIf FiyatTipi = FiyType.Satis Then
                For i As Integer = 0 To FiyatTipleriTablosu.Rows.Count - 1
                    Dim NewFiyatAdi As String = FiyatTipleriTablosu(i)("FIYADI")
                    For t As Integer = 0 To CheckedListBoxFiyTip.Items.Count - 1
                        Dim ListFiyatAdi As String = CheckedListBoxFiyTip.Items(t).Description
                        If CheckedListBoxFiyTip.Items(t).Description.ToString.Trim = FiyatTipleriTablosu(i)("FIYADI").ToString.Trim Then CheckedListBoxFiyTip.SetItemChecked(t, True)
                    Next
                Next
            ElseIf FiyatTipi = FiyType.Tumu Then
                If islem = IslemType.Isaretle Then
                    For i As Integer = 0 To CheckedListBoxFiyTip.Items.Count - 1
                        CheckedListBoxFiyTip.SetItemChecked(i, True)
                    Next
                ElseIf islem = IslemType.Kaldir Then
                    For i As Integer = 0 To CheckedListBoxFiyTip.Items.Count - 1
                        CheckedListBoxFiyTip.SetItemChecked(i, False)
                    Next
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves four bar buttons, which are told apart by each item's Tag string.
    ''' </summary>
    Private Sub btnFiyatTipiTumunuIsaretle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFiyatTipiTumunuIsaretle.ItemClick, btnFiyatTipiTumunuKaldir.ItemClick, btnSatisFiyatlariniIsaretle.ItemClick, btnAlisFiyatlariniIsaretle.ItemClick
        Try
            If e.Item.Tag = "FiyatTipiTumunuIsaretle" Then
                FiyatTipiIsaretDegistir(FrmRprStkFiyat.FiyType.Tumu, IslemType.Isaretle)
            ElseIf e.Item.Tag = "FiyatTipiTumunuKaldir" Then
                FiyatTipiIsaretDegistir(FrmRprStkFiyat.FiyType.Tumu, IslemType.Kaldir)
            ElseIf e.Item.Tag = "SatisFiyatlariniIsaretle" Then
                ' Unchecks everything first, so that only sales types remain checked afterwards.
                FiyatTipiIsaretDegistir(FrmRprStkFiyat.FiyType.Tumu, IslemType.Kaldir)
                FiyatTipiIsaretDegistir(FrmRprStkFiyat.FiyType.Satis, IslemType.Isaretle)
            ElseIf e.Item.Tag = "AlisFiyatlariniIsaretle" Then
                ' Same clearing step, so that only purchase types remain checked.
                FiyatTipiIsaretDegistir(FrmRprStkFiyat.FiyType.Tumu, IslemType.Kaldir)
                FiyatTipiIsaretDegistir(FrmRprStkFiyat.FiyType.Alis, IslemType.Isaretle)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' If Bekle is set, the form closes only when Msg.Sor returns OK; without changes it closes at
    ''' once.
    ''' </summary>
    Private Sub FrmRprStkFiyat_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Bekle = True Then
                If Msg.Sor(Msg.AskClose, True) = Windows.Forms.DialogResult.OK Then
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
    ''' Opens a stock card for the STKKOD of the focused detail row; frm.Eski receives the trimmed
    ''' code before the card is shown.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            Dim frm As New FrmStkKart2
            frm.Eski(GridViewDetay.GetFocusedRowCellValue("STKKOD").ToString.Trim)
            frm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtStkCinsi_KeyDown(sender As Object, e As KeyEventArgs) Handles txtStkCinsi.KeyDown
        ' Ctrl with the numeric-keypad plus key copies the first stock code and description into
        ' the second pair of fields; this handler has no error catch.
        If e.KeyCode = Keys.Add And e.Control Then
            txtStkKod2.Text = txtStkKod.Text
            txtStkCinsi2.Text = txtStkCinsi.Text
        End If
    End Sub

    ''' <summary>
    ''' Only the first-range editors (11 to 15) raise this; the sender's name picks the paired
    ''' editor (11→21 … 15→25), which receives the trimmed text.
    ''' </summary>
    Private Sub txtOzelKod11_KeyDown(sender As Object, e As KeyEventArgs) Handles txtOzelKod11.KeyDown, txtOzelKod12.KeyDown, txtOzelKod13.KeyDown, txtOzelKod14.KeyDown, txtOzelKod15.KeyDown
        Try
            If e.KeyCode = Keys.Add And e.Control Then
                Dim contName As String = TryCast(sender, DevExpress.XtraEditors.ButtonEdit).Name
                Select Case True
                    Case contName = txtOzelKod11.Name
                        txtOzelKod21.Text = txtOzelKod11.Text.Trim
                    Case contName = txtOzelKod12.Name
                        txtOzelKod22.Text = txtOzelKod12.Text.Trim
                    Case contName = txtOzelKod13.Name
                        txtOzelKod23.Text = txtOzelKod13.Text.Trim
                    Case contName = txtOzelKod14.Name
                        txtOzelKod24.Text = txtOzelKod14.Text.Trim
                    Case contName = txtOzelKod15.Name
                        txtOzelKod25.Text = txtOzelKod15.Text.Trim
                End Select
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
