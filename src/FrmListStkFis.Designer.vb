Partial Class FrmListStkFis
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListStkFis))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFisListesi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secGCFLAG = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secmodul = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISOZKOD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISOZKOD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISOZKOD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISACIKLAMA1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISACIKLAMA2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISACIKLAMA3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISEVRAKNO1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISTOPBTUT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISTOPISK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISTOPNTUT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISTOPKDV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISTOPKTUT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISOTVFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISTOPOTV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISTOPOTUT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISDOVKUR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISDOVTOP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKullanici = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewUrunFisKalemListesi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSTKHARTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARREFNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARTIPI2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARKAYONC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARKAYNAK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKaynak = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colSTKHARSTKKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARSTKCINS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARSTKBRM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHAROZDESKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARFIYAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARTUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARACIKLAMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARKDVYUZ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARISKYUZ1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARISKYTUT1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARKDVMATRAH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARKDVTUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARTOPLAMTUT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARSIRANO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARNETTUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARNETFIYAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARMALIYET = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHAROTVMATRAH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHAROTVTUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHAROZKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARPARTINO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARCARKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARCARUNVAN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARREFNO2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARANADEPO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARKARDEPO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARMIKTAR2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARMIKTAR3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARMIKTAR4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARMIKTAR5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARDOVKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARDOVTUR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARDOVTUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARISKYUZ2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARISKYUZ3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARISKYUZ4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARISKYUZ5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARVADETAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARACIKLAMA1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARACIKLAMA2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARACIKLAMA3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARFIYTIP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARDOVFIYAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARBARKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARDOVKUR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn56 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.btnYeniUrunFisi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSeciliCariyeYeniFis = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeniUrunKarti = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.btnDuzenle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEntegreFisDuzenle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnyenile = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnFisListesiDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKalemListesiDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFisListesi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secGCFLAG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secmodul, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKullanici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewUrunFisKalemListesi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKaynak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1470, 354)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Fiş Listesi"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 22)
        Me.GridControl1.MainView = Me.GridViewFisListesi
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secGCFLAG, Me.secmodul, Me.RepositoryItemCheckEdit1, Me.secKullanici})
        Me.GridControl1.Size = New System.Drawing.Size(1466, 330)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFisListesi})
        '
        'GridViewFisListesi
        '
        Me.GridViewFisListesi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn6, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.colSTKFISOZKOD1, Me.colSTKFISOZKOD2, Me.colSTKFISOZKOD3, Me.colSTKFISACIKLAMA1, Me.colSTKFISACIKLAMA2, Me.colSTKFISACIKLAMA3, Me.colSTKFISEVRAKNO1, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.colSTKFISTOPBTUT, Me.colSTKFISTOPISK, Me.colSTKFISTOPNTUT, Me.colSTKFISTOPKDV, Me.colSTKFISTOPKTUT, Me.GridColumn31, Me.GridColumn32, Me.colSTKFISOTVFLAG, Me.colSTKFISTOPOTV, Me.colSTKFISTOPOTUT, Me.GridColumn36, Me.GridColumn37, Me.colSTKFISDOVKUR, Me.colSTKFISDOVTOP, Me.GridColumn5, Me.GridColumn7, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29})
        Me.GridViewFisListesi.GridControl = Me.GridControl1
        Me.GridViewFisListesi.Name = "GridViewFisListesi"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Fiş Tarihi"
        Me.GridColumn1.FieldName = "STKFISTAR"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "STKFISTAR", "{0}")})
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 56
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Fiş Ref. No"
        Me.GridColumn2.FieldName = "STKFISREFNO"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 67
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Fiş Tip No"
        Me.GridColumn3.FieldName = "STKFISTIPI"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 4
        Me.GridColumn3.Width = 60
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Giriş/Çıkış"
        Me.GridColumn4.ColumnEdit = Me.secGCFLAG
        Me.GridColumn4.FieldName = "STKFISGCFLAG"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 5
        Me.GridColumn4.Width = 59
        '
        'secGCFLAG
        '
        Me.secGCFLAG.AutoHeight = False
        Me.secGCFLAG.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secGCFLAG.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "Name1"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Name2")})
        Me.secGCFLAG.Name = "secGCFLAG"
        Me.secGCFLAG.NullText = ""
        Me.secGCFLAG.ShowHeader = False
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Depo Fişi"
        Me.GridColumn6.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn6.FieldName = "STKFISDEPOBIT"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 6
        Me.GridColumn6.Width = 57
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle2
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "İade Mi?"
        Me.GridColumn8.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn8.FieldName = "STKFISIADEBIT"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        Me.GridColumn8.Width = 54
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Kaynak"
        Me.GridColumn9.ColumnEdit = Me.secmodul
        Me.GridColumn9.FieldName = "STKFISKAYNAK"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 8
        Me.GridColumn9.Width = 49
        '
        'secmodul
        '
        Me.secmodul.AutoHeight = False
        Me.secmodul.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secmodul.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "Name3"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Name4")})
        Me.secmodul.Name = "secmodul"
        Me.secmodul.NullText = ""
        Me.secmodul.ShowHeader = False
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Cari Kodu"
        Me.GridColumn10.FieldName = "STKFISCARKOD"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 9
        Me.GridColumn10.Width = 60
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Karşı Fiş Ref. No"
        Me.GridColumn11.FieldName = "STKFISREFNO2"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 2
        Me.GridColumn11.Width = 93
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Depo Kodu"
        Me.GridColumn12.FieldName = "STKFISANADEPO"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 16
        Me.GridColumn12.Width = 66
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Karşı Depo Kodu"
        Me.GridColumn13.FieldName = "STKFISKARDEPO"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 19
        Me.GridColumn13.Width = 92
        '
        'colSTKFISOZKOD1
        '
        Me.colSTKFISOZKOD1.Caption = "Fiş Ö.K. 1"
        Me.colSTKFISOZKOD1.FieldName = "STKFISOZKOD1"
        Me.colSTKFISOZKOD1.Name = "colSTKFISOZKOD1"
        Me.colSTKFISOZKOD1.Visible = True
        Me.colSTKFISOZKOD1.VisibleIndex = 20
        Me.colSTKFISOZKOD1.Width = 61
        '
        'colSTKFISOZKOD2
        '
        Me.colSTKFISOZKOD2.Caption = "Fiş Ö.K. 2"
        Me.colSTKFISOZKOD2.FieldName = "STKFISOZKOD2"
        Me.colSTKFISOZKOD2.Name = "colSTKFISOZKOD2"
        Me.colSTKFISOZKOD2.Visible = True
        Me.colSTKFISOZKOD2.VisibleIndex = 21
        Me.colSTKFISOZKOD2.Width = 61
        '
        'colSTKFISOZKOD3
        '
        Me.colSTKFISOZKOD3.Caption = "Fiş Ö.K. 3"
        Me.colSTKFISOZKOD3.FieldName = "STKFISOZKOD3"
        Me.colSTKFISOZKOD3.Name = "colSTKFISOZKOD3"
        Me.colSTKFISOZKOD3.Visible = True
        Me.colSTKFISOZKOD3.VisibleIndex = 22
        Me.colSTKFISOZKOD3.Width = 61
        '
        'colSTKFISACIKLAMA1
        '
        Me.colSTKFISACIKLAMA1.Caption = "Açıklama 1"
        Me.colSTKFISACIKLAMA1.FieldName = "STKFISACIKLAMA1"
        Me.colSTKFISACIKLAMA1.Name = "colSTKFISACIKLAMA1"
        Me.colSTKFISACIKLAMA1.Visible = True
        Me.colSTKFISACIKLAMA1.VisibleIndex = 23
        Me.colSTKFISACIKLAMA1.Width = 64
        '
        'colSTKFISACIKLAMA2
        '
        Me.colSTKFISACIKLAMA2.Caption = "Açıklama 2"
        Me.colSTKFISACIKLAMA2.FieldName = "STKFISACIKLAMA2"
        Me.colSTKFISACIKLAMA2.Name = "colSTKFISACIKLAMA2"
        Me.colSTKFISACIKLAMA2.Visible = True
        Me.colSTKFISACIKLAMA2.VisibleIndex = 24
        Me.colSTKFISACIKLAMA2.Width = 68
        '
        'colSTKFISACIKLAMA3
        '
        Me.colSTKFISACIKLAMA3.Caption = "Açıklama 3"
        Me.colSTKFISACIKLAMA3.FieldName = "STKFISACIKLAMA3"
        Me.colSTKFISACIKLAMA3.Name = "colSTKFISACIKLAMA3"
        Me.colSTKFISACIKLAMA3.Visible = True
        Me.colSTKFISACIKLAMA3.VisibleIndex = 25
        Me.colSTKFISACIKLAMA3.Width = 68
        '
        'colSTKFISEVRAKNO1
        '
        Me.colSTKFISEVRAKNO1.Caption = "Evrak No 1"
        Me.colSTKFISEVRAKNO1.FieldName = "STKFISEVRAKNO1"
        Me.colSTKFISEVRAKNO1.Name = "colSTKFISEVRAKNO1"
        Me.colSTKFISEVRAKNO1.Visible = True
        Me.colSTKFISEVRAKNO1.VisibleIndex = 26
        Me.colSTKFISEVRAKNO1.Width = 66
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Evrak No 2"
        Me.GridColumn21.FieldName = "STKFISEVRAKNO2"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 27
        Me.GridColumn21.Width = 66
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Evrak No 3"
        Me.GridColumn22.FieldName = "STKFISEVRAKNO3"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 28
        Me.GridColumn22.Width = 66
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Döviz Tarihi"
        Me.GridColumn23.FieldName = "STKFISDOVTAR"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Tag = ""
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Parti Kodu"
        Me.GridColumn24.FieldName = "STKFISPARTIKOD"
        Me.GridColumn24.Name = "GridColumn24"
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Masraf Merkez Kodu"
        Me.GridColumn25.FieldName = "STKFISMALMER"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 29
        Me.GridColumn25.Width = 111
        '
        'colSTKFISTOPBTUT
        '
        Me.colSTKFISTOPBTUT.Caption = "Brüt Fiş Toplamı"
        Me.colSTKFISTOPBTUT.DisplayFormat.FormatString = "n2"
        Me.colSTKFISTOPBTUT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSTKFISTOPBTUT.FieldName = "STKFISTOPBTUT"
        Me.colSTKFISTOPBTUT.GroupFormat.FormatString = "n2"
        Me.colSTKFISTOPBTUT.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSTKFISTOPBTUT.Name = "colSTKFISTOPBTUT"
        Me.colSTKFISTOPBTUT.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKFISTOPBTUT", "{0:n2}")})
        Me.colSTKFISTOPBTUT.Tag = "FIYAT"
        Me.colSTKFISTOPBTUT.Visible = True
        Me.colSTKFISTOPBTUT.VisibleIndex = 11
        Me.colSTKFISTOPBTUT.Width = 89
        '
        'colSTKFISTOPISK
        '
        Me.colSTKFISTOPISK.Caption = "İskonto Toplamı"
        Me.colSTKFISTOPISK.DisplayFormat.FormatString = "n2"
        Me.colSTKFISTOPISK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSTKFISTOPISK.FieldName = "STKFISTOPISK"
        Me.colSTKFISTOPISK.GroupFormat.FormatString = "n2"
        Me.colSTKFISTOPISK.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSTKFISTOPISK.Name = "colSTKFISTOPISK"
        Me.colSTKFISTOPISK.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKFISTOPISK", "{0:n2}")})
        Me.colSTKFISTOPISK.Tag = "FIYAT"
        Me.colSTKFISTOPISK.Visible = True
        Me.colSTKFISTOPISK.VisibleIndex = 12
        Me.colSTKFISTOPISK.Width = 89
        '
        'colSTKFISTOPNTUT
        '
        Me.colSTKFISTOPNTUT.Caption = "Net Fiş Toplamı"
        Me.colSTKFISTOPNTUT.DisplayFormat.FormatString = "n2"
        Me.colSTKFISTOPNTUT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSTKFISTOPNTUT.FieldName = "STKFISTOPNTUT"
        Me.colSTKFISTOPNTUT.GroupFormat.FormatString = "n2"
        Me.colSTKFISTOPNTUT.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSTKFISTOPNTUT.Name = "colSTKFISTOPNTUT"
        Me.colSTKFISTOPNTUT.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKFISTOPNTUT", "{0:n2}")})
        Me.colSTKFISTOPNTUT.Tag = "FIYAT"
        Me.colSTKFISTOPNTUT.Visible = True
        Me.colSTKFISTOPNTUT.VisibleIndex = 13
        Me.colSTKFISTOPNTUT.Width = 86
        '
        'colSTKFISTOPKDV
        '
        Me.colSTKFISTOPKDV.Caption = "KDV Tutarı"
        Me.colSTKFISTOPKDV.DisplayFormat.FormatString = "n2"
        Me.colSTKFISTOPKDV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSTKFISTOPKDV.FieldName = "STKFISTOPKDV"
        Me.colSTKFISTOPKDV.GroupFormat.FormatString = "n2"
        Me.colSTKFISTOPKDV.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSTKFISTOPKDV.Name = "colSTKFISTOPKDV"
        Me.colSTKFISTOPKDV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKFISTOPKDV", "{0:n2}")})
        Me.colSTKFISTOPKDV.Tag = "FIYAT"
        Me.colSTKFISTOPKDV.Visible = True
        Me.colSTKFISTOPKDV.VisibleIndex = 14
        Me.colSTKFISTOPKDV.Width = 64
        '
        'colSTKFISTOPKTUT
        '
        Me.colSTKFISTOPKTUT.Caption = "KDV'li Fiş Toplamı"
        Me.colSTKFISTOPKTUT.DisplayFormat.FormatString = "n2"
        Me.colSTKFISTOPKTUT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSTKFISTOPKTUT.FieldName = "STKFISTOPKTUT"
        Me.colSTKFISTOPKTUT.GroupFormat.FormatString = "n2"
        Me.colSTKFISTOPKTUT.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSTKFISTOPKTUT.Name = "colSTKFISTOPKTUT"
        Me.colSTKFISTOPKTUT.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKFISTOPKTUT", "{0:n2}")})
        Me.colSTKFISTOPKTUT.Tag = "FIYAT"
        Me.colSTKFISTOPKTUT.Visible = True
        Me.colSTKFISTOPKTUT.VisibleIndex = 15
        Me.colSTKFISTOPKTUT.Width = 94
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Seviye No"
        Me.GridColumn31.FieldName = "STKFISSEVNO"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 30
        Me.GridColumn31.Width = 65
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "İşyeri Kodu"
        Me.GridColumn32.FieldName = "STKFISISYKOD"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 31
        Me.GridColumn32.Width = 68
        '
        'colSTKFISOTVFLAG
        '
        Me.colSTKFISOTVFLAG.Caption = "ÖTV"
        Me.colSTKFISOTVFLAG.FieldName = "STKFISOTVFLAG"
        Me.colSTKFISOTVFLAG.Name = "colSTKFISOTVFLAG"
        Me.colSTKFISOTVFLAG.Tag = "FIYAT"
        '
        'colSTKFISTOPOTV
        '
        Me.colSTKFISTOPOTV.Caption = "ÖTV Tutarı"
        Me.colSTKFISTOPOTV.DisplayFormat.FormatString = "n2"
        Me.colSTKFISTOPOTV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSTKFISTOPOTV.FieldName = "STKFISTOPOTV"
        Me.colSTKFISTOPOTV.GroupFormat.FormatString = "n2"
        Me.colSTKFISTOPOTV.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSTKFISTOPOTV.Name = "colSTKFISTOPOTV"
        Me.colSTKFISTOPOTV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKFISTOPOTV", "{0:n2}")})
        Me.colSTKFISTOPOTV.Tag = "FIYAT"
        '
        'colSTKFISTOPOTUT
        '
        Me.colSTKFISTOPOTUT.Caption = "ÖTV'li Tutar"
        Me.colSTKFISTOPOTUT.DisplayFormat.FormatString = "n2"
        Me.colSTKFISTOPOTUT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSTKFISTOPOTUT.FieldName = "STKFISTOPOTUT"
        Me.colSTKFISTOPOTUT.GroupFormat.FormatString = "n2"
        Me.colSTKFISTOPOTUT.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSTKFISTOPOTUT.Name = "colSTKFISTOPOTUT"
        Me.colSTKFISTOPOTUT.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKFISTOPOTUT", "{0:n2}")})
        Me.colSTKFISTOPOTUT.Tag = "FIYAT"
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Döviz Kodu"
        Me.GridColumn36.FieldName = "STKFISDOVKOD"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Tag = ""
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "Döviz Türü"
        Me.GridColumn37.FieldName = "STKFISDOVTUR"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Tag = ""
        '
        'colSTKFISDOVKUR
        '
        Me.colSTKFISDOVKUR.Caption = "Döviz Kuru"
        Me.colSTKFISDOVKUR.DisplayFormat.FormatString = "n5"
        Me.colSTKFISDOVKUR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSTKFISDOVKUR.FieldName = "STKFISDOVKUR"
        Me.colSTKFISDOVKUR.GroupFormat.FormatString = "n5"
        Me.colSTKFISDOVKUR.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSTKFISDOVKUR.Name = "colSTKFISDOVKUR"
        Me.colSTKFISDOVKUR.Tag = ""
        Me.colSTKFISDOVKUR.Visible = True
        Me.colSTKFISDOVKUR.VisibleIndex = 17
        Me.colSTKFISDOVKUR.Width = 65
        '
        'colSTKFISDOVTOP
        '
        Me.colSTKFISDOVTOP.Caption = "Döviz Toplamı"
        Me.colSTKFISDOVTOP.DisplayFormat.FormatString = "n5"
        Me.colSTKFISDOVTOP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSTKFISDOVTOP.FieldName = "STKFISDOVTOP"
        Me.colSTKFISDOVTOP.GroupFormat.FormatString = "n5"
        Me.colSTKFISDOVTOP.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSTKFISDOVTOP.Name = "colSTKFISDOVTOP"
        Me.colSTKFISDOVTOP.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKFISDOVTOP", "{0:n5}")})
        Me.colSTKFISDOVTOP.Tag = "FIYAT"
        Me.colSTKFISDOVTOP.Visible = True
        Me.colSTKFISDOVTOP.VisibleIndex = 18
        Me.colSTKFISDOVTOP.Width = 90
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Fiş Tipi"
        Me.GridColumn5.FieldName = "STKFTKOD"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        Me.GridColumn5.Width = 46
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Cari Ünvan"
        Me.GridColumn7.FieldName = "STKFISCARUNVAN"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 10
        Me.GridColumn7.Width = 67
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Ekleyen"
        Me.GridColumn26.ColumnEdit = Me.secKullanici
        Me.GridColumn26.FieldName = "EKLEYEN"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 32
        Me.GridColumn26.Width = 51
        '
        'secKullanici
        '
        Me.secKullanici.AutoHeight = False
        Me.secKullanici.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secKullanici.Name = "secKullanici"
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Ekleme Tarihi"
        Me.GridColumn27.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn27.FieldName = "EKLEMETARIHI"
        Me.GridColumn27.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 34
        Me.GridColumn27.Width = 76
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Güncelleyen"
        Me.GridColumn28.ColumnEdit = Me.secKullanici
        Me.GridColumn28.FieldName = "GUNCELLEYEN"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 33
        Me.GridColumn28.Width = 72
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Güncelleme Tarihi"
        Me.GridColumn29.FieldName = "GUNCELLEMETARIHI"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 35
        Me.GridColumn29.Width = 97
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.GridControl2)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1470, 321)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Kalem Listesi"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(2, 22)
        Me.GridControl2.MainView = Me.GridViewUrunFisKalemListesi
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secKaynak, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemCheckEdit2})
        Me.GridControl2.Size = New System.Drawing.Size(1466, 297)
        Me.GridControl2.TabIndex = 2
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewUrunFisKalemListesi})
        '
        'GridViewUrunFisKalemListesi
        '
        Me.GridViewUrunFisKalemListesi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSTKHARTAR, Me.colSTKHARREFNO, Me.colSTKHARTIPI2, Me.colSTKHARKAYONC, Me.colSTKHARKAYNAK, Me.colSTKHARSTKKOD, Me.colSTKHARSTKCINS, Me.colSTKHARSTKBRM, Me.colSTKHAROZDESKOD, Me.colSTKHARMIKTAR, Me.colSTKHARFIYAT, Me.colSTKHARTUTAR, Me.colSTKHARACIKLAMA, Me.colSTKHARKDVYUZ, Me.colSTKHARISKYUZ1, Me.colSTKHARISKYTUT1, Me.colSTKHARKDVMATRAH, Me.colSTKHARKDVTUTAR, Me.colSTKHARTOPLAMTUT, Me.colSTKHARSIRANO, Me.colSTKHARNETTUTAR, Me.colSTKHARNETFIYAT, Me.colSTKHARMALIYET, Me.colSTKHAROTVMATRAH, Me.colSTKHAROTVTUTAR, Me.colSTKHAROZKOD, Me.colSTKHARPARTINO, Me.colSTKHARCARKOD, Me.colSTKHARCARUNVAN, Me.colSTKHARREFNO2, Me.colSTKHARANADEPO, Me.colSTKHARKARDEPO, Me.colSTKHARMIKTAR2, Me.colSTKHARMIKTAR3, Me.colSTKHARMIKTAR4, Me.colSTKHARMIKTAR5, Me.colSTKHARDOVKOD, Me.colSTKHARDOVTUR, Me.colSTKHARDOVTUTAR, Me.colSTKHARISKYUZ2, Me.colSTKHARISKYUZ3, Me.colSTKHARISKYUZ4, Me.colSTKHARISKYUZ5, Me.colSTKHARVADETAR, Me.colSTKHARACIKLAMA1, Me.colSTKHARACIKLAMA2, Me.colSTKHARACIKLAMA3, Me.colSTKHARFIYTIP, Me.colSTKHARDOVFIYAT, Me.colSTKHARBARKOD, Me.colSTKHARDOVKUR})
        Me.GridViewUrunFisKalemListesi.GridControl = Me.GridControl2
        Me.GridViewUrunFisKalemListesi.Name = "GridViewUrunFisKalemListesi"
        '
        'colSTKHARTAR
        '
        Me.colSTKHARTAR.Caption = "Stok Hareket Tarihi"
        Me.colSTKHARTAR.FieldName = "STKHARTAR"
        Me.colSTKHARTAR.Name = "colSTKHARTAR"
        Me.colSTKHARTAR.ShowUnboundExpressionMenu = True
        Me.colSTKHARTAR.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "STKKOD", "{0}")})
        Me.colSTKHARTAR.Visible = True
        Me.colSTKHARTAR.VisibleIndex = 0
        Me.colSTKHARTAR.Width = 86
        '
        'colSTKHARREFNO
        '
        Me.colSTKHARREFNO.Caption = "Hareket Referans No"
        Me.colSTKHARREFNO.FieldName = "STKHARREFNO"
        Me.colSTKHARREFNO.Name = "colSTKHARREFNO"
        Me.colSTKHARREFNO.Visible = True
        Me.colSTKHARREFNO.VisibleIndex = 1
        Me.colSTKHARREFNO.Width = 111
        '
        'colSTKHARTIPI2
        '
        Me.colSTKHARTIPI2.Caption = "Hareket Tipi"
        Me.colSTKHARTIPI2.FieldName = "STKHARTIPI2"
        Me.colSTKHARTIPI2.Name = "colSTKHARTIPI2"
        Me.colSTKHARTIPI2.Visible = True
        Me.colSTKHARTIPI2.VisibleIndex = 3
        Me.colSTKHARTIPI2.Width = 118
        '
        'colSTKHARKAYONC
        '
        Me.colSTKHARKAYONC.Caption = "Kayıt Önceliği"
        Me.colSTKHARKAYONC.FieldName = "STKHARKAYONC"
        Me.colSTKHARKAYONC.Name = "colSTKHARKAYONC"
        Me.colSTKHARKAYONC.Visible = True
        Me.colSTKHARKAYONC.VisibleIndex = 4
        Me.colSTKHARKAYONC.Width = 101
        '
        'colSTKHARKAYNAK
        '
        Me.colSTKHARKAYNAK.Caption = "Kaynak"
        Me.colSTKHARKAYNAK.ColumnEdit = Me.secKaynak
        Me.colSTKHARKAYNAK.FieldName = "STKHARKAYNAK"
        Me.colSTKHARKAYNAK.Name = "colSTKHARKAYNAK"
        Me.colSTKHARKAYNAK.Visible = True
        Me.colSTKHARKAYNAK.VisibleIndex = 5
        Me.colSTKHARKAYNAK.Width = 97
        '
        'secKaynak
        '
        Me.secKaynak.AutoHeight = False
        Me.secKaynak.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secKaynak.Name = "secKaynak"
        Me.secKaynak.NullText = ""
        '
        'colSTKHARSTKKOD
        '
        Me.colSTKHARSTKKOD.Caption = "Stok Kodu"
        Me.colSTKHARSTKKOD.FieldName = "STKHARSTKKOD"
        Me.colSTKHARSTKKOD.Name = "colSTKHARSTKKOD"
        Me.colSTKHARSTKKOD.Visible = True
        Me.colSTKHARSTKKOD.VisibleIndex = 9
        '
        'colSTKHARSTKCINS
        '
        Me.colSTKHARSTKCINS.Caption = "Stok Cinsi"
        Me.colSTKHARSTKCINS.FieldName = "STKHARSTKCINS"
        Me.colSTKHARSTKCINS.Name = "colSTKHARSTKCINS"
        Me.colSTKHARSTKCINS.Visible = True
        Me.colSTKHARSTKCINS.VisibleIndex = 10
        '
        'colSTKHARSTKBRM
        '
        Me.colSTKHARSTKBRM.Caption = "Birim"
        Me.colSTKHARSTKBRM.FieldName = "STKHARSTKBRM"
        Me.colSTKHARSTKBRM.Name = "colSTKHARSTKBRM"
        Me.colSTKHARSTKBRM.Visible = True
        Me.colSTKHARSTKBRM.VisibleIndex = 11
        '
        'colSTKHAROZDESKOD
        '
        Me.colSTKHAROZDESKOD.Caption = "Özdeş Kod"
        Me.colSTKHAROZDESKOD.FieldName = "STKHAROZDESKOD"
        Me.colSTKHAROZDESKOD.Name = "colSTKHAROZDESKOD"
        Me.colSTKHAROZDESKOD.Visible = True
        Me.colSTKHAROZDESKOD.VisibleIndex = 46
        '
        'colSTKHARMIKTAR
        '
        Me.colSTKHARMIKTAR.Caption = "Miktar"
        Me.colSTKHARMIKTAR.FieldName = "STKHARMIKTAR"
        Me.colSTKHARMIKTAR.Name = "colSTKHARMIKTAR"
        Me.colSTKHARMIKTAR.Visible = True
        Me.colSTKHARMIKTAR.VisibleIndex = 12
        '
        'colSTKHARFIYAT
        '
        Me.colSTKHARFIYAT.Caption = "Fiyat"
        Me.colSTKHARFIYAT.FieldName = "STKHARFIYAT"
        Me.colSTKHARFIYAT.Name = "colSTKHARFIYAT"
        Me.colSTKHARFIYAT.Tag = "FIYAT"
        Me.colSTKHARFIYAT.Visible = True
        Me.colSTKHARFIYAT.VisibleIndex = 18
        '
        'colSTKHARTUTAR
        '
        Me.colSTKHARTUTAR.Caption = "Tutar"
        Me.colSTKHARTUTAR.FieldName = "STKHARTUTAR"
        Me.colSTKHARTUTAR.Name = "colSTKHARTUTAR"
        Me.colSTKHARTUTAR.Tag = "FIYAT"
        Me.colSTKHARTUTAR.Visible = True
        Me.colSTKHARTUTAR.VisibleIndex = 19
        '
        'colSTKHARACIKLAMA
        '
        Me.colSTKHARACIKLAMA.Caption = "Açıklama"
        Me.colSTKHARACIKLAMA.FieldName = "STKHARACIKLAMA"
        Me.colSTKHARACIKLAMA.Name = "colSTKHARACIKLAMA"
        Me.colSTKHARACIKLAMA.Visible = True
        Me.colSTKHARACIKLAMA.VisibleIndex = 40
        Me.colSTKHARACIKLAMA.Width = 116
        '
        'colSTKHARKDVYUZ
        '
        Me.colSTKHARKDVYUZ.Caption = "Kdv(%)"
        Me.colSTKHARKDVYUZ.FieldName = "STKHARKDVYUZ"
        Me.colSTKHARKDVYUZ.Name = "colSTKHARKDVYUZ"
        Me.colSTKHARKDVYUZ.Tag = "FIYAT"
        Me.colSTKHARKDVYUZ.Visible = True
        Me.colSTKHARKDVYUZ.VisibleIndex = 20
        Me.colSTKHARKDVYUZ.Width = 112
        '
        'colSTKHARISKYUZ1
        '
        Me.colSTKHARISKYUZ1.Caption = "İsk.1 (%)"
        Me.colSTKHARISKYUZ1.FieldName = "STKHARISKYUZ1"
        Me.colSTKHARISKYUZ1.Name = "colSTKHARISKYUZ1"
        Me.colSTKHARISKYUZ1.Tag = "FIYAT"
        Me.colSTKHARISKYUZ1.Visible = True
        Me.colSTKHARISKYUZ1.VisibleIndex = 21
        '
        'colSTKHARISKYTUT1
        '
        Me.colSTKHARISKYTUT1.Caption = "İskonto Tutar 1"
        Me.colSTKHARISKYTUT1.FieldName = "STKHARISKYTUT1"
        Me.colSTKHARISKYTUT1.Name = "colSTKHARISKYTUT1"
        Me.colSTKHARISKYTUT1.Tag = "FIYAT"
        Me.colSTKHARISKYTUT1.Visible = True
        Me.colSTKHARISKYTUT1.VisibleIndex = 26
        '
        'colSTKHARKDVMATRAH
        '
        Me.colSTKHARKDVMATRAH.Caption = "Kdv Matrah"
        Me.colSTKHARKDVMATRAH.FieldName = "STKHARKDVMATRAH"
        Me.colSTKHARKDVMATRAH.Name = "colSTKHARKDVMATRAH"
        Me.colSTKHARKDVMATRAH.Tag = "FIYAT"
        Me.colSTKHARKDVMATRAH.Visible = True
        Me.colSTKHARKDVMATRAH.VisibleIndex = 27
        '
        'colSTKHARKDVTUTAR
        '
        Me.colSTKHARKDVTUTAR.Caption = "Kdv Tutar"
        Me.colSTKHARKDVTUTAR.FieldName = "STKHARKDVTUTAR"
        Me.colSTKHARKDVTUTAR.Name = "colSTKHARKDVTUTAR"
        Me.colSTKHARKDVTUTAR.Tag = "FIYAT"
        Me.colSTKHARKDVTUTAR.Visible = True
        Me.colSTKHARKDVTUTAR.VisibleIndex = 28
        '
        'colSTKHARTOPLAMTUT
        '
        Me.colSTKHARTOPLAMTUT.Caption = "Toplam Tutar"
        Me.colSTKHARTOPLAMTUT.FieldName = "STKHARTOPLAMTUT"
        Me.colSTKHARTOPLAMTUT.Name = "colSTKHARTOPLAMTUT"
        Me.colSTKHARTOPLAMTUT.Tag = "FIYAT"
        Me.colSTKHARTOPLAMTUT.Visible = True
        Me.colSTKHARTOPLAMTUT.VisibleIndex = 29
        '
        'colSTKHARSIRANO
        '
        Me.colSTKHARSIRANO.Caption = "Sıra No"
        Me.colSTKHARSIRANO.FieldName = "STKHARSIRANO"
        Me.colSTKHARSIRANO.Name = "colSTKHARSIRANO"
        Me.colSTKHARSIRANO.Visible = True
        Me.colSTKHARSIRANO.VisibleIndex = 8
        '
        'colSTKHARNETTUTAR
        '
        Me.colSTKHARNETTUTAR.Caption = "Net Tutar"
        Me.colSTKHARNETTUTAR.FieldName = "STKHARNETTUTAR"
        Me.colSTKHARNETTUTAR.Name = "colSTKHARNETTUTAR"
        Me.colSTKHARNETTUTAR.Tag = "FIYAT"
        Me.colSTKHARNETTUTAR.Visible = True
        Me.colSTKHARNETTUTAR.VisibleIndex = 30
        '
        'colSTKHARNETFIYAT
        '
        Me.colSTKHARNETFIYAT.Caption = "Net Fiyat"
        Me.colSTKHARNETFIYAT.FieldName = "STKHARNETFIYAT"
        Me.colSTKHARNETFIYAT.Name = "colSTKHARNETFIYAT"
        Me.colSTKHARNETFIYAT.Tag = "FIYAT"
        Me.colSTKHARNETFIYAT.Visible = True
        Me.colSTKHARNETFIYAT.VisibleIndex = 31
        Me.colSTKHARNETFIYAT.Width = 86
        '
        'colSTKHARMALIYET
        '
        Me.colSTKHARMALIYET.Caption = "Maliyet"
        Me.colSTKHARMALIYET.FieldName = "STKHARMALIYET"
        Me.colSTKHARMALIYET.Name = "colSTKHARMALIYET"
        Me.colSTKHARMALIYET.Tag = "FIYAT"
        Me.colSTKHARMALIYET.Visible = True
        Me.colSTKHARMALIYET.VisibleIndex = 32
        Me.colSTKHARMALIYET.Width = 182
        '
        'colSTKHAROTVMATRAH
        '
        Me.colSTKHAROTVMATRAH.Caption = "Ötv Matrah"
        Me.colSTKHAROTVMATRAH.FieldName = "STKHAROTVMATRAH"
        Me.colSTKHAROTVMATRAH.Name = "colSTKHAROTVMATRAH"
        Me.colSTKHAROTVMATRAH.Tag = "FIYAT"
        Me.colSTKHAROTVMATRAH.Visible = True
        Me.colSTKHAROTVMATRAH.VisibleIndex = 33
        '
        'colSTKHAROTVTUTAR
        '
        Me.colSTKHAROTVTUTAR.Caption = "Ötv Tutar"
        Me.colSTKHAROTVTUTAR.FieldName = "STKHAROTVTUTAR"
        Me.colSTKHAROTVTUTAR.Name = "colSTKHAROTVTUTAR"
        Me.colSTKHAROTVTUTAR.Tag = "FIYAT"
        Me.colSTKHAROTVTUTAR.Visible = True
        Me.colSTKHAROTVTUTAR.VisibleIndex = 34
        '
        'colSTKHAROZKOD
        '
        Me.colSTKHAROZKOD.Caption = "Özel Kod"
        Me.colSTKHAROZKOD.FieldName = "STKHAROZKOD"
        Me.colSTKHAROZKOD.Name = "colSTKHAROZKOD"
        Me.colSTKHAROZKOD.Visible = True
        Me.colSTKHAROZKOD.VisibleIndex = 44
        '
        'colSTKHARPARTINO
        '
        Me.colSTKHARPARTINO.Caption = "Parti No"
        Me.colSTKHARPARTINO.FieldName = "STKHARPARTINO"
        Me.colSTKHARPARTINO.Name = "colSTKHARPARTINO"
        Me.colSTKHARPARTINO.Visible = True
        Me.colSTKHARPARTINO.VisibleIndex = 45
        '
        'colSTKHARCARKOD
        '
        Me.colSTKHARCARKOD.Caption = "Cari Kod"
        Me.colSTKHARCARKOD.FieldName = "STKHARCARKOD"
        Me.colSTKHARCARKOD.Name = "colSTKHARCARKOD"
        Me.colSTKHARCARKOD.Visible = True
        Me.colSTKHARCARKOD.VisibleIndex = 6
        Me.colSTKHARCARKOD.Width = 144
        '
        'colSTKHARCARUNVAN
        '
        Me.colSTKHARCARUNVAN.Caption = "Cari Ünvan"
        Me.colSTKHARCARUNVAN.FieldName = "STKHARCARUNVAN"
        Me.colSTKHARCARUNVAN.Name = "colSTKHARCARUNVAN"
        Me.colSTKHARCARUNVAN.Visible = True
        Me.colSTKHARCARUNVAN.VisibleIndex = 7
        Me.colSTKHARCARUNVAN.Width = 170
        '
        'colSTKHARREFNO2
        '
        Me.colSTKHARREFNO2.Caption = "Karşı Referans No"
        Me.colSTKHARREFNO2.FieldName = "STKHARREFNO2"
        Me.colSTKHARREFNO2.Name = "colSTKHARREFNO2"
        Me.colSTKHARREFNO2.Visible = True
        Me.colSTKHARREFNO2.VisibleIndex = 2
        Me.colSTKHARREFNO2.Width = 148
        '
        'colSTKHARANADEPO
        '
        Me.colSTKHARANADEPO.Caption = "Ana Depo"
        Me.colSTKHARANADEPO.FieldName = "STKHARANADEPO"
        Me.colSTKHARANADEPO.Name = "colSTKHARANADEPO"
        Me.colSTKHARANADEPO.Visible = True
        Me.colSTKHARANADEPO.VisibleIndex = 15
        Me.colSTKHARANADEPO.Width = 130
        '
        'colSTKHARKARDEPO
        '
        Me.colSTKHARKARDEPO.Caption = "Karşı Depo"
        Me.colSTKHARKARDEPO.FieldName = "STKHARKARDEPO"
        Me.colSTKHARKARDEPO.Name = "colSTKHARKARDEPO"
        Me.colSTKHARKARDEPO.Visible = True
        Me.colSTKHARKARDEPO.VisibleIndex = 16
        Me.colSTKHARKARDEPO.Width = 259
        '
        'colSTKHARMIKTAR2
        '
        Me.colSTKHARMIKTAR2.Caption = "Miktar 2"
        Me.colSTKHARMIKTAR2.FieldName = "STKHARMIKTAR2"
        Me.colSTKHARMIKTAR2.Name = "colSTKHARMIKTAR2"
        Me.colSTKHARMIKTAR2.Visible = True
        Me.colSTKHARMIKTAR2.VisibleIndex = 13
        '
        'colSTKHARMIKTAR3
        '
        Me.colSTKHARMIKTAR3.Caption = "Miktar 3"
        Me.colSTKHARMIKTAR3.FieldName = "STKHARMIKTAR3"
        Me.colSTKHARMIKTAR3.Name = "colSTKHARMIKTAR3"
        Me.colSTKHARMIKTAR3.Visible = True
        Me.colSTKHARMIKTAR3.VisibleIndex = 14
        '
        'colSTKHARMIKTAR4
        '
        Me.colSTKHARMIKTAR4.Caption = "Miktar 4"
        Me.colSTKHARMIKTAR4.FieldName = "STKHARMIKTAR4"
        Me.colSTKHARMIKTAR4.Name = "colSTKHARMIKTAR4"
        Me.colSTKHARMIKTAR4.Visible = True
        Me.colSTKHARMIKTAR4.VisibleIndex = 49
        '
        'colSTKHARMIKTAR5
        '
        Me.colSTKHARMIKTAR5.Caption = "Miktar 5"
        Me.colSTKHARMIKTAR5.FieldName = "STKHARMIKTAR5"
        Me.colSTKHARMIKTAR5.Name = "colSTKHARMIKTAR5"
        Me.colSTKHARMIKTAR5.Visible = True
        Me.colSTKHARMIKTAR5.VisibleIndex = 50
        '
        'colSTKHARDOVKOD
        '
        Me.colSTKHARDOVKOD.Caption = "Döviz Kodu"
        Me.colSTKHARDOVKOD.FieldName = "STKHARDOVKOD"
        Me.colSTKHARDOVKOD.Name = "colSTKHARDOVKOD"
        Me.colSTKHARDOVKOD.Tag = ""
        Me.colSTKHARDOVKOD.Visible = True
        Me.colSTKHARDOVKOD.VisibleIndex = 35
        '
        'colSTKHARDOVTUR
        '
        Me.colSTKHARDOVTUR.Caption = "Döviz Türü"
        Me.colSTKHARDOVTUR.FieldName = "STKHARDOVTUR"
        Me.colSTKHARDOVTUR.Name = "colSTKHARDOVTUR"
        Me.colSTKHARDOVTUR.Tag = ""
        Me.colSTKHARDOVTUR.Visible = True
        Me.colSTKHARDOVTUR.VisibleIndex = 37
        '
        'colSTKHARDOVTUTAR
        '
        Me.colSTKHARDOVTUTAR.Caption = "Döviz Tutar"
        Me.colSTKHARDOVTUTAR.FieldName = "STKHARDOVTUTAR"
        Me.colSTKHARDOVTUTAR.Name = "colSTKHARDOVTUTAR"
        Me.colSTKHARDOVTUTAR.Tag = "FIYAT"
        Me.colSTKHARDOVTUTAR.Visible = True
        Me.colSTKHARDOVTUTAR.VisibleIndex = 39
        '
        'colSTKHARISKYUZ2
        '
        Me.colSTKHARISKYUZ2.Caption = "İsk.2 (%)"
        Me.colSTKHARISKYUZ2.FieldName = "STKHARISKYUZ2"
        Me.colSTKHARISKYUZ2.Name = "colSTKHARISKYUZ2"
        Me.colSTKHARISKYUZ2.Visible = True
        Me.colSTKHARISKYUZ2.VisibleIndex = 22
        '
        'colSTKHARISKYUZ3
        '
        Me.colSTKHARISKYUZ3.Caption = "İsk.3 (%)"
        Me.colSTKHARISKYUZ3.FieldName = "STKHARISKYUZ3"
        Me.colSTKHARISKYUZ3.Name = "colSTKHARISKYUZ3"
        Me.colSTKHARISKYUZ3.Visible = True
        Me.colSTKHARISKYUZ3.VisibleIndex = 23
        '
        'colSTKHARISKYUZ4
        '
        Me.colSTKHARISKYUZ4.Caption = "İsk.4 (%)"
        Me.colSTKHARISKYUZ4.FieldName = "STKHARISKYUZ4"
        Me.colSTKHARISKYUZ4.Name = "colSTKHARISKYUZ4"
        Me.colSTKHARISKYUZ4.Visible = True
        Me.colSTKHARISKYUZ4.VisibleIndex = 24
        '
        'colSTKHARISKYUZ5
        '
        Me.colSTKHARISKYUZ5.Caption = "İsk.5 (%)"
        Me.colSTKHARISKYUZ5.FieldName = "STKHARISKYUZ5"
        Me.colSTKHARISKYUZ5.Name = "colSTKHARISKYUZ5"
        Me.colSTKHARISKYUZ5.Visible = True
        Me.colSTKHARISKYUZ5.VisibleIndex = 25
        '
        'colSTKHARVADETAR
        '
        Me.colSTKHARVADETAR.Caption = "Vade Tarihi"
        Me.colSTKHARVADETAR.DisplayFormat.FormatString = "d"
        Me.colSTKHARVADETAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colSTKHARVADETAR.FieldName = "STKHARVADETAR"
        Me.colSTKHARVADETAR.Name = "colSTKHARVADETAR"
        Me.colSTKHARVADETAR.Visible = True
        Me.colSTKHARVADETAR.VisibleIndex = 48
        '
        'colSTKHARACIKLAMA1
        '
        Me.colSTKHARACIKLAMA1.Caption = "Açıklama 1"
        Me.colSTKHARACIKLAMA1.FieldName = "STKHARACIKLAMA1"
        Me.colSTKHARACIKLAMA1.Name = "colSTKHARACIKLAMA1"
        Me.colSTKHARACIKLAMA1.Visible = True
        Me.colSTKHARACIKLAMA1.VisibleIndex = 41
        Me.colSTKHARACIKLAMA1.Width = 157
        '
        'colSTKHARACIKLAMA2
        '
        Me.colSTKHARACIKLAMA2.Caption = "Açıklama 2"
        Me.colSTKHARACIKLAMA2.FieldName = "STKHARACIKLAMA2"
        Me.colSTKHARACIKLAMA2.Name = "colSTKHARACIKLAMA2"
        Me.colSTKHARACIKLAMA2.Visible = True
        Me.colSTKHARACIKLAMA2.VisibleIndex = 42
        Me.colSTKHARACIKLAMA2.Width = 198
        '
        'colSTKHARACIKLAMA3
        '
        Me.colSTKHARACIKLAMA3.Caption = "Açıklama 3 "
        Me.colSTKHARACIKLAMA3.FieldName = "STKHARACIKLAMA3"
        Me.colSTKHARACIKLAMA3.Name = "colSTKHARACIKLAMA3"
        Me.colSTKHARACIKLAMA3.Visible = True
        Me.colSTKHARACIKLAMA3.VisibleIndex = 43
        Me.colSTKHARACIKLAMA3.Width = 179
        '
        'colSTKHARFIYTIP
        '
        Me.colSTKHARFIYTIP.Caption = "Fiyat Tipi"
        Me.colSTKHARFIYTIP.FieldName = "STKHARFIYTIP"
        Me.colSTKHARFIYTIP.Name = "colSTKHARFIYTIP"
        Me.colSTKHARFIYTIP.Visible = True
        Me.colSTKHARFIYTIP.VisibleIndex = 17
        Me.colSTKHARFIYTIP.Width = 153
        '
        'colSTKHARDOVFIYAT
        '
        Me.colSTKHARDOVFIYAT.Caption = "Döviz Fiyatı"
        Me.colSTKHARDOVFIYAT.FieldName = "STKHARDOVFIYAT"
        Me.colSTKHARDOVFIYAT.Name = "colSTKHARDOVFIYAT"
        Me.colSTKHARDOVFIYAT.Tag = "FIYAT"
        Me.colSTKHARDOVFIYAT.Visible = True
        Me.colSTKHARDOVFIYAT.VisibleIndex = 38
        '
        'colSTKHARBARKOD
        '
        Me.colSTKHARBARKOD.Caption = "Barkod"
        Me.colSTKHARBARKOD.FieldName = "STKHARBARKOD"
        Me.colSTKHARBARKOD.Name = "colSTKHARBARKOD"
        Me.colSTKHARBARKOD.Visible = True
        Me.colSTKHARBARKOD.VisibleIndex = 47
        Me.colSTKHARBARKOD.Width = 155
        '
        'colSTKHARDOVKUR
        '
        Me.colSTKHARDOVKUR.Caption = "Döviz Kuru"
        Me.colSTKHARDOVKUR.FieldName = "STKHARDOVKUR"
        Me.colSTKHARDOVKUR.Name = "colSTKHARDOVKUR"
        Me.colSTKHARDOVKUR.Tag = ""
        Me.colSTKHARDOVKUR.Visible = True
        Me.colSTKHARDOVKUR.VisibleIndex = 36
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle2
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        Me.RepositoryItemCheckEdit2.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'GridColumn56
        '
        Me.GridColumn56.Caption = "Miktar"
        Me.GridColumn56.FieldName = "STKHARMIKTAR"
        Me.GridColumn56.Name = "GridColumn56"
        Me.GridColumn56.Visible = True
        Me.GridColumn56.VisibleIndex = 9
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnDuzenle, Me.btnyenile, Me.btnFisListesiDisaVer, Me.BarButtonItem5, Me.btnEntegreFisDuzenle, Me.BarButtonItem3, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarButtonItem9, Me.BarSubItem1, Me.btnKalemListesiDisaVer, Me.BarSubItem2, Me.btnYeniUrunFisi, Me.btnYeniUrunKarti, Me.btnSeciliCariyeYeniFis, Me.BarSubItem3})
        Me.BarManager1.MaxItemId = 20
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem3, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnyenile, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem8, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem5, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Yeni"
        Me.BarSubItem2.Id = 14
        Me.BarSubItem2.ImageOptions.Image = CType(resources.GetObject("BarSubItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeniUrunFisi), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSeciliCariyeYeniFis), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeniUrunKarti)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'btnYeniUrunFisi
        '
        Me.btnYeniUrunFisi.Caption = "Yeni Stok Fişi"
        Me.btnYeniUrunFisi.Id = 15
        Me.btnYeniUrunFisi.ImageOptions.Image = CType(resources.GetObject("btnYeniUrunFisi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeniUrunFisi.ImageOptions.LargeImage = CType(resources.GetObject("btnYeniUrunFisi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYeniUrunFisi.Name = "btnYeniUrunFisi"
        '
        'btnSeciliCariyeYeniFis
        '
        Me.btnSeciliCariyeYeniFis.Caption = "Seçili Cariye Yeni Fiş"
        Me.btnSeciliCariyeYeniFis.Id = 17
        Me.btnSeciliCariyeYeniFis.ImageOptions.Image = CType(resources.GetObject("btnSeciliCariyeYeniFis.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSeciliCariyeYeniFis.Name = "btnSeciliCariyeYeniFis"
        '
        'btnYeniUrunKarti
        '
        Me.btnYeniUrunKarti.Caption = "Yeni Stok Kartı"
        Me.btnYeniUrunKarti.Id = 16
        Me.btnYeniUrunKarti.ImageOptions.Image = CType(resources.GetObject("btnYeniUrunKarti.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeniUrunKarti.ImageOptions.LargeImage = CType(resources.GetObject("btnYeniUrunKarti.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYeniUrunKarti.Name = "btnYeniUrunKarti"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "Düzenle"
        Me.BarSubItem3.Id = 18
        Me.BarSubItem3.ImageOptions.Image = CType(resources.GetObject("BarSubItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDuzenle, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnEntegreFisDuzenle, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'btnDuzenle
        '
        Me.btnDuzenle.Caption = "Stok Fişi Düzenle"
        Me.btnDuzenle.Id = 1
        Me.btnDuzenle.ImageOptions.Image = CType(resources.GetObject("btnDuzenle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDuzenle.ImageOptions.LargeImage = CType(resources.GetObject("btnDuzenle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDuzenle.Name = "btnDuzenle"
        '
        'btnEntegreFisDuzenle
        '
        Me.btnEntegreFisDuzenle.Caption = "Entegre Fişi Düzenle"
        Me.btnEntegreFisDuzenle.Enabled = False
        Me.btnEntegreFisDuzenle.Id = 5
        Me.btnEntegreFisDuzenle.ImageOptions.Image = CType(resources.GetObject("btnEntegreFisDuzenle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEntegreFisDuzenle.ImageOptions.LargeImage = CType(resources.GetObject("btnEntegreFisDuzenle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnEntegreFisDuzenle.Name = "btnEntegreFisDuzenle"
        ToolTipTitleItem1.Text = "Entegreli Fişi Görüntülemek İçin Tıklayınız ..."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.btnEntegreFisDuzenle.SuperTip = SuperToolTip1
        '
        'btnyenile
        '
        Me.btnyenile.Caption = "Yenile"
        Me.btnyenile.Id = 2
        Me.btnyenile.ImageOptions.Image = CType(resources.GetObject("btnyenile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnyenile.ImageOptions.LargeImage = CType(resources.GetObject("btnyenile.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnyenile.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnyenile.Name = "btnyenile"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Yazdır"
        Me.BarButtonItem8.Id = 9
        Me.BarButtonItem8.ImageOptions.Image = CType(resources.GetObject("BarButtonItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem8.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem8.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Dışa Ver"
        Me.BarSubItem1.Id = 11
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnFisListesiDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnKalemListesiDisaVer)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnFisListesiDisaVer
        '
        Me.btnFisListesiDisaVer.Caption = "Fiş Listesi Dışa Ver"
        Me.btnFisListesiDisaVer.Id = 3
        Me.btnFisListesiDisaVer.ImageOptions.Image = CType(resources.GetObject("btnFisListesiDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFisListesiDisaVer.ImageOptions.LargeImage = CType(resources.GetObject("btnFisListesiDisaVer.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFisListesiDisaVer.Name = "btnFisListesiDisaVer"
        '
        'btnKalemListesiDisaVer
        '
        Me.btnKalemListesiDisaVer.Caption = "Kalem Listesi Dışa Ver"
        Me.btnKalemListesiDisaVer.Id = 12
        Me.btnKalemListesiDisaVer.ImageOptions.Image = CType(resources.GetObject("btnKalemListesiDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKalemListesiDisaVer.ImageOptions.LargeImage = CType(resources.GetObject("btnKalemListesiDisaVer.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKalemListesiDisaVer.Name = "btnKalemListesiDisaVer"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Kapat"
        Me.BarButtonItem5.Id = 4
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem5.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1470, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 720)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1470, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 687)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1470, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 687)
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Stok Kartı"
        Me.BarButtonItem3.Id = 6
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Stok Hareketleri"
        Me.BarButtonItem6.Id = 7
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Dışa Ver"
        Me.BarButtonItem7.Id = 8
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Stok Kartı Yazdır"
        Me.BarButtonItem9.Id = 10
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 33)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GroupControl1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GroupControl2)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1470, 687)
        Me.SplitContainerControl1.SplitterPosition = 354
        Me.SplitContainerControl1.TabIndex = 6
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem9), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem7, True)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'FrmListStkFis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1470, 720)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmListStkFis.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FrmListStkFis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stok Fiş Listesi"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFisListesi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secGCFLAG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secmodul, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKullanici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewUrunFisKalemListesi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKaynak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
