' Sums stock balances (quantity, weight or volume) from tb_LocationBalance for one customer and
' SKU, optionally narrowed by Plot, ItemStatus_Index and Location_Index. Each query counts only
' rows whose order in tb_Order does not have Status -1. Every balance getter first checks its own
' switch through config_BalCalculate.GetValueIsUse and returns 0 without touching the database
' when that switch is off. The queries run on the caller's open connection and transaction, using
' the command, adapter and DataSet inherited from DBType_SQLServer, so calls on one instance
' overwrite each other's command text and results. The same class also reads a pallet type's
' remaining count and writes Qty_Recieve_Package back onto a balance row.
Imports System.Data.SqlClient

''' <summary>
''' The instance keeps no state of its own between calls; SQLServerCommand, DataAdapter and DS are
''' inherited and are reassigned by every method, so one instance should not be shared by concurrent
''' callers.
''' </summary>
Public Class CalculateBalance
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Total Qty_Bal for the customer and SKU across every plot, item status and location. For
    ''' example, balance rows of 10 and 5 on orders with Status 1, plus a row of 7 on an order with
    ''' Status -1, give 15.
    ''' </summary>
    Public Function getQty_Sku_Bal(ByRef Connection As Data.SqlClient.SqlConnection, ByRef myTrans As SqlTransaction, ByVal Customer_Index As String, ByVal Sku_index As String) As Double
        Try
            Dim config_BalCalculate As New config_BalCalculate
            ' The switch is read on every call. A disabled switch returns 0, which callers cannot
            ' tell apart from a real zero balance.
            If config_BalCalculate.GetValueIsUse("Enable_Qty_Sku_Bal") = True Then
                ' The function name holds the result, so it starts at 0 and keeps that value if
                ' the query returns no row.
                getQty_Sku_Bal = 0

                Dim strSQL As String = ""
                Dim strWHERE As String = ""

                strSQL = "   SELECT  Sum(LB.Qty_Bal)  as sumQty_Bal  "
                strSQL &= "  FROM   tb_LocationBalance LB  INNER JOIN   "
                strSQL &= "         tb_Order O ON  LB.Order_Index=O.Order_Index "

                ' Doubling each single quote keeps a value such as O'Neil inside its SQL string
                ' literal as O''Neil. The Status -1 filter drops balance rows whose order carries
                ' that status, and the inner join also drops balance rows whose Order_Index has no
                ' order at all.
                strWHERE = " WHERE  O.Customer_Index ='" & Replace(Customer_Index, "'", "''") & "' AND LB.Sku_Index='" & Replace(Sku_index, "'", "''") & "' AND O.Status not in (-1) "
                strSQL &= strWHERE

                ' SqlClient refuses to run a command on a connection with a pending local
                ' transaction unless the command's Transaction is that transaction, so both come
                ' from the caller. As a result, the sum also includes rows the caller changed but
                ' has not yet committed in myTrans.
                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = myTrans
                    .CommandText = strSQL
                End With

                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = myTrans

                ' A new DataSet is created so that table "LB" holds only this query's row and not
                ' one left over from an earlier call.
                DS = New DataSet()
                DataAdapter.Fill(DS, "LB")


                ' SUM without GROUP BY returns exactly one row even when nothing matches, and that
                ' row holds NULL. DBNull.ToString gives an empty string, so Val returns 0 in the
                ' no-match case instead of throwing.
                If DS.Tables("LB").Rows.Count > 0 Then
                    ' Val parses the leading number of the text, so "15" becomes 15 and an empty
                    ' string becomes 0.
                    getQty_Sku_Bal = Val(DS.Tables("LB").Rows(0).Item("sumQty_Bal").ToString())
                End If

                Return getQty_Sku_Bal

            Else
                Return 0
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Same sum as getQty_Sku_Bal, restricted to one Plot, and gated by its own switch.
    ''' </summary>
    Public Function getQty_PLot_Bal(ByRef Connection As Data.SqlClient.SqlConnection, ByRef myTrans As SqlTransaction, ByVal Customer_Index As String, ByVal Sku_index As String, ByVal Plot As String) As Double
        Try
            Dim config_BalCalculate As New config_BalCalculate
            If config_BalCalculate.GetValueIsUse("Enable_Qty_PLot_Bal") = True Then
                getQty_PLot_Bal = 0

                Dim strSQL As String = ""
                Dim strWHERE As String = ""

                strSQL = "   SELECT  Sum(LB.Qty_Bal)  as sumQty_Bal  "
                strSQL &= "  FROM   tb_LocationBalance LB  INNER JOIN   "
                strSQL &= "         tb_Order O ON  LB.Order_Index=O.Order_Index "

                ' Plot is compared with =, so an empty Plot argument matches only rows whose Plot
                ' is the empty string, never rows where Plot is NULL.
                strWHERE = " WHERE  O.Customer_Index ='" & Replace(Customer_Index, "'", "''") & "' AND LB.Sku_Index='" & Replace(Sku_index, "'", "''") & "' AND LB.Plot='" & Replace(Plot, "'", "''") & "' AND O.Status not in ( -1) "
                strSQL &= strWHERE

                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = myTrans
                    .CommandText = strSQL
                End With

                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = myTrans

                DS = New DataSet()
                DataAdapter.Fill(DS, "LB")


                If DS.Tables("LB").Rows.Count > 0 Then
                    getQty_PLot_Bal = Val(DS.Tables("LB").Rows(0).Item("sumQty_Bal").ToString())
                End If

                Return getQty_PLot_Bal

            Else
                Return 0
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Adds an ItemStatus_Index filter on top of the customer, SKU and Plot filters. A caller
    ''' cannot sum by item status across all plots with this method.
    ''' </summary>
    Public Function getQty_ItemStatus_Bal(ByRef Connection As Data.SqlClient.SqlConnection, ByRef myTrans As SqlTransaction, ByVal Customer_Index As String, ByVal Sku_index As String, ByVal Plot As String, ByVal ItemStatus_Index As String) As Double
        Try
            Dim config_BalCalculate As New config_BalCalculate
            If config_BalCalculate.GetValueIsUse("Enable_Qty_ItemStatus_Bal") = True Then

                getQty_ItemStatus_Bal = 0

                Dim strSQL As String = ""
                Dim strWHERE As String = ""

                strSQL = "   SELECT  Sum(LB.Qty_Bal)  as sumQty_Bal  "
                strSQL &= "  FROM   tb_LocationBalance LB  INNER JOIN   "
                strSQL &= "         tb_Order O ON  LB.Order_Index=O.Order_Index "

                ' The result is never larger than the Plot-level sum for the same arguments when
                ' balances are non-negative, because it adds one more AND condition.
                strWHERE = " WHERE  O.Customer_Index ='" & Replace(Customer_Index, "'", "''") & "' AND LB.Sku_Index='" & Replace(Sku_index, "'", "''") & "' AND LB.Plot='" & Replace(Plot, "'", "''") & "' AND LB.ItemStatus_Index ='" & Replace(ItemStatus_Index, "'", "''") & "' AND O.Status not in ( -1) "
                strSQL &= strWHERE


                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = myTrans
                    .CommandText = strSQL
                End With

                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = myTrans

                DS = New DataSet()
                DataAdapter.Fill(DS, "LB")


                If DS.Tables("LB").Rows.Count > 0 Then
                    getQty_ItemStatus_Bal = Val(DS.Tables("LB").Rows(0).Item("sumQty_Bal").ToString())
                End If

                Return getQty_ItemStatus_Bal

            Else
                Return 0
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Sums one SKU at one location across all plots and item statuses.
    ''' </summary>
    Public Function getQty_Sku_Location_Bal(ByRef Connection As Data.SqlClient.SqlConnection, ByRef myTrans As SqlTransaction, ByVal Customer_Index As String, ByVal Sku_index As String, ByVal Location_Index As String) As Double
        Try
            Dim config_BalCalculate As New config_BalCalculate
            If config_BalCalculate.GetValueIsUse("Enable_Qty_Sku_Location_Bal") = True Then
                getQty_Sku_Location_Bal = 0

                Dim strSQL As String = ""
                Dim strWHERE As String = ""

                strSQL = "   SELECT  Sum(LB.Qty_Bal)  as sumQty_Bal  "
                strSQL &= "  FROM   tb_LocationBalance LB  INNER JOIN   "
                strSQL &= "         tb_Order O ON  LB.Order_Index=O.Order_Index "

                strWHERE = " WHERE  O.Customer_Index ='" & Replace(Customer_Index, "'", "''") & "' AND LB.Sku_Index='" & Replace(Sku_index, "'", "''") & "' AND O.Status not in ( -1) "
                ' The location condition is appended after the Status filter. Since every
                ' condition is joined with AND, the order of the conditions does not change the
                ' result.
                strWHERE &= " AND LB.Location_Index = '" & Replace(Location_Index, "'", "''") & "'"

                strSQL &= strWHERE

                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = myTrans
                    .CommandText = strSQL
                End With

                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = myTrans

                DS = New DataSet()
                DataAdapter.Fill(DS, "LB")


                If DS.Tables("LB").Rows.Count > 0 Then
                    getQty_Sku_Location_Bal = Val(DS.Tables("LB").Rows(0).Item("sumQty_Bal").ToString())
                End If

                Return getQty_Sku_Location_Bal

            Else
                Return 0
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Sums one SKU, Plot and location across all item statuses.
    ''' </summary>
    Public Function getQty_PLot_Location_Bal(ByRef Connection As Data.SqlClient.SqlConnection, ByRef myTrans As SqlTransaction, ByVal Customer_Index As String, ByVal Sku_index As String, ByVal Plot As String, ByVal Location_Index As String) As Double
        Try
            Dim config_BalCalculate As New config_BalCalculate
            If config_BalCalculate.GetValueIsUse("Enable_Qty_PLot_Location_Bal") = True Then
                getQty_PLot_Location_Bal = 0

                Dim strSQL As String = ""
                Dim strWHERE As String = ""

                strSQL = "   SELECT  Sum(LB.Qty_Bal)  as sumQty_Bal  "
                strSQL &= "  FROM   tb_LocationBalance LB  INNER JOIN   "
                strSQL &= "         tb_Order O ON  LB.Order_Index=O.Order_Index "

                strWHERE = " WHERE  O.Customer_Index ='" & Replace(Customer_Index, "'", "''") & "' AND LB.Sku_Index='" & Replace(Sku_index, "'", "''") & "' AND LB.Plot='" & Replace(Plot, "'", "''") & "' AND O.Status not in ( -1) "
                ' This is the same location condition as in getQty_Sku_Location_Bal, added after
                ' the Plot filter.
                strWHERE &= " AND LB.Location_Index = '" & Replace(Location_Index, "'", "''") & "'"

                strSQL &= strWHERE

                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = myTrans
                    .CommandText = strSQL
                End With

                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = myTrans

                DS = New DataSet()
                DataAdapter.Fill(DS, "LB")

                If DS.Tables("LB").Rows.Count > 0 Then
                    getQty_PLot_Location_Bal = Val(DS.Tables("LB").Rows(0).Item("sumQty_Bal").ToString())
                End If

                Return getQty_PLot_Location_Bal

            Else
                Return 0
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The narrowest quantity sum: customer, SKU, Plot, item status and location must all match.
    ''' </summary>
    Public Function getQty_ItemStatus_Location_Bal(ByRef Connection As Data.SqlClient.SqlConnection, ByRef myTrans As SqlTransaction, ByVal Customer_Index As String, ByVal Sku_index As String, ByVal Plot As String, ByVal ItemStatus_Index As String, ByVal Location_Index As String) As Double
        Try
            Dim config_BalCalculate As New config_BalCalculate
            If config_BalCalculate.GetValueIsUse("Enable_Qty_ItemStatus_Location_Bal") = True Then
                getQty_ItemStatus_Location_Bal = 0

                Dim strSQL As String = ""
                Dim strWHERE As String = ""

                strSQL = "   SELECT  Sum(LB.Qty_Bal)  as sumQty_Bal  "
                strSQL &= "  FROM   tb_LocationBalance LB  INNER JOIN   "
                strSQL &= "         tb_Order O ON  LB.Order_Index=O.Order_Index "

                ' Every text argument goes through the same quote doubling, and a NULL column
                ' value in any filtered field excludes that row.
                strWHERE = " WHERE  O.Customer_Index ='" & Replace(Customer_Index, "'", "''") & "' AND LB.Sku_Index='" & Replace(Sku_index, "'", "''") & "' AND LB.Plot='" & Replace(Plot, "'", "''") & "' AND LB.ItemStatus_Index ='" & Replace(ItemStatus_Index, "'", "''") & "' AND O.Status not in ( -1) "
                strWHERE &= " AND LB.Location_Index = '" & Replace(Location_Index, "'", "''") & "'"

                strSQL &= strWHERE

                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = myTrans
                    .CommandText = strSQL
                End With

                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = myTrans

                DS = New DataSet()
                DataAdapter.Fill(DS, "LB")


                If DS.Tables("LB").Rows.Count > 0 Then
                    getQty_ItemStatus_Location_Bal = Val(DS.Tables("LB").Rows(0).Item("sumQty_Bal").ToString())
                End If

                Return getQty_ItemStatus_Location_Bal

            Else
                Return 0
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Same filters as getQty_Sku_Bal, but this sums Weight_Bal.
    ''' </summary>
    Public Function getWeight_Sku_Bal(ByRef Connection As Data.SqlClient.SqlConnection, ByRef myTrans As SqlTransaction, ByVal Customer_Index As String, ByVal Sku_index As String) As Double
        Try
            Dim config_BalCalculate As New config_BalCalculate
            If config_BalCalculate.GetValueIsUse("Enable_Weight_Sku_Bal") = True Then
                getWeight_Sku_Bal = 0

                Dim strSQL As String = ""
                Dim strWHERE As String = ""

                ' The alias sumWeight_Bal has to match the column name read below. A mismatch
                ' would make Item throw an exception instead of returning 0.
                strSQL = "   SELECT  Sum(LB.Weight_Bal)  as sumWeight_Bal  "
                strSQL &= "  FROM   tb_LocationBalance LB  INNER JOIN   "
                strSQL &= "         tb_Order O ON  LB.Order_Index=O.Order_Index "

                strWHERE = " WHERE  O.Customer_Index ='" & Replace(Customer_Index, "'", "''") & "' AND LB.Sku_Index='" & Replace(Sku_index, "'", "''") & "' AND O.Status not in ( -1) "
                strSQL &= strWHERE

                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = myTrans
                    .CommandText = strSQL
                End With

                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = myTrans

                DS = New DataSet()
                DataAdapter.Fill(DS, "LB")


                If DS.Tables("LB").Rows.Count > 0 Then
                    ' An empty sum reads as 0 here, as in the quantity getters.
                    getWeight_Sku_Bal = Val(DS.Tables("LB").Rows(0).Item("sumWeight_Bal").ToString())
                End If

                Return getWeight_Sku_Bal

            Else
                Return 0
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Weight version of getQty_PLot_Bal, with its own switch "Enable_Weight_PLot_Bal".
    ''' </summary>
    Public Function getWeight_PLot_Bal(ByRef Connection As Data.SqlClient.SqlConnection, ByRef myTrans As SqlTransaction, ByVal Customer_Index As String, ByVal Sku_index As String, ByVal Plot As String) As Double
        Try

            Dim config_BalCalculate As New config_BalCalculate
            If config_BalCalculate.GetValueIsUse("Enable_Weight_PLot_Bal") = True Then
                getWeight_PLot_Bal = 0

                Dim strSQL As String = ""
                Dim strWHERE As String = ""

                strSQL = "   SELECT  Sum(LB.Weight_Bal)  as sumWeight_Bal  "
                strSQL &= "  FROM   tb_LocationBalance LB  INNER JOIN   "
                strSQL &= "         tb_Order O ON  LB.Order_Index=O.Order_Index "

                strWHERE = " WHERE  O.Customer_Index ='" & Replace(Customer_Index, "'", "''") & "' AND LB.Sku_Index='" & Replace(Sku_index, "'", "''") & "' AND LB.Plot='" & Replace(Plot, "'", "''") & "' AND O.Status not in ( -1) "
                strSQL &= strWHERE

                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = myTrans
                    .CommandText = strSQL
                End With

                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = myTrans

                DS = New DataSet()
                DataAdapter.Fill(DS, "LB")


                If DS.Tables("LB").Rows.Count > 0 Then
                    getWeight_PLot_Bal = Val(DS.Tables("LB").Rows(0).Item("sumWeight_Bal").ToString())
                End If

                Return getWeight_PLot_Bal

            Else
                Return 0
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Weight sum filtered by customer, SKU, Plot and item status. Weight and volume have no
    ''' location-level variants in this class.
    ''' </summary>
    Public Function getWeight_ItemStatus_Bal(ByRef Connection As Data.SqlClient.SqlConnection, ByRef myTrans As SqlTransaction, ByVal Customer_Index As String, ByVal Sku_index As String, ByVal Plot As String, ByVal ItemStatus_Index As String) As Double
        Try
            Dim config_BalCalculate As New config_BalCalculate
            If config_BalCalculate.GetValueIsUse("Enable_Weight_ItemStatus_Bal") = True Then

                getWeight_ItemStatus_Bal = 0

                Dim strSQL As String = ""
                Dim strWHERE As String = ""

                strSQL = "   SELECT  Sum(LB.Weight_Bal)  as sumWeight_Bal  "
                strSQL &= "  FROM   tb_LocationBalance LB  INNER JOIN   "
                strSQL &= "         tb_Order O ON  LB.Order_Index=O.Order_Index "

                ' This filter is the same as in getQty_ItemStatus_Bal; only the summed column
                ' differs.
                strWHERE = " WHERE  O.Customer_Index ='" & Replace(Customer_Index, "'", "''") & "' AND LB.Sku_Index='" & Replace(Sku_index, "'", "''") & "' AND LB.Plot='" & Replace(Plot, "'", "''") & "' AND LB.ItemStatus_Index ='" & Replace(ItemStatus_Index, "'", "''") & "' AND O.Status not in ( -1) "
                strSQL &= strWHERE


                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = myTrans
                    .CommandText = strSQL
                End With

                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = myTrans

                DS = New DataSet()
                DataAdapter.Fill(DS, "LB")


                If DS.Tables("LB").Rows.Count > 0 Then
                    getWeight_ItemStatus_Bal = Val(DS.Tables("LB").Rows(0).Item("sumWeight_Bal").ToString())
                End If

                Return getWeight_ItemStatus_Bal

            Else
                Return 0
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Volume_Bal sum for the customer and SKU, gated by "Enable_Volume_Sku_Bal".
    ''' </summary>
    Public Function getVolume_Sku_Bal(ByRef Connection As Data.SqlClient.SqlConnection, ByRef myTrans As SqlTransaction, ByVal Customer_Index As String, ByVal Sku_index As String) As Double
        Try
            Dim config_BalCalculate As New config_BalCalculate
            If config_BalCalculate.GetValueIsUse("Enable_Volume_Sku_Bal") = True Then
                getVolume_Sku_Bal = 0

                Dim strSQL As String = ""
                Dim strWHERE As String = ""

                strSQL = "   SELECT  Sum(LB.Volume_Bal)  as sumVolume_Bal  "
                strSQL &= "  FROM   tb_LocationBalance LB  INNER JOIN   "
                strSQL &= "         tb_Order O ON  LB.Order_Index=O.Order_Index "

                strWHERE = " WHERE  O.Customer_Index ='" & Replace(Customer_Index, "'", "''") & "' AND LB.Sku_Index='" & Replace(Sku_index, "'", "''") & "' AND O.Status not in ( -1) "
                strSQL &= strWHERE

                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = myTrans
                    .CommandText = strSQL
                End With

                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = myTrans

                DS = New DataSet()
                DataAdapter.Fill(DS, "LB")


                If DS.Tables("LB").Rows.Count > 0 Then
                    ' Reads the sumVolume_Bal alias defined in the SELECT above.
                    getVolume_Sku_Bal = Val(DS.Tables("LB").Rows(0).Item("sumVolume_Bal").ToString())
                End If

                Return getVolume_Sku_Bal

            Else
                Return 0
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Volume version of the Plot-level sum.
    ''' </summary>
    Public Function getVolume_PLot_Bal(ByRef Connection As Data.SqlClient.SqlConnection, ByRef myTrans As SqlTransaction, ByVal Customer_Index As String, ByVal Sku_index As String, ByVal Plot As String) As Double
        Try

            Dim config_BalCalculate As New config_BalCalculate
            If config_BalCalculate.GetValueIsUse("Enable_Volume_PLot_Bal") = True Then
                getVolume_PLot_Bal = 0

                Dim strSQL As String = ""
                Dim strWHERE As String = ""

                strSQL = "   SELECT  Sum(LB.Volume_Bal)  as sumVolume_Bal  "
                strSQL &= "  FROM   tb_LocationBalance LB  INNER JOIN   "
                strSQL &= "         tb_Order O ON  LB.Order_Index=O.Order_Index "

                strWHERE = " WHERE  O.Customer_Index ='" & Replace(Customer_Index, "'", "''") & "' AND LB.Sku_Index='" & Replace(Sku_index, "'", "''") & "' AND LB.Plot='" & Replace(Plot, "'", "''") & "' AND O.Status not in ( -1) "
                strSQL &= strWHERE

                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = myTrans
                    .CommandText = strSQL
                End With

                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = myTrans

                DS = New DataSet()
                DataAdapter.Fill(DS, "LB")


                If DS.Tables("LB").Rows.Count > 0 Then
                    getVolume_PLot_Bal = Val(DS.Tables("LB").Rows(0).Item("sumVolume_Bal").ToString())
                End If

                Return getVolume_PLot_Bal

            Else
                Return 0
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Volume version of the item-status-level sum.
    ''' </summary>
    Public Function getVolume_ItemStatus_Bal(ByRef Connection As Data.SqlClient.SqlConnection, ByRef myTrans As SqlTransaction, ByVal Customer_Index As String, ByVal Sku_index As String, ByVal Plot As String, ByVal ItemStatus_Index As String) As Double
        Try

            Dim config_BalCalculate As New config_BalCalculate
            If config_BalCalculate.GetValueIsUse("Enable_Volume_ItemStatus_Bal") = True Then
                getVolume_ItemStatus_Bal = 0

                Dim strSQL As String = ""
                Dim strWHERE As String = ""

                strSQL = "   SELECT  Sum(LB.Volume_Bal)  as sumVolume_Bal  "
                strSQL &= "  FROM   tb_LocationBalance LB  INNER JOIN   "
                strSQL &= "         tb_Order O ON  LB.Order_Index=O.Order_Index "

                strWHERE = " WHERE  O.Customer_Index ='" & Replace(Customer_Index, "'", "''") & "' AND LB.Sku_Index='" & Replace(Sku_index, "'", "''") & "' AND LB.Plot='" & Replace(Plot, "'", "''") & "' AND LB.ItemStatus_Index ='" & Replace(ItemStatus_Index, "'", "''") & "' AND O.Status not in ( -1) "
                strSQL &= strWHERE

                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = myTrans
                    .CommandText = strSQL
                End With

                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = myTrans

                DS = New DataSet()
                DataAdapter.Fill(DS, "LB")


                If DS.Tables("LB").Rows.Count > 0 Then
                    getVolume_ItemStatus_Bal = Val(DS.Tables("LB").Rows(0).Item("sumVolume_Bal").ToString())
                End If

                Return getVolume_ItemStatus_Bal

            Else
                Return 0
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sums Pallet_Remain for one pallet type in ms_PalletType. Unlike the balance getters, this
    ''' method has no configuration switch and always queries.
    ''' </summary>
    Public Function getQty_PalletType_Bal(ByRef Connection As Data.SqlClient.SqlConnection, ByRef myTrans As SqlTransaction, ByVal PalletType_Index As String) As Double
        Try
            getQty_PalletType_Bal = 0

            Dim strSQL As String = ""
            Dim strWHERE As String = ""

            ' The sum is aliased sumQty_Bal and stored in table "LB" only so the read-back code
            ' matches the other getters. It sums all ms_PalletType rows that share the index, and
            ' gives 0 when none match.
            strSQL = "   SELECT  Sum(Pallet_Remain)  as sumQty_Bal  "
            strSQL &= "  FROM    ms_PalletType  "

            ' Only the PalletType_Index filter applies; no customer or order status is involved.
            strWHERE = " WHERE  PalletType_Index ='" & Replace(PalletType_Index, "'", "''") & "'  "
            strSQL &= strWHERE

            With SQLServerCommand
                .Connection = Connection
                .Transaction = myTrans
                .CommandText = strSQL
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans

            DS = New DataSet()
            DataAdapter.Fill(DS, "LB")


            If DS.Tables("LB").Rows.Count > 0 Then
                getQty_PalletType_Bal = Val(DS.Tables("LB").Rows(0).Item("sumQty_Bal").ToString())
            End If

            Return getQty_PalletType_Bal

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Recomputes Qty_Recieve_Package for one tb_LocationBalance row as Qty_Bal divided by Ratio,
    ''' inside the caller's transaction. The row is read first and written only when Ratio is
    ''' positive.
    ''' </summary>
    Public Sub setQty_Recieve_Package(ByRef Connection As Data.SqlClient.SqlConnection, ByRef myTrans As SqlTransaction, ByVal LocationBalance_Index As String)
        Try

            Dim strSQL As String = ""
            Dim Ratio As Double = 0
            Dim Qty_Bal As Double = 0
            Dim Qty_Recieve_Package As Double = 0

            '-------------------------Getค่าที่ต้อง Insert------------------------
            strSQL = "   SELECT  Ratio,Qty_Bal  "
            strSQL &= "  FROM    tb_LocationBalance   "
            ' LocationBalance_Index selects the row; if no row matches, nothing is updated and no
            ' error is raised.
            strSQL &= "  WHERE  LocationBalance_Index ='" & Replace(LocationBalance_Index, "'", "''") & "'  "

            With SQLServerCommand
                .Connection = Connection
                .Transaction = myTrans
                .CommandText = strSQL
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans
            ' A fresh DataSet keeps rows from an earlier call out of "LTB", so Rows(0) is the
            ' row just read.
            DS = New DataSet()
            DataAdapter.Fill(DS, "LTB")

            If DS.Tables("LTB").Rows.Count > 0 Then
                ' Ratio and Qty_Bal must not be NULL, because converting DBNull to Double throws.
                ' That exception is then rethrown to the caller.
                Ratio = DS.Tables("LTB").Rows(0).Item("Ratio")
                ' A Ratio of 0 or less skips the update entirely, which avoids dividing by zero
                ' and leaves the stored Qty_Recieve_Package unchanged.
                If Ratio > 0 Then
                    Qty_Bal = DS.Tables("LTB").Rows(0).Item("Qty_Bal")
                    ' For example, Qty_Bal 24 with Ratio 12 gives 2, and Qty_Bal 25 with Ratio 12
                    ' gives about 2.0833. Fractions are kept because the result is a Double.
                    Qty_Recieve_Package = Qty_Bal / Ratio
                    strSQL = "   UPDATE tb_LocationBalance    "
                    ' The computed Double is placed directly into the SQL text rather than passed
                    ' as a parameter.
                    strSQL &= "  SET    Qty_Recieve_Package=" & Qty_Recieve_Package & " "
                    strSQL &= "  WHERE  LocationBalance_Index ='" & Replace(LocationBalance_Index, "'", "''") & "'  "
                    ' The UPDATE reuses SQLServerCommand and changes only CommandText, so it runs
                    ' on whatever connection and transaction the command holds after connectDB
                    ' returns.
                    connectDB()
                    With SQLServerCommand
                        .CommandText = strSQL
                        .ExecuteNonQuery()
                    End With
                End If
            End If
            ' Empties the "LTB" rows once the work is done. This runs whether or not a row was
            ' found or updated.
            DS.Tables("LTB").Clear()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
