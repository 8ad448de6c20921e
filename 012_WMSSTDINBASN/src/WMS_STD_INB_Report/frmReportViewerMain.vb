Namespace Global.WMS_STD_INB_Report

    ''' <summary>The report viewer of the inbound screens: the report part's viewer (025).</summary>
    Public Class frmReportViewerMain
        Inherits WMS_STD_RENLARIA_Report.frmReportViewerMain
    End Class

End Namespace
