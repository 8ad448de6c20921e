' Reads and writes rows of the ms_SubCarrier table on SQL Server through the inherited command,
' connection and data-adapter members. Each public method follows the same pattern: build SQL,
' clear and add parameters on the shared SQLServerCommand, connect, execute, copy the result into
' _dataTable or _scalarOutput, and disconnect in Finally. Rows are soft-deleted by setting
' status_id to -1, and every read filters those rows out. The operation type passed to the
' constructor decides whether SaveData inserts or updates. Callers read query results through the
' DataTable and ScalarOutput properties after a search call.
Imports System.Data.SqlClient
Public Class ms_SubCarrier
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Holds the rows from the most recent search; Insert_Master sets it to Nothing, so DataTable
    ''' returns Nothing after a successful insert until the next search.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Holds the most recent count(*) result as text, set by isChckID and isExistID.
    ''' </summary>
    Private _scalarOutput As String
    Private _SubCarrier_Index As String
    Private _SubCarrier_Id As String
    Private _Description As String
    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer
    Private _status_id As Integer
    ''' <summary>
    ''' Fixed at construction; SaveData uses it to choose between insert and update.
    ''' </summary>
    Private objStatus As enuOperation_Type
    Private _Carrier_Index As String

#Region "Enumeration Type"
    ''' <summary>
    ''' ADDNEW and UPDATE are the only values SaveData acts on; any other value makes SaveData
    ''' return False without touching the database.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        ''' <summary>
        ''' These names share the values of ADDNEW (0) and UPDATE (1), so passing operAdd or
        ''' Insert_Data behaves exactly like ADDNEW.
        ''' </summary>
        Insert_Data = ADDNEW
        operAdd = ADDNEW
        ''' <summary>
        ''' These explicit values stay clear of 0 to 4 so they never collide with the implicit
        ''' members above.
        ''' </summary>
        operSearch_ID = 100
        operUpdate = UPDATE
        Show_action = 101
        Update_Data = UPDATE
    End Enum
#End Region


#Region "Get Property"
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
#End Region

#Region "Set Property"
    Public Property SubCarrier_Index() As String
        Get
            Return _SubCarrier_Index
        End Get
        Set(ByVal value As String)
            _SubCarrier_Index = value
        End Set
    End Property
    Public Property Carrier_Index() As String
        Get
            Return _Carrier_Index
        End Get
        Set(ByVal value As String)
            _Carrier_Index = value
        End Set
    End Property
    Public Property SubCarrier_Id() As String
        Get
            Return _SubCarrier_Id
        End Get
        Set(ByVal value As String)
            _SubCarrier_Id = value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property
    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property
    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = value
        End Set
    End Property

    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property
    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property
    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = value
        End Set
    End Property

    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal value As Integer)
            _status_id = value
        End Set
    End Property
#End Region


