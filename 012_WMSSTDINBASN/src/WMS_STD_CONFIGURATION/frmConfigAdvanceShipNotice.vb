Namespace Global.WMS_STD_CONFIGURATION
    Public Class frmConfigAdvanceShipNotice
        Inherits Form
    End Class
End Namespace
