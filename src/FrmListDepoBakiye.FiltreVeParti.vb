' Handles the warehouse balance list's toolbar actions, its detailed filter panel and the lot
' sub-list. Selected balance rows are copied into a new stock slip or sent to a print design form,
' and selected lots are merged with the focused stock row's columns before printing. The detailed
' filter panel is built on first use from four option queries. The applied filter is kept in
' uygulananFiltre and turned into parameterised SQL fragments by StokDetayKosulu and
' DepoDetayKosulu. The grid's free criterion in force before a filter is saved in
' oncekiSerbestKriter and put back when the filter is cleared or the panel is hidden.
Imports System.Threading

Partial Public Class FrmListDepoBakiye
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Plain property bag for one stock: code, three description fields, unit, five Ozkod fields, a
    ''' decimal balance and five Aciklama fields.
    ''' </summary>
    Class IResult
        Public Property StkKod As String
        Public Property StkCinsi1 As String
        Public Property StkCinsi2 As String
        Public Property StkCinsi3 As String
        Public Property StkBirim As String
        Public Property Ozkod1 As String
        Public Property Ozkod2 As String
        Public Property Ozkod3 As String
        Public Property Ozkod4 As String
        Public Property Ozkod5 As String
        Public Property Bakiye As Decimal
        Public Property Aciklama1 As String
        Public Property Aciklama2 As String
        Public Property Aciklama3 As String
        Public Property Aciklama4 As String
        Public Property Aciklama5 As String
    End Class

    ''' <summary>
    ''' Asks for a slip type, then writes each selected balance row into slip line i, counting from
    ''' 0 in selection order, and shows the slip.
    ''' </summary>
    Private Sub btnTransferEt_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTransferEt.ItemClick
        Try
            If GridViewListDepoBakiye.SelectedRowsCount = 0 Then
                Msg.Mesaj("Lütfen Önce Transfer Edilecek Bir Stok Seçiniz ...", True)
                Exit Sub
            End If
            ' Stays 0 when the picker is cancelled, and 0 is what skips creating the slip.
            Dim _FisTipNo As Integer = 0
            Using FrST As New FrmStkFisTipList(2, 0, 1)
                If FrST.ShowDialog() = DialogResult.OK Then
                    ' Only the first returned slip type is used.
                    _FisTipNo = FrST.Result(0).FisTipNo
                End If
            End Using

            If _FisTipNo <> 0 Then
                Dim FrStk As New FrmStkFis
                FrStk.YeniStkFis(_FisTipNo)

                Dim i As Integer = -1
                For Each row As Integer In GridViewListDepoBakiye.GetSelectedRows
                    i += 1
                    ' Raised while the line's cells are being set, so the slip holds back its line
                    ' calculations until every value of the line is in place.
                    FrStk.kolonbekle = True
                    FrStk.GridViewsStokFisKalem.SetRowCellValue(i, "STKHARSTKKOD", GridViewListDepoBakiye.GetRowCellValue(row, "DEPSTKSTKKOD"))
                    FrStk.GridViewsStokFisKalem.SetRowCellValue(i, "STKHARSTKCINS", GridViewListDepoBakiye.GetRowCellValue(row, "STKCINSI"))
                    ' DEPSTKBAKIYE, DEPSTKBAKIYE2 and DEPSTKBAKIYE3 map one to one onto the three
                    ' quantity columns.
                    FrStk.GridViewsStokFisKalem.SetRowCellValue(i, "STKHARMIKTAR", GridViewListDepoBakiye.GetRowCellValue(row, "DEPSTKBAKIYE"))
                    FrStk.GridViewsStokFisKalem.SetRowCellValue(i, "STKHARMIKTAR2", GridViewListDepoBakiye.GetRowCellValue(row, "DEPSTKBAKIYE2"))
                    FrStk.GridViewsStokFisKalem.SetRowCellValue(i, "STKHARMIKTAR3", GridViewListDepoBakiye.GetRowCellValue(row, "DEPSTKBAKIYE3"))
                    FrStk.GridViewsStokFisKalem.SetRowCellValue(i, "STKHARSTKBRM", GridViewListDepoBakiye.GetRowCellValue(row, "STKBIRIM"))

                    FrStk.GridViewsStokFisKalem.SetRowCellValue(i, "STKHARANADEPO", GridViewListDepoBakiye.GetRowCellValue(row, "DEPSTKDEPOKOD"))
                    ' Emptied on every pass, so the header keeps no warehouse and each line
                    ' carries its own in STKHARANADEPO.
                    FrStk.txtstkfisanadepo.Text = ""
                    FrStk.txtstkfiskardepo.Text = ""
                    ' The line is filled: the slip computes its lines again on the user's edits.
                    FrStk.kolonbekle = False
                Next
                ' Shown modeless and not disposed here, so the slip stays open after this handler
                ' returns.
                FrStk.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the grid's selected columns as a DataTable and opens the stock-module print design
    ''' form with that data.
    ''' </summary>
    Private Sub btnYazdir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try
            Dim GridO As New ObredexCommon.Obredex.Views.Grid(GridViewListDepoBakiye)
            Dim dtMizan As DataTable = GridO.SeciliSutunlariGetir(True)

            Dim Fr As New ObredexForms.FrmListDizaynTip(ObredexCommon.Obredex.Enums.Design.Moduller.Stoklar, "", "", "", dtMizan)
            Fr.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewListDepoBakiye.CustomColumnDisplayText
        Try
            ' A year of 1900 is shown as blank, the same as a null value, and any other date keeps
            ' its own text. A value that CDate cannot convert throws, and the empty Catch leaves
            ' the default text in place.
            If e.Column.FieldName = "SONHARTAR" Then
                e.DisplayText = If(IsDBNull(e.Value) = True Or e.Value Is Nothing, "",
                If(CDate(e.Value).Year = 1900, "", e.Value))
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnPartiYazdir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPartiYazdir.ItemClick
        Try
            ' The focused upper row supplies the stock-level values, and with no focused data row
            ' the handler does nothing.
            Dim stokSatiri = GridViewListDepoBakiye.GetDataRow(GridViewListDepoBakiye.FocusedRowHandle)
            If stokSatiri Is Nothing Then Return

            ' Seçili partileri topla
            Dim secilenTablo As DataTable = Nothing
            For Each rowHandle As Integer In GridViewDepoPartileri.GetSelectedRows()
                Dim partiSatiri = GridViewDepoPartileri.GetDataRow(rowHandle)
                If partiSatiri Is Nothing Then
                    Continue For
                Else
                    ' The schema is cloned once, from the first lot row that has data, so every
                    ' imported row shares those columns and types.
                    If secilenTablo Is Nothing Then
                        ' Şemayı birebir kopyala (kolonlar + tipler)
                        secilenTablo = partiSatiri.Table.Clone()
                    End If
                    ' Veriyi aktar (orijinal tabloyu ETKİLEMEZ)
                    secilenTablo.ImportRow(partiSatiri)
                End If
            Next

            ' Nothing is printed when no lot is selected or when none of the selected handles had
            ' a data row.
            If secilenTablo Is Nothing OrElse secilenTablo.Rows.Count = 0 Then
                MessageBox.Show(Me,
                            "Alt listeden yazdırılacak partileri seçiniz.",
                            "Parti Yazdır",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
                Exit Sub
            End If



            ' Each column of the stock row that the lot table lacks is added with the same type
            ' and filled with the stock row's value on every lot. Columns present in both tables
            ' keep the lot's own values.
            For Each col As DataColumn In stokSatiri.Table.Columns
                If secilenTablo.Columns.Contains(col.ColumnName) Then
                    Continue For
                End If

                secilenTablo.Columns.Add(col.ColumnName, col.DataType)

                For Each row As DataRow In secilenTablo.Rows
                    row(col.ColumnName) = stokSatiri(col)
                Next
            Next

            ' Each of these three columns is added as a string column only if it is still missing,
            ' so the loop below can set them on every row.
            If Not secilenTablo.Columns.Contains("STKKOD") Then
                secilenTablo.Columns.Add("STKKOD", GetType(String))
            End If

            If Not secilenTablo.Columns.Contains("PARTINO") Then
                secilenTablo.Columns.Add("PARTINO", GetType(String))
            End If

            If Not secilenTablo.Columns.Contains("DEPOKODU") Then
                secilenTablo.Columns.Add("DEPOKODU", GetType(String))
            End If


            ' Every lot row gets the stock code and the stock row's warehouse, and PARTINO copies
            ' the lot's PARTIKOD.
            For Each row As DataRow In secilenTablo.Rows
                row("STKKOD") = stokSatiri("STKKOD")
                row("PARTINO") = row("PARTIKOD")

                row("DEPOKODU") = stokSatiri("DEPSTKDEPOKOD")

                ' A blank or whitespace STKRAFKODU on a lot falls back to the stock row's value,
                ' and a non-blank one is kept. The column loop above guarantees the lot table has
                ' this column whenever the stock table does.
                If stokSatiri.Table.Columns.Contains("STKRAFKODU") Then
                    Dim rafKodu = row("STKRAFKODU")

                    If String.IsNullOrWhiteSpace(System.Convert.ToString(rafKodu)) Then
                        row("STKRAFKODU") = stokSatiri("STKRAFKODU")
                    End If
                End If

            Next

            Dim Fr As New ObredexForms.FrmListDizaynTip(ObredexCommon.Obredex.Enums.Design.Moduller.Stoklar, "", "", "", secilenTablo)
            Fr.Show()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnDetayliFiltre_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDetayliFiltre.CheckedChanged
        Try
            ' The panel's options and its binding to GridControl1 are set up only once, and
            ' detayliFiltreHazir lets later toggles skip that work.
            If btnDetayliFiltre.Checked Then
                If Not detayliFiltreHazir Then
                    Dim secenekTablolari = FiltreSecenekleriniOku()
                    ' The table order follows the four SELECTs in FiltreSecenekleriniOku:
                    ' warehouses, types, groups, units.
                    DetayliFiltre.SecenekleriAyarla(secenekTablolari.Tables(0), secenekTablolari.Tables(1), secenekTablolari.Tables(2), secenekTablolari.Tables(3))
                    DetayliFiltre.Bagla(GridControl1)
                    detayliFiltreHazir = True
                End If

                SplitDetayliFiltre.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
                DetayPaneliniSinirla()
            Else
                ' Hiding the panel drops an applied filter. It restores the saved free criterion,
                ' clears the panel and reloads the list. With no filter applied, the panel is only
                ' hidden.
                SplitDetayliFiltre.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel2
                If uygulananFiltre IsNot Nothing Then
                    uygulananFiltre = Nothing
                    GridViewListDepoBakiye.ActiveFilter.NonColumnFilterCriteria = oncekiSerbestKriter
                    DetayliFiltre.Temizle()
                    List()
                End If
            End If
        Catch ex As Exception
            ' On a failure the toggle is turned back off, so the button does not stay checked with
            ' a panel that was not set up.
            btnDetayliFiltre.Checked = False
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub DetayPaneliBoyutuDegisti(sender As Object, e As EventArgs) Handles SplitDetayliFiltre.SizeChanged
        ' The null check covers size changes raised before the button exists. The clamp only runs
        ' while the panel is shown.
        If btnDetayliFiltre IsNot Nothing AndAlso btnDetayliFiltre.Checked Then DetayPaneliniSinirla()
    End Sub

    ''' <summary>
    ''' Keeps SplitterPosition no larger than the bigger of 100 scaled pixels and the split height
    ''' minus 380 scaled pixels. Example: at 144 DPI the scale is 1.5, and with a height of 900 the
    ''' limit is max(150, 900−570) = 330, so a position of 500 becomes 330.
    ''' </summary>
    Private Sub DetayPaneliniSinirla()
        Dim olcek = Me.DeviceDpi / 96.0R
        Dim enAz As Integer = Math.Max(CInt(Math.Round(100 * olcek)), SplitDetayliFiltre.Height - CInt(Math.Round(380 * olcek)))
        If SplitDetayliFiltre.SplitterPosition > enAz Then SplitDetayliFiltre.SplitterPosition = enAz
    End Sub

    ''' <summary>
    ''' Runs four SELECTs in one batch. SqlDataAdapter.Fill stores each result set as its own table,
    ''' in query order. Every table has the same two columns, Kod and Tanim.
    ''' </summary>
    Private Function FiltreSecenekleriniOku() As DataSet
        Dim sonuc As New DataSet
        Using cn As New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
            Using cm As New SqlClient.SqlCommand("", cn)
                Dim sirket = ObredexCommon.Islemler.SirketName
                ' Types use their ID converted to varchar(80) as Kod, matching the CONVERT in
                ' StokDetayKosulu's type condition. Units are distinct and exclude blank values.
                cm.CommandText = "SELECT DEPKOD Kod,DEPKOD+' - '+DEPADI Tanim FROM " & sirket & "..DEPO ORDER BY DEPKOD;" & vbLf &
                    "SELECT CONVERT(varchar(80),ID) Kod,KOD+' - '+AD Tanim FROM " & sirket & "..TSTKTURU ORDER BY KOD;" & vbLf &
                    "SELECT STKGRPKOD Kod,STKGRPKOD+' - '+STKGRPADI Tanim FROM " & sirket & "..TSTKGRUP ORDER BY STKGRPKOD;" & vbLf &
                    "SELECT DISTINCT STKBIRIM Kod,STKBIRIM Tanim FROM " & sirket & "..STKKART WHERE NULLIF(LTRIM(RTRIM(STKBIRIM)),'') IS NOT NULL ORDER BY STKBIRIM;"
                Using da As New SqlClient.SqlDataAdapter(cm) : da.Fill(sonuc) : End Using
            End Using
        End Using
        Return sonuc
    End Function

    Private Sub DetayliFiltre_FiltreUygulandi(sender As Object, e As EventArgs) Handles DetayliFiltre.FiltreUygulandi
        Dim yeniFiltre = DetayliFiltre.DurumuOku
        Dim oncekiUygulanan = uygulananFiltre
        ' The free criterion is saved only when moving from no filter to a filter. Reapplying must
        ' not capture the combined criterion that DetayliFiltreSonucunuGoster set.
        If uygulananFiltre Is Nothing Then oncekiSerbestKriter = GridViewListDepoBakiye.ActiveFilter.NonColumnFilterCriteria
        uygulananFiltre = yeniFiltre
        List()
        ' If List reports a failed load, the previously applied filter becomes current again.
        If Not listeYuklemesiBasarili Then uygulananFiltre = oncekiUygulanan
    End Sub

    Private Sub DetayliFiltre_FiltreTemizlendi(sender As Object, e As EventArgs) Handles DetayliFiltre.FiltreTemizlendi
        ' The saved free criterion is restored only if a filter was actually applied, then the
        ' list reloads unfiltered.
        If uygulananFiltre IsNot Nothing Then GridViewListDepoBakiye.ActiveFilter.NonColumnFilterCriteria = oncekiSerbestKriter
        uygulananFiltre = Nothing
        List()
    End Sub

    ''' <summary>
    ''' Builds the stock-level condition on alias S, without a WHERE keyword, and adds its
    ''' parameters to komut. It returns an empty string when no filter is applied. Non-empty parts
    ''' are each wrapped in parentheses and joined with AND.
    ''' </summary>
    Private Function StokDetayKosulu(komut As SqlClient.SqlCommand) As String
        If uygulananFiltre Is Nothing Then Return ""

        Dim filtre = uygulananFiltre
        Dim kosullar As New List(Of String)
        kosullar.Add(Filtreler.ListeFiltreSql.KodKosulu(komut, filtre, "S.STKKOD"))
        kosullar.Add(Filtreler.ListeFiltreSql.SecimKosulu(komut, filtre.Birimler, "S.STKBIRIM", "@DF_BIRIM"))
        kosullar.Add(Filtreler.ListeFiltreSql.SecimKosulu(komut, filtre.Kategoriler, "S.STKGRUPKOD", "@DF_KATEGORI"))
        ' Types are tested through an EXISTS on the stock-type link table, so a stock matches when
        ' any of its type links is among those chosen.
        If filtre.Turler.Count > 0 Then
            Dim turKosulu = Filtreler.ListeFiltreSql.SecimKosulu(komut, filtre.Turler, "CONVERT(varchar(80),TK.STKTURUID)", "@DF_TUR")
            kosullar.Add("EXISTS(SELECT 1 FROM " & ObredexCommon.Islemler.SirketName & "..TSTKTURUKART TK WHERE TK.STKKOD=S.STKKOD AND " & turKosulu & ")")
        End If
        If filtre.Arama <> "" Then
            ' The '~' is doubled first, then %, _ and [ are prefixed with '~', so the search text
            ' matches literally. For example, 50%_a becomes 50~%~_a.
            komut.Parameters.Add("@DF_ARA", SqlDbType.VarChar, 250).Value = filtre.Arama.Replace("~", "~~").Replace("%", "~%").Replace("_", "~_").Replace("[", "~[")
            kosullar.Add("(S.STKKOD LIKE '%'+@DF_ARA+'%' ESCAPE '~' OR ISNULL(S.STKCINSI,'') LIKE '%'+@DF_ARA+'%' ESCAPE '~' OR ISNULL(S.STKCINSI2,'') LIKE '%'+@DF_ARA+'%' ESCAPE '~')")
        End If
        Return String.Join(" AND ", kosullar.Where(Function(k) k <> "").Select(Function(k) "(" & k & ")").ToArray)
    End Function

    ''' <summary>
    ''' Builds the warehouse-level condition on T2 and SH and returns it with its own leading WHERE,
    ''' or an empty string. BakiyeDurumu 1 to 4 selects a positive, negative, zero or non-zero
    ''' balance, with null counted as 0. Any other value adds no balance condition.
    ''' </summary>
    Private Function DepoDetayKosulu(komut As SqlClient.SqlCommand) As String
        If uygulananFiltre Is Nothing Then Return ""

        Dim filtre = uygulananFiltre
        Dim kosullar As New List(Of String)
        kosullar.Add(Filtreler.ListeFiltreSql.SecimKosulu(komut, filtre.Depolar, "T2.DEPSTKDEPOKOD", "@DF_DEPO"))
        Select Case filtre.BakiyeDurumu
            Case 1 : kosullar.Add("ISNULL(T2.DEPSTKBAKIYE,0)>0")
            Case 2 : kosullar.Add("ISNULL(T2.DEPSTKBAKIYE,0)<0")
            Case 3 : kosullar.Add("ISNULL(T2.DEPSTKBAKIYE,0)=0")
            Case 4 : kosullar.Add("ISNULL(T2.DEPSTKBAKIYE,0)<>0")
        End Select
        If filtre.Baslangic.HasValue Then
            komut.Parameters.Add("@DF_BAS", SqlDbType.DateTime).Value = filtre.Baslangic.Value.Date
            kosullar.Add("SH.SONHARTAR>=@DF_BAS")
        End If
        If filtre.Bitis.HasValue Then
            ' The end bound is exclusive at the next midnight. A Bitis on day D gives SONHARTAR <
            ' D+1 00:00, which covers the whole of day D, while the start bound uses midnight of
            ' Baslangic.
            komut.Parameters.Add("@DF_BIT", SqlDbType.DateTime).Value = filtre.Bitis.Value.Date.AddDays(1)
            kosullar.Add("SH.SONHARTAR<@DF_BIT")
        End If
        Dim kosul = String.Join(" AND ", kosullar.Where(Function(k) k <> "").Select(Function(k) "(" & k & ")").ToArray)
        Return If(kosul = "", "", " WHERE " & kosul)
    End Function

    ''' <summary>
    ''' Layers the filter's GelismisKosul on top of the saved free criterion. It then reports to the
    ''' panel the distinct stock codes and the total rows. For example, STKKOD values A1, "a1 " and
    ''' B2 give 2 stocks and 3 rows. With a source that is neither a DataTable nor a DataView, only
    ''' the criterion is set.
    ''' </summary>
    Private Sub DetayliFiltreSonucunuGoster()
        If uygulananFiltre Is Nothing Then Return
        Dim gelismisKriter As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(uygulananFiltre.GelismisKosul)
        GridViewListDepoBakiye.ActiveFilter.NonColumnFilterCriteria = DevExpress.Data.Filtering.CriteriaOperator.And(oncekiSerbestKriter, gelismisKriter)
        Dim tablo = TryCast(GridControl1.DataSource, DataTable)
        Dim gorunum = TryCast(GridControl1.DataSource, DataView)
        If tablo Is Nothing AndAlso gorunum IsNot Nothing Then tablo = gorunum.Table
        If tablo Is Nothing Then Return
        Dim stoklar As New HashSet(Of String)(tablo.AsEnumerable.Select(Function(r) r("STKKOD").ToString.Trim), StringComparer.OrdinalIgnoreCase)
        Dim ozet = uygulananFiltre.Kodlar.Count.ToString & " kod · " & stoklar.Count.ToString & " sonuç stoku"
        DetayliFiltre.SonucuGoster(uygulananFiltre, stoklar.Count, tablo.Rows.Count, ozet)
    End Sub

    Private Sub PartiDetayOnbelleginiTemizle()
        ' Cancels any running lot load first, then empties the cache, the lot grid and the
        ' caption.
        PartiDetaySorgusunuIptalEt()
        PartiDetayOnbellegi.Clear()
        GridControlDepoPartileri.DataSource = Nothing
        GrpDepoPartileri.Text = "Depodaki Partiler - Stok seçiniz"
    End Sub

    Private Sub PartiDetaySorgusunuIptalEt()
        ' Incremented on every call, even when no token source exists. The token source is then
        ' cancelled, disposed and set to Nothing, so a second call finds nothing left to cancel.
        PartiDetaySurumu += 1
        If PartiDetayIptali IsNot Nothing Then
            PartiDetayIptali.Cancel()
            PartiDetayIptali.Dispose()
            PartiDetayIptali = Nothing
        End If
    End Sub

    Private Sub PartiDetaySatiriDegisti(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles GridViewListDepoBakiye.FocusedRowObjectChanged
        ' Every change of the focused balance row reloads the lot detail.
        PartiDetayiniYenile()
    End Sub

    Private Sub PartiDetayFormKapandi(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Disposal cancels any lot query still running, so it does not outlive the form.
        PartiDetaySorgusunuIptalEt()
    End Sub

End Class
