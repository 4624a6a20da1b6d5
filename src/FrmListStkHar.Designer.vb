<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListStkHar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListStkHar))
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewUrunFisKalemListesi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSTKHARTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARREFNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARTIPI2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARGCFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secGCFlag = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colSTKHARKAYONC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISDEPOBIT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colSTKFISOZELFISBIT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARIADEBIT = New DevExpress.XtraGrid.Columns.GridColumn()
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
        Me.colSTKFISOZKOD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISOZKOD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISOZKOD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISACIKLAMA1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISACIKLAMA2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISACIKLAMA3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnYeniUrunFisi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeniUrunKarti = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.btnDuzenle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEntegreFisDuzenle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewUrunFisKalemListesi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secGCFlag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKaynak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.GridControl2)
        ButtonImageOptions1.Image = CType(resources.GetObject("ButtonImageOptions1.Image"), System.Drawing.Image)
        Me.GroupControl2.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Dışa Ver", True, ButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1)})
        Me.GroupControl2.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.GroupControl2.Location = New System.Drawing.Point(0, 33)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.ShowCaption = False
        Me.GroupControl2.Size = New System.Drawing.Size(1723, 699)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Liste"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(2, 2)
        Me.GridControl2.MainView = Me.GridViewUrunFisKalemListesi
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secKaynak, Me.secGCFlag, Me.RepositoryItemCheckEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(1719, 695)
        Me.GridControl2.TabIndex = 4
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewUrunFisKalemListesi})
        '
        'GridViewUrunFisKalemListesi
        '
        Me.GridViewUrunFisKalemListesi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSTKHARTAR, Me.colSTKHARREFNO, Me.colSTKHARTIPI2, Me.colSTKHARGCFLAG, Me.colSTKHARKAYONC, Me.colSTKFISDEPOBIT, Me.colSTKFISOZELFISBIT, Me.colSTKHARIADEBIT, Me.colSTKHARKAYNAK, Me.colSTKHARSTKKOD, Me.colSTKHARSTKCINS, Me.colSTKHARSTKBRM, Me.colSTKHAROZDESKOD, Me.colSTKHARMIKTAR, Me.colSTKHARFIYAT, Me.colSTKHARTUTAR, Me.colSTKHARACIKLAMA, Me.colSTKHARKDVYUZ, Me.colSTKHARISKYUZ1, Me.colSTKHARISKYTUT1, Me.colSTKHARKDVMATRAH, Me.colSTKHARKDVTUTAR, Me.colSTKHARTOPLAMTUT, Me.colSTKHARSIRANO, Me.colSTKHARNETTUTAR, Me.colSTKHARNETFIYAT, Me.colSTKHARMALIYET, Me.colSTKHAROTVMATRAH, Me.colSTKHAROTVTUTAR, Me.colSTKHAROZKOD, Me.colSTKHARPARTINO, Me.colSTKHARCARKOD, Me.colSTKHARCARUNVAN, Me.colSTKHARREFNO2, Me.colSTKHARANADEPO, Me.colSTKHARKARDEPO, Me.colSTKHARMIKTAR2, Me.colSTKHARMIKTAR3, Me.colSTKHARMIKTAR4, Me.colSTKHARMIKTAR5, Me.colSTKHARDOVKOD, Me.colSTKHARDOVTUR, Me.colSTKHARDOVTUTAR, Me.colSTKHARISKYUZ2, Me.colSTKHARISKYUZ3, Me.colSTKHARISKYUZ4, Me.colSTKHARISKYUZ5, Me.colSTKHARVADETAR, Me.colSTKHARACIKLAMA1, Me.colSTKHARACIKLAMA2, Me.colSTKHARACIKLAMA3, Me.colSTKHARFIYTIP, Me.colSTKHARDOVFIYAT, Me.colSTKHARBARKOD, Me.colSTKHARDOVKUR, Me.colSTKFISOZKOD1, Me.colSTKFISOZKOD2, Me.colSTKFISOZKOD3, Me.colSTKFISACIKLAMA1, Me.colSTKFISACIKLAMA2, Me.colSTKFISACIKLAMA3})
        Me.GridViewUrunFisKalemListesi.GridControl = Me.GridControl2
        Me.GridViewUrunFisKalemListesi.Name = "GridViewUrunFisKalemListesi"
        Me.GridViewUrunFisKalemListesi.OptionsSelection.MultiSelect = True
        Me.GridViewUrunFisKalemListesi.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        '
        'colSTKHARTAR
        '
        Me.colSTKHARTAR.Caption = "Stok Hareket Tarihi"
        Me.colSTKHARTAR.FieldName = "STKHARTAR"
        Me.colSTKHARTAR.Name = "colSTKHARTAR"
        Me.colSTKHARTAR.ShowUnboundExpressionMenu = True
        Me.colSTKHARTAR.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "STKKOD", "{0}")})
        Me.colSTKHARTAR.Visible = True
        Me.colSTKHARTAR.VisibleIndex = 1
        Me.colSTKHARTAR.Width = 23
        '
        'colSTKHARREFNO
        '
        Me.colSTKHARREFNO.Caption = "Hareket Referans No"
        Me.colSTKHARREFNO.FieldName = "STKHARREFNO"
        Me.colSTKHARREFNO.Name = "colSTKHARREFNO"
        Me.colSTKHARREFNO.Visible = True
        Me.colSTKHARREFNO.VisibleIndex = 2
        Me.colSTKHARREFNO.Width = 30
        '
        'colSTKHARTIPI2
        '
        Me.colSTKHARTIPI2.Caption = "Hareket Tipi"
        Me.colSTKHARTIPI2.FieldName = "STKHARTIPI2"
        Me.colSTKHARTIPI2.Name = "colSTKHARTIPI2"
        Me.colSTKHARTIPI2.Visible = True
        Me.colSTKHARTIPI2.VisibleIndex = 4
        Me.colSTKHARTIPI2.Width = 31
        '
        'colSTKHARGCFLAG
        '
        Me.colSTKHARGCFLAG.Caption = "Giriş Çıkış"
        Me.colSTKHARGCFLAG.ColumnEdit = Me.secGCFlag
        Me.colSTKHARGCFLAG.FieldName = "STKHARGCFLAG"
        Me.colSTKHARGCFLAG.Name = "colSTKHARGCFLAG"
        Me.colSTKHARGCFLAG.Visible = True
        Me.colSTKHARGCFLAG.VisibleIndex = 5
        Me.colSTKHARGCFLAG.Width = 20
        '
        'secGCFlag
        '
        Me.secGCFlag.AutoHeight = False
        Me.secGCFlag.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secGCFlag.Name = "secGCFlag"
        Me.secGCFlag.NullText = ""
        '
        'colSTKHARKAYONC
        '
        Me.colSTKHARKAYONC.Caption = "Kayıt Önceliği"
        Me.colSTKHARKAYONC.FieldName = "STKHARKAYONC"
        Me.colSTKHARKAYONC.Name = "colSTKHARKAYONC"
        Me.colSTKHARKAYONC.Visible = True
        Me.colSTKHARKAYONC.VisibleIndex = 6
        Me.colSTKHARKAYONC.Width = 26
        '
        'colSTKFISDEPOBIT
        '
        Me.colSTKFISDEPOBIT.Caption = "Depo"
        Me.colSTKFISDEPOBIT.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colSTKFISDEPOBIT.FieldName = "STKFISDEPOBIT"
        Me.colSTKFISDEPOBIT.Name = "colSTKFISDEPOBIT"
        Me.colSTKFISDEPOBIT.Visible = True
        Me.colSTKFISDEPOBIT.VisibleIndex = 7
        Me.colSTKFISDEPOBIT.Width = 20
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'colSTKFISOZELFISBIT
        '
        Me.colSTKFISOZELFISBIT.Caption = "Özel Fiş"
        Me.colSTKFISOZELFISBIT.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colSTKFISOZELFISBIT.FieldName = "STKFISOZELFISBIT"
        Me.colSTKFISOZELFISBIT.Name = "colSTKFISOZELFISBIT"
        Me.colSTKFISOZELFISBIT.Visible = True
        Me.colSTKFISOZELFISBIT.VisibleIndex = 8
        Me.colSTKFISOZELFISBIT.Width = 20
        '
        'colSTKHARIADEBIT
        '
        Me.colSTKHARIADEBIT.Caption = "İade"
        Me.colSTKHARIADEBIT.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colSTKHARIADEBIT.FieldName = "STKHARIADEBIT"
        Me.colSTKHARIADEBIT.Name = "colSTKHARIADEBIT"
        Me.colSTKHARIADEBIT.Visible = True
        Me.colSTKHARIADEBIT.VisibleIndex = 9
        Me.colSTKHARIADEBIT.Width = 20
        '
        'colSTKHARKAYNAK
        '
        Me.colSTKHARKAYNAK.Caption = "Kaynak"
        Me.colSTKHARKAYNAK.ColumnEdit = Me.secKaynak
        Me.colSTKHARKAYNAK.FieldName = "STKHARKAYNAK"
        Me.colSTKHARKAYNAK.Name = "colSTKHARKAYNAK"
        Me.colSTKHARKAYNAK.Visible = True
        Me.colSTKHARKAYNAK.VisibleIndex = 10
        Me.colSTKHARKAYNAK.Width = 25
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
        Me.colSTKHARSTKKOD.VisibleIndex = 14
        Me.colSTKHARSTKKOD.Width = 20
        '
        'colSTKHARSTKCINS
        '
        Me.colSTKHARSTKCINS.Caption = "Stok Cinsi"
        Me.colSTKHARSTKCINS.FieldName = "STKHARSTKCINS"
        Me.colSTKHARSTKCINS.Name = "colSTKHARSTKCINS"
        Me.colSTKHARSTKCINS.Visible = True
        Me.colSTKHARSTKCINS.VisibleIndex = 15
        Me.colSTKHARSTKCINS.Width = 20
        '
        'colSTKHARSTKBRM
        '
        Me.colSTKHARSTKBRM.Caption = "Birim"
        Me.colSTKHARSTKBRM.FieldName = "STKHARSTKBRM"
        Me.colSTKHARSTKBRM.Name = "colSTKHARSTKBRM"
        Me.colSTKHARSTKBRM.Visible = True
        Me.colSTKHARSTKBRM.VisibleIndex = 16
        Me.colSTKHARSTKBRM.Width = 20
        '
        'colSTKHAROZDESKOD
        '
        Me.colSTKHAROZDESKOD.Caption = "Özdeş Kod"
        Me.colSTKHAROZDESKOD.FieldName = "STKHAROZDESKOD"
        Me.colSTKHAROZDESKOD.Name = "colSTKHAROZDESKOD"
        Me.colSTKHAROZDESKOD.Visible = True
        Me.colSTKHAROZDESKOD.VisibleIndex = 51
        Me.colSTKHAROZDESKOD.Width = 20
        '
        'colSTKHARMIKTAR
        '
        Me.colSTKHARMIKTAR.Caption = "Miktar"
        Me.colSTKHARMIKTAR.FieldName = "STKHARMIKTAR"
        Me.colSTKHARMIKTAR.Name = "colSTKHARMIKTAR"
        Me.colSTKHARMIKTAR.Visible = True
        Me.colSTKHARMIKTAR.VisibleIndex = 17
        Me.colSTKHARMIKTAR.Width = 20
        '
        'colSTKHARFIYAT
        '
        Me.colSTKHARFIYAT.Caption = "Fiyat"
        Me.colSTKHARFIYAT.FieldName = "STKHARFIYAT"
        Me.colSTKHARFIYAT.Name = "colSTKHARFIYAT"
        Me.colSTKHARFIYAT.Tag = "FIYAT"
        Me.colSTKHARFIYAT.Visible = True
        Me.colSTKHARFIYAT.VisibleIndex = 23
        Me.colSTKHARFIYAT.Width = 20
        '
        'colSTKHARTUTAR
        '
        Me.colSTKHARTUTAR.Caption = "Tutar"
        Me.colSTKHARTUTAR.FieldName = "STKHARTUTAR"
        Me.colSTKHARTUTAR.Name = "colSTKHARTUTAR"
        Me.colSTKHARTUTAR.Tag = "FIYAT"
        Me.colSTKHARTUTAR.Visible = True
        Me.colSTKHARTUTAR.VisibleIndex = 24
        Me.colSTKHARTUTAR.Width = 20
        '
        'colSTKHARACIKLAMA
        '
        Me.colSTKHARACIKLAMA.Caption = "Açıklama"
        Me.colSTKHARACIKLAMA.FieldName = "STKHARACIKLAMA"
        Me.colSTKHARACIKLAMA.Name = "colSTKHARACIKLAMA"
        Me.colSTKHARACIKLAMA.Visible = True
        Me.colSTKHARACIKLAMA.VisibleIndex = 45
        Me.colSTKHARACIKLAMA.Width = 31
        '
        'colSTKHARKDVYUZ
        '
        Me.colSTKHARKDVYUZ.Caption = "Kdv(%)"
        Me.colSTKHARKDVYUZ.FieldName = "STKHARKDVYUZ"
        Me.colSTKHARKDVYUZ.Name = "colSTKHARKDVYUZ"
        Me.colSTKHARKDVYUZ.Tag = "FIYAT"
        Me.colSTKHARKDVYUZ.Visible = True
        Me.colSTKHARKDVYUZ.VisibleIndex = 25
        Me.colSTKHARKDVYUZ.Width = 29
        '
        'colSTKHARISKYUZ1
        '
        Me.colSTKHARISKYUZ1.Caption = "İsk.1 (%)"
        Me.colSTKHARISKYUZ1.FieldName = "STKHARISKYUZ1"
        Me.colSTKHARISKYUZ1.Name = "colSTKHARISKYUZ1"
        Me.colSTKHARISKYUZ1.Tag = "FIYAT"
        Me.colSTKHARISKYUZ1.Visible = True
        Me.colSTKHARISKYUZ1.VisibleIndex = 26
        Me.colSTKHARISKYUZ1.Width = 20
        '
        'colSTKHARISKYTUT1
        '
        Me.colSTKHARISKYTUT1.Caption = "İskonto Tutar 1"
        Me.colSTKHARISKYTUT1.FieldName = "STKHARISKYTUT1"
        Me.colSTKHARISKYTUT1.Name = "colSTKHARISKYTUT1"
        Me.colSTKHARISKYTUT1.Tag = "FIYAT"
        Me.colSTKHARISKYTUT1.Visible = True
        Me.colSTKHARISKYTUT1.VisibleIndex = 31
        Me.colSTKHARISKYTUT1.Width = 20
        '
        'colSTKHARKDVMATRAH
        '
        Me.colSTKHARKDVMATRAH.Caption = "Kdv Matrah"
        Me.colSTKHARKDVMATRAH.FieldName = "STKHARKDVMATRAH"
        Me.colSTKHARKDVMATRAH.Name = "colSTKHARKDVMATRAH"
        Me.colSTKHARKDVMATRAH.Tag = "FIYAT"
        Me.colSTKHARKDVMATRAH.Visible = True
        Me.colSTKHARKDVMATRAH.VisibleIndex = 32
        Me.colSTKHARKDVMATRAH.Width = 20
        '
        'colSTKHARKDVTUTAR
        '
        Me.colSTKHARKDVTUTAR.Caption = "Kdv Tutar"
        Me.colSTKHARKDVTUTAR.FieldName = "STKHARKDVTUTAR"
        Me.colSTKHARKDVTUTAR.Name = "colSTKHARKDVTUTAR"
        Me.colSTKHARKDVTUTAR.Tag = "FIYAT"
        Me.colSTKHARKDVTUTAR.Visible = True
        Me.colSTKHARKDVTUTAR.VisibleIndex = 33
        Me.colSTKHARKDVTUTAR.Width = 20
        '
        'colSTKHARTOPLAMTUT
        '
        Me.colSTKHARTOPLAMTUT.Caption = "Toplam Tutar"
        Me.colSTKHARTOPLAMTUT.FieldName = "STKHARTOPLAMTUT"
        Me.colSTKHARTOPLAMTUT.Name = "colSTKHARTOPLAMTUT"
        Me.colSTKHARTOPLAMTUT.Tag = "FIYAT"
        Me.colSTKHARTOPLAMTUT.Visible = True
        Me.colSTKHARTOPLAMTUT.VisibleIndex = 34
        Me.colSTKHARTOPLAMTUT.Width = 20
        '
        'colSTKHARSIRANO
        '
        Me.colSTKHARSIRANO.Caption = "Sıra No"
        Me.colSTKHARSIRANO.FieldName = "STKHARSIRANO"
        Me.colSTKHARSIRANO.Name = "colSTKHARSIRANO"
        Me.colSTKHARSIRANO.Visible = True
        Me.colSTKHARSIRANO.VisibleIndex = 13
        Me.colSTKHARSIRANO.Width = 20
        '
        'colSTKHARNETTUTAR
        '
        Me.colSTKHARNETTUTAR.Caption = "Net Tutar"
        Me.colSTKHARNETTUTAR.FieldName = "STKHARNETTUTAR"
        Me.colSTKHARNETTUTAR.Name = "colSTKHARNETTUTAR"
        Me.colSTKHARNETTUTAR.Tag = "FIYAT"
        Me.colSTKHARNETTUTAR.Visible = True
        Me.colSTKHARNETTUTAR.VisibleIndex = 35
        Me.colSTKHARNETTUTAR.Width = 20
        '
        'colSTKHARNETFIYAT
        '
        Me.colSTKHARNETFIYAT.Caption = "Net Fiyat"
        Me.colSTKHARNETFIYAT.FieldName = "STKHARNETFIYAT"
        Me.colSTKHARNETFIYAT.Name = "colSTKHARNETFIYAT"
        Me.colSTKHARNETFIYAT.Tag = "FIYAT"
        Me.colSTKHARNETFIYAT.Visible = True
        Me.colSTKHARNETFIYAT.VisibleIndex = 36
        Me.colSTKHARNETFIYAT.Width = 22
        '
        'colSTKHARMALIYET
        '
        Me.colSTKHARMALIYET.Caption = "Maliyet"
        Me.colSTKHARMALIYET.FieldName = "STKHARMALIYET"
        Me.colSTKHARMALIYET.Name = "colSTKHARMALIYET"
        Me.colSTKHARMALIYET.Tag = "FIYAT"
        Me.colSTKHARMALIYET.Visible = True
        Me.colSTKHARMALIYET.VisibleIndex = 37
        Me.colSTKHARMALIYET.Width = 49
        '
        'colSTKHAROTVMATRAH
        '
        Me.colSTKHAROTVMATRAH.Caption = "Ötv Matrah"
        Me.colSTKHAROTVMATRAH.FieldName = "STKHAROTVMATRAH"
        Me.colSTKHAROTVMATRAH.Name = "colSTKHAROTVMATRAH"
        Me.colSTKHAROTVMATRAH.Tag = "FIYAT"
        Me.colSTKHAROTVMATRAH.Visible = True
        Me.colSTKHAROTVMATRAH.VisibleIndex = 38
        Me.colSTKHAROTVMATRAH.Width = 20
        '
        'colSTKHAROTVTUTAR
        '
        Me.colSTKHAROTVTUTAR.Caption = "Ötv Tutar"
        Me.colSTKHAROTVTUTAR.FieldName = "STKHAROTVTUTAR"
        Me.colSTKHAROTVTUTAR.Name = "colSTKHAROTVTUTAR"
        Me.colSTKHAROTVTUTAR.Tag = "FIYAT"
        Me.colSTKHAROTVTUTAR.Visible = True
        Me.colSTKHAROTVTUTAR.VisibleIndex = 39
        Me.colSTKHAROTVTUTAR.Width = 20
        '
        'colSTKHAROZKOD
        '
        Me.colSTKHAROZKOD.Caption = "Özel Kod"
        Me.colSTKHAROZKOD.FieldName = "STKHAROZKOD"
        Me.colSTKHAROZKOD.Name = "colSTKHAROZKOD"
        Me.colSTKHAROZKOD.Visible = True
        Me.colSTKHAROZKOD.VisibleIndex = 49
        Me.colSTKHAROZKOD.Width = 20
        '
        'colSTKHARPARTINO
        '
        Me.colSTKHARPARTINO.Caption = "Parti No"
        Me.colSTKHARPARTINO.FieldName = "STKHARPARTINO"
        Me.colSTKHARPARTINO.Name = "colSTKHARPARTINO"
        Me.colSTKHARPARTINO.Visible = True
        Me.colSTKHARPARTINO.VisibleIndex = 50
        Me.colSTKHARPARTINO.Width = 20
        '
        'colSTKHARCARKOD
        '
        Me.colSTKHARCARKOD.Caption = "Cari Kod"
        Me.colSTKHARCARKOD.FieldName = "STKHARCARKOD"
        Me.colSTKHARCARKOD.Name = "colSTKHARCARKOD"
        Me.colSTKHARCARKOD.Visible = True
        Me.colSTKHARCARKOD.VisibleIndex = 11
        Me.colSTKHARCARKOD.Width = 38
        '
        'colSTKHARCARUNVAN
        '
        Me.colSTKHARCARUNVAN.Caption = "Cari Ünvan"
        Me.colSTKHARCARUNVAN.FieldName = "STKHARCARUNVAN"
        Me.colSTKHARCARUNVAN.Name = "colSTKHARCARUNVAN"
        Me.colSTKHARCARUNVAN.Visible = True
        Me.colSTKHARCARUNVAN.VisibleIndex = 12
        Me.colSTKHARCARUNVAN.Width = 46
        '
        'colSTKHARREFNO2
        '
        Me.colSTKHARREFNO2.Caption = "Karşı Referans No"
        Me.colSTKHARREFNO2.FieldName = "STKHARREFNO2"
        Me.colSTKHARREFNO2.Name = "colSTKHARREFNO2"
        Me.colSTKHARREFNO2.Visible = True
        Me.colSTKHARREFNO2.VisibleIndex = 3
        Me.colSTKHARREFNO2.Width = 42
        '
        'colSTKHARANADEPO
        '
        Me.colSTKHARANADEPO.Caption = "Ana Depo"
        Me.colSTKHARANADEPO.FieldName = "STKHARANADEPO"
        Me.colSTKHARANADEPO.Name = "colSTKHARANADEPO"
        Me.colSTKHARANADEPO.Visible = True
        Me.colSTKHARANADEPO.VisibleIndex = 20
        Me.colSTKHARANADEPO.Width = 34
        '
        'colSTKHARKARDEPO
        '
        Me.colSTKHARKARDEPO.Caption = "Karşı Depo"
        Me.colSTKHARKARDEPO.FieldName = "STKHARKARDEPO"
        Me.colSTKHARKARDEPO.Name = "colSTKHARKARDEPO"
        Me.colSTKHARKARDEPO.Visible = True
        Me.colSTKHARKARDEPO.VisibleIndex = 21
        Me.colSTKHARKARDEPO.Width = 70
        '
        'colSTKHARMIKTAR2
        '
        Me.colSTKHARMIKTAR2.Caption = "Miktar 2"
        Me.colSTKHARMIKTAR2.FieldName = "STKHARMIKTAR2"
        Me.colSTKHARMIKTAR2.Name = "colSTKHARMIKTAR2"
        Me.colSTKHARMIKTAR2.Visible = True
        Me.colSTKHARMIKTAR2.VisibleIndex = 18
        Me.colSTKHARMIKTAR2.Width = 20
        '
        'colSTKHARMIKTAR3
        '
        Me.colSTKHARMIKTAR3.Caption = "Miktar 3"
        Me.colSTKHARMIKTAR3.FieldName = "STKHARMIKTAR3"
        Me.colSTKHARMIKTAR3.Name = "colSTKHARMIKTAR3"
        Me.colSTKHARMIKTAR3.Visible = True
        Me.colSTKHARMIKTAR3.VisibleIndex = 19
        Me.colSTKHARMIKTAR3.Width = 20
        '
        'colSTKHARMIKTAR4
        '
        Me.colSTKHARMIKTAR4.Caption = "Miktar 4"
        Me.colSTKHARMIKTAR4.FieldName = "STKHARMIKTAR4"
        Me.colSTKHARMIKTAR4.Name = "colSTKHARMIKTAR4"
        Me.colSTKHARMIKTAR4.Visible = True
        Me.colSTKHARMIKTAR4.VisibleIndex = 54
        Me.colSTKHARMIKTAR4.Width = 20
        '
        'colSTKHARMIKTAR5
        '
        Me.colSTKHARMIKTAR5.Caption = "Miktar 5"
        Me.colSTKHARMIKTAR5.FieldName = "STKHARMIKTAR5"
        Me.colSTKHARMIKTAR5.Name = "colSTKHARMIKTAR5"
        Me.colSTKHARMIKTAR5.Visible = True
        Me.colSTKHARMIKTAR5.VisibleIndex = 55
        Me.colSTKHARMIKTAR5.Width = 20
        '
        'colSTKHARDOVKOD
        '
        Me.colSTKHARDOVKOD.Caption = "Döviz Kodu"
        Me.colSTKHARDOVKOD.FieldName = "STKHARDOVKOD"
        Me.colSTKHARDOVKOD.Name = "colSTKHARDOVKOD"
        Me.colSTKHARDOVKOD.Tag = ""
        Me.colSTKHARDOVKOD.Visible = True
        Me.colSTKHARDOVKOD.VisibleIndex = 40
        Me.colSTKHARDOVKOD.Width = 20
        '
        'colSTKHARDOVTUR
        '
        Me.colSTKHARDOVTUR.Caption = "Döviz Türü"
        Me.colSTKHARDOVTUR.FieldName = "STKHARDOVTUR"
        Me.colSTKHARDOVTUR.Name = "colSTKHARDOVTUR"
        Me.colSTKHARDOVTUR.Tag = ""
        Me.colSTKHARDOVTUR.Visible = True
        Me.colSTKHARDOVTUR.VisibleIndex = 42
        Me.colSTKHARDOVTUR.Width = 20
        '
        'colSTKHARDOVTUTAR
        '
        Me.colSTKHARDOVTUTAR.Caption = "Döviz Tutar"
        Me.colSTKHARDOVTUTAR.FieldName = "STKHARDOVTUTAR"
        Me.colSTKHARDOVTUTAR.Name = "colSTKHARDOVTUTAR"
        Me.colSTKHARDOVTUTAR.Tag = "FIYAT"
        Me.colSTKHARDOVTUTAR.Visible = True
        Me.colSTKHARDOVTUTAR.VisibleIndex = 44
        Me.colSTKHARDOVTUTAR.Width = 20
        '
        'colSTKHARISKYUZ2
        '
        Me.colSTKHARISKYUZ2.Caption = "İsk.2 (%)"
        Me.colSTKHARISKYUZ2.FieldName = "STKHARISKYUZ2"
        Me.colSTKHARISKYUZ2.Name = "colSTKHARISKYUZ2"
        Me.colSTKHARISKYUZ2.Tag = "FIYAT"
        Me.colSTKHARISKYUZ2.Visible = True
        Me.colSTKHARISKYUZ2.VisibleIndex = 27
        Me.colSTKHARISKYUZ2.Width = 20
        '
        'colSTKHARISKYUZ3
        '
        Me.colSTKHARISKYUZ3.Caption = "İsk.3 (%)"
        Me.colSTKHARISKYUZ3.FieldName = "STKHARISKYUZ3"
        Me.colSTKHARISKYUZ3.Name = "colSTKHARISKYUZ3"
        Me.colSTKHARISKYUZ3.Tag = "FIYAT"
        Me.colSTKHARISKYUZ3.Visible = True
        Me.colSTKHARISKYUZ3.VisibleIndex = 28
        Me.colSTKHARISKYUZ3.Width = 20
        '
        'colSTKHARISKYUZ4
        '
        Me.colSTKHARISKYUZ4.Caption = "İsk.4 (%)"
        Me.colSTKHARISKYUZ4.FieldName = "STKHARISKYUZ4"
        Me.colSTKHARISKYUZ4.Name = "colSTKHARISKYUZ4"
        Me.colSTKHARISKYUZ4.Tag = "FIYAT"
        Me.colSTKHARISKYUZ4.Visible = True
        Me.colSTKHARISKYUZ4.VisibleIndex = 29
        Me.colSTKHARISKYUZ4.Width = 20
        '
        'colSTKHARISKYUZ5
        '
        Me.colSTKHARISKYUZ5.Caption = "İsk.5 (%)"
        Me.colSTKHARISKYUZ5.FieldName = "STKHARISKYUZ5"
        Me.colSTKHARISKYUZ5.Name = "colSTKHARISKYUZ5"
        Me.colSTKHARISKYUZ5.Tag = "FIYAT"
        Me.colSTKHARISKYUZ5.Visible = True
        Me.colSTKHARISKYUZ5.VisibleIndex = 30
        Me.colSTKHARISKYUZ5.Width = 20
        '
        'colSTKHARVADETAR
        '
        Me.colSTKHARVADETAR.Caption = "Vade Tarihi"
        Me.colSTKHARVADETAR.DisplayFormat.FormatString = "d"
        Me.colSTKHARVADETAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colSTKHARVADETAR.FieldName = "STKHARVADETAR"
        Me.colSTKHARVADETAR.Name = "colSTKHARVADETAR"
        Me.colSTKHARVADETAR.Visible = True
        Me.colSTKHARVADETAR.VisibleIndex = 53
        Me.colSTKHARVADETAR.Width = 20
        '
        'colSTKHARACIKLAMA1
        '
        Me.colSTKHARACIKLAMA1.Caption = "Açıklama 1"
        Me.colSTKHARACIKLAMA1.FieldName = "STKHARACIKLAMA1"
        Me.colSTKHARACIKLAMA1.Name = "colSTKHARACIKLAMA1"
        Me.colSTKHARACIKLAMA1.Visible = True
        Me.colSTKHARACIKLAMA1.VisibleIndex = 46
        Me.colSTKHARACIKLAMA1.Width = 42
        '
        'colSTKHARACIKLAMA2
        '
        Me.colSTKHARACIKLAMA2.Caption = "Açıklama 2"
        Me.colSTKHARACIKLAMA2.FieldName = "STKHARACIKLAMA2"
        Me.colSTKHARACIKLAMA2.Name = "colSTKHARACIKLAMA2"
        Me.colSTKHARACIKLAMA2.Visible = True
        Me.colSTKHARACIKLAMA2.VisibleIndex = 47
        Me.colSTKHARACIKLAMA2.Width = 53
        '
        'colSTKHARACIKLAMA3
        '
        Me.colSTKHARACIKLAMA3.Caption = "Açıklama 3 "
        Me.colSTKHARACIKLAMA3.FieldName = "STKHARACIKLAMA3"
        Me.colSTKHARACIKLAMA3.Name = "colSTKHARACIKLAMA3"
        Me.colSTKHARACIKLAMA3.Visible = True
        Me.colSTKHARACIKLAMA3.VisibleIndex = 48
        Me.colSTKHARACIKLAMA3.Width = 48
        '
        'colSTKHARFIYTIP
        '
        Me.colSTKHARFIYTIP.Caption = "Fiyat Tipi"
        Me.colSTKHARFIYTIP.FieldName = "STKHARFIYTIP"
        Me.colSTKHARFIYTIP.Name = "colSTKHARFIYTIP"
        Me.colSTKHARFIYTIP.Tag = "FIYAT"
        Me.colSTKHARFIYTIP.Visible = True
        Me.colSTKHARFIYTIP.VisibleIndex = 22
        Me.colSTKHARFIYTIP.Width = 41
        '
        'colSTKHARDOVFIYAT
        '
        Me.colSTKHARDOVFIYAT.Caption = "Döviz Fiyatı"
        Me.colSTKHARDOVFIYAT.FieldName = "STKHARDOVFIYAT"
        Me.colSTKHARDOVFIYAT.Name = "colSTKHARDOVFIYAT"
        Me.colSTKHARDOVFIYAT.Tag = "FIYAT"
        Me.colSTKHARDOVFIYAT.Visible = True
        Me.colSTKHARDOVFIYAT.VisibleIndex = 43
        Me.colSTKHARDOVFIYAT.Width = 20
        '
        'colSTKHARBARKOD
        '
        Me.colSTKHARBARKOD.Caption = "Barkod"
        Me.colSTKHARBARKOD.FieldName = "STKHARBARKOD"
        Me.colSTKHARBARKOD.Name = "colSTKHARBARKOD"
        Me.colSTKHARBARKOD.Visible = True
        Me.colSTKHARBARKOD.VisibleIndex = 52
        Me.colSTKHARBARKOD.Width = 41
        '
        'colSTKHARDOVKUR
        '
        Me.colSTKHARDOVKUR.Caption = "Döviz Kuru"
        Me.colSTKHARDOVKUR.FieldName = "STKHARDOVKUR"
        Me.colSTKHARDOVKUR.Name = "colSTKHARDOVKUR"
        Me.colSTKHARDOVKUR.Tag = ""
        Me.colSTKHARDOVKUR.Visible = True
        Me.colSTKHARDOVKUR.VisibleIndex = 41
        Me.colSTKHARDOVKUR.Width = 20
        '
        'colSTKFISOZKOD1
        '
        Me.colSTKFISOZKOD1.Caption = "Fiş Ö.K 1"
        Me.colSTKFISOZKOD1.FieldName = "STKFISOZKOD1"
        Me.colSTKFISOZKOD1.Name = "colSTKFISOZKOD1"
        Me.colSTKFISOZKOD1.Visible = True
        Me.colSTKFISOZKOD1.VisibleIndex = 56
        Me.colSTKFISOZKOD1.Width = 20
        '
        'colSTKFISOZKOD2
        '
        Me.colSTKFISOZKOD2.Caption = "Fiş Ö.K 2"
        Me.colSTKFISOZKOD2.FieldName = "STKFISOZKOD2"
        Me.colSTKFISOZKOD2.Name = "colSTKFISOZKOD2"
        Me.colSTKFISOZKOD2.Visible = True
        Me.colSTKFISOZKOD2.VisibleIndex = 57
        Me.colSTKFISOZKOD2.Width = 20
        '
        'colSTKFISOZKOD3
        '
        Me.colSTKFISOZKOD3.Caption = "Fiş Ö.K 3"
        Me.colSTKFISOZKOD3.FieldName = "STKFISOZKOD3"
        Me.colSTKFISOZKOD3.Name = "colSTKFISOZKOD3"
        Me.colSTKFISOZKOD3.Visible = True
        Me.colSTKFISOZKOD3.VisibleIndex = 58
        Me.colSTKFISOZKOD3.Width = 20
        '
        'colSTKFISACIKLAMA1
        '
        Me.colSTKFISACIKLAMA1.Caption = "Fiş Açıklama 1"
        Me.colSTKFISACIKLAMA1.FieldName = "STKFISACIKLAMA1"
        Me.colSTKFISACIKLAMA1.Name = "colSTKFISACIKLAMA1"
        Me.colSTKFISACIKLAMA1.Visible = True
        Me.colSTKFISACIKLAMA1.VisibleIndex = 59
        Me.colSTKFISACIKLAMA1.Width = 20
        '
        'colSTKFISACIKLAMA2
        '
        Me.colSTKFISACIKLAMA2.Caption = "Fiş Açıklama 2"
        Me.colSTKFISACIKLAMA2.FieldName = "STKFISACIKLAMA2"
        Me.colSTKFISACIKLAMA2.Name = "colSTKFISACIKLAMA2"
        Me.colSTKFISACIKLAMA2.Visible = True
        Me.colSTKFISACIKLAMA2.VisibleIndex = 60
        Me.colSTKFISACIKLAMA2.Width = 20
        '
        'colSTKFISACIKLAMA3
        '
        Me.colSTKFISACIKLAMA3.Caption = "Fiş Açıklama 3"
        Me.colSTKFISACIKLAMA3.FieldName = "STKFISACIKLAMA3"
        Me.colSTKFISACIKLAMA3.Name = "colSTKFISACIKLAMA3"
        Me.colSTKFISACIKLAMA3.Visible = True
        Me.colSTKFISACIKLAMA3.VisibleIndex = 61
        Me.colSTKFISACIKLAMA3.Width = 77
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarSubItem1, Me.btnDuzenle, Me.btnEntegreFisDuzenle, Me.btnYenile, Me.btnDisaVer, Me.btnKapat, Me.btnYeniUrunFisi, Me.btnYeniUrunKarti, Me.BarSubItem2, Me.btnYazdir})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 11
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYenile, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.RotateWhenVertical = False
        Me.Bar2.Text = "Main menu"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.AllowDrawArrow = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarSubItem1.Caption = "Yeni"
        Me.BarSubItem1.Id = 1
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeniUrunFisi), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeniUrunKarti)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnYeniUrunFisi
        '
        Me.btnYeniUrunFisi.Caption = "Yeni Stok Fişi"
        Me.btnYeniUrunFisi.Id = 7
        Me.btnYeniUrunFisi.ImageOptions.Image = CType(resources.GetObject("btnYeniUrunFisi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeniUrunFisi.ImageOptions.LargeImage = CType(resources.GetObject("btnYeniUrunFisi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYeniUrunFisi.Name = "btnYeniUrunFisi"
        '
        'btnYeniUrunKarti
        '
        Me.btnYeniUrunKarti.Caption = "Yeni Stok Kartı"
        Me.btnYeniUrunKarti.Id = 8
        Me.btnYeniUrunKarti.ImageOptions.Image = CType(resources.GetObject("btnYeniUrunKarti.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeniUrunKarti.ImageOptions.LargeImage = CType(resources.GetObject("btnYeniUrunKarti.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYeniUrunKarti.Name = "btnYeniUrunKarti"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.AllowDrawArrow = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarSubItem2.Caption = "Düzenle"
        Me.BarSubItem2.Id = 9
        Me.BarSubItem2.ImageOptions.Image = CType(resources.GetObject("BarSubItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDuzenle, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnEntegreFisDuzenle, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'btnDuzenle
        '
        Me.btnDuzenle.Caption = "Stok Fişi Düzenle"
        Me.btnDuzenle.Id = 2
        Me.btnDuzenle.ImageOptions.Image = CType(resources.GetObject("btnDuzenle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDuzenle.ImageOptions.LargeImage = CType(resources.GetObject("btnDuzenle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDuzenle.Name = "btnDuzenle"
        '
        'btnEntegreFisDuzenle
        '
        Me.btnEntegreFisDuzenle.Caption = "Entegre Fişi Düzenle"
        Me.btnEntegreFisDuzenle.Id = 3
        Me.btnEntegreFisDuzenle.ImageOptions.Image = CType(resources.GetObject("btnEntegreFisDuzenle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEntegreFisDuzenle.ImageOptions.LargeImage = CType(resources.GetObject("btnEntegreFisDuzenle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnEntegreFisDuzenle.Name = "btnEntegreFisDuzenle"
        '
        'btnYenile
        '
        Me.btnYenile.Caption = "Yenile"
        Me.btnYenile.Id = 4
        Me.btnYenile.ImageOptions.Image = CType(resources.GetObject("btnYenile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYenile.ImageOptions.LargeImage = CType(resources.GetObject("btnYenile.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYenile.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnYenile.Name = "btnYenile"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 10
        Me.btnYazdir.ImageOptions.Image = CType(resources.GetObject("btnYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYazdir.Name = "btnYazdir"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 5
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.ImageOptions.LargeImage = CType(resources.GetObject("btnDisaVer.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 6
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1723, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 732)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1723, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 699)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1723, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 699)
        '
        'FrmListStkHar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1723, 732)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmListStkHar.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmListStkHar"
        Me.Text = "Stok Fiş Kalem Listesi"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewUrunFisKalemListesi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secGCFlag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKaynak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnDuzenle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEntegreFisDuzenle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYenile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnYeniUrunFisi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYeniUrunKarti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Public WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Public WithEvents GridViewUrunFisKalemListesi As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSTKHARTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARREFNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARTIPI2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARGCFLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secGCFlag As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colSTKHARKAYONC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISDEPOBIT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colSTKFISOZELFISBIT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARIADEBIT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARKAYNAK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secKaynak As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colSTKHARSTKKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARSTKCINS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARSTKBRM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHAROZDESKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARFIYAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARTUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARACIKLAMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARKDVYUZ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARISKYUZ1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARISKYTUT1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARKDVMATRAH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARKDVTUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARTOPLAMTUT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARSIRANO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARNETTUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARNETFIYAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARMALIYET As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHAROTVMATRAH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHAROTVTUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHAROZKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARPARTINO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARCARKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARCARUNVAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARREFNO2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARANADEPO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARKARDEPO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARMIKTAR2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARMIKTAR3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARMIKTAR4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARMIKTAR5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARDOVKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARDOVTUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARDOVTUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARISKYUZ2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARISKYUZ3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARISKYUZ4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARISKYUZ5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARVADETAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARACIKLAMA1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARACIKLAMA2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARACIKLAMA3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARFIYTIP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARDOVFIYAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARBARKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARDOVKUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnYazdir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colSTKFISOZKOD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISOZKOD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISOZKOD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISACIKLAMA1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISACIKLAMA2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISACIKLAMA3 As DevExpress.XtraGrid.Columns.GridColumn
End Class
