' Reads and writes withdraw item location rows through the inherited SQL Server helper, keeping
' each query's rows in one shared DataTable. Each method builds its SQL text, runs it between
' connectDB and a disconnectDB in Finally, and rethrows any exception after the connection is
' closed. The select methods and SAVE_TB_WITHDRAWITEMLOCATION run through EXEC_DataAdapter and
' copy GetDataTable into _dataTable; delete_WithDrawItem binds a parameter and runs EXEC_Command.
' Most string arguments pass through QuoteSql, but ChecKDataWithdraw and get_View place a
' caller-supplied WHERE clause or view name into the SQL as is. SAVE_TB_WITHDRAWITEMLOCATION sends
' one batch that inserts the location row, rewrites the matching withdraw item's quantities and,
' for new items, raises the reserved amounts on the location balance.
Imports WMS_STD_Formula
Public Class tb_WithdrawItemLocation : Inherits DBType_SQLServer

    ''' <summary>
    ''' Holds the rows from the most recent query. Each select method replaces it, and
    ''' SAVE_TB_WITHDRAWITEMLOCATION also overwrites it with whatever its batch returns.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Private _withdrawItemLocation_Index As String
    Private _withdraw_Index As String = ""
    Private _withdrawItem_Index As String = ""
    Private _jobWithdraw_Index As String = ""
    Private _order_Index As String = ""
    Private _sku_Index As String = ""
    Private _lot_No As String = ""
    Private _plot As String = ""
    Private _itemStatus_Index As String
    Private _orderItemLocation_Index As String
    Private _tag_No As String
    Private _location_Index As String
    Private _serial_No As String
    Private _qty As Double
    Private _weight As Double
    Private _volume As Double
    Private _status As Integer
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _locationBalance_Index As String = ""
    Private _total_qty As Double
    Private _package_index As String = ""
    Private _ratio As Double = 0
    Private _Price As Double = 0
    Private _Item_Qty As Double = 0
    Private _Pallet_Qty As Double = 0
    Private _TagOut_No As String = ""
    Private _TAG_Index As String

    ''' <summary>
    ''' Returns the table stored by the last query method on this object, so read it before calling
    ''' another method, which reassigns the field.
    ''' </summary>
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
    Public Property TAG_Index() As String
        Get
            Return _TAG_Index
        End Get
        Set(ByVal value As String)
            _TAG_Index = value
        End Set
    End Property

    Public Property WithdrawItemLocation_Index() As String
        Get
            Return _withdrawItemLocation_Index
        End Get
        Set(ByVal value As String)
            _withdrawItemLocation_Index = value
        End Set
    End Property

    Public Property JobWithdraw_Index() As String
        Get
            Return _jobWithdraw_Index
        End Get
        Set(ByVal value As String)
            _jobWithdraw_Index = value
        End Set
    End Property

    Public Property Order_Index() As String
        Get
            Return _order_Index
        End Get

        Set(ByVal Value As String)
            _order_Index = Value
        End Set
    End Property
    Public Property Sku_Index() As String
        Get
            Return _sku_Index
        End Get

        Set(ByVal Value As String)
            _sku_Index = Value
        End Set
    End Property
    Public Property Lot_No() As String
        Get
            Return _lot_No
        End Get

        Set(ByVal Value As String)
            _lot_No = Value
        End Set
    End Property

    Public Property Plot() As String
        Get
            Return _plot
        End Get

        Set(ByVal Value As String)
            _plot = Value
        End Set
    End Property

    Public Property ItemStatus_Index() As String
        Get
            Return _itemStatus_Index
        End Get
        Set(ByVal value As String)
            _itemStatus_Index = value
        End Set
    End Property

    Public Property OrderItemLocation_Index() As String
        Get
            Return _orderItemLocation_Index
        End Get
        Set(ByVal value As String)
            _orderItemLocation_Index = value
        End Set
    End Property

    Public Property Tag_No() As String
        Get
            Return _tag_No
        End Get
        Set(ByVal value As String)
            _tag_No = value
        End Set
    End Property

    Public Property Location_Index() As String
        Get
            Return _location_Index
        End Get
        Set(ByVal value As String)
            _location_Index = value
        End Set
    End Property

    Public Property Serial_No() As String
        Get
            Return _serial_No
        End Get
        Set(ByVal value As String)
            _serial_No = value
        End Set
    End Property

    Public Property Qty() As Double
        Get
            Return _qty
        End Get
        Set(ByVal value As Double)
            _qty = value
        End Set
    End Property

    Public Property Weight() As Double
        Get
            Return _weight
        End Get
        Set(ByVal value As Double)
            _weight = value
        End Set
    End Property

    Public Property Volume() As Double
        Get
            Return _volume
        End Get
        Set(ByVal value As Double)
            _volume = value
        End Set
    End Property

    Public Property Status() As Integer
        Get
            Return _status
        End Get
        Set(ByVal value As Integer)
            _status = value
        End Set
    End Property

    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property

    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property

    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = value
        End Set
    End Property

    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property

    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = value
        End Set
    End Property

    Public Property Withdraw_Index() As String
        Get
            Return _withdraw_Index
        End Get
        Set(ByVal value As String)
            _withdraw_Index = value
        End Set
    End Property
    Public Property WithdrawItem_Index() As String
        Get
            Return _withdrawItem_Index
        End Get
        Set(ByVal value As String)
            _withdrawItem_Index = value
        End Set
    End Property
    Public Property LocationBalance_Index() As String
        Get
            Return _locationBalance_Index
        End Get
        Set(ByVal value As String)
            _locationBalance_Index = value
        End Set
    End Property

    Public Property Package_Index() As String
        Get
            Return _package_index
        End Get
        Set(ByVal value As String)
            _package_index = value
        End Set
    End Property

    Public Property Total_Qty() As Double
        Get
            Return _total_qty
        End Get
        Set(ByVal value As Double)
            _total_qty = value
        End Set
    End Property
    Public Property Ratio() As Double
        Get
            Return _ratio
        End Get
        Set(ByVal value As Double)
            _ratio = value
        End Set
    End Property
    Public Property Pallet_Qty() As Double
        Get
            Return _Pallet_Qty
        End Get
        Set(ByVal value As Double)
            _Pallet_Qty = value
        End Set
    End Property
    Public Property Item_Qty() As Double
        Get
            Return _Item_Qty
        End Get
        Set(ByVal value As Double)
            _Item_Qty = value
        End Set
    End Property
    Public Property Price() As Double
        Get
            Return _Price
        End Get
        Set(ByVal value As Double)
            _Price = value
        End Set
    End Property
    Public Property TagOut_No() As String
        Get
            Return _TagOut_No
        End Get
        Set(ByVal value As String)
            _TagOut_No = value
        End Set
    End Property

    ''' <summary>
    ''' Doubles each single quote so the value stays inside a '...' literal in the concatenated SQL;
    ''' for example A'B becomes A''B.
    ''' </summary>
    Private Shared Function QuoteSql(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Public Sub selectGroupBy_Sku(ByVal WithDraw_Index As String)
        Dim strSql As String
        Try
            strSql = ""
            ' Filters the view to one withdraw and adds no grouping or ordering here, so the row
            ' shape and order come from the view itself.
            strSql = " select  * From VIEW_WithDrawGroup_Sku "
            strSql &= " WHERE Withdraw_Index = '" & QuoteSql(WithDraw_Index) & "'"
            Me.SetSQLString = strSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            ' The exception reaches the caller, and the Finally block still runs disconnectDB as
            ' it leaves.
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    Public Sub selectLocationBalance_WithDrawItemLocation(ByVal WithDraw_Index As String, ByVal Sku_Index As String)
        Dim strSql As String
        Try
            strSql = ""
            ' Returns only the Plot column, one row for each tb_WithDrawItem row matching both the
            ' withdraw and the SKU, so a SKU on several items yields several Plot rows.
            strSql = " select  Plot From tb_WithDrawItem "
            strSql &= " WHERE Withdraw_Index = '" & QuoteSql(WithDraw_Index) & "' and Sku_Index = '" & QuoteSql(Sku_Index) & "'"
            Me.SetSQLString = strSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub
    Public Sub ChecKDataWithdraw(ByVal pstrWhere As String)
        Dim strSql As String
        Try
            strSql = ""
            ' The Status <> -1 test sits in the ON clause, not in WHERE, so a withdraw with Status
            ' -1 still comes back with its tb_Withdraw columns, only with NULL location columns.
            ' For example, such a withdraw with two location rows gives one row of nulls, not two
            ' rows and not zero. A withdraw with no location rows also appears once.
            strSql = " select  * From tb_Withdraw W LEFT JOIN tb_WithdrawItemLocation WL ON "
            strSql &= " W.Withdraw_Index = WL.Withdraw_Index AND W.Status <> -1"
            ' An empty filter returns every withdraw. Otherwise pstrWhere is appended unchanged,
            ' so it must be valid SQL written against the W and WL aliases.
            If pstrWhere <> "" Then
                strSql &= " WHERE " & pstrWhere
            End If

            Me.SetSQLString = strSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub
    Public Sub get_View(ByVal pstrVIEW As String, ByVal pTagOut As String)
        Dim strSql As String = ""
        Try
            ' pstrVIEW becomes the FROM target unchanged, so it must name a view or table that has
            ' a TagOut_No column; only the tag value is quoted.
            strSql = "SELECT * from " & pstrVIEW
            strSql &= " WHERE TagOut_No = '" & QuoteSql(pTagOut) & "'"
            Me.SetSQLString = strSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    Public Function SAVE_TB_WITHDRAWITEMLOCATION(ByVal Withdraw_Index As String, ByVal WithdrawItem_Index As String, ByVal LocationBalance_Index As String, ByVal Qty_Recieve_Package As Double, ByVal Withdraw_Package_Index As String, ByVal Qty_Bal As Double, ByVal Weight_Bal As Double, ByVal Volume_Bal As Double, ByVal Order_Index As String, ByVal Sku_Index As String, ByVal Lot_No As String, ByVal PLot As String, ByVal ItemStatus_Index As String, ByVal Tag_No As String, ByVal Location_Index As String, ByVal Serial_No As String, ByVal Pallet_Qty As Integer, ByVal ItemQty_Bal As Double, ByVal Price_Bal As Double, ByVal NewItem As Integer) As Boolean
        Dim strSql As String = ""
        Dim getID As String = ""
        Dim Success As Boolean = True

        Try
            ' The new row's key is obtained in a separate call to Sy_AutoNumber.getSys_Value for
            ' WithdrawItemLocation_Index, before the batch is built or run.
            Dim objAutoNumber As New Sy_AutoNumber
            With objAutoNumber
                getID = .getSys_Value("WithdrawItemLocation_Index")
            End With
            objAutoNumber = Nothing

            ' Inserts the location row with Status -9, the user from WV_UserName, the server time
            ' from getdate() and branch WV_Branch_ID. Qty takes Qty_Recieve_Package and Total_Qty
            ' takes Qty_Bal, the same pair written to tb_withdrawitem next. Numeric arguments are
            ' written unquoted from their string form.
            strSql = "Insert into tb_WithdrawItemLocation (WithdrawItemLocation_Index,Withdraw_Index,WithdrawItem_Index,Order_Index,Sku_Index,Lot_No,Plot,ItemStatus_Index,Tag_No,LocationBalance_Index,Location_Index,Serial_No,Qty,Package_Index,Total_Qty,Weight,Volume,Status,add_by,add_date,add_branch,Pallet_Qty,Item_Qty,Price) " _
                    & " values('" & QuoteSql(getID) & "','" & QuoteSql(Withdraw_Index) & "','" & QuoteSql(WithdrawItem_Index) & "','" & QuoteSql(Order_Index) & "','" & QuoteSql(Sku_Index) & "','" & QuoteSql(Lot_No) & "','" & QuoteSql(PLot) & "','" & QuoteSql(ItemStatus_Index) & "','" & QuoteSql(Tag_No) & "','" & QuoteSql(LocationBalance_Index) & "','" & QuoteSql(Location_Index) & "' ,'" & QuoteSql(Serial_No) & "'," & Qty_Recieve_Package & ",'" & QuoteSql(Withdraw_Package_Index) & "'," & Qty_Bal & "," & Weight_Bal & "," & Volume_Bal & ",-9,'" & QuoteSql(WV_UserName) & "',getdate()," & WV_Branch_ID & "," & Pallet_Qty & "," & ItemQty_Bal & "," & Price_Bal & ")"

            ' The statements are joined only by spaces, with no separator, and run as one batch.
            ' The withdraw item receives the same Qty and Total_Qty as the new location row, and
            ' these values replace its previous values rather than adding to them.
            strSql &= "  update tb_withdrawitem set qty =" & Qty_Recieve_Package & ",Total_Qty=" & Qty_Bal
            strSql &= "  where withdrawitem_index ='" & QuoteSql(WithdrawItem_Index) & "'"

            ' Reservation is added only when NewItem is 1; any other value leaves
            ' tb_LocationBalance untouched. For example, Qty_Bal 12 on a balance with ReserveQty
            ' 30 leaves ReserveQty at 42, and weight, volume, item quantity and price grow the
            ' same way.
            If NewItem = 1 Then
                strSql &= " Update tb_LocationBalance "
                strSql &= " SET ReserveQty = ReserveQty + " & Qty_Bal
                strSql &= " ,ReserveWeight = ReserveWeight + " & Weight_Bal
                strSql &= " ,ReserveVolume = ReserveVolume + " & Volume_Bal
                strSql &= " ,ReserveQty_Item = ReserveQty_Item + " & ItemQty_Bal
                ' A zero or negative price is sent as 0, so this step never lowers
                ' ReserveOrderItem_Price. The clamp comes after the insert text was built, so with
                ' Price_Bal -5 the inserted Price keeps -5 while the reservation adds 0.
                If Val(Price_Bal) <= 0 Then Price_Bal = 0

                strSql &= " ,ReserveOrderItem_Price = ReserveOrderItem_Price + " & Price_Bal
                strSql &= " where LocationBalance_Index='" & QuoteSql(LocationBalance_Index) & "'"

            End If

            Me.SetSQLString = strSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
        ' Success is never set to False, so the result is True whenever the method returns;
        ' failures reach the caller as exceptions.
        Return Success
    End Function
    Public Function delete_WithDrawItem(ByVal strWithdrawItem_Index As String) As Boolean
        Dim getDelete = ""
        ' The connection is opened before the Try, so a failure here propagates without going
        ' through the Finally block.
        Call connectDB()
        Try
            ' Both deletes run in one command and share the single @WithdrawItem_Index parameter:
            ' first the item row, then every location row of that item. This batch does not change
            ' the reserved amounts on tb_LocationBalance.
            getDelete = " delete  "
            getDelete &= " FROM  tb_WithdrawItem "
            getDelete &= " where WithdrawItem_Index = @WithdrawItem_Index"
            getDelete &= " delete  "
            getDelete &= " FROM  tb_WithdrawItemLocation "
            getDelete &= " where WithdrawItem_Index = @WithdrawItem_Index"
            With Me.SQLServerCommand
                ' Clearing first drops any parameters left on the shared SQLServerCommand by an
                ' earlier call on this object.
                .Parameters.Clear()
                .Parameters.Add("@WithdrawItem_Index", SqlDbType.VarChar).Value = strWithdrawItem_Index
            End With
            Me.SetSQLString = getDelete
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Command
            EXEC_Command()
            ' Returns True on success; any failure is rethrown rather than returned as False.
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function
End Class
