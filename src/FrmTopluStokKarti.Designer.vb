<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTopluStokKarti
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTopluStokKarti))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewTopluStokKarti = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secim = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secStkKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secBirim = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colOzKod1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secOzKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colOzKod2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzKod3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzKod4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzKod5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAciklama1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAciklama2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAciklama3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAciklama4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAciklama5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKdvNo = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secGrupKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKalKont = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secDepKod = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secMuhGrpKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.secKalite = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKontrolEt = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTumUrunleriGetir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnSatirEkle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatirSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOtoGenislik = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYukari = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAsagi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKopyala = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYapistir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisardanAl = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKolonSecimi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTemizle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSablonOlustur = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewTopluStokKarti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secStkKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBirim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secOzKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKdvNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secGrupKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKalKont, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDepKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secMuhGrpKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKalite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode3.RelationName = "Level1"
        Me.GridControl1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode3})
        Me.GridControl1.Location = New System.Drawing.Point(2, 49)
        Me.GridControl1.MainView = Me.GridViewTopluStokKarti
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secBirim, Me.secOzKod, Me.secKdvNo, Me.RepositoryItemTextEdit1, Me.secStkKod, Me.secim, Me.secKalite, Me.secKalKont, Me.secDepKod, Me.secGrupKod, Me.secMuhGrpKod})
        Me.GridControl1.Size = New System.Drawing.Size(1530, 655)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.Tag = "1"
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewTopluStokKarti})
        '
        'GridViewTopluStokKarti
        '
        Me.GridViewTopluStokKarti.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.colOzKod1, Me.colOzKod2, Me.colOzKod3, Me.colOzKod4, Me.colOzKod5, Me.colAciklama1, Me.colAciklama2, Me.colAciklama3, Me.colAciklama4, Me.colAciklama5, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9})
        Me.GridViewTopluStokKarti.GridControl = Me.GridControl1
        Me.GridViewTopluStokKarti.Name = "GridViewTopluStokKarti"
        Me.GridViewTopluStokKarti.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridViewTopluStokKarti.OptionsView.ShowGroupPanel = False
        Me.GridViewTopluStokKarti.ViewCaption = " Stok Bilgileri"
        Me.GridViewTopluStokKarti.ViewCaptionHeight = 60
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Değişim"
        Me.GridColumn4.ColumnEdit = Me.secim
        Me.GridColumn4.FieldName = "FLAG"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Width = 52
        '
        'secim
        '
        Me.secim.AutoHeight = False
        Me.secim.Name = "secim"
        Me.secim.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Stok Kodu"
        Me.GridColumn1.ColumnEdit = Me.secStkKod
        Me.GridColumn1.FieldName = "STKKOD"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "STKKOD", "{0}")})
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 111
        '
        'secStkKod
        '
        Me.secStkKod.AutoHeight = False
        Me.secStkKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.secStkKod.Name = "secStkKod"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Stok Cinsi"
        Me.GridColumn2.FieldName = "STKCINSI"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 174
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Birim"
        Me.GridColumn3.ColumnEdit = Me.secBirim
        Me.GridColumn3.FieldName = "STKBIRIM"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 4
        Me.GridColumn3.Width = 81
        '
        'secBirim
        '
        Me.secBirim.AutoHeight = False
        Me.secBirim.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secBirim.Name = "secBirim"
        '
        'colOzKod1
        '
        Me.colOzKod1.Caption = "Özel Kod 1"
        Me.colOzKod1.ColumnEdit = Me.secOzKod
        Me.colOzKod1.FieldName = "STKOZKOD1"
        Me.colOzKod1.Name = "colOzKod1"
        Me.colOzKod1.Visible = True
        Me.colOzKod1.VisibleIndex = 8
        Me.colOzKod1.Width = 81
        '
        'secOzKod
        '
        Me.secOzKod.AutoHeight = False
        Me.secOzKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secOzKod.MaxLength = 40
        Me.secOzKod.Name = "secOzKod"
        '
        'colOzKod2
        '
        Me.colOzKod2.Caption = "Özel Kod 2"
        Me.colOzKod2.ColumnEdit = Me.secOzKod
        Me.colOzKod2.FieldName = "STKOZKOD2"
        Me.colOzKod2.Name = "colOzKod2"
        Me.colOzKod2.Tag = "2"
        Me.colOzKod2.Visible = True
        Me.colOzKod2.VisibleIndex = 9
        Me.colOzKod2.Width = 81
        '
        'colOzKod3
        '
        Me.colOzKod3.Caption = "Özel Kod 3"
        Me.colOzKod3.ColumnEdit = Me.secOzKod
        Me.colOzKod3.FieldName = "STKOZKOD3"
        Me.colOzKod3.Name = "colOzKod3"
        Me.colOzKod3.Tag = "3"
        Me.colOzKod3.Visible = True
        Me.colOzKod3.VisibleIndex = 10
        Me.colOzKod3.Width = 81
        '
        'colOzKod4
        '
        Me.colOzKod4.Caption = "Özel Kod 4"
        Me.colOzKod4.ColumnEdit = Me.secOzKod
        Me.colOzKod4.FieldName = "STKOZKOD4"
        Me.colOzKod4.Name = "colOzKod4"
        Me.colOzKod4.Tag = "4"
        Me.colOzKod4.Visible = True
        Me.colOzKod4.VisibleIndex = 11
        Me.colOzKod4.Width = 81
        '
        'colOzKod5
        '
        Me.colOzKod5.Caption = "Özel Kod 5"
        Me.colOzKod5.ColumnEdit = Me.secOzKod
        Me.colOzKod5.FieldName = "STKOZKOD5"
        Me.colOzKod5.Name = "colOzKod5"
        Me.colOzKod5.Tag = "5"
        Me.colOzKod5.Visible = True
        Me.colOzKod5.VisibleIndex = 12
        Me.colOzKod5.Width = 81
        '
        'colAciklama1
        '
        Me.colAciklama1.Caption = "Açıklama 1"
        Me.colAciklama1.FieldName = "STKACIK1"
        Me.colAciklama1.Name = "colAciklama1"
        Me.colAciklama1.Visible = True
        Me.colAciklama1.VisibleIndex = 13
        Me.colAciklama1.Width = 81
        '
        'colAciklama2
        '
        Me.colAciklama2.Caption = "Açıklama 2"
        Me.colAciklama2.FieldName = "STKACIK2"
        Me.colAciklama2.Name = "colAciklama2"
        Me.colAciklama2.Visible = True
        Me.colAciklama2.VisibleIndex = 14
        Me.colAciklama2.Width = 81
        '
        'colAciklama3
        '
        Me.colAciklama3.Caption = "Açıklama 3"
        Me.colAciklama3.FieldName = "STKACIK3"
        Me.colAciklama3.Name = "colAciklama3"
        Me.colAciklama3.Visible = True
        Me.colAciklama3.VisibleIndex = 15
        Me.colAciklama3.Width = 81
        '
        'colAciklama4
        '
        Me.colAciklama4.Caption = "Açıklama 4"
        Me.colAciklama4.FieldName = "STKACIK4"
        Me.colAciklama4.Name = "colAciklama4"
        Me.colAciklama4.Visible = True
        Me.colAciklama4.VisibleIndex = 16
        Me.colAciklama4.Width = 81
        '
        'colAciklama5
        '
        Me.colAciklama5.Caption = "Açıklama 5"
        Me.colAciklama5.FieldName = "STKACIK5"
        Me.colAciklama5.Name = "colAciklama5"
        Me.colAciklama5.Visible = True
        Me.colAciklama5.VisibleIndex = 17
        Me.colAciklama5.Width = 81
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Birim 2"
        Me.GridColumn14.ColumnEdit = Me.secBirim
        Me.GridColumn14.FieldName = "STKBIRIM2"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 5
        Me.GridColumn14.Width = 81
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Stok Cinsi 2"
        Me.GridColumn15.FieldName = "STKCINSI2"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 2
        Me.GridColumn15.Width = 173
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Sinyal Seviyesi"
        Me.GridColumn16.DisplayFormat.FormatString = "n3"
        Me.GridColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn16.FieldName = "STKKRITIKSEVIYE"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 18
        Me.GridColumn16.Width = 81
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Optimal Seviye"
        Me.GridColumn17.DisplayFormat.FormatString = "n3"
        Me.GridColumn17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn17.FieldName = "STKOPTIMALSEVIYE"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 19
        Me.GridColumn17.Width = 101
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Reyon Kodu"
        Me.GridColumn18.ColumnEdit = Me.secOzKod
        Me.GridColumn18.FieldName = "STKREYKODU"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Tag = "11"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 20
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Raf Kodu"
        Me.GridColumn19.ColumnEdit = Me.secOzKod
        Me.GridColumn19.FieldName = "STKRAFKODU"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Tag = "12"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 21
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Durum"
        Me.GridColumn20.FieldName = "STKSTATE"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.OptionsColumn.AllowFocus = False
        Me.GridColumn20.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Kdv (%)"
        Me.GridColumn21.ColumnEdit = Me.secKdvNo
        Me.GridColumn21.DisplayFormat.FormatString = "n2"
        Me.GridColumn21.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn21.FieldName = "STKGENKDVNO"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 23
        '
        'secKdvNo
        '
        Me.secKdvNo.AutoHeight = False
        Me.secKdvNo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secKdvNo.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KDVKISNO", "Kdv Kısım No"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KDVKISORAN", "Kdv (%)", 20, DevExpress.Utils.FormatType.Numeric, "n2", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.secKdvNo.Name = "secKdvNo"
        Me.secKdvNo.NullText = ""
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Birim 2 Çarpan"
        Me.GridColumn22.DisplayFormat.FormatString = "n3"
        Me.GridColumn22.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn22.FieldName = "STKBRM2CAR"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 6
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Birim 2 Bölen"
        Me.GridColumn23.DisplayFormat.FormatString = "n3"
        Me.GridColumn23.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn23.FieldName = "STKBRM2BOL"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 7
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Bölge Kodu"
        Me.GridColumn24.ColumnEdit = Me.secOzKod
        Me.GridColumn24.FieldName = "STKBOLKODU"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Tag = "10"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 22
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Grup Kodu"
        Me.GridColumn25.ColumnEdit = Me.secGrupKod
        Me.GridColumn25.FieldName = "STKGRUPKOD"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 24
        '
        'secGrupKod
        '
        Me.secGrupKod.AutoHeight = False
        Me.secGrupKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.secGrupKod.Name = "secGrupKod"
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "En"
        Me.GridColumn26.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn26.DisplayFormat.FormatString = "n3"
        Me.GridColumn26.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn26.FieldName = "STKEBTMIK1"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 25
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatString = "n3"
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.EditFormat.FormatString = "n3"
        Me.RepositoryItemTextEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.RepositoryItemTextEdit1.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.RepositoryItemTextEdit1.MaskSettings.Set("mask", "n3")
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        Me.RepositoryItemTextEdit1.NullText = "0,000"
        Me.RepositoryItemTextEdit1.UseMaskAsDisplayFormat = True
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Boy"
        Me.GridColumn27.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn27.DisplayFormat.FormatString = "n3"
        Me.GridColumn27.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn27.FieldName = "STKEBTMIK2"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 26
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Kalınlık"
        Me.GridColumn28.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn28.DisplayFormat.FormatString = "n3"
        Me.GridColumn28.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn28.FieldName = "STKEBTMIK3"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 27
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Stok Cinsi 3"
        Me.GridColumn29.FieldName = "STKCINSI3"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 3
        Me.GridColumn29.Width = 312
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Kalite Kontrol"
        Me.GridColumn5.ColumnEdit = Me.secKalKont
        Me.GridColumn5.FieldName = "STKKALKONTKOD"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 28
        '
        'secKalKont
        '
        Me.secKalKont.AutoHeight = False
        Me.secKalKont.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secKalKont.Name = "secKalKont"
        Me.secKalKont.NullText = ""
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Depo Kodu"
        Me.GridColumn6.ColumnEdit = Me.secDepKod
        Me.GridColumn6.FieldName = "DEPOKODU"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 29
        '
        'secDepKod
        '
        Me.secDepKod.AutoHeight = False
        Me.secDepKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secDepKod.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEPKOD", "Depo Kodu"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEPADI", "Depo Adı")})
        Me.secDepKod.Name = "secDepKod"
        Me.secDepKod.NullText = ""
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Tedarik Süresi(Gün)"
        Me.GridColumn7.DisplayFormat.FormatString = "n0"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "STKREZGIRSIPTEMGUN"
        Me.GridColumn7.GroupFormat.FormatString = "n0"
        Me.GridColumn7.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 30
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Min. Alış Sipariş Miktarı"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.FieldName = "STKREZGIRSIPMINMIK"
        Me.GridColumn8.GroupFormat.FormatString = "n2"
        Me.GridColumn8.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 31
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Muhasebe Kodu"
        Me.GridColumn9.ColumnEdit = Me.secMuhGrpKod
        Me.GridColumn9.FieldName = "SMBGRPKOD"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 32
        '
        'secMuhGrpKod
        '
        Me.secMuhGrpKod.AutoHeight = False
        Me.secMuhGrpKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.secMuhGrpKod.Name = "secMuhGrpKod"
        '
        'secKalite
        '
        Me.secKalite.AutoHeight = False
        Me.secKalite.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secKalite.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GRPID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GRUPACIK", "Kalite Kontrol")})
        Me.secKalite.Name = "secKalite"
        Me.secKalite.NullText = ""
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnKontrolEt, Me.btnTumUrunleriGetir, Me.btnKapat, Me.btnSatirEkle, Me.btnSatirSil, Me.btnOtoGenislik, Me.btnYukari, Me.btnAsagi, Me.btnKopyala, Me.btnYapistir, Me.btnDisardanAl, Me.btnDisaVer, Me.btnKolonSecimi, Me.btnTemizle, Me.btnSablonOlustur})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 17
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKontrolEt, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTumUrunleriGetir, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.Text = "Tools"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.Image = CType(resources.GetObject("btnKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydet.ImageOptions.LargeImage = CType(resources.GetObject("btnKaydet.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnKontrolEt
        '
        Me.btnKontrolEt.Caption = "Kontrol Et"
        Me.btnKontrolEt.Id = 1
        Me.btnKontrolEt.ImageOptions.Image = CType(resources.GetObject("btnKontrolEt.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKontrolEt.ImageOptions.LargeImage = CType(resources.GetObject("btnKontrolEt.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKontrolEt.Name = "btnKontrolEt"
        '
        'btnTumUrunleriGetir
        '
        Me.btnTumUrunleriGetir.Caption = "Tüm Stoklari Getir"
        Me.btnTumUrunleriGetir.Id = 2
        Me.btnTumUrunleriGetir.ImageOptions.Image = CType(resources.GetObject("btnTumUrunleriGetir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTumUrunleriGetir.ImageOptions.LargeImage = CType(resources.GetObject("btnTumUrunleriGetir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnTumUrunleriGetir.Name = "btnTumUrunleriGetir"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 3
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ImageOptions.LargeImage = CType(resources.GetObject("btnKapat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 3"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar2.FloatLocation = New System.Drawing.Point(117, 197)
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSatirEkle, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSatirSil, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOtoGenislik, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYukari, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnAsagi, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKopyala, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYapistir, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisardanAl, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKolonSecimi, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTemizle, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSablonOlustur, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar2.Text = "Custom 3"
        '
        'btnSatirEkle
        '
        Me.btnSatirEkle.Caption = "Satır Ekle"
        Me.btnSatirEkle.Id = 4
        Me.btnSatirEkle.ImageOptions.Image = CType(resources.GetObject("btnSatirEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirEkle.ImageOptions.LargeImage = CType(resources.GetObject("btnSatirEkle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSatirEkle.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys))
        Me.btnSatirEkle.Name = "btnSatirEkle"
        '
        'btnSatirSil
        '
        Me.btnSatirSil.Caption = "Satır Sil"
        Me.btnSatirSil.Id = 5
        Me.btnSatirSil.ImageOptions.Image = CType(resources.GetObject("btnSatirSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirSil.ImageOptions.LargeImage = CType(resources.GetObject("btnSatirSil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSatirSil.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys))
        Me.btnSatirSil.Name = "btnSatirSil"
        '
        'btnOtoGenislik
        '
        Me.btnOtoGenislik.Caption = "Otomatik Genişlik"
        Me.btnOtoGenislik.Id = 6
        Me.btnOtoGenislik.ImageOptions.Image = CType(resources.GetObject("btnOtoGenislik.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOtoGenislik.ImageOptions.LargeImage = CType(resources.GetObject("btnOtoGenislik.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnOtoGenislik.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys))
        Me.btnOtoGenislik.Name = "btnOtoGenislik"
        '
        'btnYukari
        '
        Me.btnYukari.Caption = "Yukarı"
        Me.btnYukari.Id = 8
        Me.btnYukari.ImageOptions.Image = CType(resources.GetObject("btnYukari.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYukari.ImageOptions.LargeImage = CType(resources.GetObject("btnYukari.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYukari.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys))
        Me.btnYukari.Name = "btnYukari"
        '
        'btnAsagi
        '
        Me.btnAsagi.Caption = "Aşağı"
        Me.btnAsagi.Id = 9
        Me.btnAsagi.ImageOptions.Image = CType(resources.GetObject("btnAsagi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAsagi.ImageOptions.LargeImage = CType(resources.GetObject("btnAsagi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAsagi.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.btnAsagi.Name = "btnAsagi"
        '
        'btnKopyala
        '
        Me.btnKopyala.Caption = "Kopyala"
        Me.btnKopyala.Id = 10
        Me.btnKopyala.ImageOptions.Image = CType(resources.GetObject("btnKopyala.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKopyala.ImageOptions.LargeImage = CType(resources.GetObject("btnKopyala.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKopyala.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Multiply), System.Windows.Forms.Keys))
        Me.btnKopyala.Name = "btnKopyala"
        '
        'btnYapistir
        '
        Me.btnYapistir.Caption = "Yapıştır"
        Me.btnYapistir.Id = 11
        Me.btnYapistir.ImageOptions.Image = CType(resources.GetObject("btnYapistir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYapistir.ImageOptions.LargeImage = CType(resources.GetObject("btnYapistir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYapistir.Name = "btnYapistir"
        '
        'btnDisardanAl
        '
        Me.btnDisardanAl.Caption = "Dışardan Al"
        Me.btnDisardanAl.Id = 12
        Me.btnDisardanAl.ImageOptions.Image = CType(resources.GetObject("btnDisardanAl.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisardanAl.ImageOptions.LargeImage = CType(resources.GetObject("btnDisardanAl.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDisardanAl.Name = "btnDisardanAl"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa ver"
        Me.btnDisaVer.Id = 13
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.ImageOptions.LargeImage = CType(resources.GetObject("btnDisaVer.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'btnKolonSecimi
        '
        Me.btnKolonSecimi.Caption = "Kolon Seçimi"
        Me.btnKolonSecimi.Id = 14
        Me.btnKolonSecimi.ImageOptions.Image = CType(resources.GetObject("btnKolonSecimi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKolonSecimi.ImageOptions.LargeImage = CType(resources.GetObject("btnKolonSecimi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKolonSecimi.Name = "btnKolonSecimi"
        '
        'btnTemizle
        '
        Me.btnTemizle.Caption = "Temizle"
        Me.btnTemizle.Id = 15
        Me.btnTemizle.ImageOptions.Image = CType(resources.GetObject("btnTemizle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTemizle.ImageOptions.LargeImage = CType(resources.GetObject("btnTemizle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnTemizle.Name = "btnTemizle"
        '
        'btnSablonOlustur
        '
        Me.btnSablonOlustur.Caption = "Şablon Oluştur"
        Me.btnSablonOlustur.Id = 16
        Me.btnSablonOlustur.ImageOptions.Image = CType(resources.GetObject("btnSablonOlustur.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSablonOlustur.ImageOptions.LargeImage = CType(resources.GetObject("btnSablonOlustur.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSablonOlustur.Name = "btnSablonOlustur"
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(2, 22)
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(1530, 27)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1534, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 739)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1534, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 706)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1534, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 706)
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        Me.GroupControl1.Controls.Add(Me.StandaloneBarDockControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 33)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1534, 706)
        Me.GroupControl1.TabIndex = 9
        Me.GroupControl1.Text = "Stok Bilgileri"
        '
        'FrmTopluStokKarti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1534, 739)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmTopluStokKarti.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmTopluStokKarti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Toplu Stok Kartı Oluşturma"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewTopluStokKarti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secStkKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secBirim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secOzKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKdvNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secGrupKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKalKont, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secDepKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secMuhGrpKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKalite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewTopluStokKarti As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOzKod1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOzKod2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOzKod3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOzKod4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOzKod5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAciklama1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAciklama2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAciklama3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAciklama4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAciklama5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secBirim As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents secOzKod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secKdvNo As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents secStkKod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secim As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKontrolEt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTumUrunleriGetir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnSatirEkle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSatirSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOtoGenislik As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYukari As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents StandaloneBarDockControl1 As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents btnAsagi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKopyala As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYapistir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisardanAl As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKolonSecimi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTemizle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSablonOlustur As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secKalite As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents secKalKont As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secDepKod As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secGrupKod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secMuhGrpKod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
End Class
