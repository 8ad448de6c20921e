' Reads stock balances for a single warehouse location from VIEW_LocationBalance. View_VR_Item
' returns every column and every row for the location. View_LocationBalance returns a fixed column
' set, keeps only rows with Qty_Bal above zero, can add one extra filter chosen by CastType, and
' sorts by customer and SKU. Both methods replace _dataTable, which DataTable exposes, and call
' disconnectDB in Finally.
Imports WMS_STD_Formula.DBType_SQLServer

Public Class VR_ItemView
    Inherits WMS_STD_Formula.DBType_SQLServer

    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return Me._dataTable
        End Get
    End Property
    Private _scalarOutput As String

    Public Sub View_VR_Item(ByVal Location_Index As String)
        Dim strSql As String = ""
        Try
            strSql += " SELECT     *   "
            strSql += " FROM       VIEW_LocationBalance"
            strSql &= " where Location_Index='" & Replace(Location_Index, "'", "''") & "'"

            SetSQLString = strSql
            connectDB()

            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' CastType 0, or any value outside 1 to 6, adds no filter.
    ''' </summary>
    Public Sub View_LocationBalance(ByVal Location_Index As String, ByVal CastType As Integer, ByVal keyWord As String)
        Dim StrSql As String = ""
        Dim Condation As String = ""
        Dim OrderBy As String = ""
        Try
            Select Case CastType
                Case 0
                Case 1 'FindByCustomer
                    ' Cases 1, 2, 3 and 5 are prefix matches: keyWord "AB" becomes LIKE 'AB%'.
                    Condation = " and Customer_Id like '" & Replace(keyWord, "'", "''") & "%'"
                Case 2 'FindBySKU
                    Condation = " and  Sku_Id like '" & Replace(keyWord, "'", "''") & "%'"
                Case 3
                    Condation = " and  PLot like '" & Replace(keyWord, "'", "''") & "%'"
                Case 4
                    ' keyWord is appended raw, so it must carry its own operator and operand, e.g.
                    ' "< GETDATE()" gives "and Exp_Date < GETDATE()".
                    Condation = " and Exp_Date " & keyWord
                Case 5
                    Condation = " and Zone like '" & Replace(keyWord, "'", "''") & "%'"
                Case 6
                    ' No wildcard is added here, so LocationType must match keyWord exactly unless
                    ' the caller includes % or _ in it.
                    Condation = " and LocationType like '" & Replace(keyWord, "'", "''") & "'"

            End Select

            StrSql &= " SELECT      Customer_Name,Sku_Id,Product_Name_th,Product_Name_en,Package_Sku as Package,Qty_Bal,Weight_Bal,Volume_Bal,Mfg_Date,Exp_Date,ItemStatus_Des,PLot,Comment "
            StrSql &= " FROM        VIEW_LocationBalance"

            StrSql &= " WHERE       Qty_Bal > 0 AND Location_Index='" & Replace(Location_Index, "'", "''") & "'"

            OrderBy &= " ORDER BY Customer_Name,SKU_Id "

            ' Condation starts with "and" and is placed between the WHERE clause and the ORDER BY,
            ' so it narrows the location filter.
            SetSQLString = StrSql & Condation & OrderBy
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

End Class
