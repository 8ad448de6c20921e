' Reads warehouse master data: a list of live warehouses, filtered and projected by the caller, is
' kept in DataTable, and one warehouse's Description is looked up by its index. The constructors
' only record an operation type, which neither query reads.
Imports System.Data.SqlClient

''' <summary>Master data: warehouses (table ms_Warehouse).</summary>
Public Class ms_Warehouse
    Inherits DBType_SQLServer

    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        [NULL] = 4
        Multi_KeySearch = 100
        Visual_Basic = 101
        LOAD = 102
        Read = 103
        Warehouse_Select_To_ComboBox = 104
        Combobox = 105
        ForGetData = 106
        DataBase = 107
        Dropdown = 108
        Compo_Value = 109
        [Select] = 110
        eSearch = 111
        enuSearch_All = 112
        ''' <summary>
        ''' Add and Insert are aliases of ADDNEW, so all three compare equal as 0.
        ''' </summary>
        Add = ADDNEW
        Insert = ADDNEW
        SelectALL = 113
        gc_oper_Group = 114
        Reference = 115
        ByRef_Data = 116
        Browse_List_Data = 117
        PopUp = 118
        Data_Grid_View = 119
        Retrieve_By_User = 120
    End Enum

    Private objStatus As enuOperation_Type
    Private _dataTable As New DataTable

    Public Sub New()
        objStatus = enuOperation_Type.NULL
    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>Warehouses (Warehouse_Index, Description ...) under the caller's conditions.</summary>
    Public Sub SearchData_Click(ByVal strField As String, ByVal strWhere As String)
        ' A blank or all-space field list selects every column, while a field list of Nothing
        ' makes Trim throw.
        If strField.Trim = "" Then strField = "*"
        ' strWhere goes after the status filter and before ORDER BY, so it must be empty or start
        ' with AND.
        _dataTable = FillTable(" SELECT " & strField & " FROM ms_Warehouse WHERE status_id <> -1 " & strWhere & " ORDER BY Warehouse_Id ")
    End Sub

    Public Function GetWarehouseNameByWareIndex(ByVal Warehouse_Index As String) As String
        Return ScalarText(" SELECT Description FROM ms_Warehouse WHERE Warehouse_Index = @p0 ", Warehouse_Index)
    End Function

End Class
