' Loads every config_Msg row for a message index into a table exposed through the DataTable
' property; until LoadMessageData succeeds, that property returns the empty table created with the
' object.
Option Strict Off

Imports System.Data.SqlClient
Imports System.Data

Public Class config_Msg
    Inherits DBType_SQLServer

    Dim _dataTable As New DataTable()
    Dim _scalarOutput As String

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

    Public Sub LoadMessageData(ByVal pstrMsg_Index As String)

        Dim strSQL As String = ""
        Try

            strSQL = " SELECT     *" _
                    & "    FROM config_Msg" _
                    & " where Msg_Index = '" & Replace(pstrMsg_Index, "'", "''") & "'"

            SetSQLString = strSQL

            connectDB()

            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception
            ' Failures surface as a plain Exception carrying only the original message; _dataTable
            ' keeps its previous contents because the assignment was not reached.
            Throw New Exception(ex.Message)

        Finally
            disconnectDB()

        End Try

    End Sub

End Class
