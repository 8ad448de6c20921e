' Reads and writes invoice header rows in the tb_Invoice table of a SQL Server database, using the
' connection, command and adapter helpers inherited from DBType_SQLServer. A caller fills the
' public properties, picks an operation through a constructor, and calls SaveData, which routes to
' Insert, Update, Delete or Update_RESET. Each of these opens a connection, runs its statements
' inside one SqlTransaction, commits or rolls back, and disconnects in Finally. The query methods
' leave their rows in the shared _dataTable, which the DataTable property returns, so each query
' replaces the previous result. Delete also resets charge markers in order, packing, withdrawal
' and billing tables linked to the invoice through tb_InvoiceItem.
Imports WMS_STD_Formula
Imports System.Data.SqlClient
Imports System.Text

''' <summary>
''' Every method below relies on members inherited from DBType_SQLServer (connectDB, disconnectDB,
''' SQLServerCommand, Connection, DataAdapter, DS, SetSQLString, EXEC_Command, EXEC_DataAdapter,
''' GetDataTable). The usual pattern is to set the SQL text and parameters, connect, execute, read
''' the result, and disconnect in Finally.
''' </summary>
Public Class tb_Invoice
    Inherits DBType_SQLServer


#Region "Enum"
    ''' <summary>
    ''' Chooses the branch SaveData takes. The implicit values are ADDNEW=0, UPDATE=1, DELETE=2,
    ''' SEARCH=3, NULL=4 and UPDATE_RESET=5. SEARCH and NULL have no branch of their own in
    ''' SaveData.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE
        DELETE
        SEARCH
        NULL
        UPDATE_RESET
        ''' <summary>
        ''' These three names are aliases, not distinct operations. UpdateStatus and ConfirmData
        ''' both equal 1 and run the same Update path, and ResetStatus equals 5 and runs
        ''' Update_RESET. SaveData cannot tell an alias apart from the name it copies.
        ''' </summary>
        UpdateStatus = UPDATE
        ConfirmData = UPDATE
        ResetStatus = UPDATE_RESET
    End Enum
#End Region

#Region "Variable Local"
    ''' <summary>
    ''' Holds the rows from the last query method. GetAllAsDataTable, getInvoiceView and
    ''' getProcessStatus replace it with the base class's GetDataTable, and getInvoiceHeader
    ''' replaces it with a newly filled table.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Holds the string that SaveData got back from the operation it ran: "OK" from Insert, or the
    ''' invoice key from Update, Update_RESET and Delete.
    ''' </summary>
    Private _scalarOutput As String = ""
    ''' <summary>
    ''' When this is non-empty, Update and Update_RESET write only Status, taking the new value from
    ''' this field. It is sent as an Int parameter, so it must be numeric text. Only the
    ''' three-argument constructor sets it.
    ''' </summary>
    Private _StatusPrint As String = ""
#End Region

