Partial Class FrmStkFis
    Inherits DevExpress.XtraEditors.XtraForm

End Class
