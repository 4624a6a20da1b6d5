' Maintains groups of stock feature rows in the company's TSTKGENOZELLIK table, where each group
' shares one heading value (STKGENOZBASLIK). GridControl1 lists the distinct headings through
' Liste. Double-clicking a heading loads its rows into UrunOzellikGridView through Eski, and Yeni
' gives an empty editing grid instead. Saving deletes every row under the heading held in
' txtEskiBaslik and inserts the grid rows under the current heading, all in one transaction.
' txtEskiBaslik ties loading, saving and deleting together, and Bekle records unsaved edits so
' closing, New and reloading can ask first.
Imports ObredexCommon

Public Class FrmStkOzellik
    ''' <summary>
    ''' Shared by every method. Each one closes it if it is open and then reopens it, so none
    ''' depends on the state another left behind.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public komut As New SqlClient.SqlCommand
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' Starts False, so an untouched form closes without a prompt. Save, load, New and delete each
    ''' set it back to False.
    ''' </summary>
    Dim Bekle As Boolean = False
    Public Sub New()
        ' Bu çağrı tasarımcı tarafından gereklidir.
        InitializeComponent()
        ' InitializeComponent() çağrısından sonra gerekli ilk başlatma işlemlerini yapınız.
        XtraUserControl18.Parameters(UrunOzellikGridView)
        Dim gr As New Obredex.Views.Grid(UrunOzellikGridView)
        gr.VeriListeAyar(50)
        Dim gr1 As New Obredex.Views.Grid(GridView1)
        gr1.ListeAyar(50, True)
        ' Fills the heading list while the form is built, so the list is populated on first
        ' display.
        Liste()
        ' Both grids are registered with SaveRestore under the form's name, using the layout path
        ' and user code from Islemler.
        Dim Save As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
        Save.EventObject(UrunOzellikGridView, MyBase.Name)
        Save.EventObject(GridView1, MyBase.Name)
        txtOzellikBaslik.Focus()
    End Sub
    Sub Liste()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlClient.SqlCommand
            komut.Connection = Baglan
            ' GROUP BY returns one row per distinct heading. WITH(NOLOCK) reads without waiting on
            ' locks, so the list can include rows that are not yet committed.
            komut.CommandText = "SELECT STKGENOZBASLIK FROM " & Islemler.SirketName & "..TSTKGENOZELLIK WITH(NOLOCK) GROUP BY STKGENOZBASLIK"
            Dim sorgu As New SqlClient.SqlDataAdapter(komut)
            Dim dt As New DataTable
            sorgu.Fill(dt)
            GridControl1.DataSource = dt
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            ' Moving focus off every row ends any pending cell edit. Clearing the filters makes
            ' DataRowCount cover all rows, not just the visible ones.
            UrunOzellikGridView.FocusedRowHandle = -1
            UrunOzellikGridView.ClearFindFilter()
            UrunOzellikGridView.ClearColumnsFilter()
            If txtOzellikBaslik.Text.Trim = "" Then Msg.Mesaj("Lütfen Özellik Başlığı Giriniz", True) : Exit Sub
            ' Continues only when the user answers OK.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then Else Exit Sub
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlClient.SqlCommand
            komut.Connection = Baglan
            Dim ts As SqlClient.SqlTransaction = Baglan.BeginTransaction
            komut.Transaction = ts
            Try
                ' A changed heading is handled as delete-then-reinsert. For example, a group
                ' loaded as "Renk" and saved as "Renk2" loses all its "Renk" rows, and the grid
                ' rows are written under "Renk2". An empty txtEskiBaslik means a new group, so
                ' nothing is deleted.
                If txtEskiBaslik.Text <> "" Then
                    komut.CommandText = "DELETE FROM " & Islemler.SirketName & "..TSTKGENOZELLIK WHERE STKGENOZBASLIK=@Baslik"
                    komut.Parameters.Clear()
                    komut.Parameters.AddWithValue("@Baslik", txtEskiBaslik.Text.Trim)
                    komut.ExecuteNonQuery()
                End If
                If UrunOzellikGridView.DataRowCount = 0 Then
                Else
                    Dim i As Integer
                    For i = 0 To UrunOzellikGridView.DataRowCount - 1
                        ' Rows whose STKGENOZELLIK is empty are skipped. This drops the blank
                        ' padding rows that Eski and Yeni add.
                        Dim Aciklama As String = If(UrunOzellikGridView.GetRowCellValue(i, "STKGENOZELLIK").ToString = "", "", UrunOzellikGridView.GetRowCellValue(i, "STKGENOZELLIK").ToString)
                        If Aciklama <> "" Then
                            komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..TSTKGENOZELLIK(STKGENOZBASLIK,STKGENOZDEGER,STKGENOZDEGER2,
STKGENOZDEGER3,STKGENOZDEGER4,STKGENOZDEGER5,STKGENOZELLIK)
VALUES (@Baslik,@Deger,
@Deger2,
@Deger3,
@Deger4,
@Deger5,
@Ozellik)"
                            komut.Parameters.Clear()
                            komut.Parameters.AddWithValue("@Baslik", txtOzellikBaslik.Text.Trim)
                            ' Every value is trimmed before saving. A DBNull cell becomes an empty
                            ' string through ToString.
                            komut.Parameters.AddWithValue("@Deger", UrunOzellikGridView.GetRowCellValue(i, "STKGENOZDEGER").ToString.Trim)
                            komut.Parameters.AddWithValue("@Deger2", UrunOzellikGridView.GetRowCellValue(i, "STKGENOZDEGER2").ToString.Trim)
                            komut.Parameters.AddWithValue("@Deger3", UrunOzellikGridView.GetRowCellValue(i, "STKGENOZDEGER3").ToString.Trim)
                            komut.Parameters.AddWithValue("@Deger4", UrunOzellikGridView.GetRowCellValue(i, "STKGENOZDEGER4").ToString.Trim)
                            komut.Parameters.AddWithValue("@Deger5", UrunOzellikGridView.GetRowCellValue(i, "STKGENOZDEGER5").ToString.Trim)
                            komut.Parameters.AddWithValue("@Ozellik", UrunOzellikGridView.GetRowCellValue(i, "STKGENOZELLIK").ToString.Trim)
                            komut.ExecuteNonQuery()
                        End If
                    Next
                End If
                ' Commits only after the delete and all inserts succeed. Any failure rolls back,
                ' which also restores the deleted rows of the old heading.
                ts.Commit()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj(Msg.Saved, False)
                ' Reloads what was just saved and sets txtEskiBaslik to the new heading, so the
                ' next save replaces these rows.
                Eski(txtOzellikBaslik.Text.Trim)
                Bekle = False
            Catch ex As Exception
                Try
                    ' The rollback has its own Try so that a rollback failure cannot hide the
                    ' original error reported below.
                    ts.Rollback()
                Catch ex1 As Exception

                End Try
                Msg.Hata(ex)
            End Try
            ' Runs after both success and failure, so the connection is closed either way.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Sub Eski(Baslik As String)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlClient.SqlCommand
            komut.Connection = Baglan
            ' SELECT * gives the grid every table column, including the STKGENOZDEGER to
            ' STKGENOZDEGER5 columns that the save reads.
            komut.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TSTKGENOZELLIK WITH(NOLOCK) WHERE STKGENOZBASLIK=@Baslik"
            komut.Parameters.AddWithValue("@Baslik", Baslik)
            Dim sorgu As New SqlClient.SqlDataAdapter(komut)
            Dim dt As New DataTable
            sorgu.Fill(dt)
            UrunOzellikGridControl.DataSource = dt
            ' Setting these texts fires TextChanged, which sets Bekle to True. That is why Bekle
            ' is cleared afterwards.
            txtOzellikBaslik.Text = Baslik
            txtEskiBaslik.Text = Baslik
            Liste()
            Bekle = False
            ' Adds 11 blank rows (0 to 10) for new entries. Rows left blank are not saved.
            For j As Integer = 0 To 10
                UrunOzellikGridView.AddNewRow()
            Next
            txtOzellikBaslik.Focus()
            UrunOzellikGridView.FocusedRowHandle = 0
            ' Cleared again after the rows are added, so loading alone never counts as an unsaved
            ' change.
            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Sub Yeni()
        Try
            Liste()
            ' Clearing the heading fires TextChanged. Bekle is reset at the end of this method.
            txtOzellikBaslik.Text = ""
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlClient.SqlCommand
            komut.Connection = Baglan
            ' WHERE 1=0 returns no rows but keeps the table's columns, so the grid gets an empty
            ' table with the layout the save expects.
            komut.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TSTKGENOZELLIK WITH(NOLOCK) WHERE 1=0"
            Dim sorgu As New SqlClient.SqlDataAdapter(komut)
            Dim dt As New DataTable
            sorgu.Fill(dt)
            UrunOzellikGridControl.DataSource = dt
            ' An empty old heading makes the next save insert only, with no delete.
            txtEskiBaslik.Text = ""
            ' Adds 21 blank entry rows (0 to 20).
            For j As Integer = 0 To 20
                UrunOzellikGridView.AddNewRow()
            Next
            txtOzellikBaslik.Focus()
            UrunOzellikGridView.FocusedRowHandle = 0
            UrunOzellikGridView.ClearFindFilter()
            UrunOzellikGridView.ClearColumnsFilter()
            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub FrmStkOzellik_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Bekle = True Then
                ' With unsaved edits, OK lets the form close without saving. Any other answer
                ' cancels the close.
                If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then e.Cancel = False Else e.Cancel = True
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub FrmStkOzellik_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            ' The prompt appears only when Bekle is True. Any answer other than OK leaves the form
            ' unchanged.
            If Bekle = True Then If Msg.Sor(Msg.AskNew, True) = DialogResult.OK Then Else Exit Sub
            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            ' Only a loaded heading can be deleted. A new, unsaved group has an empty
            ' txtEskiBaslik.
            If txtEskiBaslik.Text <> "" Then
                If Msg.Sor(Msg.AskDelete, True) = DialogResult.OK Then Else Exit Sub
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim komut As New SqlClient.SqlCommand
                komut.Connection = Baglan
                ' The count lets a heading that no longer has rows be reported instead of being
                ' deleted silently.
                komut.CommandText = "SELECT COUNT(*) FROM " & Islemler.SirketName & "..TSTKGENOZELLIK WITH(NOLOCK) WHERE STKGENOZBASLIK=@Baslik"
                komut.Parameters.AddWithValue("@Baslik", txtEskiBaslik.Text.Trim)
                Dim ar As Integer = CInt(komut.ExecuteScalar)
                If ar = 0 Then Msg.Mesaj("Belirtmiş Olduğunuz Özellik Başlığı Listede Bulunamadı ...", True) : Exit Sub
                ' Reuses the same command, so the @Baslik parameter added above still applies.
                ' This delete runs outside any transaction.
                komut.CommandText = "DELETE FROM " & Islemler.SirketName & "..TSTKGENOZELLIK WHERE STKGENOZBASLIK=@Baslik"
                komut.ExecuteNonQuery()
                Msg.Mesaj(Msg.Deleted, False)
                Bekle = False
                ' Yeni refreshes the heading list and clears the editor after the delete.
                Yeni()
            Else
                Msg.Mesaj("Lütfen Önce Özellik Seçiniz", True) : Exit Sub
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GridControl1_DoubleClick(sender As Object, e As System.EventArgs) Handles GridControl1.DoubleClick
        Try
            ' Negative handles mean no data row is focused, so nothing loads. Errors in this
            ' handler are swallowed without a message.
            If GridView1.FocusedRowHandle >= 0 Then
                If Bekle = True Then If Msg.Sor(Msg.AskNew, True) = DialogResult.OK Then Else Exit Sub
                Eski(GridView1.GetFocusedRowCellValue("STKGENOZBASLIK").ToString.Trim)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtOzellikBaslik_TextChanged(sender As Object, e As System.EventArgs) Handles txtOzellikBaslik.TextChanged
        Try
            ' Bekle marks unsaved changes. It is checked on close, on New and on loading a heading.
            Bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Any cell edit in the feature grid marks the form as having unsaved changes.
    ''' </summary>
    Private Sub UrunOzellikGridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles UrunOzellikGridView.CellValueChanged
        Try
            Bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
