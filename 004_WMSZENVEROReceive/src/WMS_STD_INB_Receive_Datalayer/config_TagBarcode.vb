Namespace Global.WMS_STD_INB_Receive_Datalayer

Public Class config_TagBarcode
    Inherits DBType_SQLServer

End Class

End Namespace
