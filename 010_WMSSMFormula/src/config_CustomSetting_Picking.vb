Imports System.Data.SqlClient

Partial Public Class config_CustomSetting

    ''' <summary>
    ''' The SQL text stored in Config_Picking of the key ("" when there is none): for ADJUST_GROUP
    ''' the SELECT ... FROM of the stock-count search, for ADJUST and ADJUST_Update what follows its
    ''' GROUP BY (the order). GetOther_Where reads the key's Config_Value beside it.
    ''' </summary>
    Public Function GetConfig_Picking(ByVal pstrConfig_Key As String) As String
        Try
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Config_Key", SqlDbType.VarChar, 100).Value = pstrConfig_Key
            SetSQLString = "SELECT Config_Picking FROM config_CustomSetting WHERE Config_Key = @Config_Key"
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            EXEC_Command()
            Return GetScalarOutput
        Finally
            disconnectDB()
        End Try
    End Function

End Class
