' Reads withdraw and job-withdraw records, and splits a withdraw item's planned quantity across
' stock balance rows inside one SQL Server transaction. Advise_Product loads the item and deletes
' its current location rows. It then passes control to FIFO, LIFO or FEFO, which walk matching
' tb_LocationBalance rows in their own order and call Insert_WithdrawItemLocation once per slice.
' Insert_WithdrawItemLocation checks each slice against the balance, writes the location row and
' inserts or updates the tb_JobWithdraw header from the header object given to the constructor.
' All methods share the inherited command, adapter and DataSet, so each one resets parameters and
' clears its DataSet tables after use.
Imports System.Data.SqlClient
''' <summary>
''' Inherits connectDB, disconnectDB, Connection, SQLServerCommand, DataAdapter, DS and the EXEC
''' helpers from DBType_SQLServer. One instance holds one shared command and one DataSet, so calls
''' on the same instance must not overlap.
''' </summary>
Public Class JobWithdrawTransaction
    Inherits WMS_STD_Formula.DBType_SQLServer
#Region "Declare"

    ''' <summary>
    ''' Holds the rows of the most recent getJobWithdrawHeader, getWithdrawHeader or
    ''' getWithdrawItemLocationDetail call. Each of those calls replaces it. It starts as an empty
    ''' table, so reading DataTable before any query gives no rows.
    ''' </summary>
    Dim _dataTable As New DataTable
    Dim _scalarOutput As String

    ''' <summary>
    ''' Insert_WithdrawItemLocation sets this to the index it draws from Sy_AutoNumber just before
    ''' writing a row, so after a write it names the last row inserted. When the cap check returns
    ''' early, the previous value stays in place.
    ''' </summary>
    Private _WithdrawItemLocation_Index As String

    ''' <summary>
    ''' Set only when Insert_WithdrawItemLocation has to create a new tb_JobWithdraw row, so it
    ''' keeps the last header index generated on this instance.
    ''' </summary>
    Private _JobWithdraw_Index As String


    ''' <summary>
    ''' Raw SQL text placed after the balance filters in FIFO, LIFO and FEFO and before their ORDER
    ''' BY. A non-empty value therefore has to continue the WHERE clause, for example by starting
    ''' with AND. The empty default only adds a space.
    ''' </summary>
    Public specialCondition As String = ""

    ''' <summary>
    ''' Records the operation type passed to whichever constructor built the instance; all four
    ''' constructors set it.
    ''' </summary>
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Supplies JobWithdraw_No, JobWithdraw_Date, Ref_No1, Comment and the Str and Flo fields that
    ''' Insert_WithdrawItemLocation writes to tb_JobWithdraw. The first two constructors leave it as
    ''' a fresh default object, so with them the header is written from that object's defaults.
    ''' </summary>
    Private _objHeader As New tb_JobWithdraw
    Private _objItemCollection As List(Of tb_WithdrawItemLocation)
    Private _objItem As New tb_WithdrawItemLocation

    Private _newOrder_Index As String

#End Region


#Region "PROPERTY"
    ''' <summary>
    ''' Returns the table filled by the last reader method; callers read it after that method
    ''' returns, and the next reader call replaces it.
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

    ''' <summary>
    ''' Readable after Insert_WithdrawItemLocation, through Save_WithdrawItemLocation or an advise
    ''' run, to learn the index of the last location row written.
    ''' </summary>
    Public Property WithdrawItemLocation_Index() As String
        Get
            Return _WithdrawItemLocation_Index
        End Get
        Set(ByVal value As String)
            _WithdrawItemLocation_Index = value
        End Set
    End Property

    Private Property NewOrder_Index() As String
        Get
            Return _newOrder_Index
        End Get
        Set(ByVal value As String)
            _newOrder_Index = value
        End Set
    End Property
#End Region


#Region "CONTRUCTOR"
    ''' <summary>
    ''' Each constructor records the operation type. Only the overloads that take objHeader replace
    ''' the default header that later tb_JobWithdraw writes use.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Value As String)
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' Use this overload or the next one before Advise_Product or Save_WithdrawItemLocation when
    ''' the tb_JobWithdraw header must carry real values, because every inserted location row
    ''' rewrites the header from _objHeader.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objHeader As tb_JobWithdraw, ByVal objItemCollection As List(Of tb_WithdrawItemLocation))
        objStatus = Operation_Type
        _objHeader = objHeader
        _objItemCollection = objItemCollection
    End Sub
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objHeader As tb_JobWithdraw)
        objStatus = Operation_Type
        _objHeader = objHeader
    End Sub
#End Region

#Region "Datalayer With Header "
    ''' <summary>
    ''' getJobWithdrawHeader
    ''' </summary>
    ''' <param name="JobWithdraw_Index"></param>
    ''' <remarks></remarks>
    Public Sub getJobWithdrawHeader(ByVal JobWithdraw_Index As String)
        Dim strsql As String = ""
        Try
            ' Inner joins to ms_Customer and ms_DocumentType mean that a job withdraw with no
            ' matching customer or document type master returns no row at all, rather than a row
            ' with blank names.
            strsql = "     SELECT    tb_JobWithdraw.IsWithdraw_Owner, tb_JobWithdraw.JobWithdraw_Index, tb_JobWithdraw.JobWithdraw_No, tb_JobWithdraw.JobWithdraw_Date,  tb_JobWithdraw.Ref_No1, tb_JobWithdraw.Ref_No2, tb_JobWithdraw.Ref_No3, "
            strsql &= "              tb_JobWithdraw.Ref_No5, tb_JobWithdraw.Ref_No4, tb_JobWithdraw.Customer_Index,  "
            strsql &= "            tb_JobWithdraw.DocumentType_Index, tb_JobWithdraw.Status, tb_JobWithdraw.Str1, tb_JobWithdraw.Comment, tb_JobWithdraw.Str2, tb_JobWithdraw.Str3, tb_JobWithdraw.Str4, tb_JobWithdraw.Str5, "
            strsql &= "          tb_JobWithdraw.Flo1, tb_JobWithdraw.Flo2, tb_JobWithdraw.Flo3, tb_JobWithdraw.Flo4, tb_JobWithdraw.Flo5, "
            strsql &= "            tb_JobWithdraw.add_by, ms_Customer.Title, ms_Customer.Customer_Name, ms_DocumentType.Description AS DocumentType "
            strsql &= " FROM         tb_JobWithdraw INNER JOIN "
            strsql &= "       ms_Customer ON tb_JobWithdraw.Customer_Index = ms_Customer.Customer_Index INNER JOIN "
            strsql &= "         ms_DocumentType ON tb_JobWithdraw.DocumentType_Index = ms_DocumentType.DocumentType_Index "
            strsql &= "     WHERE     tb_JobWithdraw.JobWithdraw_Index =@JobWithdraw_Index"
            SetSQLString = strsql

            ' SetSQLString is assigned before the connection opens and the parameter is added
            ' after it. The query runs only at EXEC_DataAdapter, and Finally closes the connection
            ' whether or not the query throws.
            connectDB()

            With SQLServerCommand
                .Parameters.Clear()
                ' A Nothing index is sent as an empty string rather than DBNull, so the parameter
                ' always carries a value.
                .Parameters.Add("@JobWithdraw_Index", SqlDbType.VarChar).Value = If(JobWithdraw_Index, "")
            End With

            EXEC_DataAdapter()
            ' Storing the adapter result in _dataTable is this method's only output; the caller
            ' reads it through the DataTable property.
            _dataTable = GetDataTable

        Catch ex As Exception
            ' Rethrowing inside Try still lets Finally close the connection before the exception
            ' reaches the caller.
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    Public Sub getWithdrawHeader(ByVal Withdraw_Index As String)
        Dim strsql As String = ""
        Try
            ' Reads only Withdraw_No for one withdraw. Like the other readers, it overwrites
            ' whatever _dataTable held before.
            strsql = "    select  Withdraw_No" & _
                     " from tb_Withdraw"
            strsql &= " WHERE     Withdraw_Index =@Withdraw_Index"
            SetSQLString = strsql

            connectDB()

            With SQLServerCommand
                .Parameters.Clear()
                ' A Nothing index is sent as an empty string, the same rule the other readers use.
                .Parameters.Add("@Withdraw_Index", SqlDbType.VarChar).Value = If(Withdraw_Index, "")
            End With

            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    Public Sub getWithdrawItemLocationDetail(ByVal Withdraw_Index As String)
        Dim strsql As String = ""
        Dim strsqlWhere As String = ""
        Try
            ' Lists every allocated location row for one withdraw across all of its items,
            ' together with SKU, product, location, item status and package details.
            strsql = " SELECT    tb_WithdrawItemLocation.Tag_No,tb_WithdrawItemLocation.Location_Index,ms_Location.Location_Alias,tb_WithdrawItemLocation.LocationBalance_Index,tb_WithdrawItemLocation.Serial_No,tb_WithdrawItemLocation.WithdrawItemLocation_Index,tb_WithdrawItemLocation.JobWithdraw_Index,tb_WithdrawItemLocation.Withdraw_Index,tb_WithdrawItemLocation.WithdrawItem_Index,tb_WithdrawItemLocation.Order_Index, tb_WithdrawItemLocation.Sku_Index,ms_SKU.Sku_Id , tb_WithdrawItemLocation.PLot, "
            strsql &= "          tb_WithdrawItemLocation.ItemStatus_Index, tb_WithdrawItemLocation.Qty,  tb_WithdrawItemLocation.Total_Qty,"
            strsql &= "          tb_WithdrawItemLocation.Weight, tb_WithdrawItemLocation.Volume, tb_WithdrawItemLocation.Serial_No,  "
            strsql &= "          ms_Product.Product_Name_th,ms_SKU.Str1 AS SKU_Description,ms_ItemStatus.Description  as ItemStatus_Description, "
            ' PackageSKU comes from the SKU's own package in ms_SKU, while PackageWithdraw is
            ' formatted by udf_Show_PackageItem from the row's Package_Index. The two can differ
            ' when a row was allocated in another package.
            strsql &= "          ms_Package.Description AS PackageSKU ,tb_WithdrawItemLocation.Package_Index ,dbo.udf_Show_PackageItem(tb_WithdrawItemLocation.Sku_Index, tb_WithdrawItemLocation.Package_Index) AS PackageWithdraw "
            strsql &= "     FROM tb_WithdrawItemLocation INNER JOIN  "
            strsql &= "            ms_SKU ON tb_WithdrawItemLocation.Sku_Index = ms_SKU.Sku_Index INNER JOIN "
            strsql &= "            ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index  INNER JOIN  "
            strsql &= "            ms_Location ON tb_WithdrawItemLocation.Location_Index =ms_Location.Location_Index INNER JOIN "
            ' ItemStatus is a LEFT JOIN, so rows with no matching status still appear with a null
            ' description. The other joins are inner, so a row whose SKU, product, location or SKU
            ' package master is missing drops out.
            strsql &= "            ms_Package ON ms_SKU.Package_Index=ms_Package.Package_Index LEFT JOIN "
            strsql &= "            ms_ItemStatus ON  tb_WithdrawItemLocation.ItemStatus_Index = ms_ItemStatus.ItemStatus_Index "

            ' The filter is kept in its own string and appended last, after all the joins.
            strsqlWhere = "  WHERE tb_WithdrawItemLocation.Withdraw_Index =@Withdraw_Index "
            strsql &= strsqlWhere

            SetSQLString = strsql

            connectDB()

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Withdraw_Index", SqlDbType.VarChar).Value = If(Withdraw_Index, "")
            End With

            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            ' The connection is closed in Finally on both success and failure, so each reader call
            ' opens and releases its own connection.
            disconnectDB()
        End Try
    End Sub

