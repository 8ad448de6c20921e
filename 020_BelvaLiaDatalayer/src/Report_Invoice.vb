''' <summary>
''' Fills a new DataSet with one invoice's rows from VIEW_rptInvoice, using the inherited
''' connection, command and adapter, and always closes the connection afterwards.
''' </summary>
Public Class Report_Invoice
    Inherits WMS_STD_Formula.DBType_SQLServer

    Function fnReport_Invoice(ByVal StrCommand As String) As DataSet

        Dim SQL As String = ""

        Call connectDB()

        Try

            SQL = " SELECT *"
            SQL = SQL & " FROM    VIEW_rptInvoice "
            ' Rows with status -1 are left out.
            SQL = SQL & " WHERE    status <> -1 AND Invoice_Index = @Invoice_Index "

            ' *************************
            With SQLServerCommand
                .Connection = Connection
                .CommandText = SQL
                ' The inherited command may still hold parameters from an earlier query.
                .Parameters.Clear()
                ' A Nothing argument is sent as an empty string.
                .Parameters.AddWithValue("@Invoice_Index", If(StrCommand, ""))
            End With
            ' *************************

            DataAdapter.SelectCommand = SQLServerCommand

            DS = New DataSet("dsInvoce")

            DataAdapter.Fill(DS, "VIEW_rptInvoice")

        Catch EX As Exception
            Throw EX

        Finally
            ' This runs even when Fill throws.
            Call disconnectDB()

        End Try

        Return (DS)

    End Function

End Class
