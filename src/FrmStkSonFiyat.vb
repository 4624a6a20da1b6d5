' A dialog that lists one stock code's movement rows for a single movement flag, newest first, and
' returns the double-clicked row's unit, quantities, prices and currency values through IResult
' with DialogResult OK. The constructor stores the filters and loads the list before the form is
' shown, and Load then passes the grid view to the layout helpers. Selecting the second tab runs a
' price summary query and swaps in a grid taken from FrmListStkFiyat, filled with the stock's
' price-list rows. Every query shares the single Baglan connection, which each method closes if
' open, reopens and then closes again itself.
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports System.Data.SqlClient
Imports ObredexForms

Public Class FrmStkSonFiyat
    Private Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' One connection for the whole form, built from the shared command's connection string;
    ''' reusing it is why each query method first closes it when it is already open.
    ''' </summary>
    Private Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    ''' <summary>
    ''' Filters only Liste; the summary tab ignores it and queries flags 1 and 2 itself.
    ''' </summary>
    Private GcFlag As Integer
    Private CarKod As String = ""
    Private StkKod As String = ""
    ''' <summary>
    ''' Grid borrowed from the last FrmListStkFiyat, kept so the next tab selection can remove and
    ''' dispose it before adding a new one.
    ''' </summary>
    Private FiyatGrid As Control
    ''' <summary>
    ''' Filled only by the double-click handler and never cleared, so each double-click appends one
    ''' more entry.
    ''' </summary>
    Public IResult As New List(Of Result)
    ''' <summary>
    ''' Holds the nine values copied from the chosen row; the property names match the grid's column
    ''' field names they are read from.
    ''' </summary>
    Public Class Result
        Public Property STKHARSTKBRM As String
        Public Property STKHARMIKTAR As Decimal
        Public Property STKHARMIKTAR2 As Decimal
        Public Property STKHARFIYAT As Decimal
        Public Property STKHARTUTAR As Decimal
        Public Property STKHARDOVKOD As String
        Public Property STKHARDOVKUR As Decimal
        Public Property STKHARDOVFIYAT As Decimal
        Public Property STKHARDOVTUTAR As Decimal
    End Class
    ''' <summary>
    ''' The fields must be set before Liste runs, because Liste reads StkKod and GcFlag; if
    ''' InitializeComponent throws, the exception is dropped and Liste never runs.
    ''' </summary>
    Public Sub New(ByVal _GcFlag As Integer, ByVal _Carkod As String, ByVal _Stkkod As String)
        Try
            InitializeComponent()
            GcFlag = _GcFlag
            CarKod = _Carkod
            StkKod = _Stkkod
            Call Liste()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Registers the grid view with SaveRestore under the layout path, user code and form name,
    ''' then applies the grid settings; any failure is ignored and the form still opens.
    ''' </summary>
    Private Sub FrmStkSonFiyat_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim Sr As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            Sr.EventObject(GridViewUrunDetayBilgi, Me.Name)
            Dim Tvg As New Obredex.Views.Grid(GridViewUrunDetayBilgi)
            Call Tvg.ListeAyar(50, False)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Fills GridControl1 with every STKHAR row for the stock code and flag, ordered by STKHARTAR
    ''' descending, adding the movement type code from STKFISTIP and the account title from CARKART
    ''' (empty when no account matches).
    ''' </summary>
    Public Sub Liste()
        Try

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan
            ' STKFISTIP and STKHAR are prefixed with SirketName as a database name, while CARKART
            ' has no prefix and is read from the connection's current database.
            Cmd.CommandText = "SELECT  STKHARTAR,STKHARREFNO,STKHARTIPI," & vbCrLf &
                            "            (Select TOP 1 STKFTKOD FROM " & Islemler.SirketName & "..STKFISTIP WHERE STKFTNO=T1.STKHARTIPI) AS STKHARTIPI2," & vbCrLf &
                            "            STKHARKAYNAK,STKHARANADEPO,STKHARSTKKOD,STKHARCARKOD,STKHARSTKCINS,STKHARSTKBRM,STKHARBARKOD,STKHARBENZERKOD,STKHAROZDESKOD,STKHARMIKTAR," & vbCrLf &
                            "            ISNULL((SELECT TOP 1 CARUNVAN FROM CARKART WHERE CARKOD=STKHARCARKOD),'') AS STKHARCARUNVAN," & vbCrLf &
                            "            STKHARMIKTAR2,STKHARFIYAT,STKHARTUTAR,STKHARDOVKOD,STKHARDOVKUR,STKHARDOVFIYAT,STKHARDOVTUTAR FROM " & Islemler.SirketName & "..STKHAR AS T1 WITH(NOLOCK)" & vbCrLf &
                            "            WHERE  STKHARSTKKOD=@STKKOD and STKHARGCFLAG=@GCFLAG" & vbCrLf &
                            "            ORDER BY STKHARTAR DESC"
            ' A Nothing StkKod is sent as an empty string, so the query then matches only rows
            ' with an empty stock code; GcFlag is sent as text and converted by SQL Server for the
            ' comparison.
            Cmd.Parameters.AddWithValue("@STKKOD", If(StkKod, ""))
            Cmd.Parameters.AddWithValue("@GCFLAG", CStr(GcFlag))

            Dim Da As New SqlDataAdapter(Cmd)
            Dim Dt As New DataTable
            Da.Fill(Dt)
            GridControl1.DataSource = Dt


        Catch ex As Exception
            Msg.Hata(ex)
            Exit Sub
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Only data rows have a handle of 0 or more, so group rows or no focus do nothing. Each
    ''' numeric cell is read as text: "12.5" becomes 12.5 through CDec in the current culture, and
    ''' an empty or DBNull cell gives "" and so 0. Setting DialogResult closes the form when it was
    ''' shown with ShowDialog.
    ''' </summary>
    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridViewUrunDetayBilgi.DoubleClick
        Try
            Dim vw As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If vw.FocusedRowHandle >= 0 Then

                Dim PrmBrm As String = vw.GetFocusedRowCellValue("STKHARSTKBRM").ToString.Trim
                Dim PrmMiktar As Decimal = If(vw.GetFocusedRowCellValue("STKHARMIKTAR").ToString.Trim = "", 0, CDec(vw.GetFocusedRowCellValue("STKHARMIKTAR").ToString.Trim))
                Dim PrmMiktar2 As Decimal = If(vw.GetFocusedRowCellValue("STKHARMIKTAR2").ToString.Trim = "", 0, CDec(vw.GetFocusedRowCellValue("STKHARMIKTAR2").ToString.Trim))
                Dim PrmFiyat As Decimal = If(vw.GetFocusedRowCellValue("STKHARFIYAT").ToString.Trim = "", 0, CDec(vw.GetFocusedRowCellValue("STKHARFIYAT").ToString.Trim))
                Dim PrmTutar As Decimal = If(vw.GetFocusedRowCellValue("STKHARTUTAR").ToString.Trim = "", 0, CDec(vw.GetFocusedRowCellValue("STKHARTUTAR").ToString.Trim))
                Dim PrmDovKod As String = vw.GetFocusedRowCellValue("STKHARDOVKOD").ToString.Trim
                Dim PrmDovKur As Decimal = If(vw.GetFocusedRowCellValue("STKHARDOVKUR").ToString.Trim = "", 0, CDec(vw.GetFocusedRowCellValue("STKHARDOVKUR").ToString.Trim))
                Dim PrmDovFiyat As Decimal = If(vw.GetFocusedRowCellValue("STKHARDOVFIYAT").ToString.Trim = "", 0, CDec(vw.GetFocusedRowCellValue("STKHARDOVFIYAT").ToString.Trim))
                Dim PrmDovTutar As Decimal = If(vw.GetFocusedRowCellValue("STKHARDOVTUTAR").ToString.Trim = "", 0, CDec(vw.GetFocusedRowCellValue("STKHARDOVTUTAR").ToString.Trim))
                IResult.Add(
                            New Result With
                                         {
                                             .STKHARSTKBRM = PrmBrm,
                                             .STKHARMIKTAR = PrmMiktar,
                                             .STKHARMIKTAR2 = PrmMiktar2,
                                             .STKHARFIYAT = PrmFiyat,
                                             .STKHARTUTAR = PrmTutar,
                                             .STKHARDOVKOD = PrmDovKod,
                                             .STKHARDOVFIYAT = PrmDovFiyat,
                                             .STKHARDOVKUR = PrmDovKur,
                                             .STKHARDOVTUTAR = PrmDovTutar
                                         })
                DialogResult = Windows.Forms.DialogResult.OK


            Else

            End If
        Catch ex As Exception
            Msg.Hata(ex)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Handles Escape both on the form and on the grid control, so it works while the grid has
    ''' focus.
    ''' </summary>
    Private Sub FrmStkSonFiyat_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown, GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then

                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
            Msg.Hata(ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every selection of the second tab, so the summary and the price grid are queried and
    ''' rebuilt each time.
    ''' </summary>
    Private Sub XtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        Try
            If XtraTabControl1.SelectedTabPage.Name = XtraTabPage2.Name Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim sqlcmd As New SqlCommand
                sqlcmd.Connection = Baglan
                ' Returns up to six rows in a fixed order: 1 is purchase and 2 is sale, per the
                ' captions. Averages include zero prices, but last and cheapest skip them. For
                ' prices 10, 0 and 20, the average is 10 and the cheapest is 10. With no matching
                ' rows, AVG and MIN give 0, but the "En Son" subqueries return no row, so fewer
                ' than six rows show. These tables are prefixed with SirketName, like the ones in Liste.
                sqlcmd.CommandText = "DECLARE @STKKOD VARCHAR(40)" & vbCrLf &
                                     "set @STKKOD=@PRMSTKKOD" & vbCrLf &
                                     "select 'Yıllık Ortalama Alış' as ACIKLAMA,ISNULL(AVG(STKHARFIYAT),0) FIYAT from " & Islemler.SirketName & "..STKHAR WHERE STKHARSTKKOD=@STKKOD AND STKHARGCFLAG=1 --YILLIK ORTALAMA ALIŞ VEYA SATIŞ" & vbCrLf &
                                     "UNION ALL" & vbCrLf &
                                     "select  'Yıllık Ortalama Satış' as ACIKLAMA,ISNULL(AVG(STKHARFIYAT),0) from " & Islemler.SirketName & "..STKHAR WHERE STKHARSTKKOD=@STKKOD AND STKHARGCFLAG=2 --YILLIK ORTALAMA ALIŞ VEYA SATIŞ" & vbCrLf &
                                     "UNION ALL" & vbCrLf &
                                     "SELECT 'En Son Alış',* FROM (SELECT TOP 1 ISNULL(STKHARFIYAT,0) AS FIYAT FROM " & Islemler.SirketName & "..STKHAR WHERE STKHARSTKKOD =@STKKOD AND STKHARGCFLAG=1 AND STKHARFIYAT<>'0' ORDER BY STKHARTAR DESC)MM --ENSON ALIŞ ENSON SATIŞ" & vbCrLf &
                                     "UNION ALL" & vbCrLf &
                                     "SELECT 'En Son Satış',* FROM(SELECT TOP 1 ISNULL(STKHARFIYAT,0)  AS FIYAT FROM " & Islemler.SirketName & "..STKHAR WHERE STKHARSTKKOD =@STKKOD AND STKHARGCFLAG=2 AND STKHARFIYAT<>'0' ORDER BY STKHARTAR DESC)SS --ENSON ALIŞ ENSON SATIŞ" & vbCrLf &
                                    "UNION ALL" & vbCrLf &
                                    "SELECT TOP 1 'En Ucuz Alış',ISNULL(MIN(STKHARFIYAT),0) FROM " & Islemler.SirketName & "..STKHAR WHERE STKHARSTKKOD=@STKKOD AND STKHARGCFLAG=1 AND  STKHARFIYAT<>'0'" & vbCrLf &
                                    "UNION ALL" & vbCrLf &
                                            "SELECT TOP 1 'En Ucuz Satış',ISNULL(MIN(STKHARFIYAT),0) FROM " & Islemler.SirketName & "..STKHAR WHERE STKHARSTKKOD =@STKKOD AND STKHARGCFLAG=2 AND  STKHARFIYAT<>'0'"
                ' Passed as @PRMSTKKOD and copied into the batch's local @STKKOD variable.
                sqlcmd.Parameters.AddWithValue("@PRMSTKKOD", If(StkKod, ""))

                Dim da As New SqlDataAdapter(sqlcmd)
                Dim dt As New DataTable
                da.Fill(dt)
                GridControl3.DataSource = dt
                ' The form is built only to take its GridControl1; adding that control to
                ' GroupControl4 takes it out of the form's controls, so disposing the form
                ' afterwards leaves the grid alive.
                Dim FrmFiyat As New FrmListStkFiyat(StkKod)
                Dim Dt2 = FrmFiyat.GridControl1
                ' Without this, each tab selection would add another grid to GroupControl4 and
                ' leave the old one undisposed.
                If FiyatGrid IsNot Nothing Then
                    GroupControl4.Controls.Remove(FiyatGrid)
                    FiyatGrid.Dispose()
                End If
                GroupControl4.Controls.Add(Dt2)
                FiyatGrid = Dt2
                FrmFiyat.Dispose()
                ' The same command and adapter are reused: @PRMSTKKOD stays attached, the
                ' connection is still open, and da.Fill runs this new text because the adapter's
                ' select command is sqlcmd.
                sqlcmd.CommandText = "select " & vbCrLf &
                                      "(SELECT STKFTFIYACK FROM " & Islemler.SirketName & "..STKFIYTIP WITH(NOLOCK) WHERE STKFTFIYNO=STKFIYNO) AS STKFTFIYACK," & vbCrLf &
                                      "* from " & Islemler.SirketName & "..STKFIYAT WITH(NOLOCK) " & vbCrLf &
                                      "WHERE STKFIYSTKKOD=@PRMSTKKOD"
                Dim dt4 As New DataTable
                da.Fill(dt4)
                ' The borrowed grid shows this table, with the price-type description from
                ' STKFIYTIP placed before the STKFIYAT columns.
                Dt2.DataSource = dt4
                ' The connection is closed after use.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
            Exit Sub
        End Try
    End Sub

End Class
