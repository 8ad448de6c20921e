''' <summary>Report helpers that 019 frmProductType_PopUp (Imports WMS_STD_RENLARIA_Report.frmReportViewer) imports; it calls none of their members.</summary>
Public Class frmReportViewer
End Class
