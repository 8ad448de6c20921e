Imports System.Data.SqlClient

''' <summary>
''' Runs the statements of the master-data classes added with this part (ms_Location, ms_SKU ...)
''' through their own DBType_SQLServer base: the values go in as @p0, @p1 ... parameters.
''' </summary>
Friend Module MasterSql

    Private Sub SetParameters(ByVal db As DBType_SQLServer, ByVal values() As Object)
        db.SQLServerCommand.Parameters.Clear()
        For i As Integer = 0 To values.Length - 1
            db.SQLServerCommand.Parameters.AddWithValue("@p" & i, If(values(i) Is Nothing, DBNull.Value, values(i)))
        Next
    End Sub

    ''' <summary>The rows of the query (also left in db.GetDataTable).</summary>
    Friend Function FillTable(ByVal db As DBType_SQLServer, ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Try
            SetParameters(db, values)
            Return db.DBExeQuery(sql, DBType_SQLServer.eCommandType.Text, DBType_SQLServer.eData.DataTable)
        Finally
            db.disconnectDB()
        End Try
    End Function

    ''' <summary>The first value of the query as text ("" for none).</summary>
    Friend Function ScalarText(ByVal db As DBType_SQLServer, ByVal sql As String, ByVal ParamArray values() As Object) As String
        Try
            SetParameters(db, values)
            Return db.EXEC_Scalar(sql)
        Finally
            db.disconnectDB()
        End Try
    End Function

    Friend Sub ExecSql(ByVal db As DBType_SQLServer, ByVal sql As String, ByVal ParamArray values() As Object)
        Try
            SetParameters(db, values)
            db.SetSQLString = sql
            db.SetCommandType = DBType_SQLServer.enuCommandType.Text
            db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            db.EXEC_Command()
        Finally
            db.disconnectDB()
        End Try
    End Sub

    ''' <summary>A column name a caller hands over to filter on; anything but a plain name is refused.</summary>
    Friend Function ColumnName(ByVal name As String) As String
        If name Is Nothing OrElse Not System.Text.RegularExpressions.Regex.IsMatch(name, "^[A-Za-z_][A-Za-z0-9_\.]*$") Then
            Throw New ArgumentException("Invalid column name: " & name)
        End If
        Return name
    End Function

End Module
