' Reads and writes storage-fee rate rows in the svar_StorageFee table through the SQL Server
' helper base class. Callers fill the public properties and then call Insert or Update, which bind
' the properties to named SQL parameters, or Delete, which only marks the row with status -1. The
' query methods load their rows into the DataTable property, and CheckRateForCustimer keeps a row
' count in ScalarOutput and reports whether it is above zero. Each database method hands its SQL
' text to the inherited SetSQLString, calls connectDB, runs the command and calls disconnectDB in
' a Finally block. The listing and duplicate-check queries leave out rows whose status is -1.
Option Strict On
Imports WMS_STD_Formula.DBType_SQLServer.EXEC
Imports WMS_STD_Formula.DBType_SQLServer
Imports System.Text
Imports WMS_STD_Formula.Common


''' <summary>
''' Everything that touches the database goes through inherited members: SetSQLString,
''' SetCommandType, SetEXEC_TYPE, SQLServerCommand, connectDB, EXEC_DataAdapter, EXEC_Command,
''' GetDataTable, GetScalarOutput and disconnectDB. Because the command and its parameters live on
''' that base object, each call replaces the SQL and results left by the previous call on the same
''' instance.
''' </summary>
Public Class svar_StorageFee
    Inherits WMS_STD_Formula.DBType_SQLServer


    ''' <summary>
    ''' Filled by the three query methods. Insert, Update and Delete set it to Nothing in their
    ''' Finally blocks, so after any write DataTable returns Nothing until another query runs.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Holds the text of the last scalar result. Only CheckRateForCustimer writes it, and the value
    ''' is a row count.
    ''' </summary>
    Private _scalarOutput As String
    ''' <summary>
    ''' Row key used by Update's WHERE clause and by Delete, so it must be set before either of them
    ''' is called.
    ''' </summary>
    Private _StorageFee_Index As String
    Private _Customer_Index As String
    Private _ProductType_Index As String
    Private _ServiceGroup_Id As Integer
    Private _Rate As Double
    Private _Rate_Load As Double
    Private _Load_Id As Integer
    Private _Unload_Id As Integer
    Private _Rate_Unload As Double
    Private _ServiceFee_Unit_Index As String
    Private _Unload_Unit_Index As String
    Private _Load_Unit_Index As String
    Private _BillingCycle As Integer
    Private _BillingCycle_Unit As Integer
    Private _Currency_Index As String
    Private _Max_Qty_Allowed As Double
    Private _ExceedStorageFee As Double
    Private _ExceedStorage_Unit_Index As String
    ''' <summary>
    ''' The five Str fields start as empty strings rather than Nothing, so Insert and Update send an
    ''' empty value for any of them that the caller never sets.
    ''' </summary>
    Private _Str1 As String = ""
    Private _Str2 As String = ""
    Private _Str3 As String = ""
    Private _Str4 As String = ""
    Private _Str5 As String = ""
    Private _Flo1 As Double
    Private _Flo2 As Double
    Private _Flo3 As Double
    Private _Flo4 As Double
    Private _Flo5 As Double
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _status_id As Integer

    ''' <summary>
    ''' Names the operation a caller intends. The constructor that takes it stores the value in
    ''' objStatus.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum
    ''' <summary>
    ''' Set only by the constructor that takes an operation type. With the parameterless constructor
    ''' it keeps the enum default, ADDNEW.
    ''' </summary>
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Stores the result of any query performed
    ''' that returns a table or view (e.g. SELECT operation)
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable

        Get
            Return _dataTable
        End Get
    End Property
    ''' <summary>
    ''' Text of the count from the last CheckRateForCustimer call. It is Nothing until that method
    ''' has run once.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Public Property StorageFee_Index() As String
        Get
            Return _StorageFee_Index
        End Get
        Set(ByVal Value As String)
            _StorageFee_Index = Value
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

    Public Property Rate() As Double
        Get
            Return _Rate
        End Get
        Set(ByVal Value As Double)
            _Rate = Value
        End Set
    End Property
    Public Property Rate_Load() As Double
        Get
            Return _Rate_Load
        End Get
        Set(ByVal Value As Double)
            _Rate_Load = Value
        End Set
    End Property
    Public Property Load_Id() As Integer
        Get
            Return _Load_Id
        End Get
        Set(ByVal Value As Integer)
            _Load_Id = Value
        End Set
    End Property

    Public Property Unload_Id() As Integer
        Get
            Return _Unload_Id
        End Get
        Set(ByVal Value As Integer)
            _Unload_Id = Value
        End Set
    End Property

    Public Property Rate_Unload() As Double
        Get
            Return _Rate_Unload
        End Get
        Set(ByVal Value As Double)
            _Rate_Unload = Value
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

    Public Property Load_Unit_Index() As String
        Get
            Return _Load_Unit_Index
        End Get
        Set(ByVal Value As String)
            _Load_Unit_Index = Value
        End Set
    End Property

    Public Property Unload_Unit_Index() As String
        Get
            Return _Unload_Unit_Index
        End Get
        Set(ByVal Value As String)
            _Unload_Unit_Index = Value
        End Set
    End Property

    Public Property BillingCycle() As Integer
        Get
            Return _BillingCycle
        End Get
        Set(ByVal Value As Integer)
            _BillingCycle = Value
        End Set
    End Property

    Public Property BillingCycle_Unit() As Integer
        Get
            Return _BillingCycle_Unit
        End Get
        Set(ByVal Value As Integer)
            _BillingCycle_Unit = Value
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

    Public Property Max_Qty_Allowed() As Double
        Get
            Return _Max_Qty_Allowed
        End Get
        Set(ByVal Value As Double)
            _Max_Qty_Allowed = Value
        End Set
    End Property
    Public Property ExceedStorageFee() As Double
        Get
            Return _ExceedStorageFee
        End Get
        Set(ByVal Value As Double)
            _ExceedStorageFee = Value
        End Set
    End Property

    Public Property ExceedStorage_Unit_Index() As String
        Get
            Return _ExceedStorage_Unit_Index
        End Get
        Set(ByVal Value As String)
            _ExceedStorage_Unit_Index = Value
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
    ''' <summary>
    ''' Read only by the SELECT queries' joins and by CheckRateForCustimer's filter. Insert and
    ''' Update bind no parameter from it.
    ''' </summary>
    Private _Customer_Shipping_Index As String = ""
    Public Property Customer_Shipping_Index() As String
        Get
            Return _Customer_Shipping_Index
        End Get
        Set(value As String)
            _Customer_Shipping_Index = value
        End Set
    End Property
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Records the requested operation in objStatus. Otherwise it behaves like the parameterless
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)

        MyBase.New()
        Me.objStatus = Operation_Type

    End Sub

    ''' <summary>
    ''' Loads every column of the rows whose status_id is exactly 0 into DataTable, with no joins.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try
            ' The filter is status_id = 0 rather than <> -1. Rows with any other non-deleted
            ' status therefore appear in getViewsStorageFee but not here.
            strSQL = " SELECT     * " & _
                    " FROM svar_StorageFee " & _
                    " WHERE    status_id = 0 "

            ' ...Setting the SQL Object
            Me.SetSQLString = strSQL

            ' ...Connect and execute the query
            Me.connectDB()
            ' ...get the results into a table
            Me.EXEC_DataAdapter()
            ' GetDataTable returns the table that the adapter filled on the base object. Keeping
            ' it in _dataTable is what makes it visible through the DataTable property.
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on failure alike, so the connection opened by connectDB is
            ' closed even when the adapter throws.
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Builds the list view of storage-fee rows, joining shipping company, product type and
    ''' customer so that names come back next to the stored indexes. The caller supplies extra
    ''' filter text in Where, and the method appends that text directly after the fixed condition.
    ''' </summary>
    Public Sub getViewsStorageFee(ByVal Where As String)
        Dim strSQL As String = ""
        Dim _strSQL As New StringBuilder()
        Try

            ' Customer_Shipping_name is the shipping company's name. Because all three joins are
            ' LEFT OUTER, a fee row with no matching customer, product type or shipping record
            ' still comes back, with NULL in those columns.
            _strSQL.Append(" SELECT     svar_StorageFee.StorageFee_Index, ms_Customer.Customer_Name, ms_ProductType.Description, svar_StorageFee.add_date, ")
            _strSQL.Append("           svar_StorageFee.add_by, ms_Customer.Customer_Index, svar_StorageFee.Rate, ms_ProductType.ProductType_Index, ")
            _strSQL.Append("           svar_StorageFee.ServiceGroup_Id, svar_StorageFee.Str1, ms_Customer_Shipping.Company_Name AS Customer_Shipping_name")
            _strSQL.Append(" FROM         svar_StorageFee LEFT OUTER JOIN")
            _strSQL.Append("            ms_Customer_Shipping ON ")
            _strSQL.Append("          svar_StorageFee.Customer_Shipping_Index = ms_Customer_Shipping.Customer_Shipping_Index LEFT OUTER JOIN")
            _strSQL.Append("           ms_ProductType ON svar_StorageFee.ProductType_Index = ms_ProductType.ProductType_Index LEFT OUTER JOIN")
            _strSQL.Append("            ms_Customer ON svar_StorageFee.Customer_Index = ms_Customer.Customer_Index")
            ' The fixed 1=1 lets any caller fragment begin with AND. The fragment must bring its
            ' own leading space and AND, for example " AND ms_Customer.Customer_Index = 'X'",
            ' because it is appended with no separator.
            _strSQL.Append("  Where       1=1 AND svar_StorageFee.Status_id != -1 ")
            ' An empty Where returns every row that is not marked deleted. A Where of Nothing also
            ' compares equal to "" here, so it is skipped the same way.
            If Where <> "" Then
                _strSQL.Append("" & Where & "")
            End If
            strSQL = _strSQL.ToString
            ' ...Setting the SQL Object
            Me.SetSQLString = _strSQL.ToString

            ' ...Connect and execute the query
            Me.connectDB()
            ' ...get the results into a table
            Me.EXEC_DataAdapter()
            ' Replaces any table left by an earlier query on this instance.
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads one fee row with all its editable columns, for filling an edit form. The row is found
    ''' by StorageFee_Index together with ProductType_Index.
    ''' </summary>
    Public Sub getUpdateStorageFee(ByVal StorageFee_Index As String, ByVal ProductType_Index As String)
        Dim _strSQL As New StringBuilder
        Try
            _strSQL.Append(" SELECT    ms_Customer.Customer_Name,ms_Customer.Customer_Index,ms_ProductType.Description,ms_ProductType.ProductType_Index, ")
            _strSQL.Append(" svar_StorageFee.add_date,svar_StorageFee.add_by,svar_StorageFee.ServiceGroup_Id,svar_StorageFee.Flo1, ")
            _strSQL.Append("  svar_StorageFee.Flo2,svar_StorageFee.Rate,ms_Customer.Customer_Id,svar_StorageFee.ExceedStorage_Unit_Index, ")
            _strSQL.Append(" svar_StorageFee.Unload_Unit_Index,svar_StorageFee.Load_Unit_Index,svar_StorageFee.ExceedStorageFee, ")
            _strSQL.Append(" svar_StorageFee.Max_Qty_Allowed,svar_StorageFee.Currency_Index,svar_StorageFee.BillingCycle_Unit, ")
            _strSQL.Append(" svar_StorageFee.BillingCycle,svar_StorageFee.ServiceFee_Unit_Index,svar_StorageFee.status_id,svar_StorageFee.Rate_Load, ")
            ' svms_ServiceFee_Unit is joined three times under different aliases so that each of
            ' the three unit indexes resolves to its own description. Alias _3 serves
            ' ServiceFee_Unit_Index and comes back as Unit, _2 serves Load_Unit_Index as unitload,
            ' and _1 serves Unload_Unit_Index as unitunload.
            _strSQL.Append(" svar_StorageFee.Rate_Unload,svar_StorageFee.Load_Id,svar_StorageFee.Unload_Id, svms_ServiceFee_Unit_3.Description AS Unit, ")
            _strSQL.Append(" svms_ServiceFee_Unit_2.Description AS unitload, svms_ServiceFee_Unit_1.Description AS unitunload,ms_Customer_Shipping.Company_Name as Customer_Shipping_Name, ")
            _strSQL.Append(" svar_StorageFee.Customer_Shipping_Index,ms_Customer_Shipping.Str1 AS Customer_Shipping_Id")
            _strSQL.Append(" FROM        svar_StorageFee LEFT OUTER JOIN")
            _strSQL.Append(" ms_Customer_Shipping ON ")
            _strSQL.Append(" svar_StorageFee.Customer_Shipping_Index =ms_Customer_Shipping.Customer_Shipping_Index LEFT OUTER JOIN")
            _strSQL.Append(" svms_ServiceFee_Unit svms_ServiceFee_Unit_2 ON ")
            _strSQL.Append(" svar_StorageFee.Load_Unit_Index = svms_ServiceFee_Unit_2.ServiceFee_Unit_Index LEFT OUTER JOIN")
            _strSQL.Append("  svms_ServiceFee_Unit svms_ServiceFee_Unit_1 ON ")
            _strSQL.Append("   svar_StorageFee.Unload_Unit_Index = svms_ServiceFee_Unit_1.ServiceFee_Unit_Index LEFT OUTER JOIN")
            _strSQL.Append("  svms_ServiceFee_Unit svms_ServiceFee_Unit_3 ON ")
            _strSQL.Append("   svar_StorageFee.ServiceFee_Unit_Index = svms_ServiceFee_Unit_3.ServiceFee_Unit_Index LEFT OUTER JOIN")
            _strSQL.Append("    ms_ProductType ON svar_StorageFee.ProductType_Index =ms_ProductType.ProductType_Index LEFT OUTER JOIN")
            _strSQL.Append("    ms_Customer ON svar_StorageFee.Customer_Index = ms_Customer.Customer_Index ")
            ' The WHERE clause tests the joined ms_ProductType column. A fee row whose product
            ' type has no match in ms_ProductType therefore drops out despite the LEFT JOIN. There
            ' is no status_id test, so a row marked -1 can still be loaded. Doubling each quote
            ' keeps a value such as O'Neil (sent as O''Neil) inside its SQL string literal.
            _strSQL.Append(" WHERE        StorageFee_Index='" & Replace(StorageFee_Index, "'", "''") & "' AND ms_ProductType.ProductType_Index = '" & Replace(ProductType_Index, "'", "''") & "'")
            ' ...Setting the SQL Object
            Me.SetSQLString = _strSQL.ToString
            Me.SetSQLString = _strSQL.ToString
            Me.connectDB()
            ' ...get the results into a table
            Me.EXEC_DataAdapter()
            ' An empty table means no row matched both indexes.
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' Closes the connection on both the success path and the error path.
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Reports whether a fee row that is not marked deleted already exists for this customer and
    ''' product type, and also for this shipping customer when one is given. The count comes back
    ''' through a scalar command and is also kept in ScalarOutput.
    ''' </summary>
    Public Function CheckRateForCustimer(ByVal Customer_Index As String, ByVal Customer_Shipping_Index As String, ByVal ProductType_Index As String) As Boolean
        Dim _strSQL As New StringBuilder
        Try
            _strSQL.Append(" SELECT     Count(*) ")
            _strSQL.Append(" FROM     svar_StorageFee ")
            _strSQL.Append(" WHERE    status_id <> -1  ")
            ' Both indexes are always part of the filter. Quotes are doubled so that the values
            ' stay inside their string literals.
            _strSQL.Append(" AND Customer_Index= '" & Replace(Customer_Index, "'", "''") & "' AND ProductType_Index='" & Replace(ProductType_Index, "'", "''") & "'")
            ' An empty shipping index adds no shipping filter. Rows for every shipping customer of
            ' that customer and product type are then counted, so any one of them makes the result
            ' True.
            If Not Customer_Shipping_Index = "" Then
                _strSQL.Append(" AND Customer_Shipping_Index= '" & Replace(Customer_Shipping_Index, "'", "''") & "'")
            End If
            ' ...Setting the SQL Object
            Me.SetSQLString = _strSQL.ToString

            Me.SetCommandType = enuCommandType.Text
            ' The scalar mode makes EXEC_Command deliver a single value through GetScalarOutput
            ' instead of filling a table.
            Me.SetEXEC_TYPE = EXEC.ExecureScalar
            Me.connectDB()
            Me.EXEC_Command()
            ' COUNT(*) always returns one number, converted here to text. For example, two
            ' matching rows give "2".
            Me._scalarOutput = Me.GetScalarOutput
            ' A count of "0", or blank text, means no row was found. Trim strips any padding
            ' before the comparison.
            If Me._scalarOutput.Trim = "0" Or Me._scalarOutput.Trim = "" Then
                Return False
            End If
            ' Any other text, for example "1" or "2", counts as an existing rate.
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs before the caller receives the Boolean, so the connection is closed whichever
            ' way the method returns.
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Inserts one row built from the current property values. The command is parameterized, so
    ''' values are sent to the server as typed parameters rather than spliced into the SQL text.
    ''' </summary>
    Public Sub Insert()

        Dim strSQL As String = " "

        Try
            ' The column list, the VALUES list and the parameters added below must stay in step. A
            ' column added to one of them needs a matching parameter, or the command fails on an
            ' undeclared variable.
            strSQL = " INSERT INTO svar_StorageFee" & _
                "(StorageFee_Index,Customer_Index,ProductType_Index,ServiceGroup_Id,Rate,ServiceFee_Unit_Index,BillingCycle,BillingCycle_Unit,Currency_Index,Max_Qty_Allowed,ExceedStorageFee,ExceedStorage_Unit_Index," & _
                "Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch,update_by,update_date,update_branch,status_id)" & _
                "       VALUES" & _
                "(@StorageFee_Index,@Customer_Index,@ProductType_Index,@ServiceGroup_Id,@Rate,@ServiceFee_Unit_Index,@BillingCycle,@BillingCycle_Unit,@Currency_Index,@Max_Qty_Allowed,@ExceedStorageFee,@ExceedStorage_Unit_Index," & _
                "@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@status_id)"

            ' ...Setting the SQL Object
            With SQLServerCommand.Parameters

                ' Parameters from an earlier Insert or Update on the same command are removed
                ' first. Without this, names such as @Rate would be added a second time.
                .Clear()
                ' The declared Size limits how much of a string value is sent. The index fields
                ' are declared as VarChar of 13 characters.
                .Add(New SqlClient.SqlParameter("@StorageFee_Index", System.Data.SqlDbType.VarChar, 13)).Value = _StorageFee_Index
                .Add(New SqlClient.SqlParameter("@Customer_Index", System.Data.SqlDbType.VarChar, 13)).Value = _Customer_Index
                .Add(New SqlClient.SqlParameter("@ProductType_Index", System.Data.SqlDbType.VarChar, 13)).Value = _ProductType_Index
                ' For fixed-size types such as Int and Float, SqlParameter ignores the Size
                ' argument. The 10 and 15 here do not limit the values.
                .Add(New SqlClient.SqlParameter("@ServiceGroup_Id", System.Data.SqlDbType.Int, 10)).Value = _ServiceGroup_Id
                .Add(New SqlClient.SqlParameter("@Rate", System.Data.SqlDbType.Float, 15)).Value = _Rate
                .Add(New SqlClient.SqlParameter("@ServiceFee_Unit_Index", System.Data.SqlDbType.VarChar, 13)).Value = _ServiceFee_Unit_Index
                .Add(New SqlClient.SqlParameter("@BillingCycle", System.Data.SqlDbType.Int, 10)).Value = _BillingCycle
                .Add(New SqlClient.SqlParameter("@BillingCycle_Unit", System.Data.SqlDbType.Int, 10)).Value = _BillingCycle_Unit
                .Add(New SqlClient.SqlParameter("@Currency_Index", System.Data.SqlDbType.VarChar, 13)).Value = _Currency_Index
                .Add(New SqlClient.SqlParameter("@Max_Qty_Allowed", System.Data.SqlDbType.Float, 15)).Value = _Max_Qty_Allowed
                .Add(New SqlClient.SqlParameter("@ExceedStorageFee", System.Data.SqlDbType.Float, 15)).Value = _ExceedStorageFee
                .Add(New SqlClient.SqlParameter("@ExceedStorage_Unit_Index", System.Data.SqlDbType.VarChar, 13)).Value = _ExceedStorage_Unit_Index
                .Add(New SqlClient.SqlParameter("@Str1", System.Data.SqlDbType.NVarChar, 100)).Value = _Str1
                .Add(New SqlClient.SqlParameter("@Str2", System.Data.SqlDbType.NVarChar, 100)).Value = _Str2
                .Add(New SqlClient.SqlParameter("@Str3", System.Data.SqlDbType.NVarChar, 100)).Value = _Str3
                .Add(New SqlClient.SqlParameter("@Str4", System.Data.SqlDbType.NVarChar, 2000)).Value = _Str4
                .Add(New SqlClient.SqlParameter("@Str5", System.Data.SqlDbType.NVarChar, 2000)).Value = _Str5
                .Add(New SqlClient.SqlParameter("@Flo1", System.Data.SqlDbType.Float, 15)).Value = _Flo1
                .Add(New SqlClient.SqlParameter("@Flo2", System.Data.SqlDbType.Float, 15)).Value = _Flo2
                .Add(New SqlClient.SqlParameter("@Flo3", System.Data.SqlDbType.Float, 15)).Value = _Flo3
                .Add(New SqlClient.SqlParameter("@Flo4", System.Data.SqlDbType.Float, 15)).Value = _Flo4
                .Add(New SqlClient.SqlParameter("@Flo5", System.Data.SqlDbType.Float, 15)).Value = _Flo5
                .Add(New SqlClient.SqlParameter("@add_by", System.Data.SqlDbType.VarChar, 50)).Value = _add_by
                ' SmallDateTime has a narrower range than the .NET Date type. add_date and
                ' update_date must therefore be set to a date inside that range. An unset Date
                ' holds the type's minimum value, which the server rejects.
                .Add(New SqlClient.SqlParameter("@add_date", System.Data.SqlDbType.SmallDateTime, 16)).Value = _add_date
                .Add(New SqlClient.SqlParameter("@add_branch", System.Data.SqlDbType.Int, 10)).Value = _add_branch
                .Add(New SqlClient.SqlParameter("@update_by", System.Data.SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlClient.SqlParameter("@update_date", System.Data.SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlClient.SqlParameter("@update_branch", System.Data.SqlDbType.Int, 10)).Value = _update_branch
                .Add(New SqlClient.SqlParameter("@status_id", System.Data.SqlDbType.Int, 10)).Value = _status_id
            End With
            ' The SQL text is set after the parameters are filled. The parameters live on
            ' SQLServerCommand, so this order still works, because both only need to be in place
            ' before EXEC_Command runs.
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            ' A non-query run returns no rows, and this method reads no affected-row count, so a
            ' successful call gives no value back.
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery

            Me.connectDB()
            ' A failure such as a duplicate key or an out-of-range date surfaces here as an
            ' exception. The Catch rethrows it to the caller.
            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' DataTable is cleared whether or not the insert succeeded, so callers must query
            ' again to see the table.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Writes every property value over the row whose StorageFee_Index equals the StorageFee_Index
    ''' property. Every listed column is overwritten, including add_by and add_date, so a caller
    ''' must load the existing values first to keep them.
    ''' </summary>
    Public Sub Update()

        Dim strSQL As String = " "

        Try
            ' StorageFee_Index appears both in SET and in WHERE with the same parameter, so the
            ' key is rewritten to the value it already has and cannot change. A key that matches
            ' no row updates nothing and raises no error.
            strSQL = " UPDATE svar_StorageFee SET" & _
                   " StorageFee_Index=@StorageFee_Index, " & _
                   "    Customer_Index=@Customer_Index, " & _
                   "    ProductType_Index=@ProductType_Index, " & _
                   "    ServiceGroup_Id=@ServiceGroup_Id, " & _
                   "    Rate=@Rate, " & _
                   "    ServiceFee_Unit_Index=@ServiceFee_Unit_Index, " & _
                   "    BillingCycle=@BillingCycle, " & _
                   "    BillingCycle_Unit=@BillingCycle_Unit, " & _
                   "    Currency_Index=@Currency_Index, " & _
                   "    Max_Qty_Allowed=@Max_Qty_Allowed, " & _
                   "    ExceedStorageFee=@ExceedStorageFee, " & _
                   "    ExceedStorage_Unit_Index=@ExceedStorage_Unit_Index, " & _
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
                   "    status_id=@status_id           " & _
                    " WHERE    " & _
                    "      StorageFee_Index = @StorageFee_Index"

            ' ...Setting the SQL Object
            With SQLServerCommand.Parameters

                ' Clearing the parameters makes Update independent of any earlier Insert or Update
                ' on this instance. The binding list below matches Insert's.
                .Clear()
                .Add(New SqlClient.SqlParameter("@StorageFee_Index", System.Data.SqlDbType.VarChar, 13)).Value = _StorageFee_Index
                .Add(New SqlClient.SqlParameter("@Customer_Index", System.Data.SqlDbType.VarChar, 13)).Value = _Customer_Index
                .Add(New SqlClient.SqlParameter("@ProductType_Index", System.Data.SqlDbType.VarChar, 13)).Value = _ProductType_Index
                .Add(New SqlClient.SqlParameter("@ServiceGroup_Id", System.Data.SqlDbType.Int, 10)).Value = _ServiceGroup_Id
                .Add(New SqlClient.SqlParameter("@Rate", System.Data.SqlDbType.Float, 15)).Value = _Rate
                .Add(New SqlClient.SqlParameter("@ServiceFee_Unit_Index", System.Data.SqlDbType.VarChar, 13)).Value = _ServiceFee_Unit_Index
                .Add(New SqlClient.SqlParameter("@BillingCycle", System.Data.SqlDbType.Int, 10)).Value = _BillingCycle
                .Add(New SqlClient.SqlParameter("@BillingCycle_Unit", System.Data.SqlDbType.Int, 10)).Value = _BillingCycle_Unit
                .Add(New SqlClient.SqlParameter("@Currency_Index", System.Data.SqlDbType.VarChar, 13)).Value = _Currency_Index
                .Add(New SqlClient.SqlParameter("@Max_Qty_Allowed", System.Data.SqlDbType.Float, 15)).Value = _Max_Qty_Allowed
                .Add(New SqlClient.SqlParameter("@ExceedStorageFee", System.Data.SqlDbType.Float, 15)).Value = _ExceedStorageFee
                .Add(New SqlClient.SqlParameter("@ExceedStorage_Unit_Index", System.Data.SqlDbType.VarChar, 13)).Value = _ExceedStorage_Unit_Index
                .Add(New SqlClient.SqlParameter("@Str1", System.Data.SqlDbType.NVarChar, 100)).Value = _Str1
                .Add(New SqlClient.SqlParameter("@Str2", System.Data.SqlDbType.NVarChar, 100)).Value = _Str2
                .Add(New SqlClient.SqlParameter("@Str3", System.Data.SqlDbType.NVarChar, 100)).Value = _Str3
                .Add(New SqlClient.SqlParameter("@Str4", System.Data.SqlDbType.NVarChar, 2000)).Value = _Str4
                .Add(New SqlClient.SqlParameter("@Str5", System.Data.SqlDbType.NVarChar, 2000)).Value = _Str5
                .Add(New SqlClient.SqlParameter("@Flo1", System.Data.SqlDbType.Float, 15)).Value = _Flo1
                .Add(New SqlClient.SqlParameter("@Flo2", System.Data.SqlDbType.Float, 15)).Value = _Flo2
                .Add(New SqlClient.SqlParameter("@Flo3", System.Data.SqlDbType.Float, 15)).Value = _Flo3
                .Add(New SqlClient.SqlParameter("@Flo4", System.Data.SqlDbType.Float, 15)).Value = _Flo4
                .Add(New SqlClient.SqlParameter("@Flo5", System.Data.SqlDbType.Float, 15)).Value = _Flo5
                .Add(New SqlClient.SqlParameter("@add_by", System.Data.SqlDbType.VarChar, 50)).Value = _add_by
                .Add(New SqlClient.SqlParameter("@add_date", System.Data.SqlDbType.SmallDateTime, 16)).Value = _add_date
                .Add(New SqlClient.SqlParameter("@add_branch", System.Data.SqlDbType.Int, 10)).Value = _add_branch
                .Add(New SqlClient.SqlParameter("@update_by", System.Data.SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlClient.SqlParameter("@update_date", System.Data.SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlClient.SqlParameter("@update_branch", System.Data.SqlDbType.Int, 10)).Value = _update_branch
                .Add(New SqlClient.SqlParameter("@status_id", System.Data.SqlDbType.Int, 10)).Value = _status_id

            End With

            ' The SQL text, the command type and the non-query mode must all be set before
            ' EXEC_Command. They replace whatever an earlier query left on the base object.
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery

            Me.connectDB()

            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' As in Insert, DataTable becomes Nothing after every Update, whether it succeeded or
            ' failed.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes the row named by the StorageFee_Index property by setting its status to -1. The
    ''' row stays in the table, but getViewsStorageFee, CheckRateForCustimer and GetAllAsDataTable
    ''' no longer return it.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""
        Try
            ' The key is placed in the text directly, with each quote doubled. Any parameters left
            ' by an earlier Insert or Update on the command are not cleared here. An unset key
            ' gives a test against an empty literal, which changes no rows unless a row has an
            ' empty key.
            strSQL = " UPDATE svar_StorageFee SET Status_Id=-1 " & _
            "WHERE StorageFee_Index='" & Replace(_StorageFee_Index, "'", "''") & "'"

            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery

            Me.connectDB()
            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' Clears DataTable and closes the connection after every Delete, including one that
            ' throws.
            _dataTable = Nothing
            Me.disconnectDB()

        End Try
    End Sub

End Class
