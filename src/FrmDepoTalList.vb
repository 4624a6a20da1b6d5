' Lists rows from the TDEPTALFIS table in the upper grid and, whenever the focused row changes,
' loads the TDEPTALHAR rows whose TALHARFISID matches that row's TALFISID into the lower grid.
' Both queries share one connection that is closed before and after each use. The FormDialog flag,
' fixed at construction, decides what a double click does: in dialog mode it records the picked
' TALFISID in IResult and sets DialogResult to OK; otherwise it opens FrmDepoTalep for that
' record. Refreshing goes through the ListeYenileme manager, which calls back into
' ListeYenileAsync and then Listele.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex

Public Class FrmDepoTalList
    ''' <summary>
    ''' Set once in the constructor; it selects the double-click behaviour and the "Dialog"/"Liste"
    ''' mode string given to the refresh manager.
    ''' </summary>
    Dim FormDialog As Boolean
    ''' <summary>
    ''' Shared by Listele and the focused-row loader; each of them closes it first if it is open, so
    ''' a second Open call does not throw.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
    Dim ListeYenileme As Obredex.Views.ListeYenilemeYoneticisi
    Public komut As New SqlClient.SqlCommand
    Public Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' Gains one entry per double click in dialog mode; repeated clicks on the same row add
    ''' duplicate IDs.
    ''' </summary>
    Public IResult As New List(Of Result)
    Dim con As New Obredex.Convert
    Class Result
        Public Property TALID As Integer
    End Class
    ''' <summary>
    ''' The mode is stored before InitializeComponent so it is already set when Load runs.
    ''' </summary>
    Public Sub New(_FormDialog As Boolean)
        FormDialog = _FormDialog
        InitializeComponent()
    End Sub

    Private Sub FrmDepoTalList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Runs before the grid and layout setup, so the header grid already has its data
            ' source when those settings are applied.
            Call Listele()
            secKaynak.DataSource = con.EnumToDatatable(GetType(Obredex.Enums.Moduller))
            secKaynak.ValueMember = "ID"
            secKaynak.DisplayMember = "NAME"
            Dim GridEdit As New Obredex.Views.Grid(GridViewTalepListesi, BarManager1)
            GridEdit.ListeAyar(50, True)
            Dim GridEditkalem As New Obredex.Views.Grid(GridViewTalepKalemListesi)
            GridEditkalem.ListeAyar(50, True)
            ' Refreshes requested through this manager end up in ListeYenileAsync, which reloads
            ' the header grid.
            ListeYenileme = New Obredex.Views.ListeYenilemeYoneticisi(Me, BarManager1, Bar2, GridViewTalepListesi, If(FormDialog, "Dialog", "Liste"), AddressOf ListeYenileAsync, 300, False)
            Dim Layout As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            Layout.EventObject(GridViewTalepListesi, Name)
            Layout.EventObject(GridViewTalepKalemListesi, Name)
            Obredex.Editors.HaneBoy.Column(colTALHARSTKMIKTAR, Islemler.HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.Mik)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            Dim ff As New FrmDepoTalep
            ff.Yeni(1, "", "")
            ff.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Sub Listele()
        Try
            ' Resets a connection that an earlier call may have left open before opening it again.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlClient.SqlCommand With {.Connection = Baglan}
            ' Reads the whole header table with no filter; NOLOCK allows uncommitted rows to
            ' appear in the list.
            Komut.CommandText = "SELECT * FROM " & SirketName & "..TDEPTALFIS WITH (NOLOCK)"
            Dim daTedarik As New SqlClient.SqlDataAdapter(Komut)
            Dim dtTedarik As New DataTable
            daTedarik.Fill(dtTedarik)
            GridControl1.DataSource = dtTedarik
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused (for example a group row), so nothing
            ' happens.
            Dim SelectedIndex = GridViewTalepListesi.FocusedRowHandle
            If SelectedIndex >= 0 Then
                ' The cell text is trimmed and then converted to Integer, e.g. " 42" becomes 42;
                ' text that is not numeric throws and goes to Msg.Hata.
                Dim key As Integer = GridViewTalepListesi.GetFocusedRowCellValue("TALFISID").ToString().Trim()
                If FormDialog Then
                    IResult.Add(New Result() With
                   {
                        .TALID = key
                   })
                    ' Setting DialogResult closes a form that was shown modally and hands OK to
                    ' the caller, which can then read IResult.
                    DialogResult = DialogResult.OK
                Else
                    Dim ff As New FrmDepoTalep
                    ff.Eski(key)
                    ff.Show()
                End If
            Else

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Dim ff As New ObredexForms.FrmExport(GridViewTalepListesi, "Depo Talep Listesi")
            ff.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView1_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles GridViewTalepListesi.FocusedRowObjectChanged
        Try
            Dim SelectedIndex = GridViewTalepListesi.FocusedRowHandle
            If SelectedIndex >= 0 Then
                ' The same TALFISID is used as the filter for the detail rows.
                Dim key As Integer = GridViewTalepListesi.GetFocusedRowCellValue("TALFISID").ToString().Trim()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                komut.Connection = Baglan
                komut.CommandText = "select * from " & SirketName & "..TDEPTALHAR WITH(NOLOCK) WHERE TALHARFISID=@TALHARFISID"
                komut.Parameters.Clear()
                ' The key is bound as a string parameter, so SQL Server converts it when it
                ' compares it with TALHARFISID.
                komut.Parameters.AddWithValue("@TALHARFISID", CStr(key))
                Dim daTalep As New SqlClient.SqlDataAdapter(komut)
                Dim dtTalep As New DataTable
                daTalep.Fill(dtTalep)
                GridControl2.DataSource = dtTalep
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End If
            ' This runs even when no data row is focused, so grouped detail rows always open
            ' expanded.
            GridViewTalepKalemListesi.ExpandAllGroups()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView2_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewTalepKalemListesi.CustomColumnDisplayText
        Try
            If e.Column.FieldName = "TALHARTALTAR" Then
                ' A null or DBNull date shows as blank, and so does any date in the year 1900,
                ' e.g. 1900-01-01 gives ""; every other date shows as its value.
                e.DisplayText = If(Not (IsDBNull(e.Value) Or e.Value Is Nothing), If(CDate(e.Value).Year = 1900, "", e.Value), "")
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl2_Click(sender As Object, e As EventArgs) Handles GridControl2.Click

    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            Dim SelectedIndex = GridViewTalepListesi.FocusedRowHandle
            If SelectedIndex >= 0 Then
                Dim ff As New FrmDepoTalep
                ' Unlike the double-click path, the key is passed here as untrimmed text.
                ff.Eski(GridViewTalepListesi.GetFocusedRowCellValue("TALFISID").ToString())
                ff.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Async Function ListeYenileAsync() As Task
        ' Yield returns control to the caller first, so Listele runs as a continuation; on the UI
        ' context that continuation is still on the UI thread.
        Await Task.Yield()
        Listele()
    End Function

    Private Async Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            ' Refresh errors that reach this point are shown through Msg.Hata instead of escaping
            ' the Async Sub.
            Await ListeYenileme.YenileAsync(True)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
