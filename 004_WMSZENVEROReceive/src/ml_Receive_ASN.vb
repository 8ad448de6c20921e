''' <summary>
''' Reads and updates advance ship notice (ASN) plans for receiving. Each method builds one SQL
''' string and passes it to the inherited SetSQLString. It then calls connectDB, EXEC_DataAdapter
''' and GetDataTable in that order, with disconnectDB in a Finally block. Results land in the shared
''' _dataTable field exposed by the DataTable property, so each call replaces what the previous call
''' left there, updates included. An ASN is offered for receiving only while status is 2 and
''' StatusReceive is not -2. UpdatePOItem writes -2, which drops an ASN from both the popup search
''' and CheckGetASNReceive's lookup. Text values are quoted after doubling any single quote, while
''' Where fragments from callers are appended unchanged.
''' </summary>
Public Class ml_Receive_ASN
    Inherits WMS_SM_Formula.DBType_SQLServer

    ' Plan_Process of a receive line made from this plan (Receive_Type of the plan's StatusReceive);
    ' DOWNMODE gives the plan back when the line is cancelled.
    Enum enuPlanStatusASN
        ''' <summary>
        ''' Same value that UpdatePOItem writes and that the searches exclude with StatusReceive
        ''' &lt;&gt; -2.
        ''' </summary>
        DOWNMODE = -2
        Process = 16
    End Enum

    ''' <summary>
    ''' Holds the result of the latest call; every query method reassigns it from GetDataTable.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum

    Private objStatus As enuOperation_Type

