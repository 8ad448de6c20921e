' Reads and writes rows of the svar_ServiceFee table through the SQL Server helper inherited from
' DBType_SQLServer. Callers fill the public properties, which mirror the table's columns, then
' call Insert or Update to send all of them as typed parameters, or set ServiceFee_Index and call
' Delete to mark that row with status_id -1. The two query methods put their result in the shared
' DataTable property, which the write methods reset to Nothing when they finish. Every database
' method runs in the same order: set the SQL text, connect, execute, and disconnect in a Finally
' block.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports WMS_STD_Formula

''' <summary>
''' Holds one service fee row in its fields and runs every statement through base class members
''' (SetSQLString, connectDB, EXEC_DataAdapter, GetDataTable, EXEC_Command, SQLServerCommand,
''' disconnectDB) rather than opening its own connection.
''' </summary>
Public Class svar_ServiceFee
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "Field Member"
    ''' <summary>
    ''' Starts as an empty table so DataTable returns an object before any query has run; the two
    ''' query methods replace it with their results, and Insert, Update and Delete set it to Nothing
    ''' on exit, so code reading DataTable after a write must check for Nothing.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String
    Private _ServiceFee_Index As String
    Private _Customer_Index As String
    Private _ProductType_Index As String
    Private _ServiceGroup_Id As Integer
    Private _ServiceFee_Code As String
    Private _Description As String
    Private _Rate As Double
    Private _ServiceFee_Unit_Index As String
    ''' <summary>
    ''' Kept apart from ServiceFee_Unit_Index: Insert and Update write both columns, and
    ''' getUpdateServiceFee returns this manual value alongside the unit description joined through
    ''' ServiceFee_Unit_Index.
    ''' </summary>
    Private _ServiceFee_Unit_Manaul As String
    Private _Currency_Index As String
    Private _Str1 As String
    Private _Str2 As String
    Private _Str3 As String
    Private _Str4 As String
    Private _Str5 As String
    Private _Flo1 As Double
    Private _Flo2 As Double
    Private _Flo3 As Double
    Private _Flo4 As Double
    Private _Flo5 As Double
    Private _add_by As String
    ''' <summary>
    ''' add_date and update_date are sent as SmallDateTime, which covers only 1900-01-01 through
    ''' 2079-06-06 and stores to the minute, so an unset DateTime (year 1) is out of range and the
    ''' insert or update fails; set both before writing.
    ''' </summary>
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer
    ''' <summary>
    ''' A status_id of 0 marks a live row: GetAllAsDataTable returns only rows with 0, and Delete
    ''' sets the column to -1 instead of removing the row.
    ''' </summary>
    Private _status_id As Integer
    Private objStatus As enuOperation_Type

    ''' <summary>
    ''' Unlike the other string fields, which start as Nothing, this one starts as an empty string.
    ''' </summary>
    Private _Customer_Shipping_Index As String = ""
#End Region

