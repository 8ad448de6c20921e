' Builds report DataSets for a warehouse system by running SELECTs over SQL Server views through
' the connection, command and data adapter inherited from DBType_SQLServer. Each public method
' runs one or two queries, gives the resulting DataTables the names of their views, and calls
' disconnectDB in a Finally block, so the connection is released whether the fill succeeds or
' throws. The methods in the first group pass caller-built SQL to SetSQLString and
' EXEC_DataAdapter and then read GetDataTable. The rest set CommandText on the shared
' SQLServerCommand and fill the shared DataAdapter directly. Most of them replace the inherited DS
' property with a new DataSet, so one instance should serve one report call at a time.
Imports WMS_STD_Formula

Public Class Loading_Report_Adjust
    Inherits DBType_SQLServer

    Private _dataTable As New DataTable
    Private _dataRow As DataRow

#Region "Report"


#Region "Product"

#Region "Enquiry"
    ''' <summary>
    ''' Runs StrCommand unchanged as the whole query, so the caller must pass a complete SELECT. The
    ''' returned DataSet holds one table, renamed to the view name whatever the statement actually
    ''' selected from.
    ''' </summary>
    Public Function Report_rptProductListing(ByVal StrCommand As String) As DataSet
        Dim strSql As String = ""

        ' connectDB is called before the Try, so a failure to connect propagates to the caller
        ' without reaching the Finally's disconnectDB.
        Me.connectDB()
        Try
            Me.DS = New DataSet("dsProduct_Enquiry_Listing")
            Dim dt As New DataTable

            strSql = "    select * from VIEW_RPT_SOLRITIX_PRODUCT_ENQUIRY_LISTING "
            Me.SetSQLString = StrCommand
            Me.EXEC_DataAdapter()
            dt = GetDataTable

            'ใส่ ชื่อ datatable เจ้าปัญหา
            dt.TableName = "VIEW_RPT_SOLRITIX_PRODUCT_ENQUIRY_LISTING"

            'add datatable to dataset
            Me.DS.Tables.Add(dt)
        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()

        End Try

        ' The Return sits after End Try, so it is reached only when no exception was thrown. DS is
        ' the inherited property filled above, and it remains usable after the connection has
        ' closed.
        Return DS

    End Function
#End Region


#End Region

#Region "Document"

#Region "Stock Transaction"
    ''' <summary>
    ''' Follows the same pattern as the product listing: the caller's StrCommand is the full
    ''' statement, and the single result table is exposed under the stock-transaction view name in
    ''' dsStockTransaction.
    ''' </summary>
    Public Function Report_rptStockTransaction(ByVal StrCommand As String) As DataSet
        Dim strSql As String = ""

        Me.connectDB()
        Try

            'กำหนดชื่อ dataset
            Me.DS = New DataSet("dsStockTransaction")

            Dim dt As New DataTable

            strSql = "    select * from VIEW_RPT_SOLRITIX_STOCK_TRANSACTION "
            Me.SetSQLString = StrCommand
            Me.EXEC_DataAdapter()
            dt = GetDataTable

            'ใส่ ชื่อ datatable เจ้าปัญหา
            dt.TableName = "VIEW_RPT_SOLRITIX_STOCK_TRANSACTION"

            'add datatable to dataset
            Me.DS.Tables.Add(dt)
        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()

        End Try

        Return DS

    End Function

    ''' <summary>
    ''' The caller supplies the full SELECT in StrCommand. The result is exposed as table
    ''' VIEW_RPT_SOLRITIX_STOCK_REPORT inside dsStock_Report.
    ''' </summary>
    Public Function Report_rptStockReport(ByVal StrCommand As String) As DataSet
        Dim strSql As String = ""

        Me.connectDB()
        Try

            'กำหนดชื่อ dataset
            Me.DS = New DataSet("dsStock_Report")

            Dim dt As New DataTable

            strSql = "    select * from VIEW_RPT_SOLRITIX_STOCK_REPORT "
            Me.SetSQLString = StrCommand
            Me.EXEC_DataAdapter()
            dt = GetDataTable

            'ใส่ ชื่อ datatable เจ้าปัญหา
            dt.TableName = "VIEW_RPT_SOLRITIX_STOCK_REPORT"

            'add datatable to dataset
            Me.DS.Tables.Add(dt)
        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()

        End Try

        Return DS

    End Function
