' A modal picker that lists stock groups no other group names as its parent, filtered by search
' text. It hands the chosen row back through Result. Load fills the grid and then applies the
' saved layout. Each edit of the search box re-runs List. Keyboard handlers pass focus between the
' box and the grid, wrap around at both ends, and let Enter pick a row the same way a double-click
' does.
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors.Controls
Imports ObredexCommon

Public Class FrmListStkGrup
    Public Class IResult
        Property GrpKod As String
        Property GrpAdı As String
        Property GrpAdı2 As String
        Property GrpAdı3 As String
        Property GrpOzkod As String
        Property GrpOzkod2 As String
        Property GrpOzkod3 As String
        Property GrpOzkod4 As String
        Property GrpOzkod5 As String
        Property GrpAcikla As String
        Property GrpAcikla2 As String
        Property GrpAcikla3 As String
        Property GrpAcikla4 As String
        Property GrpAcikla5 As String
        Property GrpUstKod As String
        Property GrpBirim As String
        Property GrpFlag As Integer
        Property StkGrpTedarikSure As Decimal
        Property StkGrpMinTedarikMiktar As Decimal
        Property StkGrpKaliteKontrol As Integer
        Property StkGrpSatinAlmaMaliyet As Decimal
    End Class
    ''' <summary>
    ''' Filled only by GridControl1_DoubleClick, one entry per pick, so the caller reads it once
    ''' ShowDialog returns OK.
    ''' </summary>
    Public Result As New List(Of IResult)
    Private Sub FrmListStkGrup_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim Grid As New Obredex.Views.Grid(GridView1)
            Grid.Indicator()
            List()
            Dim SaveRestore As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            SaveRestore.EventObject(GridView1, Name)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub List()
        Try
            ' NOT EXISTS keeps only groups whose code no row uses as STKGRPUSTKOD. The filter
            ' matches code plus a space plus name. Typing "ab*cd" becomes LIKE '%ab%cd%', and
            ' blank text gives '%%'. Single quotes are doubled so the typed text stays inside the
            ' literal.
            Islemler.Command.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TSTKGRUP T1 WITH(NOLOCK) WHERE NOT EXISTS (SELECT 1 FROM " & Islemler.SirketName & "..TSTKGRUP T2 WHERE T2.STKGRPUSTKOD = T1.STKGRPKOD) AND T1.STKGRPKOD + ' ' + T1.STKGRPADI LIKE '%' + '" & txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") & "'+'%'"
            ' Refills GridControl1 from the shared command.
            Obredex.Data.DataFill.View(Islemler.Command, GridControl1)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Dim Frm = New ObredexForms.FrmExport(GridView1, Name)
            Frm.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' Negative handles mean there is no data row to read, so nothing is added.
            If GridView1.FocusedRowHandle >= 0 Then
                Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                ' An empty (NULL) column is returned as "" or 0.
                Result.Add(New IResult With {.GrpKod = row("STKGRPKOD").ToString, .GrpAdı = row("STKGRPADI").ToString, .GrpAdı2 = row("STKGRPADI2").ToString, .GrpAdı3 = row("STKGRPADI3").ToString, .GrpOzkod = row("STKGRPOZKOD1").ToString, .GrpOzkod2 = row("STKGRPOZKOD2").ToString, .GrpOzkod3 = row("STKGRPOZKOD3").ToString, .GrpOzkod4 = row("STKGRPOZKOD4").ToString, .GrpOzkod5 = row("STKGRPOZKOD5").ToString, .GrpAcikla = row("STKGRPACIK1").ToString, .GrpAcikla2 = row("STKGRPACIK2").ToString, .GrpAcikla3 = row("STKGRPACIK3").ToString, .GrpAcikla4 = row("STKGRPACIK4").ToString, .GrpAcikla5 = row("STKGRPACIK5").ToString, .GrpUstKod = row("STKGRPUSTKOD").ToString, .GrpFlag = If(IsDBNull(row("STKGRPCALFLAG")), 0, row("STKGRPCALFLAG")), .GrpBirim = row("STKGRPBIRIM").ToString, .StkGrpKaliteKontrol = If(IsDBNull(row("STKGRPKALKONT")), 0, row("STKGRPKALKONT")), .StkGrpMinTedarikMiktar = If(IsDBNull(row("STKGRPMINTEDMIKTAR")), 0, row("STKGRPMINTEDMIKTAR")), .StkGrpSatinAlmaMaliyet = If(IsDBNull(row("STKGRPSATINALMALIMIT")), 0, row("STKGRPSATINALMALIMIT")), .StkGrpTedarikSure = If(IsDBNull(row("STKGRPTEDARIKSURE")), 0, row("STKGRPTEDARIKSURE"))})
                ' Setting DialogResult on a form shown with ShowDialog closes it, and the caller
                ' sees OK.
                DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Keys move focus between the grid and the search box.
    ''' </summary>
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                ' Up on the first row wraps to the last data row.
                If GridView1.FocusedRowHandle = 0 Then
                    GridView1.FocusedRowHandle = GridView1.DataRowCount - 1
                End If
            ElseIf e.KeyCode = Keys.Prior Then
                ' Page Up on the first row returns focus to the search box instead of wrapping.
                If GridView1.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next) And GridView1.FocusedRowHandle = GridView1.DataRowCount - 1 Then
                GridView1.FocusedRowHandle = 0
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter reuses the double-click path, so both pick a row the same way.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            ElseIf e.KeyCode <> Keys.Down And e.KeyCode <> Keys.Next And e.KeyCode <> Keys.Up And e.KeyCode <> Keys.Prior And e.KeyCode <> Keys.Enter Then
                txtAra.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The button shows Undo when the trimmed text is empty and Delete otherwise. List then
    ''' re-queries on every change.
    ''' </summary>
    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Undo
            Else
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Delete
            End If
            List()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then
                GridView1.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
