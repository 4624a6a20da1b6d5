Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports ObredexCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmRprStkEkstre
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStkCins As DevExpress.XtraEditors.TextEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabKriterler As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtOzelKod11 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblOzkod1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabRapor As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkBakiyesizler As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBakiyeli As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCalismayanKartlar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCalisanKartlar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEksiBakiye As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOzkod3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOzkod2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzelKod15 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblOzkod4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzelKod14 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblOzkod5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzelKod12 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzelKod13 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewDetay As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkModuller As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStkCins2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOzelKod25 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzelKod24 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtStkKod2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzelKod22 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzelKod21 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzelKod23 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents XtraTabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabDetay As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CheckedListBoxFisTipleri As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents Pivot As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents PivotGridField1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtSonTar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblOzkod21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOzkod23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOzkod22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOzkod24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOzkod25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secKaynakModul As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents secFisTipi As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents secIslemTipi As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISOZKOD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISOZKOD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISOZKOD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISACIKLAMA1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISACIKLAMA2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISACIKLAMA3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnListe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTemizle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYazdir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtIlkTar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnFisTipiTumIsaretle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFisTipiTumKaldir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnIslemCinsiTumIsaretle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnIslemCinsiTumKaldir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnIslemTipiTumIsaretle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnIslemTipiTumKaldir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnModulTumIsaretle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnModulTumKaldir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu3 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents colSTKHARREFNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secKullanici As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents txtGuncelleyen As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtEkleyen As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CheckedListBoxIslemCinsi As DevExpress.Utils.Html.HtmlTemplateCollection
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKOZKOD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKOZKOD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKOZKOD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKOZKOD4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKOZKOD5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnTumAlisFisTipleriniIsaretle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTumSatisFisTipleriniIsaretle As DevExpress.XtraBars.BarButtonItem

End Class
