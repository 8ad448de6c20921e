' The barcode labels a tag can be printed on (table config_TagBarcode: label name and the fields it
' shows).
Namespace Global.WMS_STD_INB_Receive_Datalayer

Public Class config_TagBarcode
    Inherits DBType_SQLServer

    Public Sub GetAllAsDataTable()
        Try
            SetSQLString = " SELECT * FROM config_TagBarcode "
            SetCommandType = enuCommandType.Text
            EXEC_DataAdapter()
        Finally
            disconnectDB()
        End Try
    End Sub

End Class

End Namespace
