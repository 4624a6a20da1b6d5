' Loads every row of the STKGRUP table in the company database into an editable grid, pads the
' grid with blank rows, and lets the user rewrite the whole table from the save button. Saving
' first validates all grid rows against each other. Then, inside one transaction, it deletes the
' table and re-inserts every row that has both a code and a name. A form-level flag records
' unsaved changes. Cell edits and Ctrl+Delete set it, a successful commit clears it, and the
' closing handler reads it to decide whether to ask before closing. Load and save share one
' connection, and each closes it first if it is still open.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views

Public Class FrmTanimStkGrup

    ''' <summary>
    ''' Built from the shared command's connection string; the load handler and the save handler
    ''' both open and close it.
    ''' </summary>
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    ''' <summary>
    ''' Unsaved-changes flag read by FormClosing. Deleting a row sets it by hand because a row
    ''' deletion does not raise CellValueChanged.
    ''' </summary>
    Dim Bekle As Boolean = False
    Dim Msg As New Messages(Islemler.ApplicationName)

    Sub New()
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim dt As New DataTable
        ' Lookup items for secMusFirTip: the integer id 1 to 3 is stored, and the numbered label
        ' is shown.
        dt.Columns.Add("id", GetType(Integer))
        dt.Columns.Add("name", GetType(String))

        ' Veri ekle
        dt.Rows.Add(1, "1-Hayır")
        dt.Rows.Add(2, "2-Evet")
        dt.Rows.Add(3, "3-Sor")

        ' RepositoryItemLookUpEdit'e bağla
        secMusFirTip.DataSource = dt
        secMusFirTip.ValueMember = "id"
        secMusFirTip.DisplayMember = "name"
        Bekle = False
    End Sub

    ''' <summary>
    ''' Wired to both the editor's and the grid's KeyDown, so the shortcuts work whether or not a
    ''' cell is being edited.
    ''' </summary>
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.EditorKeyDown, GridControl1.KeyDown
        Try
            ' Closing goes through FormClosing, so pending edits still trigger the prompt.
            If e.KeyCode = Keys.Escape Then Me.Close()
            If e.Control = True AndAlso e.KeyCode = Keys.Insert Then Views.Grid.ArayaSatir(GridViewStokGrupTanim)
            If e.Control = True AndAlso e.KeyCode = Keys.Delete Then GridViewStokGrupTanim.DeleteRow(GridViewStokGrupTanim.FocusedRowHandle) : Bekle = True

        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmTanimStkGrup_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim Result As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            Result.EventObject(GridViewStokGrupTanim, Me.Name)

            Dim Gr As New Grid(GridViewStokGrupTanim)
            Gr.VeriListeAyar(50)

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = Baglan
            ' WITH(NOLOCK) reads without waiting on locks. The database name comes from
            ' Islemler.SirketName, with the default schema given by "..".
            komut.CommandText = "select * from " & Islemler.SirketName & "..STKGRUP WITH(NOLOCK)"
            Dim dadadaSDData As New SqlDataAdapter(komut)
            Dim dataDT As New DataTable
            dadadaSDData.Fill(dataDT)
            GridControl1.DataSource = dataDT
            ' The parent-code column chooses among the codes in the grid.
            RepositoryItemLookUpEdit1.DataSource = New DataView(dataDT, "ISNULL(STKGRPKOD,'') <> ''", "STKGRPKOD", DataViewRowState.CurrentRows)
            RepositoryItemLookUpEdit1.ValueMember = "STKGRPKOD"
            RepositoryItemLookUpEdit1.DisplayMember = "STKGRPKOD"
            Baglan.Close()

            '---Bos satirlar olusturuluyor...
            For i As Integer = 0 To 30
                GridViewStokGrupTanim.AddNewRow()
            Next

            GridViewStokGrupTanim.FocusedRowHandle = 0
            GridViewStokGrupTanim.FocusedColumn = GridViewStokGrupTanim.Columns("STKGRPKOD")

        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' DataRowCount covers data rows only, so the loops below use indexes 0 to Index.
            Dim Index As Integer = GridViewStokGrupTanim.DataRowCount - 1

            For i As Integer = 0 To Index
                ' Rules for a row with a code: it needs a name, its parent must differ from its
                ' own code, its code must not appear in another row, and its parent must equal
                ' some other row's code. The first failing rule shows a message, focuses the
                ' offending row and stops the save.
                Dim Deger As String = GridViewStokGrupTanim.GetRowCellValue(i, "STKGRPKOD").ToString.Trim
                Dim UstKod As String = GridViewStokGrupTanim.GetRowCellValue(i, "STKGRPUSTKOD").ToString.Trim
                Dim Adi As String = GridViewStokGrupTanim.GetRowCellValue(i, "STKGRPADI").ToString.Trim
                If Deger <> "" Then
                    If Adi = "" Then
                        Msg.Mesaj("Lütfen Grup Adı Giriniz ...", True)
                        GridViewStokGrupTanim.FocusedRowHandle = i
                        Exit Sub
                    End If
                    If UstKod = Deger Then
                        Msg.Mesaj("Üst Kod İle Grup Kodu Aynı Olamaz ...", True)
                        GridViewStokGrupTanim.FocusedRowHandle = i
                        Exit Sub
                    End If
                    Dim Say As Integer = 0
                    For j As Integer = 0 To Index
                        If Not j = i Then
                            Dim Deger2 As String = GridViewStokGrupTanim.GetRowCellValue(j, "STKGRPKOD").ToString.Trim
                            Dim UstKod2 As String = GridViewStokGrupTanim.GetRowCellValue(j, "STKGRPUSTKOD").ToString.Trim
                            If Deger2 <> "" Then
                                ' For a duplicate, focus goes to the other row j, not to row i.
                                If Deger = Deger2 Then
                                    Msg.Mesaj("Grup Kodu Daha Önce Kullanılmış ...", True)
                                    GridViewStokGrupTanim.FocusedRowHandle = j
                                    Exit Sub
                                End If
                            End If
                            ' Blank rows also count here. A row with code "10" and an empty parent
                            ' passes, because the padding rows have empty codes. With parent "1",
                            ' it passes only if another row has code "1".
                            If Deger2 = UstKod Then
                                Say += 1
                            End If
                        End If
                    Next
                    If Say = 0 Then
                        Msg.Mesaj(UstKod & " Belirtilen Üst Koda Ait Grup Kodu Bulunamadı ...", True)
                        GridViewStokGrupTanim.FocusedRowHandle = i
                        Exit Sub
                    End If
                Else
                    ' A row that has a name but no code is rejected. A fully empty row is ignored.
                    If Adi <> "" Then
                        Msg.Mesaj("Lütfen Grup Kodu Giriniz ...", True)
                        GridViewStokGrupTanim.FocusedRowHandle = i
                        Exit Sub
                    End If
                End If
            Next

            ' Anything other than OK cancels the save, and nothing is written.
            If Not Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then Exit Sub

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Komut1 As New SqlCommand
            Komut1.Connection = Baglan
            ' The delete and every insert share this transaction, so a failure anywhere rolls the
            ' table back to its previous contents.
            Dim Tran As SqlTransaction = Baglan.BeginTransaction
            Komut1.Transaction = Tran
            Dim dtr As SqlDataReader = Nothing

            Try

                ' The table is cleared and rebuilt from the grid, so rows removed in the grid
                ' disappear from the database.
                Komut1.CommandText = "delete from " & Islemler.SirketName & "..STKGRUP"
                Komut1.ExecuteNonQuery()
                Dim Count As Integer = 0
                For i As Integer = 0 To GridViewStokGrupTanim.DataRowCount - 1
                    ' After validation, this only filters out the empty padding rows.
                    If (GridViewStokGrupTanim.GetRowCellValue(i, "STKGRPKOD").ToString.Trim <> "") And (GridViewStokGrupTanim.GetRowCellValue(i, "STKGRPADI").ToString.Trim <> "") Then
                        Count = Count + 1
                        Komut1.CommandText = "INSERT INTO " & Islemler.SirketName & "..STKGRUP(STKGRPKOD,STKGRPADI,STKGRPADI2,STKGRPADI3,STKGRPOZKOD1,STKGRPOZKOD2,STKGRPOZKOD3,STKGRPOZKOD4,STKGRPOZKOD5,STKGRPACIK1,STKGRPACIK2,STKGRPACIK3,STKGRPACIK4,STKGRPACIK5,STKGRPUSTKOD,STKGRPCALFLAG)
