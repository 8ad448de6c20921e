Imports System.Data.SqlClient

''' <summary>Master data: table ms_DocumentType.</summary>
Public Class ms_DocumentType
    Inherits DBType_SQLServer

    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        [NULL] = 4
        CheckExitsing_Value = 100
        SearchCondition = 101
        SearchData = 102
        singleSearchByName = 103
        SELECT_BY = 104
        ReadMaster = 105
        LOADED = 106
        Zero = 107
        None = 108
        SEARCH_PROCESS = 109
        NO_INSERT_UPDATE_DELETE = 110
        ForGetData = 111
        DataBase = 112
        dml_sql = 113
        Inbound = 114
        ViewLIST = 115
        Receive = 116
        DocumentType = 117
        Operator_List = 118
        Is_Call_Store = 119
        View = 120
        opr_Select = 121
        Others = 122
        DropDownList = 123
        Read = 124
        DropDownList_Master_Table = 125
        DocTypeUse = 126
        Select_Data = 127
        Show = 128
        Use = 129
        Document_Process = 130
        SearchByCriteria = 131
    End Enum

    Private objStatus As enuOperation_Type
    Private _dataTable As New DataTable
    Private _scalarOutput As String = ""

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

    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

End Class
