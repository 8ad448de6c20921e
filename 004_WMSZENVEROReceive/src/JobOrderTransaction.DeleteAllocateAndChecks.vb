' Handles receiving-side stock data: it removes one putaway line and reverses its effects, splits
' an order item into per-label rows in a per-workstation temp table, and runs read-only checks on
' balances, dates and usage. Every method works through the command, data adapter and DataSet that
' the class inherits. Parameters are cleared and added again before each statement. The two write
' methods open a connection and begin a transaction, set it on the shared command and adapter,
' commit at the end, roll back on error, and always disconnect. The checks set their SQL on the
' shared command, fill, read the shared result table and then disconnect.
Imports System.Data.SqlClient
Imports WMS_SM_Formula
Imports CaltaZo.clsBasic_Data
Imports GarteMex.ManageData
Namespace Global.WMS_STD_INB_Receive_Datalayer
Partial Public Class JobOrderTransaction
    Inherits DBType_SQLServer

#Region " Enumeration Type "
    ''' <summary>
    ''' The aliases take the value of the member they name: Nothing equals NULL (5), SelectData
    ''' equals SEARCH (3), and UPDATE_ITEM_LOCATION_ALL_BY_Order_index equals UPDATE (1). A
    ''' comparison or Select Case cannot tell an alias from its target, and turning a value back
    ''' into text gives only one of the two names.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        CHECK_BALANCE
        [NULL]
        [Nothing] = [NULL]
        SelectData = SEARCH
        UPDATE_ITEM_LOCATION_ALL_BY_Order_index = UPDATE
    End Enum

    'Property

#Region "Delete"

    ''' <summary>
    ''' Removes one putaway row and reverses what it added to stock. Pallets go back to the pallet
    ''' type, and quantity, weight and volume come off the location. The location's in-use flag is
    ''' then recomputed, and the row, its balance and its tag are deleted. Last, the job order and
    ''' order statuses are recomputed from what is still located. If the index matches no row joined
    ''' to an existing location, nothing changes and the empty transaction is committed.
    ''' </summary>
    Public Sub Delete_ItemLocation(ByVal OrderItemLocation_Index As String)
        With Me
            Dim SQL As String = ""
            Dim SQL_Qty As String = ""
            Dim SQL_Order As String = ""
            Dim SQL_JobOrder As String = ""

            Dim Qty As Double = 0
            Dim Weight As Double = 0
            Dim Volume As Double = 0
            Dim Location_Index As String = ""
            Dim PalletType_Index As String = ""
            Dim Pallet_Qty As Double = 0

            Dim Total_Qty_is_OrderItem As Double = 0
            '============= Connect Database ===============
            .connectDB()
            Dim myTrans As SqlClient.SqlTransaction
            ' The transaction is set on the shared command before any statement runs, so every
            ' read and write below joins it and all of them apply or none do.
            myTrans = .Connection.BeginTransaction
            SQLServerCommand.Transaction = myTrans
            Try
                Dim myCommand As SqlCommand

                SQL = "  SELECT  OIL.Tag_No,OIL.Order_Index,OIL.OrderItem_Index ,OIL.JobOrder_Index,OIL.OrderItemLocation_Index " & _
                      ",OIL.Location_Index,OIL.Total_Qty,OIL.Weight,OIL.Volume,OIL.PalletType_Index,OIL.Pallet_Qty "
                SQL &= "  FROM  tb_OrderItemLocation OIL  INNER JOIN "
                SQL &= "          ms_Location L ON OIL.Location_Index=L.Location_Index "
                SQL &= " WHERE OIL.OrderItemLocation_Index=@OrderItemLocation_Index   "

                .SQLServerCommand.Parameters.Clear()
                .SQLServerCommand.Parameters.Add("@OrderItemLocation_Index", SqlDbType.VarChar).Value = OrderItemLocation_Index
                myCommand = .SQLServerCommand
                With myCommand
                    .Connection = Connection
                    .Transaction = myTrans
                    .CommandText = SQL
                End With

                '======================== Retrieve data ====================
                .DataAdapter.SelectCommand = .SQLServerCommand
                ' The adapter's select command is the same shared command object, and its
                ' transaction is set again so the fill also runs inside the transaction.
                .DataAdapter.SelectCommand.Transaction = myTrans

                ' Fill adds rows to an existing table of the same name, so the table is emptied
                ' first; otherwise Rows(0) could still hold a row from an earlier call.
                If .DS.Tables.Contains("tbl") Then .DS.Tables("tbl").Clear()
                .DataAdapter.Fill(.DS, "tbl")

                If .DS.Tables("tbl").Rows.Count <> 0 Then
                    SQL_Order = .DS.Tables("tbl").Rows(0).Item("Order_Index").ToString
                    SQL_JobOrder = .DS.Tables("tbl").Rows(0).Item("JobOrder_Index").ToString
                    Location_Index = .DS.Tables("tbl").Rows(0).Item("Location_Index").ToString
                    ' Val reads the leading number of the text and gives 0 for an empty string, so
                    ' a NULL column, whose ToString is empty, counts as 0 in the updates below.
                    Qty = Val(.DS.Tables("tbl").Rows(0).Item("Total_Qty").ToString)
                    Weight = Val(.DS.Tables("tbl").Rows(0).Item("Weight").ToString)
                    Volume = Val(.DS.Tables("tbl").Rows(0).Item("Volume").ToString)

                    PalletType_Index = .DS.Tables("tbl").Rows(0).Item("PalletType_Index").ToString
                    Pallet_Qty = Val(.DS.Tables("tbl").Rows(0).Item("Pallet_Qty").ToString)

                    ' Returns the row's pallets to the pallet type's remaining count; for example,
                    ' Pallet_Remain 8 plus a Pallet_Qty of 2 gives 10.
                    SQL = " UPDATE ms_PalletType "
                    SQL &= "SET  Pallet_Remain=Pallet_Remain+" & Pallet_Qty & " "
                    SQL &= " WHERE  PalletType_Index =@PalletType_Index"
                    .SQLServerCommand.Parameters.Clear()
                    .SQLServerCommand.Parameters.Add("@PalletType_Index", SqlDbType.VarChar).Value = PalletType_Index
                    .SetSQLString = SQL
                    .SetCommandType = DBType_SQLServer.enuCommandType.Text
                    .SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                    .EXEC_Command()
                    'update current Location
                    SQL = " UPDATE ms_Location "
                    ' Str writes numbers with a period as the decimal separator in any culture, so
                    ' the text works as a SQL numeric literal; a Qty of 12.5 becomes " 12.5" and
                    ' the SET reads Current_Qty- 12.5.
                    SQL &= "SET Current_Qty=Current_Qty-" & Str(Qty) & ",Current_Weight=Current_Weight-" & Str(Weight) & ",Current_Volume=Current_Volume-" & Str(Volume) & " "
                    SQL &= " WHERE  Location_Index =@Location_Index"
                    .SQLServerCommand.Parameters.Clear()
                    .SQLServerCommand.Parameters.Add("@Location_Index", SqlDbType.VarChar).Value = Location_Index
                    .SetSQLString = SQL
                    .SetCommandType = DBType_SQLServer.enuCommandType.Text
                    .SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                    .EXEC_Command()

                    ' These two updates must follow the subtraction because they set Space_Used
                    ' from the new Current_Qty: 1 while anything remains, 0 once it is zero or
                    ' below. For example, Current_Qty 30 less a Qty of 30 leaves 0, so the second
                    ' update marks the location free.
                    SQL = " UPDATE ms_Location "
                    SQL &= "SET Space_Used=1  "
                    SQL &= " WHERE  Location_Index =@Location_Index AND Current_Qty >0 "
                    .SQLServerCommand.Parameters.Clear()
                    .SQLServerCommand.Parameters.Add("@Location_Index", SqlDbType.VarChar).Value = Location_Index
                    .SetSQLString = SQL
                    .SetCommandType = DBType_SQLServer.enuCommandType.Text
                    .SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                    .EXEC_Command()

                    SQL = " UPDATE ms_Location "
                    SQL &= "SET Space_Used=0  "
                    SQL &= " WHERE  Location_Index =@Location_Index AND Current_Qty <=0 "
                    .SQLServerCommand.Parameters.Clear()
                    .SQLServerCommand.Parameters.Add("@Location_Index", SqlDbType.VarChar).Value = Location_Index
                    .SetSQLString = SQL
                    .SetCommandType = DBType_SQLServer.enuCommandType.Text
                    .SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                    .EXEC_Command()
                    '===================== Delete Update Qty ===========================
                    SQL = "DELETE FROM tb_OrderItemLocation "
                    SQL &= " WHERE OrderItemLocation_Index =@OrderItemLocation_Index "
                    .SQLServerCommand.Parameters.Clear()
                    .SQLServerCommand.Parameters.Add("@OrderItemLocation_Index", SqlDbType.VarChar).Value = OrderItemLocation_Index
                    .SetSQLString = SQL
                    .SetCommandType = DBType_SQLServer.enuCommandType.Text
                    .SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                    .EXEC_Command()

                    '===================== Delete LocationBalance /Tag===========================
                    SQL = "DELETE FROM tb_LocationBalance "
                    SQL &= " WHERE OrderItem_Index =@OrderItem_Index "
                    SQL &= " AND Tag_no =@Tag_no "
                    .SQLServerCommand.Parameters.Clear()
                    .SQLServerCommand.Parameters.Add("@OrderItem_Index", SqlDbType.VarChar).Value = .DS.Tables("tbl").Rows(0).Item("OrderItem_Index").ToString
                    .SQLServerCommand.Parameters.Add("@Tag_no", SqlDbType.VarChar).Value = .DS.Tables("tbl").Rows(0).Item("Tag_no").ToString
                    .SetSQLString = SQL
                    .SetCommandType = DBType_SQLServer.enuCommandType.Text
                    .SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                    .EXEC_Command()

                    ' Tag rows are removed by the putaway index, not by tag number.
                    SQL = "DELETE FROM tb_Tag "
                    SQL &= " WHERE OrderItemLocation_Index =@OrderItemLocation_Index "
                    .SQLServerCommand.Parameters.Clear()
                    .SQLServerCommand.Parameters.Add("@OrderItemLocation_Index", SqlDbType.VarChar).Value = OrderItemLocation_Index
                    .SetSQLString = SQL
                    .SetCommandType = DBType_SQLServer.enuCommandType.Text
                    .SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                    .EXEC_Command()

                    ' Sums what is still located for the order, matching location rows to order
                    ' items by order, order item and SKU. An order without an order_date counts as
                    ' nothing located.
                    SQL_Qty = " SELECT     SUM(tb_OrderItemLocation.Total_Qty) AS SA " & _
                              " FROM  tb_Order INNER JOIN " & _
                              " tb_OrderItem ON tb_Order.Order_Index = tb_OrderItem.Order_Index INNER JOIN " & _
                              " tb_OrderItemLocation ON tb_OrderItem.Order_Index = tb_OrderItemLocation.Order_Index AND tb_OrderItem.OrderItem_Index = tb_OrderItemLocation.OrderItem_Index AND  tb_OrderItem.Sku_Index = tb_OrderItemLocation.Sku_Index " & _
                              " where tb_Order.order_date is not null AND tb_Order.Order_Index=@Order_Index"

                    '****************** Set Parameter Get Qty Balance By Order *****************
                    .SQLServerCommand.Parameters.Clear()
                    ' SQL_Order is the order index copied from the deleted row, so the sum covers
                    ' the remaining putaway rows of the whole order, not only this order item.
                    .SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar).Value = SQL_Order
                    myCommand = .SQLServerCommand
                    With myCommand
                        .Connection = Connection
                        .Transaction = myTrans
                        .CommandText = SQL_Qty
                        ' A CommandTimeout of 0 lets the query run with no time limit.
                        .CommandTimeout = 0
                    End With
                    '================= Retrieve Data Gets Qty Balance By Order ============
                    .DataAdapter.SelectCommand = .SQLServerCommand
                    .DataAdapter.SelectCommand.Transaction = myTrans
                    .DataAdapter.Fill(.DS, "Qty_Bal")
                    If .DS.Tables("Qty_Bal").Rows.Count <> 0 Then
                        ' A SUM without GROUP BY returns one row even when nothing matches, with a
                        ' NULL value. Val of its empty text gives 0, so an order with nothing left
                        ' located takes the status 1 branch.
                        Total_Qty_is_OrderItem = Val(.DS.Tables("Qty_Bal").Rows(0).Item("SA").ToString)
                        ' Status 1 is written to both the job order and the order once nothing of
                        ' the order remains located.
                        If Total_Qty_is_OrderItem = 0 Then
                            SQL = " UPDATE tb_JobOrder "
                            SQL &= "SET status=1 "
                            SQL &= " WHERE JobOrder_Index=@JobOrder_Index"
                            .SQLServerCommand.Parameters.Clear()
                            .SQLServerCommand.Parameters.Add("@JobOrder_Index", SqlDbType.VarChar).Value = SQL_JobOrder
                            .SetSQLString = SQL
                            .SetCommandType = DBType_SQLServer.enuCommandType.Text
                            .SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                            .EXEC_Command()

                            SQL = " UPDATE tb_Order "
                            SQL &= "SET status=1 "
                            SQL &= " WHERE Order_Index=@Order_Index"
                            .SQLServerCommand.Parameters.Clear()
                            .SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar).Value = SQL_Order
                            .SetSQLString = SQL
                            .SetCommandType = DBType_SQLServer.enuCommandType.Text
                            .SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                            .EXEC_Command()
                        Else
                            ' The HAVING clause returns the order's row only when the order items'
                            ' Total_Qty adds up to exactly the located sum. A returned row means
                            ' fully located and sets status 5; no row means partly located and
                            ' sets status 4. For example, items totalling 100 with 60 located give
                            ' no row and status 4, while 100 located gives status 5.
                            SQL = "SELECT Sum(Total_Qty) as SumTotal_Qty, Order_Index "
                            SQL &= "  FROM tb_OrderItem "
                            SQL &= " WHERE Order_Index =@Order_Index "
                            SQL &= " GROUP BY Order_Index "
                            SQL &= " Having Sum(Total_Qty)=" & Str(Total_Qty_is_OrderItem) & " "

                            '********** Set Parameter Check qty LocationBalance is Total_Qty OrderItem **********
                            .SQLServerCommand.Parameters.Clear()
                            .SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar).Value = SQL_Order
                            myCommand = .SQLServerCommand
                            With myCommand
                                .Connection = Connection
                                .Transaction = myTrans
                                .CommandText = SQL
                                .CommandTimeout = 0
                            End With
                            '================= Retrieve Data Gets Qty Balance By Order ============
                            .DataAdapter.SelectCommand = .SQLServerCommand
                            .DataAdapter.SelectCommand.Transaction = myTrans
                            .DataAdapter.Fill(.DS, "Total_Qty")
                            If .DS.Tables("Total_Qty").Rows.Count <> 0 Then
                                Total_Qty_is_OrderItem = Val(.DS.Tables("Total_Qty").Rows(0).Item("SumTotal_Qty").ToString)

                                SQL = " UPDATE tb_JobOrder "
                                SQL &= "SET status=5 "
                                SQL &= " WHERE JobOrder_Index=@JobOrder_Index"
                                .SQLServerCommand.Parameters.Clear()
                                .SQLServerCommand.Parameters.Add("@JobOrder_Index", SqlDbType.VarChar).Value = SQL_JobOrder
                                .SetSQLString = SQL
                                .SetCommandType = DBType_SQLServer.enuCommandType.Text
                                .SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                                .EXEC_Command()

                                SQL = " UPDATE tb_Order "
                                SQL &= "SET status=5 "
                                SQL &= " WHERE Order_Index=@Order_Index"
                                .SQLServerCommand.Parameters.Clear()
                                .SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar).Value = SQL_Order
                                .SetSQLString = SQL
                                .SetCommandType = DBType_SQLServer.enuCommandType.Text
                                .SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                                .EXEC_Command()
                            Else
                                SQL = " UPDATE tb_JobOrder "
                                SQL &= "SET status=4 "
                                SQL &= " WHERE JobOrder_Index=@JobOrder_Index"
                                .SQLServerCommand.Parameters.Clear()
                                .SQLServerCommand.Parameters.Add("@JobOrder_Index", SqlDbType.VarChar).Value = SQL_JobOrder
                                .SetSQLString = SQL
                                .SetCommandType = DBType_SQLServer.enuCommandType.Text
                                .SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                                .EXEC_Command()

                                SQL = " UPDATE tb_Order "
                                SQL &= "SET status=4 "
                                SQL &= " WHERE Order_Index=@Order_Index"
                                .SQLServerCommand.Parameters.Clear()
                                .SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar).Value = SQL_Order
                                .SetSQLString = SQL
                                .SetCommandType = DBType_SQLServer.enuCommandType.Text
                                .SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                                .EXEC_Command()

                            End If
                            ' Emptied after use because the next call fills the same named table
                            ' and reads its Rows(0).
                            .DS.Tables("Total_Qty").Clear()
                        End If
                    Else
                        ' Sets the same status 1 as the zero-sum case when the sum query returns
                        ' no row.
                        SQL = " UPDATE tb_JobOrder "
                        SQL &= "SET status=1 "
                        SQL &= " WHERE JobOrder_Index=@JobOrder_Index"
                        .SQLServerCommand.Parameters.Clear()
                        .SQLServerCommand.Parameters.Add("@JobOrder_Index", SqlDbType.VarChar).Value = SQL_JobOrder
                        .SetSQLString = SQL
                        .SetCommandType = DBType_SQLServer.enuCommandType.Text
                        .SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                        .EXEC_Command()

                        SQL = " UPDATE tb_Order "
                        SQL &= "SET status=1 "
                        SQL &= " WHERE Order_Index=@Order_Index"
                        .SQLServerCommand.Parameters.Clear()
                        .SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar).Value = SQL_Order
                        .SetSQLString = SQL
                        .SetCommandType = DBType_SQLServer.enuCommandType.Text
                        .SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                        .EXEC_Command()
                    End If
                    ' Emptied for the same reason as the Total_Qty table.
                    .DS.Tables("Qty_Bal").Clear()
                End If

                ' Commit is reached both when the putaway row was found and when it was not.
                myTrans.Commit()
            Catch ex As System.Exception
                ' The error is rethrown after the rollback. A SqlException raised by Rollback
                ' itself is rethrown instead while the transaction still has a connection.
                Try
                    myTrans.Rollback()
                Catch exSQL As SqlException
                    If myTrans.Connection IsNot Nothing Then Throw exSQL
                End Try
                Throw ex
            Finally
                ' Runs after the commit and also after the rollback and rethrow, so the connection
                ' is released on every path.
                .disconnectDB()
            End Try
        End With
    End Sub

