' Shows the stock category table TSTKGRUP as a DevExpress tree and lets the user add, edit, delete
' and export categories, or pick one category when the form is opened as a chooser. Every database
' call goes through the one shared connection Baglan, and each call closes it first if it is still
' open. KategoriGetir reloads the tree after each add or edit, and the saved expanded keys and
' focused key are then restored. In chooser mode, a double-click on a leaf copies its row into
' Result as an IResult and sets DialogResult to OK. Otherwise a double-click opens FrmKategoriEkle
' to edit the row.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList.Nodes
Imports ObredexCommon.Islemler
Imports ObredexCommon.Islemler.Command
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup

Public Class FrmListKategori
    ''' <summary>
    ''' Shared by KategoriGetir, NodeKullanimKontrol and the delete path; NodeVeAltlariniSil runs no
    ''' open or close of its own and relies on the caller having opened it.
    ''' </summary>
    Private Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Private Msg As New Messages(ApplicationName)
    ''' <summary>
    ''' True turns the form into a chooser: the toolbar Bar2 is hidden and a double-click selects a
    ''' leaf instead of opening the editor.
    ''' </summary>
    Private FormDialog As Boolean = False
    Sub New(_FormDialog As Boolean)
        InitializeComponent()
        FormDialog = _FormDialog
    End Sub
    ''' <summary>
    ''' Any exception here is swallowed, so a layout or formatting failure leaves the form open with
    ''' whatever was set up before the failure, possibly with no data.
    ''' </summary>
    Private Sub FrmTanimKategori_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The layout of TreeListKategori is saved and restored per form name and per KulKod.
            Dim _SaveRestore = New SaveRestore(LayoutPath, ObredexCommon.Islemler.KulKod)
            _SaveRestore.EventObject(TreeListKategori, Me.Name)

            ' The HaneBoy Miktar setting goes to the minimum quantity and supply time columns and
            ' the Fiyat setting to the purchase limit column, each with ButtonType.Hidden.
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colSTKGRPMINTEDMIKTAR, ObredexCommon.Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Hidden)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colSTKGRPSATINALMALIMIT, ObredexCommon.Islemler.HaneBoy.Fiyat, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Hidden)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colSTKGRPTEDARIKSURE, ObredexCommon.Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Hidden)
            ' Bar2 is visible only outside chooser mode, so in chooser mode none of its buttons
            ' can be reached.
            If FormDialog <> True Then
                Bar2.Visible = True
            Else
                Bar2.Visible = False
            End If

            Dim gridView As New ObredexCommon.Obredex.Views.Grid(TreeListKategori)
            gridView.ListeAyar(50, False)
            KategoriGetir()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the tree from scratch by binding a fresh DataTable, so expansion and focus are
    ''' lost; the callers that care save them before the call and restore them after it.
    ''' </summary>
    Public Sub KategoriGetir()
        Try

            ' A connection left open by an earlier failure is closed first so that Open does not
            ' throw.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim komut As New SqlCommand()
            komut.Connection = Baglan
            ' STKGRPCALFLAG is cast to BIT as STKGRPCALFLAG2, so the column reads back as a
            ' Boolean; the edit path compares it with "True" and the chooser path converts it to
            ' an Integer.
            komut.CommandText = "SELECT STKGRPKOD, STKGRPADI, STKGRPADI2, STKGRPADI3, STKGRPOZKOD1, STKGRPOZKOD2, STKGRPOZKOD3, STKGRPOZKOD4, STKGRPOZKOD5, 
                           STKGRPACIK1, STKGRPACIK2, STKGRPACIK3, STKGRPACIK4, STKGRPACIK5, STKGRPUSTKOD,STKGRPBIRIM,STKGRPTEDARIKSURE,STKGRPMINTEDMIKTAR,STKGRPKALKONT,STKGRPSATINALMALIMIT, CAST(STKGRPCALFLAG AS BIT) AS STKGRPCALFLAG2,STKGRPMUHKOD
                           FROM TSTKGRUP ORDER BY STKGRPKOD"

            Dim dt As New DataTable()

            Dim da = New SqlDataAdapter(komut)
            da.Fill(dt)

            ' Setting DataSource and collapsing inside one BeginUpdate/EndUpdate pair repaints the
            ' tree once, and every reload starts fully collapsed.
            TreeListKategori.BeginUpdate()
            TreeListKategori.DataSource = dt
            TreeListKategori.CollapseAll()
            TreeListKategori.EndUpdate()

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            ' Errors from open, query or fill are shown with Msg.Hata instead of being rethrown,
            ' so callers carry on with whatever the tree held before.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Adds a child under the focused category; after a successful add it reloads and then puts
    ''' back which nodes were expanded and which one had focus.
    ''' </summary>
    Private Sub btnAltKategoriEkle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAltKategoriEkle.ItemClick
        Try
            ' Level is zero-based, so a focused node at Level 9 is already the tenth level and any
            ' child would be an eleventh; the add is refused with the ten-level message. A focused
            ' node at Level 8 passes, and its child lands on Level 9.
            Dim Seviye As Integer = TreeListKategori.FocusedNode.Level
            If Seviye >= 9 Then
                Msg.Mesaj("Maksimum 10 seviye!", True)
                Exit Sub
            End If
            If TreeListKategori.FocusedNode IsNot Nothing Then
                Dim Ekle As New FrmKategoriEkle(False)
                Ekle.txtUstGrupKodu.Text = TreeListKategori.FocusedNode.GetValue("STKGRPKOD").ToString
                Ekle.txtUstGrupAdi.Text = TreeListKategori.FocusedNode.GetValue("STKGRPADI").ToString
                Ekle.bekle = False

                ' Keys are collected before the dialog opens because KategoriGetir rebinds and
                ' collapses the whole tree.
                Dim expandedNodeKeys As New List(Of Object)()
                For Each node As TreeListNode In TreeListKategori.NodesIterator.All
                    If node.Expanded Then
                        expandedNodeKeys.Add(node.GetValue("STKGRPKOD"))
                    End If
                Next

                ' 2. Aktif node'un key değerini al
                Dim activeNodeKey As Object = Nothing
                If TreeListKategori.FocusedNode IsNot Nothing Then
                    activeNodeKey = TreeListKategori.FocusedNode.GetValue("STKGRPKOD")
                End If

                ' The tree is reloaded and restored only when the dialog returns OK; a cancel
                ' leaves the tree untouched.
                If Ekle.ShowDialog = DialogResult.OK Then
                    KategoriGetir()
                    ' ForceInitialize builds the nodes of the new data source at once, so
                    ' FindNodeByKeyID can find them in the loop that follows.
                    TreeListKategori.ForceInitialize()

                    TreeListKategori.BeginUpdate()
                    Try
                        For Each key In expandedNodeKeys
                            ' A key that no longer exists in the reloaded data gives Nothing and
                            ' is skipped.
                            Dim node As TreeListNode = TreeListKategori.FindNodeByKeyID(key)
                            If node IsNot Nothing Then
                                node.Expanded = True
                            End If
                        Next

                        ' Aktif node'u bul ve odaklan
                        If activeNodeKey IsNot Nothing Then
                            Dim activeNode As TreeListNode = TreeListKategori.FindNodeByKeyID(activeNodeKey)
                            If activeNode IsNot Nothing Then
                                TreeListKategori.FocusedNode = activeNode
                                TreeListKategori.MakeNodeVisible(activeNode)
                            End If
                        End If
                    Finally
                        TreeListKategori.EndUpdate()
                    End Try
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Me.Close()
    End Sub
    Private Sub btnYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        KategoriGetir()
    End Sub

    ''' <summary>
    ''' Deletes the focused category and its whole subtree, but only if no STKKART row uses it or
    ''' any of its descendants, and only after the user confirms.
    ''' </summary>
    Private Sub btnKategoriSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKategoriSil.ItemClick
        Try
            ' Seçili olan düğümü al
            If TreeListKategori.FocusedNode Is Nothing Then
                Msg.Mesaj("Lütfen Silmek İstediğiniz Kategoriyi Seçin!", True)
                Exit Sub
            End If
            ' Kategori kullanılıyor kontrolü
            Dim Kontrol As Boolean = NodeKullanimKontrol(TreeListKategori.FocusedNode)
            ' NodeKullanimKontrol walks the whole subtree and returns True on the first use found,
            ' so one used grandchild blocks deleting its ancestor.
            If Kontrol = True Then
                Msg.Mesaj("Kullanılan Bir Kategori Silinemez ...", True)
                Exit Sub
            End If
            Dim obj As TSTKGRUP = TryCast(TreeListKategori.GetDataRecordByNode(TreeListKategori.FocusedNode), TSTKGRUP)
            ' Kategori adını ve alt kategori sayısını al
            Dim kategoriAdı As String = TreeListKategori.FocusedNode.GetValue("STKGRPADI").ToString()
            ' Counts only direct children; any non-zero count switches to the warning that all
            ' sub-categories will be deleted too.
            Dim altKategoriSayısı As Integer = TreeListKategori.FocusedNode.Nodes.Count

            ' Kullanıcıya onay sor
            Dim mesaj As String = $"'{kategoriAdı}' Kategorisini Silmek İstediğinizden Emin Misiniz?"
            If altKategoriSayısı > 0 Then
                mesaj = $"'{kategoriAdı}' Kategorisi ve Altındaki Tüm Kategoriler Silinecek!{Environment.NewLine}Devam Edilsin Mi?"
            End If

            If Msg.Sor(mesaj, False) = DialogResult.OK Then
                Try
                    ' The connection is reopened here because NodeKullanimKontrol closes it after
                    ' each count.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    ' Every DELETE runs on this one open connection, one statement after another;
                    ' a failure part way stops the loop, and the rows already deleted stay
                    ' deleted.
                    NodeVeAltlariniSil(TreeListKategori.FocusedNode)
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()

                    ' The node is removed from the tree in memory instead of reloading it, so the
                    ' expansion of the other nodes is kept.
                    TreeListKategori.DeleteNode(TreeListKategori.FocusedNode)

                    Msg.Mesaj("Kategori başarıyla silindi!", False)
                Catch ex As Exception
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()

                    Msg.Mesaj("Silme hatası: " & ex.Message, True)
                End Try
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes bottom-up: all descendants first, then the node itself, so no child row is left
    ''' pointing at a parent row that is already gone.
    ''' </summary>
    Private Sub NodeVeAltlariniSil(node As TreeListNode)
        ' Alt düğümleri recursive olarak sil
        For i = node.Nodes.Count - 1 To 0 Step -1
            ' Walks the child index from last to first, so a child that is removed does not shift
            ' the indexes still to be visited.
            NodeVeAltlariniSil(node.Nodes(i))
        Next


        Dim komut As New SqlCommand()
        komut.Connection = Baglan
        ' The row must match both its own code and its parent code; a node whose STKGRPUSTKOD
        ' value is not an exact match deletes nothing and raises no error. The table is reached
        ' through the SirketName database prefix.
        komut.CommandText = $"DELETE FROM {SirketName}..TSTKGRUP WHERE STKGRPKOD=@STKGRPKOD AND STKGRPUSTKOD=@STKGRPUSTKOD"
        komut.Parameters.Clear()
        komut.Parameters.AddWithValue("@STKGRPKOD", node.GetValue("STKGRPKOD").ToString())
        komut.Parameters.AddWithValue("@STKGRPUSTKOD", node.GetValue("STKGRPUSTKOD").ToString())
        komut.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Adds a top-level category: the editor opens without parent fields filled in, and the tree is
    ''' reloaded on OK, with no restore of expansion.
    ''' </summary>
    Private Sub btnAnaKategoriEkle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnaKategoriEkle.ItemClick
        Try
            Dim Ekle As New FrmKategoriEkle(False)
            If Ekle.ShowDialog = DialogResult.OK Then
                KategoriGetir()
            End If
            ' Only when there is no focused node, for example in an empty tree, a blank root node
            ' is appended.
            If TreeListKategori.FocusedNode IsNot Nothing Then
            Else
                TreeListKategori.AppendNode(New Object() {""}, -1)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True when the node or any node below it is used as STKGRUPKOD in STKKART. Nodes are
    ''' checked in pre-order, and the first hit returns at once.
    ''' </summary>
    Private Function NodeKullanimKontrol(ByVal node As TreeListNode) As Boolean
        Try
            ' The tree is bound to a DataTable, so the category is read from the node itself.
            Dim kategori As New TSTKGRUP With {.STKGRPKOD = node.GetValue("STKGRPKOD").ToString}
            If kategori IsNot Nothing Then
                ' Kategorinin kullanıldığı stok kartlarını kontrol et
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' The connection is opened and closed once per visited node, so the number of
                ' round trips grows with the size of the subtree.
                Baglan.Open()

                Dim komut As New SqlCommand()
                komut.Connection = Baglan
                komut.CommandText = "SELECT COUNT(*) FROM STKKART WHERE STKGRUPKOD = @GRUPKOD"
                komut.Parameters.AddWithValue("@GRUPKOD", kategori.STKGRPKOD)

                Dim kullanimSayisi As Integer = CInt(komut.ExecuteScalar())

                If Baglan.State = ConnectionState.Open Then Baglan.Close()

                ' Any count above zero means used; for example, a count of 3 returns True before
                ' the children are looked at.
                If kullanimSayisi > 0 Then
                    Return True
                End If
            End If

            ' Alt düğümleri de kontrol et
            For i = 0 To node.Nodes.Count - 1
                Dim kontrol As Boolean = NodeKullanimKontrol(node.Nodes(i))
                If kontrol Then Return True
            Next


            Return False
        Catch ex As Exception
            ' Rethrown so that the delete handler's outer catch shows the error through Msg.Hata.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Carries the chosen category's columns out of the form in chooser mode; numeric fields are 0
    ''' when the column is NULL.
    ''' </summary>
    Public Class IResult
        Public Property GrpKod As String
        Public Property GrpAdı As String
        Public Property GrpAdı2 As String
        Public Property GrpAdı3 As String
        Public Property GrpOzkod As String
        Public Property GrpOzkod2 As String
        Public Property GrpOzkod3 As String
        Public Property GrpOzkod4 As String
        Public Property GrpOzkod5 As String
        Public Property GrpAcikla As String
        Public Property GrpAcikla2 As String
        Public Property GrpAcikla3 As String
        Public Property GrpAcikla4 As String
        Public Property GrpAcikla5 As String
        Public Property GrpUstKod As String
        Public Property GrpBirim As String
        Public Property GrpFlag As Integer
        Public Property StkGrpTedarikSure As Decimal
        Public Property StkGrpMinTedarikMiktar As Decimal
        Public Property StkGrpKaliteKontrol As Integer
        Public Property StkGrpSatinAlmaMaliyet As Decimal
        Public Property GrpMuhKod As String

    End Class
    ''' <summary>
    ''' Filled only by the double-click in chooser mode and never cleared here, so each accepted
    ''' double-click adds one more entry.
    ''' </summary>
    Public Result As New List(Of IResult)
    ''' <summary>
    ''' In chooser mode it returns the focused leaf. Otherwise it loads every column of the focused
    ''' row into FrmKategoriEkle for editing. Any exception is swallowed.
    ''' </summary>
    Private Sub TreeList1_DoubleClick(sender As Object, e As EventArgs) Handles TreeListKategori.DoubleClick
        Try
            If TreeListKategori.FocusedNode IsNot Nothing Then
                If FormDialog Then


                    Dim node As TreeListNode = TreeListKategori.FocusedNode

                    ' Only leaves can be picked, because the message says only bottom-level
                    ' categories can be assigned to stocks.
                    If node IsNot Nothing AndAlso node.HasChildren = False Then
                        ' Text fields go through ToString, which turns NULL into an empty string.
                        ' For each numeric field, NULL becomes 0 and any other value is converted
                        ' to the property's type by Visual Basic's rules; a True flag, for
                        ' example, becomes -1 as an Integer.
                        Result.Add(New IResult With {.GrpKod = node.Item("STKGRPKOD").ToString,
                                                      .GrpAdı = node.Item("STKGRPADI").ToString,
                                                      .GrpAdı2 = node.Item("STKGRPADI2").ToString,
                                                      .GrpAdı3 = node.Item("STKGRPADI3").ToString,
                                                      .GrpOzkod = node.Item("STKGRPOZKOD1").ToString,
                                                      .GrpOzkod2 = node.Item("STKGRPOZKOD2").ToString,
                                                      .GrpOzkod3 = node.Item("STKGRPOZKOD3").ToString,
                                                      .GrpOzkod4 = node.Item("STKGRPOZKOD4").ToString,
                                                      .GrpOzkod5 = node.Item("STKGRPOZKOD5").ToString,
                                                      .GrpAcikla = node.Item("STKGRPACIK1").ToString,
                                                      .GrpAcikla2 = node.Item("STKGRPACIK2").ToString,
                                                      .GrpAcikla3 = node.Item("STKGRPACIK3").ToString,
                                                      .GrpAcikla4 = node.Item("STKGRPACIK4").ToString,
                                                      .GrpAcikla5 = node.Item("STKGRPACIK5").ToString,
                                                      .GrpUstKod = node.Item("STKGRPUSTKOD").ToString,
                                                      .GrpFlag = If(IsDBNull(node.Item("STKGRPCALFLAG2")), 0, node.Item("STKGRPCALFLAG2")),
                                                      .GrpBirim = node.Item("STKGRPBIRIM").ToString,
                                                      .StkGrpKaliteKontrol = If(IsDBNull(node.Item("STKGRPKALKONT")), 0, node.Item("STKGRPKALKONT")),
                                                      .StkGrpMinTedarikMiktar = If(IsDBNull(node.Item("STKGRPMINTEDMIKTAR")), 0, node.Item("STKGRPMINTEDMIKTAR")),
                                                      .StkGrpSatinAlmaMaliyet = If(IsDBNull(node.Item("STKGRPSATINALMALIMIT")), 0, node.Item("STKGRPSATINALMALIMIT")),
                                                      .StkGrpTedarikSure = If(IsDBNull(node.Item("STKGRPTEDARIKSURE")), 0, node.Item("STKGRPTEDARIKSURE")),
                                                      .GrpMuhKod = node.Item("STKGRPMUHKOD").ToString
                                    })
                        ' Setting DialogResult on a form shown with ShowDialog closes it and hands
                        ' OK back to the caller, which can then read Result.
                        Me.DialogResult = DialogResult.OK
                    Else
                        Msg.Mesaj("Sadece En Alt Kategoriler Stoklar İçin Seçilebilir ...", True)
                        Exit Sub
                    End If
                Else
                    ' The parent code comes from the row's own STKGRPUSTKOD, while the parent name
                    ' is read from the tree's parent node.
                    Dim Ekle As New FrmKategoriEkle(True)
                    Ekle.txtUstGrupKodu.Text = TreeListKategori.FocusedNode.GetValue("STKGRPUSTKOD").ToString
                    ' A root node has no ParentNode, so its parent name is left empty.
                    Ekle.txtUstGrupAdi.Text = If(TreeListKategori.FocusedNode.ParentNode Is Nothing, "", TreeListKategori.FocusedNode.ParentNode.GetValue("STKGRPADI").ToString)
                    Ekle.txtGrupKodu.Text = TreeListKategori.FocusedNode.GetValue("STKGRPKOD").ToString
                    Ekle.txtGrupAdi.Text = TreeListKategori.FocusedNode.GetValue("STKGRPADI").ToString
                    Ekle.txtGrupAdi2.Text = TreeListKategori.FocusedNode.GetValue("STKGRPADI2").ToString
                    Ekle.txtGrupAdi3.Text = TreeListKategori.FocusedNode.GetValue("STKGRPADI3").ToString
                    Ekle.txtOzKod1.Text = TreeListKategori.FocusedNode.GetValue("STKGRPOZKOD1").ToString
                    Ekle.txtOzKod2.Text = TreeListKategori.FocusedNode.GetValue("STKGRPOZKOD2").ToString
                    Ekle.txtOzKod3.Text = TreeListKategori.FocusedNode.GetValue("STKGRPOZKOD3").ToString
                    Ekle.txtOzKod4.Text = TreeListKategori.FocusedNode.GetValue("STKGRPOZKOD4").ToString
                    Ekle.txtOzKod5.Text = TreeListKategori.FocusedNode.GetValue("STKGRPOZKOD5").ToString
                    Ekle.txtAciklama1.Text = TreeListKategori.FocusedNode.GetValue("STKGRPACIK1").ToString
                    Ekle.txtAciklama2.Text = TreeListKategori.FocusedNode.GetValue("STKGRPACIK2").ToString
                    Ekle.txtAciklama3.Text = TreeListKategori.FocusedNode.GetValue("STKGRPACIK3").ToString
                    Ekle.txtAciklama4.Text = TreeListKategori.FocusedNode.GetValue("STKGRPACIK4").ToString
                    Ekle.txtAciklama5.Text = TreeListKategori.FocusedNode.GetValue("STKGRPACIK5").ToString
                    Ekle.txtbirim1.Text = TreeListKategori.FocusedNode.GetValue("STKGRPBIRIM").ToString
                    ' Numeric and lookup values are passed as text, so a NULL column arrives as an
                    ' empty string.
                    Ekle.txtTedarik.Text = TreeListKategori.FocusedNode.GetValue("STKGRPTEDARIKSURE").ToString
                    Ekle.txtMinAlisMik.Text = TreeListKategori.FocusedNode.GetValue("STKGRPMINTEDMIKTAR").ToString
                    Ekle.lkKaliteKontrol.EditValue = TreeListKategori.FocusedNode.GetValue("STKGRPKALKONT").ToString
                    Ekle.txtSatinalmaLimit.Text = TreeListKategori.FocusedNode.GetValue("STKGRPSATINALMALIMIT").ToString
                    Ekle.txtMuhKod.Text = TreeListKategori.FocusedNode.GetValue("STKGRPMUHKOD").ToString

                    ' The BIT column reads back as "True" or "False"; an empty (NULL) flag leaves
                    ' the box unchecked.
                    Ekle.chkAktif.Checked = TreeListKategori.FocusedNode.GetValue("STKGRPCALFLAG2").ToString = "True"
                    Ekle.bekle = False

                    ' 1. Açık olan node'ların Key değerlerini kaydet
                    Dim expandedNodeKeys As New List(Of Object)()
                    ' Same save and restore as in the sub-category add: expanded keys and focused
                    ' key are taken before the editor opens and reapplied after the reload.
                    For Each node As TreeListNode In TreeListKategori.NodesIterator.All
                        If node.Expanded Then
                            expandedNodeKeys.Add(node.GetValue("STKGRPKOD")) ' KeyFieldName'deki değer
                        End If
                    Next

                    ' 2. Aktif node'un key değerini al
                    Dim activeNodeKey As Object = Nothing
                    If TreeListKategori.FocusedNode IsNot Nothing Then
                        activeNodeKey = TreeListKategori.FocusedNode.GetValue("STKGRPKOD")
                    End If


                    ' A cancel leaves the tree as it was, so expansion and focus stay in place
                    ' without any restore.
                    If Ekle.ShowDialog = DialogResult.OK Then
                        KategoriGetir()
                        TreeListKategori.ForceInitialize()

                        TreeListKategori.BeginUpdate()
                        Try
                            For Each key In expandedNodeKeys
                                Dim node As TreeListNode = TreeListKategori.FindNodeByKeyID(key)
                                If node IsNot Nothing Then
                                    node.Expanded = True
                                End If
                            Next

                            ' Aktif node'u bul ve odaklan
                            If activeNodeKey IsNot Nothing Then
                                Dim activeNode As TreeListNode = TreeListKategori.FindNodeByKeyID(activeNodeKey)
                                If activeNode IsNot Nothing Then
                                    TreeListKategori.FocusedNode = activeNode
                                    TreeListKategori.MakeNodeVisible(activeNode)
                                End If
                            End If
                        Finally
                            TreeListKategori.EndUpdate()
                        End Try

                    End If

                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnTumunuGenislet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTumunuGenislet.ItemClick
        Try
            ' Expands every level; an exception is swallowed.
            TreeListKategori.ExpandAll()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnTumunuDaralt_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTumunuDaralt.ItemClick
        Try
            ' Collapses to the root nodes, the same state KategoriGetir leaves after each reload.
            TreeListKategori.CollapseAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnDışaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' The export form gets the live tree and the title "Kategori Listesi" and opens
            ' non-modally, so this form stays usable while it is open.
            Dim Export As New ObredexForms.FrmExport(TreeListKategori, "Kategori Listesi")
            Export.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


End Class
