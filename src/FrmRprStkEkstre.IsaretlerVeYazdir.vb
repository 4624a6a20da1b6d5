' Drives the stock statement form's selection buttons, printing, closing, date display, user
' lookup and the opening of source documents from the detail grid. The fis type buttons route by
' Tag to FisTipiIsaretDegistir. For purchase or sale, that method reads matching approved fis
' types from the company's STKFISTIP table and ticks list items whose Description equals
' "number-code". Because it only ticks, the purchase and sale buttons clear every item first. In
' the detail grid, dates in year 1900 show as blank, and double-clicking a row opens the stock,
' invoice or waybill form that produced it.
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports ObredexCariForms.Selectors
Imports ObredexCommon
Imports ObredexCommon.SqlDataHelper
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Editors.CustomParam
Imports System.Security.AccessControl
Imports ObredexCommon.Obredex.Enums

Partial Public Class FrmRprStkEkstre
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' For Tumu, islem decides whether every item is ticked or unticked; for Alis and Satis, islem
    ''' is ignored and matching items are only ticked, never unticked.
    ''' </summary>
    Sub FisTipiIsaretDegistir(IslemTipi As FisType, islem As IslemType)
        Try
            Dim FisTipTable As New DataTable

            ' Only Alis and Satis need the database lookup; Tumu works on the list items alone and
            ' leaves FisTipTable empty.
            If IslemTipi <> FisType.Tumu Then
                ' The shared connection is closed first if it is already open, so the Open call
                ' that follows does not fail on an open connection.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim SqlFisTip As New SqlClient.SqlCommand
                SqlFisTip.Connection = Baglan
                ' STKFTKOD2 joins number and code to match the list's Description text, e.g.
                ' STKFTNO 5 with STKFTKOD "AF" gives "5-AF". The enum's numeric value (Alis 1,
                ' Satis 2) filters STKFTEVRAKNO, and rows come back in STKFTNO order.
                SqlFisTip.CommandText = "select STKFTKOD,CAST(STKFTNO AS varchar) + '-'+ STKFTKOD AS STKFTKOD2,
STKFTNO from " & Islemler.SirketName & "..STKFISTIP WHERE 1=1 AND STKFTMODUL='" & 1 & "' AND STKFTONAY=1 AND STKFTEVRAKNO='" & IslemTipi & "'ORDER BY STKFTNO ASC"
                Dim DaFisTip As New SqlClient.SqlDataAdapter(SqlFisTip)
                DaFisTip.Fill(FisTipTable)
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End If

            If IslemTipi = FisType.Alis Then
                'alış ise
                Dim FisTipiKodu As String
                ' Every fetched row is compared with every list item using trimmed text, so
                ' surrounding spaces on either side do not stop a match.
                For i As Integer = 0 To FisTipTable.Rows.Count - 1
                    FisTipiKodu = FisTipTable(i)("STKFTKOD2")
                    For x As Integer = 0 To CheckedListBoxFisTipleri.Items.Count - 1

                        If CheckedListBoxFisTipleri.Items(x).Description.ToString.Trim = FisTipTable(i)("STKFTKOD2").ToString.Trim Then
                            CheckedListBoxFisTipleri.SetItemChecked(x, True)
                        End If

                    Next
                Next

            ElseIf IslemTipi = FisType.Satis Then
                ' Same matching as the purchase branch, run against the sale fis types returned by
                ' the query.
                Dim FisTipiKodu As String
                For i As Integer = 0 To FisTipTable.Rows.Count - 1
                    FisTipiKodu = FisTipTable(i)("STKFTKOD2")
                    For x As Integer = 0 To CheckedListBoxFisTipleri.Items.Count - 1
                        If CheckedListBoxFisTipleri.Items(x).Description.ToString.Trim = FisTipTable(i)("STKFTKOD2").ToString.Trim Then
                            CheckedListBoxFisTipleri.SetItemChecked(x, True)
                        End If

                    Next
                Next
            ElseIf IslemTipi = FisType.Tumu Then

                ' An islem other than Isaretle or Kaldir leaves the list unchanged.
                If islem = IslemType.Isaretle Then
                    For x As Integer = 0 To CheckedListBoxFisTipleri.Items.Count - 1

                        CheckedListBoxFisTipleri.SetItemChecked(x, True)

                    Next
                ElseIf islem = IslemType.Kaldir Then
                    For x As Integer = 0 To CheckedListBoxFisTipleri.Items.Count - 1
                        CheckedListBoxFisTipleri.SetItemChecked(x, False)

                    Next
                End If

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Four toolbar buttons share this handler and are told apart only by their Tag strings, so a
    ''' renamed Tag silently does nothing.
    ''' </summary>
    Private Sub btnFisTipiTumIsaretle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFisTipiTumIsaretle.ItemClick, btnFisTipiTumKaldir.ItemClick, btnTumAlisFisTipleriniIsaretle.ItemClick, btnTumSatisFisTipleriniIsaretle.ItemClick

        Try

            If e.Item.Tag = "FisTipiIsaretle" Then
                FisTipiIsaretDegistir(FisType.Tumu, IslemType.Isaretle)

            ElseIf e.Item.Tag = "FisTipiKaldir" Then
                FisTipiIsaretDegistir(FisType.Tumu, IslemType.Kaldir)

            ElseIf e.Item.Tag = "TumSatisFisTipleriniIsaretle" Then
                ' Clearing must come before marking; otherwise types ticked earlier would stay
                ' ticked alongside the sale types.
                FisTipiIsaretDegistir(FisType.Tumu, IslemType.Kaldir)
                FisTipiIsaretDegistir(FisType.Satis, IslemType.Isaretle)

            ElseIf e.Item.Tag = "TumAlisFisTipleriniIsaretle" Then
                ' Same clear-then-mark order as the sale button, applied to purchase fis types.
                FisTipiIsaretDegistir(FisType.Tumu, IslemType.Kaldir)
                FisTipiIsaretDegistir(FisType.Alis, IslemType.Isaretle)

            End If
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub


    ''' <summary>
    ''' Alis and Satis values go into the query as STKFTEVRAKNO, so their numbers must match the
    ''' stored values; Tumu never reaches the query.
    ''' </summary>
    Public Enum FisType
        Alis = 1
        Satis = 2
        Tumu = 3
    End Enum

    ''' <summary>
    ''' Only the Tumu case reads this value.
    ''' </summary>
    Public Enum IslemType
        Isaretle = 1
        Kaldir = 2
    End Enum

    Private Sub btnIslemTipiTumIsaretle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnIslemTipiTumIsaretle.ItemClick, btnIslemTipiTumKaldir.ItemClick

    End Sub

    ''' <summary>
    ''' Both module buttons share this handler; the Tag decides between ticking and unticking every
    ''' item in chkModuller.
    ''' </summary>
    Private Sub btnModulTumIsaretle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnModulTumIsaretle.ItemClick, btnModulTumKaldir.ItemClick
        Try

            If e.Item.Tag = "ModulIsaretle" Then

                For x As Integer = 0 To chkModuller.Items.Count - 1

                    chkModuller.SetItemChecked(x, True)

                Next

            ElseIf e.Item.Tag = "ModulKaldir" Then

                For x As Integer = 0 To chkModuller.Items.Count - 1
                    chkModuller.SetItemChecked(x, False)

                Next


            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub btnKapat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub

    ''' <summary>
    ''' An empty detail grid stops here with a message, so the design and print form never opens
    ''' without rows.
    ''' </summary>
    Private Sub btnYazdir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try
            If GridViewDetay.DataRowCount <= 0 Then
                Msg.Mesaj("Yazdırılacak Veri Bulunamadı ...", True)
                Exit Sub
            End If
            ' The grid control itself is passed to the design form along with the stock statement
            ' report module.
            Dim wizard As New ObredexForms.FrmListDizaynTip(Design.Moduller.Rapor_Stok_Ekstre, "", "", "", GridControl1)
            wizard.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Three date columns use the same rule: null or DBNull shows blank, a year of 1900 shows
    ''' blank, and any other date shows as is. For example, 01.01.1900 displays as "". If CDate
    ''' throws, the exception is swallowed and the grid's default text remains.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewDetay.CustomColumnDisplayText
        Try

            If e.Column.FieldName = "STKHARTAR" Then

                e.DisplayText = If(Not (IsDBNull(e.Value) Or e.Value Is Nothing),
                                    If(CDate(e.Value).Year = 1900,
                                        "",
                                       e.Value),
                                   "")
            ElseIf e.Column.FieldName = "SIRLOGILKTAR" Then

                e.DisplayText = If(Not (IsDBNull(e.Value) Or e.Value Is Nothing),
                                   If(CDate(e.Value).Year = 1900,
                                       "",
                                      e.Value),
                                  "")
            ElseIf e.Column.FieldName = "SIRLOGSONTAR" Then

                e.DisplayText = If(Not (IsDBNull(e.Value) Or e.Value Is Nothing),
                                   If(CDate(e.Value).Year = 1900,
                                       "",
                                      e.Value),
                                  "")

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Both the adder and updater fields use this handler. The clicked ButtonEdit receives the
    ''' KulKod of the first result when the user list dialog returns OK.
    ''' </summary>
    Private Sub txtEkleyen_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtGuncelleyen.ButtonClick, txtEkleyen.ButtonClick
        Try
            Dim Frm As New ObredexForms.FrmListKulKart
            If Frm.ShowDialog = DialogResult.OK Then
                TryCast(sender, ButtonEdit).Text = Frm.Result(0).KulKod
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The focused row's source module and reference number are read as text and converted to
    ''' Integer. A non-numeric value is reported by the inner Catch, while the outer Catch swallows
    ''' anything else.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick

        Try
            Try

                Dim TipOrijin As Integer = GridViewDetay.GetFocusedRowCellValue("STKHARKAYNAK").ToString
                Dim EvrakNo As Integer = GridViewDetay.GetFocusedRowCellValue("STKHARREFNO").ToString
                ' A form opens only when the row's source matches one of these three modules and
                ' that module is enabled in the first Config entry; any other source does nothing.
                Select Case TipOrijin
                    Case Moduller.Stok
                        If Islemler.Config(0).MdlUrun Then
                            Dim Frm As New FrmStkFis
                            Frm.EskiStkFis(EvrakNo)
                            Frm.Show()
                        End If
                    Case Moduller.Fatura
                        If Islemler.Config(0).MdlFatura Then
                            Dim Frm As New ObredexFaturaForms.FrmFatura
                            ' The invoice and waybill forms receive Moduller.Stok as the second
                            ' argument of Eski_Entegre, alongside the reference number.
                            Frm.Eski_Entegre(EvrakNo, Moduller.Stok)
                            Frm.Show()
                        End If
                    Case Moduller.Irsaliye
                        If Islemler.Config(0).MdlIrsaliye Then
                            Dim Frm As New ObredexIrsaliyeForms.FrmIrsaliye
                            Frm.Eski_Entegre(EvrakNo, Moduller.Stok)
                            Frm.Show()
                        End If
                End Select


            Catch ex As Exception
                Msg.Hata(ex)

            End Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Emptying the stock code also clears the shown stock name, so a stale name cannot remain next
    ''' to a blank code.
    ''' </summary>
    Private Sub txtStkKod_TextChanged(sender As Object, e As EventArgs) Handles txtStkKod.TextChanged
        Try

            If txtStkKod.Text.Trim = "" Then
                txtStkCins.Text = ""
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same rule for the second stock code field and its name.
    ''' </summary>
    Private Sub txtStkKod2_TextChanged(sender As Object, e As EventArgs) Handles txtStkKod2.TextChanged
        Try
            If txtStkKod2.Text.Trim = "" Then
                txtStkCins2.Text = ""
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