#Region "Variable Field Name"

    ''' <summary>
    ''' The row key. Every statement binds it as VarChar(13), and Delete, Update and Update_RESET
    ''' use it to pick the invoice they change.
    ''' </summary>
    Private _Invoice_Index As String = ""
    Private _Invoice_No As String = ""
    ''' <summary>
    ''' Invoice_Date, Due_Date and the add, update and cancel dates are sent as smalldatetime. An
    ''' unset Date holds the .NET minimum value, which lies outside the smalldatetime range, so
    ''' Insert and Update need real values in all five.
    ''' </summary>
    Private _Invoice_Date As Date
    Private _Due_Date As Date
    Private _Customer_Index As String = ""
    Private _Customer_Shipping_Index As String = ""
    Private _DocumentType_Index As String = ""
    Private _Order_Index As String = ""
    Private _Remark As String = ""
    Private _Tax_No As String = ""
    Private _Ref_No1 As String = ""
    Private _Ref_No2 As String = ""
    Private _Ref_No3 As String = ""
    Private _Ref_No4 As String = ""
    Private _Ref_No5 As String = ""
    Private _Credit_Term As String = ""
    Private _Currency_Index As String = ""
    ''' <summary>
    ''' Stored exactly as set; nothing in this class converts any amount with this rate.
    ''' </summary>
    Private _Exchange_Rate As Double = 0
    Private _PaymentMethod_Index As String = ""
    Private _Payment_Ref As String = ""
    ''' <summary>
    ''' Sent as datetime rather than smalldatetime, so it keeps seconds and milliseconds. An unset
    ''' value still lies outside the datetime range.
    ''' </summary>
    Private _FullPaid_Date As Date
    Private _Amount As Double = 0
    ''' <summary>
    ''' Discount_Percent and VAT_Percent are Integer, and they are bound as Int. Only whole
    ''' percentages can be stored.
    ''' </summary>
    Private _Discount_Percent As Integer = 0
    Private _Discount_Amt As Double = 0
    Private _Deposit_Amt As Double = 0
    Private _Total_Amt As Double = 0
    Private _VAT_Percent As Integer = 0
    Private _VAT As Double = 0
    ''' <summary>
    ''' Amount, discount, deposit, total, VAT and net values are all stored as the caller supplies
    ''' them. No method here derives one from another, so the caller must keep them consistent.
    ''' </summary>
    Private _Net_Amt As Double = 0
    Private _Billing_Address As String = ""
    Private _Billing_Tel As String = ""
    Private _Billing_Fax As String = ""
    Private _Shipping_Address As String = ""
    Private _Shipping_Tel As String = ""
    Private _Shipping_Fax As String = ""
    ''' <summary>
    ''' Delete sets the stored Status to -1. Update's status-only path changes only rows whose
    ''' Status is 1.
    ''' </summary>
    Private _Status As Integer = 0
    ''' <summary>
    ''' These fields are bound as NVarChar(100), except Str9 and Str10, which are bound as
    ''' NVarChar(2000). Flo1 to Flo5 are bound as Float.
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
    Private _Flo1 As Double = 0
    Private _Flo2 As Double = 0
    Private _Flo3 As Double = 0
    Private _Flo4 As Double = 0
    Private _Flo5 As Double = 0
    ''' <summary>
    ''' Both Insert and Update write all nine audit columns (add, update and cancel). An Update
    ''' therefore overwrites the add and cancel values with whatever these fields hold.
    ''' </summary>
    Private _add_by As String = ""
    Private _add_date As Date
    Private _add_branch As Integer = 0
    Private _update_by As String = ""
    Private _update_date As Date
    Private _update_branch As Integer = 0
    Private _cancel_by As String = ""
    Private _cancel_date As Date
    Private _cancel_branch As Integer = 0
    ''' <summary>
    ''' Selects the scope of Delete. When empty, Delete works on every item of the invoice; when
    ''' set, it works on that single tb_InvoiceItem row.
    ''' </summary>
    Private _InvoiceItem_Index As String = ""

#End Region

#Region "Constructor"
    ''' <summary>
    ''' Leaves objStatus at its default value 0, which is ADDNEW, so SaveData on an object built
    ''' this way runs Insert.
    ''' </summary>
    Sub New()
    End Sub

    ''' <summary>
    ''' Fixes the operation that SaveData will perform. The properties still have to be filled
    ''' before SaveData is called.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type

    End Sub

    ''' <summary>
    ''' With a non-empty StatusPrint, a later UPDATE or UPDATE_RESET through SaveData writes only
    ''' Status=StatusPrint for this Invoice_Index and ignores the other properties.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Invoice_Index As String, ByVal StatusPrint As String)
        objStatus = Operation_Type
        _StatusPrint = StatusPrint
        _Invoice_Index = Invoice_Index
    End Sub
#End Region

#Region "Propoties"
   ''' <summary>
   ''' Set only by the constructors and read only by SaveData. There is no property to change it, so
   ''' one instance keeps one operation.
   ''' </summary>
   Private objStatus As enuOperation_Type
   ''' <summary>
   ''' Returns the live _dataTable object, not a copy made here. The next query call replaces the
   ''' field, so a caller holding the old reference keeps the old rows.
   ''' </summary>
   Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
   End Property

    ''' <summary>
    ''' Read this after SaveData to get the operation's result string. It stays empty if SaveData
    ''' took the Case Else branch.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property


    ''' <summary>
    ''' Supplies the key used by every write and by the WHERE clauses of Update, Update_RESET and
    ''' Delete.
    ''' </summary>
    Public Property Invoice_Index() As String
        Get
            Return _Invoice_Index
        End Get
        Set(ByVal Value As String)
            _Invoice_Index = Value
        End Set
    End Property

    Public Property Invoice_No() As String
        Get
            Return _Invoice_No
        End Get
        Set(ByVal Value As String)
            _Invoice_No = Value
        End Set
    End Property

    ''' <summary>
    ''' Must fall within the smalldatetime range before Insert or Update.
    ''' </summary>
    Public Property Invoice_Date() As Date
        Get
            Return _Invoice_Date
        End Get
        Set(ByVal Value As Date)
            _Invoice_Date = Value
        End Set
    End Property
    Private _Start_Date As Date
    Public Property Start_Date() As Date
        Get
            Return _Start_Date
        End Get
        Set(ByVal Value As Date)
            _Start_Date = Value
        End Set
    End Property
    Private _End_Date As Date
    Public Property End_Date() As Date
        Get
            Return _End_Date
        End Get
        Set(ByVal Value As Date)
            _End_Date = Value
        End Set
    End Property
    ''' <summary>
    ''' Must fall within the smalldatetime range before Insert or Update.
    ''' </summary>
    Public Property Due_Date() As Date
        Get
            Return _Due_Date
        End Get
        Set(ByVal Value As Date)
            _Due_Date = Value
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

    Public Property Customer_Shipping_Index() As String
        Get
            Return _Customer_Shipping_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Shipping_Index = Value
        End Set
    End Property

    Public Property DocumentType_Index() As String
        Get
            Return _DocumentType_Index
        End Get
        Set(ByVal Value As String)
            _DocumentType_Index = Value
        End Set
    End Property

    Public Property Order_Index() As String
        Get
            Return _Order_Index
        End Get
        Set(ByVal Value As String)
            _Order_Index = Value
        End Set
    End Property

    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal Value As String)
            _Remark = Value
        End Set
    End Property

    Public Property Tax_No() As String
        Get
            Return _Tax_No
        End Get
        Set(ByVal Value As String)
            _Tax_No = Value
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

    Public Property Ref_No3() As String
        Get
            Return _Ref_No3
        End Get
        Set(ByVal Value As String)
            _Ref_No3 = Value
        End Set
    End Property

    Public Property Ref_No4() As String
        Get
            Return _Ref_No4
        End Get
        Set(ByVal Value As String)
            _Ref_No4 = Value
        End Set
    End Property

    Public Property Ref_No5() As String
        Get
            Return _Ref_No5
        End Get
        Set(ByVal Value As String)
            _Ref_No5 = Value
        End Set
    End Property

    Public Property Credit_Term() As String
        Get
            Return _Credit_Term
        End Get
        Set(ByVal Value As String)
            _Credit_Term = Value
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

    Public Property Exchange_Rate() As Double
        Get
            Return _Exchange_Rate
        End Get
        Set(ByVal Value As Double)
            _Exchange_Rate = Value
        End Set
    End Property

    Public Property PaymentMethod_Index() As String
        Get
            Return _PaymentMethod_Index
        End Get
        Set(ByVal Value As String)
            _PaymentMethod_Index = Value
        End Set
    End Property

    Public Property Payment_Ref() As String
        Get
            Return _Payment_Ref
        End Get
        Set(ByVal Value As String)
            _Payment_Ref = Value
        End Set
    End Property

    ''' <summary>
    ''' Must fall within the datetime range before Insert or Update, even when the invoice is not
    ''' yet paid.
    ''' </summary>
    Public Property FullPaid_Date() As Date
        Get
            Return _FullPaid_Date
        End Get
        Set(ByVal Value As Date)
            _FullPaid_Date = Value
        End Set
    End Property

    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal Value As Double)
            _Amount = Value
        End Set
    End Property

    Public Property Discount_Percent() As Integer
        Get
            Return _Discount_Percent
        End Get
        Set(ByVal Value As Integer)
            _Discount_Percent = Value
        End Set
    End Property

    Public Property Discount_Amt() As Double
        Get
            Return _Discount_Amt
        End Get
        Set(ByVal Value As Double)
            _Discount_Amt = Value
        End Set
    End Property

    Public Property Deposit_Amt() As Double
        Get
            Return _Deposit_Amt
        End Get
        Set(ByVal Value As Double)
            _Deposit_Amt = Value
        End Set
    End Property

    Public Property Total_Amt() As Double
        Get
            Return _Total_Amt
        End Get
        Set(ByVal Value As Double)
            _Total_Amt = Value
        End Set
    End Property

    Public Property VAT_Percent() As Integer
        Get
            Return _VAT_Percent
        End Get
        Set(ByVal Value As Integer)
            _VAT_Percent = Value
        End Set
    End Property

    Public Property VAT() As Double
        Get
            Return _VAT
        End Get
        Set(ByVal Value As Double)
            _VAT = Value
        End Set
    End Property

    Public Property Net_Amt() As Double
        Get
            Return _Net_Amt
        End Get
        Set(ByVal Value As Double)
            _Net_Amt = Value
        End Set
    End Property

    Public Property Billing_Address() As String
        Get
            Return _Billing_Address
        End Get
        Set(ByVal Value As String)
            _Billing_Address = Value
        End Set
    End Property

    Public Property Billing_Tel() As String
        Get
            Return _Billing_Tel
        End Get
        Set(ByVal Value As String)
            _Billing_Tel = Value
        End Set
    End Property

    Public Property Billing_Fax() As String
        Get
            Return _Billing_Fax
        End Get
        Set(ByVal Value As String)
            _Billing_Fax = Value
        End Set
    End Property

    Public Property Shipping_Address() As String
        Get
            Return _Shipping_Address
        End Get
        Set(ByVal Value As String)
            _Shipping_Address = Value
        End Set
    End Property

    Public Property Shipping_Tel() As String
        Get
            Return _Shipping_Tel
        End Get
        Set(ByVal Value As String)
            _Shipping_Tel = Value
        End Set
    End Property

    Public Property Shipping_Fax() As String
        Get
            Return _Shipping_Fax
        End Get
        Set(ByVal Value As String)
            _Shipping_Fax = Value
        End Set
    End Property

    ''' <summary>
    ''' For Update_RESET without StatusPrint, this is the only field written to the row.
    ''' </summary>
    Public Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal Value As Integer)
            _Status = Value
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

    Public Property cancel_by() As String
        Get
            Return _cancel_by
        End Get
        Set(ByVal Value As String)
            _cancel_by = Value
        End Set
    End Property

    Public Property cancel_date() As Date
        Get
            Return _cancel_date
        End Get
        Set(ByVal Value As Date)
            _cancel_date = Value
        End Set
    End Property

    Public Property cancel_branch() As Integer
        Get
            Return _cancel_branch
        End Get
        Set(ByVal Value As Integer)
            _cancel_branch = Value
        End Set
    End Property

    ''' <summary>
    ''' Leave this empty to cancel the whole invoice through Delete, or set it to remove one item.
    ''' </summary>
    Public Property InvoiceItem_Index() As String
        Get
            Return _InvoiceItem_Index
        End Get
        Set(ByVal Value As String)
            _InvoiceItem_Index = Value
        End Set
    End Property

