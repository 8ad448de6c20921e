' Issues running numbers from sy_temprunning, one counter per name and two index values, and looks
' up withdraw item location rows that already carry a tag-out number. GENTAG_OUT opens a
' transaction and reads the counter under lock. It then either increments the row or inserts a
' first row, commits, and returns the new number as text. GetNoTagOut runs one query through the
' inherited helpers and keeps the rows for the DataTable property.
Imports WMS_STD_OUTB_Datalayer
Imports System.Data.SqlClient
Imports WMS_STD_Formula.DBType_SQLServer

Public Class GenTagOut
    Inherits WMS_STD_Formula.DBType_SQLServer
   
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable

        End Get
    End Property
    Private _scalarOutput As String = ""
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    ''' <summary>
    ''' The two index values narrow the key, so each name and index combination gets its own
    ''' independent sequence.
    ''' </summary>
    Function GENTAG_OUT(ByVal TempName As String, ByVal TempIndex1 As String, ByVal TempIndex2 As String) As String
        Dim trans As SqlTransaction
        Dim Str As String = "'"
        Dim strError As String = ""

        connectDB()
        trans = Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = trans
        Try
            Dim StrReturn As String = ""
            Dim no As Integer = 1
            Dim digit As Integer = 4
            Dim head As String = ""


            Str = "   SELECT	Running_no,Digit "
            ' UPDLOCK with HOLDLOCK keeps the matching row, or the empty key range, locked until
            ' commit or rollback, so concurrent callers with the same keys cannot read the same
            ' Running_no.
            Str += "  FROM   sy_temprunning WITH (UPDLOCK, HOLDLOCK) "
            Str += "  WHERE   Running_Name = '" & Replace(TempName, "'", "''") & "'"
            Str += " 	AND Running_tempIndex1 = '" & Replace(TempIndex1, "'", "''") & "'"
            Str += " 	AND Running_tempIndex2 = '" & Replace(TempIndex2, "'", "''") & "'"


            With SQLServerCommand
                .Connection = Connection
                .Transaction = trans
                .CommandText = Str
                .CommandTimeout = 0
            End With

            Dim dt As New DataTable
            Me.DataAdapter.SelectCommand = Me.SQLServerCommand
            Me.DataAdapter.SelectCommand.Transaction = trans

            Me.DataAdapter.Fill(dt)
            ' With an existing row, a stored 41 becomes 42, which is written back and returned;
            ' with no row, no stays 1, so the first call for a key returns "1".
            If dt.Rows.Count > 0 Then
                no = CInt(dt.Rows(0)("Running_no"))
                no += 1

                Str = "  UPDATE  sy_temprunning SET "
                Str += " 	    Running_no ='" & no & "'"
                Str += " WHERE  Running_Name ='" & Replace(TempName, "'", "''") & "'"
                Str += "   AND  Running_tempIndex1 ='" & Replace(TempIndex1, "'", "''") & "'"
                Str += "   AND  Running_tempIndex2 ='" & Replace(TempIndex2, "'", "''") & "'"

                connectDB()
                Me.SetSQLString = Str
                Me.SetCommandType = enuCommandType.EXEC_String
                Me.SetEXEC_TYPE = EXEC.NonQuery
                Me.EXEC_Command()
            Else

                Str = " INSERT INTO sy_temprunning  ("
                Str += "		Running_Name ,"
                Str += "		Running_tempIndex1 ,"
                Str += "		Running_tempIndex2 ,"
                Str += "        Running_no"
                Str += "	) VALUES ("
                Str += "	    '" & Replace(TempName, "'", "''") & "',"
                Str += "	    '" & Replace(TempIndex1, "'", "''") & "',"
                Str += "		'" & Replace(TempIndex2, "'", "''") & "',"
                Str += "     " & no & ""
                Str += " )"

                connectDB()
                Me.SetSQLString = Str
                Me.SetCommandType = enuCommandType.EXEC_String
                Me.SetEXEC_TYPE = EXEC.NonQuery
                Me.EXEC_Command()

            End If
            ' The number is returned without padding, for example 42 gives "42".
            StrReturn = no.ToString
            trans.Commit()
            Return StrReturn
        Catch ex As Exception

            ' Any failure undoes the transaction before rethrowing, and Finally disconnects on
            ' both paths.
            trans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function
    Public Function GetNoTagOut(ByVal withdrawitemlocation_index As String) As DataTable
        Dim Str As String = ""
        Try
            Str = "  Select * "
            Str += " from tb_WithdrawItemLocation "
            ' Doubling single quotes keeps a quote in the value inside the SQL string literal.
            Str += " where WithdrawItemLocation_index = '" & Replace(withdrawitemlocation_index, "'", "''") & "'"
            ' Rows whose TagOut_No is NULL are also left out, since a comparison with NULL is
            ' never true.
            Str += "     and TagOut_No <> '' "
            Me.SetSQLString = Str
            connectDB()
            Me.EXEC_DataAdapter()
            ' Keeping the result in _dataTable lets the DataTable property return the last rows
            ' found.
            _dataTable = Me.GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
End Class
