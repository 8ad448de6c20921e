Namespace Global.WMS_STD_INB_Report
    Public Class dsRPT_ASN
        Inherits DataSet
    End Class
    Public Class Loading_Report_Customize
        Inherits DBType_SQLServer
    End Class
    Public Class frmReportViewerMain
        Inherits WMS_STD_RENLARIA_Report.frmReportViewerMain
    End Class
End Namespace
