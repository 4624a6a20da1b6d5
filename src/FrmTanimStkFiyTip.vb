' Maintains the STKFIYTIP price-type table, in the database named by Islemler.SirketName, through
' one editable grid. Load reads every row and exposes the four flag columns a second time as bit
' columns with a 2 suffix, then appends blank rows for new entries. Save replaces the whole table:
' after duplicate-number and name checks, it deletes all rows and re-inserts each grid row that
' has both a number and a name, in one transaction. The Bekle field links editing and closing: any
' cell change sets it, load and a successful save clear it, and closing asks for confirmation only
' while it is set.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Convert
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Enums.Eta
Imports ObredexCommon.Obredex.Views

Public Class FrmTanimStkFiyTip

    '====Declaration====
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    ''' <summary>
    ''' Set to True by any cell change and reset to False after load and after a committed save;
    ''' FormClosing only asks its question while this is True.
    ''' </summary>
    Dim Bekle As Boolean = False
    Dim Msg As New Messages(Islemler.ApplicationName)
    Dim con As New ObredexCommon.Obredex.Convert

    '====================
    Private Sub FrmTanimStkFiyTip_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim DBGridAyar As DevExpress.XtraGrid.Views.Grid.GridView

        Try
            DBGridAyar = GridViewFiyatTipTanim
            Dim Views As New Grid(DBGridAyar)
            Views.VeriListeAyar(50)
            Views.EditSettings()
            Dim save As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            save.EventObject(DBGridAyar, Me.Name)
            ' The connection is a form field, so one left open by an earlier failure would make
            ' Open throw; closing it first makes the Open below always start from a closed state.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            ' The flags are selected twice: once as stored, and once converted to bit with a 2
            ' suffix so the DataTable holds them as Boolean for the grid; save reads the 2 columns
            ' and writes 0 or 1 back into the original columns.
            cmd.CommandText = "SELECT *,
       convert(bit,STKFTFIYKDVFLAG) as STKFTFIYKDVFLAG2
       ,convert(bit,STKFTFIYKONTFLAG) as STKFTFIYKONTFLAG2
       ,convert(bit,STKFTFIYDEPO) as STKFTFIYDEPO2
       ,convert(bit,STKFTFIYKULFLAG) as STKFTFIYKULFLAG2
  FROM " & Islemler.SirketName & "..STKFIYTIP with(nolock) order by STKFTFIYNO"

            Dim adp As New SqlDataAdapter(cmd)
            Dim tbl As New DataTable
            adp.Fill(tbl)
            GridControl1.DataSource = tbl
            Baglan.Close()
            ' Calls AddNewRow 21 times (i from 0 to 20) so new price types can be typed in; rows
            ' still missing a number or a name are skipped when saving.
            For i = 0 To 20
                GridViewFiyatTipTanim.AddNewRow()
            Next

            GridViewFiyatTipTanim.FocusedRowHandle = 0
            GridViewFiyatTipTanim.FocusedColumn = GridViewFiyatTipTanim.Columns("STKFTFIYADI")
            ' A row whose start date falls in 1900 has both dates cleared, including an end date
            ' with a different year; a row with an empty start date is left untouched.
            For i = 0 To GridViewFiyatTipTanim.DataRowCount - 1
                Dim STKFTFIYBASTAR As String = GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYBASTAR").ToString.Trim
                Dim STKFTFIYBITTAR As String = GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYBITTAR").ToString.Trim
                If STKFTFIYBASTAR <> "" Then
                    If CDate(STKFTFIYBASTAR).Year = 1900 Then
                        GridViewFiyatTipTanim.SetRowCellValue(i, "STKFTFIYBASTAR", Nothing)
                        GridViewFiyatTipTanim.SetRowCellValue(i, "STKFTFIYBITTAR", Nothing)
                    End If

                End If


            Next
            ' Blanking the 1900 dates above is not a user edit.
            Bekle = False

            ' The price-type column edits through a lookup filled from the Gcflag enum, storing
            ' the ID column and showing the NAME column.
            secFiyTip.DataSource = New ObredexCommon.Obredex.Convert().EnumToDatatable(GetType(Eta.Gcflag))
            secFiyTip.ValueMember = "ID"
            secFiyTip.DisplayMember = "NAME"
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Save runs in two passes over the grid, a duplicate-number check and then a name check;
    ''' either pass stops before the connection opens, so a rejected save changes nothing in the
    ''' database.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Nothing is checked or written unless the confirmation returns OK.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
                ' Moving focus off every row makes the grid finish the row being edited, so the
                ' reads below see its latest values.
                GridViewFiyatTipTanim.FocusedRowHandle = -1
                Dim FİY_TIP_NO As Integer = 0
                For i = 0 To GridViewFiyatTipTanim.DataRowCount - 1
                    ' An empty number counts as 0 and is skipped; text that is not a whole number
                    ' makes CInt throw, which the outer Catch reports.
                    FİY_TIP_NO = If(GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYNO").ToString.Trim = "", 0, CInt(GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYNO").ToString.Trim))
                    If FİY_TIP_NO <> 0 Then
                        Dim Sayac As Integer = 0
                        ' The row itself is counted too, so Sayac of 1 means a unique number; for
                        ' example, if rows 0 and 3 both hold 5, each outer pass for those rows
                        ' counts 2 and the save stops.
                        For k = 0 To GridViewFiyatTipTanim.DataRowCount - 1
                            Dim SAYFİYTIPNO As Integer = If(GridViewFiyatTipTanim.GetRowCellValue(k, "STKFTFIYNO").ToString.Trim = "", 0, GridViewFiyatTipTanim.GetRowCellValue(k, "STKFTFIYNO").ToString.Trim)
                            If FİY_TIP_NO = SAYFİYTIPNO Then
                                Sayac = Sayac + 1
                            End If
                        Next
                        If Sayac = 2 Then
                            Msg.Mesaj("Fiyat No Daha Önce Belirtilmiş ...", True)
                            GridViewFiyatTipTanim.SetFocusedRowCellValue("STKFTFIYNO", "")
                            Exit Sub
                        End If
                    End If
                Next
                For i = 0 To GridViewFiyatTipTanim.DataRowCount - 1

                    FİY_TIP_NO = If(GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYNO").ToString.Trim = "", 0, CInt(GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYNO").ToString.Trim))
                    If FİY_TIP_NO <> 0 Then
                        Dim STKFTFIYNO As String = GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYNO").ToString.Trim
                        Dim STKFTFIYTIPI As String = GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYTIPI").ToString.Trim
                        Dim STKFTFIYACK As String = GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYACK").ToString.Trim
                        Dim STKFTFIYADI As String = GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYADI").ToString.Trim

                        If STKFTFIYNO = "" And STKFTFIYADI = "" Then
                            Msg.Mesaj("Lütfen Fiyat No ve Adını Giriniz ", True) : Exit Sub
                        End If
                        ' A row that has a number but no name stops the save here; rows with no
                        ' number are skipped entirely, just as the insert loop skips them.
                        If STKFTFIYADI = "" Then
                            Msg.Mesaj("Lütfen Fiyat Tip Adını Giriniz ", True) : Exit Sub
                        End If
                        If STKFTFIYNO = "" Then
                            Msg.Mesaj("Lütfen Fiyat No Giriniz ", True) : Exit Sub
                        End If
                    End If
                Next
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlCommand
                cmd.Connection = Baglan

                '=====TRANSACTION======
                Dim sqlTrans As SqlTransaction
                sqlTrans = Baglan.BeginTransaction
                cmd.Transaction = sqlTrans
                '====Transactiona kayıt=======
                Try
                    ' Every stored row is deleted and rebuilt from the grid in the same
                    ' transaction, so a failure on any insert rolls back the delete as well and
                    ' the table keeps its previous content.
                    cmd.CommandText = "delete from " & Islemler.SirketName & "..STKFIYTIP"
                    cmd.ExecuteNonQuery()
                    Dim SIRA_NO As Integer = 0
                    Dim convert As New ObredexCommon.Obredex.Convert
                    Dim f1 As String = ""
                    Dim f2 As String = ""
                    Dim kontrol7 As Integer = 0
                    Dim kontrol8 As Integer = 0
                    Dim kontrol9 As Integer = 0
                    Dim kontrol10 As Integer = 0

                    For i = 0 To GridViewFiyatTipTanim.DataRowCount - 1
                        ' Only rows with both a non-empty number and a non-empty name are
                        ' inserted, which drops the blank rows added at load.
                        If GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYNO").ToString.Trim <> "" And
                                    GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYADI").ToString.Trim <> "" Then
                            SIRA_NO = SIRA_NO + 1
                            ' An empty cell gives False; otherwise the Boolean text of the bit
                            ' column is parsed with CBool, and the line below turns it into 1 or
                            ' 0.
                            Dim STKFTFIYKONTFLAG As Boolean = GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYKONTFLAG2").ToString <> "" AndAlso CBool(GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYKONTFLAG2").ToString)
                            kontrol7 = If(STKFTFIYKONTFLAG = True, 1, 0)
                            f1 = convert.DateToSting(GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYBASTAR").ToString.Trim)
                            f2 = convert.DateToSting(GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYBITTAR").ToString.Trim)
                            kontrol8 = convert.BooleanToInteger(GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYKDVFLAG2").ToString.Trim)
                            kontrol9 = convert.BooleanToInteger(GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYDEPO2").ToString.Trim)
                            kontrol10 = convert.BooleanToInteger(GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYKULFLAG2").ToString.Trim)

                            ' An empty discount cell becomes 0; any other text is converted
                            ' implicitly to Decimal, and text that does not convert throws into
                            ' the Catch below, which rolls back.
                            Dim STKFTFIYISKYUZ1 As Decimal = If(GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYISKYUZ1").ToString.Trim = "", 0, GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYISKYUZ1").ToString.Trim)
                            Dim STKFTFIYISKYUZ2 As Decimal = If(GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYISKYUZ2").ToString.Trim = "", 0, GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYISKYUZ2").ToString.Trim)
                            Dim STKFTFIYISKYUZ3 As Decimal = If(GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYISKYUZ3").ToString.Trim = "", 0, GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYISKYUZ3").ToString.Trim)
                            Dim STKFTFIYISKYUZ4 As Decimal = If(GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYISKYUZ4").ToString.Trim = "", 0, GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYISKYUZ4").ToString.Trim)
                            Dim STKFTFIYISKYUZ5 As Decimal = If(GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYISKYUZ5").ToString.Trim = "", 0, GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYISKYUZ5").ToString.Trim)

                            ' The same command object is reused for every row, so the parameters
                            ' of the previous row must be cleared before the same names are added
                            ' again.
                            cmd.Parameters.Clear()
                            cmd.CommandText = "INSERT INTO " & Islemler.SirketName & "..STKFIYTIP(STKFTFIYNO,STKFTFIYADI,STKFTFIYACK,
