' Builds data for a visual warehouse layout from two views. The search methods sum balance,
' volume, weight and received-package quantities of VIEW_LocationBalance_VR over identical
' product, customer, SKU, lot, document, location, layout, lock and status values, and keep only
' groups whose summed Qty_Bal is positive, optionally narrowed by layout, location, SKU, lot or
' lock. The product-type methods rank space use per warehouse room.
' SearchLocation_Summary_ProductType_Top4 loads the top four types and returns matching subquery
' text, which a caller can pass as sqlInTop4 to SearchLocation_Summary_ProductType_NoTop4 to count
' every other type as one "Other" row. Every method replaces _dataTable, exposed through
' DataTable.
Imports WMS_STD_Formula.DBType_SQLServer
Public Class Visual_Warehouse
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Starts empty so DataTable is not Nothing before the first search; each query replaces the
    ''' object.
    ''' </summary>
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return Me._dataTable
        End Get
    End Property

    ''' <summary>
    ''' An empty Layout_Index returns positive-balance groups for every layout; otherwise only that
    ''' layout's groups are returned.
    ''' </summary>
    Public Sub SearchItemFromLayoutIndex(ByVal Layout_Index As String)
        Dim strSql As String = ""
        Try
            strSql &= " Select Str1 As Product_Name_th,Customer_Name ,Sku_Id,PLot,Declaration_No,Invoice_No,ConsigneeName_th,Recive_Package,Image_Path,Package_sku,Location_Index,Layout_Index,Lock,ItemStatus_Des,ProductType_Des"
            strSql &= ",sum(Qty_Bal) as Qty_Bal"
            strSql &= ",sum(Volume_Bal) as Volume_Bal,sum(Weight_Bal) as Weight_Bal"
            strSql &= ",sum(Qty_Recieve_Package) as Qty_Recieve_Package"
            strSql &= "           FROM VIEW_LocationBalance_VR "
            ' Every non-aggregated column in the SELECT must appear in this GROUP BY, so a column
            ' added to the select list must be added here too.
            strSql &= " GROUP by Str1,Customer_Name,Sku_Id,PLot,Declaration_No,Invoice_No,ConsigneeName_th,Recive_Package,Image_Path,Package_sku,Location_Index,Layout_Index,Lock,ItemStatus_Des,ProductType_Des"
            strSql &= " Having sum(Qty_Bal) > 0  "
            ' The layout test is added to HAVING rather than WHERE; this works because
            ' Layout_Index is one of the grouped columns.
            If Layout_Index <> "" Then strSql &= " AND Layout_Index='" & Replace(Layout_Index, "'", "''") & "'"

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
    ''' An empty Location_Index returns positive-balance groups for every location.
    ''' </summary>
    Public Sub SearchItemFromLocationIndex(ByVal Location_Index As String)
        Dim strSql As String = ""
        Try
            strSql &= " Select Str1 As Product_Name_th,Customer_Name ,Sku_Id,PLot,Declaration_No,Invoice_No,ConsigneeName_th,Recive_Package,Image_Path,Package_sku,Location_Index,Layout_Index,Lock,ItemStatus_Des,ProductType_Des"
            strSql &= ",sum(Qty_Bal) as Qty_Bal"
            strSql &= ",sum(Volume_Bal) as Volume_Bal,sum(Weight_Bal) as Weight_Bal"
            strSql &= ",sum(Qty_Recieve_Package) as Qty_Recieve_Package"
            strSql &= "           FROM VIEW_LocationBalance_VR "
            strSql &= " GROUP by Str1,Customer_Name,Sku_Id,PLot,Declaration_No,Invoice_No,ConsigneeName_th,Recive_Package,Image_Path,Package_sku,Location_Index,Layout_Index,Lock,ItemStatus_Des,ProductType_Des"
            strSql &= " Having sum(Qty_Bal) > 0  "
            If Location_Index <> "" Then strSql &= "  AND Location_Index='" & Replace(Location_Index, "'", "''") & "'"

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
    ''' This overload applies all three filters unconditionally, so an empty argument matches only
    ''' rows whose value is an empty string.
    ''' </summary>
    Public Sub SearchItemFromLocationIndex(ByVal Location_Index As String, ByVal SKU As String, ByVal Plot As String)
        Dim strSql As String = ""
        Try
            strSql &= " Select Str1 As Product_Name_th,Customer_Name ,Sku_Id,PLot,Declaration_No,Invoice_No,ConsigneeName_th,Recive_Package,Image_Path,Package_sku,Location_Index,Layout_Index,Lock,ItemStatus_Des,ProductType_Des"
            strSql &= ",sum(Qty_Bal) as Qty_Bal"
            strSql &= ",sum(Volume_Bal) as Volume_Bal,sum(Weight_Bal) as Weight_Bal"
            strSql &= ",sum(Qty_Recieve_Package) as Qty_Recieve_Package"
            strSql &= "           FROM VIEW_LocationBalance_VR "
            strSql &= " GROUP by Str1,Customer_Name,Sku_Id,PLot,Declaration_No,Invoice_No,ConsigneeName_th,Recive_Package,Image_Path,Package_sku,Location_Index,Layout_Index,Lock,ItemStatus_Des,ProductType_Des"
            strSql &= " Having sum(Qty_Bal) > 0  "
            strSql &= "  AND Location_Index='" & Replace(Location_Index, "'", "''") & "'  "
            strSql &= "  AND Sku_Id='" & Replace(SKU, "'", "''") & "'  "
            strSql &= "  AND PLot='" & Replace(Plot, "'", "''") & "'  "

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
    ''' An empty Lock returns every positive-balance group; otherwise only groups with that Lock
    ''' value.
    ''' </summary>
    Public Sub SearchItemFromLock(ByVal Lock As String)
        Dim strSql As String = ""
        Try
            strSql &= " Select Str1 As Product_Name_th,Customer_Name ,Sku_Id,PLot,Declaration_No,Invoice_No,ConsigneeName_th,Recive_Package,Image_Path,Package_sku,Location_Index,Layout_Index,Lock,ItemStatus_Des,ProductType_Des"
            strSql &= ",sum(Qty_Bal) as Qty_Bal"
            strSql &= ",sum(Volume_Bal) as Volume_Bal,sum(Weight_Bal) as Weight_Bal"
            strSql &= ",sum(Qty_Recieve_Package) as Qty_Recieve_Package"
            strSql &= "           FROM VIEW_LocationBalance_VR "
            strSql &= " GROUP by Str1,Customer_Name,Sku_Id,PLot,Declaration_No,Invoice_No,ConsigneeName_th,Recive_Package,Image_Path,Package_sku,Location_Index,Layout_Index,Lock,ItemStatus_Des,ProductType_Des"
            strSql &= " Having sum(Qty_Bal) > 0  "
            If Lock <> "" Then strSql &= " AND Lock='" & Replace(Lock, "'", "''") & "'"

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
    ''' Unlike SearchItemFromLayoutIndex, the layout filter is always applied, so an empty
    ''' Layout_Index matches only groups whose Layout_Index is an empty string.
    ''' </summary>
    Public Sub SelectDataGroupByIndexandLot(ByVal Layout_Index As String)
        Dim strSql As String = ""
        Dim sWhere As String = ""
        Dim sGroup As String = ""
        Try
            strSql &= " Select Str1 As Product_Name_th,Customer_Name ,Sku_Id,PLot,Declaration_No,Invoice_No,ConsigneeName_th,Recive_Package,Image_Path,Package_sku,Location_Index,Layout_Index,Lock,ItemStatus_Des,ProductType_Des"
            strSql &= ",sum(Qty_Bal) as Qty_Bal"
            strSql &= ",sum(Volume_Bal) as Volume_Bal,sum(Weight_Bal) as Weight_Bal"
            strSql &= ",sum(Qty_Recieve_Package) as Qty_Recieve_Package"
            strSql &= "           FROM VIEW_LocationBalance_VR "
            strSql &= " GROUP by Str1,Customer_Name,Sku_Id,PLot,Declaration_No,Invoice_No,ConsigneeName_th,Recive_Package,Image_Path,Package_sku,Location_Index,Layout_Index,Lock,ItemStatus_Des,ProductType_Des"
            strSql &= " HAVING Layout_Index = '" & Replace(Layout_Index, "'", "''") & "' "
            strSql &= " and  sum(Qty_Bal) > 0  "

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
    ''' Takes the four rows with the highest Space_Count for one warehouse and room, leaves them in
    ''' DataTable, and returns their ProductType_Index values as a quoted comma-separated list.
    ''' </summary>
    Public Function ProductType_Top4(ByVal pWarehouse_Index As String, ByVal pRoom_Index As String) As String
        Dim strSql As String = ""
        Dim sWhere As String = ""
        Try
            strSql = " select  TOP 4 * from ( select *  FROM VIEW_RPT_SpaceUsedByProductType "
            strSql &= " WHERE Warehouse_Index = '" & pWarehouse_Index & "' And Room_Index = '" & pRoom_Index & "' "
            strSql &= " ) a order by Space_Count desc"
            SetSQLString = strSql
            connectDB()

            EXEC_DataAdapter()
            _dataTable = GetDataTable
            Dim strProductType_Index As String = ""

            ' Trace: for rows A and B the loop builds " 'A', 'B',", and Remove drops the trailing
            ' comma, giving " 'A', 'B'"; with no rows the method returns "".
            If _dataTable.Rows.Count > 0 Then
                For Each rowItem As DataRow In _dataTable.Rows
                    strProductType_Index &= " '" & rowItem.Item("ProductType_Index").ToString & "'"
                    strProductType_Index &= ","
                Next
                strProductType_Index = strProductType_Index.Remove(strProductType_Index.Length - 1, 1)

            End If

            Return strProductType_Index

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Runs the same top-four query as ProductType_Top4 and loads its rows, but returns SQL text
    ''' instead of values: a subquery selecting the ProductType_Index of those same four rows.
    ''' </summary>
    Public Function SearchLocation_Summary_ProductType_Top4(ByVal pWarehouse_Index As String, ByVal pRoom_Index As String) As String
        Dim strSql As String = ""
        Dim sqlInTop4 As String = ""
        Try
            sqlInTop4 = " select  TOP 4 ProductType_Index from ( select *  FROM VIEW_RPT_SpaceUsedByProductType "

            strSql = " select  TOP 4 * from ( select *  FROM VIEW_RPT_SpaceUsedByProductType "
            Dim sqlWhere As String = ""
            sqlWhere = " WHERE Warehouse_Index = '" & pWarehouse_Index & "' And Room_Index = '" & pRoom_Index & "' "
            strSql &= sqlWhere

            sqlInTop4 &= sqlWhere

            strSql &= " ) a order by Space_Count desc"
            ' TOP is what makes the ORDER BY legal inside the returned text when it is embedded as
            ' an IN subquery.
            sqlInTop4 &= " ) a order by Space_Count desc"

            SetSQLString = strSql
            connectDB()

            EXEC_DataAdapter()
            _dataTable = GetDataTable

            Return sqlInTop4

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Returns at most one row for the given warehouse and room, labelled ProductType_Index '-11'
    ''' and 'Other'.
    ''' </summary>
    Public Sub SearchLocation_Summary_ProductType_NoTop4(ByVal pWarehouse_Index As String, ByVal pRoom_Index As String, ByVal sqlInTop4 As String)
        Dim strSql As String = ""
        Try
            ' Space_Count counts distinct product-type and location pairs, so a location holding
            ' two such types counts twice. Both counts are cast to decimal to avoid integer
            ' division. Example: 30 pairs, 200 locations with Space_Used = 1 and 600 locations in
            ' total give Percent_Use_ProductType 15 and Percent_All_ProductType 5. The
            ' denominators count ms_Location across all warehouses and rooms.
            strSql = " SELECT     Warehouse_Index, Room_Index,'-11' AS  ProductType_Index,'Other' as ProductType_Des, COUNT(*) AS Space_Count, CAST(COUNT(*) AS Decimal(18, 2)) /"
            strSql &= "                 (SELECT     CAST(COUNT(*) AS Decimal(18, 2))"
            strSql &= "   FROM ms_Location"
            strSql &= "               WHERE      Space_Used = 1) * 100 AS Percent_Use_ProductType, CAST(COUNT(*) AS Decimal(18, 2)) /"
            strSql &= "          (SELECT     CAST(COUNT(*) AS Decimal(18, 2))"
            strSql &= "                    FROM          ms_Location) * 100 AS Percent_All_ProductType, 0.0 AS Percent_Graph"
            strSql &= "   FROM    (SELECT  ProductType_Index ,ProductType_Des ,Location_Index,Warehouse_Index,Room_Index"
            strSql &= "            FROM  VIEW_LocationBalance "
            strSql &= "                     WHERE (Qty_Bal > 0)"
            ' An empty sqlInTop4 counts every product type with a positive balance; otherwise the
            ' types chosen by the returned top-four subquery are excluded.
            If sqlInTop4 <> "" Then strSql &= "                     AND  ProductType_Index not in (" & sqlInTop4 & ")"
            strSql &= "             GROUP BY ProductType_Index ,ProductType_Des ,Location_Index,Warehouse_Index,Room_Index) CAL"
            ' The warehouse and room filter is applied after the inner grouping; if nothing
            ' matches, the outer GROUP BY yields no row and DataTable comes back empty.
            strSql &= "  WHERE  Warehouse_Index = '" & pWarehouse_Index & "' and Room_Index = '" & pRoom_Index & "'"
            strSql &= "  GROUP BY Warehouse_Index, Room_Index"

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

End Class
