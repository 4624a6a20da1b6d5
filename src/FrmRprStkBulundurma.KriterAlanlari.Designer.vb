Partial Class FrmRprStkBulundurma
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage


    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkBakiyesizler As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBakiyeli As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCalismayanKartlar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCalisanKartlar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEksiBakiye As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblOzkod21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOzkod23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOzkod22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStkCins2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOzkod24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzelKod25 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblOzkod25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzelKod24 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtStkKod2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzelKod22 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzelKod21 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzelKod23 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStkCins As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOzkod1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOzkod3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOzkod2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzelKod15 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOzkod4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzelKod14 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblOzkod5 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtStkKod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzelKod12 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzelKod11 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzelKod13 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkDepoList As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkGenelBakiye As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnListe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTemizle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYazdir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnFisTipiTumIsaretle As DevExpress.XtraBars.BarButtonItem
End Class
