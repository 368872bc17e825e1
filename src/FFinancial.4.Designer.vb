Partial Class FFinancial
    Inherits DevExpress.XtraEditors.XtraForm

End Class
