''' <summary>
''' Derives a SKU's expiry date from an order or manufacture date, or its manufacture date from an
''' expiry date, by calling SQL Server scalar functions. Each method builds the SELECT text, hands
''' it to the inherited SetSQLString, then calls connectDB, EXEC_DataAdapter and GetDataTable in
''' that order, and always calls disconnectDB in Finally. The last result table is kept in
''' _dataTable and exposed through DataTable. When the query returns no row, the method returns
''' today's date.
''' </summary>
Public Class CalculateDate
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Replaced by the result table of each date call, so it reflects only the most recent query.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String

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

    Public Function getExpDate_With_OrderDate(ByVal Sku_Index As String, ByVal Order_Date As Date) As Date
        Dim sql As String = ""
        Try
            ' The date is sent as yyyy-MM-dd text so that SQL Server reads year, month and day in
            ' that order.
            sql = "  SELECT dbo.udf_getExpDate_With_OrderDate('" & Replace(Sku_Index, "'", "''") & "','" & Format(Order_Date, "yyyy-MM-dd").ToString() & "') as Expdate  "
            SetSQLString = sql

            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            If _dataTable.Rows.Count > 0 Then
                ' A NULL result from the function cannot convert to Date, so the conversion throws
                ' and the exception is rethrown.
                getExpDate_With_OrderDate = _dataTable.Rows(0).Item("Expdate")
            Else
                getExpDate_With_OrderDate = Today.Date
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs after success and after an exception alike, so each call releases the
            ' connection it opened.
            disconnectDB()
        End Try
    End Function
    Public Function getExpDate_With_MfgDate(ByVal Sku_Index As String, ByVal Mfg_Date As Date) As Date
        Dim sql As String = ""
        Try
            sql = "  SELECT dbo.udf_getExpDate_With_OrderDate('" & Replace(Sku_Index, "'", "''") & "','" & Format(Mfg_Date, "yyyy-MM-dd").ToString() & "') as Expdate  "
            SetSQLString = sql

            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            If _dataTable.Rows.Count > 0 Then
                getExpDate_With_MfgDate = _dataTable.Rows(0).Item("Expdate")
            Else
                getExpDate_With_MfgDate = Today.Date
            End If

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    Public Function getMfgDate_With_ExpDate(ByVal Sku_Index As String, ByVal Exp_Date As Date) As Date
        Dim sql As String = ""
        Try
            ' Reverse direction: the expiry date goes in and the column read back is MfgDate
            ' rather than Expdate.
            sql = "  SELECT dbo.udf_getMfgDate_With_ExpDate('" & Replace(Sku_Index, "'", "''") & "','" & Format(Exp_Date, "yyyy-MM-dd").ToString() & "') as MfgDate  "
            SetSQLString = sql

            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            If _dataTable.Rows.Count > 0 Then
                getMfgDate_With_ExpDate = _dataTable.Rows(0).Item("MfgDate")
            Else
                getMfgDate_With_ExpDate = Today.Date
            End If

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

End Class
