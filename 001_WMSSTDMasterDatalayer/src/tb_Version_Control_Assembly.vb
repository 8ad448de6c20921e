' Keeps a register of assembly names and versions in the tb_Version_Control_Assembly table in SQL
' Server. GetAllAsDataTable creates the table when it is missing, then reads it in Seq order into
' _dataTable. Insert_Version_Control_Assembly adds a name only once, giving it the next Seq above
' the highest value other than 99, and DeleteVersion empties the table. DoesTableExist and
' DoesFieldExist open their own connection from WV_ConnectionString instead of using the inherited
' one.
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Public Class tb_Version_Control_Assembly
    Inherits DBType_SQLServer

#Region "Member Variable"
    Private _dataTable As New DataTable
    Private _scalarOutput As String
#End Region

#Region "Attribute as Private Member Variable"
    Private _Version_Control_Assembly_Id As Integer
    Private _Assembly_Name As String
    Private _Version As String
    Private _isUse As Boolean

#End Region

#Region "Attribute Public Property"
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

    Public Property Version_Control_Assembly_Id() As Integer
        Get
            Return _Version_Control_Assembly_Id
        End Get
        Set(ByVal value As Integer)
            _Version_Control_Assembly_Id = value
        End Set
    End Property

    Public Property Assembly_Name() As String
        Get
            Return _Assembly_Name
        End Get
        Set(ByVal value As String)
            _Assembly_Name = value
        End Set
    End Property

    Public Property Version() As String
        Get
            Return _Version
        End Get
        Set(ByVal value As String)
            _Version = value
        End Set
    End Property

    Public Property isUse() As Boolean
        Get
            Return _isUse
        End Get
        Set(ByVal value As Boolean)
            _isUse = value
        End Set
    End Property

#End Region

