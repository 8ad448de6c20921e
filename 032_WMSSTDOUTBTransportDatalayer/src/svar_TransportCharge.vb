#Region "Class Name"
'================================================================================
'Class Name	:	svar_TransportCharge
'Class Detail	:	Transport charge rates
'================================================================================
#End Region

Imports WMS_STD_Formula.DBType_SQLServer
Imports System.Data.SqlClient

''' <summary>
''' Holds one row of svar_TransportCharge as private fields with matching properties, and reads,
''' inserts, updates and marks rows deleted through the inherited SQL Server helper.
''' GetAllAsDataTable reads the table directly and skips rows whose status_id is -1.
''' GetTransportCharge runs the spTransportCharge procedure for one customer. Both read methods
''' replace _dataTable, which the DataTable property returns. Insert and Update bind every field as
''' a named parameter, so a caller sets the properties first and then calls one of them. Delete uses
''' only TransportCharge_Index and sets status_id to -1. Insert, Update and Delete all set
''' _dataTable to Nothing when they finish.
''' </summary>
Public Class svar_TransportCharge
    Inherits WMS_STD_Formula.DBType_SQLServer


#Region "Member Variables"

    '================================================================================
    'DECLARE MEMBER
    '================================================================================
    '***********************************************************
    'Purpose	: DataTable
    'Date 		: Thursday, March 02, 2006
    '***********************************************************
    Dim _dataTable As DataTable = New DataTable
    Dim _scalarOutput As String = ""
    ' Member Variable
    Dim _TransportCharge_Index As String = ""
    Dim _Customer_Index As String = ""
    Dim _TransportRegion_Index As String = ""
    Dim _TransportJobType_Index As String = ""
    Dim _Currency_Index As String = ""
    Dim _TransportChargeGroup_Id As Integer = 0
    ''' <summary>
    ''' The rate and minimum fields start at 0, and Insert and Update write 0 for any of them the
    ''' caller leaves unset.
    ''' </summary>
    Dim _RateTransportPerTrip As Double = 0
    Dim _Percent_TransportChargeTopUp As Double = 0

    Dim _Minimum_Drop As Double = 0
    Dim _Minimum_Rate As Double = 0
    Dim _Description As String = ""
    ''' <summary>
    ''' Str1 to Str5 start as "" rather than Nothing, so Insert writes empty strings, not NULL, when
    ''' the caller leaves them unset.
    ''' </summary>
    Dim _Str1 As String = ""
    Dim _Str2 As String = ""
    Dim _Str3 As String = ""
    Dim _Str4 As String = ""
    Dim _Str5 As String = ""
    ''' <summary>
    ''' Flo1 to Flo5 are written as Float parameters and default to 0 in the same way as the rate
    ''' fields.
    ''' </summary>
    Dim _Flo1 As Double = 0
    Dim _Flo2 As Double = 0
    Dim _Flo3 As Double = 0
    Dim _Flo4 As Double = 0
    Dim _Flo5 As Double = 0
    Dim _add_by As String = ""
    ''' <summary>
    ''' Has no initializer, so it holds the default Date of year 1. It must be set before Insert or
    ''' Update, because their SmallDateTime parameter only accepts dates from 1900 through 2079.
    ''' </summary>
    Dim _add_date As Date
    Dim _add_branch As Integer = 0
    Dim _update_by As String = ""
    ''' <summary>
    ''' Now is taken when the object is created, not when it is saved. An object kept for a while
    ''' therefore writes its creation time unless update_date is set again.
    ''' </summary>
    Dim _update_date As Date = Now
    Dim _update_branch As Integer = 0
    ''' <summary>
    ''' Delete writes -1 to this column in the database and GetAllAsDataTable excludes rows with
    ''' that value, but Delete leaves this field unchanged.
    ''' </summary>
    Dim _status_id As Integer = 0
#End Region

