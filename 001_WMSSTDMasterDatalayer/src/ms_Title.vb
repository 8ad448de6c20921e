' Reads and writes rows of the ms_Title table through the SQL Server helpers inherited from
' DBType_SQLServer. A caller builds the class with an operation type, and SaveData later uses that
' type to choose between inserting a new row and updating the row found by title_Index. Each query
' method follows the same sequence: it builds SQL text, puts parameters on the shared
' SQLServerCommand, sets the SQL string and execution type, calls connectDB, executes, copies the
' result into _dataTable or _scalarOutput, and calls disconnectDB in Finally. Deletion is soft:
' Delete_Master sets status_id to -1, and the listing, edit and ID-check queries skip such rows.
Option Explicit On
Imports WMS_STD_Formula

Public Class ms_Title
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "VARIABLE"

    ''' <summary>
    ''' Decides the branch SaveData takes. Insert and Save are aliases of ADDNEW (all 0), so an
    ''' object built with either of them takes the insert path. UPDATE (1) updates. DELETE, SEARCH,
    ''' NULL, 100 and 101 make SaveData return False without touching the database.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        Adm_User_by_Click = 100
        Insert = ADDNEW
        Save = ADDNEW
        SearchWithCondition = 101
    End Enum


    ''' <summary>
    ''' Holds the result of the last query method. Each search replaces it, and the read-only
    ''' DataTable property exposes it.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    ''' <summary>
    ''' Holds the text of the last scalar result, set by isChckID and IsExistID and exposed through
    ''' ScalarOutput.
    ''' </summary>
    Private _scalarOutput As String

    Private _title_Index As String
    Private _title_Id As String
    Private _title_Name As String
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer

#End Region

#Region "PROPERTY"

    ''' <summary>
    ''' Set by the constructor and read only by SaveData.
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

    Public Property Title_Index() As String
        Get
            Title_Index = _title_Index
        End Get
        Set(ByVal Value As String)
            _title_Index = Value
        End Set
    End Property

    Public Property Title_Id() As String
        Get
            Title_Id = _title_Id
        End Get
        Set(ByVal Value As String)
            _title_Id = Value
        End Set
    End Property

    Public Property Title_Name() As String
        Get
            Title_Name = _title_Name
        End Get
        Set(ByVal Value As String)
            _title_Name = Value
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

#Region "SEARCH"
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Loads the row whose Title_Index equals the argument, with no status_id filter, so a
    ''' soft-deleted row is still returned. When ColumnName is empty, pFilterValue is appended
    ''' verbatim after the closing quote, so it must begin with a space and a keyword, e.g. " and
    ''' status_id &lt;&gt; -1".
    ''' </summary>
    Public Sub SearchTitle(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Title_Index As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            If ColumnName = "" Then

                ' Doubling each single quote keeps the index inside the string literal: an index
                ' of AB'1 is sent as 'AB''1'.
                strSQL = "SELECT     *    FROM       ms_title where Title_Index ='" & Replace(Title_Index, "'", "''") & "'"
                strWhere = pFilterValue
            Else

            End If

            SetSQLString = strSQL & strWhere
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
    ''' Returns True when an active row (status_id not -1) already has this title_ID. The count
    ''' comes back as text: "0" or blank gives False, and any other value, such as "1", gives True.
    ''' </summary>
    Public Function isChckID(ByVal _title_ID As String) As Boolean
        Try
            Dim strSQL As String

            strSQL = " select count(*) from ms_title where title_ID = @title_ID and status_id <> -1 "
            ' Every method shares the command object, so parameters left from an earlier call are
            ' cleared before this one is bound.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@title_ID", SqlDbType.VarChar, 15).Value = _title_ID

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
    ''' When ColumnName is empty, lists every ms_Title row whose status_id is not -1 into
    ''' _dataTable.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try
            If ColumnName = "" Then

                strSQL = " SELECT     *    FROM       ms_Title where status_id != -1 "
                strWhere = ""
            Else

            End If
            SetSQLString = strSQL & strWhere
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
    ''' Loads the active row whose title_Id matches pFilterValue. If that row is soft-deleted, the
    ''' table comes back empty.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)

        Try
            Dim strSQL As String = " SELECT     *    FROM       ms_Title "
            Dim strWhere As String = ""

            strWhere &= " WHERE  ms_Title.title_Id  = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"

            SetSQLString = strSQL & strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex

        Finally
            disconnectDB()
        End Try

    End Sub

#End Region

#Region "DML"