#End Region

#Region "CheckStock"

    ''' <summary>
    ''' Unlike the methods above, this one prepends a fixed SELECT over VIEW_ACTION_For_ADJUST, so
    ''' StrCommand is only the tail of the statement: a WHERE or ORDER BY clause, or empty to return
    ''' every row.
    ''' </summary>
    Public Function Report_rptCheckStock(ByVal StrCommand As String) As DataSet
        Dim strSql As String = ""

        Me.connectDB()
        Try

            'กำหนดชื่อ dataset
            Me.DS = New DataSet("dsCheckStock")

            Dim dt As New DataTable

            strSql = "    select * from VIEW_ACTION_For_ADJUST "
            ' The fixed text already ends with a space, so a tail such as "WHERE x = 1" yields
            ' "select * from VIEW_ACTION_For_ADJUST WHERE x = 1" without needing a leading space.
            Me.SetSQLString = strSql & StrCommand

            Me.EXEC_DataAdapter()
            dt = GetDataTable

            'ใส่ ชื่อ datatable เจ้าปัญหา
            dt.TableName = "VIEW_ACTION_For_ADJUST"

            'add datatable to dataset
            Me.DS.Tables.Add(dt)
        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()

        End Try

        Return DS
    End Function

#End Region

#Region "ACTION"
    ''' <summary>
    ''' Returns a two-table DataSet for one advance shipping notice. A header query and a detail
    ''' query are both keyed on AdvanceShipNotice_Index and filled into the same DS under their view
    ''' names.
    ''' </summary>
    Public Function Report_Recive_Carco(ByVal Document_Index As String, ByVal Condition_Index As String, ByVal con_order As String) As DataSet
        Dim strSql As String = ""

        Me.connectDB()
        Try
            strSql = " SELECT  * "
            strSql = strSql & " FROM VIEW_SOLRITIX_RPT_ASN_Heder "
            ' Doubling single quotes keeps the index inside the string literal; for example, ab'c
            ' is sent as 'ab''c'.
            strSql = strSql & " WHERE  AdvanceShipNotice_Index ='" & Replace(Document_Index, "'", "''") & "' "

            ' The inherited SQLServerCommand and DataAdapter are reused for both queries. Each
            ' query resets CommandText and SelectCommand before its Fill, so the second fill adds
            ' a new table instead of repeating the first query.
            With MyBase.SQLServerCommand
                .Connection = MyBase.Connection
                .CommandText = strSql
            End With


            MyBase.DataAdapter.SelectCommand = MyBase.SQLServerCommand
            Me.DS = New DataSet("dsDRARITRO_RPT_ASN")
            MyBase.DataAdapter.Fill(Me.DS, "VIEW_SOLRITIX_RPT_ASN_Heder")


            strSql = "SELECT *  "
            strSql = strSql & " FROM  VIEW_SOLRITIX_RPT_ASN_Detail "
            ' Condition_Index and con_order are pasted in as raw SQL text without quoting, so the
            ' caller is responsible for their syntax.
            strSql = strSql & " WHERE (AdvanceShipNotice_Index ='" & Replace(Document_Index, "'", "''") & "') AND  (" & Condition_Index & "') "
            strSql = strSql & " ORDER BY " & con_order

            With MyBase.SQLServerCommand
                .Connection = MyBase.Connection
                .CommandText = strSql
            End With
            MyBase.DataAdapter.SelectCommand = MyBase.SQLServerCommand
            MyBase.DataAdapter.Fill(Me.DS, "VIEW_SOLRITIX_RPT_ASN_Detail")

            ' A Return inside the Try still passes through Finally, so the connection is closed
            ' after DS has been evaluated for return.
            Return DS

        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()

        End Try



    End Function

    ''' <summary>
    ''' Single-table variant keyed on the same ASN index. It reads VIEW_SOLRITIX_RPT_GEN into a
    ''' DataSet named dsGENXP.
    ''' </summary>
    Public Function Report_GENXP(ByVal Document_Index As String) As DataSet
        Dim strSql As String = ""

        Me.connectDB()
        Try
            strSql = " SELECT  * "
            strSql = strSql & " FROM VIEW_SOLRITIX_RPT_GEN"
            strSql = strSql & " WHERE  AdvanceShipNotice_Index ='" & Replace(Document_Index, "'", "''") & "' "

            With MyBase.SQLServerCommand
                .Connection = MyBase.Connection
                .CommandText = strSql
            End With


            MyBase.DataAdapter.SelectCommand = MyBase.SQLServerCommand
            Me.DS = New DataSet("dsGENXP")
            MyBase.DataAdapter.Fill(Me.DS, "VIEW_SOLRITIX_RPT_GEN")
            Return DS

        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()

        End Try

    End Function

