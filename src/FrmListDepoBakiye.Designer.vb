Partial Class FrmListDepoBakiye
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListDepoBakiye))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtAra = New DevExpress.XtraEditors.ButtonEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.SplitDepoPartileri = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewListDepoBakiye = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKOZKOD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKOZKOD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKOZKOD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKOZKOD4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKOZKOD5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDEPSTKBAKIYE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKACIK1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKACIK2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKACIK3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKACIK4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKACIK5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKKRITIKSEVIYE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKOPTIMALSEVIYE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKBIRIM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKBIRIM2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKBIRIM3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKBIRIM4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKBIRIM5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDEPSTKBAKIYE2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDEPSTKBAKIYE3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrpDepoPartileri = New DevExpress.XtraEditors.GroupControl()
        Me.GridControlDepoPartileri = New DevExpress.XtraGrid.GridControl()
        Me.GridViewDepoPartileri = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDepoPartiNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPartiAciklama = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPartiStokCinsi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPartiBirim = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPartiGirisMiktar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPartiCikisMiktar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPartiBakiye = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPartiBirim2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPartiBakiye2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPartiSonHarTar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIBASTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIBITTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIKAYPROG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIKAYKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIACIKLAMA1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIACIKLAMA2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIACIKLAMA3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIACIKLAMA4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIACIKLAMA5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIOZKOD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIOZKOD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIOZKOD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIOZKOD4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIOZKOD5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoKartPARTIBAKIYE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoKartPARTIBAKIYE2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIBAKIYE3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIBAKIYE4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIBAKIYE5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIRB1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIRB2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIRB3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIRB4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIRB5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIEBTEN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIEBTBOY = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIEBTYUK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIEBTHCM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIEBTAGR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTIDEPKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTISATFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTICALFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepoPARTINOT30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTransferEt = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPartiYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDetayliFiltre = New DevExpress.XtraBars.BarCheckItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.SplitDetayliFiltre = New DevExpress.XtraEditors.SplitContainerControl()
        Me.DetayliFiltre = New DetayliListeFiltresi()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtAra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.SplitDepoPartileri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitDepoPartileri.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitDepoPartileri.Panel1.SuspendLayout()
        CType(Me.SplitDepoPartileri.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitDepoPartileri.Panel2.SuspendLayout()
        Me.SplitDepoPartileri.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewListDepoBakiye, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpDepoPartileri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpDepoPartileri.SuspendLayout()
        CType(Me.GridControlDepoPartileri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDepoPartileri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitDetayliFiltre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitDetayliFiltre.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitDetayliFiltre.Panel1.SuspendLayout()
        CType(Me.SplitDetayliFiltre.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitDetayliFiltre.Panel2.SuspendLayout()
        Me.SplitDetayliFiltre.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.txtAra)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.GroupControl1.Location = New System.Drawing.Point(0, 33)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1355, 54)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Filtre"
        '
        'txtAra
        '
        Me.txtAra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAra.Location = New System.Drawing.Point(0, 24)
        Me.txtAra.Name = "txtAra"
        Me.txtAra.Properties.AutoHeight = False
        Me.txtAra.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAra.Size = New System.Drawing.Size(1355, 30)
        Me.txtAra.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.SplitDepoPartileri)
        Me.GroupControl2.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1355, 652)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Liste"
        '
        'SplitDepoPartileri
        '
        Me.SplitDepoPartileri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitDepoPartileri.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        Me.SplitDepoPartileri.Horizontal = False
        Me.SplitDepoPartileri.Location = New System.Drawing.Point(0, 24)
        Me.SplitDepoPartileri.Name = "SplitDepoPartileri"
        '
        'SplitDepoPartileri.Panel1
        '
        Me.SplitDepoPartileri.Panel1.Controls.Add(Me.GridControl1)
        Me.SplitDepoPartileri.Panel1.MinSize = 100
        '
        'SplitDepoPartileri.Panel2
        '
        Me.SplitDepoPartileri.Panel2.Controls.Add(Me.GrpDepoPartileri)
        Me.SplitDepoPartileri.Panel2.MinSize = 100
        Me.SplitDepoPartileri.Size = New System.Drawing.Size(1355, 628)
        Me.SplitDepoPartileri.SplitterPosition = 260
        Me.SplitDepoPartileri.TabIndex = 0
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridViewListDepoBakiye
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1355, 356)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewListDepoBakiye})
        '
        'GridViewListDepoBakiye
        '
        Me.GridViewListDepoBakiye.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn21, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.colSTKOZKOD1, Me.colSTKOZKOD2, Me.colSTKOZKOD3, Me.colSTKOZKOD4, Me.colSTKOZKOD5, Me.colDEPSTKBAKIYE, Me.colSTKACIK1, Me.colSTKACIK2, Me.colSTKACIK3, Me.colSTKACIK4, Me.colSTKACIK5, Me.colSTKKRITIKSEVIYE, Me.colSTKOPTIMALSEVIYE, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.colSTKBIRIM, Me.colSTKBIRIM2, Me.colSTKBIRIM3, Me.colSTKBIRIM4, Me.colSTKBIRIM5, Me.GridColumn10, Me.colDEPSTKBAKIYE2, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.colDEPSTKBAKIYE3})
        Me.GridViewListDepoBakiye.GridControl = Me.GridControl1
        Me.GridViewListDepoBakiye.Name = "GridViewListDepoBakiye"
        Me.GridViewListDepoBakiye.OptionsDetail.EnableMasterViewMode = False
        Me.GridViewListDepoBakiye.OptionsSelection.CheckBoxSelectorField = "CHECKED"
        Me.GridViewListDepoBakiye.OptionsSelection.MultiSelect = True
        Me.GridViewListDepoBakiye.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewListDepoBakiye.OptionsView.ShowDetailButtons = False
        Me.GridViewListDepoBakiye.OptionsView.ShowGroupPanel = False
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Depo Adı"
        Me.GridColumn21.FieldName = "DEPADI"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 2
        Me.GridColumn21.Width = 106
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Stok Kod"
        Me.GridColumn1.FieldName = "STKKOD"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.ShowUnboundExpressionMenu = True
        Me.GridColumn1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "STKKOD", "{0}")})
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 3
        Me.GridColumn1.Width = 55
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Stok Cinsi"
        Me.GridColumn2.FieldName = "STKCINSI"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 4
        Me.GridColumn2.Width = 113
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Stok Cinsi 2"
        Me.GridColumn3.FieldName = "STKCINSI2"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Width = 92
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Stok Cinsi 3"
        Me.GridColumn4.FieldName = "STKCINSI3"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Width = 92
        '
        'colSTKOZKOD1
        '
        Me.colSTKOZKOD1.Caption = "Özel Kod 1"
        Me.colSTKOZKOD1.FieldName = "STKOZKOD1"
        Me.colSTKOZKOD1.Name = "colSTKOZKOD1"
        Me.colSTKOZKOD1.OptionsColumn.AllowEdit = False
        Me.colSTKOZKOD1.Width = 64
        '
        'colSTKOZKOD2
        '
        Me.colSTKOZKOD2.Caption = "Özel Kod 2"
        Me.colSTKOZKOD2.FieldName = "STKOZKOD2"
        Me.colSTKOZKOD2.Name = "colSTKOZKOD2"
        Me.colSTKOZKOD2.OptionsColumn.AllowEdit = False
        Me.colSTKOZKOD2.Width = 64
        '
        'colSTKOZKOD3
        '
        Me.colSTKOZKOD3.Caption = "Özel Kod 3"
        Me.colSTKOZKOD3.FieldName = "STKOZKOD3"
        Me.colSTKOZKOD3.Name = "colSTKOZKOD3"
        Me.colSTKOZKOD3.OptionsColumn.AllowEdit = False
        Me.colSTKOZKOD3.Width = 64
        '
        'colSTKOZKOD4
        '
        Me.colSTKOZKOD4.Caption = "Özel Kod 4"
        Me.colSTKOZKOD4.FieldName = "STKOZKOD4"
        Me.colSTKOZKOD4.Name = "colSTKOZKOD4"
        Me.colSTKOZKOD4.OptionsColumn.AllowEdit = False
        Me.colSTKOZKOD4.Width = 64
        '
        'colSTKOZKOD5
        '
        Me.colSTKOZKOD5.Caption = "Özel Kod 5"
        Me.colSTKOZKOD5.FieldName = "STKOZKOD5"
        Me.colSTKOZKOD5.Name = "colSTKOZKOD5"
        Me.colSTKOZKOD5.OptionsColumn.AllowEdit = False
        Me.colSTKOZKOD5.Width = 64
        '
        'colDEPSTKBAKIYE
        '
        Me.colDEPSTKBAKIYE.Caption = "Depo Bakiye"
        Me.colDEPSTKBAKIYE.FieldName = "DEPSTKBAKIYE"
        Me.colDEPSTKBAKIYE.Name = "colDEPSTKBAKIYE"
        Me.colDEPSTKBAKIYE.OptionsColumn.AllowEdit = False
        Me.colDEPSTKBAKIYE.Visible = True
        Me.colDEPSTKBAKIYE.VisibleIndex = 6
        Me.colDEPSTKBAKIYE.Width = 81
        '
        'colSTKACIK1
        '
        Me.colSTKACIK1.Caption = "Açıklama 1"
        Me.colSTKACIK1.FieldName = "STKACIK1"
        Me.colSTKACIK1.Name = "colSTKACIK1"
        Me.colSTKACIK1.OptionsColumn.AllowEdit = False
        Me.colSTKACIK1.Width = 63
        '
        'colSTKACIK2
        '
        Me.colSTKACIK2.Caption = "Açıklama 2"
        Me.colSTKACIK2.FieldName = "STKACIK2"
        Me.colSTKACIK2.Name = "colSTKACIK2"
        Me.colSTKACIK2.OptionsColumn.AllowEdit = False
        Me.colSTKACIK2.Width = 63
        '
        'colSTKACIK3
        '
        Me.colSTKACIK3.Caption = "Açıklama 3"
        Me.colSTKACIK3.FieldName = "STKACIK3"
        Me.colSTKACIK3.Name = "colSTKACIK3"
        Me.colSTKACIK3.OptionsColumn.AllowEdit = False
        Me.colSTKACIK3.Width = 63
        '
        'colSTKACIK4
        '
        Me.colSTKACIK4.Caption = "Açıklama 4"
        Me.colSTKACIK4.FieldName = "STKACIK4"
        Me.colSTKACIK4.Name = "colSTKACIK4"
        Me.colSTKACIK4.OptionsColumn.AllowEdit = False
        Me.colSTKACIK4.Width = 63
        '
        'colSTKACIK5
        '
        Me.colSTKACIK5.Caption = "Açıklama 5"
        Me.colSTKACIK5.FieldName = "STKACIK5"
        Me.colSTKACIK5.Name = "colSTKACIK5"
        Me.colSTKACIK5.OptionsColumn.AllowEdit = False
        Me.colSTKACIK5.Width = 63
        '
        'colSTKKRITIKSEVIYE
        '
        Me.colSTKKRITIKSEVIYE.Caption = "Sinyal Seviyesi"
        Me.colSTKKRITIKSEVIYE.FieldName = "STKKRITIKSEVIYE"
        Me.colSTKKRITIKSEVIYE.Name = "colSTKKRITIKSEVIYE"
        Me.colSTKKRITIKSEVIYE.OptionsColumn.AllowEdit = False
        Me.colSTKKRITIKSEVIYE.Visible = True
        Me.colSTKKRITIKSEVIYE.VisibleIndex = 9
        Me.colSTKKRITIKSEVIYE.Width = 83
        '
        'colSTKOPTIMALSEVIYE
        '
        Me.colSTKOPTIMALSEVIYE.Caption = "Optimal Seviye"
        Me.colSTKOPTIMALSEVIYE.FieldName = "STKOPTIMALSEVIYE"
        Me.colSTKOPTIMALSEVIYE.Name = "colSTKOPTIMALSEVIYE"
        Me.colSTKOPTIMALSEVIYE.OptionsColumn.AllowEdit = False
        Me.colSTKOPTIMALSEVIYE.Visible = True
        Me.colSTKOPTIMALSEVIYE.VisibleIndex = 10
        Me.colSTKOPTIMALSEVIYE.Width = 84
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Reyon Kodu"
        Me.GridColumn18.FieldName = "STKREYKODU"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 11
        Me.GridColumn18.Width = 71
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Raf Kodu"
        Me.GridColumn19.FieldName = "STKRAFKODU"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 12
        Me.GridColumn19.Width = 57
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Depo Kodu"
        Me.GridColumn20.FieldName = "DEPSTKDEPOKOD"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 1
        Me.GridColumn20.Width = 259
        '
        'colSTKBIRIM
        '
        Me.colSTKBIRIM.Caption = "Birim"
        Me.colSTKBIRIM.FieldName = "STKBIRIM"
        Me.colSTKBIRIM.Name = "colSTKBIRIM"
        Me.colSTKBIRIM.OptionsColumn.AllowEdit = False
        Me.colSTKBIRIM.Visible = True
        Me.colSTKBIRIM.VisibleIndex = 5
        Me.colSTKBIRIM.Width = 62
        '
        'colSTKBIRIM2
        '
        Me.colSTKBIRIM2.Caption = "Birim 2"
        Me.colSTKBIRIM2.FieldName = "STKBIRIM2"
        Me.colSTKBIRIM2.Name = "colSTKBIRIM2"
        Me.colSTKBIRIM2.OptionsColumn.AllowEdit = False
        Me.colSTKBIRIM2.Width = 62
        '
        'colSTKBIRIM3
        '
        Me.colSTKBIRIM3.Caption = "Birim 3"
        Me.colSTKBIRIM3.FieldName = "STKBIRIM3"
        Me.colSTKBIRIM3.Name = "colSTKBIRIM3"
        Me.colSTKBIRIM3.OptionsColumn.AllowEdit = False
        Me.colSTKBIRIM3.Width = 62
        '
        'colSTKBIRIM4
        '
        Me.colSTKBIRIM4.Caption = "Birim 4"
        Me.colSTKBIRIM4.FieldName = "STKBIRIM4"
        Me.colSTKBIRIM4.Name = "colSTKBIRIM4"
        Me.colSTKBIRIM4.OptionsColumn.AllowEdit = False
        Me.colSTKBIRIM4.Width = 62
        '
        'colSTKBIRIM5
        '
        Me.colSTKBIRIM5.Caption = "Birim 5"
        Me.colSTKBIRIM5.FieldName = "STKBIRIM5"
        Me.colSTKBIRIM5.Name = "colSTKBIRIM5"
        Me.colSTKBIRIM5.OptionsColumn.AllowEdit = False
        Me.colSTKBIRIM5.Width = 62
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Son Hareket Tarihi"
        Me.GridColumn10.FieldName = "SONHARTAR"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 13
        Me.GridColumn10.Width = 101
        '
        'colDEPSTKBAKIYE2
        '
        Me.colDEPSTKBAKIYE2.Caption = "Depo Bakiye 2"
        Me.colDEPSTKBAKIYE2.FieldName = "DEPSTKBAKIYE2"
        Me.colDEPSTKBAKIYE2.Name = "colDEPSTKBAKIYE2"
        Me.colDEPSTKBAKIYE2.Visible = True
        Me.colDEPSTKBAKIYE2.VisibleIndex = 7
        Me.colDEPSTKBAKIYE2.Width = 90
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Kategori 1"
        Me.GridColumn5.FieldName = "KATEGORI1"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Kategori 2"
        Me.GridColumn6.FieldName = "KATEGORI2"
        Me.GridColumn6.Name = "GridColumn6"
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Kategori 3"
        Me.GridColumn7.FieldName = "KATEGORI3"
        Me.GridColumn7.Name = "GridColumn7"
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Kategori 4"
        Me.GridColumn8.FieldName = "KATEGORI4"
        Me.GridColumn8.Name = "GridColumn8"
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Kategori 5"
        Me.GridColumn9.FieldName = "KATEGORI5"
        Me.GridColumn9.Name = "GridColumn9"
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Kategori 6"
        Me.GridColumn11.FieldName = "KATEGORI6"
        Me.GridColumn11.Name = "GridColumn11"
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Kategori 7"
        Me.GridColumn12.FieldName = "KATEGORI7"
        Me.GridColumn12.Name = "GridColumn12"
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Kategori 8"
        Me.GridColumn13.FieldName = "KATEGORI8"
        Me.GridColumn13.Name = "GridColumn13"
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Kategori 9"
        Me.GridColumn14.FieldName = "KATEGORI9"
        Me.GridColumn14.Name = "GridColumn14"
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Kategori 10"
        Me.GridColumn15.FieldName = "KATEGORI10"
        Me.GridColumn15.Name = "GridColumn15"
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Stok Grup Kodu"
        Me.GridColumn16.FieldName = "STKGRUPKOD"
        Me.GridColumn16.Name = "GridColumn16"
        '
        'colDEPSTKBAKIYE3
        '
        Me.colDEPSTKBAKIYE3.Caption = "Depo Bakiye 3"
        Me.colDEPSTKBAKIYE3.FieldName = "DEPSTKBAKIYE3"
        Me.colDEPSTKBAKIYE3.Name = "colDEPSTKBAKIYE3"
        Me.colDEPSTKBAKIYE3.Visible = True
        Me.colDEPSTKBAKIYE3.VisibleIndex = 8
        '
        'GrpDepoPartileri
        '
        Me.GrpDepoPartileri.CaptionImageOptions.Image = CType(resources.GetObject("GrpDepoPartileri.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GrpDepoPartileri.Controls.Add(Me.GridControlDepoPartileri)
        Me.GrpDepoPartileri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpDepoPartileri.Location = New System.Drawing.Point(0, 0)
        Me.GrpDepoPartileri.Name = "GrpDepoPartileri"
        Me.GrpDepoPartileri.Size = New System.Drawing.Size(1355, 260)
        Me.GrpDepoPartileri.TabIndex = 0
        Me.GrpDepoPartileri.Text = "Depodaki Partiler - Stok seçiniz"
        '
        'GridControlDepoPartileri
        '
        Me.GridControlDepoPartileri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlDepoPartileri.Location = New System.Drawing.Point(2, 22)
        Me.GridControlDepoPartileri.MainView = Me.GridViewDepoPartileri
        Me.GridControlDepoPartileri.Name = "GridControlDepoPartileri"
        Me.GridControlDepoPartileri.Size = New System.Drawing.Size(1351, 236)
        Me.GridControlDepoPartileri.TabIndex = 0
        Me.GridControlDepoPartileri.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDepoPartileri})
        '
        'GridViewDepoPartileri
        '
        Me.GridViewDepoPartileri.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDepoPartiNo, Me.colDepoPartiAciklama, Me.colDepoPartiStokCinsi, Me.colDepoPartiBirim, Me.colDepoPartiGirisMiktar, Me.colDepoPartiCikisMiktar, Me.colDepoPartiBakiye, Me.colDepoPartiBirim2, Me.colDepoPartiBakiye2, Me.colDepoPartiSonHarTar, Me.colDepoPARTIBASTAR, Me.colDepoPARTIBITTAR, Me.colDepoPARTIKAYPROG, Me.colDepoPARTIKAYKOD, Me.colDepoPARTIACIKLAMA1, Me.colDepoPARTIACIKLAMA2, Me.colDepoPARTIACIKLAMA3, Me.colDepoPARTIACIKLAMA4, Me.colDepoPARTIACIKLAMA5, Me.colDepoPARTIOZKOD1, Me.colDepoPARTIOZKOD2, Me.colDepoPARTIOZKOD3, Me.colDepoPARTIOZKOD4, Me.colDepoPARTIOZKOD5, Me.colDepoKartPARTIBAKIYE, Me.colDepoKartPARTIBAKIYE2, Me.colDepoPARTIBAKIYE3, Me.colDepoPARTIBAKIYE4, Me.colDepoPARTIBAKIYE5, Me.colDepoPARTIRB1, Me.colDepoPARTIRB2, Me.colDepoPARTIRB3, Me.colDepoPARTIRB4, Me.colDepoPARTIRB5, Me.colDepoPARTIEBTEN, Me.colDepoPARTIEBTBOY, Me.colDepoPARTIEBTYUK, Me.colDepoPARTIEBTHCM, Me.colDepoPARTIEBTAGR, Me.colDepoPARTIDEPKOD, Me.colDepoPARTISATFLAG, Me.colDepoPARTICALFLAG, Me.colDepoPARTINOT1, Me.colDepoPARTINOT2, Me.colDepoPARTINOT3, Me.colDepoPARTINOT4, Me.colDepoPARTINOT5, Me.colDepoPARTINOT6, Me.colDepoPARTINOT7, Me.colDepoPARTINOT8, Me.colDepoPARTINOT9, Me.colDepoPARTINOT10, Me.colDepoPARTINOT11, Me.colDepoPARTINOT12, Me.colDepoPARTINOT13, Me.colDepoPARTINOT14, Me.colDepoPARTINOT15, Me.colDepoPARTINOT16, Me.colDepoPARTINOT17, Me.colDepoPARTINOT18, Me.colDepoPARTINOT19, Me.colDepoPARTINOT20, Me.colDepoPARTINOT21, Me.colDepoPARTINOT22, Me.colDepoPARTINOT23, Me.colDepoPARTINOT24, Me.colDepoPARTINOT25, Me.colDepoPARTINOT26, Me.colDepoPARTINOT27, Me.colDepoPARTINOT28, Me.colDepoPARTINOT29, Me.colDepoPARTINOT30})
        Me.GridViewDepoPartileri.GridControl = Me.GridControlDepoPartileri
        Me.GridViewDepoPartileri.Name = "GridViewDepoPartileri"
        Me.GridViewDepoPartileri.OptionsBehavior.AutoPopulateColumns = False
        Me.GridViewDepoPartileri.OptionsBehavior.Editable = False
        Me.GridViewDepoPartileri.OptionsBehavior.ReadOnly = True
        Me.GridViewDepoPartileri.OptionsDetail.EnableMasterViewMode = False
        Me.GridViewDepoPartileri.OptionsView.ColumnAutoWidth = False
        Me.GridViewDepoPartileri.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewDepoPartileri.OptionsView.ShowAutoFilterRow = True
        Me.GridViewDepoPartileri.OptionsView.ShowFooter = True
        Me.GridViewDepoPartileri.OptionsView.ShowGroupPanel = False
        '
        'colDepoPartiNo
        '
        Me.colDepoPartiNo.Caption = "Parti No"
        Me.colDepoPartiNo.FieldName = "PARTIKOD"
        Me.colDepoPartiNo.Name = "colDepoPartiNo"
        Me.colDepoPartiNo.OptionsColumn.AllowEdit = False
        Me.colDepoPartiNo.Visible = True
        Me.colDepoPartiNo.VisibleIndex = 0
        Me.colDepoPartiNo.Width = 160
        '
        'colDepoPartiAciklama
        '
        Me.colDepoPartiAciklama.Caption = "Parti Açıklaması"
        Me.colDepoPartiAciklama.FieldName = "PARTIACIKLAMA"
        Me.colDepoPartiAciklama.Name = "colDepoPartiAciklama"
        Me.colDepoPartiAciklama.OptionsColumn.AllowEdit = False
        Me.colDepoPartiAciklama.Visible = True
        Me.colDepoPartiAciklama.VisibleIndex = 1
        Me.colDepoPartiAciklama.Width = 260
        '
        'colDepoPartiStokCinsi
        '
        Me.colDepoPartiStokCinsi.Caption = "Stok Cinsi"
        Me.colDepoPartiStokCinsi.FieldName = "STKCINSI"
        Me.colDepoPartiStokCinsi.Name = "colDepoPartiStokCinsi"
        Me.colDepoPartiStokCinsi.OptionsColumn.AllowEdit = False
        Me.colDepoPartiStokCinsi.Visible = True
        Me.colDepoPartiStokCinsi.VisibleIndex = 2
        Me.colDepoPartiStokCinsi.Width = 225
        '
        'colDepoPartiBirim
        '
        Me.colDepoPartiBirim.Caption = "Birim"
        Me.colDepoPartiBirim.FieldName = "BIRIM"
        Me.colDepoPartiBirim.Name = "colDepoPartiBirim"
        Me.colDepoPartiBirim.OptionsColumn.AllowEdit = False
        Me.colDepoPartiBirim.Visible = True
        Me.colDepoPartiBirim.VisibleIndex = 3
        Me.colDepoPartiBirim.Width = 65
        '
        'colDepoPartiGirisMiktar
        '
        Me.colDepoPartiGirisMiktar.Caption = "Giriş Miktarı"
        Me.colDepoPartiGirisMiktar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDepoPartiGirisMiktar.FieldName = "GIRISMIKTAR"
        Me.colDepoPartiGirisMiktar.Name = "colDepoPartiGirisMiktar"
        Me.colDepoPartiGirisMiktar.OptionsColumn.AllowEdit = False
        Me.colDepoPartiGirisMiktar.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.colDepoPartiGirisMiktar.Visible = True
        Me.colDepoPartiGirisMiktar.VisibleIndex = 4
        Me.colDepoPartiGirisMiktar.Width = 115
        '
        'colDepoPartiCikisMiktar
        '
        Me.colDepoPartiCikisMiktar.Caption = "Çıkış Miktarı"
        Me.colDepoPartiCikisMiktar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDepoPartiCikisMiktar.FieldName = "CIKISMIKTAR"
        Me.colDepoPartiCikisMiktar.Name = "colDepoPartiCikisMiktar"
        Me.colDepoPartiCikisMiktar.OptionsColumn.AllowEdit = False
        Me.colDepoPartiCikisMiktar.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.colDepoPartiCikisMiktar.Visible = True
        Me.colDepoPartiCikisMiktar.VisibleIndex = 5
        Me.colDepoPartiCikisMiktar.Width = 115
        '
        'colDepoPartiBakiye
        '
        Me.colDepoPartiBakiye.Caption = "Parti Bakiyesi"
        Me.colDepoPartiBakiye.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDepoPartiBakiye.FieldName = "BAKIYE"
        Me.colDepoPartiBakiye.Name = "colDepoPartiBakiye"
        Me.colDepoPartiBakiye.OptionsColumn.AllowEdit = False
        Me.colDepoPartiBakiye.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.colDepoPartiBakiye.Visible = True
        Me.colDepoPartiBakiye.VisibleIndex = 6
        Me.colDepoPartiBakiye.Width = 155
        '
        'colDepoPartiBirim2
        '
        Me.colDepoPartiBirim2.Caption = "Birim 2"
        Me.colDepoPartiBirim2.FieldName = "BIRIM2"
        Me.colDepoPartiBirim2.Name = "colDepoPartiBirim2"
        Me.colDepoPartiBirim2.OptionsColumn.AllowEdit = False
        Me.colDepoPartiBirim2.Visible = True
        Me.colDepoPartiBirim2.VisibleIndex = 7
        Me.colDepoPartiBirim2.Width = 65
        '
        'colDepoPartiBakiye2
        '
        Me.colDepoPartiBakiye2.Caption = "Parti Bakiyesi 2"
        Me.colDepoPartiBakiye2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDepoPartiBakiye2.FieldName = "BAKIYE2"
        Me.colDepoPartiBakiye2.Name = "colDepoPartiBakiye2"
        Me.colDepoPartiBakiye2.OptionsColumn.AllowEdit = False
        Me.colDepoPartiBakiye2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.colDepoPartiBakiye2.Visible = True
        Me.colDepoPartiBakiye2.VisibleIndex = 8
        Me.colDepoPartiBakiye2.Width = 170
        '
        'colDepoPartiSonHarTar
        '
        Me.colDepoPartiSonHarTar.Caption = "Son Hareket Tarihi"
        Me.colDepoPartiSonHarTar.DisplayFormat.FormatString = "d"
        Me.colDepoPartiSonHarTar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDepoPartiSonHarTar.FieldName = "SONHARTAR"
        Me.colDepoPartiSonHarTar.Name = "colDepoPartiSonHarTar"
        Me.colDepoPartiSonHarTar.OptionsColumn.AllowEdit = False
        Me.colDepoPartiSonHarTar.Visible = True
        Me.colDepoPartiSonHarTar.VisibleIndex = 9
        Me.colDepoPartiSonHarTar.Width = 125
        '
        'colDepoPARTIBASTAR
        '
        Me.colDepoPARTIBASTAR.Caption = "Başlangıç Tarihi"
        Me.colDepoPARTIBASTAR.DisplayFormat.FormatString = "d"
        Me.colDepoPARTIBASTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDepoPARTIBASTAR.FieldName = "PARTIBASTAR"
        Me.colDepoPARTIBASTAR.Name = "colDepoPARTIBASTAR"
        Me.colDepoPARTIBASTAR.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIBASTAR.Visible = True
        Me.colDepoPARTIBASTAR.VisibleIndex = 10
        Me.colDepoPARTIBASTAR.Width = 115
        '
        'colDepoPARTIBITTAR
        '
        Me.colDepoPARTIBITTAR.Caption = "Bitiş Tarihi"
        Me.colDepoPARTIBITTAR.DisplayFormat.FormatString = "d"
        Me.colDepoPARTIBITTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDepoPARTIBITTAR.FieldName = "PARTIBITTAR"
        Me.colDepoPARTIBITTAR.Name = "colDepoPARTIBITTAR"
        Me.colDepoPARTIBITTAR.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIBITTAR.Visible = True
        Me.colDepoPARTIBITTAR.VisibleIndex = 11
        Me.colDepoPARTIBITTAR.Width = 115
        '
        'colDepoPARTIKAYPROG
        '
        Me.colDepoPARTIKAYPROG.Caption = "Kayıt Modülü"
        Me.colDepoPARTIKAYPROG.FieldName = "PARTIKAYPROG"
        Me.colDepoPARTIKAYPROG.Name = "colDepoPARTIKAYPROG"
        Me.colDepoPARTIKAYPROG.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIKAYPROG.Width = 115
        '
        'colDepoPARTIKAYKOD
        '
        Me.colDepoPARTIKAYKOD.Caption = "Bağlı Stok Kodu"
        Me.colDepoPARTIKAYKOD.FieldName = "PARTIKAYKOD"
        Me.colDepoPARTIKAYKOD.Name = "colDepoPARTIKAYKOD"
        Me.colDepoPARTIKAYKOD.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIKAYKOD.Width = 150
        '
        'colDepoPARTIACIKLAMA1
        '
        Me.colDepoPARTIACIKLAMA1.Caption = "Açıklama 1"
        Me.colDepoPARTIACIKLAMA1.FieldName = "PARTIACIKLAMA1"
        Me.colDepoPARTIACIKLAMA1.Name = "colDepoPARTIACIKLAMA1"
        Me.colDepoPARTIACIKLAMA1.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIACIKLAMA1.Visible = True
        Me.colDepoPARTIACIKLAMA1.VisibleIndex = 12
        Me.colDepoPARTIACIKLAMA1.Width = 180
        '
        'colDepoPARTIACIKLAMA2
        '
        Me.colDepoPARTIACIKLAMA2.Caption = "Açıklama 2"
        Me.colDepoPARTIACIKLAMA2.FieldName = "PARTIACIKLAMA2"
        Me.colDepoPARTIACIKLAMA2.Name = "colDepoPARTIACIKLAMA2"
        Me.colDepoPARTIACIKLAMA2.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIACIKLAMA2.Width = 180
        '
        'colDepoPARTIACIKLAMA3
        '
        Me.colDepoPARTIACIKLAMA3.Caption = "Açıklama 3"
        Me.colDepoPARTIACIKLAMA3.FieldName = "PARTIACIKLAMA3"
        Me.colDepoPARTIACIKLAMA3.Name = "colDepoPARTIACIKLAMA3"
        Me.colDepoPARTIACIKLAMA3.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIACIKLAMA3.Width = 180
        '
        'colDepoPARTIACIKLAMA4
        '
        Me.colDepoPARTIACIKLAMA4.Caption = "Açıklama 4"
        Me.colDepoPARTIACIKLAMA4.FieldName = "PARTIACIKLAMA4"
        Me.colDepoPARTIACIKLAMA4.Name = "colDepoPARTIACIKLAMA4"
        Me.colDepoPARTIACIKLAMA4.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIACIKLAMA4.Width = 180
        '
        'colDepoPARTIACIKLAMA5
        '
        Me.colDepoPARTIACIKLAMA5.Caption = "Açıklama 5"
        Me.colDepoPARTIACIKLAMA5.FieldName = "PARTIACIKLAMA5"
        Me.colDepoPARTIACIKLAMA5.Name = "colDepoPARTIACIKLAMA5"
        Me.colDepoPARTIACIKLAMA5.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIACIKLAMA5.Width = 180
        '
        'colDepoPARTIOZKOD1
        '
        Me.colDepoPARTIOZKOD1.Caption = "Özel Kod 1"
        Me.colDepoPARTIOZKOD1.FieldName = "PARTIOZKOD1"
        Me.colDepoPARTIOZKOD1.Name = "colDepoPARTIOZKOD1"
        Me.colDepoPARTIOZKOD1.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIOZKOD1.Visible = True
        Me.colDepoPARTIOZKOD1.VisibleIndex = 13
        Me.colDepoPARTIOZKOD1.Width = 115
        '
        'colDepoPARTIOZKOD2
        '
        Me.colDepoPARTIOZKOD2.Caption = "Özel Kod 2"
        Me.colDepoPARTIOZKOD2.FieldName = "PARTIOZKOD2"
        Me.colDepoPARTIOZKOD2.Name = "colDepoPARTIOZKOD2"
        Me.colDepoPARTIOZKOD2.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIOZKOD2.Width = 115
        '
        'colDepoPARTIOZKOD3
        '
        Me.colDepoPARTIOZKOD3.Caption = "Özel Kod 3"
        Me.colDepoPARTIOZKOD3.FieldName = "PARTIOZKOD3"
        Me.colDepoPARTIOZKOD3.Name = "colDepoPARTIOZKOD3"
        Me.colDepoPARTIOZKOD3.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIOZKOD3.Width = 115
        '
        'colDepoPARTIOZKOD4
        '
        Me.colDepoPARTIOZKOD4.Caption = "Özel Kod 4"
        Me.colDepoPARTIOZKOD4.FieldName = "PARTIOZKOD4"
        Me.colDepoPARTIOZKOD4.Name = "colDepoPARTIOZKOD4"
        Me.colDepoPARTIOZKOD4.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIOZKOD4.Width = 115
        '
        'colDepoPARTIOZKOD5
        '
        Me.colDepoPARTIOZKOD5.Caption = "Özel Kod 5"
        Me.colDepoPARTIOZKOD5.FieldName = "PARTIOZKOD5"
        Me.colDepoPARTIOZKOD5.Name = "colDepoPARTIOZKOD5"
        Me.colDepoPARTIOZKOD5.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIOZKOD5.Width = 115
        '
        'colDepoKartPARTIBAKIYE
        '
        Me.colDepoKartPARTIBAKIYE.Caption = "Kart Bakiyesi"
        Me.colDepoKartPARTIBAKIYE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDepoKartPARTIBAKIYE.FieldName = "PARTIBAKIYE"
        Me.colDepoKartPARTIBAKIYE.Name = "colDepoKartPARTIBAKIYE"
        Me.colDepoKartPARTIBAKIYE.OptionsColumn.AllowEdit = False
        Me.colDepoKartPARTIBAKIYE.Width = 115
        '
        'colDepoKartPARTIBAKIYE2
        '
        Me.colDepoKartPARTIBAKIYE2.Caption = "Kart Bakiyesi 2"
        Me.colDepoKartPARTIBAKIYE2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDepoKartPARTIBAKIYE2.FieldName = "PARTIBAKIYE2"
        Me.colDepoKartPARTIBAKIYE2.Name = "colDepoKartPARTIBAKIYE2"
        Me.colDepoKartPARTIBAKIYE2.OptionsColumn.AllowEdit = False
        Me.colDepoKartPARTIBAKIYE2.Width = 115
        '
        'colDepoPARTIBAKIYE3
        '
        Me.colDepoPARTIBAKIYE3.Caption = "Kart Bakiyesi 3"
        Me.colDepoPARTIBAKIYE3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDepoPARTIBAKIYE3.FieldName = "PARTIBAKIYE3"
        Me.colDepoPARTIBAKIYE3.Name = "colDepoPARTIBAKIYE3"
        Me.colDepoPARTIBAKIYE3.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIBAKIYE3.Width = 115
        '
        'colDepoPARTIBAKIYE4
        '
        Me.colDepoPARTIBAKIYE4.Caption = "Kart Bakiyesi 4"
        Me.colDepoPARTIBAKIYE4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDepoPARTIBAKIYE4.FieldName = "PARTIBAKIYE4"
        Me.colDepoPARTIBAKIYE4.Name = "colDepoPARTIBAKIYE4"
        Me.colDepoPARTIBAKIYE4.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIBAKIYE4.Width = 115
        '
        'colDepoPARTIBAKIYE5
        '
        Me.colDepoPARTIBAKIYE5.Caption = "Kart Bakiyesi 5"
        Me.colDepoPARTIBAKIYE5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDepoPARTIBAKIYE5.FieldName = "PARTIBAKIYE5"
        Me.colDepoPARTIBAKIYE5.Name = "colDepoPARTIBAKIYE5"
        Me.colDepoPARTIBAKIYE5.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIBAKIYE5.Width = 115
        '
        'colDepoPARTIRB1
        '
        Me.colDepoPARTIRB1.Caption = "RB 1"
        Me.colDepoPARTIRB1.FieldName = "PARTIRB1"
        Me.colDepoPARTIRB1.Name = "colDepoPARTIRB1"
        Me.colDepoPARTIRB1.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIRB1.Width = 115
        '
        'colDepoPARTIRB2
        '
        Me.colDepoPARTIRB2.Caption = "RB 2"
        Me.colDepoPARTIRB2.FieldName = "PARTIRB2"
        Me.colDepoPARTIRB2.Name = "colDepoPARTIRB2"
        Me.colDepoPARTIRB2.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIRB2.Width = 115
        '
        'colDepoPARTIRB3
        '
        Me.colDepoPARTIRB3.Caption = "RB 3"
        Me.colDepoPARTIRB3.FieldName = "PARTIRB3"
        Me.colDepoPARTIRB3.Name = "colDepoPARTIRB3"
        Me.colDepoPARTIRB3.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIRB3.Width = 115
        '
        'colDepoPARTIRB4
        '
        Me.colDepoPARTIRB4.Caption = "RB 4"
        Me.colDepoPARTIRB4.FieldName = "PARTIRB4"
        Me.colDepoPARTIRB4.Name = "colDepoPARTIRB4"
        Me.colDepoPARTIRB4.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIRB4.Width = 115
        '
        'colDepoPARTIRB5
        '
        Me.colDepoPARTIRB5.Caption = "RB 5"
        Me.colDepoPARTIRB5.FieldName = "PARTIRB5"
        Me.colDepoPARTIRB5.Name = "colDepoPARTIRB5"
        Me.colDepoPARTIRB5.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIRB5.Width = 115
        '
        'colDepoPARTIEBTEN
        '
        Me.colDepoPARTIEBTEN.Caption = "En"
        Me.colDepoPARTIEBTEN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDepoPARTIEBTEN.FieldName = "PARTIEBTEN"
        Me.colDepoPARTIEBTEN.Name = "colDepoPARTIEBTEN"
        Me.colDepoPARTIEBTEN.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIEBTEN.Width = 115
        '
        'colDepoPARTIEBTBOY
        '
        Me.colDepoPARTIEBTBOY.Caption = "Boy"
        Me.colDepoPARTIEBTBOY.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDepoPARTIEBTBOY.FieldName = "PARTIEBTBOY"
        Me.colDepoPARTIEBTBOY.Name = "colDepoPARTIEBTBOY"
        Me.colDepoPARTIEBTBOY.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIEBTBOY.Width = 115
        '
        'colDepoPARTIEBTYUK
        '
        Me.colDepoPARTIEBTYUK.Caption = "Yükseklik"
        Me.colDepoPARTIEBTYUK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDepoPARTIEBTYUK.FieldName = "PARTIEBTYUK"
        Me.colDepoPARTIEBTYUK.Name = "colDepoPARTIEBTYUK"
        Me.colDepoPARTIEBTYUK.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIEBTYUK.Width = 115
        '
        'colDepoPARTIEBTHCM
        '
        Me.colDepoPARTIEBTHCM.Caption = "Hacim"
        Me.colDepoPARTIEBTHCM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDepoPARTIEBTHCM.FieldName = "PARTIEBTHCM"
        Me.colDepoPARTIEBTHCM.Name = "colDepoPARTIEBTHCM"
        Me.colDepoPARTIEBTHCM.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIEBTHCM.Width = 115
        '
        'colDepoPARTIEBTAGR
        '
        Me.colDepoPARTIEBTAGR.Caption = "Ağırlık"
        Me.colDepoPARTIEBTAGR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDepoPARTIEBTAGR.FieldName = "PARTIEBTAGR"
        Me.colDepoPARTIEBTAGR.Name = "colDepoPARTIEBTAGR"
        Me.colDepoPARTIEBTAGR.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIEBTAGR.Width = 115
        '
        'colDepoPARTIDEPKOD
        '
        Me.colDepoPARTIDEPKOD.Caption = "Parti Kartı Depo Kodu"
        Me.colDepoPARTIDEPKOD.FieldName = "PARTIDEPKOD"
        Me.colDepoPARTIDEPKOD.Name = "colDepoPARTIDEPKOD"
        Me.colDepoPARTIDEPKOD.OptionsColumn.AllowEdit = False
        Me.colDepoPARTIDEPKOD.Width = 150
        '
        'colDepoPARTISATFLAG
        '
        Me.colDepoPARTISATFLAG.Caption = "Satış Durumu"
        Me.colDepoPARTISATFLAG.FieldName = "PARTISATFLAG"
        Me.colDepoPARTISATFLAG.Name = "colDepoPARTISATFLAG"
        Me.colDepoPARTISATFLAG.OptionsColumn.AllowEdit = False
        Me.colDepoPARTISATFLAG.Width = 115
        '
        'colDepoPARTICALFLAG
        '
        Me.colDepoPARTICALFLAG.Caption = "Çalışma Durumu"
        Me.colDepoPARTICALFLAG.FieldName = "PARTICALFLAG"
        Me.colDepoPARTICALFLAG.Name = "colDepoPARTICALFLAG"
        Me.colDepoPARTICALFLAG.OptionsColumn.AllowEdit = False
        Me.colDepoPARTICALFLAG.Width = 115
        '
        'colDepoPARTINOT1
        '
        Me.colDepoPARTINOT1.Caption = "Not 1"
        Me.colDepoPARTINOT1.FieldName = "PARTINOT1"
        Me.colDepoPARTINOT1.Name = "colDepoPARTINOT1"
        Me.colDepoPARTINOT1.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT1.Width = 180
        '
        'colDepoPARTINOT2
        '
        Me.colDepoPARTINOT2.Caption = "Not 2"
        Me.colDepoPARTINOT2.FieldName = "PARTINOT2"
        Me.colDepoPARTINOT2.Name = "colDepoPARTINOT2"
        Me.colDepoPARTINOT2.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT2.Width = 180
        '
        'colDepoPARTINOT3
        '
        Me.colDepoPARTINOT3.Caption = "Not 3"
        Me.colDepoPARTINOT3.FieldName = "PARTINOT3"
        Me.colDepoPARTINOT3.Name = "colDepoPARTINOT3"
        Me.colDepoPARTINOT3.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT3.Width = 180
        '
        'colDepoPARTINOT4
        '
        Me.colDepoPARTINOT4.Caption = "Not 4"
        Me.colDepoPARTINOT4.FieldName = "PARTINOT4"
        Me.colDepoPARTINOT4.Name = "colDepoPARTINOT4"
        Me.colDepoPARTINOT4.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT4.Width = 180
        '
        'colDepoPARTINOT5
        '
        Me.colDepoPARTINOT5.Caption = "Not 5"
        Me.colDepoPARTINOT5.FieldName = "PARTINOT5"
        Me.colDepoPARTINOT5.Name = "colDepoPARTINOT5"
        Me.colDepoPARTINOT5.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT5.Width = 180
        '
        'colDepoPARTINOT6
        '
        Me.colDepoPARTINOT6.Caption = "Not 6"
        Me.colDepoPARTINOT6.FieldName = "PARTINOT6"
        Me.colDepoPARTINOT6.Name = "colDepoPARTINOT6"
        Me.colDepoPARTINOT6.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT6.Width = 180
        '
        'colDepoPARTINOT7
        '
        Me.colDepoPARTINOT7.Caption = "Not 7"
        Me.colDepoPARTINOT7.FieldName = "PARTINOT7"
        Me.colDepoPARTINOT7.Name = "colDepoPARTINOT7"
        Me.colDepoPARTINOT7.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT7.Width = 180
        '
        'colDepoPARTINOT8
        '
        Me.colDepoPARTINOT8.Caption = "Not 8"
        Me.colDepoPARTINOT8.FieldName = "PARTINOT8"
        Me.colDepoPARTINOT8.Name = "colDepoPARTINOT8"
        Me.colDepoPARTINOT8.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT8.Width = 180
        '
        'colDepoPARTINOT9
        '
        Me.colDepoPARTINOT9.Caption = "Not 9"
        Me.colDepoPARTINOT9.FieldName = "PARTINOT9"
        Me.colDepoPARTINOT9.Name = "colDepoPARTINOT9"
        Me.colDepoPARTINOT9.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT9.Width = 180
        '
        'colDepoPARTINOT10
        '
        Me.colDepoPARTINOT10.Caption = "Not 10"
        Me.colDepoPARTINOT10.FieldName = "PARTINOT10"
        Me.colDepoPARTINOT10.Name = "colDepoPARTINOT10"
        Me.colDepoPARTINOT10.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT10.Width = 180
        '
        'colDepoPARTINOT11
        '
        Me.colDepoPARTINOT11.Caption = "Not 11"
        Me.colDepoPARTINOT11.FieldName = "PARTINOT11"
        Me.colDepoPARTINOT11.Name = "colDepoPARTINOT11"
        Me.colDepoPARTINOT11.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT11.Width = 180
        '
        'colDepoPARTINOT12
        '
        Me.colDepoPARTINOT12.Caption = "Not 12"
        Me.colDepoPARTINOT12.FieldName = "PARTINOT12"
        Me.colDepoPARTINOT12.Name = "colDepoPARTINOT12"
        Me.colDepoPARTINOT12.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT12.Width = 180
        '
        'colDepoPARTINOT13
        '
        Me.colDepoPARTINOT13.Caption = "Not 13"
        Me.colDepoPARTINOT13.FieldName = "PARTINOT13"
        Me.colDepoPARTINOT13.Name = "colDepoPARTINOT13"
        Me.colDepoPARTINOT13.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT13.Width = 180
        '
        'colDepoPARTINOT14
        '
        Me.colDepoPARTINOT14.Caption = "Not 14"
        Me.colDepoPARTINOT14.FieldName = "PARTINOT14"
        Me.colDepoPARTINOT14.Name = "colDepoPARTINOT14"
        Me.colDepoPARTINOT14.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT14.Width = 180
        '
        'colDepoPARTINOT15
        '
        Me.colDepoPARTINOT15.Caption = "Not 15"
        Me.colDepoPARTINOT15.FieldName = "PARTINOT15"
        Me.colDepoPARTINOT15.Name = "colDepoPARTINOT15"
        Me.colDepoPARTINOT15.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT15.Width = 180
        '
        'colDepoPARTINOT16
        '
        Me.colDepoPARTINOT16.Caption = "Not 16"
        Me.colDepoPARTINOT16.FieldName = "PARTINOT16"
        Me.colDepoPARTINOT16.Name = "colDepoPARTINOT16"
        Me.colDepoPARTINOT16.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT16.Width = 180
        '
        'colDepoPARTINOT17
        '
        Me.colDepoPARTINOT17.Caption = "Not 17"
        Me.colDepoPARTINOT17.FieldName = "PARTINOT17"
        Me.colDepoPARTINOT17.Name = "colDepoPARTINOT17"
        Me.colDepoPARTINOT17.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT17.Width = 180
        '
        'colDepoPARTINOT18
        '
        Me.colDepoPARTINOT18.Caption = "Not 18"
        Me.colDepoPARTINOT18.FieldName = "PARTINOT18"
        Me.colDepoPARTINOT18.Name = "colDepoPARTINOT18"
        Me.colDepoPARTINOT18.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT18.Width = 180
        '
        'colDepoPARTINOT19
        '
        Me.colDepoPARTINOT19.Caption = "Not 19"
        Me.colDepoPARTINOT19.FieldName = "PARTINOT19"
        Me.colDepoPARTINOT19.Name = "colDepoPARTINOT19"
        Me.colDepoPARTINOT19.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT19.Width = 180
        '
        'colDepoPARTINOT20
        '
        Me.colDepoPARTINOT20.Caption = "Not 20"
        Me.colDepoPARTINOT20.FieldName = "PARTINOT20"
        Me.colDepoPARTINOT20.Name = "colDepoPARTINOT20"
        Me.colDepoPARTINOT20.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT20.Width = 180
        '
        'colDepoPARTINOT21
        '
        Me.colDepoPARTINOT21.Caption = "Not 21"
        Me.colDepoPARTINOT21.FieldName = "PARTINOT21"
        Me.colDepoPARTINOT21.Name = "colDepoPARTINOT21"
        Me.colDepoPARTINOT21.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT21.Width = 180
        '
        'colDepoPARTINOT22
        '
        Me.colDepoPARTINOT22.Caption = "Not 22"
        Me.colDepoPARTINOT22.FieldName = "PARTINOT22"
        Me.colDepoPARTINOT22.Name = "colDepoPARTINOT22"
        Me.colDepoPARTINOT22.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT22.Width = 180
        '
        'colDepoPARTINOT23
        '
        Me.colDepoPARTINOT23.Caption = "Not 23"
        Me.colDepoPARTINOT23.FieldName = "PARTINOT23"
        Me.colDepoPARTINOT23.Name = "colDepoPARTINOT23"
        Me.colDepoPARTINOT23.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT23.Width = 180
        '
        'colDepoPARTINOT24
        '
        Me.colDepoPARTINOT24.Caption = "Not 24"
        Me.colDepoPARTINOT24.FieldName = "PARTINOT24"
        Me.colDepoPARTINOT24.Name = "colDepoPARTINOT24"
        Me.colDepoPARTINOT24.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT24.Width = 180
        '
        'colDepoPARTINOT25
        '
        Me.colDepoPARTINOT25.Caption = "Not 25"
        Me.colDepoPARTINOT25.FieldName = "PARTINOT25"
        Me.colDepoPARTINOT25.Name = "colDepoPARTINOT25"
        Me.colDepoPARTINOT25.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT25.Width = 180
        '
        'colDepoPARTINOT26
        '
        Me.colDepoPARTINOT26.Caption = "Not 26"
        Me.colDepoPARTINOT26.FieldName = "PARTINOT26"
        Me.colDepoPARTINOT26.Name = "colDepoPARTINOT26"
        Me.colDepoPARTINOT26.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT26.Width = 180
        '
        'colDepoPARTINOT27
        '
        Me.colDepoPARTINOT27.Caption = "Not 27"
        Me.colDepoPARTINOT27.FieldName = "PARTINOT27"
        Me.colDepoPARTINOT27.Name = "colDepoPARTINOT27"
        Me.colDepoPARTINOT27.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT27.Width = 180
        '
        'colDepoPARTINOT28
        '
        Me.colDepoPARTINOT28.Caption = "Not 28"
        Me.colDepoPARTINOT28.FieldName = "PARTINOT28"
        Me.colDepoPARTINOT28.Name = "colDepoPARTINOT28"
        Me.colDepoPARTINOT28.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT28.Width = 180
        '
        'colDepoPARTINOT29
        '
        Me.colDepoPARTINOT29.Caption = "Not 29"
        Me.colDepoPARTINOT29.FieldName = "PARTINOT29"
        Me.colDepoPARTINOT29.Name = "colDepoPARTINOT29"
        Me.colDepoPARTINOT29.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT29.Width = 180
        '
        'colDepoPARTINOT30
        '
        Me.colDepoPARTINOT30.Caption = "Not 30"
        Me.colDepoPARTINOT30.FieldName = "PARTINOT30"
        Me.colDepoPARTINOT30.Name = "colDepoPARTINOT30"
        Me.colDepoPARTINOT30.OptionsColumn.AllowEdit = False
        Me.colDepoPARTINOT30.Width = 180
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.btnTransferEt, Me.btnYazdir, Me.btnPartiYazdir, Me.btnDetayliFiltre})
        Me.BarManager1.MaxItemId = 6
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDetayliFiltre, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTransferEt, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYazdir, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPartiYazdir, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem3, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Yenile"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'btnTransferEt
        '
        Me.btnTransferEt.Caption = "Transfer Et"
        Me.btnTransferEt.Id = 3
        Me.btnTransferEt.ImageOptions.Image = CType(resources.GetObject("btnTransferEt.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTransferEt.Name = "btnTransferEt"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Dışa Ver"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 4
        Me.btnYazdir.ImageOptions.Image = CType(resources.GetObject("btnYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYazdir.Name = "btnYazdir"
        '
        'btnPartiYazdir
        '
        Me.btnPartiYazdir.Caption = "Parti Yazdır"
        Me.btnPartiYazdir.Id = 5
        Me.btnPartiYazdir.ImageOptions.Image = CType(resources.GetObject("btnPartiYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPartiYazdir.Name = "btnPartiYazdir"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Kapat"
        Me.BarButtonItem3.Id = 2
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'btnDetayliFiltre
        '
        Me.btnDetayliFiltre.Caption = "Detaylı Filtre"
        Me.btnDetayliFiltre.Hint = "Detaylı filtreyi aç / kapat"
        Me.btnDetayliFiltre.Id = 60
        Me.btnDetayliFiltre.ImageOptions.Image = CType(resources.GetObject("btnDetayliFiltre.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDetayliFiltre.Name = "btnDetayliFiltre"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1355, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 739)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1355, 0)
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
        Me.barDockControlRight.Location = New System.Drawing.Point(1355, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 706)
        '
        'SplitDetayliFiltre
        '
        Me.SplitDetayliFiltre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitDetayliFiltre.Horizontal = False
        Me.SplitDetayliFiltre.Location = New System.Drawing.Point(0, 87)
        Me.SplitDetayliFiltre.Name = "SplitDetayliFiltre"
        '
        'SplitDetayliFiltre.Panel1
        '
        Me.SplitDetayliFiltre.Panel1.Controls.Add(Me.DetayliFiltre)
        Me.SplitDetayliFiltre.Panel1.MinSize = 100
        '
        'SplitDetayliFiltre.Panel2
        '
        Me.SplitDetayliFiltre.Panel2.Controls.Add(Me.GroupControl2)
        Me.SplitDetayliFiltre.Panel2.MinSize = 200
        Me.SplitDetayliFiltre.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel2
        Me.SplitDetayliFiltre.Size = New System.Drawing.Size(1355, 652)
        Me.SplitDetayliFiltre.SplitterPosition = 200
        Me.SplitDetayliFiltre.TabIndex = 0
        '
        'DetayliFiltre
        '
        Me.DetayliFiltre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetayliFiltre.Location = New System.Drawing.Point(0, 0)
        Me.DetayliFiltre.Name = "DetayliFiltre"
        Me.DetayliFiltre.Size = New System.Drawing.Size(0, 0)
        Me.DetayliFiltre.TabIndex = 0
        '
        'FrmListDepoBakiye
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1355, 739)
        Me.Controls.Add(Me.SplitDetayliFiltre)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmListDepoBakiye.IconOptions.Image"), System.Drawing.Image)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmListDepoBakiye"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Depo Bakiye Listesi"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.txtAra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.SplitDepoPartileri.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitDepoPartileri.Panel1.ResumeLayout(False)
        CType(Me.SplitDepoPartileri.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitDepoPartileri.Panel2.ResumeLayout(False)
        CType(Me.SplitDepoPartileri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitDepoPartileri.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewListDepoBakiye, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpDepoPartileri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDepoPartileri.ResumeLayout(False)
        CType(Me.GridControlDepoPartileri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDepoPartileri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitDetayliFiltre.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitDetayliFiltre.Panel1.ResumeLayout(False)
        CType(Me.SplitDetayliFiltre.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitDetayliFiltre.Panel2.ResumeLayout(False)
        CType(Me.SplitDetayliFiltre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitDetayliFiltre.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
