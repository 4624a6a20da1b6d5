Partial Class FrmDepoTalKarsila
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDepoTalKarsila))
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnTopluEkle = New DevExpress.XtraEditors.SimpleButton()
        Me.lookGirenDepo = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEkle = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.txtKaynak = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtId = New DevExpress.XtraEditors.TextEdit()
        Me.BarManager2 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnGoruntule = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnExcel = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnClose = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.BarLargeButtonItem5 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.txtFisId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTalTar = New DevExpress.XtraEditors.DateEdit()
        Me.txtEvrNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTalKulkod = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.txtaciklama = New DevExpress.XtraEditors.MemoEdit()
        Me.txtbarkod = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPartiNo = New DevExpress.XtraEditors.ButtonEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTakipNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtGirisDepo = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtCikisDepo = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtKalMiktar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtStkBirim = New DevExpress.XtraEditors.TextEdit()
        Me.txtStkSeriNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtStkBarkod = New DevExpress.XtraEditors.TextEdit()
        Me.txtStkKod = New DevExpress.XtraEditors.TextEdit()
        Me.txtStkCinsi = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCarUnvan = New DevExpress.XtraEditors.TextEdit()
        Me.txtCarKod = New DevExpress.XtraEditors.ButtonEdit()
        Me.lookCikisDepo = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtMiktar = New DevExpress.XtraEditors.CalcEdit()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.DepoKarsiTalepGridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnKaldir = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secBtnSil = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabKarsilananDepoTalepleri = New DevExpress.XtraTab.XtraTabPage()
        Me.tabBekleyenDepoTalepleri = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.DepoBekleyenKalemGridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.lookGirenDepo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtKaynak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFisId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTalTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTalTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEvrNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTalKulkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtaciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbarkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPartiNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtTakipNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGirisDepo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCikisDepo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKalMiktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkBirim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkSeriNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkBarkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkCinsi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtCarUnvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCarKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lookCikisDepo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMiktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepoKarsiTalepGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnKaldir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBtnSil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabKarsilananDepoTalepleri.SuspendLayout()
        Me.tabBekleyenDepoTalepleri.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepoBekleyenKalemGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnTopluEkle)
        Me.PanelControl2.Controls.Add(Me.lookGirenDepo)
        Me.PanelControl2.Controls.Add(Me.LabelControl18)
        Me.PanelControl2.Controls.Add(Me.txtEkle)
        Me.PanelControl2.Controls.Add(Me.GroupControl4)
        Me.PanelControl2.Controls.Add(Me.GroupControl3)
        Me.PanelControl2.Controls.Add(Me.txtbarkod)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.LabelControl5)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.LabelControl29)
        Me.PanelControl2.Controls.Add(Me.txtPartiNo)
        Me.PanelControl2.Controls.Add(Me.GroupControl2)
        Me.PanelControl2.Controls.Add(Me.GroupControl1)
        Me.PanelControl2.Controls.Add(Me.lookCikisDepo)
        Me.PanelControl2.Controls.Add(Me.txtMiktar)
        Me.PanelControl2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl2.Size = New System.Drawing.Size(1522, 475)
        Me.PanelControl2.TabIndex = 0
        '
        'btnTopluEkle
        '
        Me.btnTopluEkle.Appearance.BackColor = System.Drawing.Color.Green
        Me.btnTopluEkle.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnTopluEkle.Appearance.Options.UseBackColor = True
        Me.btnTopluEkle.Appearance.Options.UseFont = True
        Me.btnTopluEkle.ImageOptions.Image = CType(resources.GetObject("btnTopluEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTopluEkle.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnTopluEkle.Location = New System.Drawing.Point(546, 430)
        Me.btnTopluEkle.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnTopluEkle.Name = "btnTopluEkle"
        Me.btnTopluEkle.Size = New System.Drawing.Size(446, 34)
        Me.btnTopluEkle.TabIndex = 27
        Me.btnTopluEkle.Text = "Toplu Ekle"
        '
        'lookGirenDepo
        '
        Me.lookGirenDepo.EditValue = ""
        Me.lookGirenDepo.EnterMoveNextControl = True
        Me.lookGirenDepo.Location = New System.Drawing.Point(174, 63)
        Me.lookGirenDepo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lookGirenDepo.Name = "lookGirenDepo"
        Me.lookGirenDepo.Properties.Appearance.Font = New System.Drawing.Font("Century Gothic", 20.0!, System.Drawing.FontStyle.Bold)
        Me.lookGirenDepo.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.lookGirenDepo.Properties.Appearance.Options.UseFont = True
        Me.lookGirenDepo.Properties.Appearance.Options.UseForeColor = True
        Me.lookGirenDepo.Properties.Appearance.Options.UseTextOptions = True
        Me.lookGirenDepo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lookGirenDepo.Properties.AutoHeight = False
        Me.lookGirenDepo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lookGirenDepo.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEPKOD", "Depo Kodu"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEPADI", "Depo Adı")})
        Me.lookGirenDepo.Properties.NullText = ""
        Me.lookGirenDepo.Size = New System.Drawing.Size(366, 45)
        Me.lookGirenDepo.TabIndex = 26
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Century Gothic", 20.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl18.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseForeColor = True
        Me.LabelControl18.Enabled = False
        Me.LabelControl18.Location = New System.Drawing.Point(12, 70)
        Me.LabelControl18.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(135, 32)
        Me.LabelControl18.TabIndex = 25
        Me.LabelControl18.Text = "Giriş Depo"
        '
        'txtEkle
        '
        Me.txtEkle.Appearance.BackColor = System.Drawing.Color.Green
        Me.txtEkle.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtEkle.Appearance.Options.UseBackColor = True
        Me.txtEkle.Appearance.Options.UseFont = True
        Me.txtEkle.ImageOptions.Image = CType(resources.GetObject("txtEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.txtEkle.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.txtEkle.Location = New System.Drawing.Point(10, 430)
        Me.txtEkle.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtEkle.Name = "txtEkle"
        Me.txtEkle.Size = New System.Drawing.Size(532, 34)
        Me.txtEkle.TabIndex = 23
        Me.txtEkle.Text = "Ekle"
        '
        'GroupControl4
        '
        Me.GroupControl4.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl4.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl4.Controls.Add(Me.txtKaynak)
        Me.GroupControl4.Controls.Add(Me.txtId)
        Me.GroupControl4.Controls.Add(Me.txtFisId)
        Me.GroupControl4.Controls.Add(Me.LabelControl12)
        Me.GroupControl4.Controls.Add(Me.LabelControl8)
        Me.GroupControl4.Controls.Add(Me.txtTalTar)
        Me.GroupControl4.Controls.Add(Me.txtEvrNo)
        Me.GroupControl4.Controls.Add(Me.LabelControl6)
        Me.GroupControl4.Controls.Add(Me.LabelControl7)
        Me.GroupControl4.Controls.Add(Me.txtTalKulkod)
        Me.GroupControl4.Location = New System.Drawing.Point(546, 292)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(446, 132)
        Me.GroupControl4.TabIndex = 3
        Me.GroupControl4.Text = "Talep Bilgileri"
        '
        'txtKaynak
        '
        Me.txtKaynak.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKaynak.Location = New System.Drawing.Point(110, 103)
        Me.txtKaynak.Name = "txtKaynak"
        Me.txtKaynak.Properties.AppearanceReadOnly.BackColor = System.Drawing.SystemColors.Info
        Me.txtKaynak.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtKaynak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtKaynak.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NAME", "NAME"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID")})
        Me.txtKaynak.Properties.NullText = ""
        Me.txtKaynak.Properties.ReadOnly = True
        Me.txtKaynak.Size = New System.Drawing.Size(173, 22)
        Me.txtKaynak.TabIndex = 23
        '
        'txtId
        '
        Me.txtId.Location = New System.Drawing.Point(315, 35)
        Me.txtId.MenuManager = Me.BarManager2
        Me.txtId.Name = "txtId"
        Me.txtId.Size = New System.Drawing.Size(100, 22)
        Me.txtId.TabIndex = 22
        Me.txtId.Visible = False
        '
        'BarManager2
        '
        Me.BarManager2.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager2.DockControls.Add(Me.BarDockControl1)
        Me.BarManager2.DockControls.Add(Me.BarDockControl2)
        Me.BarManager2.DockControls.Add(Me.BarDockControl3)
        Me.BarManager2.DockControls.Add(Me.BarDockControl4)
        Me.BarManager2.Form = Me
        Me.BarManager2.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnClose, Me.btnKaydet, Me.btnGoruntule, Me.btnExcel, Me.BarLargeButtonItem5})
        Me.BarManager2.MaxItemId = 6
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 4"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar2.FloatLocation = New System.Drawing.Point(169, 1038)
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnKaydet), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnGoruntule, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnExcel), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnClose, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Custom 4"
        '
        'btnKaydet
        '
        Me.btnKaydet.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 2
        Me.btnKaydet.ImageOptions.Image = CType(resources.GetObject("btnKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydet.ImageOptions.LargeImage = CType(resources.GetObject("btnKaydet.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnGoruntule
        '
        Me.btnGoruntule.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.btnGoruntule.Caption = "Görüntüle"
        Me.btnGoruntule.Id = 3
        Me.btnGoruntule.ImageOptions.Image = CType(resources.GetObject("btnGoruntule.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGoruntule.ImageOptions.LargeImage = CType(resources.GetObject("btnGoruntule.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGoruntule.Name = "btnGoruntule"
        Me.btnGoruntule.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnExcel
        '
        Me.btnExcel.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.btnExcel.Caption = "Dışa Ver"
        Me.btnExcel.Id = 4
        Me.btnExcel.ImageOptions.Image = CType(resources.GetObject("btnExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcel.ImageOptions.LargeImage = CType(resources.GetObject("btnExcel.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnExcel.Name = "btnExcel"
        '
        'btnClose
        '
        Me.btnClose.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.btnClose.Caption = "Kapat"
        Me.btnClose.Id = 1
        Me.btnClose.ImageOptions.Image = CType(resources.GetObject("btnClose.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClose.ImageOptions.LargeImage = CType(resources.GetObject("btnClose.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnClose.Name = "btnClose"
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager2
        Me.BarDockControl1.Size = New System.Drawing.Size(1522, 0)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 806)
        Me.BarDockControl2.Manager = Me.BarManager2
        Me.BarDockControl2.Size = New System.Drawing.Size(1522, 65)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl3.Manager = Me.BarManager2
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 806)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1522, 0)
        Me.BarDockControl4.Manager = Me.BarManager2
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 806)
        '
        'BarLargeButtonItem5
        '
        Me.BarLargeButtonItem5.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarLargeButtonItem5.Caption = "Serisiz"
        Me.BarLargeButtonItem5.Id = 5
        Me.BarLargeButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarLargeButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarLargeButtonItem5.ImageOptions.LargeImage = CType(resources.GetObject("BarLargeButtonItem5.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarLargeButtonItem5.Name = "BarLargeButtonItem5"
        '
        'txtFisId
        '
        Me.txtFisId.Location = New System.Drawing.Point(315, 60)
        Me.txtFisId.MenuManager = Me.BarManager2
        Me.txtFisId.Name = "txtFisId"
        Me.txtFisId.Size = New System.Drawing.Size(100, 22)
        Me.txtFisId.TabIndex = 21
        Me.txtFisId.Visible = False
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(10, 106)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl12.TabIndex = 23
        Me.LabelControl12.Text = "Kaynak"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(10, 29)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl8.TabIndex = 4
        Me.LabelControl8.Text = "Evrak No"
        '
        'txtTalTar
        '
        Me.txtTalTar.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTalTar.EditValue = Nothing
        Me.txtTalTar.EnterMoveNextControl = True
        Me.txtTalTar.Location = New System.Drawing.Point(110, 77)
        Me.txtTalTar.Name = "txtTalTar"
        Me.txtTalTar.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtTalTar.Properties.Appearance.Options.UseBackColor = True
        Me.txtTalTar.Properties.AutoHeight = False
        Me.txtTalTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 23, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtTalTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTalTar.Properties.MaxLength = 10
        Me.txtTalTar.Properties.ReadOnly = True
        Me.txtTalTar.Size = New System.Drawing.Size(173, 20)
        Me.txtTalTar.TabIndex = 21
        '
        'txtEvrNo
        '
        Me.txtEvrNo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtEvrNo.EnterMoveNextControl = True
        Me.txtEvrNo.Location = New System.Drawing.Point(110, 26)
        Me.txtEvrNo.Name = "txtEvrNo"
        Me.txtEvrNo.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtEvrNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtEvrNo.Properties.AppearanceReadOnly.BackColor = System.Drawing.SystemColors.Info
        Me.txtEvrNo.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtEvrNo.Properties.ReadOnly = True
        Me.txtEvrNo.Size = New System.Drawing.Size(173, 22)
        Me.txtEvrNo.TabIndex = 3
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(10, 80)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl6.TabIndex = 2
        Me.LabelControl6.Text = "Talep Tarihi"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(10, 54)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl7.TabIndex = 2
        Me.LabelControl7.Text = "Talep Oluşturan"
        '
        'txtTalKulkod
        '
        Me.txtTalKulkod.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTalKulkod.Location = New System.Drawing.Point(110, 51)
        Me.txtTalKulkod.Name = "txtTalKulkod"
        Me.txtTalKulkod.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtTalKulkod.Properties.Appearance.Options.UseBackColor = True
        Me.txtTalKulkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTalKulkod.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KULKOD", "Kullanıcı Kodu"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KULADI", "Kullanıcı Adı")})
        Me.txtTalKulkod.Properties.NullText = ""
        Me.txtTalKulkod.Properties.ReadOnly = True
        Me.txtTalKulkod.Size = New System.Drawing.Size(173, 22)
        Me.txtTalKulkod.TabIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Calibri", 15.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl3.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.txtaciklama)
        Me.GroupControl3.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.GroupControl3.Location = New System.Drawing.Point(12, 267)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(529, 157)
        Me.GroupControl3.TabIndex = 4
        Me.GroupControl3.Text = "Açıklama / Not"
        '
        'txtaciklama
        '
        Me.txtaciklama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtaciklama.EnterMoveNextControl = True
        Me.txtaciklama.Location = New System.Drawing.Point(0, 26)
        Me.txtaciklama.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Properties.Appearance.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtaciklama.Properties.Appearance.Options.UseBackColor = True
        Me.txtaciklama.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtaciklama.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtaciklama.Size = New System.Drawing.Size(529, 131)
        Me.txtaciklama.TabIndex = 0
        '
        'txtbarkod
        '
        Me.txtbarkod.EditValue = ""
        Me.txtbarkod.EnterMoveNextControl = True
        Me.txtbarkod.Location = New System.Drawing.Point(174, 166)
        Me.txtbarkod.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtbarkod.Name = "txtbarkod"
        Me.txtbarkod.Properties.Appearance.Font = New System.Drawing.Font("Century Gothic", 20.0!, System.Drawing.FontStyle.Bold)
        Me.txtbarkod.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.txtbarkod.Properties.Appearance.Options.UseFont = True
        Me.txtbarkod.Properties.Appearance.Options.UseForeColor = True
        Me.txtbarkod.Properties.Appearance.Options.UseTextOptions = True
        Me.txtbarkod.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtbarkod.Properties.AutoHeight = False
        Me.txtbarkod.Size = New System.Drawing.Size(366, 45)
        Me.txtbarkod.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Century Gothic", 20.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(14, 219)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(81, 32)
        Me.LabelControl3.TabIndex = 16
        Me.LabelControl3.Text = "Miktar"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Century Gothic", 20.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Enabled = False
        Me.LabelControl5.Location = New System.Drawing.Point(13, 18)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(140, 32)
        Me.LabelControl5.TabIndex = 19
        Me.LabelControl5.Text = "Çıkış Depo"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Century Gothic", 20.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Enabled = False
        Me.LabelControl4.Location = New System.Drawing.Point(12, 172)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(94, 32)
        Me.LabelControl4.TabIndex = 17
        Me.LabelControl4.Text = "Barkod"
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Century Gothic", 20.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl29.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Appearance.Options.UseForeColor = True
        Me.LabelControl29.Enabled = False
        Me.LabelControl29.Location = New System.Drawing.Point(14, 120)
        Me.LabelControl29.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(101, 32)
        Me.LabelControl29.TabIndex = 19
        Me.LabelControl29.Text = "Parti No"
        '
        'txtPartiNo
        '
        Me.txtPartiNo.EnterMoveNextControl = True
        Me.txtPartiNo.Location = New System.Drawing.Point(175, 115)
        Me.txtPartiNo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtPartiNo.Name = "txtPartiNo"
        Me.txtPartiNo.Properties.Appearance.Font = New System.Drawing.Font("Century Gothic", 20.0!, System.Drawing.FontStyle.Bold)
        Me.txtPartiNo.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.txtPartiNo.Properties.Appearance.Options.UseFont = True
        Me.txtPartiNo.Properties.Appearance.Options.UseForeColor = True
        Me.txtPartiNo.Properties.AutoHeight = False
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.txtPartiNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtPartiNo.Size = New System.Drawing.Size(367, 45)
        Me.txtPartiNo.TabIndex = 2
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.LabelControl19)
        Me.GroupControl2.Controls.Add(Me.txtTakipNo)
        Me.GroupControl2.Controls.Add(Me.txtGirisDepo)
        Me.GroupControl2.Controls.Add(Me.txtCikisDepo)
        Me.GroupControl2.Controls.Add(Me.LabelControl17)
        Me.GroupControl2.Controls.Add(Me.LabelControl14)
        Me.GroupControl2.Controls.Add(Me.LabelControl13)
        Me.GroupControl2.Controls.Add(Me.txtKalMiktar)
        Me.GroupControl2.Controls.Add(Me.LabelControl11)
        Me.GroupControl2.Controls.Add(Me.LabelControl10)
        Me.GroupControl2.Controls.Add(Me.LabelControl16)
        Me.GroupControl2.Controls.Add(Me.LabelControl15)
        Me.GroupControl2.Controls.Add(Me.LabelControl9)
        Me.GroupControl2.Controls.Add(Me.txtStkBirim)
        Me.GroupControl2.Controls.Add(Me.txtStkSeriNo)
        Me.GroupControl2.Controls.Add(Me.txtStkBarkod)
        Me.GroupControl2.Controls.Add(Me.txtStkKod)
        Me.GroupControl2.Controls.Add(Me.txtStkCinsi)
        Me.GroupControl2.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.GroupControl2.Location = New System.Drawing.Point(546, 104)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(446, 182)
        Me.GroupControl2.TabIndex = 7
        Me.GroupControl2.Text = "Stok Bilgileri"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(243, 29)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl19.TabIndex = 31
        Me.LabelControl19.Text = "Takip No"
        '
        'txtTakipNo
        '
        Me.txtTakipNo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTakipNo.Enabled = False
        Me.txtTakipNo.EnterMoveNextControl = True
        Me.txtTakipNo.Location = New System.Drawing.Point(315, 25)
        Me.txtTakipNo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtTakipNo.Name = "txtTakipNo"
        Me.txtTakipNo.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtTakipNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtTakipNo.Properties.ReadOnly = True
        Me.txtTakipNo.Size = New System.Drawing.Size(122, 22)
        Me.txtTakipNo.TabIndex = 32
        '
        'txtGirisDepo
        '
        Me.txtGirisDepo.EditValue = ""
        Me.txtGirisDepo.Enabled = False
        Me.txtGirisDepo.EnterMoveNextControl = True
        Me.txtGirisDepo.Location = New System.Drawing.Point(315, 157)
        Me.txtGirisDepo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtGirisDepo.Name = "txtGirisDepo"
        Me.txtGirisDepo.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtGirisDepo.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtGirisDepo.Properties.Appearance.Options.UseBackColor = True
        Me.txtGirisDepo.Properties.Appearance.Options.UseForeColor = True
        Me.txtGirisDepo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGirisDepo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGirisDepo.Properties.AutoHeight = False
        Me.txtGirisDepo.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEPKOD", "Depo Kodu"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEPADI", "Depo Adı")})
        Me.txtGirisDepo.Properties.NullText = ""
        Me.txtGirisDepo.Properties.ReadOnly = True
        Me.txtGirisDepo.Size = New System.Drawing.Size(122, 20)
        Me.txtGirisDepo.TabIndex = 25
        '
        'txtCikisDepo
        '
        Me.txtCikisDepo.EditValue = ""
        Me.txtCikisDepo.Enabled = False
        Me.txtCikisDepo.EnterMoveNextControl = True
        Me.txtCikisDepo.Location = New System.Drawing.Point(110, 156)
        Me.txtCikisDepo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtCikisDepo.Name = "txtCikisDepo"
        Me.txtCikisDepo.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtCikisDepo.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtCikisDepo.Properties.Appearance.Options.UseBackColor = True
        Me.txtCikisDepo.Properties.Appearance.Options.UseForeColor = True
        Me.txtCikisDepo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCikisDepo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCikisDepo.Properties.AutoHeight = False
        Me.txtCikisDepo.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEPKOD", "Depo Kodu"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEPADI", "Depo Adı")})
        Me.txtCikisDepo.Properties.NullText = ""
        Me.txtCikisDepo.Properties.ReadOnly = True
        Me.txtCikisDepo.Size = New System.Drawing.Size(128, 20)
        Me.txtCikisDepo.TabIndex = 24
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(243, 160)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl17.TabIndex = 30
        Me.LabelControl17.Text = "Giriş Depo"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(10, 159)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl14.TabIndex = 25
        Me.LabelControl14.Text = "Çıkış Depo"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(243, 134)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl13.TabIndex = 28
        Me.LabelControl13.Text = "Miktar"
        '
        'txtKalMiktar
        '
        Me.txtKalMiktar.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKalMiktar.Enabled = False
        Me.txtKalMiktar.EnterMoveNextControl = True
        Me.txtKalMiktar.Location = New System.Drawing.Point(315, 130)
        Me.txtKalMiktar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtKalMiktar.Name = "txtKalMiktar"
        Me.txtKalMiktar.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtKalMiktar.Properties.Appearance.Options.UseBackColor = True
        Me.txtKalMiktar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtKalMiktar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtKalMiktar.Properties.EditFormat.FormatString = "n2"
        Me.txtKalMiktar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtKalMiktar.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtKalMiktar.Properties.MaskSettings.Set("mask", "n2")
        Me.txtKalMiktar.Properties.ReadOnly = True
        Me.txtKalMiktar.Properties.UseMaskAsDisplayFormat = True
        Me.txtKalMiktar.Size = New System.Drawing.Size(122, 22)
        Me.txtKalMiktar.TabIndex = 27
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(10, 133)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl11.TabIndex = 25
        Me.LabelControl11.Text = "Birim"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(10, 107)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl10.TabIndex = 24
        Me.LabelControl10.Text = "Stok Cinsi"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(10, 29)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl16.TabIndex = 3
        Me.LabelControl16.Text = "Seri No"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(10, 55)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl15.TabIndex = 3
        Me.LabelControl15.Text = "Barkod"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(10, 81)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl9.TabIndex = 3
        Me.LabelControl9.Text = "Stok Kodu"
        '
        'txtStkBirim
        '
        Me.txtStkBirim.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtStkBirim.Enabled = False
        Me.txtStkBirim.EnterMoveNextControl = True
        Me.txtStkBirim.Location = New System.Drawing.Point(110, 130)
        Me.txtStkBirim.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtStkBirim.Name = "txtStkBirim"
        Me.txtStkBirim.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtStkBirim.Properties.Appearance.Options.UseBackColor = True
        Me.txtStkBirim.Properties.ReadOnly = True
        Me.txtStkBirim.Size = New System.Drawing.Size(128, 22)
        Me.txtStkBirim.TabIndex = 23
        '
        'txtStkSeriNo
        '
        Me.txtStkSeriNo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtStkSeriNo.Enabled = False
        Me.txtStkSeriNo.EnterMoveNextControl = True
        Me.txtStkSeriNo.Location = New System.Drawing.Point(110, 26)
        Me.txtStkSeriNo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtStkSeriNo.Name = "txtStkSeriNo"
        Me.txtStkSeriNo.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtStkSeriNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtStkSeriNo.Properties.ReadOnly = True
        Me.txtStkSeriNo.Size = New System.Drawing.Size(128, 22)
        Me.txtStkSeriNo.TabIndex = 21
        '
        'txtStkBarkod
        '
        Me.txtStkBarkod.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtStkBarkod.Enabled = False
        Me.txtStkBarkod.EnterMoveNextControl = True
        Me.txtStkBarkod.Location = New System.Drawing.Point(110, 52)
        Me.txtStkBarkod.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtStkBarkod.Name = "txtStkBarkod"
        Me.txtStkBarkod.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtStkBarkod.Properties.Appearance.Options.UseBackColor = True
        Me.txtStkBarkod.Properties.ReadOnly = True
        Me.txtStkBarkod.Size = New System.Drawing.Size(327, 22)
        Me.txtStkBarkod.TabIndex = 21
        '
        'txtStkKod
        '
        Me.txtStkKod.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtStkKod.Enabled = False
        Me.txtStkKod.EnterMoveNextControl = True
        Me.txtStkKod.Location = New System.Drawing.Point(110, 78)
        Me.txtStkKod.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtStkKod.Name = "txtStkKod"
        Me.txtStkKod.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtStkKod.Properties.Appearance.Options.UseBackColor = True
        Me.txtStkKod.Properties.ReadOnly = True
        Me.txtStkKod.Size = New System.Drawing.Size(327, 22)
        Me.txtStkKod.TabIndex = 21
        '
        'txtStkCinsi
        '
        Me.txtStkCinsi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtStkCinsi.Enabled = False
        Me.txtStkCinsi.EnterMoveNextControl = True
        Me.txtStkCinsi.Location = New System.Drawing.Point(110, 104)
        Me.txtStkCinsi.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtStkCinsi.Name = "txtStkCinsi"
        Me.txtStkCinsi.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtStkCinsi.Properties.Appearance.Options.UseBackColor = True
        Me.txtStkCinsi.Properties.ReadOnly = True
        Me.txtStkCinsi.Size = New System.Drawing.Size(327, 22)
        Me.txtStkCinsi.TabIndex = 22
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.txtCarUnvan)
        Me.GroupControl1.Controls.Add(Me.txtCarKod)
        Me.GroupControl1.Location = New System.Drawing.Point(546, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(446, 86)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Müşteri Bilgileri"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(10, 59)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Müşteri Ünvanı"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 32)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Müşteri Kodu"
        '
        'txtCarUnvan
        '
        Me.txtCarUnvan.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtCarUnvan.EnterMoveNextControl = True
        Me.txtCarUnvan.Location = New System.Drawing.Point(110, 56)
        Me.txtCarUnvan.Name = "txtCarUnvan"
        Me.txtCarUnvan.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtCarUnvan.Properties.Appearance.Options.UseBackColor = True
        Me.txtCarUnvan.Properties.AppearanceReadOnly.BackColor = System.Drawing.SystemColors.Info
        Me.txtCarUnvan.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtCarUnvan.Properties.ReadOnly = True
        Me.txtCarUnvan.Size = New System.Drawing.Size(327, 22)
        Me.txtCarUnvan.TabIndex = 1
        '
        'txtCarKod
        '
        Me.txtCarKod.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtCarKod.EnterMoveNextControl = True
        Me.txtCarKod.Location = New System.Drawing.Point(110, 30)
        Me.txtCarKod.Name = "txtCarKod"
        Me.txtCarKod.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtCarKod.Properties.Appearance.Options.UseBackColor = True
        Me.txtCarKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtCarKod.Properties.ReadOnly = True
        Me.txtCarKod.Size = New System.Drawing.Size(128, 22)
        Me.txtCarKod.TabIndex = 0
        '
        'lookCikisDepo
        '
        Me.lookCikisDepo.EditValue = ""
        Me.lookCikisDepo.EnterMoveNextControl = True
        Me.lookCikisDepo.Location = New System.Drawing.Point(175, 12)
        Me.lookCikisDepo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lookCikisDepo.Name = "lookCikisDepo"
        Me.lookCikisDepo.Properties.Appearance.Font = New System.Drawing.Font("Century Gothic", 20.0!, System.Drawing.FontStyle.Bold)
        Me.lookCikisDepo.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.lookCikisDepo.Properties.Appearance.Options.UseFont = True
        Me.lookCikisDepo.Properties.Appearance.Options.UseForeColor = True
        Me.lookCikisDepo.Properties.Appearance.Options.UseTextOptions = True
        Me.lookCikisDepo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lookCikisDepo.Properties.AutoHeight = False
        Me.lookCikisDepo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lookCikisDepo.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEPKOD", "Depo Kodu"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEPADI", "Depo Adı")})
        Me.lookCikisDepo.Properties.NullText = ""
        Me.lookCikisDepo.Size = New System.Drawing.Size(366, 45)
        Me.lookCikisDepo.TabIndex = 0
        '
        'txtMiktar
        '
        Me.txtMiktar.EditValue = ""
        Me.txtMiktar.Location = New System.Drawing.Point(174, 217)
        Me.txtMiktar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtMiktar.Name = "txtMiktar"
        Me.txtMiktar.Properties.Appearance.Font = New System.Drawing.Font("Century Gothic", 20.0!, System.Drawing.FontStyle.Bold)
        Me.txtMiktar.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.txtMiktar.Properties.Appearance.Options.UseFont = True
        Me.txtMiktar.Properties.Appearance.Options.UseForeColor = True
        Me.txtMiktar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMiktar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMiktar.Properties.AutoHeight = False
        Me.txtMiktar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMiktar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtMiktar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMiktar.Properties.EditFormat.FormatString = "n2"
        Me.txtMiktar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMiktar.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtMiktar.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtMiktar.Properties.MaskSettings.Set("mask", "n2")
        Me.txtMiktar.Properties.NullText = "0,00"
        Me.txtMiktar.Properties.UseMaskAsDisplayFormat = True
        Me.txtMiktar.Size = New System.Drawing.Size(367, 44)
        Me.txtMiktar.TabIndex = 3
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.MainView = Me.DepoKarsiTalepGridView1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secBtnSil, Me.btnKaldir, Me.RepositoryItemTextEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(1520, 305)
        Me.GridControl2.TabIndex = 10
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DepoKarsiTalepGridView1})
        '
        'DepoKarsiTalepGridView1
        '
        Me.DepoKarsiTalepGridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.DepoKarsiTalepGridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DepoKarsiTalepGridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DepoKarsiTalepGridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn22, Me.GridColumn7, Me.GridColumn8, Me.GridColumn10, Me.GridColumn18, Me.GridColumn13, Me.GridColumn14, Me.GridColumn16, Me.GridColumn17, Me.GridColumn19, Me.GridColumn21, Me.GridColumn23, Me.GridColumn25, Me.GridColumn28})
        Me.DepoKarsiTalepGridView1.GridControl = Me.GridControl2
        Me.DepoKarsiTalepGridView1.LevelIndent = 0
        Me.DepoKarsiTalepGridView1.Name = "DepoKarsiTalepGridView1"
        Me.DepoKarsiTalepGridView1.OptionsView.ColumnAutoWidth = False
        Me.DepoKarsiTalepGridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.DepoKarsiTalepGridView1.OptionsView.RowAutoHeight = True
        Me.DepoKarsiTalepGridView1.OptionsView.ShowAutoFilterRow = True
        Me.DepoKarsiTalepGridView1.OptionsView.ShowGroupPanel = False
        Me.DepoKarsiTalepGridView1.OptionsView.ShowIndicator = False
        Me.DepoKarsiTalepGridView1.PreviewIndent = 0
        Me.DepoKarsiTalepGridView1.RowHeight = 35
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Cari Kodu"
        Me.GridColumn22.FieldName = "TALFISCARKOD"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 1
        Me.GridColumn22.Width = 81
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Stok Kodu"
        Me.GridColumn7.FieldName = "TALCIKISSTKKOD"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 3
        Me.GridColumn7.Width = 124
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Stok Cinsi"
        Me.GridColumn8.FieldName = "TALCIKISSTKCINS"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 4
        Me.GridColumn8.Width = 268
        '
        'GridColumn10
        '
        Me.GridColumn10.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn10.Caption = "Karşılanan Miktar"
        Me.GridColumn10.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn10.DisplayFormat.FormatString = "n5"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "TALCIKISMIKTAR"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 6
        Me.GridColumn10.Width = 93
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatString = "n5"
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.EditFormat.FormatString = "n5"
        Me.RepositoryItemTextEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Birim"
        Me.GridColumn18.FieldName = "TALCIKISBIRIM"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 5
        Me.GridColumn18.Width = 66
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Barkod"
        Me.GridColumn13.FieldName = "TALCIKISBARKOD"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 8
        Me.GridColumn13.Width = 99
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Parti No"
        Me.GridColumn14.FieldName = "TALCIKISSERINO"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 7
        Me.GridColumn14.Width = 97
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Giriş Depo"
        Me.GridColumn16.FieldName = "TALCIKISDEPO"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 11
        Me.GridColumn16.Width = 167
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Açıklama"
        Me.GridColumn17.FieldName = "TALCIKISACIKLAMA"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 9
        Me.GridColumn17.Width = 156
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Talep RefNo"
        Me.GridColumn19.FieldName = "TALCIKISTALID"
        Me.GridColumn19.Name = "GridColumn19"
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Çıkış Depo"
        Me.GridColumn21.FieldName = "TALHARDEPO"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 10
        Me.GridColumn21.Width = 181
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Cari Ünvan"
        Me.GridColumn23.FieldName = "TALFISCARUNVAN"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 2
        Me.GridColumn23.Width = 148
        '
        'GridColumn25
        '
        Me.GridColumn25.ColumnEdit = Me.btnKaldir
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 0
        Me.GridColumn25.Width = 80
        '
        'btnKaldir
        '
        Me.btnKaldir.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.btnKaldir.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnKaldir.Name = "btnKaldir"
        Me.btnKaldir.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Takip No"
        Me.GridColumn28.FieldName = "TALCIKISTAKIPNO"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 12
        '
        'secBtnSil
        '
        Me.secBtnSil.AutoHeight = False
        Me.secBtnSil.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.secBtnSil.Name = "secBtnSil"
        Me.secBtnSil.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 475)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabKarsilananDepoTalepleri
        Me.XtraTabControl1.Size = New System.Drawing.Size(1522, 331)
        Me.XtraTabControl1.TabIndex = 9
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabBekleyenDepoTalepleri, Me.tabKarsilananDepoTalepleri})
        '
        'tabKarsilananDepoTalepleri
        '
        Me.tabKarsilananDepoTalepleri.Controls.Add(Me.GridControl2)
        Me.tabKarsilananDepoTalepleri.ImageOptions.Image = CType(resources.GetObject("tabKarsilananDepoTalepleri.ImageOptions.Image"), System.Drawing.Image)
        Me.tabKarsilananDepoTalepleri.Name = "tabKarsilananDepoTalepleri"
        Me.tabKarsilananDepoTalepleri.Size = New System.Drawing.Size(1520, 305)
        Me.tabKarsilananDepoTalepleri.Text = "Karşılanan Depo Talep Kalemleri"
        '
        'tabBekleyenDepoTalepleri
        '
        Me.tabBekleyenDepoTalepleri.Controls.Add(Me.GridControl1)
        Me.tabBekleyenDepoTalepleri.ImageOptions.Image = CType(resources.GetObject("tabBekleyenDepoTalepleri.ImageOptions.Image"), System.Drawing.Image)
        Me.tabBekleyenDepoTalepleri.Name = "tabBekleyenDepoTalepleri"
        Me.tabBekleyenDepoTalepleri.Size = New System.Drawing.Size(1520, 305)
        Me.tabBekleyenDepoTalepleri.Text = "Bekleyen Depo Talep Kalemleri"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.DepoBekleyenKalemGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1520, 305)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DepoBekleyenKalemGridView1})
        '
        'DepoBekleyenKalemGridView1
        '
        Me.DepoBekleyenKalemGridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.DepoBekleyenKalemGridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DepoBekleyenKalemGridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DepoBekleyenKalemGridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn1, Me.GridColumn2, Me.GridColumn4, Me.GridColumn5, Me.GridColumn9, Me.GridColumn3, Me.GridColumn27, Me.GridColumn30, Me.GridColumn11, Me.GridColumn12, Me.GridColumn15, Me.GridColumn20, Me.GridColumn24, Me.GridColumn26, Me.GridColumn29})
        Me.DepoBekleyenKalemGridView1.DetailHeight = 50
        Me.DepoBekleyenKalemGridView1.GridControl = Me.GridControl1
        Me.DepoBekleyenKalemGridView1.Name = "DepoBekleyenKalemGridView1"
        Me.DepoBekleyenKalemGridView1.OptionsBehavior.Editable = False
        Me.DepoBekleyenKalemGridView1.OptionsSelection.MultiSelect = True
        Me.DepoBekleyenKalemGridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.DepoBekleyenKalemGridView1.OptionsView.ColumnAutoWidth = False
        Me.DepoBekleyenKalemGridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.DepoBekleyenKalemGridView1.OptionsView.RowAutoHeight = True
        Me.DepoBekleyenKalemGridView1.OptionsView.ShowAutoFilterRow = True
        Me.DepoBekleyenKalemGridView1.OptionsView.ShowGroupPanel = False
        Me.DepoBekleyenKalemGridView1.OptionsView.ShowIndicator = False
        Me.DepoBekleyenKalemGridView1.PreviewIndent = 0
        Me.DepoBekleyenKalemGridView1.RowHeight = 35
        '
        'GridColumn6
        '
        Me.GridColumn6.Name = "GridColumn6"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Stok Kodu"
        Me.GridColumn1.FieldName = "TALHARSTKKOD"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "SIPHARSTKKOD", "{0}")})
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 168
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Stok Cinsi"
        Me.GridColumn2.FieldName = "TALHARSTKCINS"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        Me.GridColumn2.Width = 265
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceCell.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.GridColumn4.AppearanceCell.ForeColor = System.Drawing.Color.White
        Me.GridColumn4.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn4.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn4.Caption = "Karşılanan Miktar"
        Me.GridColumn4.DisplayFormat.FormatString = "n5"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "KARSIMIKTAR"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TESMIKTAR", "{0:n2}", "")})
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 8
        Me.GridColumn4.Width = 132
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Kalan Miktar"
        Me.GridColumn5.DisplayFormat.FormatString = "n5"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "KALANMIKTAR"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "KALMIKTAR", "{0:N2}")})
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 9
        Me.GridColumn5.Width = 142
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Barkod"
        Me.GridColumn9.FieldName = "STKBARKOD"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Width = 137
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Talep Miktarı"
        Me.GridColumn3.DisplayFormat.FormatString = "n5"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "TALHARSTKMIKTAR"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 7
        Me.GridColumn3.Width = 111
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Açıklama"
        Me.GridColumn27.FieldName = "TALHARACIKLAMA"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 10
        Me.GridColumn27.Width = 153
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Talep Tarihi"
        Me.GridColumn30.FieldName = "TALHARTALTAR"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 4
        Me.GridColumn30.Width = 116
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Bakiye"
        Me.GridColumn11.DisplayFormat.FormatString = "n2"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "DEPBAKIYE"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 11
        Me.GridColumn11.Width = 116
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Müşteri Kodu"
        Me.GridColumn12.FieldName = "TALFISCARKOD"
        Me.GridColumn12.Name = "GridColumn12"
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Müşteri Ünvanı"
        Me.GridColumn15.FieldName = "TALFISCARUNVAN"
        Me.GridColumn15.Name = "GridColumn15"
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Çıkış Depo"
        Me.GridColumn20.FieldName = "TALHARDEPO"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 5
        Me.GridColumn20.Width = 124
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Birim"
        Me.GridColumn24.FieldName = "TALHARSTKBRM"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 3
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Giriş Depo "
        Me.GridColumn26.FieldName = "TALHARONDEPO"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 6
        Me.GridColumn26.Width = 136
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Takip No"
        Me.GridColumn29.FieldName = "TALHARTAKIPNO"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 12
        '
        'FrmDepoTalKarsila
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1522, 871)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.IconOptions.Image = CType(resources.GetObject("FrmDepoTalKarsila.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmDepoTalKarsila"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Depo Talep Karşılama"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.lookGirenDepo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtKaynak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFisId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTalTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTalTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEvrNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTalKulkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.txtaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbarkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPartiNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtTakipNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGirisDepo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCikisDepo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKalMiktar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkBirim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkSeriNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkBarkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkCinsi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtCarUnvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCarKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lookCikisDepo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMiktar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepoKarsiTalepGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnKaldir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secBtnSil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabKarsilananDepoTalepleri.ResumeLayout(False)
        Me.tabBekleyenDepoTalepleri.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepoBekleyenKalemGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
