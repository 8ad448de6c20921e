' A data class on the SQL Server base that exposes a result table, a scalar output, and a pair of
' Thai and English control captions. It also has a shared function that composes a query for a
' form's caption rows.
Imports System.Data
Imports System.Data.SqlClient
Public Class W_SetControl
    Inherits DBType_SQLServer

    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    Private _scalarOutput As String
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property
    Private _control_name_th As String = ""
    Private _control_name_eng As String = ""
    Public Property control_name_th() As String
        Get
            Return _control_name_th
        End Get
        Set(ByVal value As String)
            _control_name_th = value
        End Set
    End Property
    Public Property control_name_eng() As String
        Get
            Return _control_name_eng
        End Get
        Set(ByVal value As String)
            _control_name_eng = value
        End Set
    End Property
    ''' <summary>
    ''' Composes a SELECT of the config_txtField rows whose field_name is the given form name, then
    ''' returns an empty string.
    ''' </summary>
    Public Shared Function W_SetControl_Text(ByVal pstrfrm_Name) '' public = มองเห็นจากภายนอก

        Dim strSQL As String = ""
        Try

            strSQL = " SELECT     * " & "  "
            strSQL = strSQL & " FROM config_txtField"
            strSQL = strSQL & " WHERE field_name = '" & pstrfrm_Name & "'"

        Catch ex As Exception
            Throw ex
        End Try
        Return ""
    End Function

End Class
