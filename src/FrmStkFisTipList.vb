' A picker dialog that lists rows from a join of STKFISTIP and STKGENFISTIP, filtered by three
' constructor flags and the txtara search text, and returns the chosen row. Load restores the grid
' layout, then calls Liste, and every text change in txtara calls Liste again. Picking a row by
' double-click, Enter or a single match adds an IResult to Result and sets DialogResult to OK,
' which closes the form when it is shown modally. The key handlers move focus between the search
' box and the grid and wrap the selection at either end.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Public Class FrmStkFisTipList
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString) : Private msg As New Messages(ApplicationName)
    Public Result As New List(Of IResult)
    ''' <summary>
    ''' A value of -1 (or any value of 0 or below for GcFlag) means no filter on that column; the
    ''' parameterless constructor keeps these defaults.
    ''' </summary>
    Dim GcFlag As Integer = 0, OzelFis As Integer = -1, DepoFlag As Integer = -1
    Public Class IResult
        Public Property FisTipNo As Integer
        Public Property FisTipKod As String
        Public Property FisTipAciklama As String
    End Class
    Public Sub New(_GcFlag As Integer, _OzelFis As Integer, _DepoFlag As Integer)
        InitializeComponent() : GcFlag = _GcFlag : OzelFis = _OzelFis : DepoFlag = _DepoFlag
    End Sub
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FrmStkFisTipList_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' A failure while restoring the layout is swallowed, so the list still loads.
        Try : Dim Seri As New SaveRestore(LayoutPath, KulKod) : Seri.EventObject(GridView1, Name) : Catch ex As Exception : End Try
        Liste()
    End Sub
    Public Sub Liste()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open() : Dim Cmd As New SqlCommand : Cmd.Connection = Baglan
            ' An unset flag compares the column with itself, e.g. OzelFis=-1 gives
            ' STKGENFTOZELFIS=STKGENFTOZELFIS, which is true for every non-null value, while
            ' OzelFis=2 gives STKGENFTOZELFIS=2.
            Cmd.CommandText = "select * from " & SirketName & "..STKFISTIP," & MasterName & "..STKGENFISTIP" & vbNewLine &
                "where STKFTONAY=1 and STKGENFTNO=STKFTNO AND STKGENFTOZELFIS=" & If(OzelFis = -1, "STKGENFTOZELFIS", OzelFis) & " and" & vbNewLine &
                "STKGENFTTIP=" & If(GcFlag <= 0, "STKGENFTTIP", GcFlag) & " AND" & vbNewLine &
                "STKGENFTDEPO=" & If(DepoFlag = -1, "STKGENFTDEPO", DepoFlag) & " and " & vbNewLine &
                "STKFTKOD + ' ' + STKFTACIKLAMA LIKE '%' + @Ara   +'%'"
            ' A typed '*' becomes the SQL wildcard '%', so "ab*c" matches any
            ' code-plus-description containing "ab" followed later by "c"; empty text gives '%%'
            ' and matches every row.
            Cmd.Parameters.AddWithValue("@Ara", Me.txtara.Text.Trim.Replace("*", "%"))
            Dim DA As New SqlDataAdapter(Cmd) : Dim DT As New DataTable : DA.Fill(DT) : Me.GridControl1.DataSource = DT

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            ' Exactly one match is picked at once, so narrowing the search to one row, or loading
            ' with only one row, closes the dialog.
            If DT.Rows.Count = 1 Then
                Me.GridView1.FocusedRowHandle = 0
                GridControl1_DoubleClick()
            End If
        Catch ex As Exception
            msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick() Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, for example when the grid is empty,
            ' so nothing is returned.
            If Me.GridView1.FocusedRowHandle >= 0 Then
                Dim Row = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
                ' Result is appended to and not cleared, so each pick adds one more entry.
                Me.Result.Add(New IResult With {.FisTipNo = Row("STKFTNO"), .FisTipKod = Row("STKFTKOD"), .FisTipAciklama = Row("STKFTACIKLAMA")})
                Me.DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
            msg.Hata(ex)
        End Try
    End Sub
    Private Sub FrmStkFisTipList_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
        Catch ex As Exception
            msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtara_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtara.ButtonClick
        Try
            Me.txtara.Text = ""
        Catch ex As Exception
            msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                ' Up on the first row wraps to the last row.
                If Me.GridView1.FocusedRowHandle = 0 Then
                    Me.GridView1.FocusedRowHandle = Me.GridView1.DataRowCount - 1
                End If
            ElseIf e.KeyCode = Keys.Prior Then
                If Me.GridView1.FocusedRowHandle = 0 Then
                    Me.txtara.Focus()
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next) And Me.GridView1.FocusedRowHandle = Me.GridView1.DataRowCount - 1 Then
                Me.GridView1.FocusedRowHandle = 0
            ElseIf e.KeyCode = Keys.Enter Then
                GridControl1_DoubleClick()
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            Else
                ' Any other key sends focus to the search box, so typing while in the grid goes to
                ' the search.
                If Not (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Or e.KeyCode = Keys.Enter) Then
                    Me.txtara.Focus()
                End If
            End If
        Catch ex As Exception
            msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtara.TextChanged
        Try
            If Me.txtara.Text.Trim = "" Then
                ' The button icon follows whether the box is empty; clicking the button clears the
                ' text, which fires this handler and reloads the full list.
                Me.txtara.Properties.Buttons(0).Kind = ButtonPredefines.Redo
            Else
                Me.txtara.Properties.Buttons(0).Kind = ButtonPredefines.Undo
            End If
            Me.Liste()
        Catch ex As Exception
            msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtara.KeyDown
        Try
            ' PageDown or Down leaves the search box for the grid.
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then Me.GridView1.Focus()
        Catch ex As Exception
            msg.Hata(ex)
        End Try
    End Sub
End Class
