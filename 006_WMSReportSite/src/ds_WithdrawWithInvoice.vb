Partial Public Class ds_WithdrawWithInvoice

End Class