#Region "Property"
    ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Leaves _dataTable as Nothing, so calling Clear afterwards throws until a query assigns a new
    ''' table.
    ''' </summary>
    Sub Dispose()
        _dataTable = Nothing
        _scalarOutput = Nothing
    End Sub

    Sub Clear()
        ' DataTable.Clear drops the rows but keeps the columns of the last result.
        _dataTable.Clear()
        _scalarOutput = ""
    End Sub


    Sub UpdateStatusReceive(ByVal AdvanceShipNotice_No As String, ByVal Status_Id As Integer)
        Dim strSelect As String = ""
        Try
            strSelect = " UPDATE tb_AdvanceShipNotice SET "
            ' Status_Id is an Integer, so it goes in without quotes; passing
            ' enuPlanStatusASN.Process writes 16.
            strSelect += " StatusReceive = " & Status_Id
            ' Doubling single quotes keeps a value such as AB'1 inside the literal as AB''1.
            strSelect += " WHERE AdvanceShipNotice_No='" & Replace(AdvanceShipNotice_No, "'", "''") & "'"


            Me.SetSQLString = strSelect   ' Set command for Select Registration
            Me.connectDB()
            ' The same execute-then-read sequence serves the UPDATE, and whatever GetDataTable
            ' returns replaces _dataTable.
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' Reached on both success and failure, because the Catch rethrows only after Finally
            ' has run.
            Me.disconnectDB()
        End Try
    End Sub

    Sub UpdatePOItem(ByVal AdvanceShipNotice_No As String)
        Dim strSelect As String = ""
        Try
            strSelect = " UPDATE tb_AdvanceShipNotice SET "
            ' Hard-coded -2 matches enuPlanStatusASN.DOWNMODE; afterwards the ASN no longer passes
            ' the StatusReceive <> -2 filters of getPopUp_ASN_Search and CheckGetASNReceive.
            strSelect += " StatusReceive = -2"
            strSelect += " WHERE AdvanceShipNotice_No='" & Replace(AdvanceShipNotice_No, "'", "''") & "'"


            Me.SetSQLString = strSelect   ' Set command for Select Registration
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    Sub getPopUp_ASN_Search(ByVal WhereString As String)
        Dim strSelect As String = ""
        Dim strOrder As String = ""
        Try
            strSelect = "  SELECT    tb_AdvanceShipNotice.*, dbo.ms_Supplier.Supplier_Id AS Supplier_Id,dbo.ms_Supplier.Supplier_Name AS Supplier_Name"
            strSelect += "  ,ms_Customer.Customer_ID, ms_Customer.Customer_Name"
            strSelect += " FROM      tb_AdvanceShipNotice LEFT JOIN  ms_Supplier ON"
            ' Left joins keep ASNs without a matching supplier or customer, with nulls in the
            ' joined columns.
            strSelect += "           tb_AdvanceShipNotice.Supplier_Index = dbo.ms_Supplier.Supplier_Index  LEFT JOIN ms_Customer ON"
            strSelect += "           tb_AdvanceShipNotice.Customer_index  =  ms_Customer.Customer_index  "
            strSelect += " where (tb_AdvanceShipNotice.status = 2 And StatusReceive <> -2) "
            ' WhereString follows the closing parenthesis, so it must start with AND, ORDER BY or
            ' similar; an empty string lists every ASN with status 2 not set to -2.
            Me.SetSQLString = strSelect + WhereString   ' Set command for Select Registration
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    Function CheckGetASNReceive(ByVal AdvanceShipNotice_No As String) As Boolean
        Dim strSelect As String = ""
        Try
            strSelect = "    SELECT   * from  tb_AdvanceShipNotice "
            strSelect += "  WHERE (status = 2 And StatusReceive <> -2) "
            strSelect += "  AND AdvanceShipNotice_No =  '" & Replace(AdvanceShipNotice_No, "'", "''") & "'"
            Me.SetSQLString = strSelect   ' Set command for Select Registration
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            ' Returns False when a matching open ASN exists and True when none does, for example
            ' an unknown number or one set to -2.
            If _dataTable.Rows.Count > 0 Then

                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    Function CheckAlert_Online() As Boolean
        Dim strSelect As String = ""
        Dim dt_asn As New DataTable
        Dim dt_so As New DataTable
        ' Any exception is caught without rethrow, and the function then ends without a Return and
        ' gives False, the Boolean default; _dataTable is never touched here.
        Try
            strSelect = "    SELECT   * from  tb_AdvanceShipNotice "
            ' Only ASNs in Status 1 whose date equals today's date are counted.
            strSelect += "  WHERE Status=1 AND AdvanceShipNotice_Date = '" & Now.Date.ToString("yyyy/MM/dd") & "' "
            Me.SetSQLString = strSelect   ' Set command for Select Registration
            Me.connectDB()
            Me.EXEC_DataAdapter()
            ' The ASN rows are read into dt_asn before the second statement is set, so the sales
            ' order query cannot overwrite them.
            dt_asn = Me.GetDataTable
            Me.disconnectDB()


            strSelect = "    SELECT   * from  tb_SalesOrder "
            strSelect += "  WHERE Status=1 AND SalesOrder_Date = '" & Now.Date.ToString("yyyy/MM/dd") & "' "
            Me.SetSQLString = strSelect   ' Set command for Select Registration
            Me.connectDB()
            Me.EXEC_DataAdapter()
            dt_so = Me.GetDataTable

            ' True when either today's ASNs or today's sales orders with Status 1 exist; Or
            ' evaluates both counts.
            If dt_asn.Rows.Count > 0 Or dt_so.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
        Finally
            Me.disconnectDB()
        End Try

    End Function

    Sub getAdvanceShipNotice_No(ByVal AdvanceShipNotice_No As String)
        Dim strSelect As String = ""
        Try
            strSelect = "    SELECT   * from  VIEW_ASN_Received "
            strSelect += " WHERE AdvanceShipNotice_No='" & Replace(AdvanceShipNotice_No, "'", "''") & "'"
            ' Keeps only lines still to receive: Qty 10 with Received_Qty 4 stays, Qty 10 with
            ' Received_Qty 10 drops out.
            strSelect += " AND (Qty - Received_Qty ) > 0 "
            Me.SetSQLString = strSelect   ' Set command for Select Registration
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ' The header of a received ASN (VIEW_ASN_ReceivedHeader); pstrWhere starts with " AND ".
    Sub getVIEW_ASN_ReceivedHeader(ByVal pstrWhere As String)
        Try
            ' WHERE 1=1 lets the fragment be appended as is, and an empty pstrWhere returns every
            ' header row.
            Me.SetSQLString = " SELECT * FROM VIEW_ASN_ReceivedHeader WHERE 1=1 " & pstrWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
End Class
