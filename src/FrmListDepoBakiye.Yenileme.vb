' Refreshes the stock balance list and, for the focused balance row, loads into a second grid the
' lots that still hold a balance in that row's depot. PartiDetayiniYenile calls
' PartiDetaySorgusunuIptalEt and clears the lot grid, then awaits PartiDetayiniGetirAsync. That
' function answers from a per-row cache or runs a SQL query on its own connection. A result is
' shown only if its token was not cancelled, the shared PartiDetaySurumu still equals the value
' captured at the start, and the form is alive, so a slow reply for an earlier row cannot
' overwrite a newer one.
Imports ObredexCommon.Islemler
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSpreadsheet.Model
Imports System.Threading
Imports System.Threading.Tasks
Imports System.Data.SqlClient

Partial Public Class FrmListDepoBakiye
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Task.Yield hands an unfinished task back to the caller first, so List runs as the
    ''' continuation.
    ''' </summary>
    Private Async Function ListeYenileAsync() As Task
        Await Task.Yield()
        List()
    End Function

    Private Async Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Passes True to the refresh helper. Any failure is reported through Msg.Hata rather
            ' than escaping the Async Sub, where no caller could catch it.
            Await ListeYenileme.YenileAsync(True)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Async Sub PartiDetayiniYenile()
        ' Does nothing while the lot grid or its group box is missing, while the lot list itself
        ' is being refreshed, or while the form is being or has been disposed.
        If GridControlDepoPartileri IsNot Nothing AndAlso GrpDepoPartileri IsNot Nothing _
            AndAlso Not PartiListesiYenileniyor AndAlso Not IsDisposed AndAlso Not Disposing Then
            PartiDetaySorgusunuIptalEt()
            ' The old lot rows are cleared at once so they never show under the caption of a newly
            ' focused row.
            GridControlDepoPartileri.DataSource = Nothing

            ' With no focused data row, GetDataRow returns Nothing and the caption asks the user
            ' to pick a stock.
            Dim SatirView As DataRow = GridViewListDepoBakiye.GetDataRow(GridViewListDepoBakiye.FocusedRowHandle)
            If SatirView Is Nothing Then
                GrpDepoPartileri.Text = "Depodaki Partiler - Stok seçiniz"
                Exit Sub
            End If

            Dim GrpText As String = "Depodaki Partiler | Stok: " & SatirView.Item("STKKOD").ToString.Trim & " | Depo: " & SatirView.Item("DEPSTKDEPOKOD").ToString.Trim
            ' The depot name is added only when the balance table carries a DEPADI column.
            If SatirView.Table.Columns.Contains("DEPADI") Then GrpText &= " - " & SatirView.Item("DEPADI").ToString.Trim
            GrpDepoPartileri.Text = GrpText & " | Yükleniyor..."

            PartiDetayIptali = New CancellationTokenSource()
            Dim Iptal As CancellationToken = PartiDetayIptali.Token
            ' The version is captured before the await, and the result below is dropped if
            ' PartiDetaySurumu has changed in the meantime.
            Dim Surum As Integer = PartiDetaySurumu

            Try
                Dim DtPartiListesi As DataTable = Await PartiDetayiniGetirAsync(SatirView, Iptal)
                If Not Iptal.IsCancellationRequested AndAlso Surum = PartiDetaySurumu AndAlso Not IsDisposed AndAlso Not Disposing Then
                    GridControlDepoPartileri.DataSource = DtPartiListesi
                    GridViewDepoPartileri.ClearSelection()
                    ' For example, 3 rows give the caption suffix "| 3 parti", and 0 rows report
                    ' that no lot with a balance was found.
                    GrpDepoPartileri.Text = GrpText & If(DtPartiListesi.Rows.Count = 0, " | Bakiyesi olan parti bulunamadı", " | " & DtPartiListesi.Rows.Count.ToString & " parti")
                End If
            Catch ex As OperationCanceledException
            Catch ex As Exception
                ' A cancelled or superseded query is dropped silently, and an error is shown only
                ' for the query that is still current.
                If Not Iptal.IsCancellationRequested AndAlso Surum = PartiDetaySurumu AndAlso Not IsDisposed AndAlso Not Disposing Then
                    GrpDepoPartileri.Text = GrpText & " | Partiler yüklenemedi"
                    Msg.Hata(ex)
                End If
            End Try
        End If
    End Sub

    Private Async Function PartiDetayiniGetirAsync(ByVal satir As DataRow, ByVal iptal As CancellationToken) As Task(Of DataTable)
        Dim OnbellektekiTablo As DataTable = Nothing
        ' The cache is keyed by the row passed in, so focusing the same row again skips the
        ' database round trip.
        If PartiDetayOnbellegi.TryGetValue(satir, OnbellektekiTablo) Then
            Return OnbellektekiTablo
        End If

        Dim Tablo As New DataTable()
        ' A separate connection built from the shared Command's connection string keeps this query
        ' apart from that command, so it can run and be cancelled on its own.
        Using Baglanti As New SqlConnection(Command.Connection.ConnectionString)
            Using cmd As New SqlCommand()
                cmd.Connection = Baglanti
                ' The CTE sums each lot's movements for this stock and depot. Flag 1 counts as
                ' input and flag 2 as output, BAKIYE is input minus output, and BAKIYE2 does the
                ' same with the second quantity. Rows with a nonzero STKHAROZELFIS or an empty lot
                ' number are left out. HAVING keeps a lot if either balance is nonzero: in 10 and
                ' out 4 gives BAKIYE 6 and the lot stays, while in 5 and out 5 with no second
                ' quantity is dropped. OUTER APPLY adds at most one PARTI record per lot, so lots
                ' without one still appear under their movement number.
                cmd.CommandText = "
                ;WITH PartiHareketleri AS
                (
                    SELECT H.STKHARPARTINO AS PARTINO,
                        SUM(CASE WHEN H.STKHARGCFLAG = 1 THEN ISNULL(H.STKHARMIKTAR, 0) ELSE 0 END) AS GIRISMIKTAR,
                        SUM(CASE WHEN H.STKHARGCFLAG = 2 THEN ISNULL(H.STKHARMIKTAR, 0) ELSE 0 END) AS CIKISMIKTAR,
                        SUM(CASE WHEN H.STKHARGCFLAG = 1 THEN ISNULL(H.STKHARMIKTAR, 0)
                                 WHEN H.STKHARGCFLAG = 2 THEN -ISNULL(H.STKHARMIKTAR, 0) ELSE 0 END) AS BAKIYE,
                        SUM(CASE WHEN H.STKHARGCFLAG = 1 THEN ISNULL(H.STKHARMIKTAR2, 0)
                                 WHEN H.STKHARGCFLAG = 2 THEN -ISNULL(H.STKHARMIKTAR2, 0) ELSE 0 END) AS BAKIYE2,
                        MAX(H.STKHARTAR) AS SONHARTAR
                    FROM " & ObredexCommon.Islemler.SirketName & "..STKHAR H WITH(NOLOCK)
                    WHERE H.STKHARSTKKOD = @StokKodu
                      AND H.STKHARANADEPO = @DepoKodu
                      AND H.STKHAROZELFIS = 0
                      AND H.STKHARGCFLAG IN (1, 2)
                      AND ISNULL(H.STKHARPARTINO, '') <> ''
                    GROUP BY H.STKHARPARTINO
                    HAVING SUM(CASE WHEN H.STKHARGCFLAG = 1 THEN ISNULL(H.STKHARMIKTAR, 0)
                                    ELSE -ISNULL(H.STKHARMIKTAR, 0) END) <> 0
                        OR SUM(CASE WHEN H.STKHARGCFLAG = 1 THEN ISNULL(H.STKHARMIKTAR2, 0)
                                    ELSE -ISNULL(H.STKHARMIKTAR2, 0) END) <> 0
                )
                SELECT
                    ISNULL(P.PARTIKOD, H.PARTINO) AS PARTIKOD, ISNULL(P.PARTIACIKLAMA, '') AS PARTIACIKLAMA, P.PARTIBASTAR, P.PARTIBITTAR,
                    P.PARTIKAYPROG, P.PARTIKAYKOD, P.PARTIACIKLAMA1, P.PARTIACIKLAMA2,
                    P.PARTIACIKLAMA3, P.PARTIACIKLAMA4, P.PARTIACIKLAMA5, P.PARTIOZKOD1,
                    P.PARTIOZKOD2, P.PARTIOZKOD3, P.PARTIOZKOD4, P.PARTIOZKOD5,
                    P.PARTIBAKIYE, P.PARTIBAKIYE2, P.PARTIBAKIYE3, P.PARTIBAKIYE4,
                    P.PARTIBAKIYE5, P.PARTIRB1, P.PARTIRB2, P.PARTIRB3,
                    P.PARTIRB4, P.PARTIRB5, P.PARTIEBTEN, P.PARTIEBTBOY,
                    P.PARTIEBTYUK, P.PARTIEBTHCM, P.PARTIEBTAGR, P.PARTIDEPKOD,
                    P.PARTISATFLAG, P.PARTICALFLAG, P.PARTINOT1, P.PARTINOT2,
                    P.PARTINOT3, P.PARTINOT4, P.PARTINOT5, P.PARTINOT6,
                    P.PARTINOT7, P.PARTINOT8, P.PARTINOT9, P.PARTINOT10,
                    P.PARTINOT11, P.PARTINOT12, P.PARTINOT13, P.PARTINOT14,
                    P.PARTINOT15, P.PARTINOT16, P.PARTINOT17, P.PARTINOT18,
                    P.PARTINOT19, P.PARTINOT20, P.PARTINOT21, P.PARTINOT22,
                    P.PARTINOT23, P.PARTINOT24, P.PARTINOT25, P.PARTINOT26,
                    P.PARTINOT27, P.PARTINOT28, P.PARTINOT29, P.PARTINOT30,
                    @Birim AS BIRIM, H.GIRISMIKTAR, H.CIKISMIKTAR, H.BAKIYE,
                    @Birim2 AS BIRIM2, H.BAKIYE2, H.SONHARTAR, S.*
                FROM PartiHareketleri H
                OUTER APPLY
                (
                    SELECT TOP (1) K.*
                    FROM " & ObredexCommon.Islemler.SirketName & "..PARTI K WITH(NOLOCK)
                    WHERE K.PARTIKOD = H.PARTINO
                      AND K.PARTIKAYKOD = @StokKodu
                      AND K.PARTIKAYPROG = @StokModulu
                    ORDER BY K.PARTIKOD
                ) P
                LEFT JOIN " & ObredexCommon.Islemler.SirketName & "..STKKART S WITH(NOLOCK)
                    ON S.STKKOD = ISNULL(P.PARTIKAYKOD, @StokKodu)
                   AND ISNULL(P.PARTIKAYPROG, @StokModulu) = @StokModulu
                ORDER BY H.PARTINO;"
                ' The codes and units come trimmed from the focused balance row. BIRIM and BIRIM2
                ' are echoed back as result columns, and the module parameter is fixed at 1.
                cmd.Parameters.Add("@StokKodu", SqlDbType.VarChar, 40).Value = satir.Item("STKKOD").ToString.Trim
                cmd.Parameters.Add("@DepoKodu", SqlDbType.VarChar, 40).Value = satir.Item("DEPSTKDEPOKOD").ToString.Trim
                cmd.Parameters.Add("@Birim", SqlDbType.VarChar, 40).Value = satir.Item("STKBIRIM").ToString.Trim
                cmd.Parameters.Add("@Birim2", SqlDbType.VarChar, 40).Value = satir.Item("STKBIRIM2").ToString.Trim
                cmd.Parameters.Add("@StokModulu", SqlDbType.Int).Value = 1
                Await Baglanti.OpenAsync(iptal)
                Using Okuyucu As SqlDataReader = Await cmd.ExecuteReaderAsync(iptal)
                    ' DataTable.Load reads the whole result set before the reader is disposed.
                    Tablo.Load(Okuyucu)
                End Using
            End Using
        End Using

        ' This check runs after loading, so a query cancelled late is neither cached nor returned,
        ' and the caller swallows the resulting OperationCanceledException.
        iptal.ThrowIfCancellationRequested()
        PartiDetayOnbellegi.Add(satir, Tablo)
        Return Tablo
    End Function
End Class
