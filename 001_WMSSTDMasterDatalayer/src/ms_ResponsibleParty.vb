' Reads and maintains rows of the ms_ResponsibleParty table through the command, connection and
' result helpers inherited from Dbtype_SQLServer. The constructor fixes objStatus, which decides
' whether SaveData inserts or updates. The lookup methods fill _dataTable, and the two ID checks
' leave a count in _scalarOutput. Deletion is soft: Delete_Master sets status_id to -1, and every
' read except SearchResponsibleParty then skips that row. Each database method sets the SQL text
' and mode, calls connectDB and an EXEC method, and closes the connection in its Finally block.
Imports WMS_STD_Formula
Imports System.data.sqlclient
Public Class ms_ResponsibleParty
    Inherits WMS_STD_Formula.Dbtype_SQLServer

    Dim _dataTable As New DataTable
    Dim _scalarOutput As String

    Dim _ResponsibleParty_Index As String
    Dim _ResponsibleParty_Id As String
    Dim _process_Id As Integer
    Dim _description As String
    Dim _add_by As String
    Dim _add_date As Date
    Dim _add_branch As Integer
    Dim _update_by As String
    Dim _update_date As Date
    Dim _update_branch As Integer

    ''' <summary>
    ''' The constructor sets objStatus once from this enum; SaveData acts only on ADDNEW and UPDATE.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum
    Dim objStatus As enuOperation_Type

#Region "property"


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

    Public Property ResponsibleParty_Index() As String
        Get
            Return _ResponsibleParty_Index
        End Get
        Set(ByVal value As String)
            _ResponsibleParty_Index = value
        End Set
    End Property


    Public Property ResponsibleParty_Id() As String
        Get
            Return _ResponsibleParty_Id
        End Get
        Set(ByVal value As String)
            _ResponsibleParty_Id = value
        End Set
    End Property

    Public Property Process_Id() As Integer
        Get
            Return _process_Id
        End Get
        Set(ByVal value As Integer)
            _process_Id = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
        End Set
    End Property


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
        Set(ByVal Value As Date)
            _add_date = Value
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

