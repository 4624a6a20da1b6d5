Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmStkKodOlustur
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStkKodOlustur))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarMain = New DevExpress.XtraBars.Bar()
        Me.BtnAktar = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnTanimlar = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.AnaPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.SecimGrubu = New DevExpress.XtraEditors.GroupControl()
        Me.KaydirmaPaneli = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.ParametrePaneli = New System.Windows.Forms.TableLayoutPanel()
        Me.LblParametre1 = New DevExpress.XtraEditors.LabelControl()
        Me.SecParametre1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblParametre2 = New DevExpress.XtraEditors.LabelControl()
        Me.SecParametre2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblParametre3 = New DevExpress.XtraEditors.LabelControl()
        Me.SecParametre3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblParametre4 = New DevExpress.XtraEditors.LabelControl()
        Me.SecParametre4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblParametre5 = New DevExpress.XtraEditors.LabelControl()
        Me.SecParametre5 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblParametre6 = New DevExpress.XtraEditors.LabelControl()
        Me.SecParametre6 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblParametre7 = New DevExpress.XtraEditors.LabelControl()
        Me.SecParametre7 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblParametre8 = New DevExpress.XtraEditors.LabelControl()
        Me.SecParametre8 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblParametre9 = New DevExpress.XtraEditors.LabelControl()
        Me.SecParametre9 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblParametre10 = New DevExpress.XtraEditors.LabelControl()
        Me.SecParametre10 = New DevExpress.XtraEditors.LookUpEdit()
        Me.OnizlemeGrubu = New DevExpress.XtraEditors.GroupControl()
        Me.OnizlemePaneli = New System.Windows.Forms.TableLayoutPanel()
        Me.LblStokKodu = New DevExpress.XtraEditors.LabelControl()
        Me.LblStokCinsi = New DevExpress.XtraEditors.LabelControl()
        Me.TxtKodOnizleme = New DevExpress.XtraEditors.TextEdit()
        Me.TxtCinsOnizleme = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AnaPanel.SuspendLayout()
        CType(Me.SecimGrubu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecimGrubu.SuspendLayout()
        Me.KaydirmaPaneli.SuspendLayout()
        Me.ParametrePaneli.SuspendLayout()
        CType(Me.SecParametre1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecParametre2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecParametre3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecParametre4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecParametre5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecParametre6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecParametre7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecParametre8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecParametre9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecParametre10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OnizlemeGrubu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OnizlemeGrubu.SuspendLayout()
        Me.OnizlemePaneli.SuspendLayout()
        CType(Me.TxtKodOnizleme.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCinsOnizleme.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMain})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BtnTanimlar, Me.BtnAktar, Me.BtnKapat})
        Me.BarManager1.MainMenu = Me.BarMain
        Me.BarManager1.MaxItemId = 3
        '
        'BarMain
        '
        Me.BarMain.BarName = "İşlemler"
        Me.BarMain.DockCol = 0
        Me.BarMain.DockRow = 0
        Me.BarMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnAktar, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnTanimlar, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarMain.OptionsBar.AllowQuickCustomization = False
        Me.BarMain.OptionsBar.DrawDragBorder = False
        Me.BarMain.OptionsBar.UseWholeRow = True
        Me.BarMain.Text = "İşlemler"
        '
        'BtnAktar
        '
        Me.BtnAktar.Caption = "Kodu ve Cinsi Aktar"
        Me.BtnAktar.Id = 1
        Me.BtnAktar.ImageOptions.Image = CType(resources.GetObject("BtnAktar.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnAktar.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BtnAktar.ItemAppearance.Normal.Options.UseFont = True
        Me.BtnAktar.Name = "BtnAktar"
        '
        'BtnTanimlar
        '
        Me.BtnTanimlar.Caption = "Tanımları Düzenle"
        Me.BtnTanimlar.Id = 0
        Me.BtnTanimlar.ImageOptions.Image = CType(resources.GetObject("BtnTanimlar.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnTanimlar.Name = "BtnTanimlar"
        '
        'BtnKapat
        '
        Me.BtnKapat.Caption = "Kapat"
        Me.BtnKapat.Id = 2
        Me.BtnKapat.ImageOptions.Image = CType(resources.GetObject("BtnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BtnKapat.Name = "BtnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(780, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 660)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(780, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 627)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(780, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 627)
        '
        'AnaPanel
        '
        Me.AnaPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.AnaPanel.ColumnCount = 1
        Me.AnaPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.AnaPanel.Controls.Add(Me.SecimGrubu, 0, 0)
        Me.AnaPanel.Controls.Add(Me.OnizlemeGrubu, 0, 1)
        Me.AnaPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AnaPanel.Location = New System.Drawing.Point(0, 33)
        Me.AnaPanel.Name = "AnaPanel"
        Me.AnaPanel.Padding = New System.Windows.Forms.Padding(14)
        Me.AnaPanel.RowCount = 2
        Me.AnaPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.AnaPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.AnaPanel.Size = New System.Drawing.Size(780, 627)
        Me.AnaPanel.TabIndex = 0
        '
        'SecimGrubu
        '
        Me.SecimGrubu.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SecimGrubu.AppearanceCaption.Options.UseFont = True
        Me.SecimGrubu.Controls.Add(Me.KaydirmaPaneli)
        Me.SecimGrubu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SecimGrubu.Location = New System.Drawing.Point(17, 17)
        Me.SecimGrubu.Name = "SecimGrubu"
        Me.SecimGrubu.Size = New System.Drawing.Size(746, 471)
        Me.SecimGrubu.TabIndex = 0
        Me.SecimGrubu.Text = "Stok Bilgileri"
        '
        'KaydirmaPaneli
        '
        Me.KaydirmaPaneli.Controls.Add(Me.ParametrePaneli)
        Me.KaydirmaPaneli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KaydirmaPaneli.Location = New System.Drawing.Point(2, 22)
        Me.KaydirmaPaneli.Name = "KaydirmaPaneli"
        Me.KaydirmaPaneli.Size = New System.Drawing.Size(742, 447)
        Me.KaydirmaPaneli.TabIndex = 0
        '
        'ParametrePaneli
        '
        Me.ParametrePaneli.AutoSize = True
        Me.ParametrePaneli.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ParametrePaneli.ColumnCount = 2
        Me.ParametrePaneli.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.ParametrePaneli.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ParametrePaneli.Controls.Add(Me.LblParametre1, 0, 0)
        Me.ParametrePaneli.Controls.Add(Me.SecParametre1, 1, 0)
        Me.ParametrePaneli.Controls.Add(Me.LblParametre2, 0, 1)
        Me.ParametrePaneli.Controls.Add(Me.SecParametre2, 1, 1)
        Me.ParametrePaneli.Controls.Add(Me.LblParametre3, 0, 2)
        Me.ParametrePaneli.Controls.Add(Me.SecParametre3, 1, 2)
        Me.ParametrePaneli.Controls.Add(Me.LblParametre4, 0, 3)
        Me.ParametrePaneli.Controls.Add(Me.SecParametre4, 1, 3)
        Me.ParametrePaneli.Controls.Add(Me.LblParametre5, 0, 4)
        Me.ParametrePaneli.Controls.Add(Me.SecParametre5, 1, 4)
        Me.ParametrePaneli.Controls.Add(Me.LblParametre6, 0, 5)
        Me.ParametrePaneli.Controls.Add(Me.SecParametre6, 1, 5)
        Me.ParametrePaneli.Controls.Add(Me.LblParametre7, 0, 6)
        Me.ParametrePaneli.Controls.Add(Me.SecParametre7, 1, 6)
        Me.ParametrePaneli.Controls.Add(Me.LblParametre8, 0, 7)
        Me.ParametrePaneli.Controls.Add(Me.SecParametre8, 1, 7)
        Me.ParametrePaneli.Controls.Add(Me.LblParametre9, 0, 8)
        Me.ParametrePaneli.Controls.Add(Me.SecParametre9, 1, 8)
        Me.ParametrePaneli.Controls.Add(Me.LblParametre10, 0, 9)
        Me.ParametrePaneli.Controls.Add(Me.SecParametre10, 1, 9)
        Me.ParametrePaneli.Dock = System.Windows.Forms.DockStyle.Top
        Me.ParametrePaneli.Location = New System.Drawing.Point(0, 0)
        Me.ParametrePaneli.Name = "ParametrePaneli"
        Me.ParametrePaneli.Padding = New System.Windows.Forms.Padding(6)
        Me.ParametrePaneli.RowCount = 10
        Me.ParametrePaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.ParametrePaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.ParametrePaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.ParametrePaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.ParametrePaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.ParametrePaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.ParametrePaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.ParametrePaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.ParametrePaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.ParametrePaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.ParametrePaneli.Size = New System.Drawing.Size(742, 392)
        Me.ParametrePaneli.TabIndex = 0
        '
        'LblParametre1
        '
        Me.LblParametre1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblParametre1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblParametre1.Location = New System.Drawing.Point(9, 9)
        Me.LblParametre1.Name = "LblParametre1"
        Me.LblParametre1.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.LblParametre1.Size = New System.Drawing.Size(184, 32)
        Me.LblParametre1.TabIndex = 0
        Me.LblParametre1.Text = "Parametre 1"
        '
        'SecParametre1
        '
        Me.SecParametre1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SecParametre1.Location = New System.Drawing.Point(199, 9)
        Me.SecParametre1.Name = "SecParametre1"
        Me.SecParametre1.Properties.AutoHeight = False
        Me.SecParametre1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecParametre1.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KOD", "Kod", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ACIKLAMA", "Açıklama")})
        Me.SecParametre1.Properties.DisplayMember = "ACIKLAMA"
        Me.SecParametre1.Properties.NullText = "[Seçiniz]"
        Me.SecParametre1.Properties.ValueMember = "ID"
        Me.SecParametre1.Size = New System.Drawing.Size(534, 28)
        Me.SecParametre1.TabIndex = 1
        '
        'LblParametre2
        '
        Me.LblParametre2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblParametre2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblParametre2.Location = New System.Drawing.Point(9, 47)
        Me.LblParametre2.Name = "LblParametre2"
        Me.LblParametre2.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.LblParametre2.Size = New System.Drawing.Size(184, 32)
        Me.LblParametre2.TabIndex = 2
        Me.LblParametre2.Text = "Parametre 2"
        '
        'SecParametre2
        '
        Me.SecParametre2.Dock = System.Windows.Forms.DockStyle.Top
        Me.SecParametre2.Location = New System.Drawing.Point(199, 47)
        Me.SecParametre2.Name = "SecParametre2"
        Me.SecParametre2.Properties.AutoHeight = False
        Me.SecParametre2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecParametre2.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KOD", "Kod", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ACIKLAMA", "Açıklama")})
        Me.SecParametre2.Properties.DisplayMember = "ACIKLAMA"
        Me.SecParametre2.Properties.NullText = "[Seçiniz]"
        Me.SecParametre2.Properties.ValueMember = "ID"
        Me.SecParametre2.Size = New System.Drawing.Size(534, 28)
        Me.SecParametre2.TabIndex = 3
        '
        'LblParametre3
        '
        Me.LblParametre3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblParametre3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblParametre3.Location = New System.Drawing.Point(9, 85)
        Me.LblParametre3.Name = "LblParametre3"
        Me.LblParametre3.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.LblParametre3.Size = New System.Drawing.Size(184, 32)
        Me.LblParametre3.TabIndex = 4
        Me.LblParametre3.Text = "Parametre 3"
        '
        'SecParametre3
        '
        Me.SecParametre3.Dock = System.Windows.Forms.DockStyle.Top
        Me.SecParametre3.Location = New System.Drawing.Point(199, 85)
        Me.SecParametre3.Name = "SecParametre3"
        Me.SecParametre3.Properties.AutoHeight = False
        Me.SecParametre3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecParametre3.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KOD", "Kod", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ACIKLAMA", "Açıklama")})
        Me.SecParametre3.Properties.DisplayMember = "ACIKLAMA"
        Me.SecParametre3.Properties.NullText = "[Seçiniz]"
        Me.SecParametre3.Properties.ValueMember = "ID"
        Me.SecParametre3.Size = New System.Drawing.Size(534, 28)
        Me.SecParametre3.TabIndex = 5
        '
        'LblParametre4
        '
        Me.LblParametre4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblParametre4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblParametre4.Location = New System.Drawing.Point(9, 123)
        Me.LblParametre4.Name = "LblParametre4"
        Me.LblParametre4.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.LblParametre4.Size = New System.Drawing.Size(184, 32)
        Me.LblParametre4.TabIndex = 6
        Me.LblParametre4.Text = "Parametre 4"
        '
        'SecParametre4
        '
        Me.SecParametre4.Dock = System.Windows.Forms.DockStyle.Top
        Me.SecParametre4.Location = New System.Drawing.Point(199, 123)
        Me.SecParametre4.Name = "SecParametre4"
        Me.SecParametre4.Properties.AutoHeight = False
        Me.SecParametre4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecParametre4.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KOD", "Kod", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ACIKLAMA", "Açıklama")})
        Me.SecParametre4.Properties.DisplayMember = "ACIKLAMA"
        Me.SecParametre4.Properties.NullText = "[Seçiniz]"
        Me.SecParametre4.Properties.ValueMember = "ID"
        Me.SecParametre4.Size = New System.Drawing.Size(534, 28)
        Me.SecParametre4.TabIndex = 7
        '
        'LblParametre5
        '
        Me.LblParametre5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblParametre5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblParametre5.Location = New System.Drawing.Point(9, 161)
        Me.LblParametre5.Name = "LblParametre5"
        Me.LblParametre5.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.LblParametre5.Size = New System.Drawing.Size(184, 32)
        Me.LblParametre5.TabIndex = 8
        Me.LblParametre5.Text = "Parametre 5"
        '
        'SecParametre5
        '
        Me.SecParametre5.Dock = System.Windows.Forms.DockStyle.Top
        Me.SecParametre5.Location = New System.Drawing.Point(199, 161)
        Me.SecParametre5.Name = "SecParametre5"
        Me.SecParametre5.Properties.AutoHeight = False
        Me.SecParametre5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecParametre5.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KOD", "Kod", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ACIKLAMA", "Açıklama")})
        Me.SecParametre5.Properties.DisplayMember = "ACIKLAMA"
        Me.SecParametre5.Properties.NullText = "[Seçiniz]"
        Me.SecParametre5.Properties.ValueMember = "ID"
        Me.SecParametre5.Size = New System.Drawing.Size(534, 28)
        Me.SecParametre5.TabIndex = 9
        '
        'LblParametre6
        '
        Me.LblParametre6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblParametre6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblParametre6.Location = New System.Drawing.Point(9, 199)
        Me.LblParametre6.Name = "LblParametre6"
        Me.LblParametre6.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.LblParametre6.Size = New System.Drawing.Size(184, 32)
        Me.LblParametre6.TabIndex = 10
        Me.LblParametre6.Text = "Parametre 6"
        '
        'SecParametre6
        '
        Me.SecParametre6.Dock = System.Windows.Forms.DockStyle.Top
        Me.SecParametre6.Location = New System.Drawing.Point(199, 199)
        Me.SecParametre6.Name = "SecParametre6"
        Me.SecParametre6.Properties.AutoHeight = False
        Me.SecParametre6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecParametre6.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KOD", "Kod", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ACIKLAMA", "Açıklama")})
        Me.SecParametre6.Properties.DisplayMember = "ACIKLAMA"
        Me.SecParametre6.Properties.NullText = "[Seçiniz]"
        Me.SecParametre6.Properties.ValueMember = "ID"
        Me.SecParametre6.Size = New System.Drawing.Size(534, 28)
        Me.SecParametre6.TabIndex = 11
        '
        'LblParametre7
        '
        Me.LblParametre7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblParametre7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblParametre7.Location = New System.Drawing.Point(9, 237)
        Me.LblParametre7.Name = "LblParametre7"
        Me.LblParametre7.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.LblParametre7.Size = New System.Drawing.Size(184, 32)
        Me.LblParametre7.TabIndex = 12
        Me.LblParametre7.Text = "Parametre 7"
        '
        'SecParametre7
        '
        Me.SecParametre7.Dock = System.Windows.Forms.DockStyle.Top
        Me.SecParametre7.Location = New System.Drawing.Point(199, 237)
        Me.SecParametre7.Name = "SecParametre7"
        Me.SecParametre7.Properties.AutoHeight = False
        Me.SecParametre7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecParametre7.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KOD", "Kod", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ACIKLAMA", "Açıklama")})
        Me.SecParametre7.Properties.DisplayMember = "ACIKLAMA"
        Me.SecParametre7.Properties.NullText = "[Seçiniz]"
        Me.SecParametre7.Properties.ValueMember = "ID"
        Me.SecParametre7.Size = New System.Drawing.Size(534, 28)
        Me.SecParametre7.TabIndex = 13
        '
        'LblParametre8
        '
        Me.LblParametre8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblParametre8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblParametre8.Location = New System.Drawing.Point(9, 275)
        Me.LblParametre8.Name = "LblParametre8"
        Me.LblParametre8.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.LblParametre8.Size = New System.Drawing.Size(184, 32)
        Me.LblParametre8.TabIndex = 14
        Me.LblParametre8.Text = "Parametre 8"
        '
        'SecParametre8
        '
        Me.SecParametre8.Dock = System.Windows.Forms.DockStyle.Top
        Me.SecParametre8.Location = New System.Drawing.Point(199, 275)
        Me.SecParametre8.Name = "SecParametre8"
        Me.SecParametre8.Properties.AutoHeight = False
        Me.SecParametre8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecParametre8.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KOD", "Kod", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ACIKLAMA", "Açıklama")})
        Me.SecParametre8.Properties.DisplayMember = "ACIKLAMA"
        Me.SecParametre8.Properties.NullText = "[Seçiniz]"
        Me.SecParametre8.Properties.ValueMember = "ID"
        Me.SecParametre8.Size = New System.Drawing.Size(534, 28)
        Me.SecParametre8.TabIndex = 15
        '
        'LblParametre9
        '
        Me.LblParametre9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblParametre9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblParametre9.Location = New System.Drawing.Point(9, 313)
        Me.LblParametre9.Name = "LblParametre9"
        Me.LblParametre9.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.LblParametre9.Size = New System.Drawing.Size(184, 32)
        Me.LblParametre9.TabIndex = 16
        Me.LblParametre9.Text = "Parametre 9"
        '
        'SecParametre9
        '
        Me.SecParametre9.Dock = System.Windows.Forms.DockStyle.Top
        Me.SecParametre9.Location = New System.Drawing.Point(199, 313)
        Me.SecParametre9.Name = "SecParametre9"
        Me.SecParametre9.Properties.AutoHeight = False
        Me.SecParametre9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecParametre9.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KOD", "Kod", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ACIKLAMA", "Açıklama")})
        Me.SecParametre9.Properties.DisplayMember = "ACIKLAMA"
        Me.SecParametre9.Properties.NullText = "[Seçiniz]"
        Me.SecParametre9.Properties.ValueMember = "ID"
        Me.SecParametre9.Size = New System.Drawing.Size(534, 28)
        Me.SecParametre9.TabIndex = 17
        '
        'LblParametre10
        '
        Me.LblParametre10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblParametre10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblParametre10.Location = New System.Drawing.Point(9, 351)
        Me.LblParametre10.Name = "LblParametre10"
        Me.LblParametre10.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.LblParametre10.Size = New System.Drawing.Size(184, 32)
        Me.LblParametre10.TabIndex = 18
        Me.LblParametre10.Text = "Parametre 10"
        '
        'SecParametre10
        '
        Me.SecParametre10.Dock = System.Windows.Forms.DockStyle.Top
        Me.SecParametre10.Location = New System.Drawing.Point(199, 351)
        Me.SecParametre10.Name = "SecParametre10"
        Me.SecParametre10.Properties.AutoHeight = False
        Me.SecParametre10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecParametre10.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KOD", "Kod", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ACIKLAMA", "Açıklama")})
        Me.SecParametre10.Properties.DisplayMember = "ACIKLAMA"
        Me.SecParametre10.Properties.NullText = "[Seçiniz]"
        Me.SecParametre10.Properties.ValueMember = "ID"
        Me.SecParametre10.Size = New System.Drawing.Size(534, 28)
        Me.SecParametre10.TabIndex = 19
        '
        'OnizlemeGrubu
        '
        Me.OnizlemeGrubu.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.OnizlemeGrubu.AppearanceCaption.Options.UseFont = True
        Me.OnizlemeGrubu.Controls.Add(Me.OnizlemePaneli)
        Me.OnizlemeGrubu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OnizlemeGrubu.Location = New System.Drawing.Point(17, 494)
        Me.OnizlemeGrubu.Name = "OnizlemeGrubu"
        Me.OnizlemeGrubu.Size = New System.Drawing.Size(746, 116)
        Me.OnizlemeGrubu.TabIndex = 1
        Me.OnizlemeGrubu.Text = "Oluşacak Bilgiler"
        '
        'OnizlemePaneli
        '
        Me.OnizlemePaneli.ColumnCount = 2
        Me.OnizlemePaneli.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.OnizlemePaneli.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.OnizlemePaneli.Controls.Add(Me.LblStokKodu, 0, 0)
        Me.OnizlemePaneli.Controls.Add(Me.LblStokCinsi, 0, 1)
        Me.OnizlemePaneli.Controls.Add(Me.TxtKodOnizleme, 1, 0)
        Me.OnizlemePaneli.Controls.Add(Me.TxtCinsOnizleme, 1, 1)
        Me.OnizlemePaneli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OnizlemePaneli.Location = New System.Drawing.Point(2, 22)
        Me.OnizlemePaneli.Name = "OnizlemePaneli"
        Me.OnizlemePaneli.Padding = New System.Windows.Forms.Padding(8)
        Me.OnizlemePaneli.RowCount = 2
        Me.OnizlemePaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.OnizlemePaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.OnizlemePaneli.Size = New System.Drawing.Size(742, 92)
        Me.OnizlemePaneli.TabIndex = 0
        '
        'LblStokKodu
        '
        Me.LblStokKodu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblStokKodu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblStokKodu.Location = New System.Drawing.Point(11, 11)
        Me.LblStokKodu.Name = "LblStokKodu"
        Me.LblStokKodu.Size = New System.Drawing.Size(104, 24)
        Me.LblStokKodu.TabIndex = 0
        Me.LblStokKodu.Text = "Stok Kodu"
        '
        'LblStokCinsi
        '
        Me.LblStokCinsi.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblStokCinsi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblStokCinsi.Location = New System.Drawing.Point(11, 41)
        Me.LblStokCinsi.Name = "LblStokCinsi"
        Me.LblStokCinsi.Size = New System.Drawing.Size(104, 40)
        Me.LblStokCinsi.TabIndex = 1
        Me.LblStokCinsi.Text = "Stok Cinsi"
        '
        'TxtKodOnizleme
        '
        Me.TxtKodOnizleme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtKodOnizleme.Location = New System.Drawing.Point(121, 11)
        Me.TxtKodOnizleme.Name = "TxtKodOnizleme"
        Me.TxtKodOnizleme.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TxtKodOnizleme.Properties.Appearance.Options.UseFont = True
        Me.TxtKodOnizleme.Properties.ReadOnly = True
        Me.TxtKodOnizleme.Size = New System.Drawing.Size(610, 22)
        Me.TxtKodOnizleme.TabIndex = 0
        '
        'TxtCinsOnizleme
        '
        Me.TxtCinsOnizleme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCinsOnizleme.Location = New System.Drawing.Point(121, 41)
        Me.TxtCinsOnizleme.Name = "TxtCinsOnizleme"
        Me.TxtCinsOnizleme.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TxtCinsOnizleme.Properties.Appearance.Options.UseFont = True
        Me.TxtCinsOnizleme.Properties.ReadOnly = True
        Me.TxtCinsOnizleme.Size = New System.Drawing.Size(610, 40)
        Me.TxtCinsOnizleme.TabIndex = 1
        '
        'FrmStkKodOlustur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 660)
        Me.Controls.Add(Me.AnaPanel)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmStkKodOlustur.IconOptions.Image"), System.Drawing.Image)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(760, 640)
        Me.Name = "FrmStkKodOlustur"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Otomatik Stok Kodu ve Cinsi"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AnaPanel.ResumeLayout(False)
        CType(Me.SecimGrubu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecimGrubu.ResumeLayout(False)
        Me.KaydirmaPaneli.ResumeLayout(False)
        Me.KaydirmaPaneli.PerformLayout()
        Me.ParametrePaneli.ResumeLayout(False)
        Me.ParametrePaneli.PerformLayout()
        CType(Me.SecParametre1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecParametre2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecParametre3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecParametre4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecParametre5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecParametre6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecParametre7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecParametre8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecParametre9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecParametre10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OnizlemeGrubu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OnizlemeGrubu.ResumeLayout(False)
        Me.OnizlemePaneli.ResumeLayout(False)
        Me.OnizlemePaneli.PerformLayout()
        CType(Me.TxtKodOnizleme.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCinsOnizleme.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents AnaPanel As TableLayoutPanel
    Friend WithEvents SecimGrubu As GroupControl
    Friend WithEvents KaydirmaPaneli As XtraScrollableControl
    Friend WithEvents ParametrePaneli As TableLayoutPanel
    Friend WithEvents LblParametre1 As LabelControl
    Friend WithEvents SecParametre1 As LookUpEdit
    Friend WithEvents LblParametre2 As LabelControl
    Friend WithEvents SecParametre2 As LookUpEdit
    Friend WithEvents LblParametre3 As LabelControl
    Friend WithEvents SecParametre3 As LookUpEdit
    Friend WithEvents LblParametre4 As LabelControl
    Friend WithEvents SecParametre4 As LookUpEdit
    Friend WithEvents LblParametre5 As LabelControl
    Friend WithEvents SecParametre5 As LookUpEdit
    Friend WithEvents LblParametre6 As LabelControl
    Friend WithEvents SecParametre6 As LookUpEdit
    Friend WithEvents LblParametre7 As LabelControl
    Friend WithEvents SecParametre7 As LookUpEdit
    Friend WithEvents LblParametre8 As LabelControl
    Friend WithEvents SecParametre8 As LookUpEdit
    Friend WithEvents LblParametre9 As LabelControl
    Friend WithEvents SecParametre9 As LookUpEdit
    Friend WithEvents LblParametre10 As LabelControl
    Friend WithEvents SecParametre10 As LookUpEdit
    Friend WithEvents OnizlemeGrubu As GroupControl
    Friend WithEvents OnizlemePaneli As TableLayoutPanel
    Friend WithEvents LblStokKodu As LabelControl
    Friend WithEvents LblStokCinsi As LabelControl
    Friend WithEvents TxtKodOnizleme As TextEdit
    Friend WithEvents TxtCinsOnizleme As MemoEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarMain As DevExpress.XtraBars.Bar
    Friend WithEvents BtnTanimlar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnAktar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
End Class
