' Edits the rows of the BARKODBOY table, in the database named by SirketName, through a DevExpress
' grid. liste reads the whole table into a new DataTable and binds it to the grid; it runs on load
' and from the refresh button. The save button deletes every stored row and inserts the grid rows
' again inside one transaction. Both paths share the Baglan connection, closing it if open and
' reopening it before their commands. The other buttons act on the grid or close the form, and
' nothing reaches the database until save.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.SqlClient
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports ObredexForms

Public Class FrmBarkodGramajTanim

    ''' <summary>
    ''' Shared by liste and the save handler. Each closes it when it is open and opens it again, so
    ''' neither runs over a connection left open by the other.
    ''' </summary>
    Public Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Public komut As New SqlCommand()

    Public Msg As New Messages(ApplicationName)

    Dim Bekle As Boolean = False

    Private Sub GridViewBarkodGramaj_CustomColumnDisplayText(ByVal sender As Object, ByVal e As CustomColumnDisplayTextEventArgs) Handles GridViewBarkodGramaj.CustomColumnDisplayText
        Try
            ' BARBOYNO is shown as the row's position in the data source plus one, whatever is
            ' stored, so the first loaded row reads 1 and the third reads 3. The save reads the
            ' cell value, not this text.
            If (e.Column.FieldName = "BARBOYNO") Then
                e.DisplayText = (e.ListSourceRowIndex + 1).ToString
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Public Sub liste()
        Try
            If Baglan.State = ConnectionState.Open Then : Baglan.Close() : End If
            Baglan.Open()
            Dim Liste As New SqlCommand
            Liste.Connection = Baglan
            ' NOLOCK lets the read go ahead without waiting on other sessions' locks, so it may
            ' also see uncommitted rows.
            Liste.CommandText = "SELECT * FROM " & SirketName & "..BARKODBOY WITH(NOLOCK)"
            Dim DtAdapter As New SqlDataAdapter(Liste)
            Dim Dt As New DataTable
            DtAdapter.Fill(Dt)
            ' Binding a fresh table drops any unsaved grid edits, which is how the refresh button
            ' discards changes.
            GrdControlBarkodGramaj.DataSource = Dt

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmBarkodGramajTanim_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The saved layout for this user and form name is applied before the grid is set up
            ' and filled.
            Dim Restore As New SaveRestore(LayoutPath, KulKod)
            Restore.EventObject(GridViewBarkodGramaj, MyBase.Name)

            Dim Genel = New Grid(Me.GridViewBarkodGramaj)
            Genel.VeriListeAyar(50)
            Call liste()

            Dim Diger = New Grid(Me.GridViewBarkodGramaj)
            Diger.Indicator(45)
            Diger.EditSettings()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Dim Tran As SqlTransaction = Nothing
        Try
            ' Declining the confirmation leaves both the database and the grid untouched.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then

                ' Moving focus off the current row makes the grid post its pending edit. Clearing
                ' the column and find filters makes DataRowCount, and the handles 0 to
                ' DataRowCount-1, cover every row rather than only the filtered ones.
                GridViewBarkodGramaj.FocusedRowHandle = -1
                GridViewBarkodGramaj.ClearColumnsFilter()
                GridViewBarkodGramaj.ClearFindFilter()

                If Baglan.State = ConnectionState.Open Then : Baglan.Close() : End If
                Baglan.Open()
                Dim Liste As New SqlCommand
                Liste.Connection = Baglan
                ' Saving replaces the whole table with the grid contents. The delete and the
                ' inserts share one transaction, so a failing row leaves the old table in place.
                Tran = Baglan.BeginTransaction
                Liste.Transaction = Tran
                Liste.CommandText = "Delete from " & SirketName & "..BARKODBOY"
                Liste.ExecuteNonQuery()
                Dim Kayit As Integer = 0
                For I As Integer = 0 To GridViewBarkodGramaj.DataRowCount - 1
                    ' A row with a blank description gets a message and is not inserted, and the
                    ' loop carries on. Because the table was already emptied, that row is absent
                    ' after the commit.
                    If GridViewBarkodGramaj.GetRowCellValue(I, "BARBOYACIKLAMA").ToString.Trim = "" Then
                        Msg.Mesaj("Lütfen Barkod Ön Takısını Doldurunuz ...", True)
                    Else
                        Kayit = Kayit + 1

                        Liste.CommandText = "INSERT INTO " & SirketName & "..BARKODBOY(BARBOYNO,BARBOYACIKLAMA,BARBOYSKBAS," & vbCrLf &
                                            "BARBOYSKBOY,BARBOY1BAS,BARBOY1BOY,BARBOY2BAS,BARBOY2BOY)" & vbCrLf &
                                            "VALUES(@BARBOYNO,@BARBOYACIKLAMA," & vbCrLf &
                                            "@BARBOYSKBAS,@BARBOYSKBOY," & vbCrLf &
                                            "@BARBOY1BAS,@BARBOY1BOY," & vbCrLf &
                                            "@BARBOY2BAS,@BARBOY2BOY)"
                        ' The same command object is reused for every row, so the previous row's
                        ' parameters must be removed before this row's are added.
                        Liste.Parameters.Clear()
                        ' Every value is sent as text, so an empty DBNull cell goes in as an empty
                        ' string.
                        Liste.Parameters.AddWithValue("@BARBOYNO", GridViewBarkodGramaj.GetRowCellValue(I, "BARBOYNO").ToString)
                        Liste.Parameters.AddWithValue("@BARBOYACIKLAMA", GridViewBarkodGramaj.GetRowCellValue(I, "BARBOYACIKLAMA").ToString)
                        Liste.Parameters.AddWithValue("@BARBOYSKBAS", GridViewBarkodGramaj.GetRowCellValue(I, "BARBOYSKBAS").ToString)
                        Liste.Parameters.AddWithValue("@BARBOYSKBOY", GridViewBarkodGramaj.GetRowCellValue(I, "BARBOYSKBOY").ToString)
                        Liste.Parameters.AddWithValue("@BARBOY1BAS", GridViewBarkodGramaj.GetRowCellValue(I, "BARBOY1BAS").ToString)
                        Liste.Parameters.AddWithValue("@BARBOY1BOY", GridViewBarkodGramaj.GetRowCellValue(I, "BARBOY1BOY").ToString)
                        Liste.Parameters.AddWithValue("@BARBOY2BAS", GridViewBarkodGramaj.GetRowCellValue(I, "BARBOY2BAS").ToString)
                        Liste.Parameters.AddWithValue("@BARBOY2BOY", GridViewBarkodGramaj.GetRowCellValue(I, "BARBOY2BOY").ToString)
                        Liste.ExecuteNonQuery()
                    End If

                Next
                ' The commit comes only after all rows are processed. Any exception before it
                ' reaches the catch block and the rollback.
                Tran.Commit()
                Msg.Mesaj(Msg.Saved, False)
                Baglan.Close()
            Else
                Exit Sub
            End If
        Catch ex As Exception
            ' After Commit or Rollback the transaction's Connection is Nothing. An error raised
            ' after the commit, such as while showing the message or closing, therefore does not
            ' try to roll back a finished transaction.
            If Tran IsNot Nothing AndAlso Tran.Connection IsNot Nothing Then Tran.Rollback()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            Grid.ArayaSatir(GridViewBarkodGramaj)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            If GridViewBarkodGramaj.FocusedRowHandle >= 0 Then
                ' Only a real data row is removed, and a negative handle such as no focus is
                ' ignored. The removal reaches the database only when the grid is saved.
                GridViewBarkodGramaj.DeleteRow(GridViewBarkodGramaj.FocusedRowHandle)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles BarButtonItem8.ItemClick

        Try
            ' liste catches and reports its own errors, so this handler only sees failures outside
            ' that call.
            liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            GridViewBarkodGramaj.BestFitColumns()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            Dim Frm As New FrmExport(Me.GridViewBarkodGramaj, MyBase.Name)
            Frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs)
        Try
            Dim Frm As New FrmImports(Me.GridViewBarkodGramaj, MyBase.Name)
            Frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem6.ItemClick
    End Sub

End Class
