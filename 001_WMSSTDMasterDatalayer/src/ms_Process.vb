' Reads the ms_Process table through the inherited DBType_SQLServer helper. Each query sets the
' SQL text, connects, runs the data adapter, copies GetDataTable into _dataTable and disconnects
' in Finally. Both queries skip rows whose status_id is -1, and results are read back through the
' DataTable property. The two read methods are the only database calls in this class; the
' Process_* and audit properties just hold values.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula
#Region " Class ms_Process "

Public Class ms_Process

    Inherits WMS_STD_Formula.DBType_SQLServer

#Region " Member Variable "

    ''' <summary>
    ''' Holds the latest query result. Each search replaces it, and the DataTable property exposes
    ''' it.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Private _process_Id As Integer
    Private _process_Name As String
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer


    Private objStatus As enuOperation_Type


#End Region


#Region " Constructors "
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        DataTable = 100
    End Enum
#End Region
#Region " Property "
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
    Public Property Process_Id() As Integer
        Get
            Return _process_Id
        End Get
        Set(ByVal Value As Integer)
            _process_Id = Value
        End Set
    End Property
    Public Property Process_Name() As String
        Get
            Return _process_Name
        End Get
        Set(ByVal Value As String)
            _process_Name = Value
        End Set
    End Property
    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property
    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property
    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property
    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property
    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

#End Region
#Region " Method "

    ''' <summary>
    ''' Stores the operation type; no other setup happens.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New()
        Me.objStatus = Operation_Type

    End Sub

    ''' <summary>
    ''' Loads all active processes with no ordering. Only an empty ColumnName builds the query; any
    ''' other value leaves the SQL string empty.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim iSQL As String = ""
        Dim iFilter As String = ""


        Try


            If ColumnName = "" Then
                iSQL = " SELECT     *    FROM       ms_Process where status_id != -1"
                iFilter = ""
            Else

            End If


            Me.SetSQLString = iSQL & iFilter
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the active process whose process_Id matches pFilterValue. The value is quote-doubled
    ''' and sent as a quoted string, while the Process_Id property is an Integer; for example, "5"
    ''' becomes process_Id = '5' in the query.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)
        Try

            Dim iSQL As String = " SELECT     *    FROM       ms_Process "
            Dim iFilter As String = ""

            iFilter += " WHERE  ms_Process.process_Id = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"

            Me.SetSQLString = iSQL & iFilter
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub


#End Region


End Class

#End Region 
