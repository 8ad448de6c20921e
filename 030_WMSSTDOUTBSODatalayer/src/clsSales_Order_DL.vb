''' <summary>
''' Imported by WMS_STD_OUTB_Transport.frmTransportLoadDoc; none of its members are called there.
''' </summary>
Public Class clsSales_Order_DL
End Class