#Region "method"

    ''' <summary>
    ''' The mode is fixed for the life of the object, so an instance either adds or updates through
    ''' SaveData, and switching modes needs a new instance.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' An empty pColumnName selects every column plus Process_Name from the joined ms_Process;
    ''' otherwise pColumnName is used as the select list exactly as given. pstrFillter is appended
    ''' raw after the status condition, so it must start with a connector: " AND
    ''' dbo.ms_ResponsibleParty.Process_Id = 3" yields "WHERE (... &lt;&gt; - 1) AND ...Process_Id =
    ''' 3". An empty filter returns all rows not marked -1.
    ''' </summary>
    Public Sub SearchData_Click(ByVal pColumnName As String, ByVal pstrFillter As String)
        Dim strSQL As String = ""
        Dim strFilter As String = ""
        Try
            If pColumnName = "" Then
                strSQL = "SELECT     *, dbo.ms_Process.Process_Name AS Process_Name "
                strSQL &= "  FROM         dbo.ms_ResponsibleParty LEFT OUTER JOIN "
                ' The LEFT OUTER JOIN keeps responsible parties whose Process_Id has no ms_Process
                ' row; Process_Name is NULL for those rows.
                strSQL &= "               dbo.ms_Process ON dbo.ms_ResponsibleParty.Process_Id = dbo.ms_Process.Process_Id "
                strSQL &= "  WHERE     (dbo.ms_ResponsibleParty.status_id <> - 1)"
            Else
                strSQL = "SELECT   " & pColumnName
                strSQL &= "  FROM         dbo.ms_ResponsibleParty LEFT OUTER JOIN "
                strSQL &= "               dbo.ms_Process ON dbo.ms_ResponsibleParty.Process_Id = dbo.ms_Process.Process_Id "
                strSQL &= "  WHERE     (dbo.ms_ResponsibleParty.status_id <> - 1)"
            End If

            strFilter = pstrFillter
            SetSQLString = strSQL & strFilter
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Looks up one row by index with single quotes doubled, so A'1 becomes 'A''1' in the SQL.
    ''' Unlike the other reads, this query has no status_id condition, so a soft-deleted row is
    ''' still returned.
    ''' </summary>
    Public Sub SearchResponsibleParty(ByVal ResponsibleParty_Index As String)
        Dim strSQL As String = ""
        Dim strFilter As String = ""
        Try

            strSQL = "SELECT     *    "
            strSQL &= " FROM       ms_ResponsibleParty "
            strSQL &= " WHERE ResponsibleParty_Index ='" & Replace(ResponsibleParty_Index, "'", "''") & "'"

            SetSQLString = strSQL + strFilter
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns only rows whose Status_id is exactly 0 for the given process, a narrower test than
    ''' the &lt;&gt; -1 used elsewhere. Process_Id is an Integer, so concatenating it cannot bring
    ''' quotes into the SQL.
    ''' </summary>
    Public Sub getProblemSolution_Process(ByVal Process_Id As Integer)
        Dim Str As String = " "
        Try
            Str = " SELECT   * "
            Str &= " FROM    ms_ResponsibleParty "
            Str &= " WHERE   Status_id = 0 "
            Str &= " and     Process_Id = " & Process_Id
            SetSQLString = Str
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Counts the rows that carry the given ID and are not marked -1. Any count other than "0" or
    ''' an empty string gives True, so a scalar of "2" returns True; the raw count stays readable
    ''' through ScalarOutput.
    ''' </summary>
    Public Function isChckID(ByVal _ResponsibleParty_Id As String) As Boolean
        Try
            Dim Str As String = " select count(*) from ms_ResponsibleParty where ResponsibleParty_Id = @ResponsibleParty_Id and status_id <> -1   "
            With SQLServerCommand
                .Parameters.Clear()
                ' The parameter is sized VarChar(15) here but VarChar(20) in isExistID, so
                ' SqlClient cuts longer IDs at different lengths in the two checks.
                .Parameters.Add("@ResponsibleParty_Id", SqlDbType.VarChar, 15).Value = _ResponsibleParty_Id

            End With

            SetSQLString = Str
            SetCommandType = enuCommandType.cmText
            SetEXEC_TYPE = EXEC.EXECUTESCALAR
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            If (_scalarOutput.Trim = "0") Or (_scalarOutput.Trim = "") Then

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
    ''' Inserts a row from the fields SaveData has set. When the ID is Nothing, blank or spaces
    ''' only, Sy_AutoNumber supplies one for the "ResponsibleParty_Id" key, and the generated ID
    ''' stays in the field after the call.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim Str As String
        Try
            'Get Auto Number
            If Trim(_ResponsibleParty_Id) = "" Then

                Dim objAutoNumber As New Sy_AutoNumber
                _ResponsibleParty_Id = objAutoNumber.getSys_ID("ResponsibleParty_Id")
                objAutoNumber = Nothing
            End If


            Str = " insert into ms_ResponsibleParty(ResponsibleParty_Index,ResponsibleParty_Id,process_Id,Description,add_by,add_date,add_branch)"
            ' add_date comes from the server clock through getdate(); add_by and add_branch come
            ' from the shared W_Module user name and branch ID, not from this object's properties.
            Str &= " values(@ResponsibleParty_Index,@ResponsibleParty_Id,@process_Id,@description,@add_by,getdate(),@add_branch)"

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@ResponsibleParty_Index", SqlDbType.VarChar, 13).Value = _ResponsibleParty_Index
                .Parameters.Add("@ResponsibleParty_Id", SqlDbType.VarChar, 15).Value = _ResponsibleParty_Id
                .Parameters.Add("@process_Id", SqlDbType.Int).Value = _process_Id
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
            End With

            SetSQLString = Str
            SetCommandType = enuCommandType.cmText
            SetEXEC_TYPE = EXEC.EXECUTE
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            Str = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Rewrites the ID, description and process of the row matching _ResponsibleParty_Index using
    ''' literal SQL. Text values have their single quotes doubled, and numbers are concatenated
    ''' directly, so process 7 yields ",process_Id = 7".
    ''' </summary>
    Private Function Update_Master() As Boolean
        Dim Str As String
        Try
            Str = "update ms_ResponsibleParty set ResponsibleParty_Id='" & Replace(_ResponsibleParty_Id, "'", "''") & "' ," & _
                    "" & "Description='" & Replace(_description, "'", "''") & "'"
            Str &= "" & ",process_Id = " & _process_Id & ""
            Str &= ",Update_by = '" & Replace(WMS_STD_Formula.W_Module.WV_UserName, "'", "''") & "'"
            ' update_by, update_date and update_branch are always refreshed, so each update is
            ' stamped with the current server time and the logged-in user and branch.
            Str &= ",update_date=getdate() "
            Str &= ",update_branch= " & WMS_STD_Formula.W_Module.WV_Branch_ID & " "


            Str &= " WHERE ResponsibleParty_Index='" & Replace(_ResponsibleParty_Index, "'", "''") & "' "
            SetSQLString = Str
            SetCommandType = enuCommandType.cmText
            SetEXEC_TYPE = EXEC.EXECUTE
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            Str = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The row stays in the table with status_id -1. This hides it from SearchData_Click,
    ''' getProblemSolution_Process and both ID checks, but not from SearchResponsibleParty. The
    ''' index is also kept in the field.
    ''' </summary>
    Public Function Delete_Master(ByVal ResponsibleParty_Index As String) As Boolean
        _ResponsibleParty_Index = ResponsibleParty_Index
        Dim Str As String
        Try
            Str = "update ms_ResponsibleParty set status_id = -1"
            Str &= " WHERE ResponsibleParty_Index='" & Replace(_ResponsibleParty_Index, "'", "''") & "' "


            SetSQLString = Str
            SetCommandType = enuCommandType.cmText
            SetEXEC_TYPE = EXEC.EXECUTE
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            Str = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Uses the same count test as isChckID, with a 20-character parameter. SaveData uses this
    ''' method to refuse an insert whose ID already belongs to a row not marked -1.
    ''' </summary>
    Public Function isExistID(ByVal _ResponsibleParty_Id As String) As Boolean
        Try
            Dim Str As String = " select count(*) from ms_ResponsibleParty where ResponsibleParty_Id = @ResponsibleParty_Id and status_id <> -1 "
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@ResponsibleParty_Id", SqlDbType.VarChar, 20).Value = _ResponsibleParty_Id

            End With

            SetSQLString = Str
            SetCommandType = enuCommandType.cmText
            SetEXEC_TYPE = EXEC.EXECUTESCALAR
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            If (_scalarOutput.Trim = "0") Or (_scalarOutput.Trim = "") Then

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
    ''' The parameters share the field names, so Me. is needed to write the fields. In ADDNEW mode
    ''' the caller's index is ignored and a new one is taken from Sy_AutoNumber; in UPDATE mode the
    ''' caller's index selects the row to change.
    ''' </summary>
    Public Function SaveData(ByVal _ResponsibleParty_Index As String, ByVal _ResponsibleParty_Id As String, ByVal _process_Id As Integer, ByVal _description As String) As Boolean
        Me._ResponsibleParty_Id = _ResponsibleParty_Id
        Me._process_Id = _process_Id
        Me._description = _description

        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim obj As New Sy_AutoNumber
                Me._ResponsibleParty_Index = obj.getSys_Value("ResponsibleParty_Index")
                obj = Nothing
            Case enuOperation_Type.UPDATE
                Me._ResponsibleParty_Index = _ResponsibleParty_Index

        End Select


        ' In ADDNEW mode, SaveData returns False without inserting when isExistID finds the ID. A
        ' blank ID is checked as blank, before Insert_Master replaces it. DELETE, SEARCH and NULL
        ' match no case, so SaveData returns the Boolean default False.
        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW

                    If isExistID(_ResponsibleParty_Id) = True Then
                        Return False
                    End If

                    If Insert_Master() = True Then
                        Return True
                    Else
                        Return False
                    End If
                Case enuOperation_Type.UPDATE

                    If Update_Master() = True Then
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
