' Maintains rows of the ms_Port table through the inherited DBType_SQLServer command helper. Reads
' fill _dataTable, the existence checks fill _scalarOutput, and writes run as non-query commands.
' Each method sets the SQL text and, where needed, the command and execution type, then calls
' connectDB, runs the command and calls disconnectDB in Finally. Insert, Update and Delete take
' their values from the Port_Index, Port_ID, Port_Name and Country_Code properties, so those must
' be set first. Both delete methods only set status_id to -1, which every read here except
' SearchPort filters out.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula
#Region " Class ms_Port "

Public Class ms_Port

    Inherits WMS_STD_Formula.DBType_SQLServer

#Region " Member Variable "

    ''' <summary>
    ''' Holds the result of the last search. Insert, Update and Delete set it to Nothing in Finally,
    ''' so DataTable returns Nothing after a write until another search runs.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Private _Port_Index As String
    Private _Port_Name As String
    Private _Port_Id As String
    Private _Country_code As String


    Private objStatus As enuOperation_Type

#End Region

#Region " Constructors "
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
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
    Public Property Port_Index() As String
        Get
            Return _Port_Index
        End Get
        Set(ByVal Value As String)
            _Port_Index = Value
        End Set
    End Property
    Public Property Port_ID() As String
        Get
            Return _Port_Id
        End Get
        Set(ByVal Value As String)
            _Port_Id = Value
        End Set
    End Property
    Public Property Port_Name() As String
        Get
            Return _Port_Name
        End Get
        Set(ByVal Value As String)
            _Port_Name = Value
        End Set
    End Property
    Public Property Country_Code() As String
        Get
            Return _Country_code
        End Get
        Set(ByVal Value As String)
            _Country_code = Value
        End Set
    End Property
#End Region


#Region " Method "
    ''' <summary>
    ''' Records the operation type only. Port values are assigned afterwards through the properties.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New()
        Me.objStatus = Operation_Type

    End Sub

    ''' <summary>
    ''' Loads the ms_Port rows for one Port_Index with no status_id filter, so a port marked -1 is
    ''' still found. Only an empty ColumnName builds the query. pFilterValue is appended straight
    ''' after the closing quote, so it needs its own leading connector, such as " AND status_id
    ''' &lt;&gt; -1".
    ''' </summary>
    Public Sub SearchPort(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Port_Index As String)
        Dim iSQL As String = ""
        Dim iFilter As String = ""


        Try


            If ColumnName = "" Then

                iSQL = "SELECT     *    " & _
                        "FROM       ms_Port where Port_Index ='" & Replace(Port_Index, "'", "''") & "'"
                iFilter = pFilterValue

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
    ''' Returns True when an active port (status_id not -1) has this Port_Id. A scalar result of "0"
    ''' or blank means none. The parameter is declared VarChar(20).
    ''' </summary>
    Public Function isExistID(ByVal _Port_Id As String) As Boolean
        Try

            Dim iSQL As String = ""

            iSQL = " select count(*) from ms_Port where Port_Id = @Port_Id  and status_id <> -1 "
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Port_Id", SqlDbType.VarChar, 20).Value = _Port_Id

            Me.SetSQLString = iSQL
            Me.SetCommandType = enuCommandType.iSQLText
            Me.SetEXEC_TYPE = EXEC.iExecuteScalar

            Me.connectDB()
            Me.EXEC_Command()

            Me._scalarOutput = Me.GetScalarOutput

            If Me.ScalarOutput.Trim = "0" Or Me.ScalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Performs the same check as isExistID, but declares the parameter as VarChar(15), the size
    ''' Insert uses for Port_ID.
    ''' </summary>
    Public Function isChckID(ByVal _Port_ID As String) As Boolean
        Try

            Dim iSQL As String = ""


            iSQL = " select count(*) from ms_Port where Port_ID = @Port_ID and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Port_ID", SqlDbType.VarChar, 15).Value = _Port_ID

            Me.SetSQLString = iSQL
            Me.SetCommandType = enuCommandType.iSQLText
            Me.SetEXEC_TYPE = EXEC.iExecuteScalar

            Me.connectDB()
            Me.EXEC_Command()



            Me._scalarOutput = Me.GetScalarOutput

            If Me.ScalarOutput.Trim = "0" Or Me.ScalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Loads every active port. There is no ORDER BY, unlike SearchData_Click, which sorts by
    ''' Port_Name.
    ''' </summary>
    Public Sub GetAllAsDataTable()

        Dim iSQL As String = " "

        Try


            iSQL = " SELECT     *  FROM ms_Port  WHERE    status_id <> -1 "


            Me.SetSQLString = iSQL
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
    ''' Loads active ports sorted by Port_Name in ascending order. When ColumnName is not empty, no
    ''' query text is built and an empty SQL string is passed on.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim iSQL As String = ""
        Dim iFilter As String = ""

        Try

            If ColumnName = "" Then

                ' iFilter is set to an empty string here, so pFilterValue never becomes part of
                ' the query.
                iSQL = " SELECT     *    FROM       ms_Port where 1=1 and status_id <> -1 Order by  Port_Name ASC "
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
    ''' Inserts a port from the current property values. Port_Index is not generated here, so the
    ''' caller must assign it first. A blank Port_ID is filled from
    ''' Sy_AutoNumber.getSys_ID("Port_Id"). Unlike ms_Plant, there is no duplicate check and no
    ''' return value; failures propagate to the caller.
    ''' </summary>
    Public Sub Insert()

        Dim iSQL As String = " "

        Try


            Try

                If Trim(_Port_Id) = "" Then
                    Dim genid As New WMS_STD_Formula.Sy_AutoNumber()
                    _Port_Id = genid.getSys_ID("Port_Id")
                    Me._Port_Id = _Port_Id
                    genid = Nothing
                End If


                'Generate SQL  
                iSQL = " INSERT INTO ms_Port(Port_Index,Port_ID,Port_Name,Country_Code,add_by,add_date,add_branch) " & _
                   "       VALUES(@Port_Index,@Port_ID,@Port_Name,@Country_Code,@add_by,getdate(),@add_branch)"
                '----- Add New -----

                With Me.SQLServerCommand.Parameters
                    'Create Parameter
                    .Clear()

                    ' Port_Index and Port_Name are sent as NVarChar, Port_ID as VarChar(15), and
                    ' Country_Code as a fixed two-character Char(2).
                    .Add("@Port_Index", SqlDbType.NVarChar, 13).Value = Me._Port_Index
                    .Add("@Port_ID", SqlDbType.VarChar, 15).Value = Me._Port_Id
                    .Add("@Port_Name", SqlDbType.NVarChar, 255).Value = Me._Port_Name
                    .Add("@Country_Code", SqlDbType.Char, 2).Value = Me._Country_code

                    ' add_by and add_branch come from W_Module.WV_UserName and WV_Branch_ID at
                    ' call time, and add_date is the server's getdate().
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                    .Add("@add_branch", SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID


                End With


                SetSQLString = iSQL
                SetCommandType = enuCommandType.iSQLText
                SetEXEC_TYPE = EXEC.iExecuteNonQuery

                connectDB()
                EXEC_Command()

            Catch ex As Exception
                Throw ex
            End Try

        Finally
            ' Runs after success or failure: it clears the cached search result and then calls
            ' disconnectDB.
            Me._dataTable = Nothing
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites Port_Id, Port_Name and Country_Code of the row keyed by Port_Index and stamps
    ''' update_by, update_date and update_branch. Text values are quote-doubled and embedded as
    ''' literals, and the branch id is concatenated as a number.
    ''' </summary>
    Public Sub Update()
        Dim iSQL As String = " " ' SQL Statement

        Try

            Try

                iSQL = "update ms_Port set Port_Id='" & Replace(_Port_Id, "'", "''") & _
                 "' ,Port_Name='" & Replace(Port_Name, "'", "''") & _
                 "' ,Country_Code='" & Replace(Country_Code, "'", "''") & "'"
                '*******************************************
                '             Update  Change Part 
                '*******************************************
                iSQL += ",Update_by = '" & Replace(WMS_STD_Formula.W_Module.WV_UserName, "'", "''") & "'"
                iSQL += ",update_date=getdate() "
                iSQL += ",update_branch= " & WMS_STD_Formula.W_Module.WV_Branch_ID & " "
                '*******************************************

                '*****************  Where  *****************
                iSQL += " WHERE Port_Index='" & Replace(Port_Index, "'", "''") & "' "
                '*******************************************

                Me.SetSQLString = iSQL
                Me.SetCommandType = enuCommandType.iSQLText
                Me.SetEXEC_TYPE = EXEC.iExecuteNonQuery

                Me.connectDB()
                Me.EXEC_Command()

            Catch ex As Exception
                Throw ex
            End Try
        Finally
            Me._dataTable = Nothing
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Marks the port with the given index deleted and returns True once the command runs. Unlike
    ''' Delete, it writes only status_id, leaving update_by, update_date and update_branch
    ''' unchanged, and it leaves the cached DataTable in place.
    ''' </summary>
    Public Function DeletePort_Master(ByVal Port_index As String) As Boolean
        Me.Port_Index = Port_index
        Dim iSQL As String ' SQL Statement
        Try

            iSQL = "update ms_Port set status_id = -1"
            iSQL += " WHERE Port_index='" & Replace(Me.Port_Index, "'", "''") & "' "

            Me.SetSQLString = iSQL
            Me.SetCommandType = enuCommandType.iSQLText
            Me.SetEXEC_TYPE = EXEC.iExecuteNonQuery

            Me.connectDB()
            Me.EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            iSQL = Nothing
        End Try

    End Function

    ' This procedure delete a port.
    Public Sub Delete()
        ' Works on the index already held in Port_Index, so the caller must set it beforehand. It
        ' stamps the update columns along with status_id = -1.
        Dim iSQL As String = "" ' SQL Statement

        Try


            iSQL = " UPDATE ms_Port"
            '--------------------- Change Section -------------------
            iSQL += " SET Status_Id=-1"
            '--------------------- End Change Section -----------------
            '*******************************************
            '             Update Share Part 
            '*******************************************
            iSQL += ",Update_by = '" & Replace(WMS_STD_Formula.W_Module.WV_UserName, "'", "''") & "'"
            iSQL += ",update_date=getdate() "
            iSQL += ",update_branch= " & WMS_STD_Formula.W_Module.WV_Branch_ID & " "
            '*******************************************

            iSQL += " WHERE Port_Index='" & Replace(_Port_Index, "'", "''") & "'"

            Me.SetSQLString = iSQL
            Me.SetCommandType = enuCommandType.iSQLText
            Me.SetEXEC_TYPE = EXEC.iExecuteNonQuery

            Me.connectDB()
            Me.EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub


#End Region



End Class

#End Region 
