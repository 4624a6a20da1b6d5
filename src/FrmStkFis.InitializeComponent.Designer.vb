Partial Class FrmStkFis
    Inherits DevExpress.XtraEditors.XtraForm

    'Not: Aşağıdaki yordam Windows Form Designer için gereklidir.
    'Windows Form Designer kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStkFis))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKaydet_Yeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFarkliKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnsil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnyazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFisListesi = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem()
        Me.btnYeniStkKart = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSeciliStokKarti = New DevExpress.XtraBars.BarButtonItem()
        Me.txtCariBaslik = New DevExpress.XtraBars.BarHeaderItem()
        Me.btnYeniMusteriKarti = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSeciliMusteriKarti = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSeciliMusteriHesapEkstresi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnkayitbil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnilk = New DevExpress.XtraBars.BarButtonItem()
        Me.btnonceki = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnsonraki = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnson = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGridFocus = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar5 = New DevExpress.XtraBars.Bar()
        Me.btnsatirekle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnsatirsil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnotomatik = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatirYukari = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatirAsagi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCopy = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYapistir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisardanAl = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnsutun = New DevExpress.XtraBars.BarButtonItem()
        Me.btnhareketler = New DevExpress.XtraBars.BarButtonItem()
        Me.btnkart = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabFisBilgileri = New DevExpress.XtraTab.XtraTabPage()
        Me.txtstkfisevrakno1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblCarUnvan = New DevExpress.XtraEditors.LabelControl()
        Me.lblCarKod = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lblOzkod3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblOzkod2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblOzkod1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtstkfisozkod1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtstkfisozkod3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtstkfisozkod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtstkfistar = New DevExpress.XtraEditors.DateEdit()
        Me.txtstkfisevrakno2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtstkfisevrakno3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtstkfiscarkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtstkfiscarunvan = New DevExpress.XtraEditors.ButtonEdit()
        Me.tabEkBilgiler = New DevExpress.XtraTab.XtraTabPage()
        Me.lblaciklama3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.lblaciklama2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.lblaciklama1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtstkfisanadepo = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtstkfiskardepo = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtstkfisaciklama1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtstkfisaciklama3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtstkfispartikod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtstkfisaciklama2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtstkfismasmer = New DevExpress.XtraEditors.ButtonEdit()
        Me.tabDovizBilgileri = New DevExpress.XtraTab.XtraTabPage()
        Me.txtstkfisdovkur = New DevExpress.XtraEditors.ButtonEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.txtstkfisdistip = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtstkfisdiskod = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtstkfisdovtar = New DevExpress.XtraEditors.DateEdit()
        Me.txtstkfisdovtop = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtstkfisdovkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtstkfisdovtur = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.tabBaglantilar = New DevExpress.XtraTab.XtraTabPage()
        Me.txtStkFisTipi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtstkfissevno = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtstkfisisykod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtstkfisotvflag = New DevExpress.XtraEditors.CheckEdit()
        Me.txtstkfistrnrefno = New DevExpress.XtraEditors.TextEdit()
        Me.txtstkfistrntipi = New DevExpress.XtraEditors.CheckEdit()
        Me.txtfisfiyatno = New DevExpress.XtraEditors.TextEdit()
        Me.txtstkfistrntar = New DevExpress.XtraEditors.DateEdit()
        Me.txtstkfiskaynak = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtstkfisrefno = New DevExpress.XtraEditors.TextEdit()
        Me.txtstkfisrefno2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewsStokFisKalem = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecAnaDepo = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecKarsiDepo = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colSTKHARSTKKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecStok = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colSTKHARSTKCINS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecBirim = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecBarkod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecOzdes = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecBenzer = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colSTKHARMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARMIKTAR2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARMIKTAR3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepN2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secFiyat = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecDovizKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecDovizTuru = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.n5CalcEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecOzelKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcEditN2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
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
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secParti = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecMasMerKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn46 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn47 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn48 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn49 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn50 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn51 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn52 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secfiytip = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn53 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn54 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn55 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn56 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn57 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn58 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn59 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridCARKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secCarKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colCarUnvan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecDovizTutari = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.SecDovizKuru = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.UserStokBakiye1 = New ObredexComponents.userStokBakiye()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.txttopmik2 = New DevExpress.XtraEditors.TextEdit()
        Me.txttopmik = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.txttopmik3 = New DevExpress.XtraEditors.TextEdit()
        Me.txttopmik4 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.txttopmik5 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupFiyat = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.txttopdov = New DevExpress.XtraEditors.TextEdit()
        Me.txttopmal = New DevExpress.XtraEditors.TextEdit()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.Bar4 = New DevExpress.XtraBars.Bar()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabFisBilgileri.SuspendLayout()
        CType(Me.txtstkfisevrakno1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtstkfisozkod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfisozkod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfisozkod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfistar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfistar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfisevrakno2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfisevrakno3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfiscarkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfiscarunvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEkBilgiler.SuspendLayout()
        CType(Me.txtstkfisanadepo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfiskardepo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfisaciklama1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfisaciklama3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfispartikod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfisaciklama2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfismasmer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDovizBilgileri.SuspendLayout()
        CType(Me.txtstkfisdovkur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtstkfisdistip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfisdiskod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfisdovtar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfisdovtar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfisdovtop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfisdovkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfisdovtur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBaglantilar.SuspendLayout()
        CType(Me.txtStkFisTipi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfissevno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfisisykod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfisotvflag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfistrnrefno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfistrntipi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtfisfiyatno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfistrntar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfistrntar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfiskaynak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfisrefno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstkfisrefno2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewsStokFisKalem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecAnaDepo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecKarsiDepo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecStok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecBirim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecBarkod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecOzdes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecBenzer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secFiyat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecDovizKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecDovizTuru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.n5CalcEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecOzelKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secParti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecMasMerKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secfiytip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secCarKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecDovizTutari, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecDovizKuru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txttopmik2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttopmik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttopmik3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttopmik4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttopmik5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupFiyat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupFiyat.SuspendLayout()
        CType(Me.txttopdov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttopmal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar5})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnKaydet_Yeni, Me.BarButtonItem3, Me.btnsil, Me.btnyazdir, Me.btnFisListesi, Me.BarSubItem1, Me.btnKapat, Me.BarButtonItem8, Me.btnonceki, Me.btnsonraki, Me.btnkayitbil, Me.BarButtonItem4, Me.btnilk, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem9, Me.btnGridFocus, Me.btnYeni, Me.btnsatirekle, Me.btnsatirsil, Me.btnotomatik, Me.btnSatirYukari, Me.btnSatirAsagi, Me.btnCopy, Me.btnDisardanAl, Me.btnYapistir, Me.btnsutun, Me.btnDisaVer, Me.btnhareketler, Me.btnkart, Me.btnson, Me.txtCariBaslik, Me.btnYeniMusteriKarti, Me.btnSeciliMusteriKarti, Me.btnSeciliMusteriHesapEkstresi, Me.BarHeaderItem2, Me.btnYeniStkKart, Me.btnSeciliStokKarti, Me.BarButtonItem10, Me.btnFarkliKaydet})
        Me.BarManager1.MainMenu = Me.Bar5
        Me.BarManager1.MaxItemId = 64
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.FloatLocation = New System.Drawing.Point(204, 130)
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet_Yeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnFarkliKaydet, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnsil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnyazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnFisListesi, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnilk, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnonceki, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnsonraki, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.btnson), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnGridFocus, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.RotateWhenVertical = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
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
        'btnKaydet_Yeni
        '
        Me.btnKaydet_Yeni.Caption = "Kaydet && Yeni"
        Me.btnKaydet_Yeni.Id = 1
        Me.btnKaydet_Yeni.ImageOptions.Image = CType(resources.GetObject("btnKaydet_Yeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydet_Yeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.btnKaydet_Yeni.Name = "btnKaydet_Yeni"
        '
        'btnFarkliKaydet
        '
        Me.btnFarkliKaydet.Caption = "Farklı Kaydet"
        Me.btnFarkliKaydet.Id = 63
        Me.btnFarkliKaydet.ImageOptions.Image = CType(resources.GetObject("btnFarkliKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFarkliKaydet.Name = "btnFarkliKaydet"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 36
        Me.btnYeni.ImageOptions.Image = CType(resources.GetObject("btnYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeni.ImageOptions.LargeImage = CType(resources.GetObject("btnYeni.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYeni.Name = "btnYeni"
        '
        'btnsil
        '
        Me.btnsil.Caption = "Sil"
        Me.btnsil.Id = 3
        Me.btnsil.ImageOptions.Image = CType(resources.GetObject("btnsil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnsil.ImageOptions.LargeImage = CType(resources.GetObject("btnsil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnsil.Name = "btnsil"
        '
        'btnyazdir
        '
        Me.btnyazdir.Caption = "Yazdır"
        Me.btnyazdir.Id = 4
        Me.btnyazdir.ImageOptions.Image = CType(resources.GetObject("btnyazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnyazdir.ImageOptions.LargeImage = CType(resources.GetObject("btnyazdir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnyazdir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnyazdir.Name = "btnyazdir"
        '
        'btnFisListesi
        '
        Me.btnFisListesi.Caption = "Liste"
        Me.btnFisListesi.Id = 5
        Me.btnFisListesi.ImageOptions.Image = CType(resources.GetObject("btnFisListesi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFisListesi.ImageOptions.LargeImage = CType(resources.GetObject("btnFisListesi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFisListesi.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnFisListesi.Name = "btnFisListesi"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Detay Bilgi"
        Me.BarSubItem1.Id = 6
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeniStkKart), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSeciliStokKarti), New DevExpress.XtraBars.LinkPersistInfo(Me.txtCariBaslik), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeniMusteriKarti, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSeciliMusteriKarti, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSeciliMusteriHesapEkstresi, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnkayitbil, True)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarHeaderItem2
        '
        Me.BarHeaderItem2.Caption = "Stok Yönetimi"
        Me.BarHeaderItem2.Id = 59
        Me.BarHeaderItem2.Name = "BarHeaderItem2"
        '
        'btnYeniStkKart
        '
        Me.btnYeniStkKart.Caption = "Yeni Stok Kartı"
        Me.btnYeniStkKart.Id = 60
        Me.btnYeniStkKart.ImageOptions.Image = CType(resources.GetObject("btnYeniStkKart.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeniStkKart.Name = "btnYeniStkKart"
        '
        'btnSeciliStokKarti
        '
        Me.btnSeciliStokKarti.Caption = "Seçili Stok Kartı Bilgileri"
        Me.btnSeciliStokKarti.Id = 61
        Me.btnSeciliStokKarti.ImageOptions.Image = CType(resources.GetObject("btnSeciliStokKarti.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSeciliStokKarti.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnSeciliStokKarti.Name = "btnSeciliStokKarti"
        '
        'txtCariBaslik
        '
        Me.txtCariBaslik.Caption = "Cari Yönetimi"
        Me.txtCariBaslik.Id = 55
        Me.txtCariBaslik.Name = "txtCariBaslik"
        '
        'btnYeniMusteriKarti
        '
        Me.btnYeniMusteriKarti.Caption = "Yeni Cari Kartı"
        Me.btnYeniMusteriKarti.Id = 56
        Me.btnYeniMusteriKarti.ImageOptions.Image = CType(resources.GetObject("btnYeniMusteriKarti.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeniMusteriKarti.Name = "btnYeniMusteriKarti"
        '
        'btnSeciliMusteriKarti
        '
        Me.btnSeciliMusteriKarti.Caption = "Seçili Cari Kart Bilgileri"
        Me.btnSeciliMusteriKarti.Id = 57
        Me.btnSeciliMusteriKarti.ImageOptions.Image = CType(resources.GetObject("btnSeciliMusteriKarti.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSeciliMusteriKarti.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys))
        Me.btnSeciliMusteriKarti.Name = "btnSeciliMusteriKarti"
        '
        'btnSeciliMusteriHesapEkstresi
        '
        Me.btnSeciliMusteriHesapEkstresi.Caption = "Seçili Cari Hesap Ekstresi"
        Me.btnSeciliMusteriHesapEkstresi.Id = 58
        Me.btnSeciliMusteriHesapEkstresi.ImageOptions.Image = CType(resources.GetObject("btnSeciliMusteriHesapEkstresi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSeciliMusteriHesapEkstresi.Name = "btnSeciliMusteriHesapEkstresi"
        '
        'btnkayitbil
        '
        Me.btnkayitbil.Caption = "Kayıt Bilgisi"
        Me.btnkayitbil.Enabled = False
        Me.btnkayitbil.Id = 13
        Me.btnkayitbil.ImageOptions.Image = CType(resources.GetObject("btnkayitbil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnkayitbil.ImageOptions.LargeImage = CType(resources.GetObject("btnkayitbil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnkayitbil.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnkayitbil.Name = "btnkayitbil"
        Me.btnkayitbil.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnilk
        '
        Me.btnilk.Caption = "İlk Stok Fişi"
        Me.btnilk.Id = 24
        Me.btnilk.ImageOptions.Image = CType(resources.GetObject("btnilk.ImageOptions.Image"), System.Drawing.Image)
        Me.btnilk.ImageOptions.LargeImage = CType(resources.GetObject("btnilk.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnilk.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys))
        Me.btnilk.Name = "btnilk"
        '
        'btnonceki
        '
        Me.btnonceki.Caption = "Önceki Stok Fişi"
        Me.btnonceki.CaptionAlignment = DevExpress.XtraBars.BarItemCaptionAlignment.Right
        Me.btnonceki.Enabled = False
        Me.btnonceki.Id = 10
        Me.btnonceki.ImageOptions.Image = CType(resources.GetObject("btnonceki.ImageOptions.Image"), System.Drawing.Image)
        Me.btnonceki.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnonceki.Name = "btnonceki"
        '
        'btnsonraki
        '
        Me.btnsonraki.Caption = "Sonraki Stok Fişi"
        Me.btnsonraki.CaptionAlignment = DevExpress.XtraBars.BarItemCaptionAlignment.Left
        Me.btnsonraki.Enabled = False
        Me.btnsonraki.Id = 11
        Me.btnsonraki.ImageOptions.Image = CType(resources.GetObject("btnsonraki.ImageOptions.Image"), System.Drawing.Image)
        Me.btnsonraki.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.btnsonraki.Name = "btnsonraki"
        '
        'btnson
        '
        Me.btnson.Caption = "Son Stok Fişi"
        Me.btnson.Id = 50
        Me.btnson.ImageOptions.Image = CType(resources.GetObject("btnson.ImageOptions.Image"), System.Drawing.Image)
        Me.btnson.ImageOptions.LargeImage = CType(resources.GetObject("btnson.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnson.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys))
        Me.btnson.Name = "btnson"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 7
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ImageOptions.LargeImage = CType(resources.GetObject("btnKapat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'btnGridFocus
        '
        Me.btnGridFocus.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnGridFocus.Caption = "Focus"
        Me.btnGridFocus.Id = 29
        Me.btnGridFocus.ItemClickFireMode = DevExpress.XtraBars.BarItemEventFireMode.Postpone
        Me.btnGridFocus.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.[Next]), System.Windows.Forms.Keys))
        Me.btnGridFocus.Name = "btnGridFocus"
        Me.btnGridFocus.VisibleInSearchMenu = False
        '
        'Bar5
        '
        Me.Bar5.BarName = "Custom 3"
        Me.Bar5.DockCol = 0
        Me.Bar5.DockRow = 0
        Me.Bar5.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar5.FloatLocation = New System.Drawing.Point(344, 345)
        Me.Bar5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnsatirekle, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.btnsatirsil), New DevExpress.XtraBars.LinkPersistInfo(Me.btnotomatik, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSatirYukari, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSatirAsagi), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCopy, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYapistir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDisardanAl, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDisaVer), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnsutun, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.btnhareketler), New DevExpress.XtraBars.LinkPersistInfo(Me.btnkart), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1, True)})
        Me.Bar5.OptionsBar.AllowQuickCustomization = False
        Me.Bar5.OptionsBar.DrawBorder = False
        Me.Bar5.OptionsBar.DrawDragBorder = False
        Me.Bar5.OptionsBar.MultiLine = True
        Me.Bar5.OptionsBar.RotateWhenVertical = False
        Me.Bar5.OptionsBar.UseWholeRow = True
        Me.Bar5.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar5.Text = "Custom 3"
        '
        'btnsatirekle
        '
        Me.btnsatirekle.Caption = "Ekle"
        Me.btnsatirekle.Id = 15
        Me.btnsatirekle.ImageOptions.Image = CType(resources.GetObject("btnsatirekle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnsatirekle.ImageOptions.LargeImage = CType(resources.GetObject("btnsatirekle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnsatirekle.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys))
        Me.btnsatirekle.Name = "btnsatirekle"
        Me.btnsatirekle.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnsatirsil
        '
        Me.btnsatirsil.Caption = "Satır Sil"
        Me.btnsatirsil.Id = 16
        Me.btnsatirsil.ImageOptions.Image = CType(resources.GetObject("btnsatirsil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnsatirsil.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys))
        Me.btnsatirsil.Name = "btnsatirsil"
        '
        'btnotomatik
        '
        Me.btnotomatik.AllowAllUp = True
        Me.btnotomatik.Caption = "Otomatik Genişlik"
        Me.btnotomatik.Id = 17
        Me.btnotomatik.ImageOptions.Image = CType(resources.GetObject("btnotomatik.ImageOptions.Image"), System.Drawing.Image)
        Me.btnotomatik.ImageOptions.LargeImage = CType(resources.GetObject("btnotomatik.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnotomatik.Name = "btnotomatik"
        '
        'btnSatirYukari
        '
        Me.btnSatirYukari.Id = 30
        Me.btnSatirYukari.ImageOptions.Image = CType(resources.GetObject("btnSatirYukari.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirYukari.ImageOptions.LargeImage = CType(resources.GetObject("btnSatirYukari.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSatirYukari.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys))
        Me.btnSatirYukari.Name = "btnSatirYukari"
        Me.btnSatirYukari.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnSatirAsagi
        '
        Me.btnSatirAsagi.Id = 31
        Me.btnSatirAsagi.ImageOptions.Image = CType(resources.GetObject("btnSatirAsagi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirAsagi.ImageOptions.LargeImage = CType(resources.GetObject("btnSatirAsagi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSatirAsagi.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.btnSatirAsagi.Name = "btnSatirAsagi"
        Me.btnSatirAsagi.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnCopy
        '
        Me.btnCopy.Caption = "Satır Kopyala"
        Me.btnCopy.Id = 33
        Me.btnCopy.ImageOptions.Image = CType(resources.GetObject("btnCopy.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCopy.ImageOptions.LargeImage = CType(resources.GetObject("btnCopy.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnCopy.Name = "btnCopy"
        ToolTipItem1.Text = "Satır Kopyalamak İçin Tıklayınız .../CTRL + SHIFT + * "
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnCopy.SuperTip = SuperToolTip1
        '
        'btnYapistir
        '
        Me.btnYapistir.Caption = "Yapıştır"
        Me.btnYapistir.Id = 35
        Me.btnYapistir.ImageOptions.Image = CType(resources.GetObject("btnYapistir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYapistir.ImageOptions.LargeImage = CType(resources.GetObject("btnYapistir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYapistir.Name = "btnYapistir"
        '
        'btnDisardanAl
        '
        Me.btnDisardanAl.Caption = "Dışardan Al"
        Me.btnDisardanAl.Id = 34
        Me.btnDisardanAl.ImageOptions.Image = CType(resources.GetObject("btnDisardanAl.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisardanAl.ImageOptions.LargeImage = CType(resources.GetObject("btnDisardanAl.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDisardanAl.Name = "btnDisardanAl"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 32
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.ImageOptions.LargeImage = CType(resources.GetObject("btnDisaVer.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'btnsutun
        '
        Me.btnsutun.Caption = "Kolon Seçimi"
        Me.btnsutun.Id = 19
        Me.btnsutun.ImageOptions.Image = CType(resources.GetObject("btnsutun.ImageOptions.Image"), System.Drawing.Image)
        Me.btnsutun.ImageOptions.LargeImage = CType(resources.GetObject("btnsutun.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnsutun.Name = "btnsutun"
        '
        'btnhareketler
        '
        Me.btnhareketler.Caption = "Hareket Bilgisi"
        Me.btnhareketler.Id = 20
        Me.btnhareketler.ImageOptions.Image = CType(resources.GetObject("btnhareketler.ImageOptions.Image"), System.Drawing.Image)
        Me.btnhareketler.Name = "btnhareketler"
        '
        'btnkart
        '
        Me.btnkart.Caption = "Stok Kartı"
        Me.btnkart.Id = 21
        Me.btnkart.ImageOptions.Image = CType(resources.GetObject("btnkart.ImageOptions.Image"), System.Drawing.Image)
        Me.btnkart.Name = "btnkart"
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(2, 22)
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(1537, 27)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1541, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 720)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1541, 0)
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
        Me.barDockControlRight.Location = New System.Drawing.Point(1541, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 687)
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Yeni"
        Me.BarButtonItem3.Id = 2
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "BarButtonItem8"
        Me.BarButtonItem8.Id = 8
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Yeni Stok Kartı"
        Me.BarButtonItem4.Id = 22
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Son Satın Alınan Fiyat"
        Me.BarButtonItem1.Id = 26
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "BarButtonItem2"
        Me.BarButtonItem2.Id = 27
        Me.BarButtonItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.[Next]), System.Windows.Forms.Keys))
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInRuntime
        Me.BarButtonItem2.VisibleInSearchMenu = False
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Focus"
        Me.BarButtonItem9.Id = 28
        Me.BarButtonItem9.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.[Next]), System.Windows.Forms.Keys))
        Me.BarButtonItem9.Name = "BarButtonItem9"
        Me.BarButtonItem9.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInRuntime
        Me.BarButtonItem9.VisibleInSearchMenu = False
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Id = 62
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 114)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1075, 495)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TextEdit3
        '
        Me.TextEdit3.Location = New System.Drawing.Point(593, 188)
        Me.TextEdit3.MenuManager = Me.BarManager1
        Me.TextEdit3.Name = "TextEdit3"
        Me.TextEdit3.Size = New System.Drawing.Size(680, 20)
        Me.TextEdit3.TabIndex = 39
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.TextEdit3
        Me.LayoutControlItem35.Location = New System.Drawing.Point(477, 154)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(789, 24)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(81, 13)
        '
        'TextEdit4
        '
        Me.TextEdit4.Location = New System.Drawing.Point(593, 164)
        Me.TextEdit4.MenuManager = Me.BarManager1
        Me.TextEdit4.Name = "TextEdit4"
        Me.TextEdit4.Size = New System.Drawing.Size(680, 20)
        Me.TextEdit4.TabIndex = 40
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.TextEdit4
        Me.LayoutControlItem36.Location = New System.Drawing.Point(477, 130)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(789, 24)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(81, 13)
        '
        'TextEdit5
        '
        Me.TextEdit5.Location = New System.Drawing.Point(593, 140)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
