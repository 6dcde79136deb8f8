Partial Class FrmMalKabul
    Inherits DevExpress.XtraEditors.XtraForm

End Class
