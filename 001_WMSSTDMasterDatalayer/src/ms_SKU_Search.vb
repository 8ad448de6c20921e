Partial Public Class ms_SKU

    ' The SKU list with its product, package, size and packing BOM, as the barcode forms page through it.
    Private Const SKU_LIST_FROM As String = _
        " FROM ms_SKU LEFT OUTER JOIN ms_Product ON ms_Product.Product_Index = ms_SKU.Product_Index " & _
        " LEFT OUTER JOIN ms_Package ON ms_Package.Package_Index = ms_SKU.Package_Index " & _
        " LEFT OUTER JOIN ms_Size ON ms_Size.Size_Index = ms_SKU.Size_Index " & _
        " LEFT OUTER JOIN tb_PackingBom ON tb_PackingBom.Sku_Index = ms_SKU.Sku_Index AND tb_PackingBom.Status_id <> -1 " & _
        " WHERE ms_SKU.status_id <> -1 "

    ''' <summary>
    ''' Counts the live SKUs that match pstrWhere (an " AND ..." condition) into DataTable's Row_Total.
    ''' </summary>
    Public Sub SearchData_Count(ByVal pstrWhere As String)
        Try
            SetSQLString = " SELECT COUNT(*) AS Row_Total " & SKU_LIST_FROM & pstrWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As System.Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Rows pintRowStart to pintRowEnd (from 1, by Sku_Id) of the live SKUs that match pstrWhere, limited to
    ''' pstrSku_Index when it is not empty.
    ''' </summary>
    Public Sub SearchData_Sku(ByVal pstrSku_Index As String, ByVal pstrWhere As String, ByVal pintRowStart As Integer, ByVal pintRowEnd As Integer)
        Try
            Dim strSQL As String = " SELECT * FROM ( SELECT ROW_NUMBER() OVER (ORDER BY ms_SKU.Sku_Id) AS Row_No, " & _
                                   " ms_SKU.Sku_Index, ms_SKU.Sku_Id, ms_SKU.Barcode1, ms_SKU.Str1, ms_SKU.Product_Index, ms_Product.Product_ID, " & _
                                   " ms_Product.Product_Name_th, ms_SKU.Package_Index, ms_Package.Description AS Expr5, ms_Size.Description AS Expr3, " & _
                                   " ms_SKU.Max_Weight, ms_SKU.Min_Qty, ms_SKU.Max_Qty, tb_PackingBom.PackingBom_Index " & _
                                   SKU_LIST_FROM & pstrWhere
            SQLServerCommand.Parameters.Clear()
            If pstrSku_Index <> "" Then
                strSQL &= " AND ms_SKU.Sku_Index = @Sku_Index "
                SQLServerCommand.Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = pstrSku_Index
            End If
            strSQL &= " ) AS SKU_Page WHERE Row_No BETWEEN @Row_Start AND @Row_End ORDER BY Row_No "
            SQLServerCommand.Parameters.Add("@Row_Start", SqlDbType.Int).Value = pintRowStart
            SQLServerCommand.Parameters.Add("@Row_End", SqlDbType.Int).Value = pintRowEnd
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As System.Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

End Class
