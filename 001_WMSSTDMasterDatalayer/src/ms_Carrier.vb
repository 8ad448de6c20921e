' Reads and writes carrier master rows in ms_Carrier through the SQL Server helper this class
' inherits. Every query method runs the same sequence: fill parameters on the inherited
' SQLServerCommand, assign SetSQLString, call connectDB, run EXEC_DataAdapter or EXEC_Command,
' copy the result into _dataTable or _scalarOutput, and disconnect in Finally. Rows are never
' physically removed. A status_id of -1 marks a deleted carrier, and every search and ID check
' except SearchCarrier filters those rows out. The operation type fixed at construction decides
' whether SaveData inserts or updates, so the object must be built with ADDNEW or UPDATE before
' saving.
Option Strict Off
Option Explicit On
Imports System.data.sqlClient

Public Class ms_Carrier
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "Datamember"
    ''' <summary>
    ''' Holds the rows from the last search. Insert_Master sets it to Nothing, so DataTable returns
    ''' Nothing after an insert until another search runs.
    ''' </summary>
    Private _dataTable As New Data.DataTable
    ''' <summary>
    ''' Text form of the last count(*) read by isChckID or isExistID.
    ''' </summary>
    Private _scalarOutput As String

    Private _Carrier_Index As String
    Private _Carrier_Id As String
    Private _Description As String
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    ''' <summary>
    ''' The value -1 is the deleted marker written by Delete_Master and excluded by the filtered
    ''' searches.
    ''' </summary>
    Private _status_id As Integer
    ''' <summary>
    ''' Set once in the constructor. SaveData branches on it, and any value other than ADDNEW or
    ''' UPDATE makes SaveData return False without touching the database.
    ''' </summary>
    Private objStatus As enuOperation_Type
#End Region

#Region "Property"
    Public ReadOnly Property DataTable() As Data.DataTable
        Get
            Return _dataTable
        End Get
    End Property
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property
    Public Property Carrier_Index() As String
        Get
            Return _Carrier_Index
        End Get
        Set(ByVal Value As String)
            _Carrier_Index = Value
        End Set
    End Property
    Public Property Carrier_Id() As String
        Get
            Return _Carrier_Id
        End Get
        Set(ByVal Value As String)
            _Carrier_Id = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property
    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property
    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property
    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property
    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property
    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal Value As Integer)
            _status_id = Value
        End Set
    End Property
#End Region

#Region "Constructor"
    ''' <summary>
    ''' Defaults to NULL, under which SaveData neither inserts nor updates. The searches and
    ''' Delete_Master do not depend on the operation type.
    ''' </summary>
    Public Sub New()
        Me.New(enuOperation_Type.NULL)
    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
#End Region

#Region "Function"
    Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim pSQLString As String = ""
        Dim WhereString As String = ""
        Try
            pSQLString = " SELECT     *    FROM       ms_Carrier where status_id != -1"
            If ColumnName = "" Then ' Search All
                WhereString = ""
            Else
                WhereString = " and " & ColumnName & " = @FilterValue"
                ' The command object is shared by every method of this instance, so it is cleared
                ' first because it may still hold parameters from an earlier call.
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.AddWithValue("@FilterValue", pFilterValue)
            End If

            SetSQLString = pSQLString & WhereString
            connectDB()
            EXEC_DataAdapter()
            ' A failed query never reaches this line, so the previous table stays in DataTable
            ' when the exception is rethrown.
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    Sub SearchCarrier(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Carrier_Index As String)
        Dim pSQLString As String = ""
        Dim WhereString As String = ""
        Try
            ' Single quotes are doubled so a value such as O'Neil stays inside one string literal.
            pSQLString = "SELECT     *    FROM       ms_Carrier where Carrier_Index ='" & Replace(Carrier_Index, "'", "''") & "'"
            If ColumnName = "" Then ' Search All
                WhereString = pFilterValue
            Else
                WhereString = " and " & ColumnName & " = @FilterValue"
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.AddWithValue("@FilterValue", pFilterValue)
            End If

            SetSQLString = pSQLString & WhereString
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
    ''' Returns True when at least one non-deleted carrier already uses the given Carrier_Id. It
    ''' runs the same count query as isExistID.
    ''' </summary>
    Function isChckID(ByVal _Carrier_Id As String) As Boolean
        Try
            Dim pSQL As String = ""
            pSQL = " select count(*) from ms_Carrier where Carrier_Id = @Carrier_Id  and status_id <> -1  "

            SQLServerCommand.Parameters.Clear()
            ' The length 15 matches the Carrier_Id parameter used by Insert_Master and
            ' Update_Master.
            SQLServerCommand.Parameters.Add("@Carrier_Id", Data.SqlDbType.VarChar, 15).Value = _Carrier_Id

            SetSQLString = pSQL
            Me.SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.ExecuteScalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' The count arrives as text, so "0" or an empty result both mean the ID is unused. For
            ' example, two live rows give "2" and True.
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
    ''' Lists the index, ID and description of non-deleted carriers. WhereString is appended as raw
    ''' SQL after the status condition, so it must be empty or begin with " and".
    ''' </summary>
    Sub getPopup_Search(ByVal WhereString As String)
        Dim pSQLString As String = ""
        Dim WhereStr As String = ""
        Try
            pSQLString = " select  Carrier_Index,Carrier_Id,Description from ms_Carrier "
            pSQLString &= " where status_id  not in (-1)"

            SetSQLString = pSQLString & WhereString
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
    ''' When both arguments are empty, every live carrier is listed. Otherwise the filter value is
    ''' embedded as a quoted literal with its single quotes doubled.
    ''' </summary>
    Sub getPopup_Carrier(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim pSQLString As String = ""
        Dim WhereString As String = ""
        Try
            If ColumnName = "" And pFilterValue = "" Then ' Search All
                pSQLString = " SELECT    Carrier_Index,Carrier_Id,Description  FROM       ms_Carrier where status_id != -1"
                WhereString = ""
            Else
                ' WhereString supplies its own WHERE, which works only because this text has none.
                pSQLString = " SELECT    Carrier_Index,Carrier_Id,Description  " & _
                             "  FROM        ms_Carrier "
                WhereString = "WHERE  " & ColumnName & " ='" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"
            End If

            SetSQLString = pSQLString & WhereString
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
    ''' Inserts the carrier held in the fields. SaveData calls it after taking the index from
    ''' Sy_AutoNumber. Columns not listed, such as add_date and the update columns, get their column
    ''' defaults or NULL.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim pSQLString As String
        pSQLString = " "
        Try
            With New WMS_STD_Formula.Sy_AutoNumber
                ' Trim treats Nothing as empty, so an unset ID is also replaced by a generated one
                ' from getSys_ID.
                If Trim(_Carrier_Id) = "" Then
                    _Carrier_Id = .getSys_ID("Carrier_Id")
                End If
            End With

            pSQLString = " INSERT INTO ms_Carrier(Carrier_Index,Carrier_Id,Description,add_by,add_branch ) " & _
                         "      VALUES(@Carrier_Index,@Carrier_Id,@Description,@add_by,@add_branch)"
            pSQLString = pSQLString

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Carrier_Index", Data.SqlDbType.VarChar, 13).Value = Me._Carrier_Index
                .Parameters.Add("@Carrier_Id", Data.SqlDbType.VarChar, 15).Value = Me._Carrier_Id
                .Parameters.Add("@description", Data.SqlDbType.VarChar, 100).Value = Me._Description
                ' The audit user and branch come from the global W_Module values, not from the
                ' add_by and add_branch properties.
                .Parameters.Add("@add_by", Data.SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@add_branch", Data.SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
            End With

            SetSQLString = pSQLString
            Me.SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            EXEC_Command()
            Return True

        Catch ex As Exception
            Throw ex
        Finally
            ' Clearing _dataTable here means DataTable returns Nothing after any insert attempt,
            ' whether it succeeded or failed.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Overwrites Carrier_Id and Description on the row matched by Carrier_Index and stamps the
    ''' update audit columns, taking update_date from the server's getdate(). It returns True
    ''' whenever EXEC_Command does not throw, even if no row matched.
    ''' </summary>
    Private Function Update_Master() As Boolean
        Dim pSQLString As String
        Try
            pSQLString = "update ms_Carrier set Carrier_Id=@Carrier_Id ,Description=@description"
            pSQLString &= ",Update_by = @update_by"
            pSQLString &= ",update_date=getdate() "
            ' The branch ID is an Integer and is written into the text as digits rather than
            ' passed as a parameter.
            pSQLString &= ",update_branch= " & WMS_STD_Formula.W_Module.WV_Branch_ID & " "
            pSQLString &= " WHERE Carrier_Index=@Carrier_Index "

            pSQLString = pSQLString

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Carrier_Id", Data.SqlDbType.VarChar, 15).Value = Me._Carrier_Id
                .Parameters.Add("@description", Data.SqlDbType.VarChar, 100).Value = Me._Description
                .Parameters.Add("@update_by", Data.SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@Carrier_Index", Data.SqlDbType.VarChar, 13).Value = Me._Carrier_Index
            End With

            SetSQLString = pSQLString
            Me.SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            EXEC_Command()
            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            pSQLString = Nothing
        End Try

    End Function
    ''' <summary>
    ''' Soft deletes the row by setting status_id to -1, which hides it from every search except
    ''' SearchCarrier. Unlike the colour delete, it does not change the update audit columns.
    ''' </summary>
    Function Delete_Master(ByVal Carrier_Index As String) As Boolean
        _Carrier_Index = Carrier_Index
        Dim pSQLString As String

        Try


            pSQLString = "update ms_Carrier set status_id = -1"
            pSQLString &= " WHERE Carrier_Index=@Carrier_Index "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Carrier_Index", Data.SqlDbType.VarChar, 13).Value = _Carrier_Index

            SetSQLString = pSQLString
            Me.SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            pSQLString = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Copies the arguments into fields, resolves the index, then inserts or updates according to
    ''' objStatus. For ADDNEW the passed index is ignored and a new one comes from getSys_Value,
    ''' which is called even when the duplicate check then refuses the insert. Database errors are
    ''' rethrown.
    ''' </summary>
    Public Function SaveData(ByVal _Carrier_Index As String, ByVal _Carrier_Id As String, ByVal _Description As String) As Boolean


        Me._Carrier_Id = _Carrier_Id
        Me._Description = _Description


        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                With New WMS_STD_Formula.Sy_AutoNumber
                    Me._Carrier_Index = .getSys_Value("Carrier_Index")

                End With
            Case enuOperation_Type.UPDATE
                Me._Carrier_Index = _Carrier_Index
        End Select

        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW

                    ' The passed ID is checked before Insert_Master can generate one, so a blank
                    ' ID is checked as blank.
                    Dim pResult As Boolean = isExistID(_Carrier_Id)
                    If pResult = True Then
                        Return False    ' ID นี้มีอยู่แล้ว
                    End If

                    pResult = Insert_Master()
                    If pResult = True Then
                        Return True
                    Else
                        Return False
                    End If

                Case enuOperation_Type.UPDATE
                    Dim pResult As Boolean = Update_Master()
                    If pResult = True Then
                        Return True
                    Else
                        Return False
                    End If
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' SaveData uses this check to refuse a duplicate among non-deleted rows. Because deleted rows
    ''' are excluded, a deleted carrier's ID can be used again.
    ''' </summary>
    Function isExistID(ByVal _Carrier_Id As String) As Boolean
        Try
            Dim pSQL As String = ""
            pSQL = " select count(*) from ms_Carrier where Carrier_Id = @Carrier_Id  and  status_id <> -1  "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Carrier_Id", Data.SqlDbType.VarChar, 15).Value = _Carrier_Id

            SetSQLString = pSQL
            Me.SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.ExecuteScalar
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
#End Region

#Region "Enumeration"
    ''' <summary>
    ''' Only ADDNEW and UPDATE change what SaveData does. With any other value the function ends
    ''' without a Return and yields False.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        OpenLOV = 100
        Popup = 101
        Select_by_Criteria = 102
        Transaction = 103
    End Enum
#End Region

End Class
