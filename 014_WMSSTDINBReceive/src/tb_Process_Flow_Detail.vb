' The receive process a line comes from (the Plan_Process a receive line carries): the values the
' plan screens give (Receive_Process_Enum, ml_Receive_PO/ASN/Shipment plan status).
Public Class tb_Process_Flow_Detail

    Public Enum enuProcess_Type
        Receive_Pcaking_Bom = 7
        Receive_PO = 9
        Receive_ASN = 16
        Receive_shipment = 103
    End Enum

End Class
