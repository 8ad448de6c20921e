' Maps one row of the tb_RePrint table onto a class that inherits DBType_SQLServer, and inserts
' that row. The properties hold the column values. SaveREPRINT copies its five arguments into the
' backing fields and builds a parameterized INSERT on the inherited SQLServerCommand. It then sets
' the inherited SQL string, command type and execution mode, opens the connection, runs the
' command and closes the connection whether or not the insert succeeded. Str2–Str5 and Flo1–Flo5
' are not arguments, so callers must set those properties before calling SaveREPRINT, or the
' defaults of "" and 0 are written.
Imports System.Data.SqlClient
Imports WMS_STD_Formula.DBType_SQLServer
Imports WMS_STD_Formula.DBType_SQLServer.enuCommandType
Imports WMS_STD_Formula.DBType_SQLServer.EXEC

Imports WMS_STD_Formula

Public Class tb_RePrint
    Inherits DBType_SQLServer

    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Private _scalarOutput As String
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Private _RePrint_Index As String = ""
    Public Property RePrint_Index() As String
        Get
            Return _RePrint_Index
        End Get
        Set(ByVal value As String)
            _RePrint_Index = value
        End Set
    End Property

    Private _Document_Index As String = ""
    Public Property Document_Index() As String
        Get
            Return _Document_Index
        End Get
        Set(ByVal value As String)
            _Document_Index = value
        End Set
    End Property

    Private _Document_No As String = ""
    Public Property Document_No() As String
        Get
            Return _Document_No
        End Get
        Set(ByVal value As String)
            _Document_No = value
        End Set
    End Property

    ''' <summary>
    ''' SaveREPRINT does not read this value; it always writes the constant 1 to the Process_Id
    ''' column.
    ''' </summary>
    Private _Process_Id As Integer
    Public Property Process_Id() As Integer
        Get
            Return _Process_Id
        End Get
        Set(ByVal value As Integer)
            _Process_Id = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to 1 but is not part of the INSERT column list, so it has no effect on a saved row.
    ''' </summary>
    Private _Status As Integer = 1
    Public Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal value As Integer)
            _Status = value
        End Set
    End Property

    Private _Remark As String = ""
    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal value As String)
            _Remark = value
        End Set
    End Property

#Region "Field"
    '----- String Field -----
    Private _str1 As String = ""
    ''' <summary>
    ''' A SaveREPRINT call overwrites this with its Str1 argument, so a value set here beforehand is
    ''' replaced.
    ''' </summary>
    Public Property Str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal value As String)
            _str1 = value
        End Set
    End Property

    ''' <summary>
    ''' Str2 through Str5 reach the database only through these properties, because SaveREPRINT
    ''' takes no arguments for them.
    ''' </summary>
    Private _str2 As String = ""
    Public Property Str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal value As String)
            _str2 = value
        End Set
    End Property

    Private _str3 As String = ""
    Public Property Str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal value As String)
            _str3 = value
        End Set
    End Property

    Private _str4 As String = ""
    Public Property Str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal value As String)
            _str4 = value
        End Set
    End Property

    Private _str5 As String = ""
    Public Property Str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal value As String)
            _str5 = value
        End Set
    End Property
    '----- Double Field -----
    Private _flo1 As Double = 0
    ''' <summary>
    ''' Flo1 through Flo5 are sent as SQL float and stay 0 unless set before the save.
    ''' </summary>
    Public Property Flo1() As Double
        Get
            Return _flo1
        End Get
        Set(ByVal value As Double)
            _flo1 = value
        End Set
    End Property

    Private _flo2 As Double = 0
    Public Property Flo2() As Double
        Get
            Return _flo2
        End Get
        Set(ByVal value As Double)
            _flo2 = value
        End Set
    End Property

    Private _flo3 As Double = 0
    Public Property Flo3() As Double
        Get
            Return _flo3
        End Get
        Set(ByVal value As Double)
            _flo3 = value
        End Set
    End Property

    Private _flo4 As Double = 0
    Public Property Flo4() As Double
        Get
            Return _flo4
        End Get
        Set(ByVal value As Double)
            _flo4 = value
        End Set
    End Property

    Private _flo5 As Double = 0
    Public Property Flo5() As Double
        Get
            Return _flo5
        End Get
        Set(ByVal value As Double)
            _flo5 = value
        End Set
    End Property
#End Region

#Region "document standard field"
    ''' <summary>
    ''' The add fields are not what the insert stores: add_by and add_branch come from W_Module
    ''' instead, and the date and update fields are not in the column list. Both dates default to
    ''' the time the object was created.
    ''' </summary>
    Private _add_by As String = ""
    Private _add_date As Date = Date.Now
    Private _add_branch As Integer

    Private _update_by As String = ""
    Private _update_date As Date = Date.Now
    Private _update_branch As Integer

    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property
    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property
    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = value
        End Set
    End Property
    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property
    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property
    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Returns the same RePrint_Index it was given, so the caller supplies the row key rather than
    ''' receiving a generated one.
    ''' </summary>
    Public Function SaveREPRINT(ByVal RePrint_Index As String _
                        , ByVal Document_Index As String _
                        , ByVal Document_No As String _
                        , ByVal Remark As String _
                        , ByVal Str1 As String) As String

        ' The arguments overwrite the instance fields, so after the call the object's properties
        ' match the row that was sent.
        _RePrint_Index = RePrint_Index
        _Document_Index = Document_Index
        _Document_No = Document_No
        _Remark = Remark
        _str1 = Str1

        Dim cmdSQL As String
        Try
            ' The column list and the values list must keep the same count and order, because each
            ' column takes the parameter in the same position.
            cmdSQL = " insert into tb_RePrint (RePrint_Index,Document_Index,Document_No,Remark,Process_Id,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch) "
            cmdSQL &= " values (@RePrint_Index,@Document_Index,@Document_No,@Remark,@Process_Id,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch)"

            cmdSQL = cmdSQL


            With Me.SQLServerCommand
                ' The command belongs to this instance and is reused, so clearing it stops a
                ' second save from adding duplicate parameter names.
                .Parameters.Clear()
                ' The sizes given here limit how much of each string is sent. For example, a
                ' Document_No of 120 characters is sent as only its first 100.
                .Parameters.Add("@RePrint_Index", SqlDbType.VarChar, 30).Value = _RePrint_Index
                .Parameters.Add("@Document_Index", SqlDbType.VarChar, 30).Value = _Document_Index
                .Parameters.Add("@Document_No", SqlDbType.VarChar, 100).Value = _Document_No
                .Parameters.Add("@Remark", SqlDbType.VarChar, 100).Value = _Remark
                .Parameters.Add("@Process_Id", SqlDbType.Int, 4).Value = 1

                ' The Str values use NVarChar while the index, number and remark use VarChar. Only
                ' these five keep Unicode text as typed.
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _str5
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _flo5
                ' The audit columns come from W_Module's current user and branch, not from the
                ' Add_by and Add_branch properties.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
            End With

            ' These inherited settings are assigned before connectDB and EXEC_Command, so the
            ' execution runs this INSERT as text through ExecuteNonQuery.
            SetSQLString = cmdSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()

            Return _RePrint_Index
        Catch ex As Exception
            ' A failed insert is rethrown to the caller, and the Finally block still runs first.
            Throw ex
        Finally
            ' Runs on both success and failure, so the connection is closed even when EXEC_Command
            ' throws.
            disconnectDB()
            cmdSQL = Nothing
        End Try
    End Function

End Class
