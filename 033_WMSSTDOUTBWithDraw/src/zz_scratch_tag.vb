Namespace Global.WMS_STD_INB_Receive_Datalayer
Public Class tb_TAG
    Inherits DBType_SQLServer
    Public Enum enuOperation_Type
        All
    End Enum
    Public Sub New(x As enuOperation_Type)
    End Sub
End Class
Public Class config_TagBarcode
    Inherits DBType_SQLServer
    Public Sub GetAllAsDataTable_Template(f As String)
    End Sub
End Class
End Namespace
