' Handles the stock request grid's paste, depot pick, print and record-info actions, and keeps the
' stock balance panel and toolbar buttons in step with the grid focus and the saved record id.
' Pasted clipboard text is parsed into a temporary table first and only then written into grid
' rows. Print, delete and record-info buttons depend on txtId holding a non-empty value other than
' "0", which both the button toggle and the print check test.
Imports ObredexCommon
Imports DevExpress.XtraEditors.Controls
Imports ObredexForms
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FrmDepoTalep
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnYapistir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYapistir.ItemClick
        Dim dt As New DataTable
        With dt.Columns
            .Add("KOD", GetType(String))
            .Add("MIKTAR", GetType(Decimal))
        End With

        ' Parsing happens before any grid change, so a quantity that cannot convert to Decimal
        ' aborts the paste with the grid untouched.
        Try
            ' Line feeds are dropped and runs of three tabs removed, so rows end up split on
            ' carriage returns alone.
            Dim Datam As String = Clipboard.GetText().Replace(Chr(10), "").Replace(Chr(9) & Chr(9) & Chr(9), "")
            Dim Splits As String() = Datam.Split(Chr(13))
            For S As Integer = 0 To Splits.Length - 1
                Dim SDeger As String = Splits(S).Replace(Chr(10), "")
                If SDeger = "" Then Continue For
                ' One field gives a code with quantity 0; two fields, e.g. "A100<tab>5", give code
                ' A100 and quantity 5; lines with three or more fields are skipped.
                Select Case SDeger.Split(Chr(9)).Length
                    Case 0 'Satır Boş Satır Bunu Eklersem Fazlalık Satır Oluyorsa Yani Sayfa Sonunda
                    Case 1
                        dt.Rows.Add(SDeger.Split(Chr(9))(0), 0)
                    Case 2
                        dt.Rows.Add(SDeger.Split(Chr(9))(0), SDeger.Split(Chr(9))(1))
                End Select
            Next
            ' Values are written from the focused row onward (row 0 when none is focused): with
            ' focus on handle 3 and two parsed lines, handles 3 and 4 receive them.
            Dim RAKTIF As Integer = Math.Max(GridViewDepoTalep.FocusedRowHandle, 0) - 1
            For S As Integer = 0 To dt.Rows.Count - 1
                GridViewDepoTalep.AddNewRow()
            Next
            For S As Integer = 0 To dt.Rows.Count - 1
                GridViewDepoTalep.FocusedRowHandle = RAKTIF + 1 + S
                GridViewDepoTalep.SetFocusedRowCellValue("TALHARSTKKOD", dt.Rows(S)(0).ToString.Trim)
                GridViewDepoTalep.SetFocusedRowCellValue("TALHARSTKMIKTAR", dt.Rows(S)(1).ToString.Trim)
            Next
        Catch ex As Exception
            ' The table is disposed only on this failure path.
            dt.Dispose()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub SecDepoButton_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles SecDepoButton.ButtonClick
        Try
            Using frm As New FrmListDepo(True)
                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim Column As DevExpress.XtraGrid.Columns.GridColumn = GridViewDepoTalep.FocusedColumn
                    ' The chosen depot's code goes only into whichever depot column has focus; any
                    ' other column ignores the selection, and only the first result is used.
                    If Column Is GridViewDepoTalep.Columns("TALHARDEPO") Then
                        GridViewDepoTalep.SetFocusedRowCellValue("TALHARDEPO", frm.Result(0).DepKod)
                    ElseIf Column Is GridViewDepoTalep.Columns("TALHARONDEPO") Then
                        GridViewDepoTalep.SetFocusedRowCellValue("TALHARONDEPO", frm.Result(0).DepKod)
                    End If
                End If
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYazdir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try
            ' An empty or "0" id means there is no saved record to print.
            If txtId.Text.Trim = "" Or txtId.Text = "0" Or txtId.Text Is Nothing Then
                Msg.Mesaj("Kayıt Bulunamadı ...", True)
            Else
                Dim frm As New FrmListDizaynTip(Obredex.Enums.Design.Moduller.DepoTalep, txtId.Text.Trim, "", "")
                frm.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtId_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtId.TextChanged
        Try
            ' Delete, print and record-info are enabled only for a saved record.
            If txtId.Text.Trim = "" Or txtId.Text = "0" Or txtId.Text Is Nothing Then
                btnSil.Enabled = False
                btnYazdir.Enabled = False
                btnKayitBilgisi.Enabled = False
            Else
                btnSil.Enabled = True
                btnYazdir.Enabled = True
                btnKayitBilgisi.Enabled = True
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView1_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles GridViewDepoTalep.FocusedRowObjectChanged
        Try
            ' Negative handles mean no data row is focused, so the balance panel is cleared.
            If GridViewDepoTalep.FocusedRowHandle < 0 Then
                UserStokBakiye1.Getir("")
            Else
                UserStokBakiye1.Getir(GridViewDepoTalep.GetFocusedRowCellValue("TALHARSTKKOD").ToString.Trim)
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKayitBilgisi_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKayitBilgisi.ItemClick
        Try
            If txtId.Text.Trim = "" Then Exit Sub
            ' A non-numeric id makes CInt throw, which is caught and reported.
            Using frm As New FrmKayitBilgi(Obredex.Enums.Moduller.DepoTalep, CInt(txtId.Text.Trim), "")
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