#End Region

    ''' <summary>
    ''' Returns the number of labels for a quantity, which is the quotient rounded up to the next
    ''' whole number. With the figures in the comments, 156 / 50 = 3.12 floors to 3, and since 3 is
    ''' below 3.12 the result is 4. By contrast, 100 / 50 = 2 equals its floor and stays 2.
    ''' </summary>
    Public Function getTag_Qty(ByVal Product_Qty As Double, ByVal Devide_By_Qty As Double) As Integer 'Devide_By_Qty=50
        ''Product_Qty=156
        Dim Num As Double
        Try
            Num = Product_Qty / Devide_By_Qty 'Tag_Qty=3.12

            ' The quotient is rounded down first. A divisor of 0 makes the conversion throw.
            ' A Product_Qty of 0 gives 0 labels.
            getTag_Qty = CInt(Math.Floor(Num))

            ' An exact quotient keeps its floor; only a fractional one is raised by one.
            If getTag_Qty = Num Then
                getTag_Qty = getTag_Qty
            ElseIf getTag_Qty < Num Then
                getTag_Qty = getTag_Qty + 1
            End If
        Catch ex As System.Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Splits one order item into Tag_Qty rows of temp_Allocate_Qty, one per label, each marked
    ''' with this workstation's name. The workstation's earlier rows are deleted first in the same
    ''' transaction, so each call replaces them, and a failure leaves the earlier rows in place.
    ''' </summary>
    Public Sub insert_temp_Allocate_Qty(ByVal OrderItem_Index As String, ByVal Product_Qty As Double, ByVal Devide_By_Qty As Double)
        With Me
            Dim SQL As String = ""
            Dim SQLstr As String = ""
            Dim myTrans As SqlClient.SqlTransaction
            Dim Tag_Qty As Integer
            'Product_Qty=5998
            'Devide_By_Qty=50
            'Tag_Qty=Product_Qty / Devide_By_Qty
            Dim Qty As Double
            Dim Ratio As Double
            Dim Total_Qty As Double
            Dim Qty_OrderItem As Double
            Dim OrderItem_Index_Insert, Sku_Index As String
            Dim myCommand As SqlCommand
            Dim j As Integer
            Dim no_Ratio As Double
            Dim no_Qty As Double
            Dim no_Total_Qty As Double
            Dim ItemQty As Double

            .connectDB()

            myTrans = .Connection.BeginTransaction
            SQLServerCommand.Transaction = myTrans

            Try
                ' For example, a Product_Qty of 5998 with a divisor of 50 gives 119.96, rounded up
                ' to 120 rows. A Product_Qty of 0 gives 0, so the loop below never runs and the
                ' workstation ends up with no rows.
                Tag_Qty = getTag_Qty(Product_Qty, Devide_By_Qty)

                SQL = " DELETE From temp_Allocate_Qty   "
                SQL &= " WHERE Computer_Name =@Computer_Name "
                .SQLServerCommand.Parameters.Clear()
                ' The delete and the inserts filter on or store gComputerName, so runs from
                ' different workstations do not remove each other's rows.
                .SQLServerCommand.Parameters.Add("@Computer_Name", SqlDbType.VarChar).Value = gComputerName
                .SetSQLString = SQL
                .SetCommandType = DBType_SQLServer.enuCommandType.Text
                .SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                .EXEC_Command()


                SQL = "SELECT  OrderItem_Index,Sku_Index,Qty,Ratio,Total_Qty,Item_Qty  FROM  tb_OrderItem   "
                SQL &= " WHERE OrderItem_Index=@OrderItem_Index   "
                .SQLServerCommand.Parameters.Clear()
                .SQLServerCommand.Parameters.Add("@OrderItem_Index", SqlDbType.VarChar).Value = OrderItem_Index
                myCommand = .SQLServerCommand
                With myCommand
                    .Connection = Connection
                    .Transaction = myTrans
                    .CommandText = SQL
                End With

                '======================== Retrieve data ====================
                .DataAdapter.SelectCommand = .SQLServerCommand
                .DataAdapter.SelectCommand.Transaction = myTrans
                ' Emptied before the fill for the same reason as the table in Delete_ItemLocation.
                If .DS.Tables.Contains("tb_OrderItem") Then .DS.Tables("tb_OrderItem").Clear()
                .DataAdapter.Fill(.DS, "tb_OrderItem")
                ' When the order item is not found, nothing is inserted, but the delete above is
                ' still committed.
                If .DS.Tables("tb_OrderItem").Rows.Count <> 0 Then
                    Qty_OrderItem = Val(.DS.Tables("tb_OrderItem").Rows(0).Item("Qty").ToString)
                    OrderItem_Index_Insert = .DS.Tables("tb_OrderItem").Rows(0).Item("OrderItem_Index").ToString
                    Sku_Index = .DS.Tables("tb_OrderItem").Rows(0).Item("Sku_Index").ToString
                    Ratio = Val(.DS.Tables("tb_OrderItem").Rows(0).Item("Ratio").ToString)
                    Total_Qty = Val(.DS.Tables("tb_OrderItem").Rows(0).Item("Total_Qty").ToString)
                    ItemQty = Val(.DS.Tables("tb_OrderItem").Rows(0).Item("Item_Qty").ToString)

                    ' Each row gets an equal share of Qty and of Total_Qty; with a Qty of 10 and 4
                    ' labels, every row holds 2.5. Ratio and Item_Qty are copied unchanged into
                    ' every row.
                    Qty = Qty_OrderItem / Tag_Qty
                    no_Total_Qty = Total_Qty / Tag_Qty
                    no_Ratio = 0
                    no_Qty = 0
                    For j = 1 To Tag_Qty
                        ' Mathematically j times the share never exceeds the item quantity, so
                        ' this branch only catches a floating-point overshoot. That row then takes
                        ' what is left, the item quantity minus the shares before it, and
                        ' Total_Qty is cut the same way.
                        If (j * Qty > Qty_OrderItem) Then
                            Qty = Qty_OrderItem - ((j - 1) * Qty)
                            no_Total_Qty = Total_Qty - ((j - 1) * no_Total_Qty)
                        Else
                            Qty = Qty
                            no_Total_Qty = no_Total_Qty
                        End If
                        SQL = " INSERT INTO temp_Allocate_Qty   "
                        SQL &= " (OrderItem_Index,Sku_Index,Qty,Ratio,Total_Qty,Computer_Name,Item_Qty) VALUES "
                        ' Numbers enter the statement as Str text with a period decimal separator,
                        ' while the index and computer name enter as parameters.
                        SQL &= " (@OrderItem_Index,@Sku_Index," & Str(Qty) & "," & Str(Ratio) & "," & Str(no_Total_Qty) & ",@Computer_Name,'" & Str(ItemQty) & "') "
                        .SQLServerCommand.Parameters.Clear()
                        .SQLServerCommand.Parameters.Add("@OrderItem_Index", SqlDbType.VarChar).Value = OrderItem_Index_Insert
                        .SQLServerCommand.Parameters.Add("@Sku_Index", SqlDbType.VarChar).Value = Sku_Index
                        .SQLServerCommand.Parameters.Add("@Computer_Name", SqlDbType.VarChar).Value = gComputerName
                        .SetSQLString = SQL
                        .SetCommandType = DBType_SQLServer.enuCommandType.Text
                        .SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
                        .EXEC_Command()
                    Next
                End If

                ' All inserts commit together with the delete, and on any error the rollback
                ' restores the workstation's earlier rows.
                myTrans.Commit()
            Catch ex As System.Exception
                Try
                    myTrans.Rollback()
                Catch exSQL As SqlException
                    If myTrans.Connection IsNot Nothing Then Throw exSQL
                End Try
                Throw ex
            Finally
                .disconnectDB()
            End Try

        End With
    End Sub

    ''' <summary>
    ''' Counts tb_Balance rows for the order item; an empty result or a count of 0 gives False, and
    ''' any other count gives True.
    ''' </summary>
    Private Function isExistID(ByVal OrderItem_Index As String) As Boolean
        With Me
            Dim SQL As String

            Try
                SQL = "SELECT count(*) FROM tb_Balance WHERE OrderItem_Index = @OrderItem_Index  "
                .SQLServerCommand.Parameters.Clear()
                .SQLServerCommand.Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = OrderItem_Index
                .SetSQLString = SQL
                .SetCommandType = DBType_SQLServer.enuCommandType.Text
                .SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteScalar
                .EXEC_Command()
                _scalarOutput = .GetScalarOutput

                Select Case _scalarOutput
                    Case Nothing
                        Return False
                    Case 0
                        Return False
                    Case Else
                        Return True
                End Select
            Catch ex As Exception
                Throw ex

            End Try

        End With
    End Function
    ''' <summary>
    ''' Returns True only when the putaway rows of the order item add up to exactly its Total_Qty.
    ''' For example, a Total_Qty of 50 with rows of 20 and 30 gives True, and 20 alone gives False.
    ''' An item with no putaway rows forms no group and gives False, even when its Total_Qty is 0.
    ''' An item that is not found is compared against 0.
    ''' </summary>
    Public Function isBalance_Qty_By_OrderItem_Index(ByVal OrderItem_Index As String) As Boolean
        Dim SQL As String = ""
        Dim Condition As String = ""
        Dim Total_Qty_OrderItem As Double = 0
        Dim dt As New DataTable
        Dim dt_Qty_Binding As New DataTable
        Try
            SQL = "SELECT Total_Qty "
            SQL &= "  FROM tb_OrderItem "
            Condition = " WHERE tb_OrderItem.OrderItem_Index =@OrderItem_Index "
            SQL &= Condition
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@OrderItem_Index", SqlDbType.VarChar).Value = OrderItem_Index
            SetSQLString = SQL

            connectDB()
            EXEC_DataAdapter()

            dt.Clear()
            dt = GetDataTable
            If dt.Rows.Count > 0 Then
                Total_Qty_OrderItem = Val(dt.Rows(0).Item("Total_Qty").ToString)
            End If


            SQL = "SELECT Sum(Total_Qty) as SumTotal_Qty, OrderItem_Index "
            SQL &= "  FROM tb_OrderItemLocation "
            SQL &= " WHERE OrderItem_Index =@OrderItem_Index "
            SQL &= " GROUP BY OrderItem_Index "
            ' The target total is pasted in as a Str literal, so the HAVING compares against
            ' exactly the value read above.
            SQL &= " Having Sum(Total_Qty)=" & Str(Total_Qty_OrderItem) & " "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@OrderItem_Index", SqlDbType.VarChar).Value = OrderItem_Index
            SetSQLString = SQL

            connectDB()
            EXEC_DataAdapter()

            dt_Qty_Binding.Clear()
            dt_Qty_Binding = GetDataTable
            If dt_Qty_Binding.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Adds up, over the order's items, the absolute gap between each item's Qty and the Qty put
    ''' away for it, so 0 means every item matches. For example, items of 10 and 5 with 7 and 5 put
    ''' away give 3 + 0 = 3. An item of 10 with 12 put away adds 2, because ABS counts excess as
    ''' well as shortfall. An order with no items gives 0 through isnull.
    ''' </summary>
    Public Function isBalanceRecive_Qty_By_Order(ByVal Order_Index As String) As Double
        Dim sql As String = ""

        Try
            sql = " select isnull(sum(Qty_bal),0) as SumQtyReciveBal from ("
            sql &= "  select ABS(Qty -("
            sql &= "  select isnull(sum(Qty),0) as Qty_OIL from tb_OrderItemlocation"
            sql &= "  where(OrderItem_index = mOI.OrderItem_index)"
            sql &= "  ) ) as Qty_bal"
            sql &= "  from tb_Orderitem mOI"
            sql &= "  where Order_Index = @Order_Index"
            sql &= "  ) as tb_BOI"

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar).Value = Order_Index
            SetSQLString = sql

            connectDB()
            EXEC_DataAdapter()
            If GetDataTable.Rows.Count > 0 Then
                Return GetDataTable.Rows(0).Item("SumQtyReciveBal")
            Else
                ' Nothing returned from a Double function arrives as 0.
                Return Nothing
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns 1 when the date lies at most MaxDay days from the server's current date in either
    ''' direction, and -1 otherwise or when no row comes back. For example, with MaxDay 30 a date 10
    ''' days ahead gives 30 - 10 = 20 and returns 1, while a date 40 days back gives -10 and returns
    ''' -1. MaxDay is read from config_CustomSetting on every call.
    ''' </summary>
    Public Function isMaxDay(ByVal DateTime As Date) As Integer
        Dim sql As String = ""
        Try
            sql = " DECLARE  @DateIn Datetime;"
            sql &= " DECLARE  @MaxDay int;"
            sql &= " set @MaxDay = (select convert(integer,config_value) as MaxDay from config_CustomSetting"
            sql &= " where Config_Key = 'MaxDay')"
            ' The literal is built as yyyyMMdd with the invariant culture, a form the server
            ' reads the same way under any date setting.
            sql &= " set @DateIn = '" & DateTime.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'"
            ' DiffDay is selected too, but only numDay decides the result.
            sql &= " select datediff(day,getdate(),@DateIn) as DiffDay,@MaxDay - ABS(datediff(day,getdate(),@DateIn)) as numDay"

            SetSQLString = sql
            connectDB()
            EXEC_DataAdapter()

            If GetDataTable.Rows.Count > 0 Then
                If GetDataTable.Rows(0).Item("numDay") < 0 Then
                    Return -1
                Else
                    Return 1
                End If
            Else
                Return -1
            End If

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns 1 when the order's balances show nothing used and -1 when they do. Begin_Remain is
    ''' the opening balance minus the current balance plus the reserved quantity. For example, 100 -
    ''' 80 + 0 = 20 returns -1, and 100 - 100 + 0 = 0 returns 1. An order with no balance rows gets
    ''' NULL from the sums and returns 1.
    ''' </summary>
    Public Function isUseData(ByVal Order_Index As String) As Integer
        Dim sql As String = ""
        Try
            sql = " select sum(Qty_Bal_Begin)-sum(Qty_Bal)+sum(ReserveQty) as Begin_Remain from tb_LocationBalance "
            sql &= " where Order_Index = @Order_Index"
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar).Value = Order_Index
            SetSQLString = sql
            connectDB()
            EXEC_DataAdapter()

            If GetDataTable.Rows.Count > 0 Then
                ' DBNull is tested first because the <> test below needs a number to compare.
                If GetDataTable.Rows(0).Item("Begin_Remain") Is DBNull.Value Then
                    Return 1
                ElseIf GetDataTable.Rows(0).Item("Begin_Remain") <> 0 Then
                    Return -1
                Else
                    Return 1
                End If
            Else
                Return -1
            End If

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
#End Region

End Class
End Namespace
