Partial Class FrmTanimStkParametre
    Inherits DevExpress.XtraEditors.XtraForm

    'NOT: Çökme veya anormal davranış yaşamıyorsanız her zaman Tasarımcı yordamını kullanarak bu yordamı değiştirin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTanimStkParametre))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarMain = New DevExpress.XtraBars.Bar()
        Me.BtnYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStokTuru = New DevExpress.XtraBars.Bar()
        Me.BtnStokTuruKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnStokTuruSil = New DevExpress.XtraBars.BarButtonItem()
        Me.DockStokTuru = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.BarAltBaslik = New DevExpress.XtraBars.Bar()
        Me.BtnAltBaslikKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnAltBaslikSil = New DevExpress.XtraBars.BarButtonItem()
        Me.DockAltBaslik = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.BarIcerik = New DevExpress.XtraBars.Bar()
        Me.BtnIcerikKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnIcerikSil = New DevExpress.XtraBars.BarButtonItem()
        Me.DockIcerik = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.BarStokTuruMarka = New DevExpress.XtraBars.Bar()
        Me.BtnStokTuruMarkaKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnStokTuruMarkaSil = New DevExpress.XtraBars.BarButtonItem()
        Me.DockStokTuruMarka = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.Sekmeler = New System.Windows.Forms.TabControl()
        Me.TanimSayfasi = New System.Windows.Forms.TabPage()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GrpStokTurleri = New DevExpress.XtraEditors.GroupControl()
        Me.GridStokTuru = New DevExpress.XtraGrid.GridControl()
        Me.ViewStokTuru = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColTuruID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTuruKod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTuruAd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTuruYogunluk = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTuruAgirlikBirimi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTuruAdetBirimi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTuruVarsayilanKdvNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTuruKodOneki = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTuruSayacHane = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTuruBaslangicNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTuruSira = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTuruCinsSerbest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTuruAktif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTuruAciklama = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GrpAltBasliklar = New DevExpress.XtraEditors.GroupControl()
        Me.GridAltBaslik = New DevExpress.XtraGrid.GridControl()
        Me.ViewAltBaslik = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColAltID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAltStokTuruID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAltAd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAltOlcuHedefi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAltOzKodHedefi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAltSira = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAltCinsOncelik = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAltCinseEkle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAltZorunlu = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAltAktif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AltSekmeler = New System.Windows.Forms.TabControl()
        Me.IcerikSayfasi = New System.Windows.Forms.TabPage()
        Me.GrpIcerikler = New DevExpress.XtraEditors.GroupControl()
        Me.GridIcerik = New DevExpress.XtraGrid.GridControl()
        Me.ViewIcerik = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColIcerikID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColIcerikParametreID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColIcerikKod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColIcerikAciklama = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColIcerikEn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColIcerikBoy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColIcerikKalinlik = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColIcerikHacim = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColIcerikAgirlik = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColIcerikOzKod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColIcerikSira = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColIcerikAktif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MarkaSayfasi = New System.Windows.Forms.TabPage()
        Me.GrpStokTuruMarkalari = New DevExpress.XtraEditors.GroupControl()
        Me.GridStokTuruMarka = New DevExpress.XtraGrid.GridControl()
        Me.ViewStokTuruMarka = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColStokTuruMarkaID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColStokTuruMarkaTuruID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColStokTuruMarkaAdi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColStokTuruMarkaSira = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SayacSayfasi = New System.Windows.Forms.TabPage()
        Me.GridSayac = New DevExpress.XtraGrid.GridControl()
        Me.ViewSayac = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColSayacID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSayacKod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSayacAd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSayacKodOneki = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSayacSonNumara = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSayacGuncelleme = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Sekmeler.SuspendLayout()
        Me.TanimSayfasi.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GrpStokTurleri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpStokTurleri.SuspendLayout()
        CType(Me.GridStokTuru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ViewStokTuru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl2.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl2.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.Panel2.SuspendLayout()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.GrpAltBasliklar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpAltBasliklar.SuspendLayout()
        CType(Me.GridAltBaslik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ViewAltBaslik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AltSekmeler.SuspendLayout()
        Me.IcerikSayfasi.SuspendLayout()
        CType(Me.GrpIcerikler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpIcerikler.SuspendLayout()
        CType(Me.GridIcerik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ViewIcerik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MarkaSayfasi.SuspendLayout()
        CType(Me.GrpStokTuruMarkalari, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpStokTuruMarkalari.SuspendLayout()
        CType(Me.GridStokTuruMarka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ViewStokTuruMarka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SayacSayfasi.SuspendLayout()
        CType(Me.GridSayac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ViewSayac, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMain, Me.BarStokTuru, Me.BarAltBaslik, Me.BarIcerik, Me.BarStokTuruMarka})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.DockAltBaslik)
        Me.BarManager1.DockControls.Add(Me.DockIcerik)
        Me.BarManager1.DockControls.Add(Me.DockStokTuruMarka)
        Me.BarManager1.DockControls.Add(Me.DockStokTuru)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BtnStokTuruKaydet, Me.BtnStokTuruSil, Me.BtnAltBaslikKaydet, Me.BtnAltBaslikSil, Me.BtnIcerikKaydet, Me.BtnIcerikSil, Me.BtnYenile, Me.BtnKapat, Me.BtnStokTuruMarkaKaydet, Me.BtnStokTuruMarkaSil})
        Me.BarManager1.MainMenu = Me.BarMain
        Me.BarManager1.MaxItemId = 11
        '
        'BarMain
        '
        Me.BarMain.BarName = "İşlemler"
        Me.BarMain.DockCol = 0
        Me.BarMain.DockRow = 0
        Me.BarMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnYenile, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnKapat, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarMain.OptionsBar.AllowQuickCustomization = False
        Me.BarMain.OptionsBar.DrawDragBorder = False
        Me.BarMain.OptionsBar.UseWholeRow = True
        Me.BarMain.Text = "İşlemler"
        '
        'BtnYenile
        '
        Me.BtnYenile.Caption = "Yenile"
        Me.BtnYenile.Id = 6
        Me.BtnYenile.ImageOptions.Image = CType(resources.GetObject("BtnYenile.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnYenile.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.BtnYenile.Name = "BtnYenile"
        '
        'BtnKapat
        '
        Me.BtnKapat.Caption = "Kapat"
        Me.BtnKapat.Id = 7
        Me.BtnKapat.ImageOptions.Image = CType(resources.GetObject("BtnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BtnKapat.Name = "BtnKapat"
        '
        'BarStokTuru
        '
        Me.BarStokTuru.BarName = "Stok Türü İşlemleri"
        Me.BarStokTuru.DockCol = 0
        Me.BarStokTuru.DockRow = 0
        Me.BarStokTuru.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.BarStokTuru.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnStokTuruKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnStokTuruSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarStokTuru.OptionsBar.AllowQuickCustomization = False
        Me.BarStokTuru.OptionsBar.DrawBorder = False
        Me.BarStokTuru.OptionsBar.DrawDragBorder = False
        Me.BarStokTuru.OptionsBar.UseWholeRow = True
        Me.BarStokTuru.StandaloneBarDockControl = Me.DockStokTuru
        Me.BarStokTuru.Text = "Stok Türü İşlemleri"
        '
        'BtnStokTuruKaydet
        '
        Me.BtnStokTuruKaydet.Caption = "Kaydet"
        Me.BtnStokTuruKaydet.Id = 0
        Me.BtnStokTuruKaydet.ImageOptions.Image = CType(resources.GetObject("BtnStokTuruKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnStokTuruKaydet.Name = "BtnStokTuruKaydet"
        '
        'BtnStokTuruSil
        '
        Me.BtnStokTuruSil.Caption = "Sil"
        Me.BtnStokTuruSil.Id = 1
        Me.BtnStokTuruSil.ImageOptions.Image = CType(resources.GetObject("BtnStokTuruSil.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnStokTuruSil.Name = "BtnStokTuruSil"
        '
        'DockStokTuru
        '
        Me.DockStokTuru.CausesValidation = False
        Me.DockStokTuru.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockStokTuru.Location = New System.Drawing.Point(2, 22)
        Me.DockStokTuru.Manager = Me.BarManager1
        Me.DockStokTuru.Name = "DockStokTuru"
        Me.DockStokTuru.Size = New System.Drawing.Size(594, 28)
        Me.DockStokTuru.Text = "DockStokTuru"
        '
        'BarAltBaslik
        '
        Me.BarAltBaslik.BarName = "Alt Başlık İşlemleri"
        Me.BarAltBaslik.DockCol = 0
        Me.BarAltBaslik.DockRow = 0
        Me.BarAltBaslik.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.BarAltBaslik.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnAltBaslikKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnAltBaslikSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarAltBaslik.OptionsBar.AllowQuickCustomization = False
        Me.BarAltBaslik.OptionsBar.DrawBorder = False
        Me.BarAltBaslik.OptionsBar.DrawDragBorder = False
        Me.BarAltBaslik.OptionsBar.UseWholeRow = True
        Me.BarAltBaslik.StandaloneBarDockControl = Me.DockAltBaslik
        Me.BarAltBaslik.Text = "Alt Başlık İşlemleri"
        '
        'BtnAltBaslikKaydet
        '
        Me.BtnAltBaslikKaydet.Caption = "Kaydet"
        Me.BtnAltBaslikKaydet.Id = 2
        Me.BtnAltBaslikKaydet.ImageOptions.Image = CType(resources.GetObject("BtnAltBaslikKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnAltBaslikKaydet.Name = "BtnAltBaslikKaydet"
        '
        'BtnAltBaslikSil
        '
        Me.BtnAltBaslikSil.Caption = "Sil"
        Me.BtnAltBaslikSil.Id = 3
        Me.BtnAltBaslikSil.ImageOptions.Image = CType(resources.GetObject("BtnAltBaslikSil.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnAltBaslikSil.Name = "BtnAltBaslikSil"
        '
        'DockAltBaslik
        '
        Me.DockAltBaslik.CausesValidation = False
        Me.DockAltBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockAltBaslik.Location = New System.Drawing.Point(2, 22)
        Me.DockAltBaslik.Manager = Me.BarManager1
        Me.DockAltBaslik.Name = "DockAltBaslik"
        Me.DockAltBaslik.Size = New System.Drawing.Size(618, 28)
        Me.DockAltBaslik.Text = "DockAltBaslik"
        '
        'BarIcerik
        '
        Me.BarIcerik.BarName = "İçerik İşlemleri"
        Me.BarIcerik.DockCol = 0
        Me.BarIcerik.DockRow = 0
        Me.BarIcerik.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.BarIcerik.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnIcerikKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnIcerikSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarIcerik.OptionsBar.AllowQuickCustomization = False
        Me.BarIcerik.OptionsBar.DrawBorder = False
        Me.BarIcerik.OptionsBar.DrawDragBorder = False
        Me.BarIcerik.OptionsBar.UseWholeRow = True
        Me.BarIcerik.StandaloneBarDockControl = Me.DockIcerik
        Me.BarIcerik.Text = "İçerik İşlemleri"
        '
        'BtnIcerikKaydet
        '
        Me.BtnIcerikKaydet.Caption = "Kaydet"
        Me.BtnIcerikKaydet.Id = 4
        Me.BtnIcerikKaydet.ImageOptions.Image = CType(resources.GetObject("BtnIcerikKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnIcerikKaydet.Name = "BtnIcerikKaydet"
        '
        'BtnIcerikSil
        '
        Me.BtnIcerikSil.Caption = "Sil"
        Me.BtnIcerikSil.Id = 5
        Me.BtnIcerikSil.ImageOptions.Image = CType(resources.GetObject("BtnIcerikSil.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnIcerikSil.Name = "BtnIcerikSil"
        '
        'DockIcerik
        '
        Me.DockIcerik.CausesValidation = False
        Me.DockIcerik.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockIcerik.Location = New System.Drawing.Point(2, 22)
        Me.DockIcerik.Manager = Me.BarManager1
        Me.DockIcerik.Name = "DockIcerik"
        Me.DockIcerik.Size = New System.Drawing.Size(604, 28)
        Me.DockIcerik.Text = "DockIcerik"
        '
        'BarStokTuruMarka
        '
        Me.BarStokTuruMarka.BarName = "Stok Türü Marka İşlemleri"
        Me.BarStokTuruMarka.DockCol = 0
        Me.BarStokTuruMarka.DockRow = 0
        Me.BarStokTuruMarka.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.BarStokTuruMarka.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnStokTuruMarkaKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnStokTuruMarkaSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarStokTuruMarka.OptionsBar.AllowQuickCustomization = False
        Me.BarStokTuruMarka.OptionsBar.DrawBorder = False
        Me.BarStokTuruMarka.OptionsBar.DrawDragBorder = False
        Me.BarStokTuruMarka.OptionsBar.UseWholeRow = True
        Me.BarStokTuruMarka.StandaloneBarDockControl = Me.DockStokTuruMarka
        Me.BarStokTuruMarka.Text = "Stok Türü Marka İşlemleri"
        '
        'BtnStokTuruMarkaKaydet
        '
        Me.BtnStokTuruMarkaKaydet.Caption = "Kaydet"
        Me.BtnStokTuruMarkaKaydet.Id = 9
        Me.BtnStokTuruMarkaKaydet.ImageOptions.Image = CType(resources.GetObject("BtnStokTuruMarkaKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnStokTuruMarkaKaydet.Name = "BtnStokTuruMarkaKaydet"
        '
        'BtnStokTuruMarkaSil
        '
        Me.BtnStokTuruMarkaSil.Caption = "Sil"
        Me.BtnStokTuruMarkaSil.Id = 10
        Me.BtnStokTuruMarkaSil.ImageOptions.Image = CType(resources.GetObject("BtnStokTuruMarkaSil.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnStokTuruMarkaSil.Name = "BtnStokTuruMarkaSil"
        '
        'DockStokTuruMarka
        '
        Me.DockStokTuruMarka.CausesValidation = False
        Me.DockStokTuruMarka.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockStokTuruMarka.Location = New System.Drawing.Point(2, 22)
        Me.DockStokTuruMarka.Manager = Me.BarManager1
        Me.DockStokTuruMarka.Name = "DockStokTuruMarka"
        Me.DockStokTuruMarka.Size = New System.Drawing.Size(604, 28)
        Me.DockStokTuruMarka.Text = "DockStokTuruMarka"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1246, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 702)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1246, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 669)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1246, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 669)
        '
        'Sekmeler
        '
        Me.Sekmeler.Controls.Add(Me.TanimSayfasi)
        Me.Sekmeler.Controls.Add(Me.SayacSayfasi)
        Me.Sekmeler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Sekmeler.Location = New System.Drawing.Point(0, 33)
        Me.Sekmeler.Name = "Sekmeler"
        Me.Sekmeler.SelectedIndex = 0
        Me.Sekmeler.Size = New System.Drawing.Size(1246, 669)
        Me.Sekmeler.TabIndex = 0
        '
        'TanimSayfasi
        '
        Me.TanimSayfasi.Controls.Add(Me.SplitContainerControl1)
        Me.TanimSayfasi.Location = New System.Drawing.Point(4, 22)
        Me.TanimSayfasi.Name = "TanimSayfasi"
        Me.TanimSayfasi.Padding = New System.Windows.Forms.Padding(3)
        Me.TanimSayfasi.Size = New System.Drawing.Size(1238, 643)
        Me.TanimSayfasi.TabIndex = 0
        Me.TanimSayfasi.Text = "Stok Türü / Alt Başlık / İçerik"
        Me.TanimSayfasi.UseVisualStyleBackColor = True
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GrpStokTurleri)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.SplitContainerControl2)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1232, 637)
        Me.SplitContainerControl1.SplitterPosition = 598
        Me.SplitContainerControl1.TabIndex = 1
        '
        'GrpStokTurleri
        '
        Me.GrpStokTurleri.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GrpStokTurleri.AppearanceCaption.Options.UseFont = True
        Me.GrpStokTurleri.Controls.Add(Me.GridStokTuru)
        Me.GrpStokTurleri.Controls.Add(Me.DockStokTuru)
        Me.GrpStokTurleri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpStokTurleri.Location = New System.Drawing.Point(0, 0)
        Me.GrpStokTurleri.Name = "GrpStokTurleri"
        Me.GrpStokTurleri.Size = New System.Drawing.Size(598, 637)
        Me.GrpStokTurleri.TabIndex = 0
        Me.GrpStokTurleri.Text = "1. Stok Türleri ve Kod Ayarları"
        '
        'GridStokTuru
        '
        Me.GridStokTuru.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridStokTuru.Location = New System.Drawing.Point(2, 50)
        Me.GridStokTuru.MainView = Me.ViewStokTuru
        Me.GridStokTuru.Name = "GridStokTuru"
        Me.GridStokTuru.Size = New System.Drawing.Size(594, 585)
        Me.GridStokTuru.TabIndex = 0
        Me.GridStokTuru.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ViewStokTuru, Me.GridView1})
        '
        'ViewStokTuru
        '
        Me.ViewStokTuru.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColTuruID, Me.ColTuruKod, Me.ColTuruAd, Me.ColTuruYogunluk, Me.ColTuruAgirlikBirimi, Me.ColTuruAdetBirimi, Me.ColTuruVarsayilanKdvNo, Me.ColTuruKodOneki, Me.ColTuruSayacHane, Me.ColTuruBaslangicNo, Me.ColTuruSira, Me.ColTuruCinsSerbest, Me.ColTuruAktif, Me.ColTuruAciklama})
        Me.ViewStokTuru.GridControl = Me.GridStokTuru
        Me.ViewStokTuru.Name = "ViewStokTuru"
        Me.ViewStokTuru.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.ViewStokTuru.OptionsView.ShowAutoFilterRow = True
        Me.ViewStokTuru.OptionsView.ShowGroupPanel = False
        '
        'ColTuruID
        '
        Me.ColTuruID.Caption = "ID"
        Me.ColTuruID.FieldName = "ID"
        Me.ColTuruID.Name = "ColTuruID"
        '
        'ColTuruKod
        '
        Me.ColTuruKod.Caption = "Kod"
        Me.ColTuruKod.FieldName = "KOD"
        Me.ColTuruKod.Name = "ColTuruKod"
        Me.ColTuruKod.Visible = True
        Me.ColTuruKod.VisibleIndex = 0
        Me.ColTuruKod.Width = 70
        '
        'ColTuruAd
        '
        Me.ColTuruAd.Caption = "Stok Türü"
        Me.ColTuruAd.FieldName = "AD"
        Me.ColTuruAd.Name = "ColTuruAd"
        Me.ColTuruAd.Visible = True
        Me.ColTuruAd.VisibleIndex = 1
        Me.ColTuruAd.Width = 120
        '
        'ColTuruYogunluk
        '
        Me.ColTuruYogunluk.Caption = "Yoğunluk (g/cm³)"
        Me.ColTuruYogunluk.FieldName = "AGIRLIKYOGUNLUK"
        Me.ColTuruYogunluk.Name = "ColTuruYogunluk"
        Me.ColTuruYogunluk.Visible = True
        Me.ColTuruYogunluk.VisibleIndex = 2
        Me.ColTuruYogunluk.Width = 110
        '
        'ColTuruAgirlikBirimi
        '
        Me.ColTuruAgirlikBirimi.Caption = "Birim 1"
        Me.ColTuruAgirlikBirimi.FieldName = "AGIRLIKBIRIM"
        Me.ColTuruAgirlikBirimi.Name = "ColTuruAgirlikBirimi"
        Me.ColTuruAgirlikBirimi.Visible = True
        Me.ColTuruAgirlikBirimi.VisibleIndex = 3
        Me.ColTuruAgirlikBirimi.Width = 100
        '
        'ColTuruAdetBirimi
        '
        Me.ColTuruAdetBirimi.Caption = "Birim 2"
        Me.ColTuruAdetBirimi.FieldName = "ADETBIRIM"
        Me.ColTuruAdetBirimi.Name = "ColTuruAdetBirimi"
        Me.ColTuruAdetBirimi.Visible = True
        Me.ColTuruAdetBirimi.VisibleIndex = 4
        Me.ColTuruAdetBirimi.Width = 95
        '
        'ColTuruVarsayilanKdvNo
        '
        Me.ColTuruVarsayilanKdvNo.Caption = "KDV No"
        Me.ColTuruVarsayilanKdvNo.FieldName = "VARSAYILANKDVNO"
        Me.ColTuruVarsayilanKdvNo.Name = "ColTuruVarsayilanKdvNo"
        Me.ColTuruVarsayilanKdvNo.Visible = True
        Me.ColTuruVarsayilanKdvNo.VisibleIndex = 5
        Me.ColTuruVarsayilanKdvNo.Width = 80
        '
        'ColTuruKodOneki
        '
        Me.ColTuruKodOneki.Caption = "Kod Ön Eki"
        Me.ColTuruKodOneki.FieldName = "KODONEKI"
        Me.ColTuruKodOneki.Name = "ColTuruKodOneki"
        Me.ColTuruKodOneki.Visible = True
        Me.ColTuruKodOneki.VisibleIndex = 6
        Me.ColTuruKodOneki.Width = 90
        '
        'ColTuruSayacHane
        '
        Me.ColTuruSayacHane.Caption = "Sayaç Hane"
        Me.ColTuruSayacHane.FieldName = "SAYACHANE"
        Me.ColTuruSayacHane.Name = "ColTuruSayacHane"
        Me.ColTuruSayacHane.Visible = True
        Me.ColTuruSayacHane.VisibleIndex = 7
        '
        'ColTuruBaslangicNo
        '
        Me.ColTuruBaslangicNo.Caption = "İlk Numara"
        Me.ColTuruBaslangicNo.FieldName = "BASLANGICNO"
        Me.ColTuruBaslangicNo.Name = "ColTuruBaslangicNo"
        Me.ColTuruBaslangicNo.Visible = True
        Me.ColTuruBaslangicNo.VisibleIndex = 8
        Me.ColTuruBaslangicNo.Width = 80
        '
        'ColTuruSira
        '
        Me.ColTuruSira.Caption = "Sıra"
        Me.ColTuruSira.FieldName = "SIRA"
        Me.ColTuruSira.Name = "ColTuruSira"
        Me.ColTuruSira.Visible = True
        Me.ColTuruSira.VisibleIndex = 9
        Me.ColTuruSira.Width = 55
        '
        'ColTuruCinsSerbest
        '
        Me.ColTuruCinsSerbest.Caption = "Cins Serbest Giriş"
        Me.ColTuruCinsSerbest.FieldName = "CINSSERBEST"
        Me.ColTuruCinsSerbest.Name = "ColTuruCinsSerbest"
        Me.ColTuruCinsSerbest.Visible = True
        Me.ColTuruCinsSerbest.VisibleIndex = 10
        Me.ColTuruCinsSerbest.Width = 115
        '
        'ColTuruAktif
        '
        Me.ColTuruAktif.Caption = "Aktif"
        Me.ColTuruAktif.FieldName = "AKTIF"
        Me.ColTuruAktif.Name = "ColTuruAktif"
        Me.ColTuruAktif.Visible = True
        Me.ColTuruAktif.VisibleIndex = 11
        Me.ColTuruAktif.Width = 55
        '
        'ColTuruAciklama
        '
        Me.ColTuruAciklama.Caption = "Açıklama"
        Me.ColTuruAciklama.FieldName = "ACIKLAMA"
        Me.ColTuruAciklama.Name = "ColTuruAciklama"
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridStokTuru
        Me.GridView1.Name = "GridView1"
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Horizontal = False
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.GrpAltBasliklar)
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.AltSekmeler)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(622, 637)
        Me.SplitContainerControl2.SplitterPosition = 301
        Me.SplitContainerControl2.TabIndex = 0
        '
        'GrpAltBasliklar
        '
        Me.GrpAltBasliklar.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GrpAltBasliklar.AppearanceCaption.Options.UseFont = True
        Me.GrpAltBasliklar.Controls.Add(Me.GridAltBaslik)
        Me.GrpAltBasliklar.Controls.Add(Me.DockAltBaslik)
        Me.GrpAltBasliklar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpAltBasliklar.Location = New System.Drawing.Point(0, 0)
        Me.GrpAltBasliklar.Name = "GrpAltBasliklar"
        Me.GrpAltBasliklar.Size = New System.Drawing.Size(622, 301)
        Me.GrpAltBasliklar.TabIndex = 0
        Me.GrpAltBasliklar.Text = "2. Alt Başlıklar"
        '
        'GridAltBaslik
        '
        Me.GridAltBaslik.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridAltBaslik.Location = New System.Drawing.Point(2, 50)
        Me.GridAltBaslik.MainView = Me.ViewAltBaslik
        Me.GridAltBaslik.Name = "GridAltBaslik"
        Me.GridAltBaslik.Size = New System.Drawing.Size(618, 249)
        Me.GridAltBaslik.TabIndex = 0
        Me.GridAltBaslik.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ViewAltBaslik})
        '
        'ViewAltBaslik
        '
        Me.ViewAltBaslik.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColAltID, Me.ColAltStokTuruID, Me.ColAltAd, Me.ColAltOlcuHedefi, Me.ColAltOzKodHedefi, Me.ColAltSira, Me.ColAltCinsOncelik, Me.ColAltCinseEkle, Me.ColAltZorunlu, Me.ColAltAktif})
        Me.ViewAltBaslik.GridControl = Me.GridAltBaslik
        Me.ViewAltBaslik.Name = "ViewAltBaslik"
        Me.ViewAltBaslik.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.ViewAltBaslik.OptionsView.ShowAutoFilterRow = True
        Me.ViewAltBaslik.OptionsView.ShowGroupPanel = False
        '
        'ColAltID
        '
        Me.ColAltID.Caption = "ID"
        Me.ColAltID.FieldName = "ID"
        Me.ColAltID.Name = "ColAltID"
        '
        'ColAltStokTuruID
        '
        Me.ColAltStokTuruID.Caption = "Stok Türü ID"
        Me.ColAltStokTuruID.FieldName = "STOKTURUID"
        Me.ColAltStokTuruID.Name = "ColAltStokTuruID"
        '
        'ColAltAd
        '
        Me.ColAltAd.Caption = "Alt Başlık"
        Me.ColAltAd.FieldName = "AD"
        Me.ColAltAd.Name = "ColAltAd"
        Me.ColAltAd.Visible = True
        Me.ColAltAd.VisibleIndex = 0
        Me.ColAltAd.Width = 150
        '
        'ColAltOlcuHedefi
        '
        Me.ColAltOlcuHedefi.Caption = "Ölçüye Aktar"
        Me.ColAltOlcuHedefi.FieldName = "OLCUHEDEF"
        Me.ColAltOlcuHedefi.Name = "ColAltOlcuHedefi"
        Me.ColAltOlcuHedefi.Visible = True
        Me.ColAltOlcuHedefi.VisibleIndex = 1
        Me.ColAltOlcuHedefi.Width = 105
        '
        'ColAltOzKodHedefi
        '
        Me.ColAltOzKodHedefi.Caption = "Hedef Sütun"
        Me.ColAltOzKodHedefi.FieldName = "OZKODHEDEF"
        Me.ColAltOzKodHedefi.Name = "ColAltOzKodHedefi"
        Me.ColAltOzKodHedefi.Visible = True
        Me.ColAltOzKodHedefi.VisibleIndex = 2
        Me.ColAltOzKodHedefi.Width = 100
        '
        'ColAltSira
        '
        Me.ColAltSira.Caption = "Ekran Sırası"
        Me.ColAltSira.FieldName = "SIRA"
        Me.ColAltSira.Name = "ColAltSira"
        Me.ColAltSira.Visible = True
        Me.ColAltSira.VisibleIndex = 3
        Me.ColAltSira.Width = 85
        '
        'ColAltCinsOncelik
        '
        Me.ColAltCinsOncelik.Caption = "Cins Sırası"
        Me.ColAltCinsOncelik.FieldName = "CINSONCELIK"
        Me.ColAltCinsOncelik.Name = "ColAltCinsOncelik"
        Me.ColAltCinsOncelik.Visible = True
        Me.ColAltCinsOncelik.VisibleIndex = 4
        Me.ColAltCinsOncelik.Width = 85
        '
        'ColAltCinseEkle
        '
        Me.ColAltCinseEkle.Caption = "Cinste Bulunsun"
        Me.ColAltCinseEkle.FieldName = "CINSEEKLE"
        Me.ColAltCinseEkle.Name = "ColAltCinseEkle"
        Me.ColAltCinseEkle.Visible = True
        Me.ColAltCinseEkle.VisibleIndex = 5
        Me.ColAltCinseEkle.Width = 100
        '
        'ColAltZorunlu
        '
        Me.ColAltZorunlu.Caption = "Zorunlu"
        Me.ColAltZorunlu.FieldName = "ZORUNLU"
        Me.ColAltZorunlu.Name = "ColAltZorunlu"
        Me.ColAltZorunlu.Visible = True
        Me.ColAltZorunlu.VisibleIndex = 6
        '
        'ColAltAktif
        '
        Me.ColAltAktif.Caption = "Aktif"
        Me.ColAltAktif.FieldName = "AKTIF"
        Me.ColAltAktif.Name = "ColAltAktif"
        Me.ColAltAktif.Visible = True
        Me.ColAltAktif.VisibleIndex = 7
        Me.ColAltAktif.Width = 60
        '
        'AltSekmeler
        '
        Me.AltSekmeler.Controls.Add(Me.IcerikSayfasi)
        Me.AltSekmeler.Controls.Add(Me.MarkaSayfasi)
        Me.AltSekmeler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AltSekmeler.Location = New System.Drawing.Point(0, 0)
        Me.AltSekmeler.Name = "AltSekmeler"
        Me.AltSekmeler.SelectedIndex = 0
        Me.AltSekmeler.Size = New System.Drawing.Size(622, 324)
        Me.AltSekmeler.TabIndex = 0
        '
        'IcerikSayfasi
        '
        Me.IcerikSayfasi.Controls.Add(Me.GrpIcerikler)
        Me.IcerikSayfasi.Location = New System.Drawing.Point(4, 22)
        Me.IcerikSayfasi.Name = "IcerikSayfasi"
        Me.IcerikSayfasi.Padding = New System.Windows.Forms.Padding(3)
        Me.IcerikSayfasi.Size = New System.Drawing.Size(614, 298)
        Me.IcerikSayfasi.TabIndex = 0
        Me.IcerikSayfasi.Text = "Alt Başlık İçerikleri"
        Me.IcerikSayfasi.UseVisualStyleBackColor = True
        '
        'GrpIcerikler
        '
        Me.GrpIcerikler.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GrpIcerikler.AppearanceCaption.Options.UseFont = True
        Me.GrpIcerikler.Controls.Add(Me.GridIcerik)
        Me.GrpIcerikler.Controls.Add(Me.DockIcerik)
        Me.GrpIcerikler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpIcerikler.Location = New System.Drawing.Point(3, 3)
        Me.GrpIcerikler.Name = "GrpIcerikler"
        Me.GrpIcerikler.Size = New System.Drawing.Size(608, 292)
        Me.GrpIcerikler.TabIndex = 0
        Me.GrpIcerikler.Text = "3. Alt Başlık İçerikleri"
        '
        'GridIcerik
        '
        Me.GridIcerik.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridIcerik.Location = New System.Drawing.Point(2, 50)
        Me.GridIcerik.MainView = Me.ViewIcerik
        Me.GridIcerik.Name = "GridIcerik"
        Me.GridIcerik.Size = New System.Drawing.Size(604, 240)
        Me.GridIcerik.TabIndex = 0
        Me.GridIcerik.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ViewIcerik})
        '
        'ViewIcerik
        '
        Me.ViewIcerik.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColIcerikID, Me.ColIcerikParametreID, Me.ColIcerikKod, Me.ColIcerikAciklama, Me.ColIcerikEn, Me.ColIcerikBoy, Me.ColIcerikKalinlik, Me.ColIcerikHacim, Me.ColIcerikAgirlik, Me.ColIcerikOzKod, Me.ColIcerikSira, Me.ColIcerikAktif})
        Me.ViewIcerik.GridControl = Me.GridIcerik
        Me.ViewIcerik.Name = "ViewIcerik"
        Me.ViewIcerik.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.ViewIcerik.OptionsView.ShowAutoFilterRow = True
        Me.ViewIcerik.OptionsView.ShowGroupPanel = False
        '
        'ColIcerikID
        '
        Me.ColIcerikID.Caption = "ID"
        Me.ColIcerikID.FieldName = "ID"
        Me.ColIcerikID.Name = "ColIcerikID"
        '
        'ColIcerikParametreID
        '
        Me.ColIcerikParametreID.Caption = "Alt Başlık ID"
        Me.ColIcerikParametreID.FieldName = "PARAMETREID"
        Me.ColIcerikParametreID.Name = "ColIcerikParametreID"
        '
        'ColIcerikKod
        '
        Me.ColIcerikKod.Caption = "Tanım Kodu"
        Me.ColIcerikKod.FieldName = "KOD"
        Me.ColIcerikKod.Name = "ColIcerikKod"
        Me.ColIcerikKod.Width = 120
        '
        'ColIcerikAciklama
        '
        Me.ColIcerikAciklama.Caption = "Değer / Cins Metni"
        Me.ColIcerikAciklama.FieldName = "ACIKLAMA"
        Me.ColIcerikAciklama.Name = "ColIcerikAciklama"
        Me.ColIcerikAciklama.Visible = True
        Me.ColIcerikAciklama.VisibleIndex = 1
        Me.ColIcerikAciklama.Width = 240
        '
        'ColIcerikEn
        '
        Me.ColIcerikEn.Caption = "En (mm)"
        Me.ColIcerikEn.DisplayFormat.FormatString = "0.######"
        Me.ColIcerikEn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColIcerikEn.FieldName = "OLCUEN"
        Me.ColIcerikEn.Name = "ColIcerikEn"
        Me.ColIcerikEn.Visible = True
        Me.ColIcerikEn.VisibleIndex = 2
        Me.ColIcerikEn.Width = 70
        '
        'ColIcerikBoy
        '
        Me.ColIcerikBoy.Caption = "Boy (mm)"
        Me.ColIcerikBoy.DisplayFormat.FormatString = "0.######"
        Me.ColIcerikBoy.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColIcerikBoy.FieldName = "OLCUBOY"
        Me.ColIcerikBoy.Name = "ColIcerikBoy"
        Me.ColIcerikBoy.Visible = True
        Me.ColIcerikBoy.VisibleIndex = 3
        Me.ColIcerikBoy.Width = 70
        '
        'ColIcerikKalinlik
        '
        Me.ColIcerikKalinlik.Caption = "Kalınlık (mm)"
        Me.ColIcerikKalinlik.DisplayFormat.FormatString = "0.######"
        Me.ColIcerikKalinlik.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColIcerikKalinlik.FieldName = "OLCUKALINLIK"
        Me.ColIcerikKalinlik.Name = "ColIcerikKalinlik"
        Me.ColIcerikKalinlik.Visible = True
        Me.ColIcerikKalinlik.VisibleIndex = 4
        Me.ColIcerikKalinlik.Width = 85
        '
        'ColIcerikHacim
        '
        Me.ColIcerikHacim.Caption = "Hacim (m³)"
        Me.ColIcerikHacim.DisplayFormat.FormatString = "0.######"
        Me.ColIcerikHacim.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColIcerikHacim.FieldName = "OLCUHACIM"
        Me.ColIcerikHacim.Name = "ColIcerikHacim"
        Me.ColIcerikHacim.Width = 100
        '
        'ColIcerikAgirlik
        '
        Me.ColIcerikAgirlik.Caption = "Ağırlık (kg)"
        Me.ColIcerikAgirlik.DisplayFormat.FormatString = "0.######"
        Me.ColIcerikAgirlik.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColIcerikAgirlik.FieldName = "OLCUAGIRLIK"
        Me.ColIcerikAgirlik.Name = "ColIcerikAgirlik"
        Me.ColIcerikAgirlik.Width = 100
        '
        'ColIcerikOzKod
        '
        Me.ColIcerikOzKod.Caption = "Özel Kod Karşılığı"
        Me.ColIcerikOzKod.FieldName = "ETAOZKOD"
        Me.ColIcerikOzKod.Name = "ColIcerikOzKod"
        Me.ColIcerikOzKod.Visible = True
        Me.ColIcerikOzKod.VisibleIndex = 5
        Me.ColIcerikOzKod.Width = 135
        '
        'ColIcerikSira
        '
        Me.ColIcerikSira.Caption = "Sıra"
        Me.ColIcerikSira.FieldName = "SIRA"
        Me.ColIcerikSira.Name = "ColIcerikSira"
        Me.ColIcerikSira.Visible = True
        Me.ColIcerikSira.VisibleIndex = 6
        Me.ColIcerikSira.Width = 60
        '
        'ColIcerikAktif
        '
        Me.ColIcerikAktif.Caption = "Aktif"
        Me.ColIcerikAktif.FieldName = "AKTIF"
        Me.ColIcerikAktif.Name = "ColIcerikAktif"
        Me.ColIcerikAktif.Visible = True
        Me.ColIcerikAktif.VisibleIndex = 7
        Me.ColIcerikAktif.Width = 60
        '
        'MarkaSayfasi
        '
        Me.MarkaSayfasi.Controls.Add(Me.GrpStokTuruMarkalari)
        Me.MarkaSayfasi.Location = New System.Drawing.Point(4, 22)
        Me.MarkaSayfasi.Name = "MarkaSayfasi"
        Me.MarkaSayfasi.Padding = New System.Windows.Forms.Padding(3)
        Me.MarkaSayfasi.Size = New System.Drawing.Size(614, 298)
        Me.MarkaSayfasi.TabIndex = 1
        Me.MarkaSayfasi.Text = "Markalar"
        Me.MarkaSayfasi.UseVisualStyleBackColor = True
        '
        'GrpStokTuruMarkalari
        '
        Me.GrpStokTuruMarkalari.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GrpStokTuruMarkalari.AppearanceCaption.Options.UseFont = True
        Me.GrpStokTuruMarkalari.Controls.Add(Me.GridStokTuruMarka)
        Me.GrpStokTuruMarkalari.Controls.Add(Me.DockStokTuruMarka)
        Me.GrpStokTuruMarkalari.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpStokTuruMarkalari.Location = New System.Drawing.Point(3, 3)
        Me.GrpStokTuruMarkalari.Name = "GrpStokTuruMarkalari"
        Me.GrpStokTuruMarkalari.Size = New System.Drawing.Size(608, 292)
        Me.GrpStokTuruMarkalari.TabIndex = 0
        Me.GrpStokTuruMarkalari.Text = "4. Stok Türüne Bağlı Markalar"
        '
        'GridStokTuruMarka
        '
        Me.GridStokTuruMarka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridStokTuruMarka.Location = New System.Drawing.Point(2, 50)
        Me.GridStokTuruMarka.MainView = Me.ViewStokTuruMarka
        Me.GridStokTuruMarka.Name = "GridStokTuruMarka"
        Me.GridStokTuruMarka.Size = New System.Drawing.Size(604, 240)
        Me.GridStokTuruMarka.TabIndex = 0
        Me.GridStokTuruMarka.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ViewStokTuruMarka})
        '
        'ViewStokTuruMarka
        '
        Me.ViewStokTuruMarka.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColStokTuruMarkaID, Me.ColStokTuruMarkaTuruID, Me.ColStokTuruMarkaAdi, Me.ColStokTuruMarkaSira})
        Me.ViewStokTuruMarka.GridControl = Me.GridStokTuruMarka
        Me.ViewStokTuruMarka.Name = "ViewStokTuruMarka"
        Me.ViewStokTuruMarka.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.ViewStokTuruMarka.OptionsView.ShowAutoFilterRow = True
        Me.ViewStokTuruMarka.OptionsView.ShowGroupPanel = False
        '
        'ColStokTuruMarkaID
        '
        Me.ColStokTuruMarkaID.FieldName = "ID"
        Me.ColStokTuruMarkaID.Name = "ColStokTuruMarkaID"
        '
        'ColStokTuruMarkaTuruID
        '
        Me.ColStokTuruMarkaTuruID.FieldName = "STOKTURUID"
        Me.ColStokTuruMarkaTuruID.Name = "ColStokTuruMarkaTuruID"
        '
        'ColStokTuruMarkaAdi
        '
        Me.ColStokTuruMarkaAdi.Caption = "Marka"
        Me.ColStokTuruMarkaAdi.FieldName = "AD"
        Me.ColStokTuruMarkaAdi.Name = "ColStokTuruMarkaAdi"
        Me.ColStokTuruMarkaAdi.Visible = True
        Me.ColStokTuruMarkaAdi.VisibleIndex = 0
        Me.ColStokTuruMarkaAdi.Width = 300
        '
        'ColStokTuruMarkaSira
        '
        Me.ColStokTuruMarkaSira.Caption = "Sıra"
        Me.ColStokTuruMarkaSira.FieldName = "SIRA"
        Me.ColStokTuruMarkaSira.Name = "ColStokTuruMarkaSira"
        Me.ColStokTuruMarkaSira.Visible = True
        Me.ColStokTuruMarkaSira.VisibleIndex = 1
        Me.ColStokTuruMarkaSira.Width = 60
        '
        'SayacSayfasi
        '
        Me.SayacSayfasi.Controls.Add(Me.GridSayac)
        Me.SayacSayfasi.Location = New System.Drawing.Point(4, 22)
        Me.SayacSayfasi.Name = "SayacSayfasi"
        Me.SayacSayfasi.Padding = New System.Windows.Forms.Padding(3)
        Me.SayacSayfasi.Size = New System.Drawing.Size(1238, 643)
        Me.SayacSayfasi.TabIndex = 1
        Me.SayacSayfasi.Text = "Kod Sayaçları"
        Me.SayacSayfasi.UseVisualStyleBackColor = True
        '
        'GridSayac
        '
        Me.GridSayac.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSayac.Location = New System.Drawing.Point(3, 3)
        Me.GridSayac.MainView = Me.ViewSayac
        Me.GridSayac.Name = "GridSayac"
        Me.GridSayac.Size = New System.Drawing.Size(1232, 637)
        Me.GridSayac.TabIndex = 0
        Me.GridSayac.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ViewSayac})
        '
        'ViewSayac
        '
        Me.ViewSayac.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColSayacID, Me.ColSayacKod, Me.ColSayacAd, Me.ColSayacKodOneki, Me.ColSayacSonNumara, Me.ColSayacGuncelleme})
        Me.ViewSayac.GridControl = Me.GridSayac
        Me.ViewSayac.Name = "ViewSayac"
        Me.ViewSayac.OptionsView.ShowAutoFilterRow = True
        Me.ViewSayac.OptionsView.ShowGroupPanel = False
        '
        'ColSayacID
        '
        Me.ColSayacID.Caption = "ID"
        Me.ColSayacID.FieldName = "ID"
        Me.ColSayacID.Name = "ColSayacID"
        '
        'ColSayacKod
        '
        Me.ColSayacKod.Caption = "Stok Türü Kodu"
        Me.ColSayacKod.FieldName = "KOD"
        Me.ColSayacKod.Name = "ColSayacKod"
        Me.ColSayacKod.Visible = True
        Me.ColSayacKod.VisibleIndex = 0
        Me.ColSayacKod.Width = 110
        '
        'ColSayacAd
        '
        Me.ColSayacAd.Caption = "Stok Türü"
        Me.ColSayacAd.FieldName = "AD"
        Me.ColSayacAd.Name = "ColSayacAd"
        Me.ColSayacAd.Visible = True
        Me.ColSayacAd.VisibleIndex = 1
        Me.ColSayacAd.Width = 160
        '
        'ColSayacKodOneki
        '
        Me.ColSayacKodOneki.Caption = "Kod Ön Eki"
        Me.ColSayacKodOneki.FieldName = "KODONEKI"
        Me.ColSayacKodOneki.Name = "ColSayacKodOneki"
        Me.ColSayacKodOneki.Visible = True
        Me.ColSayacKodOneki.VisibleIndex = 2
        Me.ColSayacKodOneki.Width = 120
        '
        'ColSayacSonNumara
        '
        Me.ColSayacSonNumara.Caption = "Son Numara"
        Me.ColSayacSonNumara.FieldName = "SONNUMARA"
        Me.ColSayacSonNumara.Name = "ColSayacSonNumara"
        Me.ColSayacSonNumara.Visible = True
        Me.ColSayacSonNumara.VisibleIndex = 3
        Me.ColSayacSonNumara.Width = 100
        '
        'ColSayacGuncelleme
        '
        Me.ColSayacGuncelleme.Caption = "Son Güncelleme"
        Me.ColSayacGuncelleme.FieldName = "GUNCELLEMETARIHI"
        Me.ColSayacGuncelleme.Name = "ColSayacGuncelleme"
        Me.ColSayacGuncelleme.Visible = True
        Me.ColSayacGuncelleme.VisibleIndex = 4
        Me.ColSayacGuncelleme.Width = 150
        '
        'FrmTanimStkParametre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1246, 702)
        Me.Controls.Add(Me.Sekmeler)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmTanimStkParametre.IconOptions.Image"), System.Drawing.Image)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1050, 680)
        Me.Name = "FrmTanimStkParametre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Otomatik Stok Kodu Tanımları"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Sekmeler.ResumeLayout(False)
        Me.TanimSayfasi.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GrpStokTurleri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpStokTurleri.ResumeLayout(False)
        CType(Me.GridStokTuru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViewStokTuru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl2.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl2.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.GrpAltBasliklar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpAltBasliklar.ResumeLayout(False)
        CType(Me.GridAltBaslik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViewAltBaslik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AltSekmeler.ResumeLayout(False)
        Me.IcerikSayfasi.ResumeLayout(False)
        CType(Me.GrpIcerikler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpIcerikler.ResumeLayout(False)
        CType(Me.GridIcerik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViewIcerik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MarkaSayfasi.ResumeLayout(False)
        CType(Me.GrpStokTuruMarkalari, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpStokTuruMarkalari.ResumeLayout(False)
        CType(Me.GridStokTuruMarka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViewStokTuruMarka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SayacSayfasi.ResumeLayout(False)
        CType(Me.GridSayac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViewSayac, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