#Region "Constructor Default"
    ''' <summary>
    ''' The operation type cannot be changed later, so one instance serves either adding or
    ''' updating, not both.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.new()

        objStatus = Operation_Type

    End Sub
#End Region

#Region "Public Function"
    ''' <summary>
    ''' Lists active sub-carriers with their carrier description, optionally filtered on one column
    ''' for an exact value match.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strSQLString As String = ""
        Dim WhereString As String = ""

        Try
            strSQLString = "  SELECT   ms_SubCarrier.SubCarrier_Id, dbo.ms_SubCarrier.SubCarrier_Index, dbo.ms_SubCarrier.Description AS SubCarrieDESC, "
            strSQLString &= "   ms_Carrier.Description AS CarrieDESC"
            ' The RIGHT OUTER JOIN keeps every sub-carrier even when no carrier row matches, and
            ' CarrieDESC is NULL for those rows.
            strSQLString &= "  FROM       ms_Carrier RIGHT OUTER JOIN"
            strSQLString &= "          ms_SubCarrier ON dbo.ms_Carrier.Carrier_Index = dbo.ms_SubCarrier.Carrier_Index"
            ' Soft-deleted rows (status_id -1) are excluded here, and the optional filter is
            ' appended after this clause with "and".
            strSQLString &= "       where ms_SubCarrier.status_id != -1"
            If ColumnName = "" Then 'Search All
                WhereString = ""
            Else
                ' The column name is bracket-quoted by QuoteColumnName because it cannot be passed
                ' as a parameter, while the value itself is bound as @FilterValue; a Nothing value
                ' is bound as "".
                WhereString = " and " + QuoteColumnName(ColumnName) + " = @FilterValue"
                ' SQLServerCommand is shared across calls, so parameters left over from an earlier
                ' query are removed before adding this one.
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.Add("@FilterValue", SqlDbType.VarChar).Value = If(pFilterValue, "")
            End If
            SetSQLString = strSQLString & WhereString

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
    ''' Returns the single active sub-carrier with the given index, along with its carrier's index,
    ''' Id and description.
    ''' </summary>
    Public Sub SearchCarrier(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal SubCarrier_Index As String)
        Dim strSQLString As String = ""
        Dim WhereString As String = ""

        Try
            If ColumnName = "" Then 'Search All
                strSQLString = "  SELECT   ms_SubCarrier.SubCarrier_Id, dbo.ms_SubCarrier.SubCarrier_Index, dbo.ms_SubCarrier.Description AS SubCarrieDESC, "
                strSQLString &= "   ms_Carrier.Description AS CarrieDESC,ms_Carrier.Carrier_Index,ms_Carrier.Carrier_Id"
                strSQLString &= "  FROM       ms_Carrier RIGHT OUTER JOIN"
                strSQLString &= "          ms_SubCarrier ON dbo.ms_Carrier.Carrier_Index = dbo.ms_SubCarrier.Carrier_Index"
                ' The index is bound as @SubCarrier_Index (VarChar 13, matching the insert and
                ' update width) instead of being spliced into the text.
                strSQLString &= "       where ms_SubCarrier.status_id != -1  and ms_SubCarrier.SubCarrier_Index = @SubCarrier_Index"
                ' pFilterValue is appended verbatim after the WHERE clause, so it must be a SQL
                ' fragment beginning with a space, such as " and ...", or "".
                WhereString = pFilterValue
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.Add("@SubCarrier_Index", SqlDbType.VarChar, 13).Value = If(SubCarrier_Index, "")
            End If
            SetSQLString = strSQLString & WhereString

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
    ''' Returns every active sub-carrier belonging to one carrier; the extra text in pFilterValue is
    ''' appended verbatim, as in SearchCarrier.
    ''' </summary>
    Public Sub SearchSubCarrierByCarrier_Index(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Carrier_Index As String)
        Dim strSQLString As String = ""
        Dim WhereString As String = ""

        Try
            If ColumnName = "" Then 'Search All
                ' chkSelectCarrire (integer 0) and Rount (float 0) are constants, so every
                ' returned row already carries these two columns at zero for the caller to fill
                ' in.
                strSQLString = "  SELECT   0 as chkSelectCarrire,ms_SubCarrier.SubCarrier_Id, dbo.ms_SubCarrier.SubCarrier_Index, dbo.ms_SubCarrier.Description AS SubCarrieDESC, "
                strSQLString &= "   ms_Carrier.Description AS CarrieDESC,ms_Carrier.Carrier_Index,ms_Carrier.Carrier_Id,convert(float,0) as Rount"
                strSQLString &= "  FROM       ms_Carrier RIGHT OUTER JOIN"
                strSQLString &= "          ms_SubCarrier ON dbo.ms_Carrier.Carrier_Index = dbo.ms_SubCarrier.Carrier_Index"
                strSQLString &= "       where ms_SubCarrier.status_id != -1  and ms_SubCarrier.Carrier_Index = @Carrier_Index"
                WhereString = pFilterValue
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.Add("@Carrier_Index", SqlDbType.VarChar, 13).Value = If(Carrier_Index, "")
            End If
            SetSQLString = strSQLString & WhereString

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
    ''' Reports whether an active sub-carrier already uses the given Id; it runs the same query as
    ''' isExistID.
    ''' </summary>
    Public Function isChckID(ByVal _SubCarrier_Id As String) As Boolean
        Try
            Dim strSQLString As String
            strSQLString = " select count(*) from ms_SubCarrier where SubCarrier_Id = @SubCarrier_Id  and status_id <> -1  "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@SubCarrier_Id", SqlDbType.VarChar, 15).Value = _SubCarrier_Id
            SetSQLString = strSQLString
            SetCommandType = enuCommandType.Command
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' Treats a count of "0", or an empty scalar result, as not found; any other count,
            ' including duplicates above 1, gives True.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then Return False Else Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()

        End Try
    End Function
    ''' <summary>
    ''' WhereString is appended after "where status_id not in (-1)", so it must be empty or start
    ''' with a space and "and".
    ''' </summary>
    Public Sub getPopup_Search(ByVal WhereString As String)
        Dim strSQLString As String = ""
        Dim OrderFieldName As String = ""
        Try
            strSQLString = " select  SubCarrier_Index,SubCarrier_Id,Description from ms_SubCarrier "
            strSQLString &= " where status_id  not in (-1)"
            SetSQLString = strSQLString & WhereString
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
    ''' Popup lookup of active sub-carriers, either all of them or those whose named column equals
    ''' the filter value.
    ''' </summary>
    Public Sub getPopup_Carrier(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strSQLString As String = ""
        Dim WhereString As String = ""
        Try
            ' Only when both arguments are empty is the unfiltered list returned; otherwise the
            ' column name is quoted and the value bound as a parameter.
            If ColumnName = "" And pFilterValue = "" Then 'Search All
                strSQLString = " SELECT    SubCarrier_Index,SubCarrier_Id,Description  FROM       ms_SubCarrier where status_id != -1"
                WhereString = ""
            Else
                strSQLString = " SELECT    SubCarrier_Index,SubCarrier_Id,Description    FROM        ms_SubCarrier "
                ' The WHERE clause comes entirely from this string here, so the status filter is
                ' repeated inside it.
                WhereString = "WHERE  " + QuoteColumnName(ColumnName) + " = @FilterValue and status_id != -1"
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.Add("@FilterValue", SqlDbType.VarChar).Value = If(pFilterValue, "")
            End If
            SetSQLString = strSQLString & WhereString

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
    ''' Loads every column of all active sub-carriers, with no parameters and no ordering.
    ''' </summary>
    Public Sub SearchDataAll()
        Dim strSQLString As String = ""

        Dim WhereString As String = ""

        Try
            strSQLString = " SELECT     *    FROM       ms_SubCarrier where status_id != -1"
            SetSQLString = strSQLString & WhereString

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

#Region "Private Function"

    ''' <summary>
    ''' Bracket-quotes each dot-separated part of a column name so it can sit in SQL text; for
    ''' example " ms_SubCarrier . Description" becomes "[ms_SubCarrier].[Description]", and Nothing
    ''' becomes "[]".
    ''' </summary>
    Private Function QuoteColumnName(ByVal ColumnName As String) As String
        Dim parts() As String = If(ColumnName, "").Split("."c)
        For i As Integer = 0 To parts.Length - 1
            Dim part As String = parts(i).Trim()
            ' An already bracketed part is unwrapped first to avoid double brackets: "[a]]b]"
            ' becomes "a]b" and then "[a]]b]" again, not "[[a]]]]b]]]".
            If part.Length >= 2 AndAlso part.StartsWith("[") AndAlso part.EndsWith("]") Then
                part = part.Substring(1, part.Length - 2).Replace("]]", "]")
            End If
            ' Doubling each "]" keeps a closing bracket inside a name from ending the quoted
            ' identifier.
            parts(i) = "[" & part.Replace("]", "]]") & "]"
        Next
        Return String.Join(".", parts)
    End Function

#Region " Insert_Master "
    ''' <summary>
    ''' Inserts the current field values as a new row and returns True once the command runs; any
    ''' failure propagates as an exception instead of returning False.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim strSQLString As String = " "
        Dim ObjauNum As WMS_STD_Formula.Sy_AutoNumber
        Try
            ' Trim treats Nothing as "", so a missing or blank Id is replaced by one from the
            ' auto-number service; SaveData's duplicate check has already run on the original
            ' value by this point.
            If Trim(_SubCarrier_Id) = "" Then
                ObjauNum = New WMS_STD_Formula.Sy_AutoNumber
                _SubCarrier_Id = ObjauNum.getSys_ID("SubCarrier_Id")
                ObjauNum = Nothing
            End If
            strSQLString = " INSERT INTO ms_SubCarrier(SubCarrier_Index,SubCarrier_Id,Description,add_by,add_branch ,Carrier_Index) " & _
                        "      VALUES(@SubCarrier_Index,@SubCarrier_Id,@Description,@add_by,@add_branch,@Carrier_Index)"

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@SubCarrier_Index", SqlDbType.VarChar, 13).Value = _SubCarrier_Index
                .Parameters.Add("@SubCarrier_Id", SqlDbType.VarChar, 15).Value = _SubCarrier_Id
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _Description
                ' The creating user and branch come from the shared module values, not from the
                ' add_by and add_branch properties, which this class never sends.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                .Parameters.Add("@Carrier_Index", SqlDbType.VarChar, 13).Value = _Carrier_Index
            End With
            SetSQLString = strSQLString

            SetCommandType = enuCommandType.Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonScalar
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs whether the insert succeeds or fails, together with closing the connection.
            _dataTable = Nothing
            disconnectDB()

        End Try
    End Function

#End Region

#Region " Update_Master "
    ''' <summary>
    ''' Updates the row whose SubCarrier_Index matches the current field, overwriting Id,
    ''' description and carrier; Nothing values are sent as "".
    ''' </summary>
    Private Function Update_Master() As Boolean
        Dim strSQLString As String
        Try
            strSQLString = "update ms_SubCarrier set SubCarrier_Id=@SubCarrier_Id" & _
                                        " ,Description=@Description"
            strSQLString &= ",Carrier_Index = @Carrier_Index"

            '-------------- Standard fields ---------------

            strSQLString &= ",Update_by = @Update_by"
            ' The update time comes from the database server's clock through getdate(), so the
            ' update_date property is ignored.
            strSQLString &= ",update_date=getdate() "
            strSQLString &= ",update_branch= @update_branch "

            ' If the index field is Nothing it is bound as "", so the update affects only rows
            ' whose index is "".
            strSQLString &= " WHERE SubCarrier_Index=@SubCarrier_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@SubCarrier_Id", SqlDbType.VarChar, 15).Value = If(_SubCarrier_Id, "")
                .Parameters.Add("@Description", SqlDbType.VarChar, 100).Value = If(_Description, "")
                .Parameters.Add("@Carrier_Index", SqlDbType.VarChar, 13).Value = If(_Carrier_Index, "")
                .Parameters.Add("@Update_by", SqlDbType.VarChar, 50).Value = If(WMS_STD_Formula.W_Module.WV_UserName, "")
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                .Parameters.Add("@SubCarrier_Index", SqlDbType.VarChar, 13).Value = If(_SubCarrier_Index, "")
            End With

            SetSQLString = strSQLString

            SetCommandType = enuCommandType.Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonScalar
            connectDB()
            EXEC_Command()

            Return True

        Catch ex As Exception
            Throw ex

        Finally
            disconnectDB()
            strSQLString = Nothing
        End Try

    End Function
