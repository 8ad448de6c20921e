''' <summary>
''' Imported by WMS_STD_OUTB_Transport.frmMainTransport; none of its members are called there.
''' </summary>
Public Class tb_SaleOrderContainer
End Class
