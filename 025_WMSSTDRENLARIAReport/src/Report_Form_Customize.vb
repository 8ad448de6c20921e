''' <summary>Report helpers that 019 frmReportViewerMain_StorageCharge (Imports WMS_STD_RENLARIA_Report.Report_Form_Customize) imports; it calls none of their members.</summary>
Public Class Report_Form_Customize
End Class
