' Runs the goods-out side of a withdrawal. chkWithDraw_Barcode loads one row per SKU for a barcode
' check. Withdraw_Confirm opens a connection and a transaction, reads the header and its location
' lines through FillByWithdraw, then changes balances, writes transaction rows and sets statuses
' through ExecNonQuery. Neither helper connects, so both run only after connectDB in the caller,
' and the transaction set on the shared SQLServerCommand covers every statement they send. A
' failure after the transaction starts rolls all of it back and rethrows.
Imports System.Data.SqlClient

''' <summary>
''' Checks a withdrawal by barcode and confirms it. Confirming takes the quantities of every
''' picked location line (tb_WithdrawItemLocation) out of its location balance, both the stock
''' and the reservation the pick made, writes each line to tb_Transaction as a goods-out, and
''' marks the withdrawal, its items and its lines done (status 2), all in one transaction.
''' </summary>
Public Class WithdrawTransaction
    Inherits DBType_SQLServer

    Public Enum enuOperation_Type
        chkBarCode_WithDraw
        GetWithdrawShortPick
    End Enum

    ''' <summary>Withdrawal process, as tb_Transaction.Process_Id and the billing memos know it.</summary>
    Private Const Process_Withdraw As Integer = 2

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
    End Sub

    ''' <summary>
    ''' One row a product of the withdrawal (GetDataTable): its barcode, the quantity to withdraw
    ''' (Total_Qty) and the quantity checked so far (chkTotal_Qty, 0) and scan order (Row, 0),
    ''' which the barcode check counts up.
    ''' </summary>
    Public Sub chkWithDraw_Barcode(ByVal Withdraw_Index As String)
        Try
            ' Grouping by SKU merges several items of one SKU: items of 5 and 3 give one row with
            ' Total_Qty 8. The INNER JOIN drops items whose SKU is not in ms_SKU, and product
            ' names may be DBNull. chkTotal_Qty is cast to float so its DataTable column is Double
            ' and can take counted-up fractions, where a plain 0 would give an integer column.
            SetSQLString = " SELECT tb_WithdrawItem.Withdraw_Index AS WithDraw_Index, ms_SKU.Barcode1, ms_SKU.Sku_Id, tb_WithdrawItem.Sku_Index, " & _
                           "        ms_Product.Product_Name_th, ms_Product.Product_Name_en, SUM(tb_WithdrawItem.Total_Qty) AS Total_Qty, " & _
                           "        CAST(0 AS float) AS chkTotal_Qty, 0 AS Row " & _
                           " FROM tb_WithdrawItem INNER JOIN ms_SKU ON tb_WithdrawItem.Sku_Index = ms_SKU.Sku_Index " & _
                           "      LEFT JOIN ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index " & _
                           " WHERE tb_WithdrawItem.Withdraw_Index = @Withdraw_Index AND tb_WithdrawItem.Status <> -1 " & _
                           " GROUP BY tb_WithdrawItem.Withdraw_Index, ms_SKU.Barcode1, ms_SKU.Sku_Id, tb_WithdrawItem.Sku_Index, " & _
                           "        ms_Product.Product_Name_th, ms_Product.Product_Name_en "
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Withdraw_Index", SqlDbType.VarChar, 13).Value = Withdraw_Index
            End With
            SetCommandType = enuCommandType.Text
            connectDB()
            ' Nothing is copied into a field here, and the caller reads the rows through
            ' GetDataTable.
            EXEC_DataAdapter()
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Confirms the withdrawal. False, with nothing changed, when it does not exist or is
    ''' already done (2) or cancelled (-1).
    ''' </summary>
    Public Function Withdraw_Confirm(ByVal Withdraw_Index As String) As Boolean
        Dim myTrans As SqlTransaction = Nothing
        Try
            connectDB()
            myTrans = Connection.BeginTransaction
            SQLServerCommand.Transaction = myTrans

            Dim dtHeader As DataTable = FillByWithdraw(" SELECT * FROM tb_Withdraw WHERE Withdraw_Index = @Withdraw_Index ", Withdraw_Index)
            If dtHeader.Rows.Count = 0 Then
                ' Rolling back before each early Return keeps the transaction from being left open
                ' when the Finally disconnects.
                myTrans.Rollback()
                Return False
            End If
            Dim drHeader As DataRow = dtHeader.Rows(0)
            ' Status is read through ToString and Val, so a NULL or non-numeric status counts as 0
            ' and the withdrawal goes ahead. For example, 1 passes, while 2 or -1 return False.
            Dim intStatus As Integer = CInt(Val(drHeader("Status").ToString))
            If intStatus = 2 OrElse intStatus = -1 Then
                myTrans.Rollback()
                Return False
            End If

            ' Cancelled lines (Status -1) are skipped, so they change no balance, write no
            ' tb_Transaction row and keep their status. A withdrawal with no live lines still gets
            ' its statuses set to 2.
            Dim dtLocation As DataTable = FillByWithdraw(" SELECT * FROM tb_WithdrawItemLocation WHERE Withdraw_Index = @Withdraw_Index AND Status <> -1 ", Withdraw_Index)
            For Each dr As DataRow In dtLocation.Rows
                ' Val turns a NULL column into 0, so a missing weight or volume subtracts nothing.
                Dim dblTotal_Qty As Double = Val(dr("Total_Qty").ToString)
                Dim dblWeight As Double = Val(dr("Weight").ToString)
                Dim dblVolume As Double = Val(dr("Volume").ToString)
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = dr("LocationBalance_Index").ToString
                    .Add("@Qty", SqlDbType.Float).Value = Val(dr("Qty").ToString)
                    .Add("@Total_Qty", SqlDbType.Float).Value = dblTotal_Qty
                    .Add("@Weight", SqlDbType.Float).Value = dblWeight
                    .Add("@Volume", SqlDbType.Float).Value = dblVolume
                    .Add("@Item_Qty", SqlDbType.Float).Value = Val(dr("Item_Qty").ToString)
                    .Add("@Price", SqlDbType.Float).Value = Val(dr("Price").ToString)
                End With
                ' Each amount leaves both the stock and the reservation at once. For example,
                ' Total_Qty 10 on a balance with Qty_Bal 50 and ReserveQty 10 leaves 40 and 0.
                ExecNonQuery(" UPDATE tb_LocationBalance SET Qty_Recieve_Package = Qty_Recieve_Package - @Qty, " & _
                             " Qty_Bal = Qty_Bal - @Total_Qty, Weight_Bal = Weight_Bal - @Weight, Volume_Bal = Volume_Bal - @Volume, " & _
                             " Qty_Item_Bal = Qty_Item_Bal - @Item_Qty, OrderItem_Price_Bal = OrderItem_Price_Bal - @Price, " & _
                             " ReserveQty = ReserveQty - @Total_Qty, ReserveWeight = ReserveWeight - @Weight, ReserveVolume = ReserveVolume - @Volume, " & _
                             " ReserveQty_Item = ReserveQty_Item - @Item_Qty, ReserveOrderItem_Price = ReserveOrderItem_Price - @Price " & _
                             " WHERE LocationBalance_Index = @LocationBalance_Index ")
                ' The location holds that much less, as a receipt's put-away adds it.
                SQLServerCommand.Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = dr("Location_Index").ToString
                ' Parameters are not cleared before this update, so @Total_Qty, @Weight and
                ' @Volume from the balance update are reused here, with @Location_Index added.
                ExecNonQuery(" UPDATE ms_Location SET Current_Qty = Current_Qty - @Total_Qty, Current_Weight = Current_Weight - @Weight, Current_Volume = Current_Volume - @Volume " & _
                             " WHERE Location_Index = @Location_Index ")

                Dim objAuto As New Sy_AutoNumber
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = objAuto.getSys_Value("Transaction_Index")
                    ' Every line of one withdrawal takes the header's Withdraw_No as
                    ' Transaction_Id and its Withdraw_Date as the transaction date. The quantities
                    ' go only to the Out columns.
                    .Add("@Transaction_Id", SqlDbType.VarChar, 50).Value = drHeader("Withdraw_No").ToString
                    .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = dr("Sku_Index").ToString
                    .Add("@Lot_No", SqlDbType.VarChar, 50).Value = dr("Lot_No").ToString
                    .Add("@PLot", SqlDbType.VarChar, 50).Value = dr("PLot").ToString
                    .Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = dr("ItemStatus_Index").ToString
                    .Add("@Process_Id", SqlDbType.Int).Value = Process_Withdraw
                    .Add("@Transation_Date", SqlDbType.DateTime).Value = drHeader("Withdraw_Date")
                    .Add("@Tag_No", SqlDbType.VarChar, 50).Value = dr("Tag_No").ToString
                    .Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = dr("Location_Index").ToString
                    .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = drHeader("Customer_Index").ToString
                    .Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = drHeader("DocumentType_Index").ToString
                    .Add("@Order_Index", SqlDbType.VarChar, 13).Value = dr("Order_Index").ToString
                    .Add("@Serial_No", SqlDbType.VarChar, 50).Value = dr("Serial_No").ToString
                    .Add("@Qty_Out", SqlDbType.Float).Value = dblTotal_Qty
                    .Add("@Weight_Out", SqlDbType.Float).Value = dblWeight
                    .Add("@Volume_Out", SqlDbType.Float).Value = dblVolume
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@add_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
                End With
                ExecNonQuery(" INSERT INTO tb_Transaction (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No," & _
                             " From_Location_Index,Customer_Index,DocumentType_Index,Order_Index,Serial_No,Qty_Out,Weight_Out,Volume_Out,add_by,add_branch,add_date) " & _
                             " VALUES (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No," & _
                             " @From_Location_Index,@Customer_Index,@DocumentType_Index,@Order_Index,@Serial_No,@Qty_Out,@Weight_Out,@Volume_Out,@add_by,@add_branch,getdate()) ")
            Next

            ' One parameter set serves the three status updates, and only the header update uses
            ' @update_by.
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Withdraw_Index", SqlDbType.VarChar, 13).Value = Withdraw_Index
                .Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
            End With
            ' Lines, then items, then the header are marked 2, and lines and items already
            ' cancelled keep -1. The header's status is what the early check reads, so a second
            ' confirm returns False.
            ExecNonQuery(" UPDATE tb_WithdrawItemLocation SET Status = 2 WHERE Withdraw_Index = @Withdraw_Index AND Status <> -1 ")
            ExecNonQuery(" UPDATE tb_WithdrawItem SET Status = 2 WHERE Withdraw_Index = @Withdraw_Index AND Status <> -1 ")
            ExecNonQuery(" UPDATE tb_Withdraw SET Status = 2, update_by = @update_by, update_date = getdate() WHERE Withdraw_Index = @Withdraw_Index ")

            ' The commit comes only after every line and status update, so balances, transaction
            ' rows and statuses are saved together or not at all.
            myTrans.Commit()
            Return True
        Catch ex As Exception
            ' A finished SqlTransaction has no Connection, so this test skips the rollback when
            ' the transaction has already ended or never began.
            If myTrans IsNot Nothing AndAlso myTrans.Connection IsNot Nothing Then myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    Private Function FillByWithdraw(ByVal strSQL As String, ByVal Withdraw_Index As String) As DataTable
        With SQLServerCommand.Parameters
            .Clear()
            .Add("@Withdraw_Index", SqlDbType.VarChar, 13).Value = Withdraw_Index
        End With
        SetSQLString = strSQL
        SetCommandType = enuCommandType.Text
        EXEC_DataAdapter()
        Return GetDataTable
    End Function

    ''' <summary>
    ''' Sends the SQL with whatever parameters the caller left on the command, and it neither clears
    ''' nor adds any.
    ''' </summary>
    Private Sub ExecNonQuery(ByVal strSQL As String)
        SetSQLString = strSQL
        SetCommandType = enuCommandType.Text
        SetEXEC_TYPE = EXEC.NonQuery
        EXEC_Command()
    End Sub
End Class
