' Manages which customers each user is linked to in config_UserByCustomer, along with the IsUse
' and IsDefault flags for each link. GetDataForConfig reads the links joined with customer and
' user details into DataTable, and GetCustomerDefault returns the default customer through
' ScalarOutput. CheckConfigIsNull and Update both act on the User_Index property, so it must be
' set first. The former adds a disabled link for every customer the user lacks, and the latter
' replaces all of the user's links with the rows in DataSource. New link keys come from
' Sy_AutoNumber.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula

Public Class config_UserByCustomer
    Inherits WMS_STD_Formula.DBType_SQLServer
    Private _dataTable As New DataTable()
    Private _scalarOutput As String

    ''' <summary>
    ''' Input for Update: each row must have Customer_Index, IsUse and IsDefault columns. It starts
    ''' as an empty table, in which case Update only deletes.
    ''' </summary>
    Private _DataSource As New DataTable

    Dim _User_Index As String
    Dim _Customer_Index As String

    Dim _Config_Index As String
    Dim _Group_Type As String
    Dim _CU_Code As Double

    Private objStatus As enuOperation_Type

    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        [NULL]
        C_Operation_Retrieve_By_SQL_Text = 100
        GetCustomerDefault = 101
        getScalar = 102
        Others = 103
        Selectforajax = 104
        View = 105
    End Enum
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Get the output value from a stored procedure.
    ''' </summary>
    ''' <value></value>
    ''' <returns>The string representing the output value.</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Public Property DataSource() As DataTable
        Get
            Return _DataSource
        End Get
        Set(ByVal value As DataTable)
            _DataSource = value
        End Set
    End Property

    Public Property User_Index() As String
        Get
            Return _User_Index
        End Get
        Set(ByVal value As String)
            _User_Index = value
        End Set
    End Property

    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property

    Public Property Config_Index() As String
        Get
            Return _Config_Index
        End Get
        Set(ByVal value As String)
            _Config_Index = value
        End Set
    End Property

    Public Property Group_Type() As String
        Get
            Return _Group_Type
        End Get
        Set(ByVal value As String)
            _Group_Type = value
        End Set
    End Property

    ''' <summary>
    ''' The operation type is recorded when the object is built and nothing else is set up, so
    ''' properties must be assigned before calling a method.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

