' Writes one row of Temp_ID, Temp_Description and Branch_ID into the temp_value table through the
' base class's shared SQL Server command, taking the values from this object's properties.
Imports System.Data.SqlClient
Imports System.Data
Imports WMS_SM_Formula
Public Class temp_value
    Inherits DBType_SQLServer
    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String
    Private _Temp_ID As String
    Private _Temp_Description As String
    Private _Branch_ID As String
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

    Public Property Temp_ID() As String
        Get
            Return _Temp_ID
        End Get
        Set(ByVal Value As String)
            _Temp_ID = Value
        End Set
    End Property

    Public Property Temp_Description() As String
        Get
            Return _Temp_Description
        End Get
        Set(ByVal Value As String)
            _Temp_Description = Value
        End Set
    End Property

    Public Property Branch_ID() As String
        Get
            Return _Branch_ID
        End Get
        Set(ByVal Value As String)
            _Branch_ID = Value
        End Set
    End Property


    ''' <summary>
    ''' All three values are sent as NVarChar(50), so the properties must be set before the call.
    ''' The connection is closed in Finally whether the insert succeeds or fails.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim strSQL As String = " "
        Try
            strSQL = " " _
            & " INSERT INTO temp_value(Temp_ID,Temp_Description,Branch_ID)" _
            & "       VALUES(@Temp_ID,@Temp_Description,@Branch_ID)"
            strSQL = strSQL
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Temp_ID", SqlDbType.NVarChar, 50).Value = _Temp_ID
                .Parameters.Add("@Temp_Description", SqlDbType.NVarChar, 50).Value = _Temp_Description
                .Parameters.Add("@Branch_ID", SqlDbType.NVarChar, 50).Value = _Branch_ID
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()
            ' True is the only value returned. A failed insert does not return False; it throws to
            ' the caller after the connection is closed.
            Return True
        Catch ex As System.Exception
            Throw (ex)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Function
End Class