#Region "INSERT,UPDATE,DELETE IN TABLE ms_Title"

    ''' <summary>
    ''' Inserts a row from the fields SaveData set. add_date comes from the server clock via
    ''' getdate(), while add_by and add_branch come from W_Module, not from the Add_by and
    ''' Add_branch properties. It returns True unless the database throws, and any error propagates
    ''' as an exception.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim strSQL As String
        Try


            ' A blank or whitespace-only ID is replaced before the insert by one from
            ' Sy_AutoNumber, so a caller may leave the ID empty.
            If Trim(_title_Id) = "" Then
                ' Request Reference ID
                Dim atn As New Sy_AutoNumber
                _title_Id = atn.getSys_ID("title_Id")
                atn = Nothing
            End If



            strSQL = " insert into ms_Title (title_Index,title_Id,title_Name,add_by,add_date,add_branch) "
            strSQL &= " values (@title_Index,@title_Id ,@title_Name,@add_by,getdate(),@add_branch)"

            strSQL = strSQL

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@title_Index", SqlDbType.VarChar, 13).Value = _title_Index
                .Parameters.Add("@title_Id", SqlDbType.VarChar, 15).Value = _title_Id
                .Parameters.Add("@title_Name", SqlDbType.VarChar, 50).Value = _title_Name
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID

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
    ''' Rewrites title_Id, title_Name and the update audit columns of the row at _title_Index. Only
    ''' the name is bound as a parameter. The ID and user name are inlined with quotes doubled, and
    ''' the branch is concatenated as a bare numeral, e.g. branch 3 gives update_branch= 3. The
    ''' WHERE clause has no status_id test, so a soft-deleted row is updated as well.
    ''' </summary>
    Private Function Update_Master() As Boolean
        Dim strSQL As String
        Try
            strSQL = "update ms_Title set title_Id='" & Replace(_title_Id, "'", "''") & "' ,title_Name=@title_Name"
            strSQL &= ",Update_by = '" & Replace(W_Module.WV_UserName, "'", "''") & "'"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & W_Module.WV_Branch_ID & " "
            strSQL &= " WHERE title_Index='" & Replace(_title_Index, "'", "''") & "' "
            strSQL = strSQL
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@title_Name", SqlDbType.VarChar, 100).Value = _title_Name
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
    ''' Soft-deletes the row: it sets status_id to -1 and stamps the update audit columns. The row
    ''' stays in the table but drops out of the searches and ID checks that filter on status_id.
    ''' </summary>
    Public Function Delete_Master(ByVal title_Index As String) As Boolean
        _title_Index = title_Index
        Dim strSQL As String
        Try
            strSQL = "update ms_Title set status_id = -1"
            strSQL &= ",Update_by = '" & Replace(W_Module.WV_UserName, "'", "''") & "'"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & W_Module.WV_Branch_ID & " "
            strSQL &= " WHERE title_Index='" & Replace(_title_Index, "'", "''") & "' "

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
    ''' Runs the same count as isChckID, but with a VarChar(20) parameter. SaveData uses it to
    ''' refuse an insert whose title_Id an active row already holds.
    ''' </summary>
    Public Function IsExistID(ByVal _title_Id As String) As Boolean
        Try
            Dim strSQL As String

            strSQL = " select count(*) from ms_Title where title_Id = @title_Id and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@title_Id", SqlDbType.VarChar, 20).Value = _title_Id

            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.SCALAR
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            ' If GetScalarOutput yields Nothing, the Trim call throws and the Catch rethrows.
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
    ''' Copies the arguments into the fields, then acts on the operation given to the constructor.
    ''' It returns False on a duplicate ID or on any operation other than ADDNEW or UPDATE, and True
    ''' after a write; database errors escape as exceptions.
    ''' </summary>
    Public Overloads Function SaveData(ByVal _title_Index As String, ByVal _title_Id As String, ByVal _title_Name As String) As Boolean

        Me._title_Id = _title_Id
        Me._title_Name = _title_Name

        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim atn As New Sy_AutoNumber
                ' For ADDNEW the passed index is discarded. It is drawn before the duplicate
                ' check, so a number is used up even when the insert is then refused.
                Me._title_Index = atn.getSys_Value("title_Index")
                atn = Nothing

            Case enuOperation_Type.UPDATE
                Me._title_Index = _title_Index

        End Select
        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' Checks the ID as passed, before Insert_Master may replace a blank one with a
                    ' generated ID.
                    If IsExistID(_title_Id) Then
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

#End Region

End Class
