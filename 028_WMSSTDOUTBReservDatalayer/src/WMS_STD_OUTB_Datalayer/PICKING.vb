Imports System.Data.SqlClient

Namespace Global.WMS_STD_OUTB_Datalayer

    ''' <summary>
    ''' Picks stock for outbound, reservation, borrow and transfer documents. It finds location
    ''' balances (tb_LocationBalance) and asset balances (tb_AssetLocationBalance) that still have
    ''' stock free of reservation, reserves what it picks, and gives reservations back.
    ''' Free stock of a balance is Qty_Bal - ReserveQty; picking takes balances in FIFO order
    ''' (oldest Mfg_Date first).
    ''' </summary>
    Public Class PICKING
        Inherits DBType_SQLServer

        Public Enum enmPicking_Type
            NONE_TYPE = 0
            PICKING
            WITHDRAW
            Manual
            Add
            SHOWDATA_LOCATION_BALANCE_BY_SERIAL_NO
            Borrow
            ByAsset_Serial
            Use
            LocationBalance
            Reserv_Reserv_SerialCar
            CUSTOM
            FIFO
        End Enum

        ''' <summary>
        ''' What UPDATE_RESERVLOCATIONBALANCE_TRANSACTION_TRAN does to a balance: UPDATE, CANCEL and
        ''' Reserve_LocationBalance give back the reserved amounts; TRANSFER_QTYOUT and Accept also
        ''' take the moved amounts out of the balance.
        ''' </summary>
        Public Enum enmPicking_Action
            UPDATE
            CANCEL
            TRANSFER_QTYOUT
            Accept
            Reserve_LocationBalance
        End Enum

        Private _Picking_Type As enmPicking_Type
        Private _AssetLocationBalance_Index As String = ""
        Private _LocationBalance_Index As String = ""
        Private _Sku_Index As String = ""
        Private _Package_Index As String = ""
        Private _Qty As Double
        Private _Where As String = ""
        Private _dataTable As New DataTable

        Public ReadOnly Property DataTable() As DataTable
            Get
                Return _dataTable
            End Get
        End Property

        Public Sub New()
            _Picking_Type = enmPicking_Type.NONE_TYPE
        End Sub

        Public Sub New(ByVal Picking_Type As enmPicking_Type)
            _Picking_Type = Picking_Type
        End Sub

        ''' <summary>
        ''' Qty is in units of Package_Index; pWhere adds conditions on tb_LocationBalance.
        ''' pItemStatus_Index, when given, limits the pick to balances of that item status.
        ''' </summary>
        Public Sub New(ByVal Picking_Type As enmPicking_Type, ByVal pSku_Index As String, ByVal pPackage_Index As String, ByVal pQty As Double, ByVal pWhere As String, Optional ByVal pItemStatus_Index As String = "")
            _Picking_Type = Picking_Type
            _Sku_Index = pSku_Index
            _Package_Index = pPackage_Index
            _Qty = pQty
            _Where = pWhere
            If pItemStatus_Index <> "" Then
                _Where &= " AND ItemStatus_Index = '" & Replace(pItemStatus_Index, "'", "''") & "' "
            End If
        End Sub

        ''' <summary>
        ''' Picks from one asset balance and the location balance that holds it.
        ''' </summary>
        Public Sub New(ByVal Picking_Type As enmPicking_Type, ByVal pAssetLocationBalance_Index As String, ByVal pLocationBalance_Index As String, ByVal pSku_Index As String, ByVal pPackage_Index As String, ByVal pQty As Double, ByVal pWhere As String)
            Me.New(Picking_Type, pSku_Index, pPackage_Index, pQty, pWhere)
            _AssetLocationBalance_Index = pAssetLocationBalance_Index
            _LocationBalance_Index = pLocationBalance_Index
        End Sub

#Region "Search"

        Private Function GetTable(ByVal strSQL As String) As DataTable
            Try
                SQLServerCommand.Parameters.Clear()
                SetSQLString = strSQL
                connectDB()
                EXEC_DataAdapter()
                _dataTable = GetDataTable
                Return _dataTable
            Finally
                disconnectDB()
            End Try
        End Function

        ''' <summary>
        ''' Location balances with their free stock (Qty_Free); pWhere adds conditions.
        ''' </summary>
        Public Function SEARCHLOCATIONBALANCE_ALLBALANCE(ByVal pWhere As String) As DataTable
            Return GetTable(" SELECT *, Qty_Bal - ReserveQty AS Qty_Free FROM tb_LocationBalance WHERE 1=1 " & pWhere)
        End Function

        ''' <summary>
        ''' Asset balances joined to their location balance; the asset's serial number comes back
        ''' as AssetSerial_No.
        ''' </summary>
        Public Function SEARCHASSETLOCATIONBALANCE_PICKING(ByVal pWhere As String) As DataTable
            Dim strSQL As String = " SELECT a.AssetLocationBalance_Index, a.Asset_No, a.Serial_No AS AssetSerial_No, a.Status AS Asset_Status, " & _
                                   "        a.Qty_Bal - a.ReserveQty AS Asset_Qty_Free, lb.* " & _
                                   " FROM tb_AssetLocationBalance a INNER JOIN tb_LocationBalance lb ON lb.LocationBalance_Index = a.LocationBalance_Index " & _
                                   " WHERE 1=1 " & pWhere.Replace(" AssetLocationBalance_Index", " a.AssetLocationBalance_Index")
            Return GetTable(strSQL)
        End Function

        Private Function getRatio() As Double
            Dim strSQL As String = " SELECT Ratio FROM ms_SKURatio WHERE Sku_Index = @Sku_Index AND Package_Index = @Package_Index AND status_id <> -1 "
            Try
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _Sku_Index
                    .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _Package_Index
                End With
                SetSQLString = strSQL
                connectDB()
                EXEC_DataAdapter()
                If GetDataTable.Rows.Count > 0 AndAlso Val(GetDataTable.Rows(0)("Ratio").ToString) > 0 Then
                    Return CDbl(GetDataTable.Rows(0)("Ratio"))
                End If
                Return 1
            Finally
                disconnectDB()
            End Try
        End Function

        Private Function Candidates() As DataTable
            Dim strSQL As String = " SELECT *, Qty_Bal - ReserveQty AS Qty_Free FROM tb_LocationBalance " & _
                                   " WHERE Sku_Index = '" & Replace(_Sku_Index, "'", "''") & "' AND Qty_Bal - ReserveQty > 0 "
            If _LocationBalance_Index <> "" Then
                strSQL &= " AND LocationBalance_Index = '" & Replace(_LocationBalance_Index, "'", "''") & "' "
            End If
            strSQL &= _Where & " ORDER BY Mfg_Date, LocationBalance_Index "
            Return GetTable(strSQL)
        End Function

        ''' <summary>
        ''' Free stock over the balances that match pWhere, in base units.
        ''' </summary>
        Public Function CHEK_SUMQTY_BALANCE(ByVal pWhere As String) As Double
            Dim dt As DataTable = GetTable(" SELECT ISNULL(SUM(Qty_Bal - ReserveQty), 0) AS Qty_Free FROM tb_LocationBalance WHERE Qty_Bal - ReserveQty > 0 " & pWhere)
            Return CDbl(dt.Rows(0)("Qty_Free"))
        End Function

        ''' <summary>
        ''' True when the free stock covers the requested quantity.
        ''' </summary>
        Public Function CHEK_QTY_BALANCE() As Boolean
            Dim dblNeed As Double = _Qty * getRatio()
            Dim dblFree As Double = 0
            For Each dr As DataRow In Candidates().Rows
                dblFree += CDbl(dr("Qty_Free"))
            Next
            Return dblNeed > 0 AndAlso dblFree >= dblNeed
        End Function

        ''' <summary>
        ''' True when the asset balance is still free and its location balance covers the
        ''' requested quantity.
        ''' </summary>
        Public ReadOnly Property CHEK_QTY_BALANCE_Asset() As Boolean
            Get
                Dim dt As DataTable = SEARCHASSETLOCATIONBALANCE_PICKING(" AND AssetLocationBalance_Index = '" & Replace(_AssetLocationBalance_Index, "'", "''") & "' ")
                If dt.Rows.Count = 0 OrElse CDbl(dt.Rows(0)("Asset_Qty_Free")) <= 0 Then Return False
                Return CHEK_QTY_BALANCE()
            End Get
        End Property

