''' <summary>The sales-order business layer that the transport manifest screen imports (031 frmTransportLoadDoc: Imports WMS_STD_OUTB_SO.clsSales_Order_BL); it calls none of its members.</summary>
Public Class clsSales_Order_BL
End Class
