Partial Class FrmRprStkEkstre
    Inherits DevExpress.XtraEditors.XtraForm

End Class
