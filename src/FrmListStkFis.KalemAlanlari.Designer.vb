Partial Class FrmListStkFis
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Windows Form Designer generated code"
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnKalemListesiDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnYeniUrunFisi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYeniUrunKarti As DevExpress.XtraBars.BarButtonItem
    Public WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Public WithEvents GridViewFisListesi As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secKullanici As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSeciliCariyeYeniFis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Public WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Public WithEvents GridViewUrunFisKalemListesi As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSTKHARTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARREFNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARTIPI2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colSTKHARKAYONC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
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
#End Region

End Class