#End Region

#Region " Delete_Master "
    ''' <summary>
    ''' Soft delete: marks the row inactive with status_id -1 so every search here skips it, and
    ''' also stores the index in the instance field.
    ''' </summary>
    Public Function Delete_Master(ByVal SubCarrier_Index As String) As Boolean
        Dim strSQLString As String
        _SubCarrier_Index = SubCarrier_Index

        Try
            ' Returns True once the command runs, even if no row has that index.
            strSQLString = "update ms_SubCarrier set status_id = -1"
            strSQLString = strSQLString & " WHERE SubCarrier_Index=@SubCarrier_Index "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@SubCarrier_Index", SqlDbType.VarChar, 13).Value = If(_SubCarrier_Index, "")

            SetSQLString = strSQLString

            SetCommandType = enuCommandType.Command
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonScalar
            connectDB()
            EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQLString = Nothing
        End Try

    End Function
#End Region
#End Region

#Region " Public Save Data"
    ''' <summary>
    ''' The parameters shadow the fields of the same names, so Me. is needed to copy the caller's
    ''' values into the instance before Insert_Master or Update_Master reads them.
    ''' </summary>
    Public Function SaveData(ByVal _SubCarrier_Index As String, ByVal _SubCarrier_Id As String, ByVal _Description As String, ByVal _Carrier_Index As String) As Boolean
        Me._SubCarrier_Id = _SubCarrier_Id
        Me._Description = _Description
        Me._Carrier_Index = _Carrier_Index

        ' For ADDNEW the index always comes from the auto-number service and the passed index is
        ' ignored; for UPDATE the passed index selects the row to change.
        Select Case objStatus

            Case enuOperation_Type.ADDNEW
                Dim objAutoNum As New WMS_STD_Formula.Sy_AutoNumber
                Me._SubCarrier_Index = objAutoNum.getSys_Value("SubCarrier_Index")
                objAutoNum = Nothing

            Case enuOperation_Type.UPDATE

                Me._SubCarrier_Index = _SubCarrier_Index

        End Select

        Try

            ' Reached only after the index is set; if objStatus is neither ADDNEW nor UPDATE,
            ' neither Case runs and the function returns the Boolean default False.
            Select Case objStatus
                Case enuOperation_Type.ADDNEW

                    Dim bOK As Boolean
                    ' An Id already used by an active row makes SaveData return False without
                    ' inserting; soft-deleted rows with the same Id do not block it.
                    bOK = isExistID(_SubCarrier_Id)
                    If bOK = True Then
                        Return False
                    Else
                        Dim b As Boolean = Insert_Master()
                        If b Then
                            Return True
                        Else
                            Return False
                        End If
                    End If

                Case enuOperation_Type.UPDATE
                    Dim b As Boolean = Update_Master()
                    If b Then
                        Return True
                    Else
                        Return False
                    End If

            End Select

        Catch ex As Exception
            Throw ex

        Finally

        End Try

    End Function
   
#End Region

#Region "Check isExistID"
    ''' <summary>
    ''' Counts active rows (status_id not -1) with the given Id and returns True when the count is
    ''' non-zero; SaveData uses it as the duplicate check before insert.
    ''' </summary>
    Public Function isExistID(ByVal _SubCarrier_Id As String) As Boolean

        Try

            Dim strSQLString As String
            strSQLString = " select count(*) from ms_SubCarrier where SubCarrier_Id = @SubCarrier_Id  and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@SubCarrier_Id", SqlDbType.VarChar, 15).Value = _SubCarrier_Id
            SetSQLString = strSQLString
            SetCommandType = enuCommandType.Command
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' An empty scalar result is handled the same way as a count of zero, so it is reported
            ' as not existing.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then Return False Else Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()

        End Try
    End Function
#End Region

End Class
