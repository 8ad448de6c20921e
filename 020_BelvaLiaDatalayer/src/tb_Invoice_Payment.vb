' Stores, edits and soft-cancels invoice payment rows in tb_Invoice_Payment, and runs read queries
' over that table and VIEW_PaymentHistory, using the connection and command helpers of its SQL
' Server base class. An instance is built with an operation type and, for adding or editing, a
' second instance whose property values are written. SaveData then routes to Insert, Update or
' Delete. Each write opens the connection, begins a transaction, attaches it to SQLServerCommand,
' runs its statements, and commits or rolls back before disconnecting. Read methods leave their
' result in the DataTable property and the duplicate check leaves its count in ScalarOutput, so
' callers read those properties after the call.
Imports System.Text
Imports WMS_STD_Formula
Imports WMS_STD_Formula.DBType_SQLServer
Imports System.Data.SqlClient

Public Class tb_Invoice_Payment
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Holds the result of the most recent read, and each query method replaces it; it starts as an
    ''' empty table rather than Nothing.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    ''' <summary>
    ''' The record whose values Insert and Update write. Only the two-argument constructor sets it,
    ''' so those two operations need that constructor; Delete reads this instance's own fields
    ''' instead.
    ''' </summary>
    Private _objHeaderPayment As tb_Invoice_Payment
    ''' <summary>
    ''' Last string result: the key returned by a write through SaveData, or the count text from
    ''' isExitPaymentNo.
    ''' </summary>
    Private _scalarOutput As String

    ''' <summary>
    ''' Backing fields for the row columns. Delete reads _Payment_Index and _status_id from this
    ''' instance itself, while Insert and Update read the matching properties of _objHeaderPayment.
    ''' </summary>
    Private _Payment_Index As String
    Private _Payment_No As String
    Private _Payment_Date As Date
    Private _PaymentType_Index As String
    Private _Customer_Index As String
    Private _InvoiceType_Index As String
    Private _Invoice_Index As String
    Private _Invoice_Date As Date
    Private _Payment_Amount As Double
    Private _Invoice_Amount As Double
    Private _address As String
    Private _tel As String
    Private _fax As String
    Private _Comment As String
    Private _Str1 As String
    Private _Str2 As String
    Private _Str3 As String
    Private _Str4 As String
    Private _Str5 As String
    Private _Str6 As String
    Private _Str7 As String
    Private _Str8 As String
    Private _Str9 As String
    Private _Str10 As String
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
    Private _cancel_by As String
    Private _cancel_date As Date
    Private _cancel_branch As Integer
    Private _status_id As Integer
    ''' <summary>
    ''' Insert writes this value into tb_Invoice.Status, not into the payment row.
    ''' </summary>
    Private _status_invoice As Integer

    ''' <summary>
    ''' Chosen by the constructor and read only by SaveData; with the parameterless constructor it
    ''' keeps the default 0, which is ADDNEW.
    ''' </summary>
    Private objStatus As enuOperation_Type

    ''' <summary>
    ''' I_Insert and U_Update share the values of ADDNEW and UPDATE, so they take the same branch in
    ''' SaveData; SEARCH and NULL have no write branch and fall to Case Else.
    ''' </summary>
    Public Enum enuOperation_Type As Integer
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        I_Insert = ADDNEW
        U_Update = UPDATE
    End Enum

    ' property .
    ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property
    ''' <summary>
    ''' Key of the payment row: Insert stores it, Update and Delete match on it, and each of them
    ''' returns it as its result.
    ''' </summary>
    Public Property Payment_Index() As String
        Get
            Return _Payment_Index
        End Get
        Set(ByVal value As String)
            _Payment_Index = value
        End Set
    End Property
    Public Property Payment_No() As String
        Get
            Return _Payment_No
        End Get
        Set(ByVal value As String)
            _Payment_No = value
        End Set
    End Property
    Public Property Payment_Date() As Date
        Get
            Return _Payment_Date
        End Get
        Set(ByVal value As Date)
            _Payment_Date = value
        End Set
    End Property
    Public Property PaymentType_Index() As String
        Get
            Return _PaymentType_Index
        End Get
        Set(ByVal value As String)
            _PaymentType_Index = value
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
    Public Property InvoiceType_Index() As String
        Get
            Return _InvoiceType_Index
        End Get
        Set(ByVal value As String)
            _InvoiceType_Index = value
        End Set
    End Property
    Public Property Invoice_Index() As String
        Get
            Return _Invoice_Index
        End Get
        Set(ByVal value As String)
            _Invoice_Index = value
        End Set
    End Property
    Public Property Invoice_Date() As Date
        Get
            Return _Invoice_Date
        End Get
        Set(ByVal value As Date)
            _Invoice_Date = value
        End Set
    End Property
    Public Property Payment_Amount() As Double
        Get
            Return _Payment_Amount
        End Get
        Set(ByVal value As Double)
            _Payment_Amount = value
        End Set
    End Property
    Public Property Invoice_Amount() As Double
        Get
            Return _Invoice_Amount
        End Get
        Set(ByVal value As Double)
            _Invoice_Amount = value
        End Set
    End Property
    Public Property address() As String
        Get
            Return _address
        End Get
        Set(ByVal value As String)
            _address = value
        End Set
    End Property
    Public Property tel() As String
        Get
            Return _tel
        End Get
        Set(ByVal value As String)
            _tel = value
        End Set
    End Property
    Public Property fax() As String
        Get
            Return _fax
        End Get
        Set(ByVal value As String)
            _fax = value
        End Set
    End Property
    Public Property Comment() As String
        Get
            Return _Comment
        End Get
        Set(ByVal value As String)
            _Comment = value
        End Set
    End Property
    ''' <summary>
    ''' Str1 to Str10 and Flo1 to Flo5 are kept on the object only; Insert and Update always write
    ''' empty strings and zeros to those columns whatever these properties hold.
    ''' </summary>
    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal value As String)
            _Str1 = value
        End Set
    End Property
    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal value As String)
            _Str2 = value
        End Set
    End Property
    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal value As String)
            _Str3 = value
        End Set
    End Property
    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal value As String)
            _Str4 = value
        End Set
    End Property
    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal value As String)
            _Str5 = value
        End Set
    End Property
    Public Property Str6() As String
        Get
            Return _Str6
        End Get
        Set(ByVal value As String)
            _Str6 = value
        End Set
    End Property
    Public Property Str7() As String
        Get
            Return _Str7
        End Get
        Set(ByVal value As String)
            _Str7 = value
        End Set
    End Property
    Public Property Str8() As String
        Get
            Return _Str8
        End Get
        Set(ByVal value As String)
            _Str8 = value
        End Set
    End Property
    Public Property Str9() As String
        Get
            Return _Str9
        End Get
        Set(ByVal value As String)
            _Str9 = value
        End Set
    End Property
    Public Property Str10() As String
        Get
            Return _Str10
        End Get
        Set(ByVal value As String)
            _Str10 = value
        End Set
    End Property
    Public Property Flo1() As Double
        Get
            Return _Flo1
        End Get
        Set(ByVal value As Double)
            _Flo1 = value
        End Set
    End Property
    Public Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal value As Double)
            _Flo2 = value
        End Set
    End Property
    Public Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal value As Double)
            _Flo3 = value
        End Set
    End Property
    Public Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal value As Double)
            _Flo4 = value
        End Set
    End Property
    Public Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal value As Double)
            _Flo5 = value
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
    ''' <summary>
    ''' The add, update and cancel dates, cancel_by and cancel_branch are never sent by the
    ''' statements in this class; add_by, add_branch, update_by and update_branch are filled from
    ''' WV_UserName and WV_Branch_ID rather than from these properties.
    ''' </summary>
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
    Public Property cancel_by() As String
        Get
            Return _cancel_by
        End Get
        Set(ByVal value As String)
            _cancel_by = value
        End Set
    End Property
    Public Property cancel_date() As Date
        Get
            Return _cancel_date
        End Get
        Set(ByVal value As Date)
            _cancel_date = value
        End Set
    End Property
    Public Property cancel_branch() As Integer
        Get
            Return _cancel_branch
        End Get
        Set(ByVal value As Integer)
            _cancel_branch = value
        End Set
    End Property
    ''' <summary>
    ''' Only Delete uses this, writing it into the row's Status_Id; Insert always stores 1, and
    ''' every read skips rows whose status_id is -1.
    ''' </summary>
    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal value As Integer)
            _status_id = value
        End Set
    End Property
    Public Property status_invoice() As Integer
        Get
            Return _status_invoice
        End Get
        Set(ByVal value As Integer)
            _status_invoice = value
        End Set
    End Property

    ' method.
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Sets the operation for SaveData without a header record, which fits DELETE because Delete
    ''' reads this instance's own Payment_Index and status_id.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Needed for ADDNEW and UPDATE: the given record supplies every value that Insert and Update
    ''' write.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objHeaderPayment As tb_Invoice_Payment)
        objStatus = Operation_Type
        _objHeaderPayment = objHeaderPayment
    End Sub

    ''' <summary>
    ''' Runs the write chosen at construction and returns the payment key it gives. Each branch
    ''' stores that result in _scalarOutput first, so ScalarOutput holds it afterwards, and an empty
    ''' result is passed on as empty. Exceptions from the write, already rolled back there, are
    ''' rethrown to the caller.
    ''' </summary>
    Public Function SaveData() As String
        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    _scalarOutput = Insert()
                    If _scalarOutput <> "" Then
                        Return _scalarOutput
                    Else
                        Return ""
                    End If

                Case enuOperation_Type.UPDATE
                    _scalarOutput = Update()
                    If _scalarOutput <> "" Then
                        Return _scalarOutput
                    Else
                        Return ""
                    End If

                Case enuOperation_Type.DELETE
                    _scalarOutput = Delete()
                    If _scalarOutput <> "" Then
                        Return _scalarOutput
                    Else
                        Return ""
                    End If

                Case Else
                    ' Reached for SEARCH and NULL: no database call is made, and the Boolean is
                    ' converted to the function's String return type.
                    Return True
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Loads every payment row not marked -1 into DataTable; the connection is closed in Finally
    ''' whether or not the fill succeeds.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try

            strSQL = " SELECT     *  FROM tb_Invoice_Payment " _
                & " WHERE    status_id <> -1 "

            ' The SQL text is handed to the base class, whose connectDB and EXEC_DataAdapter run
            ' it and whose GetDataTable returns the filled table.
            Me.SetSQLString = strSQL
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
    ''' Totals Payment_Amount for non-cancelled payments into DataTable as one column named
    ''' Payment_Amount. With an invoice key, the filter and GROUP BY give one row for an invoice
    ''' that has payments and no rows for one that has none. With an empty key there is no GROUP BY,
    ''' so the sum covers all invoices and comes back as a single row, NULL when no live rows exist.
    ''' </summary>
    Public Sub getAmountInvoice(ByVal Invoice_Index As String)
        Dim strSQL As String = " "
        Try

            strSQL = " select Sum(Payment_Amount) as Payment_Amount from tb_invoice_Payment "
            strSQL &= " WHERE status_id <> -1 "
            ' The GROUP BY is added only together with the key filter; grouping without the filter
            ' would split the total into one row per invoice.
            If Invoice_Index <> "" Then
                strSQL &= "AND Invoice_Index=@Invoice_Index GROUP BY Invoice_Index "
            End If
            Me.SetSQLString = strSQL
            connectDB()
            ' Uses its own SqlCommand on the base connection rather than SQLServerCommand, so the
            ' parameter added here does not touch the shared command's collection; the command and
            ' the adapter are both disposed on exit.
            Using cmd As New SqlCommand(strSQL, Me.Connection)
                cmd.CommandType = CommandType.Text
                ' The parameter is added under the same condition as its placeholder, so the
                ' command carries @Invoice_Index exactly when the SQL refers to it.
                If Invoice_Index <> "" Then
                    cmd.Parameters.Add("@Invoice_Index", SqlDbType.VarChar, 50).Value = Invoice_Index
                End If
                Using da As New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    da.Fill(dt)
                    _dataTable = dt
                End Using
            End Using

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()

        End Try
    End Sub

    ''' <summary>
    ''' Reads VIEW_PaymentHistory rows not marked -1 into DataTable. strWhere is appended as raw SQL
    ''' right after the status test, so it must start with a connector such as " AND " (it may also
    ''' add ORDER BY); an empty string returns all live rows.
    ''' </summary>
    Public Sub getPaymentHistory(ByVal strWhere As String)
        Dim strSQL As New Text.StringBuilder
        Try
            strSQL.Append(" select * ")
            strSQL.Append(" FROM VIEW_PaymentHistory ")
            strSQL.Append(" WHERE VIEW_PaymentHistory.status_id <> -1 ")
            If strWhere <> "" Then
                strSQL.Append(strWhere)
            End If

            Me.SetSQLString = strSQL.ToString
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
    ''' Adds the payment row and sets the paid invoice's status in one transaction, returning the
    ''' header's Payment_Index after commit. If either statement throws, both are rolled back and
    ''' the exception goes to the caller; disconnectDB runs in every case.
    ''' </summary>
    Private Function Insert() As String
        Dim sqlTran As SqlTransaction
        Dim sqlStr As New Text.StringBuilder
        Me.connectDB()
        ' The transaction is begun on the base connection and attached to SQLServerCommand, whose
        ' parameter collection both statements below fill before EXEC_Command runs.
        sqlTran = Me.Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = sqlTran

        Try
            ' Insert Header
            sqlStr.Append(" INSERT INTO tb_Invoice_Payment(Payment_Index,Payment_No,Payment_Date,PaymentType_Index,Customer_Index,InvoiceType_Index,Invoice_Index,Invoice_Date,Payment_Amount,Invoice_Amount,address,tel,fax,Comment,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,status_id)")
            sqlStr.Append("       VALUES(@Payment_Index,@Payment_No,@Payment_Date,@PaymentType_Index,@Customer_Index,@InvoiceType_Index,@Invoice_Index,@Invoice_Date,@Payment_Amount,@Invoice_Amount,@address,@tel,@fax,@Comment,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@status_id)")
            With Me.SQLServerCommand.Parameters
                ' Cleared first because SQLServerCommand belongs to the instance and may still
                ' hold parameters from an earlier call.
                .Clear()
                .Add("@Payment_Index", SqlDbType.VarChar, 13).Value = _objHeaderPayment.Payment_Index
                .Add("@Payment_No", SqlDbType.VarChar, 50).Value = _objHeaderPayment.Payment_No
                .Add("@Payment_Date", SqlDbType.SmallDateTime, 16).Value = _objHeaderPayment.Payment_Date
                .Add("@PaymentType_Index", SqlDbType.VarChar, 13).Value = _objHeaderPayment.PaymentType_Index
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objHeaderPayment.Customer_Index
                .Add("@InvoiceType_Index", SqlDbType.VarChar, 13).Value = _objHeaderPayment.InvoiceType_Index
                .Add("@Invoice_Index", SqlDbType.VarChar, 50).Value = _objHeaderPayment.Invoice_Index
                .Add("@Invoice_Date", SqlDbType.SmallDateTime, 16).Value = _objHeaderPayment.Invoice_Date
                .Add("@Payment_Amount", SqlDbType.Float, 15).Value = _objHeaderPayment.Payment_Amount
                .Add("@Invoice_Amount", SqlDbType.Float, 15).Value = _objHeaderPayment.Invoice_Amount
                .Add("@address", SqlDbType.VarChar, 255).Value = _objHeaderPayment.address
                .Add("@tel", SqlDbType.VarChar, 50).Value = _objHeaderPayment.tel
                .Add("@fax", SqlDbType.VarChar, 50).Value = _objHeaderPayment.fax
                .Add("@Comment", SqlDbType.VarChar, 255).Value = _objHeaderPayment.Comment
                ' The spare text and number columns get fixed empty and zero values, not the
                ' header's Str and Flo properties.
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = ""
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = ""
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = ""
                .Add("@Str4", SqlDbType.NVarChar, 100).Value = ""
                .Add("@Str5", SqlDbType.NVarChar, 100).Value = ""
                .Add("@Str6", SqlDbType.NVarChar, 100).Value = ""
                .Add("@Str7", SqlDbType.NVarChar, 100).Value = ""
                .Add("@Str8", SqlDbType.NVarChar, 100).Value = ""
                .Add("@Str9", SqlDbType.NVarChar, 2000).Value = ""
                .Add("@Str10", SqlDbType.NVarChar, 2000).Value = ""
                .Add("@Flo1", SqlDbType.Float, 15).Value = 0
                .Add("@Flo2", SqlDbType.Float, 15).Value = 0
                .Add("@Flo3", SqlDbType.Float, 15).Value = 0
                .Add("@Flo4", SqlDbType.Float, 15).Value = 0
                .Add("@Flo5", SqlDbType.Float, 15).Value = 0
                ' New rows start with status_id 1, so they are not hidden by the -1 filter that
                ' the read queries apply.
                .Add("@status_id", SqlDbType.Int, 10).Value = 1
                ' The creator and branch come from WV_UserName and WV_Branch_ID, not from the
                ' header's add_by and add_branch.
                .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@add_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
            End With

            Me.SetSQLString = sqlStr.ToString
            ' 1 is the value of CommandType.Text in ADO.NET; every statement in this class is
            ' plain SQL text.
            Me.SetCommandType = 1
            Me.SetEXEC_TYPE = EXEC.NonQuery
            Me.EXEC_Command()

            ' The builder is emptied and reused for the second statement of the same transaction.
            sqlStr.Remove(0, sqlStr.Length)
            sqlStr.Append(" Update tb_Invoice ")
            ' status_invoice is an Integer, so it is concatenated into the SQL as digits; for
            ' example, a value of 2 gives " SET Status=2".
            sqlStr.Append(" SET Status=" & _objHeaderPayment.status_invoice)
            sqlStr.Append(" WHERE Invoice_Index=@Invoice_Index")
            With Me.SQLServerCommand.Parameters
                ' The insert's parameters are dropped so that only @Invoice_Index is sent with the
                ' invoice update.
                .Clear()
                .Add("@Invoice_Index", SqlDbType.VarChar, 50).Value = _objHeaderPayment.Invoice_Index
            End With
            Me.SetSQLString = sqlStr.ToString
            Me.SetCommandType = 1
            Me.SetEXEC_TYPE = EXEC.NonQuery
            Me.EXEC_Command()


            ' Commit comes only after both statements succeed, so this method does not keep a
            ' payment row without its invoice status change.
            sqlTran.Commit()
            Return _objHeaderPayment.Payment_Index
        Catch ex As Exception
            sqlTran.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Rewrites every listed column of the payment row matched by the header's Payment_Index and
    ''' returns that key. Status_id, the add fields and tb_Invoice are left unchanged, while the
    ''' spare Str and Flo columns are reset to empty and zero on each update. The affected row count
    ''' is not checked, so the key is returned even when no row matches.
    ''' </summary>
    Public Function Update() As String
        Dim sqlTran As SqlTransaction
        Dim sqlStr As New Text.StringBuilder
        Me.connectDB()
        sqlTran = Me.Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = sqlTran
        Try
            ' Update Header
            sqlStr.Append(" UPDATE tb_Invoice_Payment")
            ' Payment_Index is set to the same value it is matched on, so the key itself does not
            ' change.
            sqlStr.Append(" SET Payment_Index=@Payment_Index,")
            sqlStr.Append("     Payment_No=@Payment_No,")
            sqlStr.Append("     Payment_Date=@Payment_Date,")
            sqlStr.Append("     PaymentType_Index=@PaymentType_Index,")
            sqlStr.Append("     Customer_Index=@Customer_Index,")
            sqlStr.Append("     InvoiceType_Index=@InvoiceType_Index,")
            sqlStr.Append("     Invoice_Index=@Invoice_Index,")
            sqlStr.Append("     Invoice_Date=@Invoice_Date,")
            sqlStr.Append("     Payment_Amount=@Payment_Amount,")
            sqlStr.Append("     Invoice_Amount=@Invoice_Amount,")
            sqlStr.Append("     address=@address,")
            sqlStr.Append("     tel=@tel,")
            sqlStr.Append("     fax=@fax,")
            sqlStr.Append("     Comment=@Comment,")
            sqlStr.Append("     Str1=@Str1,")
            sqlStr.Append("     Str2=@Str2,")
            sqlStr.Append("     Str3=@Str3,")
            sqlStr.Append("     Str4=@Str4,")
            sqlStr.Append("     Str5=@Str5,")
            sqlStr.Append("     Str6=@Str6,")
            sqlStr.Append("     Str7=@Str7,")
            sqlStr.Append("     Str8=@Str8,")
            sqlStr.Append("     Str9=@Str9,")
            sqlStr.Append("     Str10=@Str10,")
            sqlStr.Append("     Flo1=@Flo1,")
            sqlStr.Append("     Flo2=@Flo2,")
            sqlStr.Append("     Flo3=@Flo3,")
            sqlStr.Append("     Flo4=@Flo4,")
            sqlStr.Append("     Flo5=@Flo5,")
            sqlStr.Append("     update_by=@update_by,")
            sqlStr.Append("     update_branch=@update_branch")
            sqlStr.Append("           WHERE          Payment_Index = @Payment_Index")
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@Payment_Index", SqlDbType.VarChar, 13).Value = _objHeaderPayment.Payment_Index
                .Add("@Payment_No", SqlDbType.VarChar, 50).Value = _objHeaderPayment.Payment_No
                .Add("@Payment_Date", SqlDbType.SmallDateTime, 16).Value = _objHeaderPayment.Payment_Date
                .Add("@PaymentType_Index", SqlDbType.VarChar, 13).Value = _objHeaderPayment.PaymentType_Index
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objHeaderPayment.Customer_Index
                .Add("@InvoiceType_Index", SqlDbType.VarChar, 13).Value = _objHeaderPayment.InvoiceType_Index
                .Add("@Invoice_Index", SqlDbType.VarChar, 50).Value = _objHeaderPayment.Invoice_Index
                .Add("@Invoice_Date", SqlDbType.SmallDateTime, 16).Value = _objHeaderPayment.Invoice_Date
                .Add("@Payment_Amount", SqlDbType.Float, 15).Value = _objHeaderPayment.Payment_Amount
                .Add("@Invoice_Amount", SqlDbType.Float, 15).Value = _objHeaderPayment.Invoice_Amount
                .Add("@address", SqlDbType.VarChar, 255).Value = _objHeaderPayment.address
                .Add("@tel", SqlDbType.VarChar, 50).Value = _objHeaderPayment.tel
                .Add("@fax", SqlDbType.VarChar, 50).Value = _objHeaderPayment.fax
                .Add("@Comment", SqlDbType.VarChar, 255).Value = _objHeaderPayment.Comment
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = ""
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = ""
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = ""
                .Add("@Str4", SqlDbType.NVarChar, 100).Value = ""
                .Add("@Str5", SqlDbType.NVarChar, 100).Value = ""
                .Add("@Str6", SqlDbType.NVarChar, 100).Value = ""
                .Add("@Str7", SqlDbType.NVarChar, 100).Value = ""
                .Add("@Str8", SqlDbType.NVarChar, 100).Value = ""
                .Add("@Str9", SqlDbType.NVarChar, 2000).Value = ""
                .Add("@Str10", SqlDbType.NVarChar, 2000).Value = ""
                .Add("@Flo1", SqlDbType.Float, 15).Value = 0
                .Add("@Flo2", SqlDbType.Float, 15).Value = 0
                .Add("@Flo3", SqlDbType.Float, 15).Value = 0
                .Add("@Flo4", SqlDbType.Float, 15).Value = 0
                .Add("@Flo5", SqlDbType.Float, 15).Value = 0
                ' The editor and branch come from WV_UserName and WV_Branch_ID; update_date is not
                ' part of this statement.
                .Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@update_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
            End With

            Me.SetSQLString = sqlStr.ToString
            Me.SetCommandType = 1
            Me.SetEXEC_TYPE = EXEC.NonQuery
            Me.connectDB()
            Me.EXEC_Command()
            sqlTran.Commit()
            Return _objHeaderPayment.Payment_Index
        Catch ex As Exception
            sqlTran.Rollback()
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Soft-cancels a payment by writing this instance's status_id into Status_Id for the row keyed
    ''' by this instance's Payment_Index, not the header record's. Setting status_id to -1 first
    ''' makes the row disappear from all three read queries; any other value is stored as given.
    ''' Returns the key after commit.
    ''' </summary>
    Function Delete() As String
        Dim sqlTran As SqlTransaction
        Dim sqlStr As New Text.StringBuilder

        Me.connectDB()
        sqlTran = Me.Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = sqlTran

        Try
            ' Update Header
            sqlStr.Append(" UPDATE tb_Invoice_Payment")
            ' _status_id is an Integer concatenated into the SQL text, while the key is passed as
            ' a parameter.
            sqlStr.Append(" SET Status_Id=" & _status_id)
            sqlStr.Append(" WHERE Payment_Index=@Payment_Index")
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@Payment_Index", SqlDbType.VarChar, 13).Value = _Payment_Index
            End With

            Me.SetSQLString = sqlStr.ToString
            Me.SetCommandType = 1
            Me.SetEXEC_TYPE = EXEC.NonQuery
            Me.connectDB()
            Me.EXEC_Command()

            sqlTran.Commit()
            Return _Payment_Index
        Catch ex As Exception
            sqlTran.Rollback()
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Reports whether any row already uses the given Payment_No. Cancelled rows count too, since
    ''' there is no status filter. The count text is left in ScalarOutput; "0" or an empty result
    ''' gives False and any other count gives True, so two rows with that number give "2" and True.
    ''' </summary>
    Function isExitPaymentNo(ByVal Payment_No As String) As Boolean
        Dim strSQL As String = " "
        Try
            strSQL = " select count(*) from tb_Invoice_Payment where Payment_No = @Payment_No  "

            ' Cleared before adding so that parameters left from an earlier write on the shared
            ' command are not sent with this query.
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Payment_No", SqlDbType.VarChar, 100).Value = Payment_No

            Me.SetSQLString = strSQL
            Me.SetCommandType = 1
            ' Scalar mode is used because the query yields a single count value, which
            ' GetScalarOutput hands back as text.
            Me.SetEXEC_TYPE = EXEC.ScalarOutput
            Me.connectDB()
            Me.EXEC_Command()
            _scalarOutput = GetScalarOutput

            ' Trim removes any padding around the count before it is compared.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Function

End Class
