Imports System.Data.SqlClient

''' <summary>
''' Reads and writes the program's custom settings: rows of config_CustomSetting keyed by
''' Config_Key with their Config_Value. A USE_ key is on when its value is 1.
''' </summary>
Public Class config_CustomSetting
    Inherits DBType_SQLServer

    Private _dataTable As New DataTable

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' DataTable gets the rows of the key; pstrWhere is extra SQL added to the filter as given.
    ''' </summary>
    Public Sub GetConfig_Value(ByVal pstrConfig_Key As String, ByVal pstrWhere As String)
        Try
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Config_Key", SqlDbType.VarChar, 100).Value = pstrConfig_Key
            SetSQLString = "SELECT * FROM config_CustomSetting WHERE Config_Key = @Config_Key " & pstrWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' The key's value ("" when it has none); DataTable gets its rows.
    ''' </summary>
    Public Function getConfig_Key_DEFUALT(ByVal pstrConfig_Key As String) As String
        GetConfig_Value(pstrConfig_Key, "")
        If _dataTable.Rows.Count = 0 Then Return ""
        Return _dataTable.Rows(0)("Config_Value").ToString
    End Function

    ''' <summary>
    ''' The extra SQL (a filter or grouping) stored as the value of the key, "" when there is none;
    ''' pstrWhere is added to the key's filter as in GetConfig_Value.
    ''' </summary>
    Public Function GetOther_Where(ByVal pstrConfig_Key As String, ByVal pstrWhere As String) As String
        GetConfig_Value(pstrConfig_Key, pstrWhere)
        If DataTable.Rows.Count = 0 Then Return ""
        Return DataTable.Rows(0)("Config_Value").ToString
    End Function

    Public Function getConfig_Key_USE(ByVal pstrConfig_Key As String) As Boolean
        Return getConfig_Key_DEFUALT(pstrConfig_Key).Trim = "1"
    End Function

    ''' <summary>
    ''' Stores the value under the key, adding the row when the key has none.
    ''' </summary>
    Public Sub SetConfig_Value(ByVal pstrConfig_Key As String, ByVal pstrConfig_Value As String)
        Try
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Config_Key", SqlDbType.VarChar, 100).Value = pstrConfig_Key
            SQLServerCommand.Parameters.Add("@Config_Value", SqlDbType.VarChar, 500).Value = pstrConfig_Value
            SetSQLString = "UPDATE config_CustomSetting SET Config_Value = @Config_Value WHERE Config_Key = @Config_Key"
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
            SetSQLString = "INSERT INTO config_CustomSetting (Config_Key, Config_Value) SELECT @Config_Key, @Config_Value WHERE NOT EXISTS (SELECT 1 FROM config_CustomSetting WHERE Config_Key = @Config_Key)"
            EXEC_Command()
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' DataTable gets the customer named by DEFAULT_CUSTOMER_INDEX (Customer_Index, Customer_Id,
    ''' Customer_Name), or no row.
    ''' </summary>
    Public Sub GetDEFAULT_CUSTOMER_INDEX()
        GetDefaultRow("DEFAULT_CUSTOMER_INDEX", "SELECT Customer_Index, Customer_Id, Customer_Name FROM ms_Customer WHERE Customer_Index = @Index")
    End Sub

    ''' <summary>
    ''' DataTable gets the supplier named by DEFAULT_SUPPLIER_INDEX (Supplier_Index, Supplier_Id,
    ''' Supplier_Name), or no row.
    ''' </summary>
    Public Sub GetDEFAULT_Supplier_Index()
        GetDefaultRow("DEFAULT_SUPPLIER_INDEX", "SELECT Supplier_Index, Supplier_Id, Supplier_Name FROM ms_Supplier WHERE Supplier_Index = @Index")
    End Sub

    Private Sub GetDefaultRow(ByVal pstrConfig_Key As String, ByVal pstrSQL As String)
        Dim strIndex As String = getConfig_Key_DEFUALT(pstrConfig_Key)
        Try
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Index", SqlDbType.VarChar, 50).Value = strIndex
            SetSQLString = pstrSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Finally
            disconnectDB()
        End Try
    End Sub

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