#Region "Getting config_UserByCustomer"

    ''' <summary>
    ''' StrWhere is appended verbatim after 1=1 and before the ORDER BY, so it must be empty or
    ''' begin with AND, for example " AND config_UserByCustomer.user_index = ..."; any quoting is
    ''' the caller's job.
    ''' </summary>
    Public Sub GetDataForConfig(ByVal StrWhere As String)

        Dim strSQL As String = " "

        Try

            strSQL = " SELECT     config_UserByCustomer.config_UserByCustomer_Index, config_UserByCustomer.user_index, config_UserByCustomer.Customer_Index, "
            ' NULL flags come back as bit 0, so callers get False rather than DBNull.
            strSQL = strSQL & " convert(bit,isnull(config_UserByCustomer.IsUse,0)) as IsUse, convert(bit,isnull(config_UserByCustomer.IsDefault,0)) as IsDefault, se_User.userName, se_User.userFullName, ms_Customer.Customer_Id, ms_Customer.Title, "
            strSQL = strSQL & " ms_Customer.Customer_Name, ms_Customer.Address"
            ' Inner joins drop links whose customer or user row no longer exists, and the
            ' status_id filter hides customers marked -1.
            strSQL = strSQL & " FROM         config_UserByCustomer INNER JOIN"
            strSQL = strSQL & " ms_Customer ON config_UserByCustomer.Customer_Index = ms_Customer.Customer_Index INNER JOIN"
            strSQL = strSQL & " se_User ON config_UserByCustomer.user_index = se_User.user_index"
            strSQL = strSQL & " WHERE  ms_Customer.status_id <> -1 and 1=1  "

            SetSQLString = strSQL & StrWhere & " ORDER BY ms_Customer.Customer_Id "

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
    ''' Looks up the customer flagged IsDefault=1 for the given user. The index lands in
    ''' ScalarOutput, normalised to an empty string when there is none.
    ''' </summary>
    Public Sub GetCustomerDefault(ByVal pUser_Index As String)

        Dim strSQL As String = " "

        Try

            strSQL = " SELECT     Customer_Index "
            strSQL = strSQL & " FROM config_UserByCustomer "
            ' There is no ORDER BY, so if a user has more than one default row the query does not
            ' fix which value comes back.
            strSQL = strSQL & " WHERE   IsDefault=1  and User_Index='" & Replace(pUser_Index, "'", "''") & "'"

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            Select Case _scalarOutput
                Case Nothing, ""
                    _scalarOutput = ""
            End Select

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' For each customer returned by ms_Customer.getCus, checks whether User_Index already has a
    ''' link and inserts one only when it does not, so existing links keep their flags. For example,
    ''' a user linked to A and B, with customers A, B and C, gets a single new row for C with IsUse
    ''' and IsDefault False.
    ''' </summary>
    Public Sub CheckConfigIsNull()

        Dim strSQL As String
        Dim dt As DataTable
        With Me
            Try
                dt = New DataTable

                Dim mstCustomer As New ms_Customer(ms_Customer.enuOperation_Type.SEARCH)
                mstCustomer.getCus()

                dt = mstCustomer.GetDataTable
                Dim i As Integer

                For i = 0 To dt.Rows.Count - 1 Step 1

                    ' Writes the loop's customer into the Customer_Index property, so after the
                    ' call it holds the last customer in the list.
                    .Customer_Index = dt.Rows(i).Item("Customer_Index").ToString

                    strSQL = "select config_UserByCustomer_Index from Config_UserByCustomer "
                    strSQL += " Where User_index='" & Replace(.User_Index, "'", "''") & "' And Customer_Index='" & Replace(.Customer_Index, "'", "''") & "'"
                    SetSQLString = strSQL
                    SetCommandType = DBType_SQLServer.enuCommandType.Text
                    SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
                    connectDB()
                    EXEC_Command()
                    _scalarOutput = GetScalarOutput

                    If _scalarOutput Is Nothing Then
                        _scalarOutput = ""
                    End If

                    ' An empty scalar means no existing link; Nothing was turned into an empty
                    ' string just above, so this one test covers both cases.
                    If _scalarOutput = "" Then
                        Dim obj As New Sy_AutoNumber
                        _Config_Index = obj.getSys_Value("config_UserByCustomer_Index")
                        obj = Nothing

                        strSQL = " insert into config_UserByCustomer (config_UserByCustomer_Index,User_Index,Customer_Index,IsUse,IsDefault) "
                        strSQL += " values (@config_UserByCustomer_Index,@User_Index,@Customer_Index,@IsUse,@IsDefault)"

                        Dim strSQL1 As String = strSQL

                        With SQLServerCommand

                            .Parameters.Clear()
                            .Parameters.Add("@config_UserByCustomer_Index", SqlDbType.VarChar, 13).Value = _Config_Index
                            .Parameters.Add("@User_Index", SqlDbType.VarChar, 13).Value = _User_Index
                            .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 255).Value = _Customer_Index
                            .Parameters.Add("@IsUse", SqlDbType.Bit, 1).Value = False
                            .Parameters.Add("@IsDefault", SqlDbType.Bit, 1).Value = False

                        End With

                        SetSQLString = strSQL1
                        SetCommandType = DBType_SQLServer.enuCommandType.Text
                        SetEXEC_TYPE = DBType_SQLServer.EXEC.Command
                        connectDB()
                        EXEC_Command()
                    End If
                Next
            Catch ex As Exception
                Throw ex
            Finally
                disconnectDB()
                strSQL = Nothing
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Replaces the user's links wholesale: one DELETE of every row for User_Index, then one INSERT
    ''' per DataSource row, each with a fresh index. For example, three DataSource rows give one
    ''' delete and three inserts, and an empty DataSource leaves the user with no links.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "
        Try
            Dim obj As New Sy_AutoNumber()

            strSQL = " DELETE FROM config_UserByCustomer WHERE User_Index = @User_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@User_Index", SqlDbType.VarChar, 13).Value = _User_Index
            End With
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Command
            connectDB()
            EXEC_Command()

            For intCount As Integer = 0 To _DataSource.Rows.Count - 1
                ' Called once per row because each inserted link needs its own key.
                _Config_Index = obj.getSys_Value("config_UserByCustomer_Index")
                strSQL = " INSERT INTO config_UserByCustomer (config_UserByCustomer_Index,User_Index,Customer_Index,IsUse,IsDefault) "
                strSQL += " VALUES (@config_UserByCustomer_Index,@User_Index,@Customer_Index,@IsUse,@IsDefault)"

                With SQLServerCommand

                    ' Parameters are cleared on every pass so the previous row's values are not
                    ' sent again.
                    .Parameters.Clear()
                    .Parameters.Add("@config_UserByCustomer_Index", SqlDbType.VarChar, 13).Value = _Config_Index
                    .Parameters.Add("@User_Index", SqlDbType.VarChar, 13).Value = _User_Index
                    ' Row values are passed as read, so a DBNull IsUse or IsDefault is stored as
                    ' NULL.
                    .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 255).Value = _DataSource.Rows(intCount).Item("Customer_Index")
                    .Parameters.Add("@IsUse", SqlDbType.Bit, 1).Value = _DataSource.Rows(intCount).Item("IsUse")
                    .Parameters.Add("@IsDefault", SqlDbType.Bit, 1).Value = _DataSource.Rows(intCount).Item("IsDefault")

                End With

                SetSQLString = strSQL
                SetCommandType = DBType_SQLServer.enuCommandType.Text
                SetEXEC_TYPE = DBType_SQLServer.EXEC.Command
                connectDB()
                EXEC_Command()
            Next

            obj = Nothing

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

#End Region

End Class
