' Lists STKDETAY rows of one detail type (`en`) in a grid, either for all stock codes or only for
' the one passed to the constructor. On load, the form sets captions, runs `Liste` and restores
' the saved grid layout. Every edit of the search box runs the query again. Double-click or Enter
' on a row either adds an `IResult` and closes with OK when opened as a dialog, or opens
' `FrmStkKart2` for the row's STKDETBKOD. Key handlers move focus between the search box and the
' grid.
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Views
Imports ObredexCommon.Obredex
Imports ObredexCommon
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Public Class FrmListStkDet
    ''' <summary>
    ''' Passing a stock code limits the list to rows whose STKDETSKOD equals it.
    ''' </summary>
    Public Sub New(ByVal _StkKod As String, ByVal _en As Enums.Eta.StokDetayTip, ByVal _FormDialog As Boolean)
        InitializeComponent()
        StkKod = _StkKod : en = _en : FormDialog = _FormDialog
    End Sub
    ''' <summary>
    ''' Without a code, `StkKod` stays empty, so `Liste` uses the all-rows query.
    ''' </summary>
    Public Sub New(ByVal _en As Enums.Eta.StokDetayTip, ByVal _FormDialog As Boolean)
        InitializeComponent()
        en = _en : FormDialog = _FormDialog
    End Sub
    ''' <summary>
    ''' Filled only in dialog mode, one entry per confirmed row; nothing here ever clears it.
    ''' </summary>
    Public Result As New List(Of IResult)
    Dim StkKod As String = "", en As Eta.StokDetayTip
    Dim Msg As New Editors.Messages(Islemler.ApplicationName), FormDialog As Boolean = False
    Private Sub FrmListStkDet_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Any other `en` value keeps the designer caption, which then also feeds the window
            ' title.
            If en = Eta.StokDetayTip.Benzer Then
                GridColumn1.Caption = "Benzer Kod"
            ElseIf en = Eta.StokDetayTip.Ozdes Then
                GridColumn1.Caption = "Özdeş Kod"
            ElseIf en = Eta.StokDetayTip.Alterantif Then
                GridColumn1.Caption = "Alternatif Kod"
            End If
            Me.Text = GridColumn1.Caption + " Listesi"
            Liste()
            Dim SaveRest As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            ' The layout key joins the form name with the numeric `en`, so each detail type keeps
            ' its own layout; for a value of 2 the key is the name followed by 2.
            SaveRest.EventObject(GridViewListStkDet, Name & CInt(en))
            Dim vGrid As New Views.Grid(GridViewListStkDet)
            vGrid.ListeAyar(50, True)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Sub Liste()
        Try
            If StkKod = "" Then
                ' STKCINSI comes from the STKKART row of STKDETSKOD, and the search matches both
                ' codes and that value joined together. A typed `*` becomes `%` and quotes are
                ' doubled, so "AB*12" gives LIKE '%AB%12%'.
                Islemler.Command.CommandText = "SELECT * FROM (select *," + vbNewLine +
                "(SELECT TOP 1 STKCINSI FROM " + Islemler.SirketName + "..STKKART WITH(NOLOCK) WHERE STKKOD=STKDETSKOD) AS STKCINSI FROM " + Islemler.SirketName + "..STKDETAY with(nolock) )SS" + vbNewLine +
                "WHERE STKDETBKOD + '' + STKDETSKOD + '' + ISNULL(SS.STKCINSI,'')  LIKE '%'+ '" + txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") + "' + '%' and STKDETTIP=" & CInt(en)
                colStkCinsi.Visible = True
                colStkKod.Visible = True
            Else
                ' Here STKKART joins on STKDETBKOD, so STKCINSI describes the detail code, and
                ' only STKDETBKOD is searched.
                Islemler.Command.CommandText = "select * FROM " + Islemler.SirketName + "..STKDETAY" + vbNewLine +
                "WITH(NOLOCK) " + vbNewLine +
                "LEFT JOIN " + Islemler.SirketName + "..STKKART WITH(NOLOCK) ON(STKDETAY.STKDETBKOD=STKKART.STKKOD)" + vbNewLine +
                "WHERE STKDETBKOD LIKE '%'+ '" + txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") + "' + '%' " + vbNewLine +
                "AND STKDETSKOD='" + StkKod.Replace("'", "''") + "' AND STKDETTIP=" & CInt(en)
                ' Every row shares the same STKDETSKOD, so the code columns are hidden.
                colStkCinsi.Visible = False
                colStkKod.Visible = False
            End If
            DataFill.View(Islemler.Command, GridControl1)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Dim Frm = New ObredexForms.FrmExport(GridViewListStkDet, Name)
            Frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' Negative handles mean no data row is focused, so nothing happens.
            If Not GridViewListStkDet.FocusedRowHandle < 0 Then
                Dim drow As DataRow = GridViewListStkDet.GetDataRow(GridViewListStkDet.FocusedRowHandle)
                Dim StkKod = drow("STKDETSKOD").ToString.Trim
                Dim DetayKod = drow("STKDETBKOD").ToString.Trim
                ' Both queries return STKCINSI, so this lookup works in either mode.
                Dim DetayCins = drow("STKCINSI").ToString.Trim
                If FormDialog Then
                    Dim rlt = New IResult() With {
                        .DetayKod = DetayKod, .StkKod = StkKod, .TipNo = drow("STKDETTIP"), .DetayCins = DetayCins
                        }
                    Result.Add(rlt)
                    ' Setting `DialogResult` closes the modal form, and the caller then reads
                    ' `Result`.
                    DialogResult = DialogResult.OK
                Else
                    Dim Frm As New FrmStkKart2
                    Frm.Eski(DetayKod)
                    Frm.ShowDialog()
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub TxtAra_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtAra.ButtonClick
        Try
            ' Clearing the text raises `TextChanged`, which updates the button and lists again.
            txtAra.Text = ""
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Up on the first row wraps to the last row.
            If e.KeyCode = Keys.Up Then
                If GridViewListStkDet.FocusedRowHandle = 0 Then GridViewListStkDet.FocusedRowHandle = GridViewListStkDet.DataRowCount - 1
            ElseIf e.KeyCode = Keys.PageUp Then
                ' PageUp on the first row returns focus to the search box.
                If GridViewListStkDet.FocusedRowHandle = 0 Then txtAra.Focus()
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown) And GridViewListStkDet.FocusedRowHandle = GridViewListStkDet.DataRowCount - 1 Then
                GridViewListStkDet.FocusedRowHandle = 0
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter runs the same selection path as a double-click.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            ElseIf e.KeyCode <> Keys.Down And e.KeyCode <> Keys.PageDown And e.KeyCode <> Keys.Up And e.KeyCode <> Keys.PageUp And e.KeyCode <> Keys.Enter Then
                txtAra.Focus()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Redo
            Else
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Undo
            End If
            ' The database is queried again on every keystroke.
            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down or PageDown leaves the search box for the grid.
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Then : GridViewListStkDet.Focus()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Holds one chosen row; `TipNo` takes STKDETTIP.
    ''' </summary>
    Public Class IResult
        Public Property DetayKod As String
        Public Property DetayCins As String
        Public Property StkKod As String
        Public Property TipNo As Integer
    End Class
End Class
