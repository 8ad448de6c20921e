' Reads pallet-type movement history (add date, pallet name, destination, from and to locations,
' quantities in, out and balance, order number) from VIEW_PalletType_History into _dataTable,
' which DataTable exposes. Add_WhereString follows WHERE 1=1 directly, so it must start with AND;
' no ordering is applied.
Imports WMS_SM_Formula.DBType_SQLServer

Public Class Rpt_Withdraw
    Inherits DBType_SQLServer
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Public Sub getOrder(ByVal Add_WhereString As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try

            strSQL = "   SELECT  Add_date,Pallet_Name, Destination_PalletType_Location_Name,From_PalletType_Location_Name,To_PalletType_Location_Name , Qty_In,Qty_Out,Qty_Bal,Order_No"
            strSQL &= "  FROM    VIEW_PalletType_History "
            strSQL &= "  WHERE 1=1  "
            Me.SetSQLString = strSQL & Add_WhereString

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
