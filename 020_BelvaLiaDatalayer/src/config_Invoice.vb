' Reads invoice feature switches from the config_Invoice table, one key per query, and keeps them
' as read-only Boolean properties. LoadConfig_Invoice calls getConfig_Key_USE once per switch.
' Each call builds a SELECT on Config_Key, runs it as a scalar through the inherited SQL Server
' helper, and closes the connection in its Finally block. getConfig_Key_DEFUALT runs the same
' query but returns the raw text. Both methods store the latest raw value in _scalarOutput, so
' ScalarOutput reflects whichever key was read last. The switch properties stay False until
' LoadConfig_Invoice has run.
Imports WMS_STD_Formula
Imports System.Data.SqlClient


Public Class config_Invoice
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "Properties"
    Private _dataTable As DataTable = New DataTable()
    ''' <summary>
    ''' Raw value of the most recent lookup by either query method; it is Nothing until one has run.
    ''' </summary>
    Private _scalarOutput As String
    ''' <summary>
    ''' Each switch defaults to False and changes only when LoadConfig_Invoice reads its key.
    ''' </summary>
    Private _USE_SERVICECHARGE_PASSWORD_CONFIRM As Boolean = False
    Private _USE_SERVICECHARGE_MEMO As Boolean = False
    Private _USE_SERVICECHARGE_OVERFLOW As Boolean = False
    Private _USE_SERVICECHARGE_FRACTION As Boolean = False
    Private _USE_SERVICECHARGE_HANDLING As Boolean = False
    Private _USE_INVOICE_TAB_OTHERCHARGE As Boolean = False
    Private _USE_INVOICE_TAB_STOREDCHARGE As Boolean = False

#End Region

#Region "Load Data"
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
    Public ReadOnly Property USE_SERVICECHARGE_PASSWORD_CONFIRM() As Boolean
        Get
            Return _USE_SERVICECHARGE_PASSWORD_CONFIRM
        End Get
    End Property
    Public ReadOnly Property USE_SERVICECHARGE_MEMO() As Boolean
        Get
            Return _USE_SERVICECHARGE_MEMO
        End Get
    End Property
    Public ReadOnly Property USE_SERVICECHARGE_OVERFLOW() As Boolean
        Get
            Return _USE_SERVICECHARGE_OVERFLOW
        End Get
    End Property
    Public ReadOnly Property USE_SERVICECHARGE_FRACTION() As Boolean
        Get
            Return _USE_SERVICECHARGE_FRACTION
        End Get
    End Property
    Public ReadOnly Property USE_SERVICECHARGE_HANDLING() As Boolean
        Get
            Return _USE_SERVICECHARGE_HANDLING
        End Get
    End Property
    Public ReadOnly Property USE_INVOICE_TAB_OTHERCHARGE() As Boolean
        Get
            Return _USE_INVOICE_TAB_OTHERCHARGE
        End Get
    End Property
    Public ReadOnly Property USE_INVOICE_TAB_STOREDCHARGE() As Boolean
        Get
            Return _USE_INVOICE_TAB_STOREDCHARGE
        End Get
    End Property


    ''' <summary>
    ''' Fills the switches one at a time, each with its own query and connection. If any key throws,
    ''' the exception propagates and the switches read before it keep their new values.
    ''' </summary>
    Public Function LoadConfig_Invoice(Optional ByVal vConfig_Key As String = "") As Boolean
        Try

            _USE_SERVICECHARGE_PASSWORD_CONFIRM = getConfig_Key_USE("USE_SERVICECHARGE_PASSWORD_CONFIRM")
            _USE_SERVICECHARGE_MEMO = getConfig_Key_USE("USE_SERVICECHARGE_MEMO")
            _USE_SERVICECHARGE_OVERFLOW = getConfig_Key_USE("USE_SERVICECHARGE_OVERFLOW")
            _USE_SERVICECHARGE_FRACTION = getConfig_Key_USE("USE_SERVICECHARGE_FRACTION")
            _USE_INVOICE_TAB_OTHERCHARGE = getConfig_Key_USE("USE_INVOICE_TAB_OTHERCHARGE")
            _USE_INVOICE_TAB_STOREDCHARGE = getConfig_Key_USE("USE_INVOICE_TAB_STOREDCHARGE")

            _USE_SERVICECHARGE_HANDLING = getConfig_Key_USE("USE_SERVICECHARGE_HANDLING")
            Return True


        Catch ex As Exception
            Throw ex
        End Try

    End Function
    Public Function getConfig_Key_USE(ByVal vConfig_Key As String) As Boolean

        Dim strSQL As String = " "
        Try

            strSQL = " SELECT Config_Value"
            strSQL = strSQL & " FROM config_Invoice"
            ' Single quotes in the key are doubled so the literal stays closed; for example, A'B
            ' becomes 'A''B'.
            strSQL = strSQL & "           WHERE          Config_Key = '" & Replace(vConfig_Key, "'", "''") & "'"
            Me.SetSQLString = strSQL
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.SQLString
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.ExecuteScalar
            Me.connectDB()
            Me.EXEC_Command()
            _scalarOutput = Me.GetScalarOutput

            ' VB string equality treats Nothing and an empty string alike, so a missing row and an
            ' empty value both give False here.
            Select Case _scalarOutput
                Case Is = Nothing

                    Return False
                Case Is = ""

                    Return False
                Case Else

                    ' CBool accepts True/False text or numeric text, so "1" gives True and "0"
                    ' gives False. Any other text throws, and the exception is rethrown to the
                    ' caller.
                    Return CBool(_scalarOutput)
            End Select

        Catch ex As Exception
            Throw ex

        Finally
            ' Runs after each Return as well, so the connection is closed on every path out of the
            ' method.
            Me.disconnectDB()

        End Try

    End Function

    Public Function getConfig_Key_DEFUALT(ByVal vConfig_Key As String) As String

        Dim strSQL As String = " "
        Try

            strSQL = " SELECT Config_Value"
            strSQL = strSQL & " FROM config_Invoice"
            strSQL = strSQL & "           WHERE          Config_Key = '" & Replace(vConfig_Key, "'", "''") & "'"
            Me.SetSQLString = strSQL
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.SQLString
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.ExecuteScalar
            Me.connectDB()
            Me.EXEC_Command()
            _scalarOutput = Me.GetScalarOutput

            ' A missing row or an empty value becomes an empty string, so callers never receive
            ' Nothing.
            Select Case _scalarOutput
                Case Is = Nothing

                    Return ""
                Case Else

                    Return _scalarOutput
            End Select

        Catch ex As Exception
            Throw ex

        Finally
            Me.disconnectDB()

        End Try

    End Function


#End Region

End Class
