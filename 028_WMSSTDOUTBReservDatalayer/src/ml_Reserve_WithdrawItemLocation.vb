Imports System.Data.SqlClient

''' <summary>
''' Reserve lines (tb_ReserveLocation) as the reservation screen removes them.
''' </summary>
Public Class ml_Reserve_WithdrawItemLocation
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Deletes one saved reserve line. The reserved stock is given back by the caller first.
    ''' </summary>
    Public Sub delete_ReserveItem(ByVal pstrReserveLocation_Index As String)
        Try
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@ReserveLocation_Index", SqlDbType.VarChar, 13).Value = pstrReserveLocation_Index
            End With
            SetSQLString = " DELETE FROM tb_ReserveLocation WHERE ReserveLocation_Index = @ReserveLocation_Index "
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Finally
            disconnectDB()
        End Try
    End Sub

End Class