#End Region

#Region "Option"
    ''' <summary>
    ''' Routes to the write method chosen by objStatus and returns that method's string. Insert
    ''' gives "OK", and the other branches give the invoice key. Exceptions from the write methods,
    ''' which have already rolled back their transaction, are rethrown to the caller.
    ''' </summary>
    Public Function SaveData() As String
        Try
            ' Aliases such as ConfirmData reach the same Case as the value they equal.
            Select Case objStatus
                ' Insert returns "OK" when it succeeds, so this branch hands "OK" back.
                Case enuOperation_Type.ADDNEW
                    _scalarOutput = Insert()
                    If _scalarOutput <> "" Then
                        Return _scalarOutput
                    End If

                ' Update returns _Invoice_Index. An empty key would give "", and then the method
                ' falls through to Return "".
                Case enuOperation_Type.UPDATE
                    _scalarOutput = Update()
                    If Not _scalarOutput = "" Then
                        Return _scalarOutput
                    End If

                ' SaveData always calls Delete with 0, so it always takes Delete's full path: it
                ' marks the invoice -1 and resets the order and daily balance charge markers.
                Case enuOperation_Type.DELETE
                    _scalarOutput = Delete(0)
                    If Not _scalarOutput = "" Then
                        Return _scalarOutput
                    End If
                ' Update_RESET changes only Status, either to _StatusPrint or to _Status.
                Case enuOperation_Type.UPDATE_RESET
                    _scalarOutput = Update_RESET()
                    If Not _scalarOutput = "" Then
                        Return _scalarOutput
                    End If
                ' SEARCH and NULL land here. The Boolean True is converted to the String "True",
                ' and _scalarOutput is left unchanged.
                Case Else
                    Return True
            End Select
            ' Reached only when the chosen method returned an empty string.
            Return ""

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Loads every tb_Invoice column for rows whose status_id is 0 into _dataTable. The filter uses
    ''' a column named status_id, not the Status column written by the save methods.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim tmpSQLString As String = " "

        Try
            tmpSQLString = " SELECT     *  FROM tb_Invoice " & _
            " WHERE    status_id = 0 "

            Me.SetSQLString = tmpSQLString
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Fills _dataTable from VIEW_InvoiceView. TmpTop limits the row count, strStatus filters
    ''' Status, and strWhere is appended as raw SQL. The strStatus and strWhere texts are
    ''' concatenated, not bound as parameters.
    ''' </summary>
    Public Sub getInvoiceView(ByVal strWhere As String, ByVal strStatus As String, Optional ByVal TmpTop As Integer = 0)
        Dim tmpSQLString As String = ""

        Try
            ' TmpTop = 0, which is also the default, means no TOP clause, so all matching rows are
            ' returned.
            If Val(TmpTop) = 0 Then
                tmpSQLString &= "   select convert(bit,0) as chkSelect, * from VIEW_InvoiceView "
            Else
                ' For example, TmpTop = 50 gives "select Top 50 convert(bit,0) as chkSelect, *
                ' from VIEW_InvoiceView".
                tmpSQLString &= "   select Top " & TmpTop & " convert(bit,0) as chkSelect, * from VIEW_InvoiceView "
            End If

            ' "1=1" lets every later filter start with AND, whether or not strStatus was given.
            tmpSQLString &= " WHERE 1=1 "
            If Not strStatus = "" Then
                ' strStatus is inserted as text, so it must be a numeric literal. For example, "1"
                ' adds "AND Status=1".
                tmpSQLString &= "  AND Status=" & strStatus
            End If

            If Not strWhere = "" Then
                ' strWhere follows the earlier clauses directly, so it must begin with its own "
                ' AND ..." or an ORDER BY. For example, " AND Invoice_No like 'A%'" is appended as
                ' is.
                tmpSQLString &= strWhere
            End If

            Me.SetSQLString = tmpSQLString
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
#End Region

#Region "Report"
    Public Sub getInvoiceHeader(ByVal Invoice_Index As String)
        Dim sb As New System.Text.StringBuilder
        Try
            sb.Append(" SELECT       tb_Invoice.*, ms_Customer.Customer_Name AS Customer_Name, svms_Currency.Description AS Currency, ")
            sb.Append("              ms_DocumentType.Description AS DocumentType, ms_Customer.Customer_Id AS Customer_Id,ms_Customer_Shipping.Company_Name AS Company_Name, ms_Customer_Shipping.Str1 AS Customer_Shipping_Id")
            ' All joins are LEFT OUTER, so the invoice row is still returned when a lookup key has
            ' no match; the joined columns are then NULL. An unknown Invoice_Index returns an
            ' empty table.
            sb.Append(" FROM          tb_Invoice LEFT OUTER JOIN")
            sb.Append("              dbo.ms_Customer_Shipping ON dbo.tb_Invoice.Customer_Shipping_Index = dbo.ms_Customer_Shipping.Customer_Shipping_Index LEFT OUTER JOIN")
            sb.Append("              ms_DocumentType ON tb_Invoice.DocumentType_Index = ms_DocumentType.DocumentType_Index LEFT OUTER JOIN")
            sb.Append("              svms_Currency ON tb_Invoice.Currency_Index = svms_Currency.Currency_Index LEFT OUTER JOIN")
            sb.Append("              ms_Customer ON tb_Invoice.Customer_Index = ms_Customer.Customer_Index")
            sb.Append("  WHERE       tb_Invoice.Invoice_Index = @Invoice_Index")
            Me.SetSQLString = sb.ToString
            Me.connectDB()
            ' The command is set up directly with no transaction, because this is a single read.
            With Me.SQLServerCommand
                .Connection = Connection
                .Transaction = Nothing
                .CommandType = CommandType.Text
                .CommandText = sb.ToString
                .Parameters.Clear()
                ' Binds the key with the same VarChar(13) type that the write methods use.
                .Parameters.Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = Invoice_Index
            End With
            ' A fresh table is used so that rows from an earlier query are not merged into this
            ' result by Fill.
            _dataTable = New DataTable
            With DataAdapter
                .SelectCommand = Me.SQLServerCommand
                .Fill(_dataTable)
            End With

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
#End Region

#Region "GeProcessStatus"
    ''' <summary>
    ''' Loads the visible entries from VIEW_ProcessStatus for one fixed Process_Id into _dataTable,
    ''' ordered by Seq.
    ''' </summary>
    Public Sub getProcessStatus()
        Dim tmpSqlString As String = ""

        Try
            tmpSqlString = "  SELECT * "
            tmpSqlString &= " FROM     VIEW_ProcessStatus "
            ' Both filters are literals. Only rows with Show=1 for this Process_Id are returned,
            ' and no caller input is involved.
            tmpSqlString &= " WHERE Process_Id= 21  AND Show=1"
            tmpSqlString &= " ORDER BY Seq ASC "

            Me.SetSQLString = tmpSqlString
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
#End Region

#Region "Insert New Record Option"
    ''' <summary>
    ''' Writes one new tb_Invoice row from all 59 field values inside a transaction and returns
    ''' "OK". On any error it rolls back and rethrows, so nothing is stored. It does not generate
    ''' Invoice_Index, so the caller must set a key that is not already in the table.
    ''' </summary>
    Private Function Insert() As String
        Dim sb As New System.Text.StringBuilder

        Me.connectDB()
        Dim tran As SqlTransaction
        ' The transaction is started on the connection opened just above, and the command is
        ' enlisted in it before any SQL runs.
        tran = Me.Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = tran

        Dim tmpSQLString As String = " "

        Try
            ' The column list and the VALUES list must keep the same order and count. Adding a
            ' column means adding it here, in VALUES, and in the parameter block below.
            tmpSQLString = " INSERT INTO tb_Invoice(" & _
            "Invoice_Index," & _
            "Invoice_No," & _
            "Invoice_Date," & _
            "Due_Date," & _
            "Customer_Index," & _
            "Customer_Shipping_Index," & _
            "DocumentType_Index," & _
            "Order_Index," & _
            "Remark," & _
            "Tax_No," & _
            "Ref_No1," & _
            "Ref_No2," & _
            "Ref_No3," & _
            "Ref_No4," & _
            "Ref_No5," & _
            "Credit_Term," & _
            "Currency_Index," & _
            "Exchange_Rate," & _
            "PaymentMethod_Index," & _
            "Payment_Ref," & _
            "FullPaid_Date," & _
            "Amount," & _
            "Discount_Percent," & _
            "Discount_Amt," & _
            "Deposit_Amt," & _
            "Total_Amt," & _
            "VAT_Percent," & _
            "VAT," & _
            "Net_Amt," & _
            "Billing_Address," & _
            "Billing_Tel," & _
            "Billing_Fax," & _
            "Shipping_Address," & _
            "Shipping_Tel," & _
            "Shipping_Fax," & _
            "Status," & _
            "Str1," & _
            "Str2," & _
            "Str3," & _
            "Str4," & _
            "Str5," & _
            "Str6," & _
            "Str7," & _
            "Str8," & _
            "Str9," & _
            "Str10," & _
            "Flo1," & _
            "Flo2," & _
            "Flo3," & _
            "Flo4," & _
            "Flo5," & _
            "add_by," & _
            "add_date," & _
            "add_branch," & _
            "update_by," & _
            "update_date," & _
            "update_branch," & _
            "cancel_by," & _
            "cancel_date," & _
            "cancel_branch" & _
            ")" & _
            "       VALUES(" & _
            "@Invoice_Index," & _
            "@Invoice_No," & _
            "@Invoice_Date," & _
            "@Due_Date," & _
            "@Customer_Index," & _
            "@Customer_Shipping_Index," & _
            "@DocumentType_Index," & _
            "@Order_Index," & _
            "@Remark," & _
            "@Tax_No," & _
            "@Ref_No1," & _
            "@Ref_No2," & _
            "@Ref_No3," & _
            "@Ref_No4," & _
            "@Ref_No5," & _
            "@Credit_Term," & _
            "@Currency_Index," & _
            "@Exchange_Rate," & _
            "@PaymentMethod_Index," & _
            "@Payment_Ref," & _
            "@FullPaid_Date," & _
            "@Amount," & _
            "@Discount_Percent," & _
            "@Discount_Amt," & _
            "@Deposit_Amt," & _
            "@Total_Amt," & _
            "@VAT_Percent," & _
            "@VAT," & _
            "@Net_Amt," & _
            "@Billing_Address," & _
            "@Billing_Tel," & _
            "@Billing_Fax," & _
            "@Shipping_Address," & _
            "@Shipping_Tel," & _
            "@Shipping_Fax," & _
            "@Status," & _
            "@Str1," & _
            "@Str2," & _
            "@Str3," & _
            "@Str4," & _
            "@Str5," & _
            "@Str6," & _
            "@Str7," & _
            "@Str8," & _
            "@Str9," & _
            "@Str10," & _
            "@Flo1," & _
            "@Flo2," & _
            "@Flo3," & _
            "@Flo4," & _
            "@Flo5," & _
            "@add_by," & _
            "@add_date," & _
            "@add_branch," & _
            "@update_by," & _
            "@update_date," & _
            "@update_branch," & _
            "@cancel_by," & _
            "@cancel_date," & _
            "@cancel_branch" & _
            ")"

            ' Clearing first removes parameters left on the shared command by an earlier call on
            ' this object.
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlClient.SqlParameter("@Invoice_Index", SqlDbType.VarChar, 13)).Value = _Invoice_Index
                .Add(New SqlClient.SqlParameter("@Invoice_No", SqlDbType.VarChar, 50)).Value = _Invoice_No
                ' Invoice_Date, Due_Date and the three audit dates are sent as SmallDateTime.
                ' Unset Date fields make the insert fail and roll back.
                .Add(New SqlClient.SqlParameter("@Invoice_Date", SqlDbType.SmallDateTime, 16)).Value = _Invoice_Date
                .Add(New SqlClient.SqlParameter("@Due_Date", SqlDbType.SmallDateTime, 16)).Value = _Due_Date
                .Add(New SqlClient.SqlParameter("@Customer_Index", SqlDbType.VarChar, 13)).Value = _Customer_Index
                .Add(New SqlClient.SqlParameter("@Customer_Shipping_Index", SqlDbType.VarChar, 13)).Value = _Customer_Shipping_Index
                .Add(New SqlClient.SqlParameter("@DocumentType_Index", SqlDbType.VarChar, 13)).Value = _DocumentType_Index
                .Add(New SqlClient.SqlParameter("@Order_Index", SqlDbType.VarChar, 13)).Value = _Order_Index
                .Add(New SqlClient.SqlParameter("@Remark", SqlDbType.NVarChar, 255)).Value = _Remark
                .Add(New SqlClient.SqlParameter("@Tax_No", SqlDbType.NVarChar, 50)).Value = _Tax_No
                .Add(New SqlClient.SqlParameter("@Ref_No1", SqlDbType.NVarChar, 50)).Value = _Ref_No1
                .Add(New SqlClient.SqlParameter("@Ref_No2", SqlDbType.NVarChar, 50)).Value = _Ref_No2
                .Add(New SqlClient.SqlParameter("@Ref_No3", SqlDbType.NVarChar, 50)).Value = _Ref_No3
                .Add(New SqlClient.SqlParameter("@Ref_No4", SqlDbType.NVarChar, 50)).Value = _Ref_No4
                .Add(New SqlClient.SqlParameter("@Ref_No5", SqlDbType.NVarChar, 50)).Value = _Ref_No5
                .Add(New SqlClient.SqlParameter("@Credit_Term", SqlDbType.NVarChar, 10)).Value = _Credit_Term
                .Add(New SqlClient.SqlParameter("@Currency_Index", SqlDbType.VarChar, 13)).Value = _Currency_Index
                .Add(New SqlClient.SqlParameter("@Exchange_Rate", SqlDbType.Float, 15)).Value = _Exchange_Rate
                .Add(New SqlClient.SqlParameter("@PaymentMethod_Index", SqlDbType.NVarChar, 13)).Value = _PaymentMethod_Index
                .Add(New SqlClient.SqlParameter("@Payment_Ref", SqlDbType.NVarChar, 50)).Value = _Payment_Ref
                ' This is the only date sent as DateTime rather than SmallDateTime.
                .Add(New SqlClient.SqlParameter("@FullPaid_Date", SqlDbType.DateTime, 23)).Value = _FullPaid_Date
                .Add(New SqlClient.SqlParameter("@Amount", SqlDbType.Float, 15)).Value = _Amount
                .Add(New SqlClient.SqlParameter("@Discount_Percent", SqlDbType.Int, 10)).Value = _Discount_Percent
                .Add(New SqlClient.SqlParameter("@Discount_Amt", SqlDbType.Float, 15)).Value = _Discount_Amt
                .Add(New SqlClient.SqlParameter("@Deposit_Amt", SqlDbType.Float, 15)).Value = _Deposit_Amt
                .Add(New SqlClient.SqlParameter("@Total_Amt", SqlDbType.Float, 15)).Value = _Total_Amt
                .Add(New SqlClient.SqlParameter("@VAT_Percent", SqlDbType.Int, 10)).Value = _VAT_Percent
                .Add(New SqlClient.SqlParameter("@VAT", SqlDbType.Float, 15)).Value = _VAT
                .Add(New SqlClient.SqlParameter("@Net_Amt", SqlDbType.Float, 15)).Value = _Net_Amt
                .Add(New SqlClient.SqlParameter("@Billing_Address", SqlDbType.NVarChar, 1000)).Value = _Billing_Address
                .Add(New SqlClient.SqlParameter("@Billing_Tel", SqlDbType.NVarChar, 100)).Value = _Billing_Tel
                .Add(New SqlClient.SqlParameter("@Billing_Fax", SqlDbType.NVarChar, 100)).Value = _Billing_Fax
                .Add(New SqlClient.SqlParameter("@Shipping_Address", SqlDbType.NVarChar, 1000)).Value = _Shipping_Address
                .Add(New SqlClient.SqlParameter("@Shipping_Tel", SqlDbType.NVarChar, 100)).Value = _Shipping_Tel
                .Add(New SqlClient.SqlParameter("@Shipping_Fax", SqlDbType.NVarChar, 100)).Value = _Shipping_Fax
                .Add(New SqlClient.SqlParameter("@Status", SqlDbType.Int, 10)).Value = _Status
                .Add(New SqlClient.SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = _Str1
                .Add(New SqlClient.SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = _Str2
                .Add(New SqlClient.SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = _Str3
                .Add(New SqlClient.SqlParameter("@Str4", SqlDbType.NVarChar, 100)).Value = _Str4
                .Add(New SqlClient.SqlParameter("@Str5", SqlDbType.NVarChar, 100)).Value = _Str5
                .Add(New SqlClient.SqlParameter("@Str6", SqlDbType.NVarChar, 100)).Value = _Str6
                .Add(New SqlClient.SqlParameter("@Str7", SqlDbType.NVarChar, 100)).Value = _Str7
                .Add(New SqlClient.SqlParameter("@Str8", SqlDbType.NVarChar, 100)).Value = _Str8
                .Add(New SqlClient.SqlParameter("@Str9", SqlDbType.NVarChar, 2000)).Value = _Str9
                .Add(New SqlClient.SqlParameter("@Str10", SqlDbType.NVarChar, 2000)).Value = _Str10
                .Add(New SqlClient.SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
                .Add(New SqlClient.SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
                .Add(New SqlClient.SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = _Flo3
                .Add(New SqlClient.SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = _Flo4
                .Add(New SqlClient.SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = _Flo5
                .Add(New SqlClient.SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                .Add(New SqlClient.SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                .Add(New SqlClient.SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                .Add(New SqlClient.SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlClient.SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlClient.SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                .Add(New SqlClient.SqlParameter("@cancel_by", SqlDbType.VarChar, 50)).Value = _cancel_by
                .Add(New SqlClient.SqlParameter("@cancel_date", SqlDbType.SmallDateTime, 16)).Value = _cancel_date
                .Add(New SqlClient.SqlParameter("@cancel_branch", SqlDbType.Int, 10)).Value = _cancel_branch
            End With

            Me.SetSQLString = tmpSQLString
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.connectDB()
            Me.EXEC_Command()
            ' The insert becomes visible only after this commit. A failure in EXEC_Command skips
            ' the commit and goes to Rollback.
            tran.Commit()
            Return "OK"
        Catch ex As Exception
            ' Undoes the insert, then passes the original exception up through SaveData.
            tran.Rollback()
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
#End Region

#Region "Update Record Option"
    ''' <summary>
    ''' Runs in one of two modes inside a transaction and returns _Invoice_Index in both. With
    ''' _StatusPrint set, it changes only Status on a row whose Status is 1; otherwise it overwrites
    ''' every column of the row matching _Invoice_Index with the current field values.
    ''' </summary>
    Public Function Update() As String
        Dim sb As New System.Text.StringBuilder
        Me.connectDB()
        Dim tran As SqlTransaction
        tran = Me.Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = tran


        Try
            ' Status-only mode, chosen through the three-argument constructor.
            If _StatusPrint <> "" Then
                sb.Remove(0, sb.Length)
                sb.Append(" Update tb_Invoice ")
                sb.Append(" SET Status= @StatusPrint")
                ' The Status=1 guard means rows in any other status are left unchanged. No error
                ' is raised in that case, and the key is still returned.
                sb.Append(" WHERE Invoice_Index=@Invoice_Index and Status=1")
                With Me.SQLServerCommand.Parameters
                    .Clear()
                    ' The string _StatusPrint goes into an Int parameter. Non-numeric text fails
                    ' when the command runs, and the update is rolled back.
                    .Add("@StatusPrint", SqlDbType.Int).Value = _StatusPrint
                    .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = _Invoice_Index
                End With
                Me.SetSQLString = sb.ToString
                Me.SetCommandType = enuCommandType.Text
                Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                Me.EXEC_Command()
                ' Commits and returns here, so the full-row update below is skipped.
                tran.Commit()
                Return _Invoice_Index
            End If

            Dim tmpSQLString As String = " "

            ' Invoice_Index is both set and matched on @Invoice_Index, so the key itself never
            ' changes. Every other column takes the field's current value, including unset
            ' defaults, so a caller must load the row before editing only some fields.
            tmpSQLString = " UPDATE tb_Invoice SET " & _
            "Invoice_Index=@Invoice_Index, " & _
            "    Invoice_No=@Invoice_No, " & _
            "    Invoice_Date=@Invoice_Date, " & _
            "    Due_Date=@Due_Date, " & _
            "    Customer_Index=@Customer_Index, " & _
            "    Customer_Shipping_Index=@Customer_Shipping_Index, " & _
            "    DocumentType_Index=@DocumentType_Index, " & _
            "    Order_Index=@Order_Index, " & _
            "    Remark=@Remark, " & _
            "    Tax_No=@Tax_No, " & _
            "    Ref_No1=@Ref_No1, " & _
            "    Ref_No2=@Ref_No2, " & _
            "    Ref_No3=@Ref_No3, " & _
            "    Ref_No4=@Ref_No4, " & _
            "    Ref_No5=@Ref_No5, " & _
            "    Credit_Term=@Credit_Term, " & _
            "    Currency_Index=@Currency_Index, " & _
            "    Exchange_Rate=@Exchange_Rate, " & _
            "    PaymentMethod_Index=@PaymentMethod_Index, " & _
            "    Payment_Ref=@Payment_Ref, " & _
            "    FullPaid_Date=@FullPaid_Date, " & _
            "    Amount=@Amount, " & _
            "    Discount_Percent=@Discount_Percent, " & _
            "    Discount_Amt=@Discount_Amt, " & _
            "    Deposit_Amt=@Deposit_Amt, " & _
            "    Total_Amt=@Total_Amt, " & _
            "    VAT_Percent=@VAT_Percent, " & _
            "    VAT=@VAT, " & _
            "    Net_Amt=@Net_Amt, " & _
            "    Billing_Address=@Billing_Address, " & _
            "    Billing_Tel=@Billing_Tel, " & _
            "    Billing_Fax=@Billing_Fax, " & _
            "    Shipping_Address=@Shipping_Address, " & _
            "    Shipping_Tel=@Shipping_Tel, " & _
            "    Shipping_Fax=@Shipping_Fax, " & _
            "    Status=@Status, " & _
            "    Str1=@Str1, " & _
            "    Str2=@Str2, " & _
            "    Str3=@Str3, " & _
            "    Str4=@Str4, " & _
            "    Str5=@Str5, " & _
            "    Str6=@Str6, " & _
            "    Str7=@Str7, " & _
            "    Str8=@Str8, " & _
            "    Str9=@Str9, " & _
            "    Str10=@Str10, " & _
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
            "    cancel_by=@cancel_by, " & _
            "    cancel_date=@cancel_date, " & _
            "    cancel_branch=@cancel_branch       " & _
            "     WHERE          Invoice_Index = @Invoice_Index"

            ' The parameter list must match the placeholders in the statement above. It is the
            ' same 59-parameter set that Insert uses.
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlClient.SqlParameter("@Invoice_Index", SqlDbType.VarChar, 13)).Value = _Invoice_Index
                .Add(New SqlClient.SqlParameter("@Invoice_No", SqlDbType.VarChar, 50)).Value = _Invoice_No
                .Add(New SqlClient.SqlParameter("@Invoice_Date", SqlDbType.SmallDateTime, 16)).Value = _Invoice_Date
                .Add(New SqlClient.SqlParameter("@Due_Date", SqlDbType.SmallDateTime, 16)).Value = _Due_Date
                .Add(New SqlClient.SqlParameter("@Customer_Index", SqlDbType.VarChar, 13)).Value = _Customer_Index
                .Add(New SqlClient.SqlParameter("@Customer_Shipping_Index", SqlDbType.VarChar, 13)).Value = _Customer_Shipping_Index
                .Add(New SqlClient.SqlParameter("@DocumentType_Index", SqlDbType.VarChar, 13)).Value = _DocumentType_Index
                .Add(New SqlClient.SqlParameter("@Order_Index", SqlDbType.VarChar, 13)).Value = _Order_Index
                .Add(New SqlClient.SqlParameter("@Remark", SqlDbType.NVarChar, 255)).Value = _Remark
                .Add(New SqlClient.SqlParameter("@Tax_No", SqlDbType.NVarChar, 50)).Value = _Tax_No
                .Add(New SqlClient.SqlParameter("@Ref_No1", SqlDbType.NVarChar, 50)).Value = _Ref_No1
                .Add(New SqlClient.SqlParameter("@Ref_No2", SqlDbType.NVarChar, 50)).Value = _Ref_No2
                .Add(New SqlClient.SqlParameter("@Ref_No3", SqlDbType.NVarChar, 50)).Value = _Ref_No3
                .Add(New SqlClient.SqlParameter("@Ref_No4", SqlDbType.NVarChar, 50)).Value = _Ref_No4
                .Add(New SqlClient.SqlParameter("@Ref_No5", SqlDbType.NVarChar, 50)).Value = _Ref_No5
                .Add(New SqlClient.SqlParameter("@Credit_Term", SqlDbType.NVarChar, 10)).Value = _Credit_Term
                .Add(New SqlClient.SqlParameter("@Currency_Index", SqlDbType.VarChar, 13)).Value = _Currency_Index
                .Add(New SqlClient.SqlParameter("@Exchange_Rate", SqlDbType.Float, 15)).Value = _Exchange_Rate
                .Add(New SqlClient.SqlParameter("@PaymentMethod_Index", SqlDbType.NVarChar, 13)).Value = _PaymentMethod_Index
                .Add(New SqlClient.SqlParameter("@Payment_Ref", SqlDbType.NVarChar, 50)).Value = _Payment_Ref
                .Add(New SqlClient.SqlParameter("@FullPaid_Date", SqlDbType.DateTime, 23)).Value = _FullPaid_Date
                .Add(New SqlClient.SqlParameter("@Amount", SqlDbType.Float, 15)).Value = _Amount
                .Add(New SqlClient.SqlParameter("@Discount_Percent", SqlDbType.Int, 10)).Value = _Discount_Percent
                .Add(New SqlClient.SqlParameter("@Discount_Amt", SqlDbType.Float, 15)).Value = _Discount_Amt
                .Add(New SqlClient.SqlParameter("@Deposit_Amt", SqlDbType.Float, 15)).Value = _Deposit_Amt
                .Add(New SqlClient.SqlParameter("@Total_Amt", SqlDbType.Float, 15)).Value = _Total_Amt
                .Add(New SqlClient.SqlParameter("@VAT_Percent", SqlDbType.Int, 10)).Value = _VAT_Percent
                .Add(New SqlClient.SqlParameter("@VAT", SqlDbType.Float, 15)).Value = _VAT
                .Add(New SqlClient.SqlParameter("@Net_Amt", SqlDbType.Float, 15)).Value = _Net_Amt
                .Add(New SqlClient.SqlParameter("@Billing_Address", SqlDbType.NVarChar, 1000)).Value = _Billing_Address
                .Add(New SqlClient.SqlParameter("@Billing_Tel", SqlDbType.NVarChar, 100)).Value = _Billing_Tel
                .Add(New SqlClient.SqlParameter("@Billing_Fax", SqlDbType.NVarChar, 100)).Value = _Billing_Fax
                .Add(New SqlClient.SqlParameter("@Shipping_Address", SqlDbType.NVarChar, 1000)).Value = _Shipping_Address
                .Add(New SqlClient.SqlParameter("@Shipping_Tel", SqlDbType.NVarChar, 100)).Value = _Shipping_Tel
                .Add(New SqlClient.SqlParameter("@Shipping_Fax", SqlDbType.NVarChar, 100)).Value = _Shipping_Fax
                .Add(New SqlClient.SqlParameter("@Status", SqlDbType.Int, 10)).Value = _Status
                .Add(New SqlClient.SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = _Str1
                .Add(New SqlClient.SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = _Str2
                .Add(New SqlClient.SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = _Str3
                .Add(New SqlClient.SqlParameter("@Str4", SqlDbType.NVarChar, 100)).Value = _Str4
                .Add(New SqlClient.SqlParameter("@Str5", SqlDbType.NVarChar, 100)).Value = _Str5
                .Add(New SqlClient.SqlParameter("@Str6", SqlDbType.NVarChar, 100)).Value = _Str6
                .Add(New SqlClient.SqlParameter("@Str7", SqlDbType.NVarChar, 100)).Value = _Str7
                .Add(New SqlClient.SqlParameter("@Str8", SqlDbType.NVarChar, 100)).Value = _Str8
                .Add(New SqlClient.SqlParameter("@Str9", SqlDbType.NVarChar, 2000)).Value = _Str9
                .Add(New SqlClient.SqlParameter("@Str10", SqlDbType.NVarChar, 2000)).Value = _Str10
                .Add(New SqlClient.SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
                .Add(New SqlClient.SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
                .Add(New SqlClient.SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = _Flo3
                .Add(New SqlClient.SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = _Flo4
                .Add(New SqlClient.SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = _Flo5
                .Add(New SqlClient.SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                .Add(New SqlClient.SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                .Add(New SqlClient.SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                .Add(New SqlClient.SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlClient.SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlClient.SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                .Add(New SqlClient.SqlParameter("@cancel_by", SqlDbType.VarChar, 50)).Value = _cancel_by
                .Add(New SqlClient.SqlParameter("@cancel_date", SqlDbType.SmallDateTime, 16)).Value = _cancel_date
                .Add(New SqlClient.SqlParameter("@cancel_branch", SqlDbType.Int, 10)).Value = _cancel_branch
            End With

            Me.SetSQLString = tmpSQLString
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.connectDB()
            Me.EXEC_Command()
            tran.Commit()
            ' Also returned when no row matched the key. The caller cannot tell zero affected rows
            ' from a real update.
            Return _Invoice_Index
        Catch ex As Exception
            ' Undoes the update and rethrows the original exception.
            tran.Rollback()
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
#End Region

#Region "Update_RESET Record Option"
    ''' <summary>
    ''' Sets only the Status column of one invoice inside a transaction and returns _Invoice_Index.
    ''' The new value comes from _StatusPrint when that is non-empty, and from _Status otherwise.
    ''' </summary>
    Public Function Update_RESET() As String
        Dim sb As New System.Text.StringBuilder
        Me.connectDB()
        Dim tran As SqlTransaction
        tran = Me.Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = tran


        Try
            ' Unlike Update's status-only mode, this statement has no Status=1 guard, so it resets
            ' the row whatever its current status.
            If _StatusPrint <> "" Then
                sb.Remove(0, sb.Length)
                sb.Append(" Update tb_Invoice ")
                sb.Append(" SET Status= @StatusPrint")
                ' The row is matched by key alone. For example, StatusPrint "0" sets Status to 0
                ' even if the row was at -1.
                sb.Append(" WHERE Invoice_Index=@Invoice_Index")
                With Me.SQLServerCommand.Parameters
                    .Clear()
                    .Add("@StatusPrint", SqlDbType.Int).Value = _StatusPrint
                    .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = _Invoice_Index
                End With
                Me.SetSQLString = sb.ToString
                Me.SetCommandType = enuCommandType.Text
                Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                Me.EXEC_Command()
                tran.Commit()
                Return _Invoice_Index
            End If

            Dim tmpSQLString As String = " "

            ' Writes _Status, which the caller must set beforehand. A new object has _Status = 0.
            tmpSQLString = " UPDATE tb_Invoice SET " & _
            " Status=@Status " & _
            " WHERE Invoice_Index = @Invoice_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlClient.SqlParameter("@Status", SqlDbType.Int, 10)).Value = _Status
                .Add(New SqlClient.SqlParameter("@Invoice_Index", SqlDbType.VarChar, 13)).Value = _Invoice_Index
            End With

            Me.SetSQLString = tmpSQLString
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.connectDB()
            Me.EXEC_Command()
            tran.Commit()
            Return _Invoice_Index
        Catch ex As Exception
            tran.Rollback()
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Cancels an invoice or removes one of its items, and undoes the charge markers tied to it,
    ''' all in one transaction; it returns _Invoice_Index. WithDraw_Charge = 0 also marks the
    ''' invoice -1 and resets charge flags in tb_OrderItem and svar_DailyBalance. The item scope
    ''' depends on _InvoiceItem_Index. Any failure rolls back every step.
    ''' </summary>
    Public Function Delete(ByVal WithDraw_Charge As Integer) As String

        Dim tmpSQLString As String = ""
        Dim tmpChargeStatus As Integer
        Me.connectDB()
        Dim tran As SqlTransaction
        tran = Me.Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = tran


        Try
            ' Both parameters are bound once here and reused by the first batch, the item query
            ' and the per-item statements. @InvoiceItem_Index is added even when it is empty,
            ' because the Case 2 statement compares it with ''.
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = _Invoice_Index
                ' Bound without a size, so SqlClient infers the size from the value.
                .Add("@InvoiceItem_Index", SqlDbType.VarChar).Value = _InvoiceItem_Index
            End With

            ' The full-cancel block. It runs whenever WithDraw_Charge is 0, including in
            ' single-item mode, and then it still marks the whole invoice -1.
            If WithDraw_Charge = 0 Then
                tmpSQLString = " UPDATE tb_Invoice SET Status=-1 WHERE Invoice_Index=@Invoice_Index"
                ' Order items linked through tb_InvoiceItem.DocumentPlan_Index go from
                ' Charge_Status 3 back to 0. Rows with any other Charge_Status are not touched.
                tmpSQLString &= " UPDATE tb_OrderItem  SET Charge_Status=0 where  Charge_Status= 3 AND Order_Index IN (SELECT DocumentPlan_Index FROM tb_InvoiceItem WHERE Invoice_Index=@Invoice_Index)"
                ' Daily balance rows for the same orders go from Charge_Status 1 back to 0.
                tmpSQLString &= " UPDATE svar_DailyBalance  SET Charge_Status=0  where  Charge_Status= 1 AND Order_Index IN (SELECT DocumentPlan_Index FROM tb_InvoiceItem WHERE Invoice_Index=@Invoice_Index)"
                Me.SetSQLString = tmpSQLString
                Me.SetCommandType = enuCommandType.Text
                Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                Me.EXEC_Command()
            End If


            '----------------------------------------
            tmpSQLString = "     SELECT   *"
            tmpSQLString &= "     FROM    tb_InvoiceItem "
            tmpSQLString &= "     WHERE   Invoice_Index=@Invoice_Index"

            ' An empty _InvoiceItem_Index reads every item of the invoice; otherwise only the
            ' matching item row is read.
            Select Case _InvoiceItem_Index
                Case ""
                Case Else
                    tmpSQLString &= "     AND   InvoiceItem_Index=@InvoiceItem_Index"
            End Select

            With Me.SQLServerCommand
                .Connection = Connection
                .Transaction = tran
                .CommandText = tmpSQLString
                ' A timeout of 0 lets the item query run without a time limit.
                .CommandTimeout = 0
            End With
            With DataAdapter
                .SelectCommand = Me.SQLServerCommand
                .SelectCommand.Transaction = tran
                ' The item rows are read into a new DataSet under the table name "INV" on the same
                ' transaction, so they include changes from the first batch.
                DS = New DataSet
                .Fill(DS, "INV")
            End With

            ' The SQL text is cleared only here, before the loop. Each pass appends to it and
            ' executes the whole text built so far. For example, items with Charge_Status 1 and
            ' then 4 run the storage statement once on pass one, then the storage and load
            ' statements together on pass two.
            tmpSQLString = ""
            If Not DS.Tables("INV").Rows.Count = 0 Then
                ' With no item rows, the loop is skipped, and only the billing statements below
                ' run.
                For Each R As DataRow In DS.Tables("INV").Rows
                    ' The Charge_Status text is implicitly converted to Integer. Values other than
                    ' 1 to 4 add no charge statement, but the status or delete statement below is
                    ' still appended.
                    tmpChargeStatus = R.Item("Charge_Status").ToString
                    Select Case tmpChargeStatus
                        ' Charge_Status 1 clears Invoice_Index_StorageCharge on every withdrawal
                        ' row that points to this invoice, even in single-item mode.
                        Case 1      'Charge_Type=1 Storage Charge
                            tmpSQLString &= " UPDATE tb_WithDraw    "

                            tmpSQLString &= " SET  Invoice_Index_StorageCharge=''"

                            tmpSQLString &= " WHERE  Invoice_Index_StorageCharge=@Invoice_Index"
                        Case 2      'Charge_Type=2 Unload Charge
                            ' Packing rows go from Charge_Status 2 back to 0. The condition on
                            ' @InvoiceItem_Index limits this to one item when a key is set, or
                            ' covers all items when it is ''.
                            tmpSQLString &= " UPDATE tb_Packing  SET Charge_Status=0  where  Charge_Status = 2 AND Packing_Index IN (SELECT DocumentPlan_Index FROM tb_InvoiceItem WHERE Invoice_Index=@Invoice_Index AND Charge_Status = 2 AND (@InvoiceItem_Index = '' OR InvoiceItem_Index=@InvoiceItem_Index))"

                        ' Charge_Status 3 clears Invoice_Index_UNLoadCharge on withdrawals that
                        ' point to this invoice.
                        Case 3      'Charge_Type=3 Loading Charge, Unpack Charge
                            tmpSQLString &= " UPDATE tb_WithDraw    "

                            tmpSQLString &= " SET  Invoice_Index_UNLoadCharge=''"

                            tmpSQLString &= " WHERE  Invoice_Index_UNLoadCharge=@Invoice_Index"

                        ' Charge_Status 4 clears Invoice_Index_LoadCharge on withdrawals that
                        ' point to this invoice.
                        Case 4   'Charge_Type=4 Withdraw Charge
                            tmpSQLString &= " UPDATE tb_WithDraw    "

                            tmpSQLString &= " SET  Invoice_Index_LoadCharge=''"

                            tmpSQLString &= " WHERE  Invoice_Index_LoadCharge=@Invoice_Index"

                    End Select

                    ' Whole-invoice mode marks the header -1, and single-item mode deletes only
                    ' that tb_InvoiceItem row. Either statement is appended once per pass.
                    Select Case _InvoiceItem_Index
                        Case ""
                            tmpSQLString &= " UPDATE tb_Invoice SET Status=-1 WHERE Invoice_Index=@Invoice_Index"
                        Case Else
                            tmpSQLString &= " DELETE tb_InvoiceItem  WHERE InvoiceItem_Index=@InvoiceItem_Index"
                    End Select


                    ' Executed inside the loop, so the number of executions equals the number of
                    ' item rows.
                    Me.SetSQLString = tmpSQLString
                    Me.SetCommandType = enuCommandType.Text
                    Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                    Me.EXEC_Command()

                Next
            End If


            'update and delete svar_TransactionLocationBilling
            tmpSQLString = " UPDATE svar_TransactionLocationBilling"
            ' Billing transaction rows for the invoice are set back to Status 1. This runs in
            ' every mode, including single-item deletes.
            tmpSQLString &= " SET Status = 1"
            tmpSQLString &= " WHERE Invoice_Index = @Invoice_Index "

            ' Clearing removes @InvoiceItem_Index, because these last two statements need only the
            ' invoice key.
            With Me.SQLServerCommand.Parameters()
                .Clear()
                .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = _Invoice_Index
            End With
            Me.SetSQLString = tmpSQLString
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.EXEC_Command()


            ' The daily billing rows for the invoice are removed outright rather than flagged.
            tmpSQLString = " DELETE svar_TransactionLocationBillingDaily"
            tmpSQLString &= " WHERE Invoice_Index = @Invoice_Index "

            With Me.SQLServerCommand.Parameters()
                .Clear()
                .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = _Invoice_Index
            End With
            Me.SetSQLString = tmpSQLString
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            Me.EXEC_Command()

            ' All steps become visible together. An exception in any step goes to Rollback, and
            ' none of them are kept.
            tran.Commit()
            Return _Invoice_Index
        Catch ex As Exception
            tran.Rollback()
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

End Class