#End Region

#End Region

#Region "Invoice"

    ''' <summary>
    ''' Filters on Order_Index rather than an ASN index, so Document_Index here must be an order's
    ''' index value.
    ''' </summary>
    Public Function Report_861(ByVal Document_Index As String) As DataSet
        Dim strSql As String = ""

        Me.connectDB()
        Try
            strSql = " SELECT  * "
            strSql = strSql & " FROM VIEW_SOLRITIX_RPT_861"
            strSql = strSql & " WHERE  Order_Index ='" & Replace(Document_Index, "'", "''") & "' "

            With MyBase.SQLServerCommand
                .Connection = MyBase.Connection
                .CommandText = strSql
            End With


            MyBase.DataAdapter.SelectCommand = MyBase.SQLServerCommand
            Me.DS = New DataSet("dsSOLRITIX861")
            MyBase.DataAdapter.Fill(Me.DS, "VIEW_SOLRITIX_RPT_861")
            Return DS

        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()

        End Try

    End Function

#End Region


#Region "Picking list"

    ''' <summary>
    ''' A header/detail pair for one withdrawal, built like the ASN report, except that the detail
    ''' rows are always ordered by Sku_Id.
    ''' </summary>
    Public Function Report_SOLRITIX_Picinglist(ByVal Document_Index As String, _
                                            ByVal Condition_Index As String) As DataSet
        Dim strSql As String = ""

        Me.connectDB()
        Try
            strSql = " SELECT  * "
            strSql = strSql & " FROM V_RPT_JobWithdraw_Header "
            strSql = strSql & " WHERE  Withdraw_Index ='" & Replace(Document_Index, "'", "''") & "' "

            With MyBase.SQLServerCommand
                .Connection = MyBase.Connection
                .CommandText = strSql
            End With


            MyBase.DataAdapter.SelectCommand = MyBase.SQLServerCommand
            Me.DS = New DataSet("dsWithdraw")
            MyBase.DataAdapter.Fill(Me.DS, "V_RPT_JobWithdraw_Header")


            strSql = "SELECT *  "
            strSql = strSql & " FROM  V_RPT_JobWithdraw_Detail "
            strSql = strSql & " WHERE (Withdraw_Index ='" & Replace(Document_Index, "'", "''") & "') AND  (" & Condition_Index & "') "
            strSql = strSql & " ORDER BY Sku_Id "

            With MyBase.SQLServerCommand
                .Connection = MyBase.Connection
                .CommandText = strSql
            End With
            MyBase.DataAdapter.SelectCommand = MyBase.SQLServerCommand
            MyBase.DataAdapter.Fill(Me.DS, "V_RPT_JobWithdraw_Detail")

            Return DS

        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()

        End Try



    End Function

    ''' <summary>
    ''' Runs only one detail-style query, on VIEW_SOLRITIX_RPT_Attached5, filtered by Order_Index
    ''' plus the raw Condition_Index text.
    ''' </summary>
    Public Function Report_SOLRITIX_Recived(ByVal Document_Index As String, _
                                  ByVal Condition_Index As String) As DataSet
        Dim strSql As String = ""

        Me.connectDB()
        Try

            Me.DS = New DataSet("dsRecived")

            strSql = "SELECT *  "
            strSql = strSql & " FROM  VIEW_SOLRITIX_RPT_Attached5 "
            strSql = strSql & " WHERE (Order_Index ='" & Replace(Document_Index, "'", "''") & "') AND  (" & Condition_Index & "') "

            With MyBase.SQLServerCommand
                .Connection = MyBase.Connection
                .CommandText = strSql
            End With
            MyBase.DataAdapter.SelectCommand = MyBase.SQLServerCommand
            MyBase.DataAdapter.Fill(Me.DS, "VIEW_SOLRITIX_RPT_Attached5")

            Return DS

        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()

        End Try



    End Function


