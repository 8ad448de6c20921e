Namespace Global.WMS_STD_INB_Receive_Datalayer

Public Class Receive_Update
    Inherits DBType_SQLServer

End Class

End Namespace
