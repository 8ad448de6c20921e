' Reads a withdraw job's data for printing and wraps prepared tag rows into a DataSet for the tag
' report. It relies on the inherited connection, command, adapter and DS members. The one command
' object is reused for each query, so each query resets its text and parameters before the adapter
' fills. Each call replaces DS, and the DataSet it returns is that same object.
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Public Class Loading_Report_Withdraw
    Inherits DBType_SQLServer


    Public Function Report_JobWithdraw(ByVal Document_Index As String) As DataSet
        Dim sSQL As String = ""
        connectDB()
        Try
            sSQL = " SELECT  * "
            sSQL += " FROM V_RPT_JobWithdraw_Header "
            sSQL += " WHERE  Withdraw_Index=@Withdraw_Index "
            sSQL += " "

            With Me.SQLServerCommand
                .Connection = Me.Connection
                .CommandText = sSQL
                .Parameters.Clear()
                ' A Nothing index is sent as an empty string rather than as Nothing.
                .Parameters.AddWithValue("@Withdraw_Index", If(Document_Index, ""))
            End With

            Me.DataAdapter.SelectCommand = Me.SQLServerCommand
            Me.DS = New DataSet("dsJobWithdraw")
            ' Header is filled first, so it becomes Tables(0), the table the report form adds its
            ' logo column to.
            Me.DataAdapter.Fill(DS, "Header")

            'Detail Packing

            sSQL = "SELECT *  "

            sSQL += " FROM  V_RPT_JobWithdraw_Detail "
            sSQL += " WHERE  Withdraw_Index=@Withdraw_Index "
            sSQL += " ORDER BY WithdrawItem_Index "
            With Me.SQLServerCommand
                .Connection = Me.Connection
                .CommandText = sSQL
                ' Clearing is needed because the reused command still holds the header query's
                ' parameter, so the command carries exactly one @Withdraw_Index.
                .Parameters.Clear()
                .Parameters.AddWithValue("@Withdraw_Index", If(Document_Index, ""))
            End With


            Me.DataAdapter.SelectCommand = Me.SQLServerCommand
            Me.DataAdapter.Fill(DS, "ItemDetail")
            Return Me.DS


        Catch ex As Exception
            Throw ex
        Finally
            ' Closes the connection on success and on error alike.
            disconnectDB()
        End Try
    End Function

    'Tag data query
    Public Function Report_TagOut(ByVal odtGroupSkuWithDraw As DataTable) As DataSet

        Try
            Me.DS = New DataSet("dsTagOut")
            odtGroupSkuWithDraw.TableName = "VIEW_WithDrawGroup_Sku"
            ' The caller's own table is renamed to the name the tag report reads and becomes part
            ' of this DataSet. A table that already belongs to another DataSet cannot be added and
            ' raises an exception.
            Me.DS.Tables.Add(odtGroupSkuWithDraw)
            Return Me.DS

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function


End Class
