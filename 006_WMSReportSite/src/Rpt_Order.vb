' Runs one aggregate query over orders and their items, joined to SKU, package and customer, and
' keeps the result in _dataTable for the DataTable property. Orders with Status -1 are excluded,
' and Add_WhereString is appended after that condition, so it must start with AND.
Imports WMS_SM_Formula.DBType_SQLServer

Public Class Rpt_Order
    Inherits DBType_SQLServer
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Gives one row per SKU, customer and package with summed quantity, total quantity, weight and
    ''' volume, ordered by SKU_Index. Because every join is LEFT, an order without items still forms
    ''' a group whose SKU fields are NULL.
    ''' </summary>
    Public Sub getOrder(ByVal Add_WhereString As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try

            strSQL = " SELECT Cus.Customer_Index,Cus.Customer_Name"
            strSQL &= " ,SKU.SKU_Index,SKU.Str1 As SKU_Thai,SKU.Str2  As SKU_Eng"
            strSQL &= " ,SUM(OI.Qty) AS Qty,SUM(OI.Total_Qty) AS Total_Qty"
            strSQL &= " ,SUM(OI.Weight) AS Weight,SUM(OI.Volume) AS Volume"
            strSQL &= " ,Package.Description AS Package"
            strSQL &= " FROM tb_Order O LEFT JOIN tb_OrderItem OI ON"
            strSQL &= " 	O.Order_Index = OI.Order_Index"
            strSQL &= "       LEFT JOIN ms_SKU SKU ON"
            strSQL &= "  	OI.SKU_Index = SKU.SKU_Index"
            strSQL &= "       LEFT JOIN ms_Package Package ON"
            strSQL &= " 	SKU.Package_Index = Package.Package_Index"
            strSQL &= "       LEFT JOIN ms_Customer Cus ON"
            strSQL &= " 	O.Customer_Index = Cus.Customer_Index	"
            strSQL &= " WHERE O.Status <> -1"
            strSQL &= Add_WhereString
            strSQL &= " GROUP BY SKU.SKU_Index,SKU.Str1,SKU.Str2,Cus.Customer_Index,Cus.Customer_Name,Package.Description"
            Me.SetSQLString = strSQL & " ORDER BY SKU.SKU_Index"

            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

End Class
