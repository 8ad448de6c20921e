' Reads and writes rows of ms_Transport through the inherited SQL Server helpers, with no audit
' columns. The operation type given to the constructor decides whether SaveData inserts a new row
' under an auto-numbered Transport_Index or updates the row whose index the caller passes. Each
' query method sets its SQL on the shared command, connects, executes, stores the result in
' _dataTable or _scalarOutput, and disconnects in Finally. Delete_Master only sets status_id to
' -1, and most searches skip those rows.
Option Explicit On
Imports WMS_STD_Formula
Public Class ms_Transport
    Inherits WMS_STD_Formula.DBType_SQLServer
#Region "VARIABLE"

    ''' <summary>
    ''' Only ADDNEW (0) and UPDATE (1) lead SaveData to the database. DELETE, SEARCH and NULL make
    ''' it return False.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum


    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String

    Private _Transport_Index As String
    Private _Transport_Id As String
    Private _Transport_name As String

#End Region

#Region "PROPERTY"

    Private objStatus As enuOperation_Type

    Public ReadOnly Property DataTable() As DataTable
        Get
            DataTable = _dataTable
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            ScalarOutput = _scalarOutput
        End Get
    End Property

    Public Property Transport_Index() As String
        Get
            Transport_Index = _Transport_Index
        End Get
        Set(ByVal Value As String)
            _Transport_Index = Value
        End Set
    End Property

    Public Property Transport_Id() As String
        Get
            Transport_Id = _Transport_Id
        End Get
        Set(ByVal Value As String)
            _Transport_Id = Value
        End Set
    End Property

    Public Property Transport_name() As String
        Get
            Transport_name = _Transport_name
        End Get
        Set(ByVal Value As String)
            _Transport_name = Value
        End Set
    End Property

#End Region

#Region "INSERT,UPDATE,DELETE IN TABLE ms_Transport"

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Writes the three fields exactly as SaveData left them; a blank Transport_Id is not replaced
    ''' by a generated one. It returns True unless the database throws.
    ''' </summary>
    Private Function InsertTransport_Master() As Boolean
        Dim strSQL As String
        Try
            strSQL = " insert into ms_Transport(Transport_Index ,Transport_Id ,Transport_name)"
            strSQL &= "  values (@Transport_Index ,@Transport_Id ,@Transport_name)"


            strSQL = strSQL

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Transport_Index", SqlDbType.VarChar, 13).Value = _Transport_Index
                .Parameters.Add("@Transport_Id", SqlDbType.VarChar, 13).Value = _Transport_Id
                .Parameters.Add("@Transport_name", SqlDbType.NVarChar, 100).Value = _Transport_name
            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.NONSCALAR

            connectDB()
            EXEC_Command()
            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Both text columns are inlined with single quotes doubled, so a name such as Joe's Truck is
    ''' sent as 'Joe''s Truck'. The WHERE clause has no status_id test, so a soft-deleted row can
    ''' still be changed.
    ''' </summary>
    Private Function UpdateTransport_Master() As Boolean
        Dim strSQL As String
        Try
            strSQL = "update ms_Transport set Transport_Id='" & Replace(_Transport_Id, "'", "''") & "'"
            strSQL &= ",Transport_name='" & Replace(_Transport_name, "'", "''") & "'"
            strSQL &= " WHERE Transport_Index='" & Replace(_Transport_Index, "'", "''") & "' "

            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.NONSCALAR
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Soft delete: it sets status_id to -1 and leaves the row in place. SearchData_Click,
    ''' SelectTransport and isExistID then stop seeing it, but getPopup_Search still can unless its
    ''' WHERE text excludes it.
    ''' </summary>
    Public Function Delete_Master(ByVal Transport_Index As String) As Boolean
        _Transport_Index = Transport_Index
        Dim strSQL As String
        Try
            strSQL = "UPDATE ms_Transport "
            strSQL &= " SET status_id = -1"
            strSQL &= " WHERE Transport_Index = '" & Replace(_Transport_Index, "'", "''") & "' "

            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.NONSCALAR
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function





#End Region

#Region "SEARCH"

    ''' <summary>
    ''' Lists active rows. A non-empty Transport_Index narrows the result to that one index by
    ''' adding an AND clause, and ColumnName plays no part in the query.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal Transport_Index As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            strSQL = " SELECT  *    FROM   ms_Transport where status_id != -1"
            If Transport_Index <> "" Then
                strWhere = " AND Transport_Index='" & Replace(Transport_Index, "'", "''") & "'"
            Else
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

    ''' <summary>
    ''' Returns only Transport_Index and Transport_name for every row whose status_id is not -1; the
    ''' query text is the same for any VehicleNo.
    ''' </summary>
    Public Sub SelectTransport(ByVal VehicleNo As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            strSQL = " SELECT     Transport_Index,Transport_name    FROM       ms_Transport "
            strWhere = " where status_id != -1"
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

    ''' <summary>
    ''' WhereString is appended straight after the table name, with no separator and no status
    ''' filter. The caller must supply the leading space and keyword, e.g. " WHERE status_id
    ''' &lt;&gt; -1". An empty string returns every row, deleted ones included.
    ''' </summary>
    Public Sub getPopup_Search(ByVal WhereString As String)
        Dim sql As String = ""
        Try
            sql = " SELECT   * "
            sql &= " FROM    ms_Transport"
            SetSQLString = sql & WhereString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
#End Region

#Region "CHECK"

    ''' <summary>
    ''' Counts active rows with the ID. The bound value is the _Transport_Id field, which SaveData
    ''' sets from the same argument just before calling this. A result of "0" or blank gives False;
    ''' any other count gives True.
    ''' </summary>
    Private Function isExistID(ByVal Transport_Id As String) As Boolean
        Try
            Dim strSQL As String

            strSQL = " select count(*) from ms_Transport where Transport_Id = @Transport_Id AND Status_Id <> -1  "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Transport_Id", SqlDbType.VarChar, 13).Value = _Transport_Id

            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.SCALAR
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw ex

        Finally
            disconnectDB()
        End Try
    End Function

#End Region


    ''' <summary>
    ''' For ADDNEW the passed index is set aside for one from Sy_AutoNumber, and the insert is
    ''' refused with False when the ID is already active. For UPDATE the passed index picks the row.
    ''' Other operations fall to Case Else, and the function returns its default False.
    ''' </summary>
    Public Overloads Function SaveData(ByVal _Transport_Index As String, ByVal _Transport_Id As String, ByVal _Transport_name As String) As Boolean

        Me._Transport_Id = _Transport_Id
        Me._Transport_name = _Transport_name

        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim atn As New Sy_AutoNumber
                ' The number is drawn before isExistID runs, so a refused insert still uses it up.
                Me._Transport_Index = atn.getSys_Value("Transport_Index")
                atn = Nothing

            Case enuOperation_Type.UPDATE
                Me._Transport_Index = _Transport_Index

        End Select
        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    If isExistID(_Transport_Id) Then
                        Return False
                    End If
                    If InsertTransport_Master() Then
                        Return True
                    Else
                        Return False
                    End If
                Case enuOperation_Type.UPDATE
                    If UpdateTransport_Master() Then
                        Return True
                    Else
                        Return False
                    End If
                Case Else

            End Select

        Catch ex As Exception
            Throw ex

        End Try

    End Function

End Class
