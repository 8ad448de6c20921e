' Reads and writes rows of ms_TransportJobType, keyed by TransportJobType_Index and holding a
' TransportJobType_Id, a Description and add/update audit columns. The constructor records an
' operation type, and SaveData uses it either to insert under an auto-numbered index or to update
' the row at a given index. Every database method places its SQL and parameters on the shared
' inherited command, connects, executes, copies the result to _dataTable or _scalarOutput, and
' disconnects in Finally. Delete_Master marks rows with status_id -1, which GetAllAsDataTable,
' isChckID and IsExistID then skip.
Option Explicit On 
Imports WMS_STD_Formula

Public Class ms_TransportJobType
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "VARIABLE"

    ''' <summary>
    ''' SaveData acts only on ADDNEW (0) and UPDATE (1). The other members, including 100 to 103,
    ''' leave it returning False.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        GetList = 100
        [Nothing] = 101
        OpenLOV = 102
        type_Form = 103
    End Enum


    ''' <summary>
    ''' Holds the table from the latest search; each search call replaces it.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String

    Private _TransportJobType_Index As String
    Private _TransportJobType_Id As String
    Private _Description As String
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer

#End Region

#Region "PROPERTY"

    ''' <summary>
    ''' Set once by the constructor and read only by SaveData.
    ''' </summary>
    Private objStatus As enuOperation_Type

    Public ReadOnly Property DataTable() As DataTable
        Get
            DataTable = _dataTable
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            ScalarOutput = _scalarOutput
        End Get
    End Property

    Public Property TransportJobType_Index() As String
        Get
            TransportJobType_Index = _TransportJobType_Index
        End Get
        Set(ByVal Value As String)
            _TransportJobType_Index = Value
        End Set
    End Property

    Public Property TransportJobType_Id() As String
        Get
            TransportJobType_Id = _TransportJobType_Id
        End Get
        Set(ByVal Value As String)
            _TransportJobType_Id = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Description = _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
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

