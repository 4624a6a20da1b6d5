Partial Class FrmRprStkBulundurma
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRprStkBulundurma))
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
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression1 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression2 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Me.colBakiye = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colOncelik = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.secOncelik = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colURTOPRSTKKOD = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.chkDepoList = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.chkGenelBakiye = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.chkSatisSiparis = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSatinalmaSiparis = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSatinalmaTalep = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBakiyesizler = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBakiyeli = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCalismayanKartlar = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCalisanKartlar = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEksiBakiye = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.lblOzkod21 = New DevExpress.XtraEditors.LabelControl()
        Me.lblOzkod23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblOzkod22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtStkCins2 = New DevExpress.XtraEditors.TextEdit()
        Me.lblOzkod24 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzelKod25 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblOzkod25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzelKod24 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtStkKod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzelKod22 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzelKod21 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzelKod23 = New DevExpress.XtraEditors.ButtonEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtStkCins = New DevExpress.XtraEditors.TextEdit()
        Me.lblOzkod1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblOzkod3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblOzkod2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzelKod15 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblOzkod4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzelKod14 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblOzkod5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtStkKod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzelKod12 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzelKod11 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzelKod13 = New DevExpress.XtraEditors.ButtonEdit()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabDetay = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colURTOPRSTKCINS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn10 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colOzkod1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colOzkod2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colOzkod3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colOzkod4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colOzkod5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn9 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn12 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn13 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn14 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn15 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn16 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn17 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn18 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridColumn11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSatinalmaTalep = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSatinalmaSiparis = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSatissiparis = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colTalepMiktari = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.secMiktar = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BandedGridColumn5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemHypertextLabel1 = New DevExpress.XtraEditors.Repository.RepositoryItemHypertextLabel()
        Me.secOperasyon = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.secHane = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.secMRPTip = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.btnKaydet = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.secDetay = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.Pivot = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.PopupMenu3 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnIslemCinsiTumIsaretle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFisTipiTumKaldir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnModulTumIsaretle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnModulTumKaldir = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnListe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTemizle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDepoTransfer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatinalmaTalep = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTumuSec = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTumuKaldir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.btnFisTipiTumIsaretle = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIslemCinsiTumKaldir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIslemTipiTumIsaretle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIslemTipiTumKaldir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTumAlisFisTipleriniIsaretle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTumSatisFisTipleriniIsaretle = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.secOncelik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.chkDepoList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.chkGenelBakiye.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.chkSatisSiparis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSatinalmaSiparis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSatinalmaTalep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBakiyesizler.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBakiyeli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCalismayanKartlar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCalisanKartlar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEksiBakiye.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtStkCins2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod25.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod24.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkKod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtStkCins.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.tabDetay.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secMiktar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHypertextLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secOperasyon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secHane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secMRPTip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnKaydet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDetay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.Pivot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colBakiye
        '
        Me.colBakiye.Caption = "Depo Bakiye (A)"
        Me.colBakiye.DisplayFormat.FormatString = "n3"
        Me.colBakiye.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBakiye.FieldName = "BAKIYE"
        Me.colBakiye.Name = "colBakiye"
        Me.colBakiye.OptionsColumn.ReadOnly = True
        Me.colBakiye.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BAKIYE", "{0:N3}")})
        Me.colBakiye.Visible = True
        Me.colBakiye.Width = 78
        '
        'colOncelik
        '
        Me.colOncelik.Caption = "Öncelik"
        Me.colOncelik.ColumnEdit = Me.secOncelik
        Me.colOncelik.FieldName = "KAYONC"
        Me.colOncelik.ImageOptions.Image = CType(resources.GetObject("colOncelik.ImageOptions.Image"), System.Drawing.Image)
        Me.colOncelik.Name = "colOncelik"
        Me.colOncelik.OptionsColumn.ReadOnly = True
        Me.colOncelik.ToolTip = "Sinyal Seviyesi Altına Düşen Stoklar"
        Me.colOncelik.Visible = True
        '
        'secOncelik
        '
        Me.secOncelik.AutoHeight = False
        Me.secOncelik.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secOncelik.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NAME", "Lütfen Seçim Yapınız ...")})
        Me.secOncelik.Name = "secOncelik"
        Me.secOncelik.NullText = ""
        '
        'colURTOPRSTKKOD
        '
        Me.colURTOPRSTKKOD.AutoFillDown = True
        Me.colURTOPRSTKKOD.Caption = "Stok Kodu"
        Me.colURTOPRSTKKOD.FieldName = "STKKOD"
        Me.colURTOPRSTKKOD.Name = "colURTOPRSTKKOD"
        Me.colURTOPRSTKKOD.OptionsColumn.ReadOnly = True
        Me.colURTOPRSTKKOD.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "URTOPRSTKKOD", "{0}")})
        Me.colURTOPRSTKKOD.Visible = True
        Me.colURTOPRSTKKOD.Width = 103
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 28)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1825, 548)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GroupControl2)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl3)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl4)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1823, 516)
        Me.XtraTabPage1.Text = "Kriterler"
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.chkDepoList)
        Me.GroupControl2.Controls.Add(Me.SeparatorControl1)
        Me.GroupControl2.Controls.Add(Me.PanelControl1)
        Me.GroupControl2.Location = New System.Drawing.Point(690, 18)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(200, 371)
        Me.GroupControl2.TabIndex = 8
        Me.GroupControl2.Text = "Depo Seçimi"
        '
        'chkDepoList
        '
        Me.chkDepoList.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkDepoList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDepoList.Enabled = False
        Me.chkDepoList.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem("kod", "sadf")})
        Me.chkDepoList.Location = New System.Drawing.Point(2, 62)
        Me.chkDepoList.Name = "chkDepoList"
        Me.BarManager1.SetPopupContextMenu(Me.chkDepoList, Me.PopupMenu3)
        Me.chkDepoList.Size = New System.Drawing.Size(196, 307)
        Me.chkDepoList.TabIndex = 7
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SeparatorControl1.Location = New System.Drawing.Point(2, 52)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl1.Size = New System.Drawing.Size(196, 10)
        Me.SeparatorControl1.TabIndex = 9
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.chkGenelBakiye)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 27)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelControl1.Size = New System.Drawing.Size(196, 25)
        Me.PanelControl1.TabIndex = 8
        '
        'chkGenelBakiye
        '
        Me.chkGenelBakiye.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkGenelBakiye.EditValue = True
        Me.chkGenelBakiye.EnterMoveNextControl = True
        Me.chkGenelBakiye.Location = New System.Drawing.Point(2, 2)
        Me.chkGenelBakiye.Name = "chkGenelBakiye"
        Me.chkGenelBakiye.Properties.AutoHeight = False
        Me.chkGenelBakiye.Properties.Caption = "Genel Bakiye"
        Me.chkGenelBakiye.Size = New System.Drawing.Size(192, 21)
        Me.chkGenelBakiye.TabIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.chkSatisSiparis)
        Me.GroupControl3.Controls.Add(Me.chkSatinalmaSiparis)
        Me.GroupControl3.Controls.Add(Me.chkSatinalmaTalep)
        Me.GroupControl3.Controls.Add(Me.chkBakiyesizler)
        Me.GroupControl3.Controls.Add(Me.chkBakiyeli)
        Me.GroupControl3.Controls.Add(Me.chkCalismayanKartlar)
        Me.GroupControl3.Controls.Add(Me.chkCalisanKartlar)
        Me.GroupControl3.Controls.Add(Me.chkEksiBakiye)
        Me.GroupControl3.Location = New System.Drawing.Point(13, 258)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(670, 131)
        Me.GroupControl3.TabIndex = 6
        Me.GroupControl3.Text = "Detay"
        '
        'chkSatisSiparis
        '
        Me.chkSatisSiparis.EditValue = True
        Me.chkSatisSiparis.EnterMoveNextControl = True
        Me.chkSatisSiparis.Location = New System.Drawing.Point(184, 89)
        Me.chkSatisSiparis.Name = "chkSatisSiparis"
        Me.chkSatisSiparis.Properties.Caption = "Bekleyen Satış Siparişleri"
        Me.chkSatisSiparis.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkSatisSiparis.Size = New System.Drawing.Size(172, 20)
        Me.chkSatisSiparis.TabIndex = 4
        '
        'chkSatinalmaSiparis
        '
        Me.chkSatinalmaSiparis.EditValue = True
        Me.chkSatinalmaSiparis.EnterMoveNextControl = True
        Me.chkSatinalmaSiparis.Location = New System.Drawing.Point(184, 63)
        Me.chkSatinalmaSiparis.Name = "chkSatinalmaSiparis"
        Me.chkSatinalmaSiparis.Properties.Caption = "Bekleyen Satınalma Siparişleri"
        Me.chkSatinalmaSiparis.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkSatinalmaSiparis.Size = New System.Drawing.Size(172, 20)
        Me.chkSatinalmaSiparis.TabIndex = 4
        '
        'chkSatinalmaTalep
        '
        Me.chkSatinalmaTalep.EnterMoveNextControl = True
        Me.chkSatinalmaTalep.Location = New System.Drawing.Point(184, 37)
        Me.chkSatinalmaTalep.Name = "chkSatinalmaTalep"
        Me.chkSatinalmaTalep.Properties.Caption = "Bekleyen Satınalma Talepleri"
        Me.chkSatinalmaTalep.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkSatinalmaTalep.Size = New System.Drawing.Size(172, 20)
        Me.chkSatinalmaTalep.TabIndex = 4
        '
        'chkBakiyesizler
        '
        Me.chkBakiyesizler.EnterMoveNextControl = True
        Me.chkBakiyesizler.Location = New System.Drawing.Point(421, 89)
        Me.chkBakiyesizler.Name = "chkBakiyesizler"
        Me.chkBakiyesizler.Properties.Caption = "Bakiyesizler"
        Me.chkBakiyesizler.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkBakiyesizler.Size = New System.Drawing.Size(128, 20)
        Me.chkBakiyesizler.TabIndex = 4
        '
        'chkBakiyeli
        '
        Me.chkBakiyeli.EditValue = True
        Me.chkBakiyeli.EnterMoveNextControl = True
        Me.chkBakiyeli.Location = New System.Drawing.Point(421, 63)
        Me.chkBakiyeli.Name = "chkBakiyeli"
        Me.chkBakiyeli.Properties.Caption = "Bakiyeli"
        Me.chkBakiyeli.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkBakiyeli.Size = New System.Drawing.Size(128, 20)
        Me.chkBakiyeli.TabIndex = 3
        '
        'chkCalismayanKartlar
        '
        Me.chkCalismayanKartlar.EditValue = True
        Me.chkCalismayanKartlar.EnterMoveNextControl = True
        Me.chkCalismayanKartlar.Location = New System.Drawing.Point(11, 63)
        Me.chkCalismayanKartlar.Name = "chkCalismayanKartlar"
        Me.chkCalismayanKartlar.Properties.Caption = "Çalışmayan Kartlar"
        Me.chkCalismayanKartlar.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkCalismayanKartlar.Size = New System.Drawing.Size(130, 20)
        Me.chkCalismayanKartlar.TabIndex = 1
        '
        'chkCalisanKartlar
        '
        Me.chkCalisanKartlar.EditValue = True
        Me.chkCalisanKartlar.EnterMoveNextControl = True
        Me.chkCalisanKartlar.Location = New System.Drawing.Point(11, 37)
        Me.chkCalisanKartlar.Name = "chkCalisanKartlar"
        Me.chkCalisanKartlar.Properties.Caption = "Çalışan Kartlar"
        Me.chkCalisanKartlar.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkCalisanKartlar.Size = New System.Drawing.Size(130, 20)
        Me.chkCalisanKartlar.TabIndex = 0
        '
        'chkEksiBakiye
        '
        Me.chkEksiBakiye.EditValue = True
        Me.chkEksiBakiye.EnterMoveNextControl = True
        Me.chkEksiBakiye.Location = New System.Drawing.Point(421, 37)
        Me.chkEksiBakiye.Name = "chkEksiBakiye"
        Me.chkEksiBakiye.Properties.Caption = "Eksi Bakiyeli"
        Me.chkEksiBakiye.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkEksiBakiye.Size = New System.Drawing.Size(128, 20)
        Me.chkEksiBakiye.TabIndex = 2
        '
        'GroupControl4
        '
        Me.GroupControl4.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl4.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl4.Controls.Add(Me.lblOzkod21)
        Me.GroupControl4.Controls.Add(Me.lblOzkod23)
        Me.GroupControl4.Controls.Add(Me.LabelControl4)
        Me.GroupControl4.Controls.Add(Me.lblOzkod22)
        Me.GroupControl4.Controls.Add(Me.txtStkCins2)
        Me.GroupControl4.Controls.Add(Me.lblOzkod24)
        Me.GroupControl4.Controls.Add(Me.txtOzelKod25)
        Me.GroupControl4.Controls.Add(Me.lblOzkod25)
        Me.GroupControl4.Controls.Add(Me.LabelControl13)
        Me.GroupControl4.Controls.Add(Me.txtOzelKod24)
        Me.GroupControl4.Controls.Add(Me.txtStkKod2)
        Me.GroupControl4.Controls.Add(Me.txtOzelKod22)
        Me.GroupControl4.Controls.Add(Me.txtOzelKod21)
        Me.GroupControl4.Controls.Add(Me.txtOzelKod23)
        Me.GroupControl4.Location = New System.Drawing.Point(351, 18)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(332, 234)
        Me.GroupControl4.TabIndex = 5
        Me.GroupControl4.Text = "2. Kriterler"
        '
        'lblOzkod21
        '
        Me.lblOzkod21.Location = New System.Drawing.Point(13, 95)
        Me.lblOzkod21.Name = "lblOzkod21"
        Me.lblOzkod21.Size = New System.Drawing.Size(51, 13)
        Me.lblOzkod21.TabIndex = 7
        Me.lblOzkod21.Text = "Özel Kod 1"
        '
        'lblOzkod23
        '
        Me.lblOzkod23.Location = New System.Drawing.Point(13, 147)
        Me.lblOzkod23.Name = "lblOzkod23"
        Me.lblOzkod23.Size = New System.Drawing.Size(51, 13)
        Me.lblOzkod23.TabIndex = 8
        Me.lblOzkod23.Text = "Özel Kod 3"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(13, 42)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "Stok Kodu"
        '
        'lblOzkod22
        '
        Me.lblOzkod22.Location = New System.Drawing.Point(13, 121)
        Me.lblOzkod22.Name = "lblOzkod22"
        Me.lblOzkod22.Size = New System.Drawing.Size(51, 13)
        Me.lblOzkod22.TabIndex = 9
        Me.lblOzkod22.Text = "Özel Kod 2"
        '
        'txtStkCins2
        '
        Me.txtStkCins2.EnterMoveNextControl = True
        Me.txtStkCins2.Location = New System.Drawing.Point(85, 66)
        Me.txtStkCins2.Name = "txtStkCins2"
        Me.txtStkCins2.Size = New System.Drawing.Size(236, 20)
        Me.txtStkCins2.TabIndex = 1
        '
        'lblOzkod24
        '
        Me.lblOzkod24.Location = New System.Drawing.Point(13, 173)
        Me.lblOzkod24.Name = "lblOzkod24"
        Me.lblOzkod24.Size = New System.Drawing.Size(51, 13)
        Me.lblOzkod24.TabIndex = 10
        Me.lblOzkod24.Text = "Özel Kod 4"
        '
        'txtOzelKod25
        '
        Me.txtOzelKod25.EditValue = ""
        Me.txtOzelKod25.EnterMoveNextControl = True
        Me.txtOzelKod25.Location = New System.Drawing.Point(85, 196)
        Me.txtOzelKod25.Name = "txtOzelKod25"
        Me.txtOzelKod25.Properties.AutoHeight = False
        Me.txtOzelKod25.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod25.Size = New System.Drawing.Size(166, 20)
        Me.txtOzelKod25.TabIndex = 6
        Me.txtOzelKod25.Tag = "5"
        '
        'lblOzkod25
        '
        Me.lblOzkod25.Location = New System.Drawing.Point(13, 199)
        Me.lblOzkod25.Name = "lblOzkod25"
        Me.lblOzkod25.Size = New System.Drawing.Size(51, 13)
        Me.lblOzkod25.TabIndex = 11
        Me.lblOzkod25.Text = "Özel Kod 5"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(13, 69)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl13.TabIndex = 5
        Me.LabelControl13.Text = "Stok Cinsi"
        '
        'txtOzelKod24
        '
        Me.txtOzelKod24.EditValue = ""
        Me.txtOzelKod24.EnterMoveNextControl = True
        Me.txtOzelKod24.Location = New System.Drawing.Point(85, 170)
        Me.txtOzelKod24.Name = "txtOzelKod24"
        Me.txtOzelKod24.Properties.AutoHeight = False
        Me.txtOzelKod24.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod24.Size = New System.Drawing.Size(166, 20)
        Me.txtOzelKod24.TabIndex = 5
        Me.txtOzelKod24.Tag = "4"
        '
        'txtStkKod2
        '
        Me.txtStkKod2.EditValue = ""
        Me.txtStkKod2.EnterMoveNextControl = True
        Me.txtStkKod2.Location = New System.Drawing.Point(85, 39)
        Me.txtStkKod2.Name = "txtStkKod2"
        Me.txtStkKod2.Properties.AutoHeight = False
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.txtStkKod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtStkKod2.Size = New System.Drawing.Size(166, 20)
        Me.txtStkKod2.TabIndex = 0
        Me.txtStkKod2.Tag = "2"
        '
        'txtOzelKod22
        '
        Me.txtOzelKod22.EditValue = ""
        Me.txtOzelKod22.EnterMoveNextControl = True
        Me.txtOzelKod22.Location = New System.Drawing.Point(85, 118)
        Me.txtOzelKod22.Name = "txtOzelKod22"
        Me.txtOzelKod22.Properties.AutoHeight = False
        Me.txtOzelKod22.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod22.Size = New System.Drawing.Size(166, 20)
        Me.txtOzelKod22.TabIndex = 3
        Me.txtOzelKod22.Tag = "2"
        '
        'txtOzelKod21
        '
        Me.txtOzelKod21.EditValue = ""
        Me.txtOzelKod21.EnterMoveNextControl = True
        Me.txtOzelKod21.Location = New System.Drawing.Point(85, 92)
        Me.txtOzelKod21.Name = "txtOzelKod21"
        Me.txtOzelKod21.Properties.AutoHeight = False
        Me.txtOzelKod21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod21.Size = New System.Drawing.Size(166, 20)
        Me.txtOzelKod21.TabIndex = 2
        Me.txtOzelKod21.Tag = "1"
        '
        'txtOzelKod23
        '
        Me.txtOzelKod23.EditValue = ""
        Me.txtOzelKod23.EnterMoveNextControl = True
        Me.txtOzelKod23.Location = New System.Drawing.Point(85, 144)
        Me.txtOzelKod23.Name = "txtOzelKod23"
        Me.txtOzelKod23.Properties.AutoHeight = False
        Me.txtOzelKod23.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod23.Size = New System.Drawing.Size(166, 20)
        Me.txtOzelKod23.TabIndex = 4
        Me.txtOzelKod23.Tag = "3"
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.txtStkCins)
        Me.GroupControl1.Controls.Add(Me.lblOzkod1)
        Me.GroupControl1.Controls.Add(Me.lblOzkod3)
        Me.GroupControl1.Controls.Add(Me.lblOzkod2)
        Me.GroupControl1.Controls.Add(Me.txtOzelKod15)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.lblOzkod4)
        Me.GroupControl1.Controls.Add(Me.txtOzelKod14)
        Me.GroupControl1.Controls.Add(Me.lblOzkod5)
        Me.GroupControl1.Controls.Add(Me.txtStkKod)
        Me.GroupControl1.Controls.Add(Me.txtOzelKod12)
        Me.GroupControl1.Controls.Add(Me.txtOzelKod11)
        Me.GroupControl1.Controls.Add(Me.txtOzelKod13)
        Me.GroupControl1.Location = New System.Drawing.Point(13, 18)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(332, 234)
        Me.GroupControl1.TabIndex = 4
        Me.GroupControl1.Text = "1. Kriterler"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 42)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "Stok Kodu"
        '
        'txtStkCins
        '
        Me.txtStkCins.EnterMoveNextControl = True
        Me.txtStkCins.Location = New System.Drawing.Point(85, 66)
        Me.txtStkCins.Name = "txtStkCins"
        Me.txtStkCins.Size = New System.Drawing.Size(236, 20)
        Me.txtStkCins.TabIndex = 1
        '
        'lblOzkod1
        '
        Me.lblOzkod1.Location = New System.Drawing.Point(13, 95)
        Me.lblOzkod1.Name = "lblOzkod1"
        Me.lblOzkod1.Size = New System.Drawing.Size(51, 13)
        Me.lblOzkod1.TabIndex = 6
        Me.lblOzkod1.Text = "Özel Kod 1"
        '
        'lblOzkod3
        '
        Me.lblOzkod3.Location = New System.Drawing.Point(13, 147)
        Me.lblOzkod3.Name = "lblOzkod3"
        Me.lblOzkod3.Size = New System.Drawing.Size(51, 13)
        Me.lblOzkod3.TabIndex = 6
        Me.lblOzkod3.Text = "Özel Kod 3"
        '
        'lblOzkod2
        '
        Me.lblOzkod2.Location = New System.Drawing.Point(13, 121)
        Me.lblOzkod2.Name = "lblOzkod2"
        Me.lblOzkod2.Size = New System.Drawing.Size(51, 13)
        Me.lblOzkod2.TabIndex = 6
        Me.lblOzkod2.Text = "Özel Kod 2"
        '
        'txtOzelKod15
        '
        Me.txtOzelKod15.EditValue = ""
        Me.txtOzelKod15.EnterMoveNextControl = True
        Me.txtOzelKod15.Location = New System.Drawing.Point(85, 196)
        Me.txtOzelKod15.Name = "txtOzelKod15"
        Me.txtOzelKod15.Properties.AutoHeight = False
        Me.txtOzelKod15.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod15.Size = New System.Drawing.Size(166, 20)
        Me.txtOzelKod15.TabIndex = 6
        Me.txtOzelKod15.Tag = "5"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(13, 69)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Stok Cinsi"
        '
        'lblOzkod4
        '
        Me.lblOzkod4.Location = New System.Drawing.Point(13, 173)
        Me.lblOzkod4.Name = "lblOzkod4"
        Me.lblOzkod4.Size = New System.Drawing.Size(51, 13)
        Me.lblOzkod4.TabIndex = 6
        Me.lblOzkod4.Text = "Özel Kod 4"
        '
        'txtOzelKod14
        '
        Me.txtOzelKod14.EditValue = ""
        Me.txtOzelKod14.EnterMoveNextControl = True
        Me.txtOzelKod14.Location = New System.Drawing.Point(85, 170)
        Me.txtOzelKod14.Name = "txtOzelKod14"
        Me.txtOzelKod14.Properties.AutoHeight = False
        Me.txtOzelKod14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod14.Size = New System.Drawing.Size(166, 20)
        Me.txtOzelKod14.TabIndex = 5
        Me.txtOzelKod14.Tag = "4"
        '
        'lblOzkod5
        '
        Me.lblOzkod5.Location = New System.Drawing.Point(13, 199)
        Me.lblOzkod5.Name = "lblOzkod5"
        Me.lblOzkod5.Size = New System.Drawing.Size(51, 13)
        Me.lblOzkod5.TabIndex = 6
        Me.lblOzkod5.Text = "Özel Kod 5"
        '
        'txtStkKod
        '
        Me.txtStkKod.EditValue = ""
        Me.txtStkKod.EnterMoveNextControl = True
        Me.txtStkKod.Location = New System.Drawing.Point(85, 39)
        Me.txtStkKod.Name = "txtStkKod"
        Me.txtStkKod.Properties.AutoHeight = False
        EditorButtonImageOptions9.Image = CType(resources.GetObject("EditorButtonImageOptions9.Image"), System.Drawing.Image)
        Me.txtStkKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtStkKod.Size = New System.Drawing.Size(166, 20)
        Me.txtStkKod.TabIndex = 0
        Me.txtStkKod.Tag = "1"
        '
        'txtOzelKod12
        '
        Me.txtOzelKod12.EditValue = ""
        Me.txtOzelKod12.EnterMoveNextControl = True
        Me.txtOzelKod12.Location = New System.Drawing.Point(85, 118)
        Me.txtOzelKod12.Name = "txtOzelKod12"
        Me.txtOzelKod12.Properties.AutoHeight = False
        Me.txtOzelKod12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod12.Size = New System.Drawing.Size(166, 20)
        Me.txtOzelKod12.TabIndex = 3
        Me.txtOzelKod12.Tag = "2"
        '
        'txtOzelKod11
        '
        Me.txtOzelKod11.EditValue = ""
        Me.txtOzelKod11.EnterMoveNextControl = True
        Me.txtOzelKod11.Location = New System.Drawing.Point(85, 92)
        Me.txtOzelKod11.Name = "txtOzelKod11"
        Me.txtOzelKod11.Properties.AutoHeight = False
        Me.txtOzelKod11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod11.Size = New System.Drawing.Size(166, 20)
        Me.txtOzelKod11.TabIndex = 2
        Me.txtOzelKod11.Tag = "1"
        '
        'txtOzelKod13
        '
        Me.txtOzelKod13.EditValue = ""
        Me.txtOzelKod13.EnterMoveNextControl = True
        Me.txtOzelKod13.Location = New System.Drawing.Point(85, 144)
        Me.txtOzelKod13.Name = "txtOzelKod13"
        Me.txtOzelKod13.Properties.AutoHeight = False
        Me.txtOzelKod13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus, "", -1, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod13.Size = New System.Drawing.Size(166, 20)
        Me.txtOzelKod13.TabIndex = 4
        Me.txtOzelKod13.Tag = "3"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.XtraTabControl2)
        Me.XtraTabPage2.ImageOptions.Image = CType(resources.GetObject("XtraTabPage2.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1823, 516)
        Me.XtraTabPage2.Text = "Rapor"
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.tabDetay
        Me.XtraTabControl2.Size = New System.Drawing.Size(1823, 516)
        Me.XtraTabControl2.TabIndex = 3
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabDetay, Me.XtraTabPage4})
        '
        'tabDetay
        '
        Me.tabDetay.Controls.Add(Me.GridControl1)
        Me.tabDetay.Name = "tabDetay"
        Me.tabDetay.Size = New System.Drawing.Size(1821, 487)
        Me.tabDetay.Text = "Detay"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.BandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHypertextLabel1, Me.secOperasyon, Me.secHane, Me.secMRPTip, Me.secMiktar, Me.btnKaydet, Me.secDetay, Me.secOncelik, Me.RepositoryItemMemoExEdit1, Me.RepositoryItemMemoEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(1821, 487)
        Me.GridControl1.TabIndex = 2
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Appearance.BandPanel.Options.UseTextOptions = True
        Me.BandedGridView1.Appearance.BandPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.BandedGridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridView1.BandPanelRowHeight = 35
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.gridBand2, Me.gridBand5})
        Me.BandedGridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colURTOPRSTKKOD, Me.colURTOPRSTKCINS, Me.colBakiye, Me.colSatinalmaTalep, Me.colSatinalmaSiparis, Me.GridColumn11, Me.colTalepMiktari, Me.BandedGridColumn3, Me.BandedGridColumn2, Me.colOzkod1, Me.colOzkod2, Me.colOzkod3, Me.colOzkod4, Me.colOzkod5, Me.colSatissiparis, Me.BandedGridColumn1, Me.BandedGridColumn10, Me.BandedGridColumn11, Me.BandedGridColumn9, Me.BandedGridColumn12, Me.BandedGridColumn13, Me.BandedGridColumn14, Me.BandedGridColumn15, Me.BandedGridColumn16, Me.BandedGridColumn17, Me.BandedGridColumn18, Me.colOncelik, Me.BandedGridColumn4, Me.BandedGridColumn5})
        Me.BandedGridView1.CustomizationFormBounds = New System.Drawing.Rectangle(1438, 145, 254, 405)
        Me.BandedGridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        GridFormatRule1.Column = Me.colBakiye
        GridFormatRule1.ColumnApplyTo = Me.colBakiye
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleExpression1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer))
        FormatConditionRuleExpression1.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleExpression1.Appearance.Options.UseBackColor = True
        FormatConditionRuleExpression1.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression1.Expression = "[BAKIYE] < 0"
        FormatConditionRuleExpression1.PredefinedName = "Bold Text"
        GridFormatRule1.Rule = FormatConditionRuleExpression1
        GridFormatRule2.Column = Me.colOncelik
        GridFormatRule2.ColumnApplyTo = Me.colURTOPRSTKKOD
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleExpression2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer))
        FormatConditionRuleExpression2.Appearance.BackColor2 = System.Drawing.SystemColors.Info
        FormatConditionRuleExpression2.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleExpression2.Appearance.Options.UseBackColor = True
        FormatConditionRuleExpression2.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression2.Expression = "[KAYONC] = 1"
        GridFormatRule2.Rule = FormatConditionRuleExpression2
        Me.BandedGridView1.FormatRules.Add(GridFormatRule1)
        Me.BandedGridView1.FormatRules.Add(GridFormatRule2)
        Me.BandedGridView1.GridControl = Me.GridControl1
        Me.BandedGridView1.LevelIndent = 0
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsSelection.CheckBoxSelectorColumnWidth = 35
        Me.BandedGridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BandedGridView1.OptionsSelection.MultiSelect = True
        Me.BandedGridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.BandedGridView1.OptionsView.ColumnAutoWidth = False
        Me.BandedGridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.BandedGridView1.OptionsView.RowAutoHeight = True
        Me.BandedGridView1.OptionsView.ShowAutoFilterRow = True
        Me.BandedGridView1.OptionsView.ShowFooter = True
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        Me.BandedGridView1.OptionsView.ShowIndicator = False
        Me.BandedGridView1.PreviewIndent = 0
        '
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(3, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.GridBand1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridBand1.AppearanceHeader.Options.UseBackColor = True
        Me.GridBand1.AppearanceHeader.Options.UseFont = True
        Me.GridBand1.Caption = "Bileşen Bilgileri"
        Me.GridBand1.Columns.Add(Me.BandedGridColumn3)
        Me.GridBand1.Columns.Add(Me.colURTOPRSTKKOD)
        Me.GridBand1.Columns.Add(Me.colURTOPRSTKCINS)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn1)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn10)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn11)
        Me.GridBand1.Columns.Add(Me.colOzkod1)
        Me.GridBand1.Columns.Add(Me.colOzkod2)
        Me.GridBand1.Columns.Add(Me.colOzkod3)
        Me.GridBand1.Columns.Add(Me.colOzkod4)
        Me.GridBand1.Columns.Add(Me.colOzkod5)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn9)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn12)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn13)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn14)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn15)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn16)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn17)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn18)
        Me.GridBand1.Columns.Add(Me.colOncelik)
        Me.GridBand1.ImageOptions.Image = CType(resources.GetObject("GridBand1.ImageOptions.Image"), System.Drawing.Image)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 1086
        '
        'BandedGridColumn3
        '
        Me.BandedGridColumn3.Caption = "BandedGridColumn3"
        Me.BandedGridColumn3.FieldName = "YANBEKLE"
        Me.BandedGridColumn3.Name = "BandedGridColumn3"
        Me.BandedGridColumn3.OptionsColumn.ReadOnly = True
        '
        'colURTOPRSTKCINS
        '
        Me.colURTOPRSTKCINS.Caption = "Stok Cinsi"
        Me.colURTOPRSTKCINS.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colURTOPRSTKCINS.FieldName = "STKCINSI"
        Me.colURTOPRSTKCINS.Name = "colURTOPRSTKCINS"
        Me.colURTOPRSTKCINS.OptionsColumn.ReadOnly = True
        Me.colURTOPRSTKCINS.Visible = True
        Me.colURTOPRSTKCINS.Width = 308
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.Caption = "Stok Cinsi 2"
        Me.BandedGridColumn1.FieldName = "STKCINSI2"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.OptionsColumn.ReadOnly = True
        Me.BandedGridColumn1.Width = 102
        '
        'BandedGridColumn10
        '
        Me.BandedGridColumn10.Caption = "Stok Cinsi 3"
        Me.BandedGridColumn10.FieldName = "STKCINSI3"
        Me.BandedGridColumn10.Name = "BandedGridColumn10"
        Me.BandedGridColumn10.OptionsColumn.ReadOnly = True
        Me.BandedGridColumn10.Width = 103
        '
        'BandedGridColumn11
        '
        Me.BandedGridColumn11.Caption = "Birim"
        Me.BandedGridColumn11.FieldName = "STKBIRIM"
        Me.BandedGridColumn11.Name = "BandedGridColumn11"
        Me.BandedGridColumn11.OptionsColumn.ReadOnly = True
        Me.BandedGridColumn11.Visible = True
        '
        'colOzkod1
        '
        Me.colOzkod1.Caption = "Özel Kod 1"
        Me.colOzkod1.FieldName = "STKOZKOD1"
        Me.colOzkod1.Name = "colOzkod1"
        Me.colOzkod1.OptionsColumn.AllowEdit = False
        Me.colOzkod1.OptionsColumn.ReadOnly = True
        Me.colOzkod1.Visible = True
        '
        'colOzkod2
        '
        Me.colOzkod2.Caption = "Özel Kod 2"
        Me.colOzkod2.FieldName = "STKOZKOD2"
        Me.colOzkod2.Name = "colOzkod2"
        Me.colOzkod2.OptionsColumn.AllowEdit = False
        Me.colOzkod2.OptionsColumn.ReadOnly = True
        Me.colOzkod2.Visible = True
        '
        'colOzkod3
        '
        Me.colOzkod3.Caption = "Özel Kod 3"
        Me.colOzkod3.FieldName = "STKOZKOD3"
        Me.colOzkod3.Name = "colOzkod3"
        Me.colOzkod3.OptionsColumn.AllowEdit = False
        Me.colOzkod3.OptionsColumn.ReadOnly = True
        Me.colOzkod3.Visible = True
        '
        'colOzkod4
        '
        Me.colOzkod4.Caption = "Özel Kod 4"
        Me.colOzkod4.FieldName = "STKOZKOD4"
        Me.colOzkod4.Name = "colOzkod4"
        Me.colOzkod4.OptionsColumn.AllowEdit = False
        Me.colOzkod4.OptionsColumn.ReadOnly = True
        '
        'colOzkod5
        '
        Me.colOzkod5.Caption = "Özel Kod 5"
        Me.colOzkod5.FieldName = "STKOZKOD5"
        Me.colOzkod5.Name = "colOzkod5"
        Me.colOzkod5.OptionsColumn.AllowEdit = False
        Me.colOzkod5.OptionsColumn.ReadOnly = True
        '
        'BandedGridColumn9
        '
        Me.BandedGridColumn9.Caption = "Açıklama"
        Me.BandedGridColumn9.FieldName = "STKACIK1"
        Me.BandedGridColumn9.Name = "BandedGridColumn9"
        Me.BandedGridColumn9.OptionsColumn.ReadOnly = True
        Me.BandedGridColumn9.Visible = True
        '
        'BandedGridColumn12
        '
        Me.BandedGridColumn12.Caption = "Açıklama 2"
        Me.BandedGridColumn12.FieldName = "STKACIK2"
        Me.BandedGridColumn12.Name = "BandedGridColumn12"
        Me.BandedGridColumn12.OptionsColumn.ReadOnly = True
        '
        'BandedGridColumn13
        '
        Me.BandedGridColumn13.Caption = "Açıklama 3"
        Me.BandedGridColumn13.FieldName = "STKACIK3"
        Me.BandedGridColumn13.Name = "BandedGridColumn13"
        Me.BandedGridColumn13.OptionsColumn.ReadOnly = True
        '
        'BandedGridColumn14
        '
        Me.BandedGridColumn14.Caption = "Açıklama 4"
        Me.BandedGridColumn14.FieldName = "STKACIK4"
        Me.BandedGridColumn14.Name = "BandedGridColumn14"
        Me.BandedGridColumn14.OptionsColumn.ReadOnly = True
        '
        'BandedGridColumn15
        '
        Me.BandedGridColumn15.Caption = "Açıklama 5"
        Me.BandedGridColumn15.FieldName = "STKACIK5"
        Me.BandedGridColumn15.Name = "BandedGridColumn15"
        Me.BandedGridColumn15.OptionsColumn.ReadOnly = True
        '
        'BandedGridColumn16
        '
        Me.BandedGridColumn16.Caption = "Raf Kodu"
        Me.BandedGridColumn16.FieldName = "STKRAFKODU"
        Me.BandedGridColumn16.Name = "BandedGridColumn16"
        Me.BandedGridColumn16.OptionsColumn.ReadOnly = True
        Me.BandedGridColumn16.Visible = True
        '
        'BandedGridColumn17
        '
        Me.BandedGridColumn17.Caption = "Reyon Kodu"
        Me.BandedGridColumn17.FieldName = "STKREYKODU"
        Me.BandedGridColumn17.Name = "BandedGridColumn17"
        Me.BandedGridColumn17.OptionsColumn.ReadOnly = True
        Me.BandedGridColumn17.Visible = True
        '
        'BandedGridColumn18
        '
        Me.BandedGridColumn18.Caption = "Tedarik Süresi (Gün)"
        Me.BandedGridColumn18.DisplayFormat.FormatString = "n0"
        Me.BandedGridColumn18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn18.FieldName = "STKTEDARIK"
        Me.BandedGridColumn18.Name = "BandedGridColumn18"
        Me.BandedGridColumn18.OptionsColumn.ReadOnly = True
        Me.BandedGridColumn18.Visible = True
        '
        'gridBand2
        '
        Me.gridBand2.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.gridBand2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridBand2.AppearanceHeader.Options.UseBackColor = True
        Me.gridBand2.AppearanceHeader.Options.UseFont = True
        Me.gridBand2.Caption = "Bakiye Bilgileri"
        Me.gridBand2.Columns.Add(Me.colBakiye)
        Me.gridBand2.Columns.Add(Me.GridColumn11)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn2)
        Me.gridBand2.Columns.Add(Me.colSatinalmaTalep)
        Me.gridBand2.Columns.Add(Me.colSatinalmaSiparis)
        Me.gridBand2.Columns.Add(Me.colSatissiparis)
        Me.gridBand2.ImageOptions.Image = CType(resources.GetObject("gridBand2.ImageOptions.Image"), System.Drawing.Image)
        Me.gridBand2.Name = "gridBand2"
        Me.gridBand2.VisibleIndex = 1
        Me.gridBand2.Width = 507
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Sinyal Stok Seviyesi (B)"
        Me.GridColumn11.DisplayFormat.FormatString = "N3"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "STKKRITIKSEVIYE"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.ReadOnly = True
        Me.GridColumn11.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKKRITIKSEVIYE", "{0:N3}")})
        Me.GridColumn11.Visible = True
        Me.GridColumn11.Width = 89
        '
        'BandedGridColumn2
        '
        Me.BandedGridColumn2.Caption = "Optimal Stok Seviyesi (C)"
        Me.BandedGridColumn2.DisplayFormat.FormatString = "n3"
        Me.BandedGridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn2.FieldName = "STKOPTIMALSEVIYE"
        Me.BandedGridColumn2.Name = "BandedGridColumn2"
        Me.BandedGridColumn2.OptionsColumn.ReadOnly = True
        Me.BandedGridColumn2.Visible = True
        Me.BandedGridColumn2.Width = 87
        '
        'colSatinalmaTalep
        '
        Me.colSatinalmaTalep.Caption = "Bekleyen Satınalma Talepleri (D)"
        Me.colSatinalmaTalep.DisplayFormat.FormatString = "N3"
        Me.colSatinalmaTalep.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSatinalmaTalep.FieldName = "BEKLEYENTALEP"
        Me.colSatinalmaTalep.Name = "colSatinalmaTalep"
        Me.colSatinalmaTalep.OptionsColumn.ReadOnly = True
        Me.colSatinalmaTalep.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BEKLEYENTALEP", "{0:N3}")})
        Me.colSatinalmaTalep.Visible = True
        Me.colSatinalmaTalep.Width = 88
        '
        'colSatinalmaSiparis
        '
        Me.colSatinalmaSiparis.Caption = "Bekleyen Satınalma Siparişi (E)"
        Me.colSatinalmaSiparis.DisplayFormat.FormatString = "N3"
        Me.colSatinalmaSiparis.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSatinalmaSiparis.FieldName = "KALALISMIK"
        Me.colSatinalmaSiparis.Name = "colSatinalmaSiparis"
        Me.colSatinalmaSiparis.OptionsColumn.ReadOnly = True
        Me.colSatinalmaSiparis.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "KALALISMIK", "{0:N3}")})
        Me.colSatinalmaSiparis.Visible = True
        Me.colSatinalmaSiparis.Width = 85
        '
        'colSatissiparis
        '
        Me.colSatissiparis.Caption = "Bekleyen Satış Siparişi (F)"
        Me.colSatissiparis.DisplayFormat.FormatString = "n3"
        Me.colSatissiparis.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSatissiparis.FieldName = "KALSATISMIK"
        Me.colSatissiparis.Name = "colSatissiparis"
        Me.colSatissiparis.OptionsColumn.ReadOnly = True
        Me.colSatissiparis.Visible = True
        Me.colSatissiparis.Width = 80
        '
        'gridBand5
        '
        Me.gridBand5.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(65, Byte), Integer))
        Me.gridBand5.AppearanceHeader.Options.UseBackColor = True
        Me.gridBand5.Caption = "Karar"
        Me.gridBand5.Columns.Add(Me.colTalepMiktari)
        Me.gridBand5.Columns.Add(Me.BandedGridColumn5)
        Me.gridBand5.ImageOptions.Image = CType(resources.GetObject("gridBand5.ImageOptions.Image"), System.Drawing.Image)
        Me.gridBand5.Name = "gridBand5"
        Me.gridBand5.VisibleIndex = 2
        Me.gridBand5.Width = 187
        '
        'colTalepMiktari
        '
        Me.colTalepMiktari.Caption = "İhtiyaç Miktarı ((A-F)+D+E)-C"
        Me.colTalepMiktari.ColumnEdit = Me.secMiktar
        Me.colTalepMiktari.FieldName = "TALEPMIKTAR"
        Me.colTalepMiktari.Name = "colTalepMiktari"
        Me.colTalepMiktari.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TALEPMIKTAR", "{0:0.##}")})
        Me.colTalepMiktari.Visible = True
        Me.colTalepMiktari.Width = 112
        '
        'secMiktar
        '
        Me.secMiktar.AutoHeight = False
        Me.secMiktar.DisplayFormat.FormatString = "n3"
        Me.secMiktar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.secMiktar.EditFormat.FormatString = "n3"
        Me.secMiktar.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.secMiktar.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.secMiktar.MaskSettings.Set("mask", "N3")
        Me.secMiktar.Name = "secMiktar"
        Me.secMiktar.UseMaskAsDisplayFormat = True
        '
        'BandedGridColumn5
        '
        Me.BandedGridColumn5.Caption = "Fazla Miktar"
        Me.BandedGridColumn5.DisplayFormat.FormatString = "N3"
        Me.BandedGridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn5.FieldName = "TALEPFAZLA"
        Me.BandedGridColumn5.Name = "BandedGridColumn5"
        Me.BandedGridColumn5.Visible = True
        '
        'BandedGridColumn4
        '
        Me.BandedGridColumn4.Name = "BandedGridColumn4"
        Me.BandedGridColumn4.Visible = True
        '
        'RepositoryItemHypertextLabel1
        '
        Me.RepositoryItemHypertextLabel1.Name = "RepositoryItemHypertextLabel1"
        '
        'secOperasyon
        '
        Me.secOperasyon.AutoHeight = False
        Me.secOperasyon.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secOperasyon.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("OPRKOD", "Name15", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("OPRCINS", "Name16")})
        Me.secOperasyon.Name = "secOperasyon"
        Me.secOperasyon.NullText = ""
        Me.secOperasyon.SuppressMouseEventOnOuterMouseClick = True
        '
        'secHane
        '
        Me.secHane.AutoHeight = False
        Me.secHane.DisplayFormat.FormatString = "n3"
        Me.secHane.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.secHane.EditFormat.FormatString = "n3"
        Me.secHane.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.secHane.Name = "secHane"
        '
        'secMRPTip
        '
        Me.secMRPTip.AutoHeight = False
        Me.secMRPTip.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secMRPTip.Name = "secMRPTip"
        '
        'btnKaydet
        '
        Me.btnKaydet.AutoHeight = False
        Me.btnKaydet.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'secDetay
        '
        Me.secDetay.AutoHeight = False
        Me.secDetay.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.secDetay.Name = "secDetay"
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.Pivot)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(1821, 487)
        Me.XtraTabPage4.Text = "Özet"
        '
        'Pivot
        '
        Me.Pivot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pivot.Location = New System.Drawing.Point(0, 0)
        Me.Pivot.Name = "Pivot"
        Me.Pivot.Size = New System.Drawing.Size(1821, 487)
        Me.Pivot.TabIndex = 0
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnListe, Me.btnTemizle, Me.btnKapat, Me.btnDisaVer, Me.btnYazdir, Me.btnFisTipiTumIsaretle, Me.btnFisTipiTumKaldir, Me.BarButtonItem1, Me.BarButtonItem2, Me.btnIslemCinsiTumIsaretle, Me.btnIslemCinsiTumKaldir, Me.btnIslemTipiTumIsaretle, Me.btnIslemTipiTumKaldir, Me.btnModulTumIsaretle, Me.btnModulTumKaldir, Me.btnTumAlisFisTipleriniIsaretle, Me.btnTumSatisFisTipleriniIsaretle, Me.btnTumuSec, Me.btnTumuKaldir, Me.BarButtonItem3, Me.btnDepoTransfer, Me.btnSatinalmaTalep})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 22
        '
        'PopupMenu3
        '
        Me.PopupMenu3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnIslemCinsiTumIsaretle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFisTipiTumKaldir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnModulTumIsaretle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnModulTumKaldir)})
        Me.PopupMenu3.Manager = Me.BarManager1
        Me.PopupMenu3.Name = "PopupMenu3"
        '
        'btnIslemCinsiTumIsaretle
        '
        Me.btnIslemCinsiTumIsaretle.Caption = "Tümünü İşaretle"
        Me.btnIslemCinsiTumIsaretle.Id = 9
        Me.btnIslemCinsiTumIsaretle.ImageOptions.Image = CType(resources.GetObject("btnIslemCinsiTumIsaretle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIslemCinsiTumIsaretle.ImageOptions.LargeImage = CType(resources.GetObject("btnIslemCinsiTumIsaretle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnIslemCinsiTumIsaretle.Name = "btnIslemCinsiTumIsaretle"
        Me.btnIslemCinsiTumIsaretle.Tag = "islemtipikaldir"
        '
        'btnFisTipiTumKaldir
        '
        Me.btnFisTipiTumKaldir.Caption = "Tümünü Kaldır"
        Me.btnFisTipiTumKaldir.Id = 6
        Me.btnFisTipiTumKaldir.ImageOptions.Image = CType(resources.GetObject("btnFisTipiTumKaldir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFisTipiTumKaldir.ImageOptions.LargeImage = CType(resources.GetObject("btnFisTipiTumKaldir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFisTipiTumKaldir.Name = "btnFisTipiTumKaldir"
        Me.btnFisTipiTumKaldir.Tag = "FisTipiKaldir"
        '
        'btnModulTumIsaretle
        '
        Me.btnModulTumIsaretle.Caption = "Tümünü İşaretle"
        Me.btnModulTumIsaretle.Id = 13
        Me.btnModulTumIsaretle.ImageOptions.Image = CType(resources.GetObject("btnModulTumIsaretle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnModulTumIsaretle.ImageOptions.LargeImage = CType(resources.GetObject("btnModulTumIsaretle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnModulTumIsaretle.Name = "btnModulTumIsaretle"
        Me.btnModulTumIsaretle.Tag = "ModulIsaretle"
        Me.btnModulTumIsaretle.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnModulTumKaldir
        '
        Me.btnModulTumKaldir.Caption = "Tümünü Kaldır"
        Me.btnModulTumKaldir.Id = 14
        Me.btnModulTumKaldir.ImageOptions.Image = CType(resources.GetObject("btnModulTumKaldir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnModulTumKaldir.ImageOptions.LargeImage = CType(resources.GetObject("btnModulTumKaldir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnModulTumKaldir.Name = "btnModulTumKaldir"
        Me.btnModulTumKaldir.Tag = "ModulKaldir"
        Me.btnModulTumKaldir.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnListe, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTemizle, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDepoTransfer, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSatinalmaTalep, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTumuSec, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTumuKaldir, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'btnListe
        '
        Me.btnListe.Caption = "Listele"
        Me.btnListe.Id = 0
        Me.btnListe.ImageOptions.Image = CType(resources.GetObject("btnListe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnListe.ImageOptions.LargeImage = CType(resources.GetObject("btnListe.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnListe.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnListe.Name = "btnListe"
        '
        'btnTemizle
        '
        Me.btnTemizle.Caption = "Temizle"
        Me.btnTemizle.Id = 1
        Me.btnTemizle.ImageOptions.Image = CType(resources.GetObject("btnTemizle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTemizle.ImageOptions.LargeImage = CType(resources.GetObject("btnTemizle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnTemizle.Name = "btnTemizle"
        '
        'btnDepoTransfer
        '
        Me.btnDepoTransfer.Caption = "Depo Transfer"
        Me.btnDepoTransfer.Enabled = False
        Me.btnDepoTransfer.Id = 20
        Me.btnDepoTransfer.ImageOptions.Image = CType(resources.GetObject("btnDepoTransfer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDepoTransfer.Name = "btnDepoTransfer"
        Me.btnDepoTransfer.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnSatinalmaTalep
        '
        Me.btnSatinalmaTalep.Caption = "Satınalma Talep"
        Me.btnSatinalmaTalep.Enabled = False
        Me.btnSatinalmaTalep.Id = 21
        Me.btnSatinalmaTalep.ImageOptions.Image = CType(resources.GetObject("btnSatinalmaTalep.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatinalmaTalep.Name = "btnSatinalmaTalep"
        Me.btnSatinalmaTalep.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnTumuSec
        '
        Me.btnTumuSec.Caption = "Tümünü Seç"
        Me.btnTumuSec.Id = 17
        Me.btnTumuSec.ImageOptions.Image = CType(resources.GetObject("btnTumuSec.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTumuSec.Name = "btnTumuSec"
        Me.btnTumuSec.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnTumuKaldir
        '
        Me.btnTumuKaldir.Caption = "Tümünü Kaldır"
        Me.btnTumuKaldir.Id = 18
        Me.btnTumuKaldir.ImageOptions.Image = CType(resources.GetObject("btnTumuKaldir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTumuKaldir.Name = "btnTumuKaldir"
        Me.btnTumuKaldir.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 3
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.ImageOptions.LargeImage = CType(resources.GetObject("btnDisaVer.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDisaVer.Name = "btnDisaVer"
        Me.btnDisaVer.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 4
        Me.btnYazdir.ImageOptions.Image = CType(resources.GetObject("btnYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYazdir.ImageOptions.LargeImage = CType(resources.GetObject("btnYazdir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYazdir.Name = "btnYazdir"
        Me.btnYazdir.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 2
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1825, 28)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 576)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1825, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 28)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 548)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1825, 28)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 548)
        '
        'btnFisTipiTumIsaretle
        '
        Me.btnFisTipiTumIsaretle.Caption = "Tümünü İşaretle"
        Me.btnFisTipiTumIsaretle.Id = 5
        Me.btnFisTipiTumIsaretle.ImageOptions.Image = CType(resources.GetObject("btnFisTipiTumIsaretle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFisTipiTumIsaretle.ImageOptions.LargeImage = CType(resources.GetObject("btnFisTipiTumIsaretle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFisTipiTumIsaretle.Name = "btnFisTipiTumIsaretle"
        Me.btnFisTipiTumIsaretle.Tag = "FisTipiIsaretle"
        Me.btnFisTipiTumIsaretle.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Id = 7
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "BarButtonItem2"
        Me.BarButtonItem2.Id = 8
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'btnIslemCinsiTumKaldir
        '
        Me.btnIslemCinsiTumKaldir.Caption = "Tümünü Kaldır"
        Me.btnIslemCinsiTumKaldir.Id = 10
        Me.btnIslemCinsiTumKaldir.ImageOptions.Image = CType(resources.GetObject("btnIslemCinsiTumKaldir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIslemCinsiTumKaldir.ImageOptions.LargeImage = CType(resources.GetObject("btnIslemCinsiTumKaldir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnIslemCinsiTumKaldir.Name = "btnIslemCinsiTumKaldir"
        Me.btnIslemCinsiTumKaldir.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnIslemTipiTumIsaretle
        '
        Me.btnIslemTipiTumIsaretle.Caption = "Tümünü İşaretle"
        Me.btnIslemTipiTumIsaretle.Id = 11
        Me.btnIslemTipiTumIsaretle.ImageOptions.Image = CType(resources.GetObject("btnIslemTipiTumIsaretle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIslemTipiTumIsaretle.ImageOptions.LargeImage = CType(resources.GetObject("btnIslemTipiTumIsaretle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnIslemTipiTumIsaretle.Name = "btnIslemTipiTumIsaretle"
        Me.btnIslemTipiTumIsaretle.Tag = "IslemCinsiIsaretle"
        '
        'btnIslemTipiTumKaldir
        '
        Me.btnIslemTipiTumKaldir.Caption = "Tümünü Kaldır"
        Me.btnIslemTipiTumKaldir.Id = 12
        Me.btnIslemTipiTumKaldir.ImageOptions.Image = CType(resources.GetObject("btnIslemTipiTumKaldir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIslemTipiTumKaldir.ImageOptions.LargeImage = CType(resources.GetObject("btnIslemTipiTumKaldir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnIslemTipiTumKaldir.Name = "btnIslemTipiTumKaldir"
        Me.btnIslemTipiTumKaldir.Tag = "IslemCinsiKaldir"
        Me.btnIslemTipiTumKaldir.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnTumAlisFisTipleriniIsaretle
        '
        Me.btnTumAlisFisTipleriniIsaretle.Caption = "Tüm Alış Fiş Tiplerini İşaretle"
        Me.btnTumAlisFisTipleriniIsaretle.Id = 15
        Me.btnTumAlisFisTipleriniIsaretle.Name = "btnTumAlisFisTipleriniIsaretle"
        Me.btnTumAlisFisTipleriniIsaretle.Tag = "TumAlisFisTipleriniIsaretle"
        '
        'btnTumSatisFisTipleriniIsaretle
        '
        Me.btnTumSatisFisTipleriniIsaretle.Caption = "Tüm Satış Fiş Tiplerini İşaretle"
        Me.btnTumSatisFisTipleriniIsaretle.Id = 16
        Me.btnTumSatisFisTipleriniIsaretle.Name = "btnTumSatisFisTipleriniIsaretle"
        Me.btnTumSatisFisTipleriniIsaretle.Tag = "TumSatisFisTipleriniIsaretle"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Tümünü Seç"
        Me.BarButtonItem3.Id = 19
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'FrmRprStkBulundurma
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1825, 576)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmRprStkBulundurma.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmRprStkBulundurma"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stok Bulundurma Raporu"
        CType(Me.secOncelik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.chkDepoList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.chkGenelBakiye.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.chkSatisSiparis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSatinalmaSiparis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSatinalmaTalep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBakiyesizler.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBakiyeli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCalismayanKartlar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCalisanKartlar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEksiBakiye.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtStkCins2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkKod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtStkCins.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.tabDetay.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secMiktar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHypertextLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secOperasyon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secHane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secMRPTip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnKaydet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secDetay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.Pivot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
