Imports System.Data.SqlClient

''' <summary>Master data of a stock keeping unit (table ms_SKU).</summary>
Public Class ms_SKU
    Inherits DBType_SQLServer

    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        All = 100
        Browse = 101
        ByIndex = 102
        Combobox = 103
        Create_No_Have_AutoNo = ADDNEW
        enuSelect_Option = 104
        execute_data = 105
        ForGetData = 106
        [GET] = 107
        GET_WMS = 108
        getdata = 109
        GetPopup = 110
        getSKU_Index = 111
        getSKU_LORDATIX = 112
        GetSKUPackageBySkuIndex = 113
        Inbound = 114
        Input_Define_with_Master = 115
        Inquiry = 116
        Load = 117
        Move = 118
        Multi_Select = 119
        None = 120
        [Nothing] = 121
        OP_Nothing = 122
        Order_Customer = 123
        OrderDataLayer = 124
        Other = 125
        PopupSearch = 126
        READ = 127
        Read_Master = 128
        Receive = 129
        ReportData = 130
        ROW_SELECT = 131
        SearchByCriteria = 132
        SearchData = 133
        SELECT_BY = 134
        SELECT_BY_Condtion = 135
        selectMasterList = 136
        SelectOne = 137
        singleSearchByName = 138
        SkipPaging = 139
        Sku_Select_Detail = 140
        SnapShort = 141
        Use = 142
        View = 143
        Zero = 144
    End Enum

    Private objStatus As enuOperation_Type
    Private _dataTable As New DataTable
    Private _scalarOutput As String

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
