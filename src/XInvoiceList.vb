Partial Public Class XInvoiceList

End Class