#Region "Properties"

    '==========================================================================
    'SET AND GET VALUE
    '==========================================================================
    Public ReadOnly Property DataTable() As DataTable
        '***********************************************************
        'Date 		: Thursday, March 02, 2006
        '***********************************************************
        Get

            ' Holds the last read result. Once Insert, Update or Delete has run, it returns
            ' Nothing until the next read.
            Return _dataTable

        End Get
    End Property
    ''' <summary>
    ''' Return only one value
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        '================================================================================
        'Function Name		: ScalarOutput
        'Function Description	: Return only one value
        '================================================================================
        Get

            Return _scalarOutput

        End Get
    End Property

    ''' <summary>
    ''' Identifies the row that Update and Delete act on, since both filter on it. Insert writes it
    ''' exactly as given, so the caller supplies the value.
    ''' </summary>
    Public Property TransportCharge_Index() As String
        Get
            Return Me._TransportCharge_Index
        End Get
        Set(ByVal Value As String)
            Me._TransportCharge_Index = Value
        End Set
    End Property
    ''' <summary>
    ''' Customer_Index and the other index properties go out as VarChar(13) parameters on Insert and
    ''' Update.
    ''' </summary>
    Public Property Customer_Index() As String
        Get
            Return Me._Customer_Index
        End Get
        Set(ByVal Value As String)
            Me._Customer_Index = Value
        End Set
    End Property
    Public Property TransportRegion_Index() As String
        Get
            Return Me._TransportRegion_Index
        End Get
        Set(ByVal Value As String)
            Me._TransportRegion_Index = Value
        End Set
    End Property
    Public Property TransportJobType_Index() As String
        Get
            Return Me._TransportJobType_Index
        End Get
        Set(ByVal Value As String)
            Me._TransportJobType_Index = Value
        End Set
    End Property
    Public Property Currency_Index() As String
        Get
            Return Me._Currency_Index
        End Get
        Set(ByVal Value As String)
            Me._Currency_Index = Value
        End Set
    End Property
    ''' <summary>
    ''' Written as an Int parameter on Insert and Update.
    ''' </summary>
    Public Property TransportChargeGroup_Id() As Integer
        Get
            Return Me._TransportChargeGroup_Id
        End Get
        Set(ByVal Value As Integer)
            Me._TransportChargeGroup_Id = Value
        End Set
    End Property
    Public Property RateTransportPerTrip() As Double
        Get
            Return Me._RateTransportPerTrip
        End Get
        Set(ByVal Value As Double)
            Me._RateTransportPerTrip = Value
        End Set
    End Property
    Public Property Percent_TransportChargeTopUp() As Double
        Get
            Return Me._Percent_TransportChargeTopUp
        End Get
        Set(ByVal Value As Double)
            Me._Percent_TransportChargeTopUp = Value
        End Set
    End Property
    Public Property Minimum_Drop() As Double
        Get
            Return Me._Minimum_Drop
        End Get
        Set(ByVal Value As Double)
            Me._Minimum_Drop = Value
        End Set
    End Property
    Public Property Minimum_Rate() As Double
        Get
            Return Me._Minimum_Rate
        End Get
        Set(ByVal Value As Double)
            Me._Minimum_Rate = Value
        End Set
    End Property
    ''' <summary>
    ''' Written as NVarChar(500) on Insert and Update.
    ''' </summary>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal Value As String)
            Me._Description = Value
        End Set
    End Property
    Public Property Str1() As String
        Get
            Return Me._Str1
        End Get
        Set(ByVal Value As String)
            Me._Str1 = Value
        End Set
    End Property
    Public Property Str2() As String
        Get
            Return Me._Str2
        End Get
        Set(ByVal Value As String)
            Me._Str2 = Value
        End Set
    End Property
    Public Property Str3() As String
        Get
            Return Me._Str3
        End Get
        Set(ByVal Value As String)
            Me._Str3 = Value
        End Set
    End Property
    Public Property Str4() As String
        Get
            Return Me._Str4
        End Get
        Set(ByVal Value As String)
            Me._Str4 = Value
        End Set
    End Property
    Public Property Str5() As String
        Get
            Return Me._Str5
        End Get
        Set(ByVal Value As String)
            Me._Str5 = Value
        End Set
    End Property
    Public Property Flo1() As Double
        Get
            Return Me._Flo1
        End Get
        Set(ByVal Value As Double)
            Me._Flo1 = Value
        End Set
    End Property
    Public Property Flo2() As Double
        Get
            Return Me._Flo2
        End Get
        Set(ByVal Value As Double)
            Me._Flo2 = Value
        End Set
    End Property
    Public Property Flo3() As Double
        Get
            Return Me._Flo3
        End Get
        Set(ByVal Value As Double)
            Me._Flo3 = Value
        End Set
    End Property
    Public Property Flo4() As Double
        Get
            Return Me._Flo4
        End Get
        Set(ByVal Value As Double)
            Me._Flo4 = Value
        End Set
    End Property
    Public Property Flo5() As Double
        Get
            Return Me._Flo5
        End Get
        Set(ByVal Value As Double)
            Me._Flo5 = Value
        End Set
    End Property
    ''' <summary>
    ''' Update also writes add_by, add_date and add_branch. These must hold the row's stored values,
    ''' or the update replaces them.
    ''' </summary>
    Public Property add_by() As String
        Get
            Return Me._add_by
        End Get
        Set(ByVal Value As String)
            Me._add_by = Value
        End Set
    End Property
    Public Property add_date() As Date
        Get
            Return Me._add_date
        End Get
        Set(ByVal Value As Date)
            Me._add_date = Value
        End Set
    End Property
    Public Property add_branch() As Integer
        Get
            Return Me._add_branch
        End Get
        Set(ByVal Value As Integer)
            Me._add_branch = Value
        End Set
    End Property
    Public Property update_by() As String
        Get
            Return Me._update_by
        End Get
        Set(ByVal Value As String)
            Me._update_by = Value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to the construction time, as set on its field.
    ''' </summary>
    Public Property update_date() As Date
        Get
            Return Me._update_date
        End Get
        Set(ByVal Value As Date)
            Me._update_date = Value
        End Set
    End Property
    Public Property update_branch() As Integer
        Get
            Return Me._update_branch
        End Get
        Set(ByVal Value As Integer)
            Me._update_branch = Value
        End Set
    End Property
    ''' <summary>
    ''' Insert and Update write this value as it stands, so a caller can store -1 directly, and
    ''' GetAllAsDataTable will then skip the row.
    ''' </summary>
    Public Property status_id() As Integer
        Get
            Return Me._status_id
        End Get
        Set(ByVal Value As Integer)
            Me._status_id = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Loads the rows whose status_id is not -1. An empty pstrTransportCharge_Index returns all of
    ''' them, and any other value returns only the rows with that index.
    ''' </summary>
    Public Sub GetAllAsDataTable(ByVal pstrTransportCharge_Index As String)
        'Purpose		: Load transport charges into DataTable
        '========================================================================================
        Dim strSql As String = " "

        Try
            strSql = " SELECT     *"
            strSql &= "  FROM svar_TransportCharge "
            strSql &= "   WHERE    status_id <> -1 "
            ' In VB, comparing a String with "" is also true for Nothing, so a null argument loads
            ' all rows as well.
            If pstrTransportCharge_Index <> "" Then
                ' Each single quote is doubled so the value stays inside the SQL literal; for
                ' example, A'B is sent as 'A''B'.
                strSql &= "   AND    TransportCharge_Index ='" & Replace(pstrTransportCharge_Index, "'", "''") & "'"
            End If

            Me.SetSQLString = strSql
            Me.connectDB()
            ' EXEC_DataAdapter runs the text set by SetSQLString on the connection opened just
            ' before, and GetDataTable then supplies the filled table.
            Me.EXEC_DataAdapter()

            'Assign DataRowCollection into DataTable
            _dataTable = Me.GetDataTable
        Catch exp As Exception
            Throw exp
        Finally
            ' Closes the connection whether or not the query succeeded, and any exception goes on
            ' to the caller.
            disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Runs spTransportCharge with the customer index as its one argument and keeps whatever result
    ''' set the procedure returns in DataTable. Single quotes are doubled in the same way as in
    ''' GetAllAsDataTable.
    ''' </summary>
    Public Sub GetTransportCharge(ByVal pstrCustomer_Index As String)
        'Purpose		: Load the customer's transport charges into DataTable
        '========================================================================================
        Dim strSql As String = " "

        Try
            strSql = " exec dbo.spTransportCharge '" & Replace(pstrCustomer_Index, "'", "''") & "'"

            Me.SetSQLString = strSql
            Me.connectDB()
            Me.EXEC_DataAdapter()

            'Assign DataRowCollection into DataTable
            _dataTable = Me.GetDataTable
        Catch exp As Exception
            Throw exp
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Inserts one row built from all 28 fields, so the caller sets the properties first.
    ''' Parameters and SQL text are prepared before the connection is opened, and the connection is
    ''' closed in Finally.
    ''' </summary>
    Public Sub Insert()

        '================================================================================
        'SUB NAME		: Insert
        'SUB DESCRIPTION	: Add a row into DB.
        '================================================================================
        Dim strSQL As String = " "

        Try
            strSQL = " INSERT INTO svar_TransportCharge(TransportCharge_Index,Customer_Index,TransportRegion_Index,TransportJobType_Index,Currency_Index,TransportChargeGroup_Id,RateTransportPerTrip,Percent_TransportChargeTopUp,Minimum_Drop,Minimum_Rate,Description,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch,update_by,update_date,update_branch,status_id) "
            strSQL &= "      VALUES(@TransportCharge_Index,@Customer_Index,@TransportRegion_Index,@TransportJobType_Index,@Currency_Index,@TransportChargeGroup_Id,@RateTransportPerTrip,@Percent_TransportChargeTopUp,@Minimum_Drop,@Minimum_Rate,@Description,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@status_id)"

            With SQLServerCommand.Parameters
                ' SQLServerCommand is shared with the other methods of the instance, so earlier
                ' parameters are removed before these are bound.
                .Clear()

                .Add("@TransportCharge_Index", SqlDbType.VarChar, 13).Value = _TransportCharge_Index
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                .Add("@TransportRegion_Index", SqlDbType.VarChar, 13).Value = _TransportRegion_Index
                .Add("@TransportJobType_Index", SqlDbType.VarChar, 13).Value = _TransportJobType_Index
                .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _Currency_Index
                ' For fixed-size types such as Int, Float and SmallDateTime, SqlParameter ignores
                ' the size given. Only the VarChar and NVarChar lengths have an effect.
                .Add("@TransportChargeGroup_Id", SqlDbType.Int, 10).Value = _TransportChargeGroup_Id
                .Add("@RateTransportPerTrip", SqlDbType.Float, 15).Value = _RateTransportPerTrip
                .Add("@Percent_TransportChargeTopUp", SqlDbType.Float, 15).Value = _Percent_TransportChargeTopUp
                .Add("@Minimum_Drop", SqlDbType.Float, 15).Value = _Minimum_Drop
                .Add("@Minimum_Rate", SqlDbType.Float, 15).Value = _Minimum_Rate
                ' Description and Str1 to Str5 are NVarChar, so they carry Unicode text, while the
                ' index columns are bound as VarChar.
                .Add("@Description", SqlDbType.NVarChar, 500).Value = _Description
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Add("@Str4", SqlDbType.NVarChar, 2000).Value = _Str4
                .Add("@Str5", SqlDbType.NVarChar, 2000).Value = _Str5
                .Add("@Flo1", SqlDbType.Float, 15).Value = _Flo1
                .Add("@Flo2", SqlDbType.Float, 15).Value = _Flo2
                .Add("@Flo3", SqlDbType.Float, 15).Value = _Flo3
                .Add("@Flo4", SqlDbType.Float, 15).Value = _Flo4
                .Add("@Flo5", SqlDbType.Float, 15).Value = _Flo5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                ' SmallDateTime keeps time only to the minute, so the seconds of add_date and
                ' update_date are rounded.
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Add("@status_id", SqlDbType.Int, 10).Value = _status_id
            End With

            'Call SQLServer Function
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.SQLStatement
            Me.SetEXEC_TYPE = EXEC.NonQuery

            Me.connectDB()
            Me.EXEC_Command()

        Catch exp As Exception
            Throw exp
        Finally
            ' Runs whether the insert succeeds or fails, so DataTable returns Nothing afterwards
            ' until the next read.
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites every column of the row whose TransportCharge_Index equals the field, including
    ''' the add_ columns, with the current field values. The same parameter feeds both SET and
    ''' WHERE, so this method cannot change a row's index.
    ''' </summary>
    Public Sub Update()

        '================================================================================
        'SUB NAME		: Update
        'SUB DESCRIPTION	: modify an row in database.
        '================================================================================
        Dim strSQL As String = " "

        Try
            strSQL = " UPDATE svar_TransportCharge SET TransportCharge_Index=@TransportCharge_Index,"
            strSQL &= "     Customer_Index=@Customer_Index,"
            strSQL &= "     TransportRegion_Index=@TransportRegion_Index,"
            strSQL &= "     TransportJobType_Index=@TransportJobType_Index,"
            strSQL &= "     Currency_Index=@Currency_Index,"
            strSQL &= "     TransportChargeGroup_Id=@TransportChargeGroup_Id,"
            strSQL &= "     RateTransportPerTrip=@RateTransportPerTrip,"
            strSQL &= "     Percent_TransportChargeTopUp=@Percent_TransportChargeTopUp,"
            strSQL &= "Minimum_Drop=@Minimum_Drop,"
            strSQL &= "Minimum_Rate=@Minimum_Rate,"
            strSQL &= "     Description=@Description,"
            strSQL &= "     Str1=@Str1,"
            strSQL &= "     Str2=@Str2,"
            strSQL &= "     Str3=@Str3,"
            strSQL &= "     Str4=@Str4,"
            strSQL &= "     Str5=@Str5,"
            strSQL &= "     Flo1=@Flo1,"
            strSQL &= "     Flo2=@Flo2,"
            strSQL &= "     Flo3=@Flo3,"
            strSQL &= "     Flo4=@Flo4,"
            strSQL &= "     Flo5=@Flo5,"
            strSQL &= "     add_by=@add_by,"
            strSQL &= "     add_date=@add_date,"
            strSQL &= "     add_branch=@add_branch,"
            strSQL &= "     update_by=@update_by,"
            strSQL &= "     update_date=@update_date,"
            strSQL &= "     update_branch=@update_branch,"
            strSQL &= "     status_id=@status_id       "
            ' SET and WHERE share the single @TransportCharge_Index parameter, so one bound value
            ' serves both.
            strSQL &= "     WHERE          TransportCharge_Index = @TransportCharge_Index"

            With SQLServerCommand.Parameters
                .Clear()

                ' This parameter list matches the one in Insert, so a column added to or removed
                ' from the table has to be handled in both methods.
                .Add("@TransportCharge_Index", SqlDbType.VarChar, 13).Value = _TransportCharge_Index
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                .Add("@TransportRegion_Index", SqlDbType.VarChar, 13).Value = _TransportRegion_Index
                .Add("@TransportJobType_Index", SqlDbType.VarChar, 13).Value = _TransportJobType_Index
                .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _Currency_Index
                .Add("@TransportChargeGroup_Id", SqlDbType.Int, 10).Value = _TransportChargeGroup_Id
                .Add("@RateTransportPerTrip", SqlDbType.Float, 15).Value = _RateTransportPerTrip
                .Add("@Percent_TransportChargeTopUp", SqlDbType.Float, 15).Value = _Percent_TransportChargeTopUp
                .Add("@Minimum_Drop", SqlDbType.Float, 15).Value = _Minimum_Drop
                .Add("@Minimum_Rate", SqlDbType.Float, 15).Value = _Minimum_Rate
                .Add("@Description", SqlDbType.NVarChar, 500).Value = _Description
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Add("@Str4", SqlDbType.NVarChar, 2000).Value = _Str4
                .Add("@Str5", SqlDbType.NVarChar, 2000).Value = _Str5
                .Add("@Flo1", SqlDbType.Float, 15).Value = _Flo1
                .Add("@Flo2", SqlDbType.Float, 15).Value = _Flo2
                .Add("@Flo3", SqlDbType.Float, 15).Value = _Flo3
                .Add("@Flo4", SqlDbType.Float, 15).Value = _Flo4
                .Add("@Flo5", SqlDbType.Float, 15).Value = _Flo5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Add("@status_id", SqlDbType.Int, 10).Value = _status_id
            End With

            'Call SQLServer Function
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.SQLStatement
            Me.SetEXEC_TYPE = EXEC.NonQuery

            Me.connectDB()
            Me.EXEC_Command()

        Catch exp As Exception
            Throw exp
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Marks the row as deleted by setting Status_Id to -1 rather than removing it, so
    ''' GetAllAsDataTable then leaves it out. Only _TransportCharge_Index is used, with quotes
    ''' doubled as in GetAllAsDataTable, and an index that matches no row changes nothing.
    ''' </summary>
    Public Sub Delete()

        '================================================================================
        'SUB NAME		: Delete
        'SUB DESCRIPTION	: Delete a row into DB.
        '================================================================================
        Dim strSQL As String = ""

        Try
            ' + and & both concatenate here, because every operand is a String.
            strSQL = " UPDATE svar_TransportCharge SET Status_Id=-1 WHERE TransportCharge_Index='" + Replace(_TransportCharge_Index, "'", "''") & "'"

            'Call SQLServer Function
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.SQLStatement
            Me.SetEXEC_TYPE = EXEC.NonQuery

            Me.connectDB()
            Me.EXEC_Command()

        Catch exp As Exception
            Throw exp
        Finally
            ' As in Insert and Update, DataTable returns Nothing after this call until the next
            ' read.
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub

End Class
