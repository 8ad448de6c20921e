Imports System.Data.SqlClient

''' <summary>
''' Data access of PutAway_Pallet: the put-away searches of ms_Location, plus the lookup of a
''' location that already holds the lot and the reservation of the chosen location.
''' </summary>
Public Class Datalayer_PutAway
    Inherits ms_Location

    Public Shadows Enum enuOperation_Type
        ADD
        DELETE
    End Enum

    ''' <summary>
    ''' (Location_Alias, Location_Index, result) of the location that already holds the lot
    ''' (and SKU when given) and has room for dblQty. The result is "" when no location holds the
    ''' lot and "NOLOCATION" when those that hold it have no room.
    ''' </summary>
    Public Function getNumLocation_Plot(ByVal Plot As String, ByVal dblQty As Double, ByVal KeepLocation_Alias As String,
                                        Optional ByVal Sku_Index As String = "") As String()
        Dim arrResult() As String = {"", "", ""}
        If Plot.Trim = "" Then Return arrResult
        Dim strSql As String = " SELECT L.Location_Alias, L.Location_Index, ISNULL(L.Max_Qty,0) - SUM(B.Qty_Bal) AS Room " &
                               " FROM tb_LocationBalance B INNER JOIN ms_Location L ON L.Location_Index = B.Location_Index " &
                               " WHERE B.PLot = @PLot AND B.Qty_Bal > 0 AND ISNULL(L.status_id,0) <> -1 "
        With SQLServerCommand.Parameters
            .Clear()
            .Add("@PLot", SqlDbType.VarChar, 50).Value = Plot
            If Sku_Index <> "" Then
                strSql &= " AND B.Sku_Index = @Sku_Index "
                .Add("@Sku_Index", SqlDbType.VarChar, 50).Value = Sku_Index
            End If
        End With
        If KeepLocation_Alias.Trim <> "" Then strSql &= " AND L.Location_Alias NOT IN (" & KeepLocation_Alias & ") "
        Try
            SetSQLString = strSql & " GROUP BY L.Location_Alias, L.Location_Index, L.Max_Qty ORDER BY L.Location_Alias"
            SetCommandType = enuCommandType.Text
            connectDB()
            EXEC_DataAdapter()
        Finally
            disconnectDB()
        End Try
        For Each dr As DataRow In GetDataTable.Rows
            If Val(dr("Room").ToString) >= dblQty Then
                arrResult(0) = dr("Location_Alias").ToString
                arrResult(1) = dr("Location_Index").ToString
                arrResult(2) = arrResult(0)
                Return arrResult
            End If
        Next
        If GetDataTable.Rows.Count > 0 Then arrResult(2) = "NOLOCATION"
        Return arrResult
    End Function

    ''' <summary>
    ''' ADD marks the location reserved (action_Id 2) for the tag's put-away; DELETE frees it (1).
    ''' </summary>
    Public Sub Reserve_Location(ByVal Operation_Type As enuOperation_Type, ByVal Tag_No As String, ByVal Location_Alias As String,
                                ByVal intPallet As Integer)
        With SQLServerCommand.Parameters
            .Clear()
            .Add("@Location_Alias", SqlDbType.VarChar, 50).Value = Location_Alias
            .Add("@action_Id", SqlDbType.Int).Value = If(Operation_Type = enuOperation_Type.ADD, 2, 1)
        End With
        Try
            SetSQLString = " UPDATE ms_Location SET action_Id = @action_Id WHERE Location_Alias = @Location_Alias"
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Finally
            disconnectDB()
        End Try
    End Sub

End Class
