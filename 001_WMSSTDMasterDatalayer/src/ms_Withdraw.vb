' Reads withdraw records for pick lists into the DataTable property, using the query methods
' inherited from DBType_SQLServer; each query in this file is limited to rows with status 2. Every
' method builds its SQL, opens the connection, fills the table through the data adapter and closes
' the connection in Finally.
Imports WMS_STD_Formula
Imports System.Data.SqlClient

Public Class ms_Withdraw
    Inherits DBType_SQLServer

#Region "Declare"
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable As DataTable
        Get
            DataTable = _dataTable
        End Get
    End Property

    Private _scalarOutput As String
    Public ReadOnly Property ScalarOutput As String
        Get
            ScalarOutput = _scalarOutput
        End Get
    End Property
#End Region

    ''' <summary>
    ''' WhereString is appended as raw SQL after the fixed conditions, so it must begin with " and
    ''' ..." or be empty, in which case every matching row of VIEW_WithdrawPopUp is returned.
    ''' </summary>
    Public Sub getPopup_Search(ByVal WhereString As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Try
            strSQL = "   SELECT    *    FROM       VIEW_WithdrawPopUp   where  Withdraw_Index not in ('0') and status = ('2')"

            SetSQLString = strSQL & WhereString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Matches one withdraw number exactly, with embedded single quotes doubled, so A'1 is sent as
    ''' 'A''1'.
    ''' </summary>
    Public Sub getPopup_Withdraw(ByVal Withdraw_No As String)
        Dim strSQL As String = ""

        Try
            strSQL = "   SELECT    *   FROM       VIEW_WithdrawPopUp   where  Withdraw_Index not in ('0') and status = ('2') and  Withdraw_No ='" & Replace(Withdraw_No, "'", "''") & "'"

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable


        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Lists the index and number of every status 2 row in tb_Withdraw.
    ''' </summary>
    Public Sub SelectWithdraw(ByVal VehicleNo As String)
        Dim strSQL As String = "" 'declare Query
        Dim strWhere As String = "" 'Declare Where
        Try
            strSQL = " SELECT     Withdraw_Index, Withdraw_No    FROM       tb_Withdraw "
            strWhere = " where status = ('2')"

            SetSQLString = strSQL & strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    Public Sub getPopup_Withdraw(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Try

            strSQL = "   SELECT     Withdraw_Index, Withdraw_No    FROM       tb_Withdraw   where  Withdraw_Index not in ('0') and status = ('2')"
            If ColumnName <> "" Then
                strWhere = " and " & ColumnName & " like @FilterValue"
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.AddWithValue("@FilterValue", "%" & pFilterValue & "%")
            End If

            SetSQLString = strSQL & strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

End Class
