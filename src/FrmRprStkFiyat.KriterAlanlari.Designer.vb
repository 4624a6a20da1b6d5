Partial Class FrmRprStkFiyat
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabKriterler As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabRapor As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CheckedListBoxFiyTip As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkBakiyesizler As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBakiyeli As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCalismayanKartlar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCalisanKartlar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEksiBakiye As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblOzKod21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOzKod23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOzKod22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStkCinsi2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOzKod24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzelKod25 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblOzKod25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzelKod24 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtStkKod2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzelKod22 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzelKod21 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzelKod23 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStkCinsi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOzKod11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOzKod13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOzKod12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzelKod15 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOzKod14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzelKod14 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblOzKod15 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtStkKod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzelKod12 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzelKod11 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzelKod13 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
End Class
