' Reads FR lines from a PostgreSQL table and stages them in the SQL Server table _TEMP_FR. It then
' joins them to summed WMS order quantities to get each line's pending quantity, and separately
' lists the order lines tied to one FR document. ListInventoryFR runs the Npgsql read, bulk copies
' the rows, runs the join and deletes its staged rows, all inside one SQL Server transaction. Each
' call's rows are tagged with the caller's GuID, so distinct GuIDs keep calls on the shared table
' apart. Both methods open the inherited connection with connectDB and close it with disconnectDB
' in Finally.
Imports System.Text

Imports Npgsql

''' <summary>
''' connectDB, Connection, SQLServerCommand and DataAdapter are used without being declared here, so
''' they come from the base class and are shared by both methods.
''' </summary>
Public Class InventoryFR
    Inherits WMS_STD_Formula.DBType_SQLServer        'for Generate Query


#Region "PosgreSQL, Npgsql"
    '*Call PosgreSQL
    ' 2015-05-03 Developing FR

    Private mPgSQLConnection As NpgsqlConnection
    Private mPgSQLCommand As NpgsqlCommand
    Private mPgSQLDataAdapter As NpgsqlDataAdapter

    ''' <summary>
    ''' The configured name is wrapped in double quotes so PostgreSQL reads it as a quoted
    ''' identifier and keeps its letter case.
    ''' </summary>
    Private mTableNameInventoryFR As String
    Private mConnectionStringInventoryFR As String
    ''' <summary>
    ''' When not empty, this is an exclusive lower bound on FR_Date, so rows dated on it are left
    ''' out.
    ''' </summary>
    Private mMinDateInventoryFR As String
    ''' <summary>
    ''' When not empty, this becomes the body of a SIMILAR TO '%(...)%' pattern.
    ''' </summary>
    Private mFRNoInventoryFR As String


#End Region

    Public Sub New()

        Try
            ' A missing key makes AppSettings return Nothing and Trim then throws, so construction
            ' fails.
            mTableNameInventoryFR = """" & System.Configuration.ConfigurationManager.AppSettings("TableName_InventoryFR").Trim & """"
            mConnectionStringInventoryFR = System.Configuration.ConfigurationManager.AppSettings("ConnectionString_InventoryFR").Trim
            mMinDateInventoryFR = System.Configuration.ConfigurationManager.AppSettings("InventoryFR_MinDate").Trim

            mFRNoInventoryFR = System.Configuration.ConfigurationManager.AppSettings("InventoryFR_FRNo").Trim

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    'ListInventoryFR : Get from PostgreSQL
    Public Function ListInventoryFR(ByVal pGuID As String, Optional ByVal pSqlWhere As String = "", Optional pShowOnlyPending As Boolean = False) As DataTable
        Dim mSQL As StringBuilder
        Dim mTag As String = ""
        Dim mMinDate As String = ""

        If Not String.IsNullOrEmpty(mFRNoInventoryFR) Then
            ' For example, a value of A1|B2 gives SIMILAR TO '%(A1|B2)%', which keeps any FR_No
            ' containing A1 or B2.
            mTag = String.Format(" AND ( ""FR_No"" SIMILAR TO '%({0})%' ) ", mFRNoInventoryFR)
        End If

        If Not String.IsNullOrEmpty(mMinDateInventoryFR) Then
            mMinDate = String.Format(" AND ( ""FR_Date"" > '{0}' )", mMinDateInventoryFR)
        End If


        ' #Variable  System.Configuration.AppSettingsReader
        Dim mConfig As New System.Configuration.AppSettingsReader

        'Extract data from PostgreSQL
        Dim cn As New NpgsqlConnection(CStr(mConfig.GetValue("ConnectionString_PostgreSQL", GetType(System.String))))
        Dim cmd As New NpgsqlCommand
        Dim da As New NpgsqlDataAdapter

        Dim dtList As DataTable

        Try

            mSQL = New StringBuilder
            With mSQL
                ' Casting @GuID puts the caller's GuID in every row. With no column mappings,
                ' SqlBulkCopy maps columns by position, so this column order must match _TEMP_FR.
                .Append(" SELECT CAST(@GuID AS varchar) As GuID, ""FR_No"", ""FR_Date"", ""Line_No"", ""SO_No"" ")
                .Append("      , ""ProductType_ID"", ""ProductType_Name"", ""SKU_ID"", ""SKU_Name"", ""Lot_No""  ")
                .Append("      , ""MFG_Date"", ""EXP_Date"", ""Qty"", ""Unit"", ""FR_Status"" ")
                .Append(String.Format(" FROM {0} ", mTableNameInventoryFR))
                ' WHERE 1 = 1 lets every later fragment start with AND, so pSqlWhere must be empty
                ' or begin with AND.
                .Append(" WHERE 1 = 1 ")
                .Append(String.Format(" {0} ", mMinDate))
                .Append(pSqlWhere)
                .Append(String.Format(" {0} ", mTag))
            End With

            'open connection
            cn.Open()

            cmd.CommandText = mSQL.ToString
            cmd.CommandType = CommandType.Text
            cmd.Connection = cn
            cmd.Parameters.AddWithValue("@GuID", pGuID)

            'filler (the rows from the data source to match the DataTable)
            da.SelectCommand = cmd

            dtList = New DataTable
            da.Fill(dtList)

        Catch ex As Exception
            Throw ex
        Finally
            da.Dispose()
            cmd.Dispose()
            cn.Dispose()
        End Try

        ' With no PostgreSQL rows the method returns Nothing rather than an empty table and never
        ' touches SQL Server, so callers must check for Nothing.
        If dtList Is Nothing OrElse dtList.Rows.Count <= 0 Then
            Return Nothing
        End If

        'Import data from PostgreSQL to  SQLServer (_TEMP_FR)
        connectDB()
        ' The bulk copy, the join and the delete share this transaction, so a failure at any step
        ' rolls back the staged rows too.
        Dim trn As SqlClient.SqlTransaction = Connection.BeginTransaction

        Try
            'save data to _TEMP_FR
            Using bkInsert As New SqlClient.SqlBulkCopy(Connection, SqlClient.SqlBulkCopyOptions.Default, trn)
                With bkInsert
                    ' A timeout of 0 means the copy is never cut off however many rows it holds.
                    .BulkCopyTimeout = 0
                    .DestinationTableName = "_TEMP_FR"
                    .WriteToServer(dtList)
                End With
            End Using


            'Insert Data
            With SQLServerCommand
                .Connection = Connection
                .CommandTimeout = 0

                ' The connection has an open transaction, so a command run on it without this
                ' assignment would throw.
                .Transaction = trn

            End With

            mSQL = New StringBuilder
            With mSQL
                .Append(" SELECT Inventory_FR.FR_No, Inventory_FR.FR_Date, Inventory_FR.FR_Status, Inventory_FR.SO_No ")
                .Append("      , Inventory_FR.Sku_ID, Inventory_FR.Sku_Name, Inventory_FR.Lot_No ")
                ' For example, FR Qty 100 with matching order items summing to 30 gives a
                ' Pending_Qty of 70, and with no matching orders ISNULL makes it 100.
                .Append("      , Inventory_FR.Qty, (Inventory_FR.Qty - ISNULL(WMS_Order.Qty, 0)) AS Pending_Qty ")
                .Append("      , Inventory_FR.MFG_Date, Inventory_FR.EXP_Date, Inventory_FR.Unit, Inventory_FR.FR_Status ")
                .Append(" FROM _TEMP_FR Inventory_FR ")

                .Append(" LEFT JOIN ( ")
                ' The subquery sums quantities from items whose order and item status are not -1,
                ' grouped per Str2, SKU, package and lot. The join below ignores Package_Id, so an
                ' FR line repeats once per package found for its key.
                .Append("    SELECT tb_OrderItem.Str2, ms_SKU.Sku_Id, ms_Package.Package_Id, tb_OrderItem.PLot, SUM(tb_OrderItem.Qty) AS Qty ")
                .Append("    FROM tb_Order ")
                .Append("    INNER JOIN  tb_OrderItem ")
                .Append("    ON tb_Order.Order_Index = tb_OrderItem.Order_Index ")
                .Append("    INNER JOIN ms_Sku ")
                .Append("    ON tb_OrderItem.Sku_Index = ms_Sku.Sku_Index ")
                .Append("    INNER JOIN ms_Package ")
                .Append("    ON tb_OrderItem.Package_Index = ms_Package.Package_Index ")
                .Append("    WHERE tb_Order.[Status] <> -1 ")
                .Append("    AND tb_OrderItem.[Status] <> -1 ")
                .Append("    GROUP BY tb_OrderItem.Str2, ms_SKU.Sku_Id, ms_Package.Package_Id, tb_OrderItem.PLot ")
                .Append(" ) WMS_Order ")

                ' Str2 on the order item holds the FR number; ListOrderFR filters on the same
                ' column.
                .Append(" ON Inventory_FR.FR_No = WMS_Order.Str2 ")
                .Append(" AND Inventory_FR.Sku_ID = WMS_Order.Sku_ID ")
                .Append(" AND Inventory_FR.Lot_No = WMS_Order.PLot ")

                .Append(" WHERE Inventory_FR.GuID = @GuID ")
                ' With pShowOnlyPending set, the 100-versus-100 case (pending 0) is dropped, while
                ' 100-versus-30 stays.
                If pShowOnlyPending Then
                    .Append(" AND Inventory_FR.Qty - ISNULL(WMS_Order.Qty, 0) > 0  ")
                End If
            End With

            With SQLServerCommand
                ' SQLServerCommand is shared, so parameters from earlier use are cleared before
                ' @GuID is added again.
                .Parameters.Clear()
                .Parameters.Add("@GuID", SqlDbType.VarChar).Value = pGuID

                .CommandText = mSQL.ToString
            End With

            dtList = New DataTable()
            With DataAdapter
                .SelectCommand = SQLServerCommand

                .Fill(dtList)
            End With

            'DELETE _TEMP_FR
            mSQL = New StringBuilder
            With mSQL
                .Append(" DELETE _TEMP_FR ")
                .Append(" WHERE GuID = @GuID ")
            End With

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@GuID", SqlDbType.VarChar).Value = pGuID

                .CommandText = mSQL.ToString
                ' ExecuteScalar only runs the DELETE here; no result is read from it.
                .ExecuteScalar()
            End With

            ' Commit Transaction 
            trn.Commit()

            'Return dtlist
            Return dtList

        Catch ex As Exception
            ' Rollback also discards the bulk copied rows, so a failed call leaves nothing of its
            ' GuID in _TEMP_FR.
            trn.Rollback()
            Throw ex
        Finally
            ' This runs after either the commit or the rollback, so the connection is released on
            ' both paths.
            disconnectDB()
        End Try

    End Function


    'ListOrderFR : Get from SQLServer
    Public Function ListOrderFR(ByVal pDocFR As String) As DataTable
        Dim dtList As DataTable

        connectDB()
        Try
            Dim mSQL As StringBuilder

            mSQL = New StringBuilder
            With mSQL
                .Append(" SELECT tb_Order.Order_No, tb_Order.Order_Date, ms_ProcessStatus.[Description] AS Order_Status ")
                .Append("      , ms_SKU.Sku_Id, ms_SKU.Str1 AS Sku_Name, tb_OrderItem.PLot, tb_Tag.TAG_No ")
                ' When an item has tags, each tag gives its own row with its per-tag quantity.
                ' Without tags, one row carries the whole item quantity.
                .Append(" 	   , (CASE WHEN tb_Tag.Qty_per_TAG IS NULL THEN tb_OrderItem.Qty ELSE tb_Tag.Qty_per_TAG END) AS Qty, ms_Package.[Description] AS Package_Desc ")
                .Append("      , ms_Location.Location_Alias, tb_OrderItemLocation.add_by, tb_OrderItemLocation.add_date ")
                .Append(" FROM tb_Order ")
                .Append(" INNER JOIN tb_OrderItem ")
                .Append(" ON tb_Order.Order_Index = tb_OrderItem.Order_Index ")
                .Append(" INNER JOIN ms_ProcessStatus ")
                .Append(" ON tb_Order.[Status] = ms_ProcessStatus.[Status] ")
                ' Only status descriptions with Process_Id 1 are matched, and an order whose
                ' status has no such description is left out.
                .Append(" AND ms_ProcessStatus.Process_Id = 1 ")
                .Append(" INNER JOIN ms_Sku ")
                .Append(" ON tb_OrderItem.Sku_Index = ms_Sku.Sku_Index ")
                .Append(" INNER JOIN ms_Package  ")
                .Append(" ON tb_OrderItem.Package_Index = ms_Package.Package_Index ")
                .Append(" LEFT JOIN tb_Tag ")
                .Append(" ON tb_OrderItem.Order_Index = tb_Tag.Order_Index ")
                .Append(" AND tb_OrderItem.OrderItem_Index = tb_Tag.OrderItem_Index ")
                .Append(" AND tb_Tag.TAG_Status <> -1 ")
                .Append(" LEFT JOIN tb_OrderItemLocation ")
                .Append(" ON tb_Tag.TAG_Index = tb_OrderItemLocation.TAG_Index ")
                .Append(" LEFT JOIN ms_Location ")
                .Append(" ON tb_OrderItemLocation.Location_Index = ms_Location.Location_Index ")
                ' pDocFR is matched exactly, unlike the pattern filter used on the PostgreSQL
                ' side.
                .Append(" WHERE tb_OrderItem.Str2 = @DocFR ")
                .Append(" AND tb_Order.[Status] <> -1 ")
                .Append(" AND tb_OrderItem.[Status] <> -1 ")
                .Append(" ORDER BY tb_Order.Order_Date, tb_Order.Order_Index, tb_Tag.TAG_No ")
            End With

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@DocFR", SqlDbType.VarChar).Value = pDocFR

                .Connection = Connection
                .CommandText = mSQL.ToString
                .CommandTimeout = 0
            End With

            dtList = New DataTable()
            With DataAdapter
                .SelectCommand = SQLServerCommand
                .Fill(dtList)
            End With

            ' No matching rows gives an empty table, not Nothing as in ListInventoryFR.
            Return dtList

        Catch ex As Exception
            Throw ex

        Finally
            disconnectDB()
        End Try

    End Function


End Class
