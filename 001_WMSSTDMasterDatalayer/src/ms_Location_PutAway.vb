Imports System.Data.SqlClient

''' <summary>
''' The searches of the automatic put-away (GarteMex.PutAway and, through Datalayer_PutAway,
''' PutAway_Pallet). The zone conditions are the rows of config_ZoneSystem (TableName is the
''' condition table tb_Zone_X, whose X_Index column holds the value or '-1' for all). A location
''' is free when it is not deleted, not reserved (action_Id 2) and has room for the quantity
''' beside its balance; KeepLocation_Alias is the quoted list of aliases already chosen, which are
''' skipped; pstrWhere_Other is extra SQL on ms_Location L added as given.
''' </summary>
Partial Public Class ms_Location

    Private Function PutAway_FreeLocation(ByVal strZone_Indexs As String, ByVal dblQty As Double, ByVal KeepLocation_Alias As String,
                                          ByVal bolEmpty As Boolean, ByVal pstrWhere_Other As String) As String
        Dim strSql As String = " FROM ms_Location L WHERE ISNULL(L.status_id,0) <> -1 AND ISNULL(L.action_Id,1) <> 2 " &
                               " AND ISNULL(L.Max_Qty,0) - ISNULL((SELECT SUM(B.Qty_Bal) FROM tb_LocationBalance B WHERE B.Location_Index = L.Location_Index),0) >= @Qty "
        If bolEmpty Then
            strSql &= " AND NOT EXISTS (SELECT 1 FROM tb_LocationBalance B WHERE B.Location_Index = L.Location_Index AND B.Qty_Bal > 0) "
        End If
        If KeepLocation_Alias.Trim <> "" Then strSql &= " AND L.Location_Alias NOT IN (" & KeepLocation_Alias & ") "
        If strZone_Indexs.Trim <> "" Then strSql &= " AND L.Zone_Index IN " & strZone_Indexs
        With SQLServerCommand.Parameters
            .Clear()
            .Add("@Qty", SqlDbType.Float).Value = dblQty
        End With
        Return strSql & " " & pstrWhere_Other
    End Function

    Private Sub PutAway_Fill(ByVal strSql As String)
        Try
            SetSQLString = strSql
            SetCommandType = enuCommandType.Text
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Finally
            disconnectDB()
        End Try
    End Sub

    Private Function PutAway_Scalar(ByVal strSql As String) As String
        Try
            SetSQLString = strSql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            Return _scalarOutput
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>The zone conditions in use, in order: TableName, ZoneCondition_Name (X_Index), ZoneTable_Name.</summary>
    Public Sub SearchData_Config(ByVal pstrWhere As String)
        SQLServerCommand.Parameters.Clear()
        PutAway_Fill(" SELECT TableName, REPLACE(TableName,'tb_Zone_','') + '_Index' AS ZoneCondition_Name, TableName AS ZoneTable_Name " &
                     " FROM config_ZoneSystem WHERE Status = 1 AND ISNULL(Status_Id,0) <> -1 " & pstrWhere & " ORDER BY Seq")
    End Sub

    ''' <summary>The order item's value of one condition column (Customer_Index, ProductType_Index ...).</summary>
    Public Sub SearchData_OrderItem(ByVal OrderItem_Index As String, ByVal pstrCondition_Name As String)
        Dim strColumn As String
        Select Case pstrCondition_Name.Trim.ToUpper
            Case "CUSTOMER_INDEX", "DOCUMENTTYPE_INDEX"
                strColumn = "O." & pstrCondition_Name.Trim
            Case "PRODUCTTYPE_INDEX"
                strColumn = "P.ProductType_Index"
            Case Else
                strColumn = "OI.[" & pstrCondition_Name.Trim.Replace("]", "]]") & "]"
        End Select
        With SQLServerCommand.Parameters
            .Clear()
            .Add("@OrderItem_Index", SqlDbType.VarChar, 50).Value = OrderItem_Index
        End With
        PutAway_Fill(" SELECT " & strColumn & " FROM tb_OrderItem OI INNER JOIN tb_Order O ON O.Order_Index = OI.Order_Index " &
                     " LEFT JOIN ms_SKU S ON S.Sku_Index = OI.Sku_Index LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index " &
                     " WHERE OI.OrderItem_Index = @OrderItem_Index")
    End Sub

    ''' <summary>
    ''' Seeds the zone scores: each zone that meets the condition (pstrWhereItem on tb_Zone_X) and
    ''' has a free location, with Value 10 ^ intPower.
    ''' </summary>
    Public Sub SearchZone_Location(ByVal pstrCondition_Name As String, ByVal pstrWhereItem As String, ByVal dblQty As Double,
                                   ByVal intPower As Integer, ByVal KeepLocation_Alias As String,
                                   Optional ByVal USE_EMPTY_LOCATION As Boolean = False, Optional ByVal pstrWhere_Other As String = "",
                                   Optional ByVal IsReDraw As Boolean = False)
        Dim strTable As String = "tb_Zone_" & Replace(pstrCondition_Name.Trim, "_Index", "", , , CompareMethod.Text)
        Dim strFree As String = PutAway_FreeLocation("", dblQty, KeepLocation_Alias, USE_EMPTY_LOCATION Or IsReDraw, pstrWhere_Other)
        SQLServerCommand.Parameters.Add("@Value", SqlDbType.Float).Value = Math.Pow(10, intPower)
        PutAway_Fill(" SELECT Z.Zone_Index, @Value AS Value FROM ms_Zone Z WHERE ISNULL(Z.Status_Id,0) <> -1 " &
                     " AND Z.Zone_Index IN (SELECT Zone_Index FROM " & strTable & " WHERE ISNULL(Status_Id,0) <> -1 AND " & pstrWhereItem & ")" &
                     " AND EXISTS (SELECT 1 " & strFree & " AND L.Zone_Index = Z.Zone_Index)")
    End Sub

    ''' <summary>True when the zone meets the condition pstrWhereItem in its condition table.</summary>
    Public Function SearchZone_Index(ByVal pstrZone_Index As String, ByVal pstrTableName As String, ByVal pstrCondition_Name As String,
                                     ByVal pstrWhereItem As String, ByVal dblQty As Double, ByVal KeepLocation_Alias As String) As Boolean
        With SQLServerCommand.Parameters
            .Clear()
            .Add("@Zone_Index", SqlDbType.VarChar, 50).Value = pstrZone_Index
        End With
        Return Val(PutAway_Scalar(" SELECT COUNT(*) FROM " & pstrTableName & " WHERE Zone_Index = @Zone_Index AND ISNULL(Status_Id,0) <> -1 AND " & pstrWhereItem)) > 0
    End Function

    ''' <summary>True when a free location of the zones (all zones for "") has a score.</summary>
    Public Function CheckScore_Zone(ByVal strZone_Indexs As String, ByVal dblQty As Double,
                                    Optional ByVal USE_EMPTY_LOCATION As Boolean = False, Optional ByVal pstrWhere_Other As String = "") As Boolean
        Return Val(PutAway_Scalar(" SELECT COUNT(*) " & PutAway_FreeLocation(strZone_Indexs, dblQty, "", USE_EMPTY_LOCATION, pstrWhere_Other) &
                                  " AND ISNULL(L.score,'') <> ''")) > 0
    End Function

    ''' <summary>The first free location of the zones by alias, or "".</summary>
    Public Function SearchLocationAlias_ZoneNoScore(ByVal strZone_Indexs As String, ByVal dblQty As Double, ByVal KeepLocation_Alias As String,
                                                    ByVal USE_EMPTY_LOCATION As Boolean, Optional ByVal pstrWhere_Other As String = "",
                                                    Optional ByVal IsMix_Plot As Boolean = True) As String
        Return PutAway_Scalar(" SELECT TOP 1 L.Location_Alias " &
                              PutAway_FreeLocation(strZone_Indexs, dblQty, KeepLocation_Alias, USE_EMPTY_LOCATION Or Not IsMix_Plot, pstrWhere_Other) &
                              " ORDER BY L.Location_Alias")
    End Function

    ''' <summary>DataTable gets the free scored locations of the zones, best (lowest) score first.</summary>
    Public Sub SelectScore_Zone(ByVal strZone_Indexs As String, ByVal dblQty As Double, ByVal KeepLocation_Alias As String,
                                ByVal USE_EMPTY_LOCATION As Boolean, Optional ByVal pstrWhere_Other As String = "",
                                Optional ByVal IsMix_Plot As Boolean = True)
        PutAway_Fill(" SELECT L.Location_Index, L.Location_Alias, L.Zone_Index, L.score " &
                     PutAway_FreeLocation(strZone_Indexs, dblQty, KeepLocation_Alias, USE_EMPTY_LOCATION Or Not IsMix_Plot, pstrWhere_Other) &
                     " AND ISNULL(L.score,'') <> '' ORDER BY L.score, L.Location_Alias")
    End Sub

    ''' <summary>The location's Max_Qty (0 when there is no such alias).</summary>
    Public Function SearchMaxQty_LocationAlias(ByVal pstrLocation_Alias As String) As Double
        With SQLServerCommand.Parameters
            .Clear()
            .Add("@Location_Alias", SqlDbType.VarChar, 50).Value = pstrLocation_Alias
        End With
        Return Val(PutAway_Scalar(" SELECT ISNULL(Max_Qty,0) FROM ms_Location WHERE Location_Alias = @Location_Alias AND ISNULL(status_id,0) <> -1"))
    End Function

End Class
