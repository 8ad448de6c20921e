Namespace Global.WMS_STD_INB_Receive_Datalayer

Public Class tb_ReceiveItem_Operation
    Inherits DBType_SQLServer

End Class

End Namespace
