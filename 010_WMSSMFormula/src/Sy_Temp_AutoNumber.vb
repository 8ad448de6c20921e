' Issues counter values of the form "T" plus twelve digits, one key at a time, from the
' sy_temp_AutoNumber table. getSys_Value reads the stored value for a key through
' SelectMax_Sys_Value, adds one, writes the result back through UpdateSys_Value, and returns it.
' The read and the write each open and close their own connection.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.SqlClient

Public Class Sy_Temp_AutoNumber
    Inherits DBType_SQLServer

    Private _dataTable As New DataTable()
    Private _scalarOutput As String

#Region "properties"
    Public ReadOnly Property DataTable() As DataTable
        Get
            ' return the data table
            Return _dataTable
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            ' return the scalar output value
            Return _scalarOutput
        End Get
    End Property
    Private _sys_Key As String
    Public Property Sys_Key() As String
        Get
            Return _sys_Key
        End Get
        Set(ByVal Sys_Key As String)
            _sys_Key = Sys_Key
        End Set
    End Property
    Private _sys_Value As String
    Public Property Sys_Value() As String
        Get
            Return _sys_Value
        End Get
        Set(ByVal Sys_Value As String)
            _sys_Value = Sys_Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the next value for Sys_Key without storing it. A stored "T000000000041" yields
    ''' "T000000000042", read from its last twelve characters plus one. A missing key returns
    ''' "T000000000000".
    ''' </summary>
    Public Function SelectMax_Sys_Value(ByVal Sys_Key As String)
        Dim dr As SqlDataReader = Nothing
        Dim CurSys_Value As Integer = 0
        Dim strsql As String
        Dim strWhere As String
        Dim strString As String = "000000000000"

        ' This default is what the method returns when no row exists for the key.
        Dim max_Sys_Value As String = "T" + strString
        Try
            strsql = " SELECT     RIGHT(Sys_Value, 12)  as CurSys_Value     FROM       sy_temp_AutoNumber  "
            strWhere = ""
            strWhere = strWhere & " WHERE   sys_key = '" & Replace(Sys_Key, "'", "''") & "'"
            SetSQLString = strsql & strWhere
            connectDB()
            SetEXEC_TYPE = EXEC.Reader
            SetCommandType = enuCommandType.Text
            EXEC_Command()
            dr = GetDataReader
            If dr.Read Then
                ' Val ignores the non-digit text, and an empty value gives 0, so this produces 1.
                CurSys_Value = Val(dr("CurSys_Value").ToString()) + 1
                max_Sys_Value = "T" + CurSys_Value.ToString("000000000000")
                Return (max_Sys_Value)
            Else
                Return (max_Sys_Value)
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function
    ''' <summary>
    ''' Overwrites Sys_Value for an existing key. When the key has no row, the UPDATE affects
    ''' nothing, and the next read again starts from the default.
    ''' </summary>
    Private Sub UpdateSys_Value(ByVal Sys_Key As String, ByVal Sys_Value As String)
        Dim strsql As String
        Try
            strsql = " update Sy_temp_AutoNumber set Sys_Value='" & Replace(Sys_Value, "'", "''") _
            & "'  WHERE Sys_Key ='" & Replace(Sys_Key, "'", "''") & "' "
            SetSQLString = strsql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strsql = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' SelectMax_Sys_Value must run before UpdateSys_Value because the stored value is the one just
    ''' computed; the returned value is also kept in Sys_Value.
    ''' </summary>
    Public Function getSys_Value(ByVal Sys_Key As String) As String
        Try
            ' cari nomor terakhir 
            _sys_Value = SelectMax_Sys_Value(Sys_Key)
            ' update nomor terakhir di autonumber
            UpdateSys_Value(Sys_Key, _sys_Value)
            Return (_sys_Value)
        Catch ex As Exception
            Throw ex
        End Try

    End Function
#End Region
End Class
