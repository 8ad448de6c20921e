''' <summary>The report viewer of the borrow/return screens: the report part's viewer (025).</summary>
Public Class frmReportViewerMain
    Inherits WMS_STD_RENLARIA_Report.frmReportViewerMain
End Class
