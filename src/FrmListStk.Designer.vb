<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListStk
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListStk))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtAra = New DevExpress.XtraEditors.ButtonEdit()
        Me.radioFiltreleme = New DevExpress.XtraEditors.RadioGroup()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewStokListesi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKOZKOD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKOZKOD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKOZKOD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKOZKOD4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKOZKOD5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKACIK1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKACIK2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKACIK3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKACIK4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKACIK5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEKLEYEN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKullanici = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colEKLEMETARIHI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGUNCELLEYEN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGUNCELLEMETARIHI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKaliteKontrol = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.secAktif = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDuzenle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ODataServerModeSource1 = New DevExpress.Data.ODataLinq.ODataServerModeSource()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtAra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radioFiltreleme.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewStokListesi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKullanici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKaliteKontrol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secAktif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ODataServerModeSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.GroupStyle = DevExpress.Utils.GroupStyle.Shadow
        Me.GroupControl1.Location = New System.Drawing.Point(0, 33)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1640, 54)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Filtre"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.txtAra)
        Me.PanelControl1.Controls.Add(Me.radioFiltreleme)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 24)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1640, 30)
        Me.PanelControl1.TabIndex = 2
        '
        'txtAra
        '
        Me.txtAra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAra.Location = New System.Drawing.Point(239, 2)
        Me.txtAra.Name = "txtAra"
        Me.txtAra.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtAra.Properties.AutoHeight = False
        Me.txtAra.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.txtAra.Size = New System.Drawing.Size(1399, 26)
        Me.txtAra.TabIndex = 0
        '
        'radioFiltreleme
        '
        Me.radioFiltreleme.Dock = System.Windows.Forms.DockStyle.Left
        Me.radioFiltreleme.EditValue = "1"
        Me.radioFiltreleme.Location = New System.Drawing.Point(2, 2)
        Me.radioFiltreleme.Name = "radioFiltreleme"
        Me.radioFiltreleme.Properties.Appearance.Options.UseTextOptions = True
        Me.radioFiltreleme.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.radioFiltreleme.Properties.ItemHorzAlignment = DevExpress.XtraEditors.RadioItemHorzAlignment.Baseline
        Me.radioFiltreleme.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("3", "Tümü"), New DevExpress.XtraEditors.Controls.RadioGroupItem("1", "Aktif"), New DevExpress.XtraEditors.Controls.RadioGroupItem("0", "Pasif")})
        Me.radioFiltreleme.Size = New System.Drawing.Size(237, 26)
        Me.radioFiltreleme.TabIndex = 1
        Me.radioFiltreleme.Visible = False
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.GridControl1)
        Me.GroupControl2.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterCaptionText
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.GroupStyle = DevExpress.Utils.GroupStyle.Shadow
        Me.GroupControl2.Location = New System.Drawing.Point(0, 87)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1640, 632)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Liste"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 24)
        Me.GridControl1.MainView = Me.GridViewStokListesi
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.secKullanici, Me.secKaliteKontrol, Me.secAktif})
        Me.GridControl1.Size = New System.Drawing.Size(1640, 608)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewStokListesi})
        '
        'GridViewStokListesi
        '
        Me.GridViewStokListesi.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewStokListesi.Appearance.HeaderPanel.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.GridViewStokListesi.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewStokListesi.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewStokListesi.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewStokListesi.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewStokListesi.ColumnPanelRowHeight = 35
        Me.GridViewStokListesi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.colSTKOZKOD1, Me.colSTKOZKOD2, Me.colSTKOZKOD3, Me.colSTKOZKOD4, Me.colSTKOZKOD5, Me.GridColumn10, Me.colSTKACIK1, Me.colSTKACIK2, Me.colSTKACIK3, Me.colSTKACIK4, Me.colSTKACIK5, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.colEKLEYEN, Me.colEKLEMETARIHI, Me.colGUNCELLEYEN, Me.colGUNCELLEMETARIHI, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31})
        Me.GridViewStokListesi.CustomizationFormBounds = New System.Drawing.Rectangle(1436, 323, 252, 386)
        Me.GridViewStokListesi.GridControl = Me.GridControl1
        Me.GridViewStokListesi.Name = "GridViewStokListesi"
        Me.GridViewStokListesi.OptionsView.ColumnAutoWidth = False
        Me.GridViewStokListesi.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewStokListesi.OptionsView.ShowFooter = True
        Me.GridViewStokListesi.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Stok Kod"
        Me.GridColumn1.FieldName = "STKKOD"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.ShowUnboundExpressionMenu = True
        Me.GridColumn1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "STKKOD", "{0}")})
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 86
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Stok Cinsi"
        Me.GridColumn2.FieldName = "STKCINSI"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Stok Cinsi 2"
        Me.GridColumn3.FieldName = "STKCINSI2"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Stok Cinsi 3"
        Me.GridColumn4.FieldName = "STKCINSI3"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'colSTKOZKOD1
        '
        Me.colSTKOZKOD1.Caption = "Özel Kod 1"
        Me.colSTKOZKOD1.FieldName = "STKOZKOD1"
        Me.colSTKOZKOD1.Name = "colSTKOZKOD1"
        Me.colSTKOZKOD1.Visible = True
        Me.colSTKOZKOD1.VisibleIndex = 4
        '
        'colSTKOZKOD2
        '
        Me.colSTKOZKOD2.Caption = "Özel Kod 2"
        Me.colSTKOZKOD2.FieldName = "STKOZKOD2"
        Me.colSTKOZKOD2.Name = "colSTKOZKOD2"
        Me.colSTKOZKOD2.Visible = True
        Me.colSTKOZKOD2.VisibleIndex = 5
        '
        'colSTKOZKOD3
        '
        Me.colSTKOZKOD3.Caption = "Özel Kod 3"
        Me.colSTKOZKOD3.FieldName = "STKOZKOD3"
        Me.colSTKOZKOD3.Name = "colSTKOZKOD3"
        Me.colSTKOZKOD3.Visible = True
        Me.colSTKOZKOD3.VisibleIndex = 6
        '
        'colSTKOZKOD4
        '
        Me.colSTKOZKOD4.Caption = "Özel Kod 4"
        Me.colSTKOZKOD4.FieldName = "STKOZKOD4"
        Me.colSTKOZKOD4.Name = "colSTKOZKOD4"
        Me.colSTKOZKOD4.Visible = True
        Me.colSTKOZKOD4.VisibleIndex = 7
        '
        'colSTKOZKOD5
        '
        Me.colSTKOZKOD5.Caption = "Özel Kod 5"
        Me.colSTKOZKOD5.FieldName = "STKOZKOD5"
        Me.colSTKOZKOD5.Name = "colSTKOZKOD5"
        Me.colSTKOZKOD5.Visible = True
        Me.colSTKOZKOD5.VisibleIndex = 8
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Bakiye"
        Me.GridColumn10.DisplayFormat.FormatString = "n3"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "STKBAKIYE"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 9
        '
        'colSTKACIK1
        '
        Me.colSTKACIK1.Caption = "Açıklama 1"
        Me.colSTKACIK1.FieldName = "STKACIK1"
        Me.colSTKACIK1.Name = "colSTKACIK1"
        Me.colSTKACIK1.Visible = True
        Me.colSTKACIK1.VisibleIndex = 15
        '
        'colSTKACIK2
        '
        Me.colSTKACIK2.Caption = "Açıklama 2"
        Me.colSTKACIK2.FieldName = "STKACIK2"
        Me.colSTKACIK2.Name = "colSTKACIK2"
        Me.colSTKACIK2.Visible = True
        Me.colSTKACIK2.VisibleIndex = 16
        '
        'colSTKACIK3
        '
        Me.colSTKACIK3.Caption = "Açıklama 3"
        Me.colSTKACIK3.FieldName = "STKACIK3"
        Me.colSTKACIK3.Name = "colSTKACIK3"
        Me.colSTKACIK3.Visible = True
        Me.colSTKACIK3.VisibleIndex = 17
        '
        'colSTKACIK4
        '
        Me.colSTKACIK4.Caption = "Açıklama 4"
        Me.colSTKACIK4.FieldName = "STKACIK4"
        Me.colSTKACIK4.Name = "colSTKACIK4"
        Me.colSTKACIK4.Visible = True
        Me.colSTKACIK4.VisibleIndex = 18
        '
        'colSTKACIK5
        '
        Me.colSTKACIK5.Caption = "Açıklama 5"
        Me.colSTKACIK5.FieldName = "STKACIK5"
        Me.colSTKACIK5.Name = "colSTKACIK5"
        Me.colSTKACIK5.Visible = True
        Me.colSTKACIK5.VisibleIndex = 19
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Sinyal Seviyesi"
        Me.GridColumn16.DisplayFormat.FormatString = "n2"
        Me.GridColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn16.FieldName = "STKKRITIKSEVIYE"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 20
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Optimal Seviye"
        Me.GridColumn17.DisplayFormat.FormatString = "n2"
        Me.GridColumn17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn17.FieldName = "STKOPTIMALSEVIYE"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 21
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Reyon Kodu"
        Me.GridColumn18.FieldName = "STKREYKODU"
        Me.GridColumn18.Name = "GridColumn18"
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Raf Kodu"
        Me.GridColumn19.FieldName = "STKRAFKODU"
        Me.GridColumn19.Name = "GridColumn19"
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Çalışma Kontrolü"
        Me.GridColumn20.FieldName = "STKCALFLAG"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 27
        '
        'colEKLEYEN
        '
        Me.colEKLEYEN.Caption = "Ekleyen"
        Me.colEKLEYEN.ColumnEdit = Me.secKullanici
        Me.colEKLEYEN.FieldName = "EKLEYEN"
        Me.colEKLEYEN.Name = "colEKLEYEN"
        Me.colEKLEYEN.Visible = True
        Me.colEKLEYEN.VisibleIndex = 22
        Me.colEKLEYEN.Width = 100
        '
        'secKullanici
        '
        Me.secKullanici.AutoHeight = False
        Me.secKullanici.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secKullanici.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KULKOD", "Kullanıcı Kodu"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KULADI", "Kullanıcı Adı")})
        Me.secKullanici.Name = "secKullanici"
        Me.secKullanici.NullText = ""
        '
        'colEKLEMETARIHI
        '
        Me.colEKLEMETARIHI.Caption = "Ekleme Tarihi"
        Me.colEKLEMETARIHI.FieldName = "EKLEMETARIHI"
        Me.colEKLEMETARIHI.Name = "colEKLEMETARIHI"
        Me.colEKLEMETARIHI.Visible = True
        Me.colEKLEMETARIHI.VisibleIndex = 23
        Me.colEKLEMETARIHI.Width = 113
        '
        'colGUNCELLEYEN
        '
        Me.colGUNCELLEYEN.Caption = "Güncelleyen"
        Me.colGUNCELLEYEN.ColumnEdit = Me.secKullanici
        Me.colGUNCELLEYEN.FieldName = "GUNCELLEYEN"
        Me.colGUNCELLEYEN.Name = "colGUNCELLEYEN"
        Me.colGUNCELLEYEN.Visible = True
        Me.colGUNCELLEYEN.VisibleIndex = 24
        Me.colGUNCELLEYEN.Width = 91
        '
        'colGUNCELLEMETARIHI
        '
        Me.colGUNCELLEMETARIHI.Caption = "Güncelleme Tarihi"
        Me.colGUNCELLEMETARIHI.FieldName = "GUNCELLEMETARIHI"
        Me.colGUNCELLEMETARIHI.Name = "colGUNCELLEMETARIHI"
        Me.colGUNCELLEMETARIHI.Visible = True
        Me.colGUNCELLEMETARIHI.VisibleIndex = 25
        Me.colGUNCELLEMETARIHI.Width = 126
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "GTIP Kodu"
        Me.GridColumn5.FieldName = "STKDISGTIPKOD"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Grup Kodu"
        Me.GridColumn6.FieldName = "STKGRUPKOD"
        Me.GridColumn6.Name = "GridColumn6"
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Birim"
        Me.GridColumn7.FieldName = "STKBIRIM"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 10
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Birim 2"
        Me.GridColumn8.FieldName = "STKBIRIM2"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 11
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Birim 3"
        Me.GridColumn9.FieldName = "STKBIRIM3"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 12
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Birim 4"
        Me.GridColumn11.FieldName = "STKBIRIM4"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 13
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Birim 5"
        Me.GridColumn12.FieldName = "STKBIRIM5"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 14
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Kalite Kontrol"
        Me.GridColumn13.ColumnEdit = Me.secKaliteKontrol
        Me.GridColumn13.FieldName = "STKKALKONTKOD"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 26
        '
        'secKaliteKontrol
        '
        Me.secKaliteKontrol.AutoHeight = False
        Me.secKaliteKontrol.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secKaliteKontrol.Name = "secKaliteKontrol"
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Depo Kodu"
        Me.GridColumn14.FieldName = "DEPOKODU"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 28
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Tedarik Süresi (Gün)"
        Me.GridColumn15.FieldName = "STKREZGIRSIPTEMGUN"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 29
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Min. Alış Sipariş Miktarı"
        Me.GridColumn21.DisplayFormat.FormatString = "n2"
        Me.GridColumn21.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn21.FieldName = "STKREZGIRSIPMINMIK"
        Me.GridColumn21.GroupFormat.FormatString = "n2"
        Me.GridColumn21.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 30
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Kategori 1"
        Me.GridColumn22.FieldName = "KATEGORI1"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 31
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Kategori 2"
        Me.GridColumn23.FieldName = "KATEGORI2"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 32
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Kategori 3"
        Me.GridColumn24.FieldName = "KATEGORI3"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 33
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Kategori 4"
        Me.GridColumn25.FieldName = "KATEGORI4"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 34
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Kategori 5"
        Me.GridColumn26.FieldName = "KATEGORI5"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 35
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Kategori 6"
        Me.GridColumn27.FieldName = "KATEGORI6"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 36
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Kategori 7"
        Me.GridColumn28.FieldName = "KATEGORI7"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 37
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Kategori 8"
        Me.GridColumn29.FieldName = "KATEGORI8"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 38
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Kategori 9"
        Me.GridColumn30.FieldName = "KATEGORI9"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 39
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Kategori 10"
        Me.GridColumn31.FieldName = "KATEGORI10"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 40
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'secAktif
        '
        Me.secAktif.AutoHeight = False
        Me.secAktif.Caption = "Aktif Mi ?"
        Me.secAktif.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Office2003
        Me.secAktif.Name = "secAktif"
        Me.secAktif.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.secAktif.ValueGrayed = CType(-1S, Short)
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnYeni, Me.btnDuzenle, Me.btnYenile, Me.btnKapat, Me.btnDisaVer})
        Me.BarManager1.MaxItemId = 5
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDuzenle, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYenile, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 0
        Me.btnYeni.ImageOptions.Image = CType(resources.GetObject("btnYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeni.ImageOptions.LargeImage = CType(resources.GetObject("btnYeni.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYeni.Name = "btnYeni"
        '
        'btnDuzenle
        '
        Me.btnDuzenle.Caption = "Düzenle"
        Me.btnDuzenle.Id = 1
        Me.btnDuzenle.ImageOptions.Image = CType(resources.GetObject("btnDuzenle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDuzenle.ImageOptions.LargeImage = CType(resources.GetObject("btnDuzenle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDuzenle.Name = "btnDuzenle"
        '
        'btnYenile
        '
        Me.btnYenile.Caption = "Yenile"
        Me.btnYenile.Id = 2
        Me.btnYenile.ImageOptions.Image = CType(resources.GetObject("btnYenile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYenile.ImageOptions.LargeImage = CType(resources.GetObject("btnYenile.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYenile.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnYenile.Name = "btnYenile"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 4
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.ImageOptions.LargeImage = CType(resources.GetObject("btnDisaVer.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDisaVer.Name = "btnDisaVer"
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
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1640, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 719)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1640, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 686)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1640, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 686)
        '
        'FrmListStk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1640, 719)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmListStk.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmListStk"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stok Listesi"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.txtAra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radioFiltreleme.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewStokListesi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKullanici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKaliteKontrol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secAktif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ODataServerModeSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKOZKOD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKOZKOD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKOZKOD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKOZKOD4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKOZKOD5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKACIK1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKACIK2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKACIK3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKACIK4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKACIK5 As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents txtAra As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Public WithEvents GridViewStokListesi As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents radioFiltreleme As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDuzenle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYenile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colEKLEYEN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEKLEMETARIHI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGUNCELLEYEN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGUNCELLEMETARIHI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secKullanici As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secKaliteKontrol As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents secAktif As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ODataServerModeSource1 As DevExpress.Data.ODataLinq.ODataServerModeSource
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
End Class