#End Region

#Region "GetSummaryReport"
    ''' <summary>
    ''' Fills a fresh local DataSet instead of Me.DS, so the inherited DS keeps whatever an earlier
    ''' call left in it. Condition_Index is appended directly after the closing quote of the
    ''' WithDraw_Index test. It should therefore be empty or start with a space followed by AND, OR
    ''' or ORDER BY, for example " ORDER BY Sku_Id".
    ''' </summary>
    Public Function GetSumPickingList(ByVal Document_Index As String, ByVal Condition_Index As String) As DataSet
        Dim StrCommand As String = ""

        Try
            Dim strDataSet As New DataSet

            StrCommand = "  SELECT      * "

            StrCommand &= " FROM        VIEW_SOLRITIX_TRPT_SumPickingList "

            StrCommand &= " WHERE       WithDraw_Index ='" & Replace(Document_Index, "'", "''") & "'"
            StrCommand &= Condition_Index


            With Me.SQLServerCommand
                .Connection = Me.Connection
                .CommandText = StrCommand
            End With

            Me.DataAdapter.SelectCommand = Me.SQLServerCommand
            Me.DataAdapter.Fill(strDataSet, "VIEW_SOLRITIX_TRPT_SumPickingList")


            Return strDataSet

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
#End Region


#Region "Tagtrackinginvoice2"
    ''' <summary>
    ''' Looks up one tag by TAG_Index and returns it as table VIEW_WELVOLOR_TagBarcode inside
    ''' dsTagBarcode.
    ''' </summary>
    Public Function TagBarcode_WELVOLOR(ByVal Document_Index As String) As DataSet
        Dim strSql As String = ""

        Me.connectDB()
        Try
            strSql = " SELECT  * "
            strSql = strSql & " FROM VIEW_WELVOLOR_TagBarcode "
            strSql = strSql & " WHERE  TAG_Index='" & Replace(Document_Index, "'", "''") & "' "
            strSql = strSql & " "

            With MyBase.SQLServerCommand
                .Connection = MyBase.Connection
                .CommandText = strSql
            End With


            MyBase.DataAdapter.SelectCommand = MyBase.SQLServerCommand
            Me.DS = New DataSet("dsTagBarcode")
            MyBase.DataAdapter.Fill(Me.DS, "VIEW_WELVOLOR_TagBarcode")
            Return DS

        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()

        End Try
    End Function
#End Region

#Region "rptReceiveBondedReport"
    Public Function Report_Receive_Bond(ByVal Where As String, ByVal DocumentType_Index As String) As DataSet
        Dim strSql As String = ""
        Me.connectDB()

        Try
            strSql &= " SELECT *  "
            strSql &= "  FROM VIEW_RPT_Recive_Bond "
            ' Where is appended after "WHERE 1=1", so it must be empty or begin with AND or OR. An
            ' empty string returns every row of VIEW_RPT_Recive_Bond.
            strSql &= "  WHERE 1=1 " & Where

            With MyBase.SQLServerCommand
                .Connection = MyBase.Connection
                .CommandText = strSql
            End With
            MyBase.DataAdapter.SelectCommand = MyBase.SQLServerCommand

            Me.DS = New DataSet("dsBonded_Receive")

            MyBase.DataAdapter.Fill(Me.DS, "VIEW_RPT_Recive_Bond")


        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

        ' Because the Return follows End Try, an exception thrown above skips it and propagates to
        ' the caller once disconnectDB has run.
        Return DS

    End Function

#End Region


#End Region

End Class
