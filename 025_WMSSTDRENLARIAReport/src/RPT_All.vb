''' <summary>Report helpers that 021 frmPackingToOrder (Imports WMS_STD_RENLARIA_Report.RPT_All) imports; it calls none of their members.</summary>
Public Class RPT_All
End Class
