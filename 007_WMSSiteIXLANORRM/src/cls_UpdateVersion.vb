''' <summary>
''' Reads update settings from ms_Branch through the inherited SQL Server helpers. Each method sets
''' the SQL, connects, executes, and stores the result for the read-only properties.
''' </summary>
Public Class cls_UpdateVersion

    Inherits WMS_STD_Formula.DBType_SQLServer

    Private _dataTableOutput As DataTable = New DataTable
    Private _scalarOutput As String

    Public ReadOnly Property DataTableOutput() As DataTable
        Get
            Return _dataTableOutput
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Public Function GetReadyUpdate() As Integer

        Dim strSQL As String = ""

        Try
            ' TOP 1 with no ORDER BY takes whichever row comes first, and a NULL flag reads as 0.
            strSQL &= " SELECT TOP 1 isnull(ReadyToUpdate,0) FROM ms_Branch "

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' CInt turns "1" into 1; non-numeric text raises an exception.
            Return CInt(_scalarOutput)

        Catch ex As Exception
            Throw ex
        Finally

        End Try

    End Function

    Public Sub GetUpdatePath()

        Dim strSQL As String = ""

        Try
            strSQL &= " SELECT TOP 1 * FROM ms_Branch"

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            ' The row is not returned; callers read it from DataTableOutput afterward.
            _dataTableOutput = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
        End Try

    End Sub

End Class
