' Loads the VIEW_rptPacking rows for one packing index into a new DataSet named dsPacking. It uses
' the command, adapter and DataSet members and the connect and disconnect calls inherited from the
' base class.
Imports WMS_STD_Formula.DBType_SQLServer
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public Class Report_Customize
    Inherits WMS_STD_Formula.DBType_SQLServer

    Public Function Report_Packing(ByVal Document_Index As String) As DataSet
        Dim Sql As String = ""
        Call connectDB()
        Try
            Sql = "SELECT *"
            Sql = Sql & " FROM    VIEW_rptPacking "
            Sql = Sql & " WHERE    Packing_Index = @Packing_Index "
            With SQLServerCommand
                .Connection = Connection
                .CommandText = Sql
                .Parameters.Clear()
                ' A Nothing index is bound as an empty string rather than left unset.
                .Parameters.AddWithValue("@Packing_Index", If(Document_Index, String.Empty))
            End With

            dataAdapter.SelectCommand = SQLServerCommand
            ' The inherited DS field is replaced on every call, so a later call overwrites the
            ' earlier result.
            DS = New DataSet("dsPacking")
            dataAdapter.Fill(DS, "VIEW_rptPacking")
            Return DS
        Catch ex As Exception
            Throw ex
        Finally
            ' This runs after both a successful fill and a rethrown error, pairing it with the
            ' connectDB call above.
            Call disconnectDB()
        End Try
    End Function
End Class