#End Region

#Region "Advise"
    ''' <summary>
    ''' Rebuilds the allocation for one withdraw item inside one transaction: it reads the item,
    ''' deletes its current tb_WithdrawItemLocation rows and advises Plan_Total_Qty again with the
    ''' chosen rule. A failure anywhere rolls back and leaves the old rows in place. Only "FIFO",
    ''' "LIFO" and "FEFO" lead to advising; any other value deletes the rows and commits with
    ''' nothing allocated again.
    ''' </summary>
    Public Sub Advise_Product(ByVal HowtoWitdraw As String, ByVal WithdrawItem_Index As String)
        Dim myTrans As SqlTransaction
        Dim strsql As String = ""
        ' connectDB and BeginTransaction sit outside Try, so if either throws there is no
        ' transaction to roll back and the exception goes straight to the caller.
        connectDB()
        myTrans = Connection.BeginTransaction
        ' The shared command is bound to the transaction before any statement runs. ADO.NET
        ' rejects a command on a connection that has a pending local transaction unless the
        ' command carries that transaction.
        SQLServerCommand.Transaction = myTrans

        Try
            ' ''Get Data
            strsql = "  SELECT tb_Withdraw.Customer_Index, W.WithdrawItem_Index,W.Withdraw_Index,W.Sku_Index,W.PLot,W.ItemStatus_Index,W.Serial_No,W.Plan_Qty,W.Plan_Total_Qty,W.Qty,Ratio,W.Total_Qty,W.Weight,W.Volume,W.Str1,W.Str2,W.Str3,W.Str4,W.Str5,W.Flo1,W.Flo2,W.Flo3,W.Flo4,W.Flo5,W.Status, "
            strsql &= " W.Package_Index as Withdraw_Package_Index, SKU.Package_Index as Sku_Package_Index "
            strsql &= " FROM  tb_WithdrawItem W  INNER JOIN  "
            strsql &= "       tb_Withdraw ON W.Withdraw_Index =tb_Withdraw.Withdraw_Index INNER JOIN "
            strsql &= "       ms_SKU SKU ON W.Sku_Index=SKU.Sku_Index "
            strsql &= " WHERE W.WithdrawItem_Index=@WithdrawItem_Index"

            With SQLServerCommand
                .Connection = Connection
                .Transaction = myTrans
                .CommandText = strsql
                .Parameters.Clear()
                .Parameters.Add("@WithdrawItem_Index", SqlDbType.VarChar).Value = If(WithdrawItem_Index, "")
            End With

            ' The adapter reuses the shared command as its select command, so it sees the
            ' parameter just added. Its transaction is set again so the Fill runs inside myTrans.
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans

            Dim Customer_Index As String
            Dim WithdrawItem_IndexFromDT As String
            Dim Withdraw_Index As String
            Dim Sku_Index As String
            Dim PLot As String
            Dim ItemStatus_Index As String
            Dim Plan_Qty As Double
            Dim Plan_Total_Qty As Double
            Dim Weight As Double
            Dim Volume As Double
            Dim Withdraw_Package_Index As String
            Dim Sku_Package_Index As String


            ' Fill adds rows into the named DataSet table, which is why the table is cleared
            ' before commit. Only Rows(0) is read, and nothing is deleted or advised when no row
            ' comes back.
            DataAdapter.Fill(DS, "tb_WithdrawItem")
            If DS.Tables("tb_WithdrawItem").Rows.Count <> 0 Then
                Customer_Index = DS.Tables("tb_WithdrawItem").Rows(0).Item("Customer_Index").ToString
                WithdrawItem_IndexFromDT = DS.Tables("tb_WithdrawItem").Rows(0).Item("WithdrawItem_Index").ToString
                Withdraw_Index = DS.Tables("tb_WithdrawItem").Rows(0).Item("Withdraw_Index").ToString
                Sku_Index = DS.Tables("tb_WithdrawItem").Rows(0).Item("Sku_Index").ToString
                PLot = DS.Tables("tb_WithdrawItem").Rows(0).Item("PLot").ToString
                ItemStatus_Index = DS.Tables("tb_WithdrawItem").Rows(0).Item("ItemStatus_Index").ToString
                ' Val turns a null column, which ToString gives as an empty string, into 0.
                ' Plan_Total_Qty becomes the amount matched against Qty_Bal, and Plan_Qty the
                ' package count drawn down beside it.
                Plan_Total_Qty = Val(DS.Tables("tb_WithdrawItem").Rows(0).Item("Plan_Total_Qty").ToString)
                Weight = Val(DS.Tables("tb_WithdrawItem").Rows(0).Item("Weight").ToString)
                Volume = Val(DS.Tables("tb_WithdrawItem").Rows(0).Item("Volume").ToString)
                Withdraw_Package_Index = DS.Tables("tb_WithdrawItem").Rows(0).Item("Withdraw_Package_Index").ToString
                Sku_Package_Index = DS.Tables("tb_WithdrawItem").Rows(0).Item("Sku_Package_Index").ToString
                Plan_Qty = Val(DS.Tables("tb_WithdrawItem").Rows(0).Item("Plan_Qty").ToString)


                'Delete Old Data 
                strsql = "DELETE FROM tb_WithdrawItemLocation "
                ' Deleting first makes the advise repeatable. The sums that
                ' Insert_WithdrawItemLocation reads for this item start from zero inside the
                ' transaction, so running Advise_Product again replaces the allocation instead of
                ' adding to it.
                strsql &= " WHERE WithdrawItem_Index=@WithdrawItem_Index "
                With SQLServerCommand
                    .Parameters.Clear()
                    ' Uses the index read back from the row rather than the argument, so the
                    ' delete targets exactly the item that was found.
                    .Parameters.Add("@WithdrawItem_Index", SqlDbType.VarChar).Value = WithdrawItem_IndexFromDT
                End With
                SetSQLString = strsql
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()

                'Advise

                Select Case HowtoWitdraw
                    ' Every rule gets the same arguments: Plan_Qty goes in as Withdraw_Qty,
                    ' Plan_Total_Qty as Withdraw_Total_Qty, and the item's weight, volume and both
                    ' package indexes follow.
                    Case "FIFO"
                        FIFO(myTrans, "FIFO", Customer_Index, Withdraw_Index, WithdrawItem_IndexFromDT, Sku_Index, PLot, ItemStatus_Index, Plan_Qty, Plan_Total_Qty, Weight, Volume, Withdraw_Package_Index, Sku_Package_Index)

                    Case "LIFO"
                        LIFO(myTrans, "LIFO", Customer_Index, Withdraw_Index, WithdrawItem_IndexFromDT, Sku_Index, PLot, ItemStatus_Index, Plan_Qty, Plan_Total_Qty, Weight, Volume, Withdraw_Package_Index, Sku_Package_Index)

                    Case "FEFO"
                        FEFO(myTrans, "FEFO", Customer_Index, Withdraw_Index, WithdrawItem_IndexFromDT, Sku_Index, PLot, ItemStatus_Index, Plan_Qty, Plan_Total_Qty, Weight, Volume, Withdraw_Package_Index, Sku_Package_Index)
                End Select


            End If
            ' Clearing here keeps a later Advise_Product on this instance from reading this item's
            ' row as Rows(0), because the next Fill would otherwise add after it.
            DS.Tables("tb_WithdrawItem").Clear()

            ' Commit happens only after the rule has written every slice. The Rollback in Catch
            ' undoes the delete and all slices together.
            myTrans.Commit()
        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Takes the oldest stock first. It selects the customer's balance rows for the SKU, PLot and
    ''' item status with Qty_Bal above zero, sorted by order date ascending. It takes whole balances
    ''' while the remainder covers them, then takes only the remainder from the next row. myTrans is
    ''' only used to bind commands here; Advise_Product commits or rolls back.
    ''' </summary>
    Private Sub FIFO(ByRef myTrans As SqlTransaction, ByVal HowtoWithdraw As String, ByVal Customer_Index As String, ByVal Wihtdraw_Index As String, ByVal WithdrawItem_Index As String, ByVal Sku_Index As String,
                     ByVal PLot As String, ByVal ItemStatus_Index As String, ByVal Withdraw_Qty As Double, ByVal Withdraw_Total_Qty As Double, ByVal Withdraw_Weight As Double, ByVal Withdraw_Volume As Double, ByVal Withdraw_Package_Index As String, Sku_Package_Index As String)
        Dim strsql As String = ""
        Dim strsqlWhere As String = ""
        Dim strorderby As String = ""

        Dim Bal_Qty As Double = 0
        Dim Weight_Bal As Double = 0
        Dim Volume_Bal As Double = 0
        Dim LocationBalance_Index As String = ""
        Dim Order_Index As String = ""
        Dim Tag_No As String = ""
        Dim Lot_No As String = ""
        Dim Location_Index As String = ""
        Dim Serial_No As String = ""
        Dim Qty_Recieve_Package As Double = 0

        Try
            ' When the withdraw package equals the SKU's own package, balances in any package
            ' qualify. Otherwise only balances held in the withdraw package with a positive
            ' Qty_Recieve_Package are eligible. Both sides are trimmed, so padded indexes still
            ' compare equal.
            If Withdraw_Package_Index.Trim.ToString = Sku_Package_Index.Trim.ToString Then 'Case Same Package
                strsql = "   SELECT tb_LocationBalance.LocationBalance_Index, tb_LocationBalance.Location_Index, tb_LocationBalance.Tag_No, tb_LocationBalance.Sku_Index,  "
                strsql &= "         tb_LocationBalance.Order_Index, tb_LocationBalance.OrderItem_Index, tb_LocationBalance.Lot_No, tb_LocationBalance.PLot,  "
                strsql &= "         tb_LocationBalance.ItemStatus_Index, tb_LocationBalance.Serial_No, tb_LocationBalance.Qty_Bal, tb_LocationBalance.Weight_Bal,  "
                strsql &= "         tb_LocationBalance.Volume_Bal, tb_LocationBalance.PalletType_Index, tb_LocationBalance.Pallet_Qty, tb_Order.Order_Date,  "
                strsql &= "         tb_Order.Customer_Index, tb_Order.Supplier_Index, tb_Order.Department_Index, tb_Order.DocumentType_Index, tb_OrderItem.IsMfg_Date,  "
                strsql &= "         tb_OrderItem.Mfg_Date, tb_OrderItem.IsExp_Date, tb_OrderItem.Exp_date, "
                strsql &= "         tb_LocationBalance.Qty_Recieve_Package "
                strsql &= "  FROM   tb_LocationBalance INNER JOIN "
                strsql &= "     tb_OrderItem ON tb_LocationBalance.OrderItem_Index = tb_OrderItem.OrderItem_Index INNER JOIN "
                strsql &= "     tb_Order ON tb_LocationBalance.Order_Index = tb_Order.Order_Index INNER JOIN "
                strsql &= "     ms_Location ON tb_LocationBalance.Location_Index = ms_Location.Location_Index "
                ' Balances are matched to the customer through tb_Order.Customer_Index, the order
                ' that received them. specialCondition is appended right after these conditions.
                strsqlWhere = " WHERE  tb_LocationBalance.Qty_Bal >0 AND tb_Order.Customer_Index =@Customer_Index AND tb_LocationBalance.Sku_Index=@Sku_Index AND tb_LocationBalance.PLot=@PLot AND tb_LocationBalance.ItemStatus_Index=@ItemStatus_Index "
                strsqlWhere &= " " & specialCondition

                ' Ties on Order_Date have no defined order, so two balances from the same date may
                ' be used in either order.
                strorderby = " ORDER BY tb_Order.Order_Date  ASC "
                strsql &= strsqlWhere & strorderby

            Else ' Other Packages

                strsql = "   SELECT tb_LocationBalance.LocationBalance_Index, tb_LocationBalance.Location_Index, tb_LocationBalance.Tag_No, tb_LocationBalance.Sku_Index,  "
                strsql &= "         tb_LocationBalance.Order_Index, tb_LocationBalance.OrderItem_Index, tb_LocationBalance.Lot_No, tb_LocationBalance.PLot,  "
                strsql &= "         tb_LocationBalance.ItemStatus_Index, tb_LocationBalance.Serial_No, tb_LocationBalance.Qty_Bal, tb_LocationBalance.Weight_Bal,  "
                strsql &= "         tb_LocationBalance.Volume_Bal, tb_LocationBalance.PalletType_Index, tb_LocationBalance.Pallet_Qty, tb_Order.Order_Date,  "
                strsql &= "         tb_Order.Customer_Index, tb_Order.Supplier_Index, tb_Order.Department_Index, tb_Order.DocumentType_Index, tb_OrderItem.IsMfg_Date,  "
                strsql &= "         tb_OrderItem.Mfg_Date, tb_OrderItem.IsExp_Date, tb_OrderItem.Exp_date, "
                strsql &= "         tb_LocationBalance.Qty_Recieve_Package "
                strsql &= "  FROM   tb_LocationBalance INNER JOIN "
                strsql &= "     tb_OrderItem ON tb_LocationBalance.OrderItem_Index = tb_OrderItem.OrderItem_Index INNER JOIN "
                strsql &= "     tb_Order ON tb_LocationBalance.Order_Index = tb_Order.Order_Index INNER JOIN "
                strsql &= "     ms_Location ON tb_LocationBalance.Location_Index = ms_Location.Location_Index "
                strsqlWhere = " WHERE tb_LocationBalance.Qty_Bal >0 AND tb_LocationBalance.Qty_Recieve_Package>0 AND tb_Order.Customer_Index =@Customer_Index AND  tb_LocationBalance.Sku_Index=@Sku_Index AND tb_LocationBalance.PLot=@PLot AND tb_LocationBalance.ItemStatus_Index=@ItemStatus_Index AND tb_LocationBalance.Package_Index=@Package_Index"
                strsqlWhere &= " " & specialCondition

                strorderby = " ORDER BY tb_Order.Order_Date  ASC "
                strsql &= strsqlWhere & strorderby

            End If

            With SQLServerCommand
                .Connection = Connection
                .Transaction = myTrans
                .CommandText = strsql
                .Parameters.Clear()
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar).Value = Sku_Index
                .Parameters.Add("@PLot", SqlDbType.NVarChar).Value = PLot
                .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar).Value = ItemStatus_Index
                ' @Package_Index is added for both query shapes; only the other-package query
                ' refers to it.
                .Parameters.Add("@Package_Index", SqlDbType.VarChar).Value = Withdraw_Package_Index
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans


            ' The table name tb_LocationBalance is shared with LIFO and FEFO, so each rule clears
            ' it when done to leave the next Fill empty.
            DataAdapter.Fill(DS, "tb_LocationBalance")
            If DS.Tables("tb_LocationBalance").Rows.Count > 0 Then
                For i As Integer = 0 To DS.Tables("tb_LocationBalance").Rows.Count - 1
                    ' Val maps null balance columns to 0. A row with null Weight_Bal or Volume_Bal
                    ' still gives its quantity, with zero weight or volume.
                    Bal_Qty = Val(DS.Tables("tb_LocationBalance").Rows(i).Item("Qty_Bal").ToString)
                    Weight_Bal = Val(DS.Tables("tb_LocationBalance").Rows(i).Item("Weight_Bal").ToString)
                    Volume_Bal = Val(DS.Tables("tb_LocationBalance").Rows(i).Item("Volume_Bal").ToString)
                    Qty_Recieve_Package = Val(DS.Tables("tb_LocationBalance").Rows(i).Item("Qty_Recieve_Package").ToString)


                    LocationBalance_Index = DS.Tables("tb_LocationBalance").Rows(i).Item("LocationBalance_Index").ToString
                    Order_Index = DS.Tables("tb_LocationBalance").Rows(i).Item("Order_Index").ToString
                    Lot_No = DS.Tables("tb_LocationBalance").Rows(i).Item("Lot_No").ToString
                    Tag_No = DS.Tables("tb_LocationBalance").Rows(i).Item("Tag_No").ToString
                    Location_Index = DS.Tables("tb_LocationBalance").Rows(i).Item("Location_Index").ToString
                    Serial_No = DS.Tables("tb_LocationBalance").Rows(i).Item("Serial_No").ToString
                    If Withdraw_Total_Qty > 0 Then
                        ' Example: 25 to allocate over balances of 10, 10 and 10 takes 10, then
                        ' 10, then 5 from the third row, and stops. A balance exactly equal to the
                        ' remainder is taken whole and leaves 0.
                        If Withdraw_Total_Qty >= Bal_Qty Then
                            '/ Insert Data To tb_WithdrawItem
                            Insert_WithdrawItemLocation(myTrans, Wihtdraw_Index, WithdrawItem_Index, LocationBalance_Index, Qty_Recieve_Package, Withdraw_Package_Index, Bal_Qty, Weight_Bal, Volume_Bal, Order_Index, Sku_Index, Lot_No, PLot, ItemStatus_Index, Tag_No, Location_Index, Serial_No)
                            ' The remainders shrink by what the balance row held: quantity by
                            ' Qty_Bal, weight and volume by the row's own figures, and the package
                            ' count by the row's Qty_Recieve_Package.
                            Withdraw_Total_Qty -= Bal_Qty
                            Withdraw_Weight -= Weight_Bal
                            Withdraw_Volume -= Volume_Bal
                            Withdraw_Qty -= Qty_Recieve_Package
                        Else
                            ''Update Process Withdraw
                            ' Send Data To Process Withdraw
                            Bal_Qty = Withdraw_Total_Qty
                            ' In the partial case, the slice's weight, volume and package count
                            ' are what remains of the withdraw's own figures, not a share of the
                            ' row. For example, a remainder of 5 with 1.5 left in weight writes 5
                            ' and 1.5, even if the row holds 10 and 3.
                            Weight_Bal = Withdraw_Weight
                            Volume_Bal = Withdraw_Volume
                            Qty_Recieve_Package = Withdraw_Qty
                            Insert_WithdrawItemLocation(myTrans, Wihtdraw_Index, WithdrawItem_Index, LocationBalance_Index, Qty_Recieve_Package, Withdraw_Package_Index, Bal_Qty, Weight_Bal, Volume_Bal, Order_Index, Sku_Index, Lot_No, PLot, ItemStatus_Index, Tag_No, Location_Index, Serial_No)
                            ' Zeroing the remainders here makes the exit check below end the loop.
                            Withdraw_Total_Qty = 0
                            Withdraw_Weight = 0
                            Withdraw_Volume = 0
                            Qty_Recieve_Package = 0
                        End If
                    End If
                    ' Stops at the first row that completes the request. If the rows run out
                    ' first, the loop ends with part of the quantity unallocated and no error is
                    ' raised.
                    If Withdraw_Total_Qty <= 0 Then
                        DS.Tables("tb_LocationBalance").Clear()
                        Exit For
                    End If
                Next
            End If
            ' Cleared on every path that reaches here, so the next Fill into tb_LocationBalance
            ' starts empty.
            DS.Tables("tb_LocationBalance").Clear()

        Catch ex As Exception
            ' Rethrown without a rollback, because Advise_Product owns the transaction and rolls
            ' it back.
            Throw ex

        End Try
    End Sub
    ''' <summary>
    ''' Same filters and slicing as FIFO, but balances are ordered by order date descending, so the
    ''' most recently received stock is taken first.
    ''' </summary>
    Private Sub LIFO(ByRef myTrans As SqlTransaction, ByVal HowtoWithdraw As String, ByVal Customer_Index As String, ByVal Wihtdraw_Index As String, ByVal WithdrawItem_Index As String, ByVal Sku_Index As String,
                     ByVal PLot As String, ByVal ItemStatus_Index As String, ByVal Withdraw_Qty As Double, ByVal Withdraw_Total_Qty As Double, ByVal Withdraw_Weight As Double, ByVal Withdraw_Volume As Double, ByVal Withdraw_Package_Index As String, Sku_Package_Index As String)
        Dim strsql As String = ""
        Dim strsqlWhere As String = ""
        Dim strorderby As String = ""

        Dim Bal_Qty As Double = 0
        Dim Weight_Bal As Double = 0
        Dim Volume_Bal As Double = 0
        Dim LocationBalance_Index As String = ""
        Dim Order_Index As String = ""
        Dim Tag_No As String = ""
        Dim Lot_No As String = ""
        Dim Location_Index As String = ""
        Dim Serial_No As String = ""
        Dim Qty_Recieve_Package As Double = 0

        Try
            ' The package rule matches FIFO: the same package means no package filter, and a
            ' different package limits the rows to balances held in it.
            If Withdraw_Package_Index.Trim.ToString = Sku_Package_Index.Trim.ToString Then 'Case Same Package
                strsql = "   SELECT tb_LocationBalance.LocationBalance_Index, tb_LocationBalance.Location_Index, tb_LocationBalance.Tag_No, tb_LocationBalance.Sku_Index,  "
                strsql &= "         tb_LocationBalance.Order_Index, tb_LocationBalance.OrderItem_Index, tb_LocationBalance.Lot_No, tb_LocationBalance.PLot,  "
                strsql &= "         tb_LocationBalance.ItemStatus_Index, tb_LocationBalance.Serial_No, tb_LocationBalance.Qty_Bal, tb_LocationBalance.Weight_Bal,  "
                strsql &= "         tb_LocationBalance.Volume_Bal, tb_LocationBalance.PalletType_Index, tb_LocationBalance.Pallet_Qty, tb_Order.Order_Date,  "
                strsql &= "         tb_Order.Customer_Index, tb_Order.Supplier_Index, tb_Order.Department_Index, tb_Order.DocumentType_Index, tb_OrderItem.IsMfg_Date,  "
                strsql &= "         tb_OrderItem.Mfg_Date, tb_OrderItem.IsExp_Date, tb_OrderItem.Exp_date ,"
                strsql &= "         tb_LocationBalance.Qty_Recieve_Package "
                strsql &= "  FROM   tb_LocationBalance INNER JOIN "
                strsql &= "     tb_OrderItem ON tb_LocationBalance.OrderItem_Index = tb_OrderItem.OrderItem_Index INNER JOIN "
                strsql &= "     tb_Order ON tb_LocationBalance.Order_Index = tb_Order.Order_Index INNER JOIN "
                strsql &= "     ms_Location ON tb_LocationBalance.Location_Index = ms_Location.Location_Index "
                strsqlWhere = " WHERE tb_LocationBalance.Qty_Bal >0 AND  tb_Order.Customer_Index =@Customer_Index AND tb_LocationBalance.Sku_Index=@Sku_Index AND tb_LocationBalance.PLot=@PLot AND tb_LocationBalance.ItemStatus_Index=@ItemStatus_Index "
                strsqlWhere &= " " & specialCondition

                ' DESC is the only difference from FIFO's query. Example: a request of 10 against
                ' a newest balance of 8 and a next-newest of 5 takes 8, then 2.
                strorderby = " ORDER BY tb_Order.Order_Date  DESC "
                strsql &= strsqlWhere & strorderby

            Else ' Other Packages

                strsql = "   SELECT tb_LocationBalance.LocationBalance_Index, tb_LocationBalance.Location_Index, tb_LocationBalance.Tag_No, tb_LocationBalance.Sku_Index,  "
                strsql &= "         tb_LocationBalance.Order_Index, tb_LocationBalance.OrderItem_Index, tb_LocationBalance.Lot_No, tb_LocationBalance.PLot,  "
                strsql &= "         tb_LocationBalance.ItemStatus_Index, tb_LocationBalance.Serial_No, tb_LocationBalance.Qty_Bal, tb_LocationBalance.Weight_Bal,  "
                strsql &= "         tb_LocationBalance.Volume_Bal, tb_LocationBalance.PalletType_Index, tb_LocationBalance.Pallet_Qty, tb_Order.Order_Date,  "
                strsql &= "         tb_Order.Customer_Index, tb_Order.Supplier_Index, tb_Order.Department_Index, tb_Order.DocumentType_Index, tb_OrderItem.IsMfg_Date,  "
                strsql &= "         tb_OrderItem.Mfg_Date, tb_OrderItem.IsExp_Date, tb_OrderItem.Exp_date ,"
                strsql &= "         tb_LocationBalance.Qty_Recieve_Package "
                strsql &= "  FROM   tb_LocationBalance INNER JOIN "
                strsql &= "     tb_OrderItem ON tb_LocationBalance.OrderItem_Index = tb_OrderItem.OrderItem_Index INNER JOIN "
                strsql &= "     tb_Order ON tb_LocationBalance.Order_Index = tb_Order.Order_Index INNER JOIN "
                strsql &= "     ms_Location ON tb_LocationBalance.Location_Index = ms_Location.Location_Index "
                strsqlWhere = " WHERE tb_LocationBalance.Qty_Bal >0 AND tb_LocationBalance.Qty_Recieve_Package>0 AND tb_Order.Customer_Index =@Customer_Index AND  tb_LocationBalance.Sku_Index=@Sku_Index AND tb_LocationBalance.PLot=@PLot AND tb_LocationBalance.ItemStatus_Index=@ItemStatus_Index AND tb_LocationBalance.Package_Index=@Package_Index "
                strsqlWhere &= " " & specialCondition

                strorderby = " ORDER BY tb_Order.Order_Date  DESC "
                strsql &= strsqlWhere & strorderby

            End If

            With SQLServerCommand
                .Connection = Connection
                .Transaction = myTrans
                .CommandText = strsql
                .Parameters.Clear()
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar).Value = Sku_Index
                .Parameters.Add("@PLot", SqlDbType.NVarChar).Value = PLot
                .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar).Value = ItemStatus_Index
                ' The parameter set is identical to FIFO's, including @Package_Index, which only
                ' the other-package query uses.
                .Parameters.Add("@Package_Index", SqlDbType.VarChar).Value = Withdraw_Package_Index
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans


            DataAdapter.Fill(DS, "tb_LocationBalance")
            If DS.Tables("tb_LocationBalance").Rows.Count > 0 Then
                For i As Integer = 0 To DS.Tables("tb_LocationBalance").Rows.Count - 1
                    Bal_Qty = Val(DS.Tables("tb_LocationBalance").Rows(i).Item("Qty_Bal").ToString)
                    Weight_Bal = Val(DS.Tables("tb_LocationBalance").Rows(i).Item("Weight_Bal").ToString)
                    Volume_Bal = Val(DS.Tables("tb_LocationBalance").Rows(i).Item("Volume_Bal").ToString)

                    LocationBalance_Index = DS.Tables("tb_LocationBalance").Rows(i).Item("LocationBalance_Index").ToString
                    Order_Index = DS.Tables("tb_LocationBalance").Rows(i).Item("Order_Index").ToString
                    Lot_No = DS.Tables("tb_LocationBalance").Rows(i).Item("Lot_No").ToString
                    Tag_No = DS.Tables("tb_LocationBalance").Rows(i).Item("Tag_No").ToString
                    Location_Index = DS.Tables("tb_LocationBalance").Rows(i).Item("Location_Index").ToString
                    Serial_No = DS.Tables("tb_LocationBalance").Rows(i).Item("Serial_No").ToString
                    ' Here Qty_Recieve_Package is read after the identifiers. The order of these
                    ' reads does not change the result.
                    Qty_Recieve_Package = Val(DS.Tables("tb_LocationBalance").Rows(i).Item("Qty_Recieve_Package").ToString)

                    If Withdraw_Total_Qty > 0 Then
                        ' A balance that fits within the remainder is written in full with its own
                        ' package count, weight and volume.
                        If Withdraw_Total_Qty >= Bal_Qty Then
                            '/ Insert Data To tb_WithdrawItem
                            Insert_WithdrawItemLocation(myTrans, Wihtdraw_Index, WithdrawItem_Index, LocationBalance_Index, Qty_Recieve_Package, Withdraw_Package_Index, Bal_Qty, Weight_Bal, Volume_Bal, Order_Index, Sku_Index, Lot_No, PLot, ItemStatus_Index, Tag_No, Location_Index, Serial_No)
                            Withdraw_Total_Qty -= Bal_Qty
                            Withdraw_Weight -= Weight_Bal
                            Withdraw_Volume -= Volume_Bal
                            Withdraw_Qty -= Qty_Recieve_Package
                        Else
                            ''Update Process Withdraw
                            ' Send Data To Process Withdraw
                            Bal_Qty = Withdraw_Total_Qty
                            ' As in FIFO, the final partial slice takes the withdraw's remaining
                            ' weight, volume and package count rather than the balance row's.
                            Weight_Bal = Withdraw_Weight
                            Volume_Bal = Withdraw_Volume
                            Qty_Recieve_Package = Withdraw_Qty
                            Insert_WithdrawItemLocation(myTrans, Wihtdraw_Index, WithdrawItem_Index, LocationBalance_Index, Qty_Recieve_Package, Withdraw_Package_Index, Bal_Qty, Weight_Bal, Volume_Bal, Order_Index, Sku_Index, Lot_No, PLot, ItemStatus_Index, Tag_No, Location_Index, Serial_No)
                            Withdraw_Total_Qty = 0
                            Withdraw_Weight = 0
                            Withdraw_Volume = 0
                            Qty_Recieve_Package = 0
                        End If
                    End If
                    ' Exits once the request is covered. Running out of rows leaves the remainder
                    ' unallocated without an error.
                    If Withdraw_Total_Qty <= 0 Then
                        DS.Tables("tb_LocationBalance").Clear()
                        Exit For
                    End If
                Next
            End If
            ' Cleared so FIFO, LIFO or FEFO on a later call starts with an empty
            ' tb_LocationBalance table.
            DS.Tables("tb_LocationBalance").Clear()

        Catch ex As Exception
            Throw ex

        End Try
    End Sub
    ''' <summary>
    ''' Takes stock that expires first. Filters and slicing are the same as FIFO, but balances are
    ''' ordered by expiry date, then manufacture date, then order date, then smallest balance.
    ''' </summary>
    Private Sub FEFO(ByRef myTrans As SqlTransaction, ByVal HowtoWithdraw As String, ByVal Customer_Index As String, ByVal Wihtdraw_Index As String, ByVal WithdrawItem_Index As String, ByVal Sku_Index As String,
                     ByVal PLot As String, ByVal ItemStatus_Index As String, ByVal Withdraw_Qty As Double, ByVal Withdraw_Total_Qty As Double, ByVal Withdraw_Weight As Double, ByVal Withdraw_Volume As Double, ByVal Withdraw_Package_Index As String, Sku_Package_Index As String)
        Dim strsql As String = ""
        Dim strsqlWhere As String = ""
        Dim strorderby As String = ""

        Dim Bal_Qty As Double = 0
        Dim Weight_Bal As Double = 0
        Dim Volume_Bal As Double = 0
        Dim LocationBalance_Index As String = ""
        Dim Order_Index As String = ""
        Dim Tag_No As String = ""
        Dim Lot_No As String = ""
        Dim Location_Index As String = ""
        Dim Serial_No As String = ""
        Dim Qty_Recieve_Package As Double = 0

        Try
            If Withdraw_Package_Index.Trim.ToString = Sku_Package_Index.Trim.ToString Then 'Case Same Package
                strsql = "   SELECT tb_LocationBalance.LocationBalance_Index, tb_LocationBalance.Location_Index, tb_LocationBalance.Tag_No, tb_LocationBalance.Sku_Index,  "
                strsql &= "         tb_LocationBalance.Order_Index, tb_LocationBalance.OrderItem_Index, tb_LocationBalance.Lot_No, tb_LocationBalance.PLot,  "
                strsql &= "         tb_LocationBalance.ItemStatus_Index, tb_LocationBalance.Serial_No, tb_LocationBalance.Qty_Bal, tb_LocationBalance.Weight_Bal,  "
                strsql &= "         tb_LocationBalance.Volume_Bal, tb_LocationBalance.PalletType_Index, tb_LocationBalance.Pallet_Qty, tb_Order.Order_Date,  "
                strsql &= "         tb_Order.Customer_Index, tb_Order.Supplier_Index, tb_Order.Department_Index, tb_Order.DocumentType_Index, tb_OrderItem.IsMfg_Date,  "
                strsql &= "         tb_OrderItem.Mfg_Date, tb_OrderItem.IsExp_Date, tb_OrderItem.Exp_date ,"
                strsql &= "                    tb_LocationBalance.Qty_Recieve_Package "
                strsql &= "  FROM   tb_LocationBalance INNER JOIN "
                strsql &= "     tb_OrderItem ON tb_LocationBalance.OrderItem_Index = tb_OrderItem.OrderItem_Index INNER JOIN "
                strsql &= "     tb_Order ON tb_LocationBalance.Order_Index = tb_Order.Order_Index INNER JOIN "
                strsql &= "     ms_Location ON tb_LocationBalance.Location_Index = ms_Location.Location_Index "
                strsqlWhere = " WHERE tb_LocationBalance.Qty_Bal >0 AND tb_Order.Customer_Index =@Customer_Index AND  tb_LocationBalance.Sku_Index=@Sku_Index AND tb_LocationBalance.PLot=@PLot AND tb_LocationBalance.ItemStatus_Index=@ItemStatus_Index "
                strsqlWhere &= " " & specialCondition

                ' All four keys sort ascending, since ascending is the default and ASC is written
                ' only on the last. In SQL Server, null Exp_date or Mfg_Date values sort before
                ' any date, so balances without dates are taken first. Qty_Bal last puts smaller
                ' balances first among otherwise equal rows.
                strorderby = " ORDER BY tb_OrderItem.Exp_date ,tb_OrderItem.Mfg_Date,tb_Order.Order_Date,tb_LocationBalance.Qty_Bal  ASC "
                strsql &= strsqlWhere & strorderby

            Else ' Other Packages

                strsql = "   SELECT tb_LocationBalance.LocationBalance_Index, tb_LocationBalance.Location_Index, tb_LocationBalance.Tag_No, tb_LocationBalance.Sku_Index,  "
                strsql &= "         tb_LocationBalance.Order_Index, tb_LocationBalance.OrderItem_Index, tb_LocationBalance.Lot_No, tb_LocationBalance.PLot,  "
                strsql &= "         tb_LocationBalance.ItemStatus_Index, tb_LocationBalance.Serial_No, tb_LocationBalance.Qty_Bal, tb_LocationBalance.Weight_Bal,  "
                strsql &= "         tb_LocationBalance.Volume_Bal, tb_LocationBalance.PalletType_Index, tb_LocationBalance.Pallet_Qty, tb_Order.Order_Date,  "
                strsql &= "         tb_Order.Customer_Index, tb_Order.Supplier_Index, tb_Order.Department_Index, tb_Order.DocumentType_Index, tb_OrderItem.IsMfg_Date,  "
                strsql &= "         tb_OrderItem.Mfg_Date, tb_OrderItem.IsExp_Date, tb_OrderItem.Exp_date ,"
                strsql &= "         tb_LocationBalance.Qty_Recieve_Package "
                strsql &= "  FROM   tb_LocationBalance INNER JOIN "
                strsql &= "     tb_OrderItem ON tb_LocationBalance.OrderItem_Index = tb_OrderItem.OrderItem_Index INNER JOIN "
                strsql &= "     tb_Order ON tb_LocationBalance.Order_Index = tb_Order.Order_Index INNER JOIN "
                strsql &= "     ms_Location ON tb_LocationBalance.Location_Index = ms_Location.Location_Index "
                strsqlWhere = " WHERE tb_LocationBalance.Qty_Bal >0 AND tb_LocationBalance.Qty_Recieve_Package>0  AND tb_Order.Customer_Index =@Customer_Index AND  tb_LocationBalance.Sku_Index=@Sku_Index AND tb_LocationBalance.PLot=@PLot AND tb_LocationBalance.ItemStatus_Index=@ItemStatus_Index AND tb_LocationBalance.Package_Index=@Package_Index "
                strsqlWhere &= " " & specialCondition

                ' Both query shapes use the same ordering, so the package rule only narrows the
                ' rows and never reorders them.
                strorderby = " ORDER BY tb_OrderItem.Exp_date ,tb_OrderItem.Mfg_Date,tb_Order.Order_Date,tb_LocationBalance.Qty_Bal  ASC "
                strsql &= strsqlWhere & strorderby

            End If
            With SQLServerCommand
                .Connection = Connection
                .Transaction = myTrans
                .CommandText = strsql
                .Parameters.Clear()
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar).Value = Sku_Index
                .Parameters.Add("@PLot", SqlDbType.NVarChar).Value = PLot
                .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar).Value = ItemStatus_Index
                .Parameters.Add("@Package_Index", SqlDbType.VarChar).Value = Withdraw_Package_Index
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans


            DataAdapter.Fill(DS, "tb_LocationBalance")
            If DS.Tables("tb_LocationBalance").Rows.Count > 0 Then
                For i As Integer = 0 To DS.Tables("tb_LocationBalance").Rows.Count - 1
                    Bal_Qty = Val(DS.Tables("tb_LocationBalance").Rows(i).Item("Qty_Bal").ToString)
                    Weight_Bal = Val(DS.Tables("tb_LocationBalance").Rows(i).Item("Weight_Bal").ToString)
                    Volume_Bal = Val(DS.Tables("tb_LocationBalance").Rows(i).Item("Volume_Bal").ToString)

                    LocationBalance_Index = DS.Tables("tb_LocationBalance").Rows(i).Item("LocationBalance_Index").ToString
                    Order_Index = DS.Tables("tb_LocationBalance").Rows(i).Item("Order_Index").ToString
                    Lot_No = DS.Tables("tb_LocationBalance").Rows(i).Item("Lot_No").ToString
                    Tag_No = DS.Tables("tb_LocationBalance").Rows(i).Item("Tag_No").ToString
                    Location_Index = DS.Tables("tb_LocationBalance").Rows(i).Item("Location_Index").ToString
                    Serial_No = DS.Tables("tb_LocationBalance").Rows(i).Item("Serial_No").ToString
                    Qty_Recieve_Package = Val(DS.Tables("tb_LocationBalance").Rows(i).Item("Qty_Recieve_Package").ToString)

                    If Withdraw_Total_Qty > 0 Then
                        ' Example: a request of 10 over an earlier-expiring balance of 4 and a
                        ' later one of 30 takes all 4, then 6 from the later row.
                        If Withdraw_Total_Qty >= Bal_Qty Then
                            '/ Insert Data To tb_WithdrawItem
                            Insert_WithdrawItemLocation(myTrans, Wihtdraw_Index, WithdrawItem_Index, LocationBalance_Index, Qty_Recieve_Package, Withdraw_Package_Index, Bal_Qty, Weight_Bal, Volume_Bal, Order_Index, Sku_Index, Lot_No, PLot, ItemStatus_Index, Tag_No, Location_Index, Serial_No)
                            Withdraw_Total_Qty -= Bal_Qty
                            Withdraw_Weight -= Weight_Bal
                            Withdraw_Volume -= Volume_Bal
                            Withdraw_Qty -= Qty_Recieve_Package
                        Else
                            ''Update Process Withdraw
                            ' Send Data To Process Withdraw
                            Bal_Qty = Withdraw_Total_Qty
                            ' The partial slice again copies the withdraw's remaining weight,
                            ' volume and package count.
                            Weight_Bal = Withdraw_Weight
                            Volume_Bal = Withdraw_Volume
                            Qty_Recieve_Package = Withdraw_Qty
                            Insert_WithdrawItemLocation(myTrans, Wihtdraw_Index, WithdrawItem_Index, LocationBalance_Index, Qty_Recieve_Package, Withdraw_Package_Index, Bal_Qty, Weight_Bal, Volume_Bal, Order_Index, Sku_Index, Lot_No, PLot, ItemStatus_Index, Tag_No, Location_Index, Serial_No)
                            Withdraw_Total_Qty = 0
                            Withdraw_Weight = 0
                            Withdraw_Volume = 0
                            Qty_Recieve_Package = 0
                        End If
                    End If
                    ' Same exit rule as FIFO and LIFO: stop once nothing remains to allocate.
                    If Withdraw_Total_Qty <= 0 Then
                        DS.Tables("tb_LocationBalance").Clear()
                        Exit For
                    End If
                Next
            End If
            DS.Tables("tb_LocationBalance").Clear()

        Catch ex As Exception
            ' Rethrown to Advise_Product, which rolls back the delete and every slice already
            ' written.
            Throw ex

        End Try
    End Sub

#End Region
#Region "Data Manupulate"
    ''' <summary>
    ''' Writes one chosen allocation line in its own transaction, with the same cap check and header
    ''' update or insert that the advise rules use. If the cap check rejects the line, nothing is
    ''' written, the empty transaction still commits and the caller gets no exception.
    ''' </summary>
    Public Sub Save_WithdrawItemLocation(ByVal Wihtdraw_Index As String, ByVal WithdrawItem_Index As String, ByVal LocationBalance_Index As String, ByVal Qty_Recieve_Package As Double, ByVal Withdraw_Package_Index As String,
                                         ByVal Qty_Bal As Double, ByVal Weight_Bal As Double, ByVal Volume_Bal As Double, ByVal Order_Index As String, ByVal Sku_Index As String, ByVal Lot_No As String, ByVal PLot As String, ByVal ItemStatus_Index As String,
                                         ByVal Tag_No As String, ByVal Location_Index As String, ByVal Serial_No As String)
        Dim myTrans As SqlTransaction

        ' Opens the connection and transaction before Try, as Advise_Product does, and binds the
        ' shared command so Insert_WithdrawItemLocation's statements run inside it.
        connectDB()
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try
            ' Argument order follows Insert_WithdrawItemLocation: the package count comes before
            ' the package index, and Qty_Bal is the quantity written to Total_Qty.
            Insert_WithdrawItemLocation(myTrans, Wihtdraw_Index, WithdrawItem_Index, LocationBalance_Index, Qty_Recieve_Package, Withdraw_Package_Index, Qty_Bal, Weight_Bal, Volume_Bal, Order_Index, Sku_Index, Lot_No, PLot, ItemStatus_Index, Tag_No, Location_Index, Serial_No)

            myTrans.Commit()
        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Writes one allocation slice. It expects an open connection and a live transaction from the
    ''' caller, and never commits, rolls back or disconnects. It reads how much of this balance row
    ''' is already allocated to the same item and the row's current balance. It returns without
    ''' writing when the slice would exceed that balance in quantity, weight or volume; otherwise it
    ''' inserts the location row and updates or inserts the tb_JobWithdraw header.
    ''' </summary>
    Private Sub Insert_WithdrawItemLocation(ByRef myTrans As SqlTransaction, ByVal Withdraw_Index As String, ByVal WithdrawItem_Index As String, ByVal LocationBalance_Index As String, ByVal Withdraw_Qty_of_Package As Double, ByVal Withdraw_Pacakage_Index As String,
                                            ByVal Withdraw_Qty As Double, ByVal Withdraw_Weight As Double, ByVal Withdraw_Volume As Double, ByVal Order_Index As String, ByVal Sku_Index As String, ByVal Lot_No As String, ByVal Plot As String,
                                            ByVal ItemStatus_Index As String, ByVal Tag_No As String, ByVal Location_Index As String, ByVal Serial_No As String)
        Dim strsql As String = ""

        ' Going by the code rather than the prefix, these hold the balance row's current totals
        ' and act as upper limits.
        Dim _Sumwithdraw_Qty As Double
        Dim _Sumwithdraw_Weight As Double
        Dim _Sumwithdraw_Volume As Double

        ' These hold what is already allocated from this balance row to this withdraw item, and
        ' stay 0 when no earlier row exists.
        Dim Sumwithdraw_Qty As Double = 0
        Dim Sumwithdraw_Weight As Double = 0
        Dim Sumwithdraw_Volume As Double = 0
        Dim Sumwithdraw_Qty_of_Package As Double = 0


        Dim qty_end As Double
        Dim weight_end As Double
        Dim volume_end As Double

        Try
            strsql = "select sum(Qty) as wQty ,sum(Total_Qty) as wTotal_Qty ,sum(Weight) as wWeight,sum(Volume) as wVolume  "
            strsql &= " from  tb_WithdrawItemLocation where Withdraw_Index=@Withdraw_Index AND WithdrawItem_Index=@WithdrawItem_Index AND LocationBalance_Index=@LocationBalance_Index "
            ' Grouping on the three filter columns gives at most one row, and none when nothing is
            ' allocated yet; the Else branch turns that into zeros.
            strsql &= " GROUP BY LocationBalance_Index, Withdraw_Index ,WithdrawItem_Index"
            With SQLServerCommand
                .Connection = Connection
                .Transaction = myTrans
                .CommandText = strsql
                .Parameters.Clear()
                .Parameters.Add("@Withdraw_Index", SqlDbType.VarChar).Value = If(Withdraw_Index, "")
                .Parameters.Add("@WithdrawItem_Index", SqlDbType.VarChar).Value = If(WithdrawItem_Index, "")
                .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar).Value = If(LocationBalance_Index, "")
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans

            DataAdapter.Fill(DS, "sumWithdrawItemLocation")
            If DS.Tables("sumWithdrawItemLocation").Rows.Count > 0 Then
                ' wTotal_Qty feeds the quantity check because Total_Qty is the column that
                ' Withdraw_Qty is written to below. wQty is the running package count.
                Sumwithdraw_Qty = CDbl(DS.Tables("sumWithdrawItemLocation").Rows(0).Item("wTotal_Qty"))
                Sumwithdraw_Weight = CDbl(DS.Tables("sumWithdrawItemLocation").Rows(0).Item("wWeight"))
                Sumwithdraw_Volume = CDbl(DS.Tables("sumWithdrawItemLocation").Rows(0).Item("wVolume"))
                Sumwithdraw_Qty_of_Package = CDbl(DS.Tables("sumWithdrawItemLocation").Rows(0).Item("wQty"))
            Else
                Sumwithdraw_Qty = 0
                Sumwithdraw_Weight = 0
                Sumwithdraw_Volume = 0
                Sumwithdraw_Qty_of_Package = 0
            End If
            ' Without this clear, the next call's Fill would add its row after this one, and
            ' Rows(0) would read stale sums.
            DS.Tables("sumWithdrawItemLocation").Clear()

            strsql = "select sum(Qty_Bal) as sumQty_Bal ,sum(Weight_Bal) as sumWeight_Bal ,sum(Volume_Bal) as sumVolume_Bal "
            strsql &= " from  tb_LocationBalance  "
            ' Filtering on LocationBalance_Index makes the limits that one row's Qty_Bal,
            ' Weight_Bal and Volume_Bal as seen inside this transaction.
            strsql &= " where LocationBalance_Index=@LocationBalance_Index  "
            With SQLServerCommand
                .Connection = Connection
                .Transaction = myTrans
                .CommandText = strsql
                .Parameters.Clear()
                .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar).Value = If(LocationBalance_Index, "")
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans

            DataAdapter.Fill(DS, "LocationBalance")

            If DS.Tables("LocationBalance").Rows.Count > 0 Then
                _Sumwithdraw_Qty = CDbl(DS.Tables("LocationBalance").Rows(0).Item("sumQty_Bal"))
                _Sumwithdraw_Weight = CDbl(DS.Tables("LocationBalance").Rows(0).Item("sumWeight_Bal"))
                _Sumwithdraw_Volume = CDbl(DS.Tables("LocationBalance").Rows(0).Item("sumVolume_Bal"))
            Else
                _Sumwithdraw_Qty = 0
                _Sumwithdraw_Qty = 0
                _Sumwithdraw_Volume = 0
            End If
            DS.Tables("LocationBalance").Clear()

            ' Example: with Qty_Bal 100 and 60 already allocated from this row to this item, a
            ' slice of 50 gives qty_end 110 > 100, so the method returns with nothing written. A
            ' slice of 40 reaches exactly 100 and passes. Weight and volume are checked the same
            ' way, and any one over its limit stops the write.
            qty_end = Withdraw_Qty + Sumwithdraw_Qty
            weight_end = Withdraw_Weight + Sumwithdraw_Weight
            volume_end = Withdraw_Volume + Sumwithdraw_Volume

            If qty_end > _Sumwithdraw_Qty Then
                Exit Sub
            End If
            If weight_end > _Sumwithdraw_Weight Then
                Exit Sub
            End If
            If volume_end > _Sumwithdraw_Volume Then
                Exit Sub
            End If

            ' A slice of zero or less passes the checks but writes nothing, and the header is left
            ' unchanged as well.
            If Withdraw_Qty > 0 Then
                Dim obj As WMS_STD_Formula.Sy_AutoNumber = New WMS_STD_Formula.Sy_AutoNumber
                ' A fresh index is drawn for each row and kept in the field, which the
                ' WithdrawItemLocation_Index property then returns.
                _WithdrawItemLocation_Index = obj.getSys_Value("WithdrawItemLocation_Index")
                obj = Nothing

                ' New rows are written with Status -9, getdate() as add_date, and the user name
                ' and branch taken from W_Module.
                strsql = "Insert into tb_WithdrawItemLocation (WithdrawItemLocation_Index,Withdraw_Index,WithdrawItem_Index,Order_Index,Sku_Index,Lot_No,Plot,ItemStatus_Index,Tag_No,LocationBalance_Index,Location_Index,Serial_No,Qty,Package_Index,Total_Qty,Weight,Volume,Status,add_by,add_date,add_branch) " & _
                 " values(@WithdrawItemLocation_Index,@Withdraw_Index,@WithdrawItem_Index,@Order_Index,@Sku_Index,@Lot_No,@Plot,@ItemStatus_Index,@Tag_No,@LocationBalance_Index,@Location_Index ,@Serial_No,@Qty,@Package_Index,@Total_Qty,@Weight,@Volume,-9,@add_by,getdate(),@add_branch)"
                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@WithdrawItemLocation_Index", SqlDbType.VarChar).Value = If(_WithdrawItemLocation_Index, "")
                    .Parameters.Add("@Withdraw_Index", SqlDbType.VarChar).Value = If(Withdraw_Index, "")
                    .Parameters.Add("@WithdrawItem_Index", SqlDbType.VarChar).Value = If(WithdrawItem_Index, "")
                    .Parameters.Add("@Order_Index", SqlDbType.VarChar).Value = If(Order_Index, "")
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar).Value = If(Sku_Index, "")
                    .Parameters.Add("@Lot_No", SqlDbType.NVarChar).Value = If(Lot_No, "")
                    .Parameters.Add("@Plot", SqlDbType.NVarChar).Value = If(Plot, "")
                    .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar).Value = If(ItemStatus_Index, "")
                    .Parameters.Add("@Tag_No", SqlDbType.NVarChar).Value = If(Tag_No, "")
                    .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar).Value = If(LocationBalance_Index, "")
                    .Parameters.Add("@Location_Index", SqlDbType.VarChar).Value = If(Location_Index, "")
                    .Parameters.Add("@Serial_No", SqlDbType.NVarChar).Value = If(Serial_No, "")
                    ' Qty receives the package count and Total_Qty the quantity checked against
                    ' Qty_Bal above.
                    .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = Withdraw_Qty_of_Package
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar).Value = If(Withdraw_Pacakage_Index, "")
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = Withdraw_Qty
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = Withdraw_Weight
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = Withdraw_Volume
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                End With
                SetSQLString = strsql
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()

                ''INSERT OR UPDATE tb_JobWithdraw
                Dim obj1 As WMS_STD_Formula.Sy_AutoNumber

                ' The header is keyed by Withdraw_Index, one tb_JobWithdraw row per withdraw. This
                ' runs after every inserted slice, so advising three slices inserts the header on
                ' the first if it is absent, then updates it twice with the same _objHeader
                ' values.
                strsql = "  SELECT * "
                strsql &= "  FROM  tb_JobWithdraw  "
                strsql &= " WHERE Withdraw_Index=@Withdraw_Index   "

                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = myTrans
                    .CommandText = strsql
                    .Parameters.Clear()
                    .Parameters.Add("@Withdraw_Index", SqlDbType.VarChar).Value = If(Withdraw_Index, "")
                End With

                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = myTrans

                DataAdapter.Fill(DS, "tbl")
                ' An existing row for the withdraw means UPDATE. Only when none exists is a new
                ' JobWithdraw_Index drawn and a row inserted.
                If DS.Tables("tbl").Rows.Count <> 0 Then

                    ' The update rewrites the number, date, Ref_No1, comment, Str and Flo fields
                    ' and stamps update_by, update_date and update_branch. JobWithdraw_Index and
                    ' Withdraw_Index keep their values.
                    strsql = " UPDATE tb_JobWithdraw "
                    strsql &= " SET JobWithdraw_No=@JobWithdraw_No,JobWithdraw_Date=@JobWithdraw_Date,"
                    strsql &= " Ref_No1=@Ref_No1, "
                    strsql &= " Comment=@Comment,Str1=@Str1,Str2=@Str2,Str3=@Str3,Str4=@Str4,Str5=@Str5, "
                    strsql &= " Flo1=@Flo1,Flo2=@Flo2,Flo3=@Flo3,Flo4=@Flo4,Flo5=@Flo5, "
                    strsql &= " update_by=@update_by,update_date=getdate(),update_branch=@update_branch "
                    strsql &= " WHERE Withdraw_Index=@Withdraw_Index "

                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@Withdraw_Index", SqlDbType.VarChar, 13).Value = Withdraw_Index
                        .Parameters.Add("@JobWithdraw_No", SqlDbType.VarChar, 50).Value = _objHeader.JobWithdraw_No
                        ' The update sends JobWithdraw_Date as the full date value, whereas the
                        ' insert below sends it as yyyy/MM/dd text, so a newly inserted header has
                        ' no time of day.
                        .Parameters.Add("@JobWithdraw_Date", SqlDbType.SmallDateTime, 4).Value = _objHeader.JobWithdraw_Date
                        .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                        .Parameters.Add("@Comment", SqlDbType.NVarChar, 100).Value = _objHeader.Comment
                        .Parameters.Add("@Ref_No1", SqlDbType.NVarChar, 50).Value = _objHeader.Ref_No1
                        .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _objHeader.Str1
                        .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _objHeader.Str2
                        .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _objHeader.Str3
                        .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _objHeader.Str4
                        .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _objHeader.Str5
                        .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _objHeader.Flo1
                        .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _objHeader.Flo2
                        .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _objHeader.Flo3
                        .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _objHeader.Flo4
                        .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _objHeader.Flo5
                        .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                        .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                    End With
                Else
                    obj1 = New WMS_STD_Formula.Sy_AutoNumber
                    ' Inserted headers get their index from Sy_AutoNumber. Status and add_date are
                    ' not in the column list, so the table supplies them.
                    _JobWithdraw_Index = obj1.getSys_Value("JobWithdraw_Index")
                    obj1 = Nothing
                    strsql = " INSERT INTO tb_JobWithdraw "
                    strsql &= "(JobWithdraw_Index,JobWithdraw_No,JobWithdraw_Date,Withdraw_Index,Ref_No1,Comment,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch)"
                    strsql &= " Values (@JobWithdraw_Index,@JobWithdraw_No,@JobWithdraw_Date,@Withdraw_Index,@Ref_No1,@Comment,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch)"

                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@JobWithdraw_Index", SqlDbType.VarChar, 13).Value = _JobWithdraw_Index
                        .Parameters.Add("@Withdraw_Index", SqlDbType.VarChar, 13).Value = Withdraw_Index
                        .Parameters.Add("@JobWithdraw_No", SqlDbType.VarChar, 50).Value = _objHeader.JobWithdraw_No
                        .Parameters.Add("@JobWithdraw_Date", SqlDbType.SmallDateTime, 4).Value = _objHeader.JobWithdraw_Date.ToString("yyyy/MM/dd")
                        .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                        .Parameters.Add("@Comment", SqlDbType.NVarChar, 100).Value = _objHeader.Comment
                        .Parameters.Add("@Ref_No1", SqlDbType.NVarChar, 50).Value = _objHeader.Ref_No1
                        .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _objHeader.Str1
                        .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _objHeader.Str2
                        .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _objHeader.Str3
                        .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _objHeader.Str4
                        .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _objHeader.Str5
                        .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _objHeader.Flo1
                        .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _objHeader.Flo2
                        .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _objHeader.Flo3
                        .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _objHeader.Flo4
                        .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _objHeader.Flo5
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                        .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                        .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                    End With
                End If

                ' Clearing tbl keeps the next slice's existence check from seeing this call's
                ' rows; strsql and its parameters are already chosen.
                DS.Tables("tbl").Clear()

                ' One execution serves both branches, because strsql and the command parameters
                ' now hold either the UPDATE or the INSERT.
                SetSQLString = strsql
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()
            End If

        Catch ex As Exception
            ' No rollback here. The exception travels up to Save_WithdrawItemLocation or, through
            ' FIFO, LIFO or FEFO, to Advise_Product, which rolls back the shared transaction; the
            ' empty Finally leaves the connection open for them.
            Throw ex
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Removes one allocation row by its own index on a connection of its own, without a
    ''' transaction. tb_JobWithdraw and tb_LocationBalance are not touched.
    ''' </summary>
    Public Sub Delete_WithdrawItemLocation(ByVal WithdrawItemLocation_Index As String)
        Dim strsql As String
        Try

            strsql = " DELETE FROM tb_WithdrawItemLocation "
            strsql &= " WHERE WithdrawItemLocation_Index =@WithdrawItemLocation_Index "

            SetSQLString = strsql

            ' Command type and execution mode are set before connectDB and the parameter after it;
            ' all of them must be in place before EXEC_Command runs.
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            With SQLServerCommand
                .Parameters.Clear()
                ' A Nothing index is sent as an empty string, like the readers do.
                .Parameters.Add("@WithdrawItemLocation_Index", SqlDbType.VarChar).Value = If(WithdrawItemLocation_Index, "")
            End With
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' The connection is released in Finally whether the delete succeeds or throws.
            disconnectDB()
            strsql = Nothing
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Explicit values keep each member's integer fixed even if the members are reordered, which
    ''' matters wherever the value is stored or cast as Integer.
    ''' </summary>
    Public Enum enuOperation_Type As Integer
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum

End Class
