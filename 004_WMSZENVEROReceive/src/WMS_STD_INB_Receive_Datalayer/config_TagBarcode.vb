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

    ''' <summary>The fields printed on the labels of one BarTender template (its rows in use), in GetDataTable.</summary>
    Public Sub GetAllAsDataTable_Template(ByVal TEMPLATE_Name As String)
        Try
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@TEMPLATE_Name", SqlDbType.NVarChar, 255).Value = TEMPLATE_Name
            SetSQLString = " SELECT * FROM config_TagBarcode WHERE IsUse = 1 AND TEMPLATE_Name = @TEMPLATE_Name "
            SetCommandType = enuCommandType.Text
            EXEC_DataAdapter()
        Finally
            disconnectDB()
        End Try
    End Sub

End Class

End Namespace
