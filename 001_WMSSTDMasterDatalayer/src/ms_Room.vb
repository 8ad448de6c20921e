' Reads room records for lookups and lists, using the query helpers inherited from
' Dbtype_SQLServer. Each method builds its SQL, calls connectDB and EXEC_DataAdapter, copies the
' result into _dataTable for the DataTable property, and closes the connection in Finally. Every
' query here excludes rows whose status_id is -1.
Imports WMS_STD_Formula
Imports System.data.sqlclient


Public Class ms_Room

    Inherits WMS_STD_Formula.Dbtype_SQLServer

    Dim _dataTable As New DataTable
    Dim _scalarOutput As String

    Dim _room_Index As String
    Dim _branch_Id As Integer
    Dim _warehouse_Index As String
    Dim _room_Id As String
    Dim _seq As Integer
    Dim _description As String
    Dim _doorPosition As String

    ''' <summary>
    ''' Add and Insert are aliases with value 0, the same as ADDNEW, so they compare equal to it.
    ''' The other added members start at 100, away from the values 0 to 4 used by the first five.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        Add = ADDNEW
        Browse_List_Data = 100
        Combobox = 101
        Compo_Value = 102
        Data_Grid_View = 103
        DataBase = 104
        Dropdown = 105
        eSearch = 106
        ForGetData = 107
        gc_oper_Group = 108
        Insert = ADDNEW
        LOAD = 109
        Multi_KeySearch = 110
        PopUp = 111
        Read = 112
        Reference = 113
        Room_Select_To_ComboBox = 114
        [Select] = 115
        SelectALL = 116
        Visual_Basic = 117
    End Enum
    Dim objStatus As enuOperation_Type

#Region "property"
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Public Property Room_Index() As String
        Get
            Return _room_Index
        End Get
        Set(ByVal value As String)
            _room_Index = value
        End Set
    End Property


    Public Property Branch_Id() As Integer
        Get
            Return _branch_Id
        End Get
        Set(ByVal value As Integer)
            _branch_Id = value
        End Set
    End Property


    Public Property Warehouse_Index() As String
        Get
            Return _warehouse_Index
        End Get
        Set(ByVal value As String)
            _warehouse_Index = value
        End Set
    End Property


    Public Property Room_Id() As String
        Get
            Return _room_Id
        End Get
        Set(ByVal value As String)
            _room_Id = value
        End Set
    End Property


    Public Property Seq() As Integer
        Get
            Return _seq
        End Get
        Set(ByVal Value As Integer)
            _seq = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
        End Set
    End Property


    Public Property DoorPosition() As String
        Get
            Return _doorPosition
        End Get
        Set(ByVal value As String)
            _doorPosition = value
        End Set
    End Property


#End Region

#Region "method"
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strSQL As String = ""
        Dim strFilter As String = ""

        Try
            strSQL = " SELECT     *    FROM       ms_Room where status_id != -1"
            If ColumnName = "" Then
                strFilter = pFilterValue
            Else
                strFilter = " and " & ColumnName & " like @FilterValue"
                ' Clears the shared command first, so only @FilterValue is sent with this query.
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.AddWithValue("@FilterValue", "%" & pFilterValue & "%")
            End If

            SetSQLString = strSQL & strFilter
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Lists the rooms of one warehouse that are not marked -1, sorted by Seq; single quotes in the
    ''' warehouse index are doubled.
    ''' </summary>
    Public Sub SelectByWareHouse(ByVal Warehouse As String)
        Dim strSQL As String = ""
        Dim strFilter As String = ""

        Try
            strSQL = " SELECT     *    FROM       ms_Room "
            strFilter = " where status_id != -1"
            strFilter &= " and Warehouse_Index = '" & Replace(Warehouse, "'", "''") & "'"
            SetSQLString = strSQL & strFilter & " Order By Seq "
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Reads TB_ROOM rather than ms_Room and returns only ROOM_ID as RID and DESCRIPTION as DESCR
    ''' for one WAREHOUSE_NO, sorted by RID.
    ''' </summary>
    Public Sub SelectSomeData(ByVal pFilterValue As String)
        Try

            Dim Str As String = " SELECT ROOM_ID AS RID , DESCRIPTION AS DESCR FROM TB_ROOM "
            Str &= " WHERE WAREHOUSE_NO = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1 ORDER BY RID "
            SetSQLString = Str
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the Description of the matching room that is not marked -1. If several rows match,
    ''' the loop keeps the last one; with no match the result is the empty string. A NULL
    ''' Description fails the conversion to String and throws. The lookup also replaces _dataTable.
    ''' </summary>
    Public Function GetRoomNameByRoomIndex(ByVal roomIndex As String) As String

        Dim Str As String = ""
        Dim roomName As String = ""

        Try
            Str = "SELECT    Description "
            Str &= "FROM     ms_Room "
            Str &= "WHERE    Room_Index = '" & Replace(roomIndex, "'", "''") & "' "
            Str &= "And      status_id != -1"

            SetSQLString = Str
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()

            For Each dataRow As DataRow In _dataTable.Rows
                roomName = dataRow("Description")
            Next

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

        Return roomName
    End Function
#End Region

End Class
