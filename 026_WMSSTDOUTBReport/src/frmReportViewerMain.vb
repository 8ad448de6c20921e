''' <summary>The report viewer of the outbound screens (reservation, sales order): the report part's viewer (025).</summary>
Public Class frmReportViewerMain
    Inherits WMS_STD_RENLARIA_Report.frmReportViewerMain
End Class