VALUES(@STKGRPKOD,@STKGRPADI,@STKGRPADI2,
@STKGRPADI3,@STKGRPOZKOD1,@STKGRPOZKOD2,
@STKGRPOZKOD3,@STKGRPOZKOD4,@STKGRPOZKOD5,
@STKGRPACIK1,@STKGRPACIK2,@STKGRPACIK3,
@STKGRPACIK4,@STKGRPACIK5,@STKGRPUSTKOD,
@STKGRPCALFLAG)"
                        ' The command is reused for each row, so the previous row's parameters
                        ' must be removed before new ones are added.
                        Komut1.Parameters.Clear()
                        For Each Alan As String In {"STKGRPKOD", "STKGRPADI", "STKGRPADI2", "STKGRPADI3", "STKGRPOZKOD1", "STKGRPOZKOD2", "STKGRPOZKOD3", "STKGRPOZKOD4", "STKGRPOZKOD5", "STKGRPACIK1", "STKGRPACIK2", "STKGRPACIK3", "STKGRPACIK4", "STKGRPACIK5", "STKGRPUSTKOD", "STKGRPCALFLAG"}
                            ' Every column is sent as trimmed text. A DBNull cell becomes an empty
                            ' string, not NULL.
                            Komut1.Parameters.AddWithValue("@" & Alan, GridViewStokGrupTanim.GetRowCellValue(i, Alan).ToString.Trim)
                        Next
                        Komut1.ExecuteNonQuery()

                    Else

                    End If
                Next
                Tran.Commit()
                ' Cleared only after a successful commit, so a failed save keeps the close prompt
                ' active.
                Bekle = False

                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj(Msg.Saved, False)
                GridViewStokGrupTanim.FocusedRowHandle = 0

            Catch ex As Exception
                ' Undoes the delete as well as any inserts already run.
                Tran.Rollback()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(ex)
            End Try

        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewStokGrupTanim.CellValueChanged
        Try
            ' Any cell edit, including in the padding rows, marks the form as changed.
            Bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmTanimStkGrup_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The prompt appears only when there are unsaved changes. OK lets the form close
            ' without saving; any other answer keeps the form open.
            If Bekle Then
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
End Class
