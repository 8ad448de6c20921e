''' <summary>Receive report helpers that the program's SO interface imports (Imports WMS_STD_TMM_Report.Temp_receive_Report); it calls none of its members.</summary>
Public Class Temp_receive_Report
End Class