STKFTFIYTIPI,STKFTFIYDOVKOD,STKFTFIYDOVTUR,STKFTFIYISKYUZ1,STKFTFIYISKYUZ2,STKFTFIYISKYUZ3,STKFTFIYISKYUZ4,STKFTFIYISKYUZ5,STKFTFIYKDVNO,STKFTFIYKDVFLAG,STKFTFIYODEGUN,STKFTFIYBASTAR,STKFTFIYBASSAAT,STKFTFIYBITTAR,STKFTFIYBITSAAT,STKFTFIYKONTFLAG,STKFTFIYDEPO,STKFTFIYKULFLAG)" & vbCrLf &
                                  "VALUES(@STKFTFIYNO,@STKFTFIYADI," & vbCrLf &
                                  "@STKFTFIYACK,@STKFTFIYTIPI," & vbCrLf &
                                  "@STKFTFIYDOVKOD,@STKFTFIYDOVTUR," & vbCrLf &
                                  "@STKFTFIYISKYUZ1,@STKFTFIYISKYUZ2," & vbCrLf &
                                  "@STKFTFIYISKYUZ3,@STKFTFIYISKYUZ4," & vbCrLf &
                                  "@STKFTFIYISKYUZ5,@STKFTFIYKDVNO," & vbCrLf &
                                  "@STKFTFIYKDVFLAG,@STKFTFIYODEGUN," & vbCrLf &
                                  "@STKFTFIYBASTAR,@STKFTFIYBASSAAT," & vbCrLf &
                                  "@STKFTFIYBITTAR,@STKFTFIYBITSAAT," & vbCrLf &
                                  "@STKFTFIYKONTFLAG,@STKFTFIYDEPO," & vbCrLf &
                                  "@STKFTFIYKULFLAG)"
                            cmd.Parameters.AddWithValue("@STKFTFIYNO", GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYNO").ToString.Trim)
                            cmd.Parameters.AddWithValue("@STKFTFIYADI", GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYADI").ToString.Trim)
                            cmd.Parameters.AddWithValue("@STKFTFIYACK", GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYACK").ToString.Trim)
                            cmd.Parameters.AddWithValue("@STKFTFIYTIPI", GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYTIPI").ToString.Trim)
                            cmd.Parameters.AddWithValue("@STKFTFIYDOVKOD", GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYDOVKOD").ToString.Trim)
                            cmd.Parameters.AddWithValue("@STKFTFIYDOVTUR", GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYDOVTUR").ToString.Trim)
                            cmd.Parameters.AddWithValue("@STKFTFIYISKYUZ1", convert.DecimalToSting(STKFTFIYISKYUZ1))
                            cmd.Parameters.AddWithValue("@STKFTFIYISKYUZ2", convert.DecimalToSting(STKFTFIYISKYUZ2))
                            cmd.Parameters.AddWithValue("@STKFTFIYISKYUZ3", convert.DecimalToSting(STKFTFIYISKYUZ3))
                            cmd.Parameters.AddWithValue("@STKFTFIYISKYUZ4", convert.DecimalToSting(STKFTFIYISKYUZ4))
                            cmd.Parameters.AddWithValue("@STKFTFIYISKYUZ5", convert.DecimalToSting(STKFTFIYISKYUZ5))
                            cmd.Parameters.AddWithValue("@STKFTFIYKDVNO", GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYKDVNO").ToString.Trim)
                            cmd.Parameters.AddWithValue("@STKFTFIYKDVFLAG", CStr(kontrol8))
                            cmd.Parameters.AddWithValue("@STKFTFIYODEGUN", GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYODEGUN").ToString.Trim)
                            cmd.Parameters.AddWithValue("@STKFTFIYBASTAR", f1)
                            cmd.Parameters.AddWithValue("@STKFTFIYBASSAAT", GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYBASSAAT").ToString.Trim)
                            cmd.Parameters.AddWithValue("@STKFTFIYBITTAR", f2)
                            cmd.Parameters.AddWithValue("@STKFTFIYBITSAAT", GridViewFiyatTipTanim.GetRowCellValue(i, "STKFTFIYBITSAAT").ToString.Trim)
                            cmd.Parameters.AddWithValue("@STKFTFIYKONTFLAG", CStr(kontrol7))
                            cmd.Parameters.AddWithValue("@STKFTFIYDEPO", CStr(kontrol9))
                            cmd.Parameters.AddWithValue("@STKFTFIYKULFLAG", CStr(kontrol10))
                            cmd.ExecuteNonQuery()
                        End If
                    Next
                    ' Bekle is cleared only after the commit succeeds; on failure it keeps its
                    ' value, so closing still asks.
                    sqlTrans.Commit()
                    Bekle = False
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj(Msg.Saved, False)
                    GridViewFiyatTipTanim.FocusedRowHandle = 0
                Catch ex As Exception
                    ' The rollback also undoes the delete of all rows above, so the table is left
                    ' as it was before the save.
                    sqlTrans.Rollback()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Hata(ex)

                End Try
            End If
        Catch ex As Exception
            ' Errors raised before the transaction starts, such as a number that is not an integer
            ' or a failed Open, end up here and never reach the database.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Every cell edit sets Bekle, including edits made by code such as the currency pickers; only
    ''' the number column gets the duplicate check.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewFiyatTipTanim.CellValueChanged
        Try
            Bekle = True
            Dim FİY_TIP_NO As Integer = 0

            If e.Column.FieldName = "STKFTFIYNO" Then
                FİY_TIP_NO = If(e.Value.ToString = "", 0, CInt(e.Value.ToString))
                If FİY_TIP_NO <> 0 Then
                    Dim Sayac As Integer = 0
                    For i = 0 To GridViewFiyatTipTanim.DataRowCount - 1
                        ' The edited row already holds the new value, so a count of 2 means
                        ' exactly one other row uses the same number.
                        Dim KontrolStr As Integer = If(GridViewFiyatTipTanim.GetRowCellValue(i, e.Column.FieldName).ToString.Trim = "", 0, GridViewFiyatTipTanim.GetRowCellValue(i, e.Column.FieldName).ToString.Trim)
                        If FİY_TIP_NO = KontrolStr Then
                            Sayac = Sayac + 1
                        End If
                    Next
                    If Sayac = 2 Then
                        Msg.Mesaj("Fiyat No Daha Önce Belirtilmiş ...", True)
                        ' Clearing the cell raises this handler again with an empty value, which
                        ' maps to 0 and skips the check, so no second message appears.
                        GridViewFiyatTipTanim.SetFocusedRowCellValue(e.Column, "")
                        Exit Sub
                    End If

                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Only an OK answer lets the form close, and nothing is saved on the way out; any other answer
    ''' cancels the close. With no pending edits the form closes without asking.
    ''' </summary>
    Private Sub RcpFrmTanOzKod_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Bekle = True Then
                If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then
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
    ''' On OK the first selected currency code is written into the focused row, which raises
    ''' CellValueChanged and sets Bekle; a cancelled dialog changes nothing.
    ''' </summary>
    Private Sub SecDovKod_Click(sender As Object, e As EventArgs) Handles secDovKod.ButtonClick
        Try
            Dim Frm As New ObredexForms.FrmListDovizKod
            Dim Result As DialogResult
            Result = Frm.ShowDialog()
            If Result = DialogResult.OK Then
                GridViewFiyatTipTanim.SetFocusedRowCellValue("STKFTFIYDOVKOD", Frm.Result(0).DovKod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Works like the currency-code picker, but writes the currency type code from the first
    ''' selected result into STKFTFIYDOVTUR.
    ''' </summary>
    Private Sub SecDovTur_Click(sender As Object, e As EventArgs) Handles secDovTur.ButtonClick
        Try
            Dim Frm As New ObredexForms.FrmListDovizTur
            Dim Result As DialogResult
            Result = Frm.ShowDialog()
            If Result = DialogResult.OK Then
                GridViewFiyatTipTanim.SetFocusedRowCellValue("STKFTFIYDOVTUR", Frm.Result(0).DovTurKod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The export dialog gets the grid view itself, so it works on the rows as the grid holds them,
    ''' with "Stok Fiyat Tip Listesi" as its title.
    ''' </summary>
    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            Dim Frm As New ObredexForms.FrmExport(GridViewFiyatTipTanim, "Stok Fiyat Tip Listesi")
            Frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
