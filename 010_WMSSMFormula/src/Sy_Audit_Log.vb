''' <summary>
''' Keeps the audit trail of user and document actions in the Sy_Audit_Log table, and reads that
''' table and the Sy_Log_Type lookup table. One instance is one log row. The fields start with the
''' current branch, user, host and time, so a caller usually sets only the document fields,
''' Description, and any Ref_No or Str values before calling Insert with a Log_Type. Insert first
''' takes a fresh Audit_Log_Index from Sy_AutoNumber, then writes the row through the inherited
''' SQLServerCommand. Update rewrites the row whose Audit_Log_Index is already set on the object.
''' Each method opens its own connection and closes it in its Finally block.
''' </summary>
Public Class Sy_Audit_Log
    Inherits DBType_SQLServer
    Private objStatus As enuOperation_Type

    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum
    ''' <summary>
    ''' Event codes are stored as integers in Log_Type_ID, so changing a number changes the meaning
    ''' of rows already written. The codes are grouped in numeric ranges by area: 1–2 login, 100s
    ''' receiving, putaway and tags, 200s picking, 500s transfer, 700s packing, 900s purchase
    ''' orders, 1001–1007 sales orders and data closing, and 1200s production orders. A new code
    ''' must not reuse an existing number.
    ''' </summary>
    Public Enum Log_Type
        User_Login = 1
        User_Logout = 2

        Create_Receiving_Order = 100
        Start_Receiving = 101
        Confirm_Receiving = 102
        Cancel_Receiving = 103
        Start_Putaway = 121
        Confirm_Putaway = 122
        Create_TAG = 123
        Edit_TAG = 124
        Create_TAG_No_Scan = 125

        Confirm_TAG_WH = 126

        Create_Picking_Order = 201
        Start_Picking = 202
        Confirm_Picking = 203
        Cancel_Picking = 204
        Approve_Picking_WH = 205
        Confirm_Picking_CS = 206

        Create_Transfer = 501
        Confirm_Transfer = 502
        Cancel_Transfer = 503
        Edit_Transfer = 504

        Create_PO = 901
        Confirm_PO = 902
        Close_PO = 903
        Cancel_PO = 904

        Create_SO = 1001
        Confirm_SO = 1002
        Close_SO = 1003
        Cancel_SO = 1004
        Edit_So = 1005

        Create_Packing = 701
        Confirm_Packing = 702
        Close_Packing = 703
        Cancel_Packing = 704

        Closing_Data = 1006
        ClearToStart_Data = 1007

        Create_ProductionOrder = 1201
        Confirm_ProductionOrder = 1202
        Close_ProductionOrder = 1203
        Cancel_ProductionOrder = 1204
    End Enum
    ''' <summary>
    ''' Holds the rows loaded by the last call to GetData_All or GetLog_Type. Each call replaces the
    ''' table, so a caller keeping a reference to an older result keeps the old table.
    ''' </summary>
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

    Private _dataTable As DataTable = New DataTable()
    Private _scalarOutput As String
    ''' <summary>
    ''' Empty until Insert fills it from the counter. Update needs it set to an existing key, or its
    ''' WHERE clause matches no row.
    ''' </summary>
    Private _Audit_Log_Index As String = ""
    Private _Document_Index As String = ""
    Private _Document_No As String = ""
    ''' <summary>
    ''' These defaults read the WV_ globals when the object is constructed, not when the row is
    ''' written. If the global session values change after construction, Insert still writes the
    ''' values captured here unless the caller sets the properties again.
    ''' </summary>
    Private _Branch_ID As Integer = WV_Branch_ID
    Private _Log_Date As Date = Now
    Private _Log_Type_ID As Log_Type = Log_Type.User_Login
    ''' <summary>
    ''' Captured once at construction with Now. An instance that is reused or kept for a while
    ''' writes that construction time as Event_Date, not the time of the Insert call, unless the
    ''' caller resets it.
    ''' </summary>
    Private _Event_Date As Date = Now
    Private _Description As String = ""
    Private _user_index As String = WV_User_Index
    Private _userName As String = WV_UserName
    Private _Host_Name As String = WV_Host_Name
    Private _Host_IP As String = WV_Host_Ip
    Private _Ref_No1 As String = ""
    Private _Ref_No2 As String = ""
    ''' <summary>
    ''' Str1 through Str10 are free text columns that are passed through unchanged. This class gives
    ''' them no meaning; each caller decides what to store in them.
    ''' </summary>
    Private _Str1 As String = ""
    Private _Str2 As String = ""
    Private _Str3 As String = ""
    Private _Str4 As String = ""
    Private _Str5 As String = ""
    Private _Str6 As String = ""
    Private _Str7 As String = ""
    Private _Str8 As String = ""
    Private _Str9 As String = ""
    Private _Str10 As String = ""