#Region "Standard Function/Sub"

    ''' <summary>
    ''' where is appended unchanged between the SELECT and ORDER BY Seq, so it must be empty or a
    ''' full clause starting with a space and WHERE.
    ''' </summary>
    Public Sub GetAllAsDataTable(ByVal where As String)
        Dim StrSQL As String = " "

        Try
            ' The table is created here on first use with Assembly_Name as its clustered primary
            ' key, so each name can hold only one row.
            If DoesTableExist("tb_Version_Control_Assembly") = False Then
                StrSQL = " CREATE TABLE [dbo].[tb_Version_Control_Assembly]("
                StrSQL &= " 	[Assembly_Name] [varchar](500) NOT NULL,"
                StrSQL &= " 	[seq] [int] NULL,"
                StrSQL &= " 	[Version] [varchar](500) NULL,"
                StrSQL &= " 	[isUse] [bit] NULL,"
                StrSQL &= " 	CONSTRAINT [PK_tb_Version_Control_Assembly] PRIMARY KEY CLUSTERED "
                StrSQL &= " 		([Assembly_Name] ASC)"
                StrSQL &= " 	)"
                SetSQLString = StrSQL
                connectDB()
                EXEC_Command()
            End If

            StrSQL = " SELECT     *  FROM tb_Version_Control_Assembly "
            SetSQLString = StrSQL & where & " ORDER BY Seq"
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Adds Assembly_Name with Version and isUse = 1 unless the name is rejected or already
    ''' present; an existing row is left as it is, and its version is not updated.
    ''' </summary>
    Public Sub Insert_Version_Control_Assembly(ByVal Assembly_Name As String, ByVal Version As String)
        Dim strSQL As String = " "
        Dim _header As String
        Try
            Dim sequence As Double = 0
            '--หาชื่อจาก assembly 
            If Assembly_Name.Length < 3 Then

            Else
                _header = Assembly_Name.Substring(0, 3)
                If _header = "WMS" OrElse _header = "TMS" Then

                Else
                    sequence = 98
                    ' Exit Sub inside the Try still runs the Finally, so disconnectDB is called on
                    ' this early return too.
                    Exit Sub
                End If
            End If
            strSQL = " SELECT COUNT(*) FROM tb_Version_Control_Assembly WHERE Assembly_Name = @Assembly_Name "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Assembly_Name", SqlDbType.VarChar, 500).Value = Assembly_Name
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            EXEC_Command()
            ' A count above zero means the primary key already holds this name, so the insert is
            ' skipped instead of failing on a duplicate key.
            If CInt(GetScalarOutput) > 0 Then
                Exit Sub
            End If

            ' Seq 99 is left out of the maximum, and ISNULL gives 0 for an empty table; e.g. seqs
            ' 1, 2 and 99 give 2, so the new row gets 3, and an empty table yields 1.
            strSQL = " SELECT     isnull(MAX(Seq),0)  FROM tb_Version_Control_Assembly WHERE Seq <> 99 "

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            EXEC_Command()
            ' ScalarOutput still holds this maximum after the call returns.
            _scalarOutput = GetScalarOutput
            If _scalarOutput Is Nothing Then
                _scalarOutput = 0
            End If

            sequence = CType(_scalarOutput, Double) + 1

            strSQL = " insert into tb_Version_Control_Assembly (Seq,Assembly_Name,Version,isUse) "
            strSQL &= " values (@Seq,@Assembly_Name ,@Version,@isUse)"

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Seq", SqlDbType.Int, 10).Value = sequence
                .Parameters.Add("@Assembly_Name", SqlDbType.VarChar, 500).Value = Assembly_Name
                .Parameters.Add("@Version", SqlDbType.VarChar, 500).Value = Version
                .Parameters.Add("@isUse", SqlDbType.Bit, 1).Value = 1
            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally

            disconnectDB()
        End Try


    End Sub
    ''' <summary>
    ''' Looks the name up through GetSchema("Tables"). The four restriction slots are catalog,
    ''' owner, table name and type, and only the name is set, so a match under any owner counts.
    ''' </summary>
    Public Function DoesTableExist(ByVal tblName As String) As Boolean
        Dim myConnection As New SqlConnection(WV_ConnectionString)
        myConnection.Open()

        Dim userTable As DataTable
        Dim retval As Boolean

        Dim restrictions(3) As String
        restrictions(2) = tblName

        ' Get list of user tables.
        userTable = myConnection.GetSchema("Tables", restrictions)
        If userTable.Rows.Count = 0 Then
            retval = False
        Else
            retval = True
        End If
        userTable.Dispose()
        myConnection.Close()
        myConnection.Dispose()

        ' Return the results.
        Return retval
    End Function
    ''' <summary>
    ''' Runs SELECT * on tblName and checks the filled DataTable's columns for fldName. A missing
    ''' table raises an exception, which propagates after the Finally releases the adapter and the
    ''' connection.
    ''' </summary>
    Public Function DoesFieldExist(ByVal tblName As String, ByVal fldName As String) As Boolean
        Dim dataAdapter As SqlDataAdapter = Nothing
        Dim myConnection As New SqlConnection(WV_ConnectionString)

        ' Initialize.
        Dim dt As New DataTable
        Dim retval As Boolean
        Dim NumbRows As Integer

        Try
            myConnection.Open()

            ' Query the database.
            Dim SQL As String = "Select * from " & tblName
            dataAdapter = New SqlDataAdapter(SQL, myConnection)
            dataAdapter.Fill(dt)

            ' Return based on the result.
            NumbRows = dt.Columns.IndexOf(fldName)
            If NumbRows = -1 Then
                retval = False   ' Field does not exist
            Else
                retval = True    ' Field exists
            End If
        Finally
            ' Release resources.
            dt.Dispose()
            If dataAdapter IsNot Nothing Then dataAdapter.Dispose()
            myConnection.Close()
            myConnection.Dispose()
        End Try

        Return retval
    End Function

    ''' <summary>
    ''' Deletes every row with no filter, and sets _dataTable to Nothing in the Finally, so
    ''' DataTable returns Nothing until GetAllAsDataTable runs again.
    ''' </summary>
    Public Sub DeleteVersion()
        Dim strSQL As String = ""
        Try

            strSQL = " delete tb_Version_Control_Assembly"
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
#End Region

End Class
