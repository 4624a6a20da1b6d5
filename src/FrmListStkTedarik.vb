' Lists supplier-stock records from STKTEDARIK, each with its stock description looked up in
' STKKART, filtered by the search box and optionally limited to one stock code. Load runs Liste
' and restores the saved grid layout, and every change to the search text runs Liste again. Enter
' or a double-click on a row either adds that row to Result and closes the form with OK in dialog
' mode, or opens the stock card for the row's stock code. The key handlers move focus between the
' search box and the grid and wrap selection around at the list ends.
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Views
Imports ObredexForms

Public Class FrmListStkTedarik

    ''' <summary>
    ''' Holds one picked row; every value is stored as a string from ToString, so a DBNull column
    ''' becomes an empty string.
    ''' </summary>
    Public Class IResult
        Public Property TedarikciStokKod As String
        Public Property StkKod As String

        Public Property TedarikciKodu As String
        Public Property StkCins As String

        Public Property TedarikGun As String
        Public Property TedarikMinMiktar As String
        Public Property TedarikMaxMiktar As String
    End Class

    ''' <summary>
    ''' Filled only in dialog mode, for the caller to read after an OK result; each pick appends an
    ''' entry and the list is never cleared.
    ''' </summary>
    Public Result As List(Of IResult) = New List(Of IResult)()

    ''' <summary>
    ''' Empty means every stock code is listed; this value also chooses the layout key and which
    ''' columns are shown.
    ''' </summary>
    Private StkKod As String = ""
    Dim Msg As New Messages(ApplicationName)
    Dim FormDialog As Boolean = False


    Public Sub New(_StkKod As String, _FormDialog As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        StkKod = _StkKod
        FormDialog = _FormDialog
    End Sub


    Public Sub New(_FormDialog As Boolean)
        InitializeComponent()
        FormDialog = _FormDialog
    End Sub

    Private Sub FrmListStkTedarik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Liste()

            'Layoutları kaydet
            Dim Layout1 As New SaveRestore(LayoutPath, KulKod)
            ' The key ends in "-0" for the all-stocks list and "-1" for the single-stock list, so
            ' each column set keeps its own saved layout.
            Layout1.EventObject(GridViewStkTedarik, Me.Name & If(StkKod = "", "-0", "-1"))

            'GridView Acilis Ayarlari
            Dim gv As New Grid(GridViewStkTedarik)
            gv.ListeAyar(50, False)

        Catch fff As Exception
            Msg.Hata(fff)
        End Try
    End Sub

    Sub Liste()
        Try

            ' The search text is trimmed, "*" becomes the SQL wildcard "%" and single quotes are
            ' doubled; typing "ab*12" gives LIKE '%ab%12%'. It is matched against the stock code,
            ' supplier stock code, description and supplier account joined together, so one match
            ' can run across two fields.
            If StkKod = "" Then
                Command.CommandText = "SELECT * FROM (select *,
                (SELECT TOP 1 STKCINSI FROM " & SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=T1.STKTEDSTKKOD) AS STKCINSI FROM " & SirketName & "..STKTEDARIK T1 WITH(NOLOCK))SS
                WHERE  ISNULL(STKTEDSTKKOD,'') + '' + ISNULL(STKTEDBKOD,'') + '' + ISNULL(SS.STKCINSI,'')  + '' + ISNULL(STKTEDCARKOD,'')   LIKE '%'+ '" & txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") & "' + '%'"
                ' Rows can belong to many stocks here, so the stock code and description columns
                ' are shown.
                colStkCinsi.Visible = True
                colStkKod.Visible = True
            Else
                ' Same query with a stock-code filter added; the stock columns are hidden because
                ' every row shares that stock.
                Command.CommandText = "SELECT * FROM (select *,
                (SELECT TOP 1 STKCINSI FROM " & SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=T1.STKTEDSTKKOD) AS STKCINSI FROM " & SirketName & "..STKTEDARIK T1 WITH(NOLOCK))SS
                WHERE ISNULL(STKTEDSTKKOD,'') + '' + ISNULL(STKTEDBKOD,'') + '' + ISNULL(SS.STKCINSI,'')  + '' + ISNULL(STKTEDCARKOD,'')    LIKE '%'+ '" & txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") & "' + '%' 
                AND STKTEDSTKKOD='" & StkKod.Replace("'", "''") & "'"
                colStkCinsi.Visible = False
                colStkKod.Visible = False
            End If

            DataFill.View(Command, GridControl1)

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Dim frm As New FrmExport(GridViewStkTedarik, "Tedarikçi Stok Listesi")
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is done.
            If GridViewStkTedarik.FocusedRowHandle >= 0 Then

                Dim Row As DataRow = GridViewStkTedarik.GetDataRow(GridViewStkTedarik.FocusedRowHandle)

                Dim TedarikciStokKod As String = Row("STKTEDBKOD").ToString()
                ' This local hides the StkKod field for the rest of the handler.
                Dim StkKod As String = Row("STKTEDSTKKOD").ToString()
                Dim TedarikciKodu As String = Row("STKTEDCARKOD").ToString()
                Dim StkCins As String = Row("STKCINSI").ToString()


                Dim TedarikGun As String = Row("STKTEDGUN").ToString()
                Dim TedarikMinMiktar As String = Row("STKTEDSIPMINMIKTAR").ToString()
                Dim TedarikMaxMiktar As String = Row("STKTEDSIPMAXMIKTAR").ToString()

                If FormDialog Then

                    Result.Add(New IResult With
                               {
                                   .StkKod = StkKod,
                                   .TedarikciStokKod = TedarikciStokKod,
                                   .TedarikciKodu = TedarikciKodu,
                                   .StkCins = StkCins,
                                   .TedarikGun = TedarikGun,
                                   .TedarikMaxMiktar = TedarikMaxMiktar,
                                   .TedarikMinMiktar = TedarikMinMiktar
                               })


                    ' Setting DialogResult on a form shown modally closes it.
                    DialogResult = DialogResult.OK
                Else

                    ' Outside dialog mode the row opens the stock card for its own stock code.
                    Dim FrmStkKart As New FrmStkKart2
                    FrmStkKart.Eski(StkKod)
                    FrmStkKart.ShowDialog()

                End If

            End If


        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub TxtAra_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtAra.ButtonClick
        Try
            ' Clearing the text raises TextChanged, which reloads the list without a filter.
            txtAra.Text = ""
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                ' Up on the first row wraps to the last row.
                If GridViewStkTedarik.FocusedRowHandle = 0 Then
                    GridViewStkTedarik.FocusedRowHandle = GridViewStkTedarik.DataRowCount - 1
                End If
            ElseIf e.KeyCode = Keys.Prior Then
                ' Page Up on the first row returns to the search box.
                If GridViewStkTedarik.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next) And GridViewStkTedarik.FocusedRowHandle = GridViewStkTedarik.DataRowCount - 1 Then
                GridViewStkTedarik.FocusedRowHandle = 0
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter takes the same path as a double-click.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Close()
            ElseIf Not (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Or e.KeyCode = Keys.Enter) Then
                txtAra.Focus()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try

            ' The button shows an ellipsis when the box is empty and a combo arrow otherwise;
            ' clicking it clears the text.
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
            Else
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo
            End If

            ' The query runs again on each text change, once per keystroke.
            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down or Page Down in the search box moves focus into the grid.
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then
                GridViewStkTedarik.Focus()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