#Region "Property"
    Public Property Audit_Log_Index() As String
        Get
            Return _Audit_Log_Index
        End Get
        Set(ByVal value As String)
            _Audit_Log_Index = value
        End Set
    End Property
    Public Property Document_Index() As String
        Get
            Return _Document_Index
        End Get
        Set(ByVal Value As String)
            _Document_Index = Value
        End Set
    End Property
    Public Property Document_No() As String
        Get
            Return _Document_No
        End Get
        Set(ByVal Value As String)
            _Document_No = Value
        End Set
    End Property
    Public Property Branch_ID() As Integer
        Get
            Return _Branch_ID
        End Get
        Set(ByVal Value As Integer)
            _Branch_ID = Value
        End Set
    End Property
    Public Property Log_Date() As Date
        Get
            Return _Log_Date
        End Get
        Set(ByVal Value As Date)
            _Log_Date = Value
        End Set
    End Property
    Public Property Log_Type_ID() As Log_Type
        Get
            Return _Log_Type_ID
        End Get
        Set(ByVal Value As Log_Type)
            _Log_Type_ID = Value
        End Set
    End Property
    Public Property Event_Date() As Date
        Get
            Return _Event_Date
        End Get
        Set(ByVal Value As Date)
            _Event_Date = Value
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
    Public Property user_index() As String
        Get
            Return _user_index
        End Get
        Set(ByVal Value As String)
            _user_index = Value
        End Set
    End Property
    Public Property userName() As String
        Get
            Return _userName
        End Get
        Set(ByVal Value As String)
            _userName = Value
        End Set
    End Property
    Public Property Host_Name() As String
        Get
            Return _Host_Name
        End Get
        Set(ByVal Value As String)
            _Host_Name = Value
        End Set
    End Property
    Public Property Host_IP() As String
        Get
            Return _Host_IP
        End Get
        Set(ByVal Value As String)
            _Host_IP = Value
        End Set
    End Property
    Public Property Ref_No1() As String
        Get
            Return _Ref_No1
        End Get
        Set(ByVal Value As String)
            _Ref_No1 = Value
        End Set
    End Property
    Public Property Ref_No2() As String
        Get
            Return _Ref_No2
        End Get
        Set(ByVal Value As String)
            _Ref_No2 = Value
        End Set
    End Property
    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal Value As String)
            _Str1 = Value
        End Set
    End Property
    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal Value As String)
            _Str2 = Value
        End Set
    End Property
    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal Value As String)
            _Str3 = Value
        End Set
    End Property
    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal Value As String)
            _Str4 = Value
        End Set
    End Property
    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal Value As String)
            _Str5 = Value
        End Set
    End Property
    Public Property Str6() As String
        Get
            Return _Str6
        End Get
        Set(ByVal Value As String)
            _Str6 = Value
        End Set
    End Property
    Public Property Str7() As String
        Get
            Return _Str7
        End Get
        Set(ByVal Value As String)
            _Str7 = Value
        End Set
    End Property
    Public Property Str8() As String
        Get
            Return _Str8
        End Get
        Set(ByVal Value As String)
            _Str8 = Value
        End Set
    End Property
    Public Property Str9() As String
        Get
            Return _Str9
        End Get
        Set(ByVal Value As String)
            _Str9 = Value
        End Set
    End Property
    Public Property Str10() As String
        Get
            Return _Str10
        End Get
        Set(ByVal Value As String)
            _Str10 = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Loads every audit row, with no filter, into _dataTable. The call order matters: the SQL text
    ''' must be set before connecting, and the adapter must run before GetDataTable is read. The
    ''' connection is closed in Finally whether or not the fill succeeds.
    ''' </summary>
    Public Sub GetData_All()
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT * FROM Sy_Audit_Log "
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As System.Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub 'GetData_All
    ''' <summary>
    ''' Follows the same pattern as GetData_All but reads the Sy_Log_Type table, so _dataTable then
    ''' holds log type rows instead of audit rows.
    ''' </summary>
    Public Sub GetLog_Type()
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT * FROM Sy_Log_Type "
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As System.Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

#Region "Insert information"
    ''' <summary>
    ''' Writes one new audit row. The penumLog_Type argument overrides whatever Log_Type_ID held
    ''' before the call. Every other column comes from the current property values, so callers set
    ''' those properties first. A failure in the counter step or in the insert is rethrown to the
    ''' caller, and the connection is still closed.
    ''' </summary>
    Public Sub Insert(ByVal penumLog_Type As Log_Type)
        Try
            Log_Type_ID = penumLog_Type

            ' Sy_AutoNumber commits its counter increment in its own connection and transaction
            ' before this insert runs. A failure in the insert that follows therefore still uses
            ' up that index number. The key comes back with the branch prefix, because
            ' getSys_Value calls SelectMax_Sys_Value with its default argument.
            Dim sysAutoNumber As New Sy_AutoNumber
            Audit_Log_Index = sysAutoNumber.getSys_Value("Audit_Log_Index")
            sysAutoNumber = Nothing

            ' Log_Date is not in the column list, so the table's own handling of that column
            ' decides its value. Each @name placeholder must have a matching parameter in the With
            ' block below.
            Dim strSQL As String = " INSERT INTO Sy_Audit_Log(" _
                                    & "Audit_Log_Index,Document_Index,Document_No, Branch_ID" _
                                    & ", Log_Type_ID, Event_Date, Description, user_index, userName, Host_Name, Host_IP, Ref_No1, Ref_No2, Str1 " _
                                    & "   ,Str2, Str3, Str4, Str5, Str6, Str7, Str8, Str9, Str10) " _
                                    & " values (" _
                                    & "@Audit_Log_Index,@Document_Index,@Document_No, @Branch_ID" _
                                    & ",  @Log_Type_ID, @Event_Date, @Description, @user_index" _
                                    & ", @userName, @Host_Name, @Host_IP, @Ref_No1, @Ref_No2, @Str1" _
                                    & "   ,@Str2, @Str3, @Str4, @Str5, @Str6, @Str7, @Str8, @Str9, @Str10) "
            strSQL = strSQL
            With SQLServerCommand

                ' SQLServerCommand is an inherited command object that other statements share.
                ' Clearing it first stops parameters left over from an earlier statement from
                ' staying on the command. Parameters are matched by name, so the order in which
                ' they are added does not matter.
                .Parameters.Clear()
                .Parameters.Add("@Audit_Log_Index", SqlDbType.VarChar).Value = Audit_Log_Index
                .Parameters.Add("@Branch_ID", SqlDbType.Int).Value = Branch_ID
                .Parameters.Add("@Log_Type_ID", SqlDbType.Int).Value = Log_Type_ID
                .Parameters.Add("@Event_Date", SqlDbType.DateTime).Value = Event_Date
                .Parameters.Add("@Description", SqlDbType.VarChar).Value = Description
                .Parameters.Add("@user_index", SqlDbType.VarChar).Value = user_index
                .Parameters.Add("@userName", SqlDbType.VarChar).Value = userName
                .Parameters.Add("@Host_Name", SqlDbType.VarChar).Value = Host_Name
                .Parameters.Add("@Host_IP", SqlDbType.VarChar).Value = Host_IP
                .Parameters.Add("@Ref_No1", SqlDbType.VarChar).Value = Ref_No1
                .Parameters.Add("@Ref_No2", SqlDbType.VarChar).Value = Ref_No2
                .Parameters.Add("@Str1", SqlDbType.VarChar).Value = Str1
                .Parameters.Add("@Str2", SqlDbType.VarChar).Value = Str2
                .Parameters.Add("@Str3", SqlDbType.VarChar).Value = Str3
                .Parameters.Add("@Str4", SqlDbType.VarChar).Value = Str4
                .Parameters.Add("@Str5", SqlDbType.VarChar).Value = Str5
                .Parameters.Add("@Str6", SqlDbType.VarChar).Value = Str6
                .Parameters.Add("@Str7", SqlDbType.VarChar).Value = Str7
                .Parameters.Add("@Str8", SqlDbType.VarChar).Value = Str8
                .Parameters.Add("@Str9", SqlDbType.VarChar).Value = Str9
                .Parameters.Add("@Str10", SqlDbType.VarChar).Value = Str10
                .Parameters.Add("@Document_Index", SqlDbType.VarChar).Value = Document_Index
                .Parameters.Add("@Document_No", SqlDbType.VarChar).Value = Document_No
            End With

            ' These settings configure the same inherited command that was just given its
            ' parameters. The command runs as plain text and returns no rows, and the connection
            ' opens only after everything is set.
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As System.Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
#End Region

#Region "Update information"
    ''' <summary>
    ''' Rewrites an existing audit row identified by Audit_Log_Index, replacing its type with
    ''' penumLog_Type. Document_Index and Document_No are not in the SET list, so they keep the
    ''' values they were inserted with. Unlike Insert, this method takes no new index from the
    ''' counter, so the caller must load or set Audit_Log_Index first.
    ''' </summary>
    Public Sub Update(ByVal penumLog_Type As Log_Type)
        Try
            Log_Type_ID = penumLog_Type
            Dim strSQL As String = "UPDATE Sy_Audit_Log SET "
            strSQL += " Branch_ID = @Branch_ID "
            strSQL += ", Log_Type_ID = @Log_Type_ID"
            strSQL += ", Event_Date = @Event_Date "
            strSQL += ", Description = @Description "
            strSQL += ", user_index = @user_index "
            strSQL += ", userName = @userName "
            strSQL += ", Host_Name = @Host_Name "
            strSQL += ", Host_IP = @Host_IP "
            strSQL += ", Ref_No1 = @Ref_No1 "
            strSQL += ", Ref_No2 = @Ref_No2"
            strSQL += ", Str1 = @Str1"
            strSQL += ", Str2 = @Str2"
            strSQL += ", Str3 = @Str3"
            strSQL += ", Str4 = @Str4"
            strSQL += ", Str5 = @Str5"
            strSQL += ", Str6 = @Str6"
            strSQL += ", Str7 = @Str7"
            strSQL += ", Str8 = @Str8"
            strSQL += ", Str9 = @Str9"
            strSQL += ", Str10 = @Str10"
            ' The code here does not check how many rows were affected. An index that matches no
            ' row runs without affecting anything.
            strSQL += " WHERE Audit_Log_Index = @Audit_Log_Index"

            With SQLServerCommand
                ' Cleared for the same reason as in Insert. The two document parameters are not
                ' added here because the statement does not use them.
                .Parameters.Clear()
                .Parameters.Add("@Audit_Log_Index", SqlDbType.VarChar).Value = Audit_Log_Index
                .Parameters.Add("@Branch_ID", SqlDbType.Int).Value = Branch_ID
                .Parameters.Add("@Log_Type_ID", SqlDbType.Int).Value = Log_Type_ID
                .Parameters.Add("@Event_Date", SqlDbType.DateTime).Value = Event_Date
                .Parameters.Add("@Description", SqlDbType.VarChar).Value = Description
                .Parameters.Add("@user_index", SqlDbType.VarChar).Value = user_index
                .Parameters.Add("@userName", SqlDbType.VarChar).Value = userName
                .Parameters.Add("@Host_Name", SqlDbType.VarChar).Value = Host_Name
                .Parameters.Add("@Host_IP", SqlDbType.VarChar).Value = Host_IP
                .Parameters.Add("@Ref_No1", SqlDbType.VarChar).Value = Ref_No1
                .Parameters.Add("@Ref_No2", SqlDbType.VarChar).Value = Ref_No2
                .Parameters.Add("@Str1", SqlDbType.VarChar).Value = Str1
                .Parameters.Add("@Str2", SqlDbType.VarChar).Value = Str2
                .Parameters.Add("@Str3", SqlDbType.VarChar).Value = Str3
                .Parameters.Add("@Str4", SqlDbType.VarChar).Value = Str4
                .Parameters.Add("@Str5", SqlDbType.VarChar).Value = Str5
                .Parameters.Add("@Str6", SqlDbType.VarChar).Value = Str6
                .Parameters.Add("@Str7", SqlDbType.VarChar).Value = Str7
                .Parameters.Add("@Str8", SqlDbType.VarChar).Value = Str8
                .Parameters.Add("@Str9", SqlDbType.VarChar).Value = Str9
                .Parameters.Add("@Str10", SqlDbType.VarChar).Value = Str10
            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As System.Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
#End Region

End Class
