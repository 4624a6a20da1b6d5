Partial Class FrmDepoTalep
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDepoTalep))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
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
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtDepo = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEvrNo = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtTar = New DevExpress.XtraEditors.DateEdit()
        Me.txtOzkod3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzkod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzkod1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtCarKod = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCarUnvan = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.lblNo = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCarYetkili = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEposta = New DevExpress.XtraEditors.TextEdit()
        Me.txtIlce = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtIl = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtUlke = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtTel2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTel3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtAdr3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtAdr2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtAdr1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtKaynak = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSevNo = New DevExpress.XtraEditors.TextEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnSatirEkle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatirSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOtomatikGenislik = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYukari = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAsagi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCopy = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYapistir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisardanAl = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSutunSecimi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDetay = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnKayitBilgisi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCikis = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.StandaloneBarDockControl2 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.btnListe = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewDepoTalep = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secStkKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTALHARSTKMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TalTar = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecDepoButton = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKARSILANANMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKALANMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.secDepo = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.UserStokBakiye1 = New ObredexComponents.userStokBakiye()
        Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.grpNot = New DevExpress.XtraEditors.GroupControl()
        Me.txtNot = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtDepo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEvrNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCarKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCarUnvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCarYetkili.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtEposta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIlce.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUlke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdr3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdr2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdr1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.txtKaynak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSevNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDepoTalep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secStkKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TalTar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TalTar.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecDepoButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDepo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.XtraTabPage6.SuspendLayout()
        Me.XtraTabPage5.SuspendLayout()
        CType(Me.grpNot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpNot.SuspendLayout()
        CType(Me.txtNot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraTabControl1.Appearance.Options.UseBackColor = True
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 33)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1283, 210)
        Me.XtraTabControl1.TabIndex = 2
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Appearance.PageClient.BackColor = System.Drawing.Color.White
        Me.XtraTabPage1.Appearance.PageClient.Options.UseBackColor = True
        Me.XtraTabPage1.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1281, 184)
        Me.XtraTabPage1.Text = "Fiş Bilgileri"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.txtDepo)
        Me.PanelControl1.Controls.Add(Me.LabelControl14)
        Me.PanelControl1.Controls.Add(Me.txtEvrNo)
        Me.PanelControl1.Controls.Add(Me.txtTar)
        Me.PanelControl1.Controls.Add(Me.txtOzkod3)
        Me.PanelControl1.Controls.Add(Me.txtOzkod2)
        Me.PanelControl1.Controls.Add(Me.txtOzkod1)
        Me.PanelControl1.Controls.Add(Me.txtCarKod)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.txtCarUnvan)
        Me.PanelControl1.Controls.Add(Me.LabelControl11)
        Me.PanelControl1.Controls.Add(Me.lblNo)
        Me.PanelControl1.Controls.Add(Me.LabelControl9)
        Me.PanelControl1.Controls.Add(Me.LabelControl28)
        Me.PanelControl1.Controls.Add(Me.LabelControl27)
        Me.PanelControl1.Controls.Add(Me.LabelControl26)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.txtCarYetkili)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1281, 184)
        Me.PanelControl1.TabIndex = 1
        '
        'txtDepo
        '
        Me.txtDepo.EnterMoveNextControl = True
        Me.txtDepo.Location = New System.Drawing.Point(329, 104)
        Me.txtDepo.Name = "txtDepo"
        Me.txtDepo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtDepo.Size = New System.Drawing.Size(143, 22)
        Me.txtDepo.TabIndex = 2000000023
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(236, 107)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl14.TabIndex = 2000000024
        Me.LabelControl14.Text = "Depo"
        '
        'txtEvrNo
        '
        Me.txtEvrNo.EnterMoveNextControl = True
        Me.txtEvrNo.Location = New System.Drawing.Point(75, 48)
        Me.txtEvrNo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEvrNo.Name = "txtEvrNo"
        Me.txtEvrNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtEvrNo.Size = New System.Drawing.Size(132, 22)
        Me.txtEvrNo.TabIndex = 1
        '
        'txtTar
        '
        Me.txtTar.EditValue = Nothing
        Me.txtTar.EnterMoveNextControl = True
        Me.txtTar.Location = New System.Drawing.Point(75, 21)
        Me.txtTar.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTar.Name = "txtTar"
        Me.txtTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTar.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTar.Properties.MaskSettings.Set("mask", "d")
        Me.txtTar.Properties.UseMaskAsDisplayFormat = True
        Me.txtTar.Size = New System.Drawing.Size(132, 22)
        Me.txtTar.TabIndex = 0
        '
        'txtOzkod3
        '
        Me.txtOzkod3.EnterMoveNextControl = True
        Me.txtOzkod3.Location = New System.Drawing.Point(749, 77)
        Me.txtOzkod3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtOzkod3.Name = "txtOzkod3"
        Me.txtOzkod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzkod3.Properties.MaxLength = 40
        Me.txtOzkod3.Size = New System.Drawing.Size(163, 22)
        Me.txtOzkod3.TabIndex = 7
        '
        'txtOzkod2
        '
        Me.txtOzkod2.EnterMoveNextControl = True
        Me.txtOzkod2.Location = New System.Drawing.Point(749, 48)
        Me.txtOzkod2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtOzkod2.Name = "txtOzkod2"
        Me.txtOzkod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzkod2.Properties.MaxLength = 40
        Me.txtOzkod2.Size = New System.Drawing.Size(163, 22)
        Me.txtOzkod2.TabIndex = 6
        '
        'txtOzkod1
        '
        Me.txtOzkod1.EnterMoveNextControl = True
        Me.txtOzkod1.Location = New System.Drawing.Point(749, 21)
        Me.txtOzkod1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtOzkod1.Name = "txtOzkod1"
        Me.txtOzkod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzkod1.Properties.MaxLength = 40
        Me.txtOzkod1.Size = New System.Drawing.Size(163, 22)
        Me.txtOzkod1.TabIndex = 5
        '
        'txtCarKod
        '
        Me.txtCarKod.EnterMoveNextControl = True
        Me.txtCarKod.Location = New System.Drawing.Point(329, 21)
        Me.txtCarKod.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCarKod.Name = "txtCarKod"
        Me.txtCarKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtCarKod.Size = New System.Drawing.Size(180, 22)
        Me.txtCarKod.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 25)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Tarih"
        '
        'txtCarUnvan
        '
        Me.txtCarUnvan.EnterMoveNextControl = True
        Me.txtCarUnvan.Location = New System.Drawing.Point(329, 48)
        Me.txtCarUnvan.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCarUnvan.Name = "txtCarUnvan"
        Me.txtCarUnvan.Properties.MaxLength = 80
        Me.txtCarUnvan.Size = New System.Drawing.Size(323, 22)
        Me.txtCarUnvan.TabIndex = 3
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(236, 80)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl11.TabIndex = 17
        Me.LabelControl11.Text = "Müşteri Sorumlusu"
        '
        'lblNo
        '
        Me.lblNo.Location = New System.Drawing.Point(6, 52)
        Me.lblNo.Margin = New System.Windows.Forms.Padding(4)
        Me.lblNo.Name = "lblNo"
        Me.lblNo.Size = New System.Drawing.Size(45, 13)
        Me.lblNo.TabIndex = 3
        Me.lblNo.Text = "Servis No"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(236, 51)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl9.TabIndex = 17
        Me.LabelControl9.Text = "Müşteri Ünvanı"
        '
        'LabelControl28
        '
        Me.LabelControl28.Location = New System.Drawing.Point(690, 79)
        Me.LabelControl28.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl28.TabIndex = 15
        Me.LabelControl28.Text = "Özel Kod 3"
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(690, 51)
        Me.LabelControl27.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl27.TabIndex = 15
        Me.LabelControl27.Text = "Özel Kod 2"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(690, 24)
        Me.LabelControl26.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl26.TabIndex = 15
        Me.LabelControl26.Text = "Özel Kod 1"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(236, 24)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl8.TabIndex = 15
        Me.LabelControl8.Text = "Müşteri Kodu"
        '
        'txtCarYetkili
        '
        Me.txtCarYetkili.Location = New System.Drawing.Point(329, 77)
        Me.txtCarYetkili.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCarYetkili.Name = "txtCarYetkili"
        Me.txtCarYetkili.Properties.MaxLength = 80
        Me.txtCarYetkili.Size = New System.Drawing.Size(323, 22)
        Me.txtCarYetkili.TabIndex = 4
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Appearance.PageClient.BackColor = System.Drawing.Color.White
        Me.XtraTabPage2.Appearance.PageClient.Options.UseBackColor = True
        Me.XtraTabPage2.Controls.Add(Me.PanelControl2)
        Me.XtraTabPage2.Controls.Add(Me.GroupControl3)
        Me.XtraTabPage2.ImageOptions.Image = CType(resources.GetObject("XtraTabPage2.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1281, 184)
        Me.XtraTabPage2.Text = "İletişim"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Controls.Add(Me.LabelControl10)
        Me.PanelControl2.Controls.Add(Me.txtEposta)
        Me.PanelControl2.Controls.Add(Me.txtIlce)
        Me.PanelControl2.Controls.Add(Me.txtIl)
        Me.PanelControl2.Controls.Add(Me.txtUlke)
        Me.PanelControl2.Controls.Add(Me.txtTel2)
        Me.PanelControl2.Controls.Add(Me.txtTel3)
        Me.PanelControl2.Controls.Add(Me.LabelControl13)
        Me.PanelControl2.Controls.Add(Me.LabelControl12)
        Me.PanelControl2.Controls.Add(Me.txtTel)
        Me.PanelControl2.Controls.Add(Me.txtAdr3)
        Me.PanelControl2.Controls.Add(Me.txtAdr2)
        Me.PanelControl2.Controls.Add(Me.txtAdr1)
        Me.PanelControl2.Controls.Add(Me.LabelControl5)
        Me.PanelControl2.Controls.Add(Me.LabelControl31)
        Me.PanelControl2.Controls.Add(Me.LabelControl30)
        Me.PanelControl2.Controls.Add(Me.LabelControl6)
        Me.PanelControl2.Controls.Add(Me.LabelControl29)
        Me.PanelControl2.Controls.Add(Me.LabelControl7)
        Me.PanelControl2.Controls.Add(Me.LabelControl25)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1281, 183)
        Me.PanelControl2.TabIndex = 43
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(446, 99)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl10.TabIndex = 94
        Me.LabelControl10.Text = "E-Posta"
        '
        'txtEposta
        '
        Me.txtEposta.EnterMoveNextControl = True
        Me.txtEposta.Location = New System.Drawing.Point(504, 96)
        Me.txtEposta.Name = "txtEposta"
        Me.txtEposta.Properties.MaxLength = 80
        Me.txtEposta.Size = New System.Drawing.Size(222, 22)
        Me.txtEposta.TabIndex = 93
        '
        'txtIlce
        '
        Me.txtIlce.Location = New System.Drawing.Point(504, 70)
        Me.txtIlce.Name = "txtIlce"
        Me.txtIlce.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIlce.Properties.MaxLength = 80
        Me.txtIlce.Size = New System.Drawing.Size(222, 22)
        Me.txtIlce.TabIndex = 92
        '
        'txtIl
        '
        Me.txtIl.Location = New System.Drawing.Point(504, 44)
        Me.txtIl.Name = "txtIl"
        Me.txtIl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIl.Properties.MaxLength = 80
        Me.txtIl.Size = New System.Drawing.Size(222, 22)
        Me.txtIl.TabIndex = 91
        '
        'txtUlke
        '
        Me.txtUlke.Location = New System.Drawing.Point(504, 18)
        Me.txtUlke.Name = "txtUlke"
        Me.txtUlke.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtUlke.Properties.MaxLength = 80
        Me.txtUlke.Size = New System.Drawing.Size(222, 22)
        Me.txtUlke.TabIndex = 90
        '
        'txtTel2
        '
        Me.txtTel2.EnterMoveNextControl = True
        Me.txtTel2.Location = New System.Drawing.Point(95, 122)
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Properties.MaxLength = 80
        Me.txtTel2.Size = New System.Drawing.Size(309, 22)
        Me.txtTel2.TabIndex = 89
        '
        'txtTel3
        '
        Me.txtTel3.EnterMoveNextControl = True
        Me.txtTel3.Location = New System.Drawing.Point(95, 148)
        Me.txtTel3.Name = "txtTel3"
        Me.txtTel3.Size = New System.Drawing.Size(309, 22)
        Me.txtTel3.TabIndex = 88
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(20, 151)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl13.TabIndex = 87
        Me.LabelControl13.Text = "Telefon 3"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(20, 125)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl12.TabIndex = 85
        Me.LabelControl12.Text = "Telefon 2"
        '
        'txtTel
        '
        Me.txtTel.EnterMoveNextControl = True
        Me.txtTel.Location = New System.Drawing.Point(95, 96)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(309, 22)
        Me.txtTel.TabIndex = 78
        '
        'txtAdr3
        '
        Me.txtAdr3.EnterMoveNextControl = True
        Me.txtAdr3.Location = New System.Drawing.Point(95, 70)
        Me.txtAdr3.Name = "txtAdr3"
        Me.txtAdr3.Size = New System.Drawing.Size(309, 22)
        Me.txtAdr3.TabIndex = 77
        '
        'txtAdr2
        '
        Me.txtAdr2.EnterMoveNextControl = True
        Me.txtAdr2.Location = New System.Drawing.Point(95, 44)
        Me.txtAdr2.Name = "txtAdr2"
        Me.txtAdr2.Size = New System.Drawing.Size(309, 22)
        Me.txtAdr2.TabIndex = 76
        '
        'txtAdr1
        '
        Me.txtAdr1.EnterMoveNextControl = True
        Me.txtAdr1.Location = New System.Drawing.Point(95, 18)
        Me.txtAdr1.Name = "txtAdr1"
        Me.txtAdr1.Size = New System.Drawing.Size(309, 22)
        Me.txtAdr1.TabIndex = 75
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(20, 99)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl5.TabIndex = 65
        Me.LabelControl5.Text = "Telefon 1"
        '
        'LabelControl31
        '
        Me.LabelControl31.Location = New System.Drawing.Point(446, 73)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(17, 13)
        Me.LabelControl31.TabIndex = 69
        Me.LabelControl31.Text = "İlçe"
        '
        'LabelControl30
        '
        Me.LabelControl30.Location = New System.Drawing.Point(446, 47)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(6, 13)
        Me.LabelControl30.TabIndex = 68
        Me.LabelControl30.Text = "İl"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(20, 73)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl6.TabIndex = 66
        Me.LabelControl6.Text = "Adres 3"
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(446, 21)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl29.TabIndex = 72
        Me.LabelControl29.Text = "Ülke"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(20, 47)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl7.TabIndex = 74
        Me.LabelControl7.Text = "Adres 2"
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(20, 21)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl25.TabIndex = 73
        Me.LabelControl25.Text = "Adres 1"
        '
        'GroupControl3
        '
        Me.GroupControl3.Location = New System.Drawing.Point(22, 309)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(1890, 467)
        Me.GroupControl3.TabIndex = 42
        Me.GroupControl3.Text = "..."
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.LabelControl4)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl2)
        Me.XtraTabPage3.Controls.Add(Me.txtKaynak)
        Me.XtraTabPage3.Controls.Add(Me.txtId)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage3.Controls.Add(Me.txtSevNo)
        Me.XtraTabPage3.ImageOptions.Image = CType(resources.GetObject("XtraTabPage3.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(1281, 184)
        Me.XtraTabPage3.Text = "Bağlantı Bilgileri"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(13, 47)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl4.TabIndex = 28
        Me.LabelControl4.Text = "Kaynak"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(13, 73)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl2.TabIndex = 26
        Me.LabelControl2.Text = "Seviye No"
        '
        'txtKaynak
        '
        Me.txtKaynak.Location = New System.Drawing.Point(94, 43)
        Me.txtKaynak.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKaynak.Name = "txtKaynak"
        Me.txtKaynak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtKaynak.Properties.MaxLength = 40
        Me.txtKaynak.Properties.NullText = ""
        Me.txtKaynak.Properties.ReadOnly = True
        Me.txtKaynak.Size = New System.Drawing.Size(163, 22)
        Me.txtKaynak.TabIndex = 27
        '
        'txtId
        '
        Me.txtId.Enabled = False
        Me.txtId.Location = New System.Drawing.Point(94, 16)
        Me.txtId.Name = "txtId"
        Me.txtId.Properties.Appearance.Options.UseTextOptions = True
        Me.txtId.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtId.Size = New System.Drawing.Size(163, 22)
        Me.txtId.TabIndex = 25
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(13, 19)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl3.TabIndex = 26
        Me.LabelControl3.Text = "Kayıt No"
        '
        'txtSevNo
        '
        Me.txtSevNo.Enabled = False
        Me.txtSevNo.Location = New System.Drawing.Point(94, 70)
        Me.txtSevNo.Name = "txtSevNo"
        Me.txtSevNo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSevNo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSevNo.Size = New System.Drawing.Size(163, 22)
        Me.txtSevNo.TabIndex = 25
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl2)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnYeni, Me.btnSil, Me.btnListe, Me.btnCikis, Me.btnSatirEkle, Me.btnSatirSil, Me.btnOtomatikGenislik, Me.btnYukari, Me.btnAsagi, Me.btnCopy, Me.btnDisardanAl, Me.btnYapistir, Me.btnDisaVer, Me.btnSutunSecimi, Me.btnDetay, Me.btnYazdir, Me.BarSubItem1, Me.btnKayitBilgisi})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 26
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSatirEkle, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSatirSil), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOtomatikGenislik, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYukari, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAsagi), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCopy, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYapistir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDisardanAl, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDisaVer), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSutunSecimi, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDetay)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar1.Text = "Tools"
        '
        'btnSatirEkle
        '
        Me.btnSatirEkle.Caption = "Satır Ekle"
        Me.btnSatirEkle.Id = 11
        Me.btnSatirEkle.ImageOptions.Image = CType(resources.GetObject("btnSatirEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirEkle.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys))
        Me.btnSatirEkle.Name = "btnSatirEkle"
        '
        'btnSatirSil
        '
        Me.btnSatirSil.Caption = "Satır Sil"
        Me.btnSatirSil.Id = 12
        Me.btnSatirSil.ImageOptions.Image = CType(resources.GetObject("btnSatirSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirSil.ImageOptions.LargeImage = CType(resources.GetObject("btnSatirSil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSatirSil.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys))
        Me.btnSatirSil.Name = "btnSatirSil"
        '
        'btnOtomatikGenislik
        '
        Me.btnOtomatikGenislik.Caption = "Otomatik Genislik"
        Me.btnOtomatikGenislik.Id = 13
        Me.btnOtomatikGenislik.ImageOptions.Image = CType(resources.GetObject("btnOtomatikGenislik.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOtomatikGenislik.ImageOptions.LargeImage = CType(resources.GetObject("btnOtomatikGenislik.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnOtomatikGenislik.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys))
        Me.btnOtomatikGenislik.Name = "btnOtomatikGenislik"
        '
        'btnYukari
        '
        Me.btnYukari.Caption = "Satırı Yukarı Taşı"
        Me.btnYukari.Id = 14
        Me.btnYukari.ImageOptions.Image = CType(resources.GetObject("btnYukari.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYukari.ImageOptions.LargeImage = CType(resources.GetObject("btnYukari.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYukari.Name = "btnYukari"
        '
        'btnAsagi
        '
        Me.btnAsagi.Caption = "Satırı Aşağı Taşı"
        Me.btnAsagi.Id = 15
        Me.btnAsagi.ImageOptions.Image = CType(resources.GetObject("btnAsagi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAsagi.ImageOptions.LargeImage = CType(resources.GetObject("btnAsagi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAsagi.Name = "btnAsagi"
        '
        'btnCopy
        '
        Me.btnCopy.Caption = "Satır Kopyala"
        Me.btnCopy.Id = 16
        Me.btnCopy.ImageOptions.Image = CType(resources.GetObject("btnCopy.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCopy.ImageOptions.LargeImage = CType(resources.GetObject("btnCopy.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnCopy.Name = "btnCopy"
        '
        'btnYapistir
        '
        Me.btnYapistir.Caption = "Yapıştır"
        Me.btnYapistir.Id = 18
        Me.btnYapistir.ImageOptions.Image = CType(resources.GetObject("btnYapistir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYapistir.ImageOptions.LargeImage = CType(resources.GetObject("btnYapistir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYapistir.Name = "btnYapistir"
        '
        'btnDisardanAl
        '
        Me.btnDisardanAl.Caption = "Dışardan Al"
        Me.btnDisardanAl.Id = 17
        Me.btnDisardanAl.ImageOptions.Image = CType(resources.GetObject("btnDisardanAl.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisardanAl.ImageOptions.LargeImage = CType(resources.GetObject("btnDisardanAl.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDisardanAl.Name = "btnDisardanAl"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 19
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.ImageOptions.LargeImage = CType(resources.GetObject("btnDisaVer.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'btnSutunSecimi
        '
        Me.btnSutunSecimi.Caption = "Sütun Seçimi"
        Me.btnSutunSecimi.Id = 20
        Me.btnSutunSecimi.ImageOptions.Image = CType(resources.GetObject("btnSutunSecimi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSutunSecimi.ImageOptions.LargeImage = CType(resources.GetObject("btnSutunSecimi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSutunSecimi.Name = "btnSutunSecimi"
        '
        'btnDetay
        '
        Me.btnDetay.Caption = "Stok Detay Bilgi"
        Me.btnDetay.Id = 21
        Me.btnDetay.ImageOptions.Image = CType(resources.GetObject("btnDetay.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDetay.Name = "btnDetay"
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(2, 22)
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(1279, 27)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnListe, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnCikis, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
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
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 1
        Me.btnYeni.ImageOptions.Image = CType(resources.GetObject("btnYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeni.ImageOptions.LargeImage = CType(resources.GetObject("btnYeni.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYeni.Name = "btnYeni"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 2
        Me.btnSil.ImageOptions.Image = CType(resources.GetObject("btnSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSil.ImageOptions.LargeImage = CType(resources.GetObject("btnSil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSil.Name = "btnSil"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 22
        Me.btnYazdir.ImageOptions.Image = CType(resources.GetObject("btnYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYazdir.ImageOptions.LargeImage = CType(resources.GetObject("btnYazdir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYazdir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnYazdir.Name = "btnYazdir"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.AllowDrawArrow = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarSubItem1.Caption = "Detay Bilgi"
        Me.BarSubItem1.Id = 24
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnKayitBilgisi)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnKayitBilgisi
        '
        Me.btnKayitBilgisi.Caption = "Kayıt Bilgisi"
        Me.btnKayitBilgisi.Id = 25
        Me.btnKayitBilgisi.ImageOptions.Image = CType(resources.GetObject("btnKayitBilgisi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKayitBilgisi.Name = "btnKayitBilgisi"
        '
        'btnCikis
        '
        Me.btnCikis.Caption = "Kapat"
        Me.btnCikis.Id = 4
        Me.btnCikis.ImageOptions.Image = CType(resources.GetObject("btnCikis.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCikis.ImageOptions.LargeImage = CType(resources.GetObject("btnCikis.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnCikis.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnCikis.Name = "btnCikis"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1283, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 693)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1283, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 660)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1283, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 660)
        '
        'StandaloneBarDockControl2
        '
        Me.StandaloneBarDockControl2.CausesValidation = False
        Me.StandaloneBarDockControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl2.Location = New System.Drawing.Point(2, 22)
        Me.StandaloneBarDockControl2.Manager = Me.BarManager1
        Me.StandaloneBarDockControl2.Name = "StandaloneBarDockControl2"
        Me.StandaloneBarDockControl2.Size = New System.Drawing.Size(1219, 27)
        Me.StandaloneBarDockControl2.Text = "StandaloneBarDockControl2"
        '
        'btnListe
        '
        Me.btnListe.Caption = "Liste"
        Me.btnListe.Id = 3
        Me.btnListe.ImageOptions.Image = CType(resources.GetObject("btnListe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnListe.ImageOptions.LargeImage = CType(resources.GetObject("btnListe.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnListe.Name = "btnListe"
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.GridControl2)
        Me.GroupControl2.Controls.Add(Me.StandaloneBarDockControl2)
        Me.GroupControl2.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 137)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1223, 473)
        Me.GroupControl2.TabIndex = 4
        Me.GroupControl2.Text = "Kalem Bilgileri"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(2, 49)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1, Me.RepositoryItemTextEdit2, Me.RepositoryItemDateEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(1219, 422)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView2.ColumnPanelRowHeight = 35
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.IndicatorWidth = 40
        Me.GridView2.LevelIndent = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsCustomization.AllowFilter = False
        Me.GridView2.OptionsCustomization.AllowGroup = False
        Me.GridView2.OptionsCustomization.AllowSort = False
        Me.GridView2.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.PreviewIndent = 0
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Stok Kodu"
        Me.GridColumn7.ColumnEdit = Me.RepositoryItemButtonEdit1
        Me.GridColumn7.FieldName = "TALHARSTKKOD"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        Me.GridColumn7.Width = 264
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Stok Cinsi"
        Me.GridColumn8.FieldName = "TALHARSTKCINS"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 1
        Me.GridColumn8.Width = 260
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Açıklama"
        Me.GridColumn9.FieldName = "TALHARACIKLAMA"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 4
        Me.GridColumn9.Width = 275
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Birim"
        Me.GridColumn10.FieldName = "TALHARSTKBRM"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 2
        Me.GridColumn10.Width = 129
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Miktar"
        Me.GridColumn11.ColumnEdit = Me.RepositoryItemTextEdit2
        Me.GridColumn11.DisplayFormat.FormatString = "N2"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "TALHARSTKMIKTAR"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 3
        Me.GridColumn11.Width = 132
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.DisplayFormat.FormatString = "N2"
        Me.RepositoryItemTextEdit2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit2.EditFormat.FormatString = "N2"
        Me.RepositoryItemTextEdit2.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Talep Edilen Tarih"
        Me.GridColumn12.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GridColumn12.FieldName = "TALHARTALTAR"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 5
        Me.GridColumn12.Width = 122
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.Root.Name = "Root"
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 100.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 100.0R
        Me.Root.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2})
        RowDefinition1.Height = 100.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition2.Height = 100.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        Me.Root.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2})
        Me.Root.Size = New System.Drawing.Size(180, 120)
        Me.Root.TextVisible = False
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Location = New System.Drawing.Point(326, 163)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(180, 120)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        Me.GroupControl1.Controls.Add(Me.StandaloneBarDockControl1)
        Me.GroupControl1.Controls.Add(Me.PanelControl3)
        Me.GroupControl1.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 243)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1283, 450)
        Me.GroupControl1.TabIndex = 11
        Me.GroupControl1.Text = "Kalem Bilgileri"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 49)
        Me.GridControl1.MainView = Me.GridViewDepoTalep
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secStkKod, Me.RepositoryItemTextEdit1, Me.TalTar, Me.secDepo, Me.SecDepoButton})
        Me.GridControl1.Size = New System.Drawing.Size(1279, 249)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDepoTalep})
        '
        'GridViewDepoTalep
        '
        Me.GridViewDepoTalep.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.colTALHARSTKMIKTAR, Me.GridColumn6, Me.GridColumn13, Me.GridColumn14, Me.GridColumn5, Me.GridColumn15, Me.colKARSILANANMIKTAR, Me.colKALANMIKTAR})
        Me.GridViewDepoTalep.GridControl = Me.GridControl1
        Me.GridViewDepoTalep.LevelIndent = 0
        Me.GridViewDepoTalep.Name = "GridViewDepoTalep"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Stok Kodu"
        Me.GridColumn1.ColumnEdit = Me.secStkKod
        Me.GridColumn1.FieldName = "TALHARSTKKOD"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 101
        '
        'secStkKod
        '
        Me.secStkKod.AutoHeight = False
        Me.secStkKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secStkKod.Name = "secStkKod"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Stok Cinsi"
        Me.GridColumn2.FieldName = "TALHARSTKCINS"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 183
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Açıklama"
        Me.GridColumn3.FieldName = "TALHARACIKLAMA"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 140
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Birim"
        Me.GridColumn4.FieldName = "TALHARSTKBRM"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 55
        '
        'colTALHARSTKMIKTAR
        '
        Me.colTALHARSTKMIKTAR.Caption = "Miktar"
        Me.colTALHARSTKMIKTAR.FieldName = "TALHARSTKMIKTAR"
        Me.colTALHARSTKMIKTAR.Name = "colTALHARSTKMIKTAR"
        Me.colTALHARSTKMIKTAR.Visible = True
        Me.colTALHARSTKMIKTAR.VisibleIndex = 4
        Me.colTALHARSTKMIKTAR.Width = 67
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Talep Edilen Tarih"
        Me.GridColumn6.ColumnEdit = Me.TalTar
        Me.GridColumn6.FieldName = "TALHARTALTAR"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 68
        '
        'TalTar
        '
        Me.TalTar.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TalTar.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TalTar.Name = "TalTar"
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Çıkış Depo"
        Me.GridColumn13.ColumnEdit = Me.SecDepoButton
        Me.GridColumn13.FieldName = "TALHARDEPO"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Width = 105
        '
        'SecDepoButton
        '
        Me.SecDepoButton.AutoHeight = False
        Me.SecDepoButton.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.SecDepoButton.Name = "SecDepoButton"
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "İstenilen Depo"
        Me.GridColumn14.ColumnEdit = Me.SecDepoButton
        Me.GridColumn14.FieldName = "TALHARONDEPO"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 6
        Me.GridColumn14.Width = 50
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Takip No"
        Me.GridColumn5.FieldName = "TALHARTAKIPNO"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 7
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Kaynak Ref."
        Me.GridColumn15.FieldName = "TALHARKAYNAKREF"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.ReadOnly = True
        Me.GridColumn15.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 8
        '
        'colKARSILANANMIKTAR
        '
        Me.colKARSILANANMIKTAR.Caption = "Karşılanan Miktar"
        Me.colKARSILANANMIKTAR.FieldName = "KARSILANANMIKTAR"
        Me.colKARSILANANMIKTAR.Name = "colKARSILANANMIKTAR"
        Me.colKARSILANANMIKTAR.OptionsColumn.AllowEdit = False
        Me.colKARSILANANMIKTAR.Visible = True
        Me.colKARSILANANMIKTAR.VisibleIndex = 9
        '
        'colKALANMIKTAR
        '
        Me.colKALANMIKTAR.Caption = "Kalan Miktar"
        Me.colKALANMIKTAR.FieldName = "KALANMIKTAR"
        Me.colKALANMIKTAR.Name = "colKALANMIKTAR"
        Me.colKALANMIKTAR.OptionsColumn.AllowEdit = False
        Me.colKALANMIKTAR.Visible = True
        Me.colKALANMIKTAR.VisibleIndex = 10
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatString = "N2"
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.EditFormat.FormatString = "N2"
        Me.RepositoryItemTextEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'secDepo
        '
        Me.secDepo.AutoHeight = False
        Me.secDepo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secDepo.Name = "secDepo"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.XtraTabControl2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(2, 298)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1279, 150)
        Me.PanelControl3.TabIndex = 16
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.XtraTabControl2.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Top
        Me.XtraTabControl2.Location = New System.Drawing.Point(2, 2)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.XtraTabPage6
        Me.XtraTabControl2.Size = New System.Drawing.Size(503, 146)
        Me.XtraTabControl2.TabIndex = 9
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage5, Me.XtraTabPage6})
        '
        'XtraTabPage6
        '
        Me.XtraTabPage6.Controls.Add(Me.UserStokBakiye1)
        Me.XtraTabPage6.ImageOptions.Image = CType(resources.GetObject("XtraTabPage6.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage6.Name = "XtraTabPage6"
        Me.XtraTabPage6.Size = New System.Drawing.Size(477, 144)
        Me.XtraTabPage6.Text = "Stok"
        '
        'UserStokBakiye1
        '
        Me.UserStokBakiye1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserStokBakiye1.Location = New System.Drawing.Point(0, 0)
        Me.UserStokBakiye1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UserStokBakiye1.Name = "UserStokBakiye1"
        Me.UserStokBakiye1.Size = New System.Drawing.Size(477, 144)
        Me.UserStokBakiye1.TabIndex = 2000000032
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.Controls.Add(Me.grpNot)
        Me.XtraTabPage5.ImageOptions.Image = CType(resources.GetObject("XtraTabPage5.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.Size = New System.Drawing.Size(477, 144)
        Me.XtraTabPage5.Text = "Not"
        '
        'grpNot
        '
        Me.grpNot.CaptionImageOptions.Image = CType(resources.GetObject("grpNot.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.grpNot.Controls.Add(Me.txtNot)
        Me.grpNot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpNot.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.grpNot.Location = New System.Drawing.Point(0, 0)
        Me.grpNot.Name = "grpNot"
        Me.grpNot.ShowCaption = False
        Me.grpNot.Size = New System.Drawing.Size(477, 144)
        Me.grpNot.TabIndex = 2
        Me.grpNot.Text = "Not"
        '
        'txtNot
        '
        Me.txtNot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNot.Location = New System.Drawing.Point(2, 2)
        Me.txtNot.Name = "txtNot"
        Me.txtNot.Properties.MaxLength = 80
        Me.txtNot.Size = New System.Drawing.Size(473, 140)
        Me.txtNot.TabIndex = 0
        '
        'FrmDepoTalep
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1283, 693)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmDepoTalep.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmDepoTalep"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Depo Talep Fişi"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtDepo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEvrNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCarKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCarUnvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCarYetkili.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.txtEposta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIlce.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUlke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdr3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdr2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdr1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        Me.XtraTabPage3.PerformLayout()
        CType(Me.txtKaynak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSevNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDepoTalep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secStkKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TalTar.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TalTar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecDepoButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secDepo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.XtraTabPage6.ResumeLayout(False)
        Me.XtraTabPage5.ResumeLayout(False)
        CType(Me.grpNot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpNot.ResumeLayout(False)
        CType(Me.txtNot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