#Region " Property Member"
    ''' <summary>
    ''' Returns the field itself, so changes made to the returned table stay visible through later
    ''' reads until the next query or write replaces the field.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return Me._dataTable
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            Return Me._scalarOutput
        End Get
    End Property

    ''' <summary>
    ''' ServiceFee_Index is the row key: Update matches on it in its WHERE clause and Delete builds
    ''' its WHERE clause from it; both write methods send it as VarChar of size 13.
    ''' </summary>
    Public Property ServiceFee_Index() As String
        Get
            Return _ServiceFee_Index
        End Get
        Set(ByVal Value As String)
            _ServiceFee_Index = Value
        End Set
    End Property

    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property

    Public Property ProductType_Index() As String
        Get
            Return _ProductType_Index
        End Get
        Set(ByVal Value As String)
            _ProductType_Index = Value
        End Set
    End Property

    Public Property ServiceGroup_Id() As Integer
        Get
            Return _ServiceGroup_Id
        End Get
        Set(ByVal Value As Integer)
            _ServiceGroup_Id = Value
        End Set
    End Property

    Public Property ServiceFee_Code() As String
        Get
            Return _ServiceFee_Code
        End Get
        Set(ByVal Value As String)
            _ServiceFee_Code = Value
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

    Public Property Rate() As Double
        Get
            Return _Rate
        End Get
        Set(ByVal Value As Double)
            _Rate = Value
        End Set
    End Property

    Public Property ServiceFee_Unit_Index() As String
        Get
            Return _ServiceFee_Unit_Index
        End Get
        Set(ByVal Value As String)
            _ServiceFee_Unit_Index = Value
        End Set
    End Property

    Public Property Currency_Index() As String
        Get
            Return _Currency_Index
        End Get
        Set(ByVal Value As String)
            _Currency_Index = Value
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

    Public Property Flo1() As Double
        Get
            Return _Flo1
        End Get
        Set(ByVal Value As Double)
            _Flo1 = Value
        End Set
    End Property

    Public Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal Value As Double)
            _Flo2 = Value
        End Set
    End Property

    Public Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal Value As Double)
            _Flo3 = Value
        End Set
    End Property

    Public Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal Value As Double)
            _Flo4 = Value
        End Set
    End Property

    Public Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal Value As Double)
            _Flo5 = Value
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

    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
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

    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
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

    Public Property ServiceFee_Unit_Manaul() As String
        Get
            Return _ServiceFee_Unit_Manaul
        End Get
        Set(ByVal Value As String)
            _ServiceFee_Unit_Manaul = Value
        End Set
    End Property

    Public Property Customer_Shipping_Index() As String
        Get
            Return _Customer_Shipping_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Shipping_Index = Value
        End Set
    End Property
#End Region

#Region "Method Member"


    ''' <summary>
    ''' Leaves objStatus at its default value, which is ADDNEW because that member is 0.
    ''' </summary>
    Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Stores the given operation type in objStatus after the base constructor has run.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New()
        Me.objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Loads all columns of every service fee row whose status_id is 0 into DataTable, so rows
    ''' marked by Delete (status_id -1) are left out.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim cmdTxt As String = " "
        Try
            cmdTxt = " SELECT     *  FROM svar_ServiceFee  WHERE    status_id = 0 "
            '--------------------------------------------------------------------------------
            Me.SetSQLString = cmdTxt
            ' The SQL text is set before connecting and executing, since EXEC_DataAdapter runs the
            ' statement given through SetSQLString.
            Me.connectDB()
            'execute the sql statement
            Me.EXEC_DataAdapter()
            'get the datatable from the objectds
            Me._dataTable = Me.GetDataTable()
            ''--------------------------------------------------------------------------------
        Catch ex As Exception
            '-------------------------------------------------------------------------------
            'throw the exception
            '-------------------------------------------------------------------------------
            Throw ex
        Finally
            ' Placed in Finally so the disconnect is reached both on success and after the
            ' exception has been rethrown.
            Me.disconnectDB()
            ''--------------------------------------------------------------------------------
        End Try
    End Sub

    ''' <summary>
    ''' Returns, in DataTable, the fee rows for one customer and product type, joined to names and
    ''' descriptions from ms_Customer, svms_ServiceFee_Unit and ms_ProductType. Unlike
    ''' GetAllAsDataTable it has no status_id filter, so rows marked deleted are returned as well.
    ''' The arguments shadow the Customer_Index and ProductType_Index properties, so the filter uses
    ''' the arguments, not the fields.
    ''' </summary>
    Public Sub getUpdateServiceFee(ByVal Customer_Index As String, ByVal ProductType_Index As String)
        Dim sql_str As StringBuilder
        Dim cmdTxt As String = " "
        sql_str = New StringBuilder
        Try
            ' The aliases Unit, Unit_Index and ProductType become the column names of the
            ' resulting table, so code reading those columns depends on them.
            sql_str.Append(" SELECT     svar_ServiceFee.ServiceFee_Index, svar_ServiceFee.ServiceFee_Code, svar_ServiceFee.Customer_Index,")
            sql_str.Append("              svar_ServiceFee.ProductType_Index, svar_ServiceFee.ServiceGroup_Id, svar_ServiceFee.Description, svar_ServiceFee.Rate, ")
            sql_str.Append("              svar_ServiceFee.ServiceFee_Unit_Manaul, svar_ServiceFee.Currency_Index, ms_Customer.Customer_Name, ")
            sql_str.Append("             svms_ServiceFee_Unit.Description AS Unit, svms_ServiceFee_Unit.ServiceFee_Unit_Index AS Unit_Index, ")
            sql_str.Append("              ms_ProductType.Description AS ProductType")
            sql_str.Append(" FROM         svar_ServiceFee INNER JOIN")
            ' The INNER JOIN drops fees whose ProductType_Index has no ms_ProductType row; the
            ' LEFT JOIN to the unit table keeps fees with no matching unit, giving NULL in Unit
            ' and Unit_Index.
            sql_str.Append("              ms_ProductType ON svar_ServiceFee.ProductType_Index = ms_ProductType.ProductType_Index LEFT OUTER JOIN")
            sql_str.Append("              svms_ServiceFee_Unit ON svar_ServiceFee.ServiceFee_Unit_Index = svms_ServiceFee_Unit.ServiceFee_Unit_Index LEFT OUTER JOIN")
            sql_str.Append("              ms_Customer ON svar_ServiceFee.Customer_Index = ms_Customer.Customer_Index")
            ' Each single quote in an argument is doubled so it stays inside the string literal,
            ' e.g. O'B becomes 'O''B'. A Nothing argument comes back from Replace as Nothing and
            ' concatenates to an empty literal ''. Because the filter is on
            ' ms_Customer.Customer_Index, a fee whose customer has no ms_Customer row is excluded
            ' even though that join is an outer join.
            sql_str.Append(" WHERE        ms_Customer.Customer_Index='" & Replace(Customer_Index, "'", "''") & "' AND " & _
                                          "svar_ServiceFee.ProductType_Index = '" & Replace(ProductType_Index, "'", "''") & "'")
            '--------------------------------------------------------------------------------
            cmdTxt = sql_str.ToString
            '--------------------------------------------------------------------------------
            Me.SetSQLString() = sql_str.ToString
            ' If connecting or filling throws, the Catch rethrows and Finally still disconnects,
            ' and _dataTable keeps whatever the previous query left in it.
            Me.connectDB()
            'execute the sql statement
            Me.EXEC_DataAdapter()
            'get the datatable from the objectds
            Me._dataTable = Me.GetDataTable()
            ''--------------------------------------------------------------------------------
        Catch ex As Exception
            '-------------------------------------------------------------------------------
            'throw the exception
            '-------------------------------------------------------------------------------
            Throw ex
        Finally
            Me.disconnectDB()
            ''--------------------------------------------------------------------------------
        End Try
    End Sub

    ''' <summary>
    ''' Writes a new row from all 27 field values as typed parameters, so quotes in text need no
    ''' doubling here. The caller must set ServiceFee_Index, because the statement inserts it
    ''' explicitly along with every other column.
    ''' </summary>
    Public Sub Insert()
        Dim cmdTxt As String = " "
        Try
            cmdTxt = " INSERT INTO svar_ServiceFee(ServiceFee_Index,Customer_Index,ProductType_Index,ServiceGroup_Id,ServiceFee_Code,Description,Rate,ServiceFee_Unit_Index,ServiceFee_Unit_Manaul,Currency_Index,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch,update_by,update_date,update_branch,status_id)   " & _
                        "    VALUES(@ServiceFee_Index,@Customer_Index,@ProductType_Index,@ServiceGroup_Id,@ServiceFee_Code,@Description,@Rate,@ServiceFee_Unit_Index,@ServiceFee_Unit_Manaul,@Currency_Index,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@status_id)"
            '--------------------------------------------------------------------------------
            With SQLServerCommand.Parameters
                ' The command object comes from the base class and is used again on each call, so
                ' parameters left from an earlier Insert or Update are cleared before this set is
                ' added.
                .Clear()
                ' For the VarChar and NVarChar parameters the size caps what is sent: SqlClient
                ' cuts a longer string to that length, so an index longer than 13 characters is
                ' truncated rather than rejected.
                Dim sqlPramServiceFee_Index As SqlParameter = New SqlParameter("@ServiceFee_Index", SqlDbType.VarChar, 13)
                sqlPramServiceFee_Index.Value = Me._ServiceFee_Index
                .Add(sqlPramServiceFee_Index)

                Dim sqlPramCustomer_Index As SqlParameter = New SqlParameter("@Customer_Index", SqlDbType.VarChar, 13)
                sqlPramCustomer_Index.Value = Me._Customer_Index
                .Add(sqlPramCustomer_Index)

                Dim sqlPramProductType_Index As SqlParameter = New SqlParameter("@ProductType_Index", SqlDbType.VarChar, 13)
                sqlPramProductType_Index.Value = Me._ProductType_Index
                .Add(sqlPramProductType_Index)

                ' For fixed-size types such as Int, Float and SmallDateTime the size argument has
                ' no effect; the type alone decides how the value is sent.
                Dim sqlPramServiceGroup_Id As SqlParameter = New SqlParameter("@ServiceGroup_Id", SqlDbType.Int, 10)
                sqlPramServiceGroup_Id.Value = Me._ServiceGroup_Id
                .Add(sqlPramServiceGroup_Id)

                Dim sqlPramServiceFee_Code As SqlParameter = New SqlParameter("@ServiceFee_Code", SqlDbType.VarChar, 50)
                sqlPramServiceFee_Code.Value = Me._ServiceFee_Code
                .Add(sqlPramServiceFee_Code)

                Dim sqlPramDescription As SqlParameter = New SqlParameter("@Description", SqlDbType.VarChar, 1000)
                sqlPramDescription.Value = Me._Description
                .Add(sqlPramDescription)

                ' Rate and the Flo fields go out as SQL float, which matches Double without
                ' conversion.
                Dim sqlPramRate As SqlParameter = New SqlParameter("@Rate", SqlDbType.Float, 15)
                sqlPramRate.Value = Me._Rate
                .Add(sqlPramRate)

                Dim sqlPramServiceFee_Unit_Index As SqlParameter = New SqlParameter("@ServiceFee_Unit_Index", SqlDbType.VarChar, 13)
                sqlPramServiceFee_Unit_Index.Value = Me._ServiceFee_Unit_Index
                .Add(sqlPramServiceFee_Unit_Index)

                ' ServiceFee_Unit_Manaul and the Str fields use NVarChar and so carry Unicode
                ' text, while the index, code, description and user name fields use VarChar and
                ' are sent as non-Unicode text.
                Dim sqlPramServiceFee_Unit_Manaul As SqlParameter = New SqlParameter("@ServiceFee_Unit_Manaul", SqlDbType.NVarChar, 50)
                sqlPramServiceFee_Unit_Manaul.Value = Me._ServiceFee_Unit_Manaul
                .Add(sqlPramServiceFee_Unit_Manaul)

                Dim sqlPramCurrency_Index As SqlParameter = New SqlParameter("@Currency_Index", SqlDbType.VarChar, 13)
                sqlPramCurrency_Index.Value = Me._Currency_Index
                .Add(sqlPramCurrency_Index)

                Dim sqlPramStr1 As SqlParameter = New SqlParameter("@Str1", SqlDbType.NVarChar, 100)
                sqlPramStr1.Value = Me._Str1
                .Add(sqlPramStr1)

                Dim sqlPramStr2 As SqlParameter = New SqlParameter("@Str2", SqlDbType.NVarChar, 100)
                sqlPramStr2.Value = Me._Str2
                .Add(sqlPramStr2)

                Dim sqlPramStr3 As SqlParameter = New SqlParameter("@Str3", SqlDbType.NVarChar, 100)
                sqlPramStr3.Value = Me._Str3
                .Add(sqlPramStr3)

                Dim sqlPramStr4 As SqlParameter = New SqlParameter("@Str4", SqlDbType.NVarChar, 2000)
                sqlPramStr4.Value = Me._Str4
                .Add(sqlPramStr4)

                Dim sqlPramStr5 As SqlParameter = New SqlParameter("@Str5", SqlDbType.NVarChar, 2000)
                sqlPramStr5.Value = Me._Str5
                .Add(sqlPramStr5)

                Dim sqlPramFlo1 As SqlParameter = New SqlParameter("@Flo1", SqlDbType.Float, 15)
                sqlPramFlo1.Value = Me._Flo1
                .Add(sqlPramFlo1)

                Dim sqlPramFlo2 As SqlParameter = New SqlParameter("@Flo2", SqlDbType.Float, 15)
                sqlPramFlo2.Value = Me._Flo2
                .Add(sqlPramFlo2)

                Dim sqlPramFlo3 As SqlParameter = New SqlParameter("@Flo3", SqlDbType.Float, 15)
                sqlPramFlo3.Value = Me._Flo3
                .Add(sqlPramFlo3)

                Dim sqlPramFlo4 As SqlParameter = New SqlParameter("@Flo4", SqlDbType.Float, 15)
                sqlPramFlo4.Value = Me._Flo4
                .Add(sqlPramFlo4)

                Dim sqlPramFlo5 As SqlParameter = New SqlParameter("@Flo5", SqlDbType.Float, 15)
                sqlPramFlo5.Value = Me._Flo5
                .Add(sqlPramFlo5)

                Dim sqlPramadd_by As SqlParameter = New SqlParameter("@add_by", SqlDbType.VarChar, 50)
                sqlPramadd_by.Value = Me._add_by
                .Add(sqlPramadd_by)

                Dim sqlPramadd_date As SqlParameter = New SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)
                sqlPramadd_date.Value = Me._add_date
                .Add(sqlPramadd_date)

                Dim sqlPramadd_branch As SqlParameter = New SqlParameter("@add_branch", SqlDbType.Int, 10)
                sqlPramadd_branch.Value = Me._add_branch
                .Add(sqlPramadd_branch)

                Dim sqlPramupdate_by As SqlParameter = New SqlParameter("@update_by", SqlDbType.VarChar, 50)
                sqlPramupdate_by.Value = Me._update_by
                .Add(sqlPramupdate_by)

                Dim sqlPramupdate_date As SqlParameter = New SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)
                sqlPramupdate_date.Value = Me._update_date
                .Add(sqlPramupdate_date)

                Dim sqlPramupdate_branch As SqlParameter = New SqlParameter("@update_branch", SqlDbType.Int, 10)
                sqlPramupdate_branch.Value = Me._update_branch
                .Add(sqlPramupdate_branch)

                Dim sqlPramstatus_id As SqlParameter = New SqlParameter("@status_id", SqlDbType.Int, 10)
                sqlPramstatus_id.Value = Me._status_id
                .Add(sqlPramstatus_id)

            End With
            '--------------------------------------------------------------------------------
            Me.SetSQLString() = cmdTxt
            ' Text command type runs the statement as written, with each @ name in it bound to the
            ' parameter of that name added above.
            Me.SetCommandType() = enuCommandType.Text
            Me.SetEXEC_TYPE() = EXEC.COMMAND
            ' Connecting comes only after the parameters and settings are in place, so an
            ' exception while building parameters never opens a connection.
            Me.connectDB()
            Me.EXEC_Command()
            ''--------------------------------------------------------------------------------
        Catch ex As Exception
            '-------------------------------------------------------------------------------
            'throw the exception
            '-------------------------------------------------------------------------------
            Throw ex
        Finally
            '-------------------------------------------------------------------------------
            'always set the datatable to rothing before exiting
            '-------------------------------------------------------------------------------
            Me._dataTable = Nothing
            ' Runs after DataTable has been cleared, whether the insert succeeded or threw, so
            ' even a failed insert leaves DataTable as Nothing.
            Me.disconnectDB()
            ''--------------------------------------------------------------------------------
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites every column of the row matching ServiceFee_Index from this instance's fields,
    ''' including add_by, add_date and add_branch, so fields not loaded from the stored row are
    ''' written with their defaults (0, Nothing or the default DateTime). If no row has that index
    ''' the statement itself changes nothing.
    ''' </summary>
    Public Sub Update()
        Dim cmdTxt As String = " "
        Try
            ' @ServiceFee_Index appears in both SET and WHERE and one parameter feeds both, so the
            ' key is written back unchanged and cannot be altered through this method.
            cmdTxt = " UPDATE svar_ServiceFee SET ServiceFee_Index=@ServiceFee_Index, " & _
                "    Customer_Index=@Customer_Index, " & _
                "    ProductType_Index=@ProductType_Index, " & _
                "    ServiceGroup_Id=@ServiceGroup_Id, " & _
                "    ServiceFee_Code=@ServiceFee_Code, " & _
                "    Description=@Description, " & _
                "    Rate=@Rate, " & _
                "    ServiceFee_Unit_Index=@ServiceFee_Unit_Index, " & _
                "    ServiceFee_Unit_Manaul=@ServiceFee_Unit_Manaul, " & _
                "    Currency_Index=@Currency_Index, " & _
                "    Str1=@Str1, " & _
                "    Str2=@Str2, " & _
                "    Str3=@Str3, " & _
                "    Str4=@Str4, " & _
                "    Str5=@Str5, " & _
                "    Flo1=@Flo1, " & _
                "    Flo2=@Flo2, " & _
                "    Flo3=@Flo3, " & _
                "    Flo4=@Flo4, " & _
                "    Flo5=@Flo5, " & _
                "    add_by=@add_by, " & _
                "    add_date=@add_date, " & _
                "    add_branch=@add_branch, " & _
                "    update_by=@update_by, " & _
                "    update_date=@update_date, " & _
                "    update_branch=@update_branch, " & _
                "    status_id=@status_id        " & _
                "    WHERE          ServiceFee_Index = @ServiceFee_Index"
            '--------------------------------------------------------------------------------
            With SQLServerCommand.Parameters
                ' Same parameter list and sizes as Insert; both lists must stay in step with the
                ' column lists of their statements, since each @ name in the text needs a
                ' parameter of that name.
                .Clear()
                ' Only one parameter named @ServiceFee_Index is added even though the statement
                ' uses it twice; SQL Server binds both occurrences to it.
                Dim sqlPramServiceFee_Index As SqlParameter = New SqlParameter("@ServiceFee_Index", SqlDbType.VarChar, 13)
                sqlPramServiceFee_Index.Value = Me._ServiceFee_Index
                .Add(sqlPramServiceFee_Index)

                Dim sqlPramCustomer_Index As SqlParameter = New SqlParameter("@Customer_Index", SqlDbType.VarChar, 13)
                sqlPramCustomer_Index.Value = Me._Customer_Index
                .Add(sqlPramCustomer_Index)

                Dim sqlPramProductType_Index As SqlParameter = New SqlParameter("@ProductType_Index", SqlDbType.VarChar, 13)
                sqlPramProductType_Index.Value = Me._ProductType_Index
                .Add(sqlPramProductType_Index)

                Dim sqlPramServiceGroup_Id As SqlParameter = New SqlParameter("@ServiceGroup_Id", SqlDbType.Int, 10)
                sqlPramServiceGroup_Id.Value = Me._ServiceGroup_Id
                .Add(sqlPramServiceGroup_Id)

                Dim sqlPramServiceFee_Code As SqlParameter = New SqlParameter("@ServiceFee_Code", SqlDbType.VarChar, 50)
                sqlPramServiceFee_Code.Value = Me._ServiceFee_Code
                .Add(sqlPramServiceFee_Code)

                Dim sqlPramDescription As SqlParameter = New SqlParameter("@Description", SqlDbType.VarChar, 1000)
                sqlPramDescription.Value = Me._Description
                .Add(sqlPramDescription)

                Dim sqlPramRate As SqlParameter = New SqlParameter("@Rate", SqlDbType.Float, 15)
                sqlPramRate.Value = Me._Rate
                .Add(sqlPramRate)

                Dim sqlPramServiceFee_Unit_Index As SqlParameter = New SqlParameter("@ServiceFee_Unit_Index", SqlDbType.VarChar, 13)
                sqlPramServiceFee_Unit_Index.Value = Me._ServiceFee_Unit_Index
                .Add(sqlPramServiceFee_Unit_Index)

                Dim sqlPramServiceFee_Unit_Manaul As SqlParameter = New SqlParameter("@ServiceFee_Unit_Manaul", SqlDbType.NVarChar, 50)
                sqlPramServiceFee_Unit_Manaul.Value = Me._ServiceFee_Unit_Manaul
                .Add(sqlPramServiceFee_Unit_Manaul)

                Dim sqlPramCurrency_Index As SqlParameter = New SqlParameter("@Currency_Index", SqlDbType.VarChar, 13)
                sqlPramCurrency_Index.Value = Me._Currency_Index
                .Add(sqlPramCurrency_Index)

                Dim sqlPramStr1 As SqlParameter = New SqlParameter("@Str1", SqlDbType.NVarChar, 100)
                sqlPramStr1.Value = Me._Str1
                .Add(sqlPramStr1)

                Dim sqlPramStr2 As SqlParameter = New SqlParameter("@Str2", SqlDbType.NVarChar, 100)
                sqlPramStr2.Value = Me._Str2
                .Add(sqlPramStr2)

                Dim sqlPramStr3 As SqlParameter = New SqlParameter("@Str3", SqlDbType.NVarChar, 100)
                sqlPramStr3.Value = Me._Str3
                .Add(sqlPramStr3)

                Dim sqlPramStr4 As SqlParameter = New SqlParameter("@Str4", SqlDbType.NVarChar, 2000)
                sqlPramStr4.Value = Me._Str4
                .Add(sqlPramStr4)

                Dim sqlPramStr5 As SqlParameter = New SqlParameter("@Str5", SqlDbType.NVarChar, 2000)
                sqlPramStr5.Value = Me._Str5
                .Add(sqlPramStr5)

                Dim sqlPramFlo1 As SqlParameter = New SqlParameter("@Flo1", SqlDbType.Float, 15)
                sqlPramFlo1.Value = Me._Flo1
                .Add(sqlPramFlo1)

                Dim sqlPramFlo2 As SqlParameter = New SqlParameter("@Flo2", SqlDbType.Float, 15)
                sqlPramFlo2.Value = Me._Flo2
                .Add(sqlPramFlo2)

                Dim sqlPramFlo3 As SqlParameter = New SqlParameter("@Flo3", SqlDbType.Float, 15)
                sqlPramFlo3.Value = Me._Flo3
                .Add(sqlPramFlo3)

                Dim sqlPramFlo4 As SqlParameter = New SqlParameter("@Flo4", SqlDbType.Float, 15)
                sqlPramFlo4.Value = Me._Flo4
                .Add(sqlPramFlo4)

                Dim sqlPramFlo5 As SqlParameter = New SqlParameter("@Flo5", SqlDbType.Float, 15)
                sqlPramFlo5.Value = Me._Flo5
                .Add(sqlPramFlo5)

                Dim sqlPramadd_by As SqlParameter = New SqlParameter("@add_by", SqlDbType.VarChar, 50)
                sqlPramadd_by.Value = Me._add_by
                .Add(sqlPramadd_by)

                Dim sqlPramadd_date As SqlParameter = New SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)
                sqlPramadd_date.Value = Me._add_date
                .Add(sqlPramadd_date)

                Dim sqlPramadd_branch As SqlParameter = New SqlParameter("@add_branch", SqlDbType.Int, 10)
                sqlPramadd_branch.Value = Me._add_branch
                .Add(sqlPramadd_branch)

                Dim sqlPramupdate_by As SqlParameter = New SqlParameter("@update_by", SqlDbType.VarChar, 50)
                sqlPramupdate_by.Value = Me._update_by
                .Add(sqlPramupdate_by)

                Dim sqlPramupdate_date As SqlParameter = New SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)
                sqlPramupdate_date.Value = Me._update_date
                .Add(sqlPramupdate_date)

                Dim sqlPramupdate_branch As SqlParameter = New SqlParameter("@update_branch", SqlDbType.Int, 10)
                sqlPramupdate_branch.Value = Me._update_branch
                .Add(sqlPramupdate_branch)

                Dim sqlPramstatus_id As SqlParameter = New SqlParameter("@status_id", SqlDbType.Int, 10)
                sqlPramstatus_id.Value = Me._status_id
                .Add(sqlPramstatus_id)

            End With
            '--------------------------------------------------------------------------------
            Me.SetSQLString() = cmdTxt
            Me.SetCommandType() = enuCommandType.Text
            Me.SetEXEC_TYPE() = EXEC.COMMAND
            Me.connectDB()
            Me.EXEC_Command()
            ''--------------------------------------------------------------------------------
        Catch ex As Exception
            '-------------------------------------------------------------------------------
            'throw the exception
            '-------------------------------------------------------------------------------
            Throw ex
        Finally
            '-------------------------------------------------------------------------------
            'always set the datatable to rothing before exiting
            '-------------------------------------------------------------------------------
            Me._dataTable = Nothing
            Me.disconnectDB()
            ''--------------------------------------------------------------------------------
        End Try
    End Sub

    ''' <summary>
    ''' Marks the row given by ServiceFee_Index as deleted by setting Status_Id to -1 instead of
    ''' removing it, so GetAllAsDataTable stops returning it while getUpdateServiceFee still does.
    ''' The key goes into the text with its quotes doubled, e.g. A'1 becomes 'A''1'.
    ''' </summary>
    Public Sub Delete()
        Dim cmdTxt As String = ""
        Try
            '--------------------------------------------------------------------------------
            cmdTxt = " UPDATE svar_ServiceFee SET Status_Id=-1 WHERE ServiceFee_Index='" & Replace(_ServiceFee_Index, "'", "''") & "'"
            '--------------------------------------------------------------------------------
            Me.SetSQLString() = cmdTxt
            Me.SetCommandType() = enuCommandType.Text
            Me.SetEXEC_TYPE() = EXEC.COMMAND
            ' Only Status_Id changes; every other column, including update_by and update_date,
            ' keeps its stored value.
            Me.connectDB()
            Me.EXEC_Command()
            ''--------------------------------------------------------------------------------
        Catch ex As Exception
            '-------------------------------------------------------------------------------
            'throw the exception
            '-------------------------------------------------------------------------------
            Throw ex
        Finally
            '-------------------------------------------------------------------------------
            'always set the datatable to rothing before exiting
            '-------------------------------------------------------------------------------
            Me._dataTable = Nothing
            Me.disconnectDB()
            ''--------------------------------------------------------------------------------
        End Try
    End Sub
#End Region

#Region "Enum Member"
    ''' <summary>
    ''' Operation kinds taken by the second constructor; ADDNEW is 0, so it is also the value
    ''' objStatus holds after the parameterless constructor.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum
#End Region

End Class
