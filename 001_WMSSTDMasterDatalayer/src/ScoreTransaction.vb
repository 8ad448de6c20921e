' Writes new score values onto existing ms_Location rows, taking the items from the list passed to
' the list constructor. SaveData acts only when the operation chosen at construction is ADDNEW (or
' its alias Save). It then runs InsertNewScore, which issues one UPDATE per item inside a single
' transaction, so either every score in the list is stored or none is.
Imports System.Data.SqlClient
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Formula

Public Class ScoreTransaction
    Inherits DBType_SQLServer


    Private _dataTable As DataTable = New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Private _scalarOutput As String

    Private _objScoreCollection As List(Of ms_Location)
    Private _objItem As ms_Location

    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        ''' <summary>
        ''' Save has the same value as ADDNEW, so SaveData treats the two names as one operation.
        ''' </summary>
        Save = ADDNEW
    End Enum

    Private objStatus As enuOperation_Type

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objScoreCollection As List(Of ms_Location))
        objStatus = Operation_Type
        _objScoreCollection = objScoreCollection
    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objMs_Location As ms_Location)
        objStatus = Operation_Type
        _objItem = objMs_Location
    End Sub

    Public Function SaveData() As String
        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                _scalarOutput = InsertNewScore()
                If _scalarOutput <> "" Then
                    Return _scalarOutput
                Else
                    Return ""
                End If
        End Select
        ' Reached for every operation other than ADDNEW. The Boolean True is converted to the
        ' string "True", which is also what InsertNewScore returns on success.
        Return True
    End Function


    Private Function InsertNewScore() As String
        Dim _Sql As New Text.StringBuilder


        connectDB()
        ' One transaction covers the whole loop. Attaching it to the shared command makes the
        ' statements issued through that command commit or roll back together.
        Dim sqlTran As SqlTransaction = Connection.BeginTransaction()
        SQLServerCommand.Transaction = sqlTran

        Try


            ' Expects the list given to the list constructor; the other constructors leave this
            ' collection unset.
            For Each obj As ms_Location In _objScoreCollection
                _objItem = obj
                _Sql.Append(" UPDATE ms_Location")
                _Sql.Append(" SET  score=@score ")
                _Sql.Append(" WHERE          Location_Index = @Location_Index")

                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@Location_Index", SqlDbType.VarChar, 13).Value = _objItem.Location_Index
                    .Add("@score", SqlDbType.NVarChar, 100).Value = _objItem.score


                End With

                SetSQLString = _Sql.ToString
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.Execute_Command
                EXEC_Command()

                ' Empties the builder so that the next item's statement replaces this one instead
                ' of being appended after it.
                _Sql.Remove(0, _Sql.Length)
            Next
            sqlTran.Commit()

        Catch ex As Exception
            Try
                sqlTran.Rollback()
            Catch sqlerror As SqlException
                ' If the rollback itself fails while the transaction still has a connection, that
                ' SQL error is raised; otherwise the original exception is rethrown below.
                If sqlTran.Connection IsNot Nothing Then
                    Throw sqlerror
                End If
            End Try
            Throw
        Finally
            disconnectDB()
        End Try

        Return True

    End Function

End Class
