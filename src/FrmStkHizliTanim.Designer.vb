<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmStkHizliTanim
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStkHizliTanim))
        Alanlar = New TableLayoutPanel()
        AracCubugu = New DevExpress.XtraBars.BarManager(components)
        AracCubuguYuvasi = New DevExpress.XtraBars.StandaloneBarDockControl()
        IslemCubugu = New DevExpress.XtraBars.Bar()
        IslemCubugu.BarName = "Hızlı Tanım"
        BtnKaydet = New DevExpress.XtraBars.BarButtonItem()
        BtnVazgec = New DevExpress.XtraBars.BarButtonItem()
        OnizlemePaneli = New DevExpress.XtraEditors.PanelControl()
        OnizlemeBasligi = New DevExpress.XtraEditors.LabelControl()
        OnizlemeDegeri = New DevExpress.XtraEditors.LabelControl()
        LblKod = New DevExpress.XtraEditors.LabelControl()
        Kod = New DevExpress.XtraEditors.TextEdit()
        LblAciklama = New DevExpress.XtraEditors.LabelControl()
        Aciklama = New DevExpress.XtraEditors.TextEdit()
        LblEditOnek = New DevExpress.XtraEditors.LabelControl()
        EditOnek = New DevExpress.XtraEditors.TextEdit()
        LblEditEn = New DevExpress.XtraEditors.LabelControl()
        EditEn = New DevExpress.XtraEditors.TextEdit()
        LblEditBoy = New DevExpress.XtraEditors.LabelControl()
        EditBoy = New DevExpress.XtraEditors.TextEdit()
        LblEditKalinlik = New DevExpress.XtraEditors.LabelControl()
        EditKalinlik = New DevExpress.XtraEditors.TextEdit()
        LblEditHacim = New DevExpress.XtraEditors.LabelControl()
        EditHacim = New DevExpress.XtraEditors.TextEdit()
        LblEditAgirlik = New DevExpress.XtraEditors.LabelControl()
        EditAgirlik = New DevExpress.XtraEditors.TextEdit()
        LblCheckOlcusuz = New DevExpress.XtraEditors.LabelControl()
        CheckOlcusuz = New DevExpress.XtraEditors.CheckEdit()
        LblEditOzKod = New DevExpress.XtraEditors.LabelControl()
        EditOzKod = New DevExpress.XtraEditors.ButtonEdit()
        CType(AracCubugu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(OnizlemePaneli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Kod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Aciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EditOnek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EditEn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EditBoy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EditKalinlik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EditHacim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EditAgirlik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CheckOlcusuz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EditOzKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Alanlar.SuspendLayout()
        OnizlemePaneli.SuspendLayout()
        SuspendLayout()
        ' 
        ' AracCubuguYuvasi
        ' 
        AracCubuguYuvasi.CausesValidation = False
        AracCubuguYuvasi.Dock = DockStyle.Top
        AracCubuguYuvasi.Manager = AracCubugu
        AracCubuguYuvasi.Name = "AracCubuguYuvasi"
        AracCubuguYuvasi.Size = New Size(490, 34)
        ' 
        ' AracCubugu
        ' 
        AracCubugu.Bars.AddRange(New DevExpress.XtraBars.Bar() {IslemCubugu})
        AracCubugu.DockControls.Add(Me.AracCubuguYuvasi)
        AracCubugu.Form = Me
        AracCubugu.MaxItemId = 2
        ' 
        ' BtnKaydet
        ' 
        BtnKaydet.Caption = "Kaydet"
        BtnKaydet.Hint = "Kaydet (Ctrl+S)"
        BtnKaydet.Id = 0
        BtnKaydet.ImageOptions.Image = CType(resources.GetObject("BtnKaydet.ImageOptions.Image"), Image)
        BtnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.Control Or Keys.S)
        BtnKaydet.Name = "BtnKaydet"
        ' 
        ' BtnVazgec
        ' 
        BtnVazgec.Caption = "Vazgeç"
        BtnVazgec.Hint = "Vazgeç (Esc)"
        BtnVazgec.Id = 1
        BtnVazgec.ImageOptions.Image = CType(resources.GetObject("BtnVazgec.ImageOptions.Image"), Image)
        BtnVazgec.Name = "BtnVazgec"
        ' 
        ' AracCubugu
        ' 
        AracCubugu.Items.AddRange(New DevExpress.XtraBars.BarItem() {BtnKaydet, BtnVazgec})
        ' 
        ' IslemCubugu
        ' 
        IslemCubugu.DockCol = 0
        IslemCubugu.DockRow = 0
        IslemCubugu.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        IslemCubugu.OptionsBar.AllowQuickCustomization = False
        IslemCubugu.OptionsBar.DrawDragBorder = False
        IslemCubugu.OptionsBar.UseWholeRow = True
        IslemCubugu.StandaloneBarDockControl = Me.AracCubuguYuvasi
        IslemCubugu.Text = "Hızlı Tanım"
        ' 
        ' Alanlar
        ' 
        Alanlar.ColumnCount = 2
        Alanlar.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 138.0F))
        Alanlar.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F))
        Alanlar.Dock = DockStyle.Fill
        Alanlar.Name = "Alanlar"
        Alanlar.Padding = New Padding(16)
        Alanlar.RowCount = 10
        Alanlar.RowStyles.Add(New RowStyle(SizeType.Absolute, 38.0F))
        Alanlar.RowStyles.Add(New RowStyle(SizeType.Absolute, 38.0F))
        Alanlar.RowStyles.Add(New RowStyle(SizeType.Absolute, 38.0F))
        Alanlar.RowStyles.Add(New RowStyle(SizeType.Absolute, 38.0F))
        Alanlar.RowStyles.Add(New RowStyle(SizeType.Absolute, 38.0F))
        Alanlar.RowStyles.Add(New RowStyle(SizeType.Absolute, 38.0F))
        Alanlar.RowStyles.Add(New RowStyle(SizeType.Absolute, 38.0F))
        Alanlar.RowStyles.Add(New RowStyle(SizeType.Absolute, 38.0F))
        Alanlar.RowStyles.Add(New RowStyle(SizeType.Absolute, 38.0F))
        Alanlar.RowStyles.Add(New RowStyle(SizeType.Absolute, 38.0F))
        Alanlar.Controls.Add(LblKod, 0, 0)
        Alanlar.Controls.Add(Kod, 1, 0)
        Alanlar.Controls.Add(LblAciklama, 0, 1)
        Alanlar.Controls.Add(Aciklama, 1, 1)
        Alanlar.Controls.Add(LblEditOnek, 0, 2)
        Alanlar.Controls.Add(EditOnek, 1, 2)
        Alanlar.Controls.Add(LblEditEn, 0, 3)
        Alanlar.Controls.Add(EditEn, 1, 3)
        Alanlar.Controls.Add(LblEditBoy, 0, 4)
        Alanlar.Controls.Add(EditBoy, 1, 4)
        Alanlar.Controls.Add(LblEditKalinlik, 0, 5)
        Alanlar.Controls.Add(EditKalinlik, 1, 5)
        Alanlar.Controls.Add(LblEditHacim, 0, 6)
        Alanlar.Controls.Add(EditHacim, 1, 6)
        Alanlar.Controls.Add(LblEditAgirlik, 0, 7)
        Alanlar.Controls.Add(EditAgirlik, 1, 7)
        Alanlar.Controls.Add(LblCheckOlcusuz, 0, 8)
        Alanlar.Controls.Add(CheckOlcusuz, 1, 8)
        Alanlar.Controls.Add(LblEditOzKod, 0, 9)
        Alanlar.Controls.Add(EditOzKod, 1, 9)
        ' 
        ' LblKod
        ' 
        LblKod.Anchor = AnchorStyles.Left
        LblKod.Name = "LblKod"
        LblKod.Text = "Kod"
        ' 
        ' Kod
        ' 
        Kod.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        Kod.Name = "Kod"
        Kod.TabIndex = 0
        Kod.AccessibleName = "Kod"
        ' 
        ' LblAciklama
        ' 
        LblAciklama.Anchor = AnchorStyles.Left
        LblAciklama.Name = "LblAciklama"
        LblAciklama.Text = "Değer"
        ' 
        ' Aciklama
        ' 
        Aciklama.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        Aciklama.Name = "Aciklama"
        Aciklama.TabIndex = 1
        Aciklama.AccessibleName = "Değer"
        ' 
        ' LblEditOnek
        ' 
        LblEditOnek.Anchor = AnchorStyles.Left
        LblEditOnek.Name = "LblEditOnek"
        LblEditOnek.Text = "Kod ön eki"
        ' 
        ' EditOnek
        ' 
        EditOnek.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        EditOnek.Name = "EditOnek"
        EditOnek.TabIndex = 2
        EditOnek.AccessibleName = "Kod ön eki"
        ' 
        ' LblEditEn
        ' 
        LblEditEn.Anchor = AnchorStyles.Left
        LblEditEn.Name = "LblEditEn"
        LblEditEn.Text = "En (mm)"
        ' 
        ' EditEn
        ' 
        EditEn.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        EditEn.Name = "EditEn"
        EditEn.TabIndex = 3
        EditEn.AccessibleName = "En (mm)"
        ' 
        ' LblEditBoy
        ' 
        LblEditBoy.Anchor = AnchorStyles.Left
        LblEditBoy.Name = "LblEditBoy"
        LblEditBoy.Text = "Boy (mm)"
        ' 
        ' EditBoy
        ' 
        EditBoy.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        EditBoy.Name = "EditBoy"
        EditBoy.TabIndex = 4
        EditBoy.AccessibleName = "Boy (mm)"
        ' 
        ' LblEditKalinlik
        ' 
        LblEditKalinlik.Anchor = AnchorStyles.Left
        LblEditKalinlik.Name = "LblEditKalinlik"
        LblEditKalinlik.Text = "Kalınlık (mm)"
        ' 
        ' EditKalinlik
        ' 
        EditKalinlik.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        EditKalinlik.Name = "EditKalinlik"
        EditKalinlik.TabIndex = 5
        EditKalinlik.AccessibleName = "Kalınlık (mm)"
        ' 
        ' LblEditHacim
        ' 
        LblEditHacim.Anchor = AnchorStyles.Left
        LblEditHacim.Name = "LblEditHacim"
        LblEditHacim.Text = "Hacim (m³)"
        ' 
        ' EditHacim
        ' 
        EditHacim.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        EditHacim.Name = "EditHacim"
        EditHacim.TabIndex = 6
        EditHacim.AccessibleName = "Hacim (m³)"
        ' 
        ' LblEditAgirlik
        ' 
        LblEditAgirlik.Anchor = AnchorStyles.Left
        LblEditAgirlik.Name = "LblEditAgirlik"
        LblEditAgirlik.Text = "Ağırlık (kg)"
        ' 
        ' EditAgirlik
        ' 
        EditAgirlik.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        EditAgirlik.Name = "EditAgirlik"
        EditAgirlik.TabIndex = 7
        EditAgirlik.AccessibleName = "Ağırlık (kg)"
        ' 
        ' LblCheckOlcusuz
        ' 
        LblCheckOlcusuz.Anchor = AnchorStyles.Left
        LblCheckOlcusuz.Name = "LblCheckOlcusuz"
        LblCheckOlcusuz.Text = ""
        ' 
        ' CheckOlcusuz
        ' 
        CheckOlcusuz.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        CheckOlcusuz.Name = "CheckOlcusuz"
        CheckOlcusuz.TabIndex = 8
        CheckOlcusuz.AccessibleName = "Ölçüsüz değer"
        ' 
        ' LblEditOzKod
        ' 
        LblEditOzKod.Anchor = AnchorStyles.Left
        LblEditOzKod.Name = "LblEditOzKod"
        LblEditOzKod.Text = "Özel Kod"
        ' 
        ' EditOzKod
        ' 
        EditOzKod.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        EditOzKod.Name = "EditOzKod"
        EditOzKod.TabIndex = 9
        EditOzKod.AccessibleName = "Özel Kod"
        ' 
        ' Kod
        ' 
        Kod.Properties.MaxLength = 30
        ' 
        ' Aciklama
        ' 
        Aciklama.Properties.MaxLength = 150
        ' 
        ' EditOnek
        ' 
        EditOnek.Properties.MaxLength = 30
        EditOnek.Properties.NullValuePrompt = "Boşsa stok türü kodundan oluşur"
        ' 
        ' CheckOlcusuz
        ' 
        CheckOlcusuz.Properties.Caption = "Ölçüsüz değer (ör. Muhtelif)"
        ' 
        ' EditOzKod
        ' 
        EditOzKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        EditOzKod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        ' 
        ' OnizlemePaneli
        ' 
        OnizlemePaneli.Controls.Add(OnizlemeBasligi)
        OnizlemePaneli.Controls.Add(OnizlemeDegeri)
        OnizlemePaneli.Dock = DockStyle.Bottom
        OnizlemePaneli.Name = "OnizlemePaneli"
        OnizlemePaneli.Size = New Size(490, 60)
        ' 
        ' OnizlemeBasligi
        ' 
        OnizlemeBasligi.Location = New Point(16, 9)
        OnizlemeBasligi.Name = "OnizlemeBasligi"
        OnizlemeBasligi.Text = "Listede görünecek değer"
        ' 
        ' OnizlemeDegeri
        ' 
        OnizlemeDegeri.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        OnizlemeDegeri.Appearance.FontStyleDelta = FontStyle.Bold
        OnizlemeDegeri.Appearance.Options.UseFont = True
        OnizlemeDegeri.Appearance.Options.UseTextOptions = True
        OnizlemeDegeri.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        OnizlemeDegeri.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        OnizlemeDegeri.Location = New Point(16, 29)
        OnizlemeDegeri.Name = "OnizlemeDegeri"
        OnizlemeDegeri.Size = New Size(458, 22)
        OnizlemeDegeri.Text = "—"
        ' 
        ' FrmStkHizliTanim
        ' 
        AutoScaleDimensions = New SizeF(6.0F, 13.0F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(490, 506)
        Controls.Add(Alanlar)
        Controls.Add(OnizlemePaneli)
        Controls.Add(AracCubuguYuvasi)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        Name = "FrmStkHizliTanim"
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        Text = "Hızlı Tanım"
        CType(AracCubugu, System.ComponentModel.ISupportInitialize).EndInit()
        IslemCubugu.AddItem(BtnKaydet).UserPaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        IslemCubugu.AddItem(BtnVazgec).UserPaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        CType(Kod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Aciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EditOnek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EditEn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EditBoy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EditKalinlik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EditHacim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EditAgirlik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CheckOlcusuz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EditOzKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(OnizlemePaneli, System.ComponentModel.ISupportInitialize).EndInit()
        OnizlemePaneli.ResumeLayout(False)
        OnizlemePaneli.PerformLayout()
        Alanlar.ResumeLayout(False)
        Alanlar.PerformLayout()
        ResumeLayout(False)
    End Sub

    Friend WithEvents Alanlar As TableLayoutPanel
    Friend WithEvents AracCubugu As DevExpress.XtraBars.BarManager
    Friend WithEvents AracCubuguYuvasi As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents IslemCubugu As DevExpress.XtraBars.Bar
    Friend WithEvents BtnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnVazgec As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OnizlemePaneli As DevExpress.XtraEditors.PanelControl
    Friend WithEvents OnizlemeBasligi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OnizlemeDegeri As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblKod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Kod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblAciklama As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Aciklama As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblEditOnek As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EditOnek As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblEditEn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EditEn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblEditBoy As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EditBoy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblEditKalinlik As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EditKalinlik As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblEditHacim As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EditHacim As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblEditAgirlik As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EditAgirlik As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCheckOlcusuz As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckOlcusuz As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblEditOzKod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EditOzKod As DevExpress.XtraEditors.ButtonEdit
End Class
