''' <summary>Base of the master-data classes that share one operation list (ms_Product).</summary>
Public Class MS_Base
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Save and Delete_Master are aliases holding 0 and 2, so they compare equal to ADDNEW and
    ''' DELETE; the members from 100 up are separate values.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        [NULL] = 4
        GetData_SKU = 100
        Show_All_by_Order_by_Desc = 101
        Save = ADDNEW
        Delete_Master = DELETE
        Other_Type = 102
    End Enum

    Protected objStatus As enuOperation_Type
    ''' <summary>
    ''' Protected, so derived classes can set it; DataTable returns this field itself.
    ''' </summary>
    Protected _dataTable As New DataTable

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

End Class
