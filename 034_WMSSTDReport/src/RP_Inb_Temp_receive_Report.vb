''' <summary>Temporary-receive report queries; 007's interface_SOTrasaction only imports it and calls none of its members.</summary>
Public Class RP_Inb_Temp_receive_Report
End Class
