''' <summary>Receipt report queries; 007's interface_SOTrasaction only imports it and calls none of its members.</summary>
Public Class Inb_Receipt_Report
End Class
