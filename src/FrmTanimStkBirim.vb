Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid

Public Class FrmTanimStkBirim
    ''' <summary>
    ''' One connection is shared by load and save. Each handler closes it if it is still open, opens
    ''' it, and closes it again after its work or on error.
    ''' </summary>
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    ''' <summary>
    ''' True while grid edits are unsaved. FormClosing reads it.
    ''' </summary>
    Dim Bekle As Boolean = False
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(Islemler.ApplicationName)
    Public Sub New()
        InitializeComponent()
        Bekle = False
    End Sub

    ''' <summary>
    ''' Handles keys both in the cell editor and on the grid itself. Escape only requests closing,
    ''' so FormClosing can still cancel it. Ctrl+Delete removes the row from the grid only, and the
    ''' table changes only when the user saves.
    ''' </summary>
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.EditorKeyDown, GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then Me.Close()

            If e.Control = True AndAlso e.KeyCode = Keys.Insert Then ArayaSatir(GridViewStokBirimTanim)
            If e.Control = True AndAlso e.KeyCode = Keys.Delete Then GridViewStokBirimTanim.DeleteRow(GridViewStokBirimTanim.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmTanimStkBirim_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim Layout As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            Layout.EventObject(GridViewStokBirimTanim, Me.Name)

            Dim Gridx As New ObredexCommon.Obredex.Views.Grid(GridViewStokBirimTanim)
            Gridx.VeriListeAyar(50)

            ' Closing first keeps Open from failing when an earlier step left the connection open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            Komut.CommandText = "SELECT * FROM " & Islemler.SirketName & "..STKBIRIM WITH(NOLOCK)"
            Dim da As New SqlDataAdapter(Komut)
            Dim dt As New DataTable
            da.Fill(dt)
            GridControl1.DataSource = dt
            Baglan.Close()

            ' Do...Loop While checks after each pass: i runs 0 to 30, so 31 blank rows are added
            ' (after the 31st, i is 31 and the loop ends). Save skips rows left blank.
            Dim i As Integer = 0
            Do
                GridViewStokBirimTanim.AddNewRow()
                i = i + 1
            Loop While i <= 30

            GridViewStokBirimTanim.FocusedRowHandle = 0
            GridViewStokBirimTanim.FocusedColumn = GridViewStokBirimTanim.Columns("STKBIRIMKOD")
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Only an OK answer continues; any other answer leaves the table untouched.
            If Msg.Sor(Msg.AskSave, False) = Windows.Forms.DialogResult.OK Then
            Else
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            Dim Tran As SqlTransaction
            Tran = Baglan.BeginTransaction
            Komut.Transaction = Tran
            Dim RS As SqlDataReader = Nothing
            Try
                ' Every existing row is deleted inside the transaction. If any later insert fails,
                ' the rollback restores the old contents.
                Komut.CommandText = "delete from " & Islemler.SirketName & "..STKBIRIM"
                Komut.ExecuteNonQuery()

                Dim Kontrol As Integer = 0
                Dim i As Integer = 0
                Do While i <= GridViewStokBirimTanim.DataRowCount - 1
                    ' Values of blank new rows are DBNull, and their ToString gives "", which the
                    ' checks below treat as empty.
                    Dim STKBIRIMKOD As String = GridViewStokBirimTanim.GetRowCellValue(i, "STKBIRIMKOD").ToString.Trim
                    Dim STKBIRIMAD As String = GridViewStokBirimTanim.GetRowCellValue(i, "STKBIRIMAD").ToString.Trim

                    ' An empty cell becomes 0. Otherwise CDec parses with the current culture, so
                    ' "2,5" under a comma-decimal culture gives 2.5.
                    Dim STKBIRIMCARPAN As Decimal = If(GridViewStokBirimTanim.GetRowCellValue(i, "STKBIRIMCARPAN").ToString = "", 0D, CDec(GridViewStokBirimTanim.GetRowCellValue(i, "STKBIRIMCARPAN").ToString))
                    Dim STKBIRIMBOLEN As Decimal = If(GridViewStokBirimTanim.GetRowCellValue(i, "STKBIRIMBOLEN").ToString = "", 0D, CDec(GridViewStokBirimTanim.GetRowCellValue(i, "STKBIRIMBOLEN").ToString))

                    ' A row needs both a code and a name to be inserted. Because the table was
                    ' emptied, rows lacking either are dropped from it.
                    If STKBIRIMKOD <> "" And STKBIRIMAD <> "" Then
                        Kontrol += 1
                        Komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..STKBIRIM(STKBIRIMKOD,STKBIRIMAD,STKBIRIMCARPAN,STKBIRIMBOLEN)" & vbCrLf & "VALUES(@STKBIRIMKOD,@STKBIRIMAD,@STKBIRIMCARPAN,@STKBIRIMBOLEN)"
                        Komut.Parameters.Clear()
                        Komut.Parameters.AddWithValue("@STKBIRIMKOD", STKBIRIMKOD)
                        Komut.Parameters.AddWithValue("@STKBIRIMAD", STKBIRIMAD)
                        ' CStr follows the current culture, so 2.5 may become "2,5". The replace
                        ' sends "2.5", a dot-separated string, as the parameter.
                        Komut.Parameters.AddWithValue("@STKBIRIMCARPAN", Replace(CStr(STKBIRIMCARPAN), ",", ".").ToString)
                        Komut.Parameters.AddWithValue("@STKBIRIMBOLEN", Replace(CStr(STKBIRIMBOLEN), ",", ".").ToString)
                        Komut.ExecuteNonQuery()
                    Else
                    End If
                    i += 1
                Loop

                Tran.Commit()
                ' Clearing the flag lets the form close without the unsaved-changes prompt.
                Bekle = False
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj(Msg.Saved, False)
                GridViewStokBirimTanim.FocusedRowHandle = 0
            Catch ex As Exception
                Tran.Rollback()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewStokBirimTanim.CellValueChanged
        Try
            ' Any edit marks the form dirty, including the clearing done below.
            Bekle = True
            Dim KTipi As String = ""
            If e.Column.FieldName = "STKBIRIMKOD" Then
                KTipi = e.Value.ToString.Trim
                If KTipi <> "" Then
                    Dim i As Integer = 0
                    Dim j As Integer = 0
                    ' The count includes the edited row itself, so i = 2 means exactly one other
                    ' row already holds the code. For example, with codes KG, AD and then KG typed
                    ' in the third row, the count is 2.
                    Do While j <= GridViewStokBirimTanim.DataRowCount - 1
                        Dim la As String = GridViewStokBirimTanim.GetRowCellValue(j, e.Column.FieldName).ToString.Trim
                        If KTipi = la Then
                            i += 1
                        End If
                        j += 1
                    Loop
                    If i = 2 Then
                        Msg.Mesaj("Birim Kodu Belirtilmiş ...", True)
                        ' Clears the code in the focused row. This raises CellValueChanged again
                        ' with "", which skips the duplicate check.
                        GridViewStokBirimTanim.SetFocusedRowCellValue(e.Column, "")
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmTanimStkBirim_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' With unsaved edits, only OK lets the form close; any other answer cancels closing.
            ' With no edits, it always closes.
            If Bekle Then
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
End Class
