' Shows stock barcode rows from the STKBARKOD table of the company database set in Islemler,
' filtered live by the search box. The stock code passed to the constructor picks the mode. An
' empty code lists every barcode, with its stock kind looked up in STKKART; a non-empty code lists
' only that stock's barcodes. Each text change reruns Liste, which rebuilds the SQL on the shared
' Islemler.Command and refills the grid. Activating a row either returns it through Result (dialog
' mode) or opens the stock card form.
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Public Class FrmListStkBarkod

#Region "Değişkenler"
    'Alt-class ve bu sınıf-veri transferleri için
    Public Class IResult
        Public Property BarkodKod As String
        Public Property StkKod As String
        Public Property FiyTip As String
        Public Property KatSayi As Decimal
    End Class

    ''' <summary>
    ''' Rows are appended only by the row activation handler, and only when FormDialog is true.
    ''' </summary>
    Public Result As New List(Of IResult)

    ''' <summary>
    ''' An empty string means all-stock mode; only the first constructor sets it.
    ''' </summary>
    Dim StkKod As String = ""
    Dim Msg As New Editors.Messages(Islemler.ApplicationName)
    Dim FormDialog As Boolean = False

#End Region

#Region "New - Load"
    Public Sub New(_StkKod As String, _FormDialog As Boolean)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        StkKod = _StkKod
        FormDialog = _FormDialog
    End Sub

    ''' <summary>
    ''' Leaves StkKod empty, so Liste covers the barcodes of every stock.
    ''' </summary>
    Public Sub New(_FormDialog As Boolean)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        FormDialog = _FormDialog
    End Sub

    Private Sub FrmListStkBarkod_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim GridView As New Obredex.Views.Grid(GridViewStkBarkod)

            GridView.ListeAyar(45, True)
            Liste()
            Dim Layout As New Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            ' The "-0" or "-1" suffix keeps separate saved layouts for the two modes, because they
            ' show different columns, e.g. "FrmListStkBarkod-1" for single-stock mode.
            Layout.EventObject(GridViewStkBarkod, Me.Name & If(StkKod = "", "-0", "-1"))

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region "Liste"

    Public Sub Liste()
        Try
            If StkKod = "" Then
                ' A '*' in the search text becomes a '%' wildcard, and quotes are doubled before
                ' concatenation. So "ab*12" gives LIKE '%ab%12%' over barcode + stock code + stock
                ' kind. ISNULL keeps barcodes with no STKKART match, since concatenating NULL
                ' would make the whole expression NULL.
                Islemler.Command.CommandText = "SELECT * FROM (select *," & vbNewLine & "(SELECT TOP 1 STKCINSI FROM " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=STKBARSTKKOD) AS STKCINSI FROM " & Islemler.SirketName & "..STKBARKOD with(nolock) )SS" & vbNewLine &
                "WHERE STKBARKOD + '' + STKBARSTKKOD + '' + ISNULL(SS.STKCINSI, '')  LIKE '%'+ '" & txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") & "' + '%'"

                colStkCinsi.Visible = True
                colStkKod.Visible = True

            Else
                ' Only the barcode column is searched here, and rows are limited to the single
                ' StkKod.
                Islemler.Command.CommandText = "select * FROM " & Islemler.SirketName & "..STKBARKOD with(nolock) " & vbNewLine &
                    "WHERE STKBARKOD LIKE '%'+ '" & txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") & "' + '%' " & vbNewLine &
                    "AND STKBARSTKKOD='" & StkKod.Replace("'", "''") & "'"

                ' Stock code and kind are hidden because every row belongs to the same stock.
                colStkCinsi.Visible = False
                colStkKod.Visible = False

            End If

            Data.DataFill.View(Islemler.Command, GridControl1)

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region "Excel"

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Dim Frm As New ObredexForms.FrmExport(GridViewStkBarkod, "Stok Barkod Listesi")
            Frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#End Region

#Region "Editör"

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is done.
            If GridViewStkBarkod.FocusedRowHandle >= 0 Then
                Dim row As DataRow = GridViewStkBarkod.GetDataRow(GridViewStkBarkod.FocusedRowHandle)
                Dim barkod As String = row.Item("STKBARKOD").ToString
                Dim tStkKod As String = row.Item("STKBARSTKKOD").ToString

                If FormDialog Then
                    Result.Add(New IResult With {.StkKod = tStkKod, .FiyTip = CStr(row.Item("STKBARFIYTIP")), .KatSayi = CDec(row.Item("STKBARKATSAYI")), .BarkodKod = barkod})
                    ' Setting DialogResult closes the modal form with OK, so the caller can then
                    ' read Result.
                    Me.DialogResult = DialogResult.OK
                Else
                    Dim Frm As New FrmStkKart2
                    Frm.Eski(tStkKod)
                    Frm.ShowDialog()
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region "Arama"

    Private Sub TxtAra_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtAra.ButtonClick
        Try
            ' Clearing the text raises TextChanged, which reruns Liste with an empty filter and
            ' lists every row again.
            txtAra.Text = ""
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Up on the first row wraps to the last row, and Down or PageDown on the last row
            ' wraps to the first. PageUp on the first row returns to the search box.
            If e.KeyCode = Keys.Up Then
                If GridViewStkBarkod.FocusedRowHandle = 0 Then
                    GridViewStkBarkod.FocusedRowHandle = GridViewStkBarkod.DataRowCount - 1
                End If
            ElseIf e.KeyCode = Keys.PageUp Then
                If GridViewStkBarkod.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown) And GridViewStkBarkod.FocusedRowHandle = GridViewStkBarkod.DataRowCount - 1 Then
                GridViewStkBarkod.FocusedRowHandle = 0

            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter reuses the double-click path, so keyboard and mouse selection behave
                ' alike.
                GridControl1_DoubleClick(sender, e)

            ElseIf e.KeyCode = Keys.Escape Then
                Close()

            Else
                ' Navigation keys that were not wrapped are left to the grid. Any other key moves
                ' focus to the search box, so typing continues the search.
                If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.Enter Then
                    'hiçbişi yapmasın
                Else
                    txtAra.Focus()
                End If
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            ' The button shows OK when the box is empty and Clear otherwise, which matches what
            ' clicking it does.
            If txtAra.Text.Trim = "" Then
                Me.txtAra.Properties.Buttons(0).Kind = CType(DevExpress.XtraEditors.Controls.ButtonPredefines.OK, DevExpress.XtraEditors.Controls.ButtonPredefines)
            Else
                Me.txtAra.Properties.Buttons(0).Kind = CType(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear, DevExpress.XtraEditors.Controls.ButtonPredefines)
            End If
            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Keys.Next is PageDown. Either key moves from the search box into the grid.
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then
                GridViewStkBarkod.Focus()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#End Region


End Class
