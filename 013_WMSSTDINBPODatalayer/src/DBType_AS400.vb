' Runs SQL text against an AS400 database over ODBC and returns the result as a DataTable. Callers
' set the text with SetOdbcString, call a fill method, then read GetDataTable. Each fill opens the
' connection if it is closed and always closes it afterwards, even when the caller opened it.
Imports System.Data
Imports System.Data.Odbc

Public Class DBType_AS400
    Dim fldOdbcString As String = ""
    Dim fldDataReader As OdbcDataReader
    Dim fldDataTable As DataTable = New DataTable
    Dim fldScalarOutput As String
    Dim fldConnectionTimeout As Integer = 0

    Public Shared WV_ConnectionAS400String As String
    ''' <summary>
    ''' The connection string is read when an instance is created, so WV_ConnectionAS400String must
    ''' be set before constructing the class; later changes do not reach existing instances.
    ''' </summary>
    Public Connection As OdbcConnection = New OdbcConnection(WV_ConnectionAS400String)

    Public DataAdapter As OdbcDataAdapter = New OdbcDataAdapter
    Public OdbcServerCommand As OdbcCommand = New OdbcCommand
    Public DS As DataSet = New DataSet

    WriteOnly Property SetOdbcString() As String
        Set(ByVal Value As String)
            fldOdbcString = Value
        End Set
    End Property

    ReadOnly Property GetDataTable() As DataTable
        Get
            Return fldDataTable
        End Get
    End Property

    ReadOnly Property GetScalarOutput() As String
        Get
            Return fldScalarOutput
        End Get
    End Property

    WriteOnly Property SetConnectionTimeout() As Integer
        Set(ByVal Value As Integer)
            fldConnectionTimeout = Value
        End Set
    End Property

    ReadOnly Property GetDataReader() As OdbcDataReader
        Get
            Return fldDataReader
        End Get
    End Property

    Public Sub EXEC_DataAdapter()
        Try
            If Connection.State = ConnectionState.Closed Then connectAS400()
            DataAdapter = New OdbcDataAdapter(fldOdbcString, Connection)
            ' A fresh table on each call means rows from an earlier query are not kept, unlike
            ' EXEC_DataAdapter_By_Command.
            fldDataTable = New DataTable
            DataAdapter.Fill(fldDataTable)
        Catch OdbcException As OdbcException
            ' The message is the prefix, a CR LF line break, then the driver's message.
            Throw New Exception("Database Exception " & Chr(13) & Chr(10) & OdbcException.Message)
        Catch exception As Exception
            Throw exception
        Finally
            disconnectAS400()
        End Try
    End Sub

    Public Sub EXEC_DataAdapter_By_Command()
        Try
            If Connection.State = ConnectionState.Closed Then connectAS400()

            DataAdapter = New OdbcDataAdapter(fldOdbcString, Connection)

            ' The existing table is reused, so repeated calls add to the rows already loaded; for
            ' example, 3 rows and then 2 rows leave 5.
            DataAdapter.Fill(fldDataTable)
        Catch OdbcException As OdbcException
            Throw New Exception("Database Exception " & Chr(13) & Chr(10) & OdbcException.Message)
        Catch exception As Exception
            Throw exception
        Finally
            disconnectAS400()
        End Try
    End Sub    ' EXEC Method for SELECT SQL String 

    ''' <summary>
    ''' Returns True only when this call opened the connection, and False when the state was
    ''' anything other than Closed.
    ''' </summary>
    Public Function connectAS400() As Boolean
        Try
            If Connection.State = ConnectionState.Closed Then
                Connection.Open()
                Return True
            Else
                Return False
            End If
        Catch OdbcException As OdbcException
            Throw New Exception("Database Exception " & Chr(13) & Chr(10) & OdbcException.Message)
        Catch exception As Exception
            Throw exception

        End Try
    End Function

    Public Sub disconnectAS400()
        Try
            ' Closing only when Open means a second call does nothing, which the Finally blocks
            ' rely on.
            If Connection.State = ConnectionState.Open Then Connection.Close()
        Catch OdbcException As OdbcException
            Throw New Exception("Database Exception " & Chr(13) & Chr(10) & OdbcException.Message)
        Catch exception As Exception
            Throw exception
        End Try
    End Sub
End Class
