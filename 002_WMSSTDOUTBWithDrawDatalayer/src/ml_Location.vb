' Changes the Action_Id of locations in ms_Location. The constructor records an operation type.
' Update_Action_Id maps an enuOperation_Active value to a stored number, binds it and the location
' index as parameters, runs the update through the inherited command helpers and reports success
' as a Boolean.
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula

Public Class ml_Location
    Inherits DBType_SQLServer

    Private _dataTable As New DataTable

    Private _scalarOutput As String

    Private objStatus As enuOperation_Type

    Private objActive As enuOperation_Active

    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum

    Public Enum enuOperation_Active
        ACTIVE = 0
        BLOCK = 1
        RESERV = 2
        CLOSE = 3
    End Enum

    Public Sub New(ByVal Operation_Type As enuOperation_Type)

        objStatus = Operation_Type

    End Sub

    Public Function Update_Action_Id(ByVal pLocation_Index As String, ByVal oprActive As enuOperation_Active) As Boolean
        Dim strSQL As String = " "
        Dim action_id As Integer = 0
        Try
            strSQL = " UPDATE ms_Location"
            strSQL += " SET Action_Id=@Action_Id"
            ' With an empty index no WHERE clause is added, so the update applies to every row of
            ' ms_Location.
            If Not pLocation_Index = "" Then
                strSQL += "           WHERE          Location_Index = @Location_Index"
            End If

            ' The stored code differs from the enum value: CLOSE (3) stores 0, ACTIVE (0) stores
            ' 1, RESERV (2) stores 2 and BLOCK (1) stores 3.
            Select Case oprActive
                Case enuOperation_Active.CLOSE
                    action_id = 0
                Case enuOperation_Active.ACTIVE
                    action_id = 1
                Case enuOperation_Active.RESERV
                    action_id = 2
                Case enuOperation_Active.BLOCK
                    action_id = 3
            End Select
            With SQLServerCommand.Parameters
                ' Parameters left from an earlier call are cleared first so the two names are not
                ' added twice.
                .Clear()
                .Add("@Location_Index", SqlDbType.VarChar, 13).Value = pLocation_Index
                .Add("@Action_Id", SqlDbType.Int, 4).Value = action_id
            End With


            Me.SetSQLString = strSQL
            Me.SetCommandType = CommandType.Text
            Me.SetEXEC_TYPE = EXEC.Command
            Me.connectDB()
            Me.EXEC_Command()
            Return True
        Catch ex As Exception
            ' Any failure is reported as False instead of being thrown, and the Finally block
            ' still disconnects.
            Return False
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Function

End Class
