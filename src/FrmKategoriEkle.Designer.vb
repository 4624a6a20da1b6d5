<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKategoriEkle
    Inherits DevExpress.XtraEditors.XtraForm

    'Form, Bileşen Tasarımcısı için gereklidir.
    Private components As System.ComponentModel.IContainer

    'Form, bileşenler listesini temizlemek için dispose'u geçersiz kılar.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form Tasarımcısı için gerekli
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmKategoriEkle))
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUstGrupKodu = New DevExpress.XtraEditors.TextEdit()
        Me.txtUstGrupAdi = New DevExpress.XtraEditors.TextEdit()
        Me.txtGrupKodu = New DevExpress.XtraEditors.TextEdit()
        Me.txtOzKod1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtGrupAdi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzKod2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzKod3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzKod4 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzKod5 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAciklama5 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAciklama4 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAciklama3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAciklama2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAciklama1 = New DevExpress.XtraEditors.TextEdit()
        Me.chkAktif = New DevExpress.XtraEditors.CheckEdit()
        Me.txtGrupAdi2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGrupAdi3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbirim1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMinAlisMik = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.lkKaliteKontrol = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSatinalmaLimit = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMuhKod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtTedarik = New DevExpress.XtraEditors.TextEdit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUstGrupKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUstGrupAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrupKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrupAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAktif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrupAdi2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrupAdi3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbirim1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinAlisMik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkKaliteKontrol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSatinalmaLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMuhKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTedarik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 125)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Grup Kodu"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnKapat})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 2
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.RotateWhenVertical = False
        Me.Bar2.Text = "Main menu"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.Image = CType(resources.GetObject("btnKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 1
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(698, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 375)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(698, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 342)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(698, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 342)
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 153)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Grup Adı"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 97)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl3.TabIndex = 7
        Me.LabelControl3.Text = "Üst Grup Adı"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 69)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "Üst Grup Kodu"
        '
        'txtUstGrupKodu
        '
        Me.txtUstGrupKodu.Location = New System.Drawing.Point(97, 65)
        Me.txtUstGrupKodu.MenuManager = Me.BarManager1
        Me.txtUstGrupKodu.Name = "txtUstGrupKodu"
        Me.txtUstGrupKodu.Properties.ReadOnly = True
        Me.txtUstGrupKodu.Size = New System.Drawing.Size(239, 22)
        Me.txtUstGrupKodu.TabIndex = 14
        '
        'txtUstGrupAdi
        '
        Me.txtUstGrupAdi.Location = New System.Drawing.Point(97, 93)
        Me.txtUstGrupAdi.MenuManager = Me.BarManager1
        Me.txtUstGrupAdi.Name = "txtUstGrupAdi"
        Me.txtUstGrupAdi.Properties.ReadOnly = True
        Me.txtUstGrupAdi.Size = New System.Drawing.Size(239, 22)
        Me.txtUstGrupAdi.TabIndex = 15
        '
        'txtGrupKodu
        '
        Me.txtGrupKodu.Location = New System.Drawing.Point(97, 121)
        Me.txtGrupKodu.MenuManager = Me.BarManager1
        Me.txtGrupKodu.Name = "txtGrupKodu"
        Me.txtGrupKodu.Size = New System.Drawing.Size(239, 22)
        Me.txtGrupKodu.TabIndex = 0
        '
        'txtOzKod1
        '
        Me.txtOzKod1.Location = New System.Drawing.Point(97, 233)
        Me.txtOzKod1.MenuManager = Me.BarManager1
        Me.txtOzKod1.Name = "txtOzKod1"
        Me.txtOzKod1.Size = New System.Drawing.Size(239, 22)
        Me.txtOzKod1.TabIndex = 4
        '
        'txtGrupAdi
        '
        Me.txtGrupAdi.Location = New System.Drawing.Point(97, 149)
        Me.txtGrupAdi.MenuManager = Me.BarManager1
        Me.txtGrupAdi.Name = "txtGrupAdi"
        Me.txtGrupAdi.Size = New System.Drawing.Size(239, 22)
        Me.txtGrupAdi.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 237)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl5.TabIndex = 14
        Me.LabelControl5.Text = "Özel Kod 1"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 265)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl6.TabIndex = 16
        Me.LabelControl6.Text = "Özel Kod 2"
        '
        'txtOzKod2
        '
        Me.txtOzKod2.Location = New System.Drawing.Point(97, 261)
        Me.txtOzKod2.MenuManager = Me.BarManager1
        Me.txtOzKod2.Name = "txtOzKod2"
        Me.txtOzKod2.Size = New System.Drawing.Size(239, 22)
        Me.txtOzKod2.TabIndex = 5
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(12, 293)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl7.TabIndex = 18
        Me.LabelControl7.Text = "Özel Kod 3"
        '
        'txtOzKod3
        '
        Me.txtOzKod3.Location = New System.Drawing.Point(97, 289)
        Me.txtOzKod3.MenuManager = Me.BarManager1
        Me.txtOzKod3.Name = "txtOzKod3"
        Me.txtOzKod3.Size = New System.Drawing.Size(239, 22)
        Me.txtOzKod3.TabIndex = 6
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(12, 321)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl8.TabIndex = 20
        Me.LabelControl8.Text = "Özel Kod 4"
        '
        'txtOzKod4
        '
        Me.txtOzKod4.Location = New System.Drawing.Point(97, 317)
        Me.txtOzKod4.MenuManager = Me.BarManager1
        Me.txtOzKod4.Name = "txtOzKod4"
        Me.txtOzKod4.Size = New System.Drawing.Size(239, 22)
        Me.txtOzKod4.TabIndex = 7
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(12, 349)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl9.TabIndex = 22
        Me.LabelControl9.Text = "Özel Kod 5 "
        '
        'txtOzKod5
        '
        Me.txtOzKod5.Location = New System.Drawing.Point(97, 345)
        Me.txtOzKod5.MenuManager = Me.BarManager1
        Me.txtOzKod5.Name = "txtOzKod5"
        Me.txtOzKod5.Size = New System.Drawing.Size(239, 22)
        Me.txtOzKod5.TabIndex = 8
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(344, 349)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl10.TabIndex = 32
        Me.LabelControl10.Text = "Açıklama 5"
        '
        'txtAciklama5
        '
        Me.txtAciklama5.Location = New System.Drawing.Point(447, 345)
        Me.txtAciklama5.MenuManager = Me.BarManager1
        Me.txtAciklama5.Name = "txtAciklama5"
        Me.txtAciklama5.Size = New System.Drawing.Size(239, 22)
        Me.txtAciklama5.TabIndex = 13
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(344, 321)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl11.TabIndex = 30
        Me.LabelControl11.Text = "Açıklama 4"
        '
        'txtAciklama4
        '
        Me.txtAciklama4.Location = New System.Drawing.Point(447, 317)
        Me.txtAciklama4.MenuManager = Me.BarManager1
        Me.txtAciklama4.Name = "txtAciklama4"
        Me.txtAciklama4.Size = New System.Drawing.Size(239, 22)
        Me.txtAciklama4.TabIndex = 12
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(344, 293)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl12.TabIndex = 28
        Me.LabelControl12.Text = "Açıklama 3"
        '
        'txtAciklama3
        '
        Me.txtAciklama3.Location = New System.Drawing.Point(447, 289)
        Me.txtAciklama3.MenuManager = Me.BarManager1
        Me.txtAciklama3.Name = "txtAciklama3"
        Me.txtAciklama3.Size = New System.Drawing.Size(239, 22)
        Me.txtAciklama3.TabIndex = 11
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(344, 265)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl13.TabIndex = 26
        Me.LabelControl13.Text = "Açıklama 2"
        '
        'txtAciklama2
        '
        Me.txtAciklama2.Location = New System.Drawing.Point(447, 261)
        Me.txtAciklama2.MenuManager = Me.BarManager1
        Me.txtAciklama2.Name = "txtAciklama2"
        Me.txtAciklama2.Size = New System.Drawing.Size(239, 22)
        Me.txtAciklama2.TabIndex = 10
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(344, 237)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl14.TabIndex = 24
        Me.LabelControl14.Text = "Açıklama 1"
        '
        'txtAciklama1
        '
        Me.txtAciklama1.Location = New System.Drawing.Point(447, 233)
        Me.txtAciklama1.MenuManager = Me.BarManager1
        Me.txtAciklama1.Name = "txtAciklama1"
        Me.txtAciklama1.Size = New System.Drawing.Size(239, 22)
        Me.txtAciklama1.TabIndex = 9
        '
        'chkAktif
        '
        Me.chkAktif.Location = New System.Drawing.Point(7, 39)
        Me.chkAktif.MenuManager = Me.BarManager1
        Me.chkAktif.Name = "chkAktif"
        Me.chkAktif.Properties.Caption = "Aktif"
        Me.chkAktif.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkAktif.Size = New System.Drawing.Size(50, 20)
        Me.chkAktif.TabIndex = 33
        '
        'txtGrupAdi2
        '
        Me.txtGrupAdi2.Location = New System.Drawing.Point(97, 177)
        Me.txtGrupAdi2.MenuManager = Me.BarManager1
        Me.txtGrupAdi2.Name = "txtGrupAdi2"
        Me.txtGrupAdi2.Size = New System.Drawing.Size(239, 22)
        Me.txtGrupAdi2.TabIndex = 2
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(12, 181)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl15.TabIndex = 34
        Me.LabelControl15.Text = "Grup Adı 2"
        '
        'txtGrupAdi3
        '
        Me.txtGrupAdi3.Location = New System.Drawing.Point(97, 205)
        Me.txtGrupAdi3.MenuManager = Me.BarManager1
        Me.txtGrupAdi3.Name = "txtGrupAdi3"
        Me.txtGrupAdi3.Size = New System.Drawing.Size(239, 22)
        Me.txtGrupAdi3.TabIndex = 3
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(12, 209)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl16.TabIndex = 36
        Me.LabelControl16.Text = "Grup Adı 3"
        '
        'txtbirim1
        '
        Me.txtbirim1.EnterMoveNextControl = True
        Me.txtbirim1.Location = New System.Drawing.Point(447, 65)
        Me.txtbirim1.Name = "txtbirim1"
        Me.txtbirim1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtbirim1.Properties.Appearance.Options.UseBackColor = True
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Stok Birimleri İçin Tıklayınız ..."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Alt + Enter"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem3)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.txtbirim1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject3, SerializableAppearanceObject4, SerializableAppearanceObject5, SerializableAppearanceObject6, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtbirim1.Properties.MaxLength = 10
        Me.txtbirim1.Size = New System.Drawing.Size(239, 22)
        Me.txtbirim1.TabIndex = 41
        Me.txtbirim1.Tag = "Birim"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(344, 69)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl17.TabIndex = 42
        Me.LabelControl17.Text = "Birim"
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(344, 153)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(97, 13)
        Me.LabelControl29.TabIndex = 51
        Me.LabelControl29.Text = "Tedarik Süresi (Gün)"
        '
        'txtMinAlisMik
        '
        Me.txtMinAlisMik.EditValue = ""
        Me.txtMinAlisMik.EnterMoveNextControl = True
        Me.txtMinAlisMik.Location = New System.Drawing.Point(447, 93)
        Me.txtMinAlisMik.Name = "txtMinAlisMik"
        Me.txtMinAlisMik.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.txtMinAlisMik.Properties.Appearance.Options.UseBackColor = True
        Me.txtMinAlisMik.Properties.DisplayFormat.FormatString = "n2"
        Me.txtMinAlisMik.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMinAlisMik.Properties.EditFormat.FormatString = "n2"
        Me.txtMinAlisMik.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMinAlisMik.Properties.MaskSettings.Set("mask", "n2")
        Me.txtMinAlisMik.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtMinAlisMik.Properties.MaxLength = 40
        Me.txtMinAlisMik.Properties.NullText = "0,00"
        Me.txtMinAlisMik.Properties.UseMaskAsDisplayFormat = True
        Me.txtMinAlisMik.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMinAlisMik.Size = New System.Drawing.Size(239, 22)
        Me.txtMinAlisMik.TabIndex = 47
        '
        'LabelControl36
        '
        Me.LabelControl36.Location = New System.Drawing.Point(344, 97)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl36.TabIndex = 48
        Me.LabelControl36.Text = "Min. Sipariş Miktarı"
        '
        'lkKaliteKontrol
        '
        Me.lkKaliteKontrol.Location = New System.Drawing.Point(447, 177)
        Me.lkKaliteKontrol.MenuManager = Me.BarManager1
        Me.lkKaliteKontrol.Name = "lkKaliteKontrol"
        Me.lkKaliteKontrol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkKaliteKontrol.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GRPID", "Kalite Id", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GRUPACIK", "Kalite Açıklama")})
        Me.lkKaliteKontrol.Properties.NullText = ""
        Me.lkKaliteKontrol.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoSearch
        Me.lkKaliteKontrol.Size = New System.Drawing.Size(239, 22)
        Me.lkKaliteKontrol.TabIndex = 52
        '
        'LabelControl30
        '
        Me.LabelControl30.Location = New System.Drawing.Point(344, 181)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl30.TabIndex = 50
        Me.LabelControl30.Text = "Kalite Kontrol"
        '
        'txtSatinalmaLimit
        '
        Me.txtSatinalmaLimit.EditValue = ""
        Me.txtSatinalmaLimit.EnterMoveNextControl = True
        Me.txtSatinalmaLimit.Location = New System.Drawing.Point(447, 121)
        Me.txtSatinalmaLimit.Name = "txtSatinalmaLimit"
        Me.txtSatinalmaLimit.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.txtSatinalmaLimit.Properties.Appearance.Options.UseBackColor = True
        Me.txtSatinalmaLimit.Properties.DisplayFormat.FormatString = "n2"
        Me.txtSatinalmaLimit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSatinalmaLimit.Properties.EditFormat.FormatString = "n2"
        Me.txtSatinalmaLimit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSatinalmaLimit.Properties.MaskSettings.Set("mask", "n2")
        Me.txtSatinalmaLimit.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtSatinalmaLimit.Properties.MaxLength = 40
        Me.txtSatinalmaLimit.Properties.NullText = "0,00"
        Me.txtSatinalmaLimit.Properties.UseMaskAsDisplayFormat = True
        Me.txtSatinalmaLimit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSatinalmaLimit.Size = New System.Drawing.Size(239, 22)
        Me.txtSatinalmaLimit.TabIndex = 57
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(344, 125)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl18.TabIndex = 58
        Me.LabelControl18.Text = "Satınalma Limit"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(344, 209)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl19.TabIndex = 64
        Me.LabelControl19.Text = "Muhasebe Kodu"
        '
        'txtMuhKod
        '
        Me.txtMuhKod.Location = New System.Drawing.Point(447, 205)
        Me.txtMuhKod.MenuManager = Me.BarManager1
        Me.txtMuhKod.Name = "txtMuhKod"
        Me.txtMuhKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.txtMuhKod.Size = New System.Drawing.Size(239, 22)
        Me.txtMuhKod.TabIndex = 63
        '
        'txtTedarik
        '
        Me.txtTedarik.EditValue = ""
        Me.txtTedarik.EnterMoveNextControl = True
        Me.txtTedarik.Location = New System.Drawing.Point(447, 149)
        Me.txtTedarik.Name = "txtTedarik"
        Me.txtTedarik.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.txtTedarik.Properties.Appearance.Options.UseBackColor = True
        Me.txtTedarik.Properties.DisplayFormat.FormatString = "n2"
        Me.txtTedarik.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTedarik.Properties.EditFormat.FormatString = "n2"
        Me.txtTedarik.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTedarik.Properties.MaskSettings.Set("mask", "n2")
        Me.txtTedarik.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTedarik.Properties.MaxLength = 40
        Me.txtTedarik.Properties.NullText = "0,00"
        Me.txtTedarik.Properties.UseMaskAsDisplayFormat = True
        Me.txtTedarik.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTedarik.Size = New System.Drawing.Size(239, 22)
        Me.txtTedarik.TabIndex = 69
        '
        'FrmKategoriEkle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(698, 375)
        Me.Controls.Add(Me.txtTedarik)
        Me.Controls.Add(Me.LabelControl19)
        Me.Controls.Add(Me.txtSatinalmaLimit)
        Me.Controls.Add(Me.LabelControl18)
        Me.Controls.Add(Me.LabelControl29)
        Me.Controls.Add(Me.txtMinAlisMik)
        Me.Controls.Add(Me.LabelControl36)
        Me.Controls.Add(Me.lkKaliteKontrol)
        Me.Controls.Add(Me.LabelControl30)
        Me.Controls.Add(Me.LabelControl17)
        Me.Controls.Add(Me.txtbirim1)
        Me.Controls.Add(Me.txtGrupAdi3)
        Me.Controls.Add(Me.LabelControl16)
        Me.Controls.Add(Me.txtGrupAdi2)
        Me.Controls.Add(Me.LabelControl15)
        Me.Controls.Add(Me.chkAktif)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.txtAciklama5)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.txtAciklama4)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.txtAciklama3)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.txtAciklama2)
        Me.Controls.Add(Me.LabelControl14)
        Me.Controls.Add(Me.txtAciklama1)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.txtOzKod5)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.txtOzKod4)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.txtOzKod3)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.txtOzKod2)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.txtGrupAdi)
        Me.Controls.Add(Me.txtOzKod1)
        Me.Controls.Add(Me.txtGrupKodu)
        Me.Controls.Add(Me.txtUstGrupAdi)
        Me.Controls.Add(Me.txtUstGrupKodu)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtMuhKod)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmKategoriEkle.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmKategoriEkle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kategori Ekle"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUstGrupKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUstGrupAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrupKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzKod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrupAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzKod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzKod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzKod4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzKod5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAktif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrupAdi2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrupAdi3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbirim1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinAlisMik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkKaliteKontrol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSatinalmaLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMuhKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTedarik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents txtUstGrupKodu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkAktif As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAciklama5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAciklama4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAciklama3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAciklama2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAciklama1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzKod5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzKod4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzKod3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzKod2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGrupAdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOzKod1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtGrupKodu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtUstGrupAdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtGrupAdi3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGrupAdi2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtbirim1 As DevExpress.XtraEditors.ButtonEdit
    Public WithEvents txtMinAlisMik As DevExpress.XtraEditors.TextEdit
    Public WithEvents lkKaliteKontrol As DevExpress.XtraEditors.LookUpEdit
    Public WithEvents txtSatinalmaLimit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMuhKod As DevExpress.XtraEditors.ButtonEdit
    Public WithEvents txtTedarik As DevExpress.XtraEditors.TextEdit
End Class
