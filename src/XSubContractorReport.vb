Partial Public Class XSubContractorReport

End Class