#Region "INSERT,UPDATE,DELETE IN TABLE ms_TransportJobType"

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Loads every row whose status_id is not -1.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT     *  FROM ms_TransportJobType  WHERE    status_id <> -1 "

            SetSQLString = strSQL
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
    ''' Fetches by index with no status filter, so a soft-deleted row is still found. Single quotes
    ''' in the index are doubled so it stays inside the literal.
    ''' </summary>
    Public Sub SearchTransportJobType_Index(ByVal TransportJobType_Index As String)
        Dim strSQL As String = ""
        Try

            strSQL = "SELECT     *    FROM       ms_TransportJobType where TransportJobType_Index ='" & Replace(TransportJobType_Index, "'", "''") & "'"

            SetSQLString = strSQL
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
    ''' Returns True when an active row already uses the ID. The count arrives as text: "0" or blank
    ''' gives False, and anything else, such as "2", gives True. A Nothing result makes Trim throw.
    ''' </summary>
    Public Function isChckID(ByVal _TransportJobType_ID As String) As Boolean
        Try
            Dim strSQL As String

            strSQL = " select count(*) from ms_TransportJobType where TransportJobType_ID = @TransportJobType_ID and status_id <> -1 "
            ' Parameters from earlier calls on the shared command are cleared first.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@TransportJobType_ID", SqlDbType.VarChar, 15).Value = _TransportJobType_ID
            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.SCALAR
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw ex

        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Inserts from the fields SaveData set. add_date is the server's getdate(), while add_by and
    ''' add_branch come from W_Module, not from the Add_by and Add_branch properties. Index and ID
    ''' are bound as VarChar(30). It returns True unless the database throws.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim strSQL As String
        Try


            strSQL = " insert into ms_TransportJobType (TransportJobType_Index,TransportJobType_Id,Description,add_by,add_date,add_branch) "
            strSQL &= " values (@TransportJobType_Index,@TransportJobType_Id ,@Description,@add_by,getdate(),@add_branch)"


            strSQL = strSQL

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@TransportJobType_Index", SqlDbType.VarChar, 30).Value = _TransportJobType_Index
                .Parameters.Add("@TransportJobType_Id", SqlDbType.VarChar, 30).Value = _TransportJobType_Id
                .Parameters.Add("@Description", SqlDbType.VarChar, 100).Value = _Description
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.NONSCALAR

            connectDB()
            EXEC_Command()
            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Updates the ID, Description and audit columns of the row at _TransportJobType_Index. Every
    ''' value is inlined: text with single quotes doubled, and the branch as a bare numeral, e.g.
    ''' branch 12 gives update_branch= 12. The WHERE clause has no status_id test, so a soft-deleted
    ''' row is updated too.
    ''' </summary>
    Private Function Update_Master() As Boolean
        Dim strSQL As String
        Try

            strSQL = "update ms_TransportJobType set TransportJobType_Id='" & Replace(_TransportJobType_Id, "'", "''") & "' ,Description='" & Replace(_Description, "'", "''") & "'"
            strSQL &= ",Update_by = '" & Replace(W_Module.WV_UserName, "'", "''") & "'"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & W_Module.WV_Branch_ID & " "
            strSQL &= " WHERE TransportJobType_Index='" & Replace(_TransportJobType_Index, "'", "''") & "' "

            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.NONSCALAR
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Soft delete: it sets status_id to -1 and stamps update_by, update_date and update_branch.
    ''' The row remains, and SearchTransportJobType_Index still returns it.
    ''' </summary>
    Public Function Delete_Master(ByVal TransportJobType_Index As String) As Boolean
        _TransportJobType_Index = TransportJobType_Index
        Dim strSQL As String
        Try
            strSQL = "update ms_TransportJobType set status_id = -1"
            strSQL &= ",Update_by = '" & Replace(W_Module.WV_UserName, "'", "''") & "'"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & W_Module.WV_Branch_ID & " "
            strSQL &= " WHERE TransportJobType_Index='" & Replace(_TransportJobType_Index, "'", "''") & "' "

            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.NONSCALAR
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs the same count as isChckID, but with a VarChar(20) parameter. SaveData calls this one
    ''' to refuse duplicate IDs on insert.
    ''' </summary>
    Public Function IsExistID(ByVal _TransportJobType_Id As String) As Boolean
        Try
            Dim strSQL As String

            strSQL = " select count(*) from ms_TransportJobType where TransportJobType_Id = @TransportJobType_Id and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@TransportJobType_Id", SqlDbType.VarChar, 20).Value = _TransportJobType_Id

            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.SCALAR
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw ex

        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Copies the ID and description into fields, then follows the operation given to the
    ''' constructor. ADDNEW discards the passed index and draws a new one from Sy_AutoNumber, then
    ''' returns False if the ID is already active or inserts otherwise. UPDATE writes to the passed
    ''' index, and any other operation returns the default False.
    ''' </summary>
    Public Overloads Function SaveData(ByVal _TransportJobType_Index As String, ByVal _TransportJobType_Id As String, ByVal _Description As String) As Boolean

        Me._TransportJobType_Id = _TransportJobType_Id
        Me._Description = _Description

        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim atn As New Sy_AutoNumber
                ' The number is drawn before the duplicate check, so a refused insert still uses
                ' it up.
                Me._TransportJobType_Index = atn.getSys_Value("TransportJobType_Index")
                atn = Nothing

            Case enuOperation_Type.UPDATE
                Me._TransportJobType_Index = _TransportJobType_Index

        End Select
        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' Checks the argument, which here equals the _TransportJobType_Id field that
                    ' Insert_Master writes.
                    If IsExistID(_TransportJobType_Id) Then
                        Return False
                    End If
                    If Insert_Master() Then
                        Return True
                    Else
                        Return False
                    End If
                Case enuOperation_Type.UPDATE
                    If Update_Master() Then
                        Return True
                    Else
                        Return False
                    End If


            End Select
        Catch ex As Exception
            Throw ex

        End Try

    End Function


#End Region


End Class