#End Region

#Region "Pick"

        ''' <summary>
        ''' Takes the requested quantity from the free stock, oldest first, reserves what it takes
        ''' (and the asset balance when one was given) and returns one row per balance used. Each
        ''' row holds the balance's columns and what was taken from it: Total_Qty (base units),
        ''' Qty (requested package units), Weight/WeightOut, Volume/VolumeOut, Item_Qty, Price.
        ''' A balance gives weight, volume, item count and value in proportion to what is taken.
        ''' </summary>
        Public Function fnPICKING() As DataTable
            Dim dblRatio As Double = getRatio()
            Dim dblNeed As Double = _Qty * dblRatio
            Dim dtFree As DataTable = Candidates()
            Dim dtPick As DataTable = dtFree.Clone()
            For Each c As String In New String() {"Total_Qty", "Qty", "Weight", "Volume", "WeightOut", "VolumeOut", "Item_Qty", "Price", "Ratio"}
                If dtPick.Columns.Contains(c) Then dtPick.Columns.Remove(c)
                dtPick.Columns.Add(c, GetType(Double))
            Next
            If Not dtPick.Columns.Contains("Item_Package_Index") Then dtPick.Columns.Add("Item_Package_Index", GetType(String))
            If Not dtPick.Columns.Contains("AssetLocationBalance_Index") Then dtPick.Columns.Add("AssetLocationBalance_Index", GetType(String))

            For Each dr As DataRow In dtFree.Rows
                If dblNeed <= 0 Then Exit For
                Dim dblTake As Double = Math.Min(CDbl(dr("Qty_Free")), dblNeed)
                Dim dblShare As Double = dblTake / CDbl(dr("Qty_Bal"))
                Dim drPick As DataRow = dtPick.NewRow()
                For Each c As DataColumn In dr.Table.Columns
                    If dtPick.Columns.Contains(c.ColumnName) AndAlso dtPick.Columns(c.ColumnName).DataType Is c.DataType Then drPick(c.ColumnName) = dr(c.ColumnName)
                Next
                drPick("Item_Package_Index") = dr("Package_Index")
                drPick("Package_Index") = _Package_Index
                drPick("Ratio") = dblRatio
                drPick("Total_Qty") = dblTake
                drPick("Qty") = dblTake / dblRatio
                drPick("Weight") = Val(dr("Weight_Bal").ToString) * dblShare
                drPick("Volume") = Val(dr("Volume_Bal").ToString) * dblShare
                drPick("WeightOut") = drPick("Weight")
                drPick("VolumeOut") = drPick("Volume")
                drPick("Item_Qty") = Val(dr("Qty_Item_Bal").ToString) * dblShare
                drPick("Price") = Val(dr("OrderItem_Price_Bal").ToString) * dblShare
                drPick("AssetLocationBalance_Index") = _AssetLocationBalance_Index
                dtPick.Rows.Add(drPick)

                UPDATE_RESERVLOCATIONBALANCE(dr("LocationBalance_Index").ToString, dblTake, drPick("Weight"), drPick("Volume"), drPick("Item_Qty"), drPick("Price"))
                If _AssetLocationBalance_Index <> "" Then
                    UPDATE_RESERV_ASSETLOCATIONBALANCE(_AssetLocationBalance_Index, dblTake, drPick("Weight"), drPick("Volume"), drPick("Item_Qty"), drPick("Price"))
                End If
                dblNeed -= dblTake
            Next
            _dataTable = dtPick
            Return dtPick
        End Function

#End Region

#Region "Reserve"

        Private Sub ExecReserve(ByVal strTable As String, ByVal strKey As String, ByVal strIndex As String, ByVal dblSign As Integer, ByVal Total_Qty As Double, ByVal Weight As Double, ByVal Volume As Double, ByVal Item_Qty As Double, ByVal Price As Double, Optional ByVal strSetMore As String = "")
            Dim strSQL As String = " UPDATE " & strTable & " SET ReserveQty = ReserveQty + @Total_Qty, ReserveWeight = ReserveWeight + @Weight, " & _
                                   " ReserveVolume = ReserveVolume + @Volume, ReserveQty_Item = ReserveQty_Item + @Item_Qty, " & _
                                   " ReserveOrderItem_Price = ReserveOrderItem_Price + @Price " & strSetMore & _
                                   " WHERE " & strKey & " = @Index "
            Try
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Index", SqlDbType.VarChar, 13).Value = strIndex
                    .Add("@Total_Qty", SqlDbType.Float).Value = dblSign * Total_Qty
                    .Add("@Weight", SqlDbType.Float).Value = dblSign * Weight
                    .Add("@Volume", SqlDbType.Float).Value = dblSign * Volume
                    .Add("@Item_Qty", SqlDbType.Float).Value = dblSign * Item_Qty
                    .Add("@Price", SqlDbType.Float).Value = dblSign * Price
                End With
                SetSQLString = strSQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                connectDB()
                EXEC_Command()
            Finally
                disconnectDB()
            End Try
        End Sub

        ''' <summary>
        ''' Reserves an amount (base units) on a location balance.
        ''' </summary>
        Public Sub UPDATE_RESERVLOCATIONBALANCE(ByVal LocationBalance_Index As String, ByVal Total_Qty As Double, ByVal Weight As Double, ByVal Volume As Double, ByVal Item_Qty As Double, ByVal Price As Double)
            ExecReserve("tb_LocationBalance", "LocationBalance_Index", LocationBalance_Index, 1, Total_Qty, Weight, Volume, Item_Qty, Price)
        End Sub

        ''' <summary>
        ''' Gives back a reservation on a location balance.
        ''' </summary>
        Public Sub DELETE_RESERVLOCATIONBALANCE(ByVal LocationBalance_Index As String, ByVal Total_Qty As Double, ByVal Weight As Double, ByVal Volume As Double, ByVal Item_Qty As Double, ByVal Price As Double)
            ExecReserve("tb_LocationBalance", "LocationBalance_Index", LocationBalance_Index, -1, Total_Qty, Weight, Volume, Item_Qty, Price)
        End Sub

        ''' <summary>
        ''' Reserves an asset balance; a reserved asset has Status 2.
        ''' </summary>
        Public Sub UPDATE_RESERV_ASSETLOCATIONBALANCE(ByVal AssetLocationBalance_Index As String, ByVal Total_Qty As Double, ByVal Weight As Double, ByVal Volume As Double, ByVal Item_Qty As Double, ByVal Price As Double)
            ExecReserve("tb_AssetLocationBalance", "AssetLocationBalance_Index", AssetLocationBalance_Index, 1, Total_Qty, Weight, Volume, Item_Qty, Price, " ,Status = 2 ")
        End Sub

        ''' <summary>
        ''' Gives back the reservation of an asset balance, which is free again (Status 1).
        ''' </summary>
        Public Sub DELETE_RESERV_ASSETLOCATIONBALANCE(ByVal AssetLocationBalance_Index As String, ByVal Total_Qty As Double, ByVal Weight As Double, ByVal Volume As Double, ByVal Item_Qty As Double, ByVal Price As Double)
            ExecReserve("tb_AssetLocationBalance", "AssetLocationBalance_Index", AssetLocationBalance_Index, -1, Total_Qty, Weight, Volume, Item_Qty, Price, " ,Status = 1 ")
        End Sub

        ''' <summary>
        ''' Inside the caller's transaction: gives back the reserved amounts (Reserve_*) of a
        ''' location balance and, for TRANSFER_QTYOUT and Accept, takes the moved amounts out of
        ''' its stock (Qty_Recieve_Package by Qty, Qty_Bal by Total_Qty and so on). With no
        ''' connection given it runs on a connection of its own.
        ''' </summary>
        Public Sub UPDATE_RESERVLOCATIONBALANCE_TRANSACTION_TRAN(ByRef Connection As SqlConnection, ByRef Transaction As SqlTransaction, ByVal Action As enmPicking_Action, ByVal Process_Id As Integer, ByVal Document_Index As String, ByVal Description As String, ByVal LocationBalance_Index As String, _
                                                                ByVal Qty As Double, ByVal Total_Qty As Double, ByVal Weight As Double, ByVal Volume As Double, ByVal Item_Qty As Double, ByVal Price As Double, _
                                                                ByVal Reserve_Total_Qty As Double, ByVal Reserve_Weight As Double, ByVal Reserve_Volume As Double, ByVal Reserve_Item_Qty As Double, ByVal Reserve_Price As Double)
            Dim strSQL As String = " UPDATE tb_LocationBalance SET ReserveQty = ReserveQty - @Reserve_Total_Qty, ReserveWeight = ReserveWeight - @Reserve_Weight, " & _
                                   " ReserveVolume = ReserveVolume - @Reserve_Volume, ReserveQty_Item = ReserveQty_Item - @Reserve_Item_Qty, " & _
                                   " ReserveOrderItem_Price = ReserveOrderItem_Price - @Reserve_Price "
            If Action = enmPicking_Action.TRANSFER_QTYOUT OrElse Action = enmPicking_Action.Accept Then
                strSQL &= " ,Qty_Recieve_Package = Qty_Recieve_Package - @Qty, Qty_Bal = Qty_Bal - @Total_Qty, Weight_Bal = Weight_Bal - @Weight, " & _
                          " Volume_Bal = Volume_Bal - @Volume, Qty_Item_Bal = Qty_Item_Bal - @Item_Qty, OrderItem_Price_Bal = OrderItem_Price_Bal - @Price "
            End If
            strSQL &= " WHERE LocationBalance_Index = @LocationBalance_Index "
            Dim cmd As SqlCommand
            If Connection Is Nothing Then
                connectDB()
                cmd = New SqlCommand(strSQL, Me.Connection)
            Else
                cmd = New SqlCommand(strSQL, Connection, Transaction)
            End If
            With cmd.Parameters
                .Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = LocationBalance_Index
                .Add("@Qty", SqlDbType.Float).Value = Qty
                .Add("@Total_Qty", SqlDbType.Float).Value = Total_Qty
                .Add("@Weight", SqlDbType.Float).Value = Weight
                .Add("@Volume", SqlDbType.Float).Value = Volume
                .Add("@Item_Qty", SqlDbType.Float).Value = Item_Qty
                .Add("@Price", SqlDbType.Float).Value = Price
                .Add("@Reserve_Total_Qty", SqlDbType.Float).Value = Reserve_Total_Qty
                .Add("@Reserve_Weight", SqlDbType.Float).Value = Reserve_Weight
                .Add("@Reserve_Volume", SqlDbType.Float).Value = Reserve_Volume
                .Add("@Reserve_Item_Qty", SqlDbType.Float).Value = Reserve_Item_Qty
                .Add("@Reserve_Price", SqlDbType.Float).Value = Reserve_Price
            End With
            Try
                cmd.ExecuteNonQuery()
            Finally
                If Connection Is Nothing Then disconnectDB()
            End Try
        End Sub

#End Region

    End Class

End Namespace
