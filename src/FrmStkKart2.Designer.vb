<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStkKart2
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStkKart2))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtstkcinsi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtstkkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbirim1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.stkkdvno = New DevExpress.XtraEditors.TextEdit()
        Me.txtSatis = New DevExpress.XtraEditors.TextEdit()
        Me.txtDurum = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSayi = New DevExpress.XtraEditors.SpinEdit()
        Me.txtBarkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKaydetYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnListe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.txtstkcinsi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbirim1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stkkdvno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSatis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDurum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSayi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBarkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(13, 138)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl10.TabIndex = 13
        Me.LabelControl10.Text = "Kdv Oranı (%)"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 86)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl2.TabIndex = 11
        Me.LabelControl2.Text = "Stok Cinsi"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 62)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl1.TabIndex = 10
        Me.LabelControl1.Text = "Stok Kodu"
        '
        'txtstkcinsi
        '
        Me.txtstkcinsi.EditValue = ""
        Me.txtstkcinsi.EnterMoveNextControl = True
        Me.txtstkcinsi.Location = New System.Drawing.Point(91, 83)
        Me.txtstkcinsi.Name = "txtstkcinsi"
        Me.txtstkcinsi.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtstkcinsi.Properties.Appearance.Options.UseBackColor = True
        Me.txtstkcinsi.Properties.MaskSettings.Set("mask", "000-00-0000")
        Me.txtstkcinsi.Properties.MaxLength = 80
        Me.txtstkcinsi.Size = New System.Drawing.Size(568, 22)
        Me.txtstkcinsi.TabIndex = 1
        Me.txtstkcinsi.Tag = "Stok Cinsi"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(13, 112)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl22.TabIndex = 12
        Me.LabelControl22.Text = "Birim"
        '
        'txtstkkod
        '
        Me.txtstkkod.EditValue = ""
        Me.txtstkkod.EnterMoveNextControl = True
        Me.txtstkkod.Location = New System.Drawing.Point(91, 58)
        Me.txtstkkod.Name = "txtstkkod"
        Me.txtstkkod.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtstkkod.Properties.Appearance.Options.UseBackColor = True
        Me.txtstkkod.Properties.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        ToolTipItem1.Text = "Stok Listesini Görmek İçin Tıklayınız ..."
        SuperToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions2.Image = My.Resources.Resources.sonstokgun16
        Me.txtstkkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Kod Getir", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtstkkod.Properties.Mask.BeepOnError = True
        Me.txtstkkod.Properties.MaskSettings.Set("mask", "\p{Lu}+")
        Me.txtstkkod.Size = New System.Drawing.Size(251, 20)
        Me.txtstkkod.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 164)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl4.TabIndex = 14
        Me.LabelControl4.Text = "Satış Fiyatı"
        '
        'txtbirim1
        '
        Me.txtbirim1.EditValue = "ADET"
        Me.txtbirim1.EnterMoveNextControl = True
        Me.txtbirim1.Location = New System.Drawing.Point(91, 109)
        Me.txtbirim1.Name = "txtbirim1"
        Me.txtbirim1.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtbirim1.Properties.Appearance.Options.UseBackColor = True
        Me.txtbirim1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtbirim1.Properties.MaxLength = 10
        Me.txtbirim1.Size = New System.Drawing.Size(121, 22)
        Me.txtbirim1.TabIndex = 2
        Me.txtbirim1.Tag = "Birim"
        '
        'stkkdvno
        '
        Me.stkkdvno.EnterMoveNextControl = True
        Me.stkkdvno.Location = New System.Drawing.Point(91, 135)
        Me.stkkdvno.Name = "stkkdvno"
        Me.stkkdvno.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.stkkdvno.Properties.Appearance.Options.UseBackColor = True
        Me.stkkdvno.Properties.Appearance.Options.UseTextOptions = True
        Me.stkkdvno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.stkkdvno.Properties.AutoHeight = False
        Me.stkkdvno.Properties.DisplayFormat.FormatString = "n0"
        Me.stkkdvno.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.stkkdvno.Properties.EditFormat.FormatString = "n0"""
        Me.stkkdvno.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.stkkdvno.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.stkkdvno.Properties.MaskSettings.Set("mask", "n0")
        Me.stkkdvno.Properties.NullText = "0"
        Me.stkkdvno.Size = New System.Drawing.Size(121, 20)
        Me.stkkdvno.TabIndex = 3
        '
        'txtSatis
        '
        Me.txtSatis.EnterMoveNextControl = True
        Me.txtSatis.Location = New System.Drawing.Point(91, 161)
        Me.txtSatis.Name = "txtSatis"
        Me.txtSatis.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSatis.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSatis.Properties.DisplayFormat.FormatString = "n3"
        Me.txtSatis.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSatis.Properties.EditFormat.FormatString = "n3"
        Me.txtSatis.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSatis.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtSatis.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtSatis.Properties.MaskSettings.Set("mask", "n3")
        Me.txtSatis.Properties.NullText = "0,000"
        Me.txtSatis.Size = New System.Drawing.Size(121, 22)
        Me.txtSatis.TabIndex = 4
        '
        'txtDurum
        '
        Me.txtDurum.Location = New System.Drawing.Point(548, 110)
        Me.txtDurum.Name = "txtDurum"
        Me.txtDurum.Size = New System.Drawing.Size(100, 22)
        Me.txtDurum.TabIndex = 15
        Me.txtDurum.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(221, 165)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl3.TabIndex = 17
        Me.LabelControl3.Text = "Barkod"
        '
        'txtSayi
        '
        Me.txtSayi.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSayi.Location = New System.Drawing.Point(402, 161)
        Me.txtSayi.Name = "txtSayi"
        Me.txtSayi.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSayi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSayi.Properties.AutoHeight = False
        Me.txtSayi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSayi.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.txtSayi.Size = New System.Drawing.Size(81, 22)
        Me.txtSayi.TabIndex = 18
        '
        'txtBarkod
        '
        Me.txtBarkod.EditValue = ""
        Me.txtBarkod.Location = New System.Drawing.Point(259, 161)
        Me.txtBarkod.Name = "txtBarkod"
        Me.txtBarkod.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBarkod.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.txtBarkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtBarkod.Size = New System.Drawing.Size(136, 22)
        Me.txtBarkod.TabIndex = 5
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.BarButtonItem2, Me.btnKaydetYeni, Me.btnYeni, Me.btnSil, Me.btnListe, Me.btnYazdir, Me.btnKapat})
        Me.BarManager1.MaxItemId = 8
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydetYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnListe, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MinHeight = 40
        Me.Bar1.Text = "Tools"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.Image = My.Resources.Resources.save_16x16
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnKaydetYeni
        '
        Me.btnKaydetYeni.Caption = "Kaydet && Yeni"
        Me.btnKaydetYeni.Id = 2
        Me.btnKaydetYeni.ImageOptions.Image = My.Resources.Resources.saveandnew_16x16
        Me.btnKaydetYeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.btnKaydetYeni.Name = "btnKaydetYeni"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 3
        Me.btnYeni.ImageOptions.Image = My.Resources.Resources.additem_16x161
        Me.btnYeni.Name = "btnYeni"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 4
        Me.btnSil.ImageOptions.Image = CType(resources.GetObject("btnSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSil.Name = "btnSil"
        '
        'btnListe
        '
        Me.btnListe.Caption = "Liste"
        Me.btnListe.Id = 5
        Me.btnListe.ImageOptions.Image = CType(resources.GetObject("btnListe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnListe.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnListe.Name = "btnListe"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 6
        Me.btnYazdir.ImageOptions.Image = My.Resources.Resources.print_16x16
        Me.btnYazdir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnYazdir.Name = "btnYazdir"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 7
        Me.btnKapat.ImageOptions.Image = My.Resources.Resources.close_16x16
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(661, 47)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 191)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(661, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 47)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 144)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(661, 47)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 144)
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "BarButtonItem2"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'FrmStkKart2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(661, 191)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtDurum)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtstkcinsi)
        Me.Controls.Add(Me.LabelControl22)
        Me.Controls.Add(Me.txtstkkod)
        Me.Controls.Add(Me.txtbirim1)
        Me.Controls.Add(Me.stkkdvno)
        Me.Controls.Add(Me.txtSatis)
        Me.Controls.Add(Me.txtSayi)
        Me.Controls.Add(Me.txtBarkod)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Image = CType(resources.GetObject("FrmStkKart2.IconOptions.Image"), System.Drawing.Image)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmStkKart2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stok Kartı (Basic)"
        CType(Me.txtstkcinsi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbirim1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stkkdvno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSatis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDurum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSayi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBarkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtstkcinsi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtstkkod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbirim1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents stkkdvno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSatis As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDurum As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSayi As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtBarkod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKaydetYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnListe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYazdir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
End Class
