<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DetayliListeFiltresi
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl, bir bileşen listesini temizlemek için metodu geçersiz kılacak.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form Tasarımcısı için gerekli
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.
    'Kod düzenleyiciyi kullanarak bunu değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DetayliListeFiltresi))
        Me.grpKodlar = New DevExpress.XtraEditors.GroupControl()
        Me.alan = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.icerik = New System.Windows.Forms.TableLayoutPanel()
        Me.sol = New System.Windows.Forms.TableLayoutPanel()
        Me.kodDugmeleri = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnYapistir = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEkle = New DevExpress.XtraEditors.SimpleButton()
        Me.btnKodTemizle = New DevExpress.XtraEditors.SimpleButton()
        Me.txtKodlar = New DevExpress.XtraEditors.MemoEdit()
        Me.kodSecimleri = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmbEslesme = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbIslem = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.sekmeler = New DevExpress.XtraTab.XtraTabControl()
        Me.tabHizli = New DevExpress.XtraTab.XtraTabPage()
        Me.tabGelismis = New DevExpress.XtraTab.XtraTabPage()
        Me.kosullar = New DevExpress.XtraEditors.FilterControl()
        Me.sag = New System.Windows.Forms.TableLayoutPanel()
        Me.lblDepo = New DevExpress.XtraEditors.LabelControl()
        Me.lblBakiye = New DevExpress.XtraEditors.LabelControl()
        Me.lblTur = New DevExpress.XtraEditors.LabelControl()
        Me.lblKategori = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDepolar = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.cmbBakiye = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbTurler = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.cmbKategoriler = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.lblArama = New DevExpress.XtraEditors.LabelControl()
        Me.lblBirim = New DevExpress.XtraEditors.LabelControl()
        Me.lblBaslangic = New DevExpress.XtraEditors.LabelControl()
        Me.lblBitis = New DevExpress.XtraEditors.LabelControl()
        Me.txtArama = New DevExpress.XtraEditors.TextEdit()
        Me.cmbBirimler = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.tarihBaslangic = New DevExpress.XtraEditors.DateEdit()
        Me.tarihBitis = New DevExpress.XtraEditors.DateEdit()
        Me.btnUygula = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTemizle = New DevExpress.XtraEditors.SimpleButton()
        Me.alan.SuspendLayout()
        Me.icerik.SuspendLayout()
        Me.sol.SuspendLayout()
        Me.sag.SuspendLayout()
        CType(Me.sekmeler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sekmeler.SuspendLayout()
        Me.tabHizli.SuspendLayout()
        Me.tabGelismis.SuspendLayout()
        Me.SuspendLayout()
        '
        'alan
        '
        Me.alan.AutoScroll = True
        Me.alan.AutoScrollMinSize = New System.Drawing.Size(940, 190)
        Me.alan.Controls.Add(Me.icerik)
        Me.alan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.alan.Name = "alan"
        '
        'icerik
        '
        Me.icerik.ColumnCount = 2
        Me.icerik.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 340.0!))
        Me.icerik.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.icerik.Controls.Add(Me.grpKodlar, 0, 0)
        Me.icerik.Controls.Add(Me.sekmeler, 1, 0)
        Me.icerik.Dock = System.Windows.Forms.DockStyle.Top
        Me.icerik.MaximumSize = New System.Drawing.Size(1480, 190)
        Me.icerik.MinimumSize = New System.Drawing.Size(940, 190)
        Me.icerik.Name = "icerik"
        Me.icerik.Padding = New System.Windows.Forms.Padding(3)
        Me.icerik.RowCount = 1
        Me.icerik.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.icerik.Size = New System.Drawing.Size(1160, 190)
        '
        'grpKodlar
        '
        Me.grpKodlar.Controls.Add(Me.sol)
        Me.grpKodlar.CaptionImageOptions.Image = Global.LannoTra.My.Resources.Resources.paste_16x16
        Me.grpKodlar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpKodlar.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.grpKodlar.Name = "grpKodlar"
        Me.grpKodlar.Text = "Stok Kodları"
        '
        'sol
        '
        Me.sol.ColumnCount = 1
        Me.sol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.sol.Controls.Add(Me.kodDugmeleri, 0, 0)
        Me.sol.Controls.Add(Me.txtKodlar, 0, 1)
        Me.sol.Controls.Add(Me.kodSecimleri, 0, 2)
        Me.sol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sol.Name = "sol"
        Me.sol.RowCount = 3
        Me.sol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.sol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.sol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        '
        'kodDugmeleri
        '
        Me.kodDugmeleri.Controls.Add(Me.btnYapistir)
        Me.kodDugmeleri.Controls.Add(Me.btnEkle)
        Me.kodDugmeleri.Controls.Add(Me.btnKodTemizle)
        Me.kodDugmeleri.Controls.Add(Me.btnUygula)
        Me.kodDugmeleri.Controls.Add(Me.btnTemizle)
        Me.kodDugmeleri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.kodDugmeleri.Margin = New System.Windows.Forms.Padding(0)
        Me.kodDugmeleri.Name = "kodDugmeleri"
        Me.kodDugmeleri.WrapContents = False
        '
        'btnYapistir
        '
        Me.btnYapistir.Text = ""
        Me.btnYapistir.ImageOptions.Image = Global.LannoTra.My.Resources.Resources.paste_16x16
        Me.btnYapistir.Name = "btnYapistir"
        Me.btnYapistir.Size = New System.Drawing.Size(28, 26)
        Me.btnYapistir.ToolTip = "Panodan yapıştır (mevcut kod listesini değiştirir)"
        Me.btnYapistir.AccessibleName = "Panodan Yapıştır"
        '
        'btnEkle
        '
        Me.btnEkle.Text = ""
        Me.btnEkle.ImageOptions.Image = Global.LannoTra.My.Resources.Resources.additem_16x16
        Me.btnEkle.Name = "btnEkle"
        Me.btnEkle.Size = New System.Drawing.Size(28, 26)
        Me.btnEkle.ToolTip = "Panodaki kodları listeye ekle"
        Me.btnEkle.AccessibleName = "Listeye Ekle"
        '
        'btnKodTemizle
        '
        Me.btnKodTemizle.Text = ""
        Me.btnKodTemizle.ImageOptions.Image = Global.LannoTra.My.Resources.Resources.clear_16x16
        Me.btnKodTemizle.Name = "btnKodTemizle"
        Me.btnKodTemizle.Size = New System.Drawing.Size(28, 26)
        Me.btnKodTemizle.ToolTip = "Yalnız kod listesini temizle"
        Me.btnKodTemizle.AccessibleName = "Kodları Temizle"
        '
        'txtKodlar
        '
        Me.txtKodlar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtKodlar.Name = "txtKodlar"
        Me.txtKodlar.Properties.MaxLength = 1000000
        '
        'kodSecimleri
        '
        Me.kodSecimleri.Controls.Add(Me.cmbEslesme)
        Me.kodSecimleri.Controls.Add(Me.cmbIslem)
        Me.kodSecimleri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.kodSecimleri.Margin = New System.Windows.Forms.Padding(0)
        Me.kodSecimleri.Name = "kodSecimleri"
        Me.kodSecimleri.WrapContents = False
        '
        'cmbEslesme
        '
        Me.cmbEslesme.Name = "cmbEslesme"
        Me.cmbEslesme.Properties.Items.AddRange(New Object() {"Tam kod", "İle başlayan", "İçeren"})
        Me.cmbEslesme.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbEslesme.SelectedIndex = 0
        Me.cmbEslesme.Size = New System.Drawing.Size(120, 22)
        '
        'cmbIslem
        '
        Me.cmbIslem.Name = "cmbIslem"
        Me.cmbIslem.Properties.Items.AddRange(New Object() {"Yalnız listedekiler", "Listedekiler hariç"})
        Me.cmbIslem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbIslem.SelectedIndex = 0
        Me.cmbIslem.Size = New System.Drawing.Size(170, 22)
        '
        'sekmeler
        '
        Me.sekmeler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sekmeler.Name = "sekmeler"
        Me.sekmeler.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabHizli, Me.tabGelismis})
        Me.sekmeler.SelectedTabPage = Me.tabHizli
        '
        'tabHizli
        '
        Me.tabHizli.Controls.Add(Me.sag)
        Me.tabHizli.ImageOptions.Image = CType(resources.GetObject("Filtre.Image"), System.Drawing.Image)
        Me.tabHizli.Name = "tabHizli"
        Me.tabHizli.Text = "Hızlı Filtreler"
        '
        'tabGelismis
        '
        Me.tabGelismis.Controls.Add(Me.kosullar)
        Me.tabGelismis.ImageOptions.Image = Global.LannoTra.My.Resources.Resources.additem_16x16
        Me.tabGelismis.Name = "tabGelismis"
        Me.tabGelismis.Text = "Gelişmiş Koşullar (VE / VEYA)"
        '
        'kosullar
        '
        Me.kosullar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.kosullar.Name = "kosullar"
        '
        'sag
        '
        Me.sag.ColumnCount = 4
        Me.sag.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.sag.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.sag.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.sag.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.sag.Controls.Add(Me.lblDepo, 0, 0)
        Me.sag.Controls.Add(Me.lblBakiye, 1, 0)
        Me.sag.Controls.Add(Me.lblTur, 2, 0)
        Me.sag.Controls.Add(Me.lblKategori, 3, 0)
        Me.sag.Controls.Add(Me.cmbDepolar, 0, 1)
        Me.sag.Controls.Add(Me.cmbBakiye, 1, 1)
        Me.sag.Controls.Add(Me.cmbTurler, 2, 1)
        Me.sag.Controls.Add(Me.cmbKategoriler, 3, 1)
        Me.sag.Controls.Add(Me.lblArama, 0, 2)
        Me.sag.Controls.Add(Me.lblBirim, 1, 2)
        Me.sag.Controls.Add(Me.lblBaslangic, 2, 2)
        Me.sag.Controls.Add(Me.lblBitis, 3, 2)
        Me.sag.Controls.Add(Me.txtArama, 0, 3)
        Me.sag.Controls.Add(Me.cmbBirimler, 1, 3)
        Me.sag.Controls.Add(Me.tarihBaslangic, 2, 3)
        Me.sag.Controls.Add(Me.tarihBitis, 3, 3)
        Me.sag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sag.Name = "sag"
        Me.sag.Padding = New System.Windows.Forms.Padding(5)
        Me.sag.RowCount = 5
        Me.sag.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.sag.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.sag.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.sag.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.sag.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        '
        'lblDepo
        '
        Me.lblDepo.Name = "lblDepo"
        Me.lblDepo.Text = "Depolar"
        '
        'lblBakiye
        '
        Me.lblBakiye.Name = "lblBakiye"
        Me.lblBakiye.Text = "Bakiye Durumu (Birim 1)"
        '
        'lblTur
        '
        Me.lblTur.Name = "lblTur"
        Me.lblTur.Text = "Stok Türleri"
        '
        'lblKategori
        '
        Me.lblKategori.Name = "lblKategori"
        Me.lblKategori.Text = "Kategoriler"
        '
        'cmbDepolar
        '
        Me.cmbDepolar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbDepolar.Name = "cmbDepolar"
        Me.cmbDepolar.Properties.NullText = "Tüm depolar"
        Me.cmbDepolar.Properties.NullValuePrompt = "Tüm depolar"
        '
        'cmbBakiye
        '
        Me.cmbBakiye.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbBakiye.Name = "cmbBakiye"
        Me.cmbBakiye.Properties.Items.AddRange(New Object() {"Tümü", "Pozitif", "Negatif", "Sıfır", "Sıfırdan farklı"})
        Me.cmbBakiye.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBakiye.SelectedIndex = 0
        '
        'cmbTurler
        '
        Me.cmbTurler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTurler.Name = "cmbTurler"
        Me.cmbTurler.Properties.NullText = "Tümü"
        Me.cmbTurler.Properties.NullValuePrompt = "Tümü"
        '
        'cmbKategoriler
        '
        Me.cmbKategoriler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbKategoriler.Name = "cmbKategoriler"
        Me.cmbKategoriler.Properties.NullText = "Tümü"
        Me.cmbKategoriler.Properties.NullValuePrompt = "Tümü"
        '
        'lblArama
        '
        Me.lblArama.Name = "lblArama"
        Me.lblArama.Text = "Stok kodu / açıklama"
        '
        'lblBirim
        '
        Me.lblBirim.Name = "lblBirim"
        Me.lblBirim.Text = "Birim"
        '
        'lblBaslangic
        '
        Me.lblBaslangic.Name = "lblBaslangic"
        Me.lblBaslangic.Text = "Son Hareket Başlangıcı"
        '
        'lblBitis
        '
        Me.lblBitis.Name = "lblBitis"
        Me.lblBitis.Text = "Son Hareket Bitişi"
        '
        'txtArama
        '
        Me.txtArama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtArama.Name = "txtArama"
        Me.txtArama.Properties.MaxLength = 250
        '
        'cmbBirimler
        '
        Me.cmbBirimler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbBirimler.Name = "cmbBirimler"
        Me.cmbBirimler.Properties.NullText = "Tümü"
        Me.cmbBirimler.Properties.NullValuePrompt = "Tümü"
        '
        'tarihBaslangic
        '
        Me.tarihBaslangic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tarihBaslangic.Name = "tarihBaslangic"
        Me.tarihBaslangic.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.tarihBaslangic.EditValue = Nothing
        '
        'tarihBitis
        '
        Me.tarihBitis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tarihBitis.Name = "tarihBitis"
        Me.tarihBitis.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.tarihBitis.EditValue = Nothing
        '
        'btnUygula
        '
        Me.btnUygula.Text = ""
        Me.btnUygula.ImageOptions.Image = Global.LannoTra.My.Resources.Resources.apply_16x16
        Me.btnUygula.Name = "btnUygula"
        Me.btnUygula.Size = New System.Drawing.Size(28, 26)
        Me.btnUygula.ToolTip = "Filtreyi uygula"
        Me.btnUygula.AccessibleName = "Filtreyi Uygula"
        Me.btnUygula.Margin = New System.Windows.Forms.Padding(10, 3, 1, 3)
        '
        'btnTemizle
        '
        Me.btnTemizle.Text = ""
        Me.btnTemizle.ImageOptions.Image = Global.LannoTra.My.Resources.Resources.clear_16x16
        Me.btnTemizle.Name = "btnTemizle"
        Me.btnTemizle.Size = New System.Drawing.Size(28, 26)
        Me.btnTemizle.ToolTip = "Tüm detaylı filtreleri temizle"
        Me.btnTemizle.AccessibleName = "Tümünü Temizle"
        Me.btnTemizle.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        '
        'DetayliListeFiltresi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.alan)
        Me.Name = "DetayliListeFiltresi"
        Me.Size = New System.Drawing.Size(1160, 200)
        Me.tabHizli.ResumeLayout(False)
        Me.tabGelismis.ResumeLayout(False)
        CType(Me.sekmeler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sekmeler.ResumeLayout(False)
        Me.sag.ResumeLayout(False)
        Me.sag.PerformLayout()
        Me.sol.ResumeLayout(False)
        Me.sol.PerformLayout()
        Me.icerik.ResumeLayout(False)
        Me.alan.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpKodlar As DevExpress.XtraEditors.GroupControl
    Friend WithEvents alan As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents icerik As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents sol As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents kodDugmeleri As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnYapistir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEkle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnKodTemizle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtKodlar As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents kodSecimleri As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cmbEslesme As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbIslem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents sekmeler As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabHizli As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabGelismis As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents kosullar As DevExpress.XtraEditors.FilterControl
    Friend WithEvents sag As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblDepo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBakiye As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblKategori As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblArama As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBirim As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBaslangic As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBitis As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbDepolar As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents cmbBakiye As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbTurler As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents cmbKategoriler As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents cmbBirimler As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents txtArama As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tarihBaslangic As DevExpress.XtraEditors.DateEdit
    Friend WithEvents tarihBitis As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnUygula As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTemizle As DevExpress.XtraEditors.SimpleButton
End Class
