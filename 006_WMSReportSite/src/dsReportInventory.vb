Partial Public Class dsReportInventory


End Class
