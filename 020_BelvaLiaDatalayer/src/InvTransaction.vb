' Saves invoice headers and their lines to SQL Server, and sets charge, link and memo status flags
' on related order, withdrawal, packing and memo rows. The constructor fixes an operation type and
' the data, and SaveData dispatches on that type to InsertData, UpdateData or Delete. Most public
' methods call connectDB, begin a transaction on Connection and attach it to the inherited
' command. They then run their statements and commit, or roll back and rethrow. Invoice saves and
' deletes call UPDATE_STATUS_PLANINVOICE inside their own transaction, so memo item and memo
' header statuses change or roll back together with the invoice rows.
Imports System.Data.SqlClient
Imports System.Text

Imports WMS_STD_Formula
''' <summary>
''' Writes invoices and their items and sets charge and memo flags, all through one shared
''' SQLServerCommand. Every statement clears that command's parameters before binding its own.
''' </summary>
Public Class InvTransaction
    Inherits DBType_SQLServer
    Public _DeleteType As Integer

    Private _dataTable As New DataTable
    ''' <summary>
    ''' Holds the raw result of the last write chosen by SaveData. During UpdateData's item loop it
    ''' is also overwritten by each count that isExistID reads, so it holds a count until SaveData
    ''' stores the final result.
    ''' </summary>
    Private _scalarOutput As String
    ''' <summary>
    ''' Set only by the three-argument constructor. Delete reads this value and nothing else, so
    ''' Delete needs that constructor.
    ''' </summary>
    Private _Invoice_Index As String
    ''' <summary>
    ''' Also set only by the three-argument constructor. No method here reads it apart from the
    ''' InvoiceItem_Index property.
    ''' </summary>
    Private _InvoiceItem_Index As String

    ''' <summary>
    ''' Starts as an empty tb_Invoice and is replaced only by the header constructor. Both save
    ''' paths may write a generated Invoice_No into it before any row is written.
    ''' </summary>
    Private _objHeader As New tb_Invoice
    ''' <summary>
    ''' Nothing unless the header constructor supplied a list. Both save paths iterate it with For
    ''' Each, which throws on Nothing.
    ''' </summary>
    Private _objItemCollection As List(Of tb_InvoiceItem)
    ''' <summary>
    ''' A field rather than a local, because both save paths use it as their For Each variable.
    ''' After a save it therefore holds the last item processed.
    ''' </summary>
    Private _objItem As tb_InvoiceItem
    ''' <summary>
    ''' Fixed at construction. SaveData and UpdateOrderItemStatus branch on it, and the other flag
    ''' methods ignore it.
    ''' </summary>
    Private objStatus As enuOperation_Type

    ''' <summary>
    ''' Returns only the value given to the three-argument constructor. After an ADDNEW save the new
    ''' key is found in SaveData's return value and in ScalarOutput, not here.
    ''' </summary>
    Public ReadOnly Property Invoice_Index() As String
        Get
            Return _Invoice_Index
        End Get
    End Property
    Public ReadOnly Property InvoiceItem_Index() As String
        Get
            Return _InvoiceItem_Index
        End Get
    End Property
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ''' <summary>
    ''' Add, Edit, opr_Delete and Action are aliases sharing the numbers of ADDNEW, UPDATE and
    ''' DELETE, so Select Case cannot tell them apart. For example, passing Action, whose value is
    ''' 2, makes SaveData run Delete.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        Add = ADDNEW
        Edit = UPDATE
        opr_Delete = DELETE
        Action = DELETE
    End Enum
    ''' <summary>
    ''' After SaveData with ADDNEW, UPDATE or DELETE, it holds whatever that write returned, even
    ''' Nothing. SEARCH and NULL leave it as it was.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    ''' <summary>
    ''' Used for the status-flag methods, and UpdateOrderItemStatus reads the operation type set
    ''' here. With this overload the item collection is Nothing, so SaveData with ADDNEW or UPDATE
    ''' throws at the item loop and rolls the header back.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' Needed for SaveData with ADDNEW or UPDATE. An empty item list saves the header alone.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objHeader As tb_Invoice, ByVal objItemCollection As List(Of tb_InvoiceItem))
        objStatus = Operation_Type
        _objHeader = objHeader
        _objItemCollection = objItemCollection
    End Sub
    ''' <summary>
    ''' Needed for Delete, which uses only Invoice_Index and acts on the whole invoice.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Invoice_Index As String, ByVal InvoiceItem_Index As String)
        objStatus = Operation_Type
        ' Only the invoice key drives Delete. The item key is kept solely so the InvoiceItem_Index
        ' property can return it.
        _Invoice_Index = Invoice_Index
        _InvoiceItem_Index = InvoiceItem_Index
    End Sub

    ''' <summary>
    ''' Runs the write chosen in the constructor. ADDNEW returns the newly issued Invoice_Index and
    ''' UPDATE returns the unchanged one, and both values are also kept in ScalarOutput. Both of
    ''' these throw on failure. DELETE never throws: it returns "OK" or the error message, so
    ''' callers must test the text.
    ''' </summary>
    Public Function SaveData() As String

        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' InsertData returns the newly issued key. VB string comparison treats Nothing
                    ' as equal to "", so a Nothing result fails the test on the next line and
                    ' comes back as "", while any non-empty key passes through unchanged.
                    _scalarOutput = InsertData()
                    If _scalarOutput <> "" Then Return _scalarOutput
                    Return ""

                Case enuOperation_Type.UPDATE
                    ' UpdateData hands back the header's Invoice_Index exactly as the caller set
                    ' it. A header whose key is empty or Nothing therefore comes back as "".
                    _scalarOutput = UpdateData()
                    If _scalarOutput <> "" Then Return _scalarOutput
                    Return ""

                Case enuOperation_Type.DELETE
                    ' Delete binds _Invoice_Index, which only the three-argument constructor sets.
                    ' With the other constructors the value is Nothing, ADO.NET sends no value for
                    ' the parameter, and the returned text is the database error rather than "OK".
                    _scalarOutput = Delete()
                    ' Delete reports through its return text, so this branch passes "OK" or an
                    ' error message through unchanged instead of throwing.
                    If _scalarOutput <> "" Then Return _scalarOutput
                    Return ""

                Case Else
                    ' SEARCH and NULL write nothing, and the Boolean is returned converted to the
                    ' string "True".
                    Return True

            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Inserts the header and its items in one transaction, updates the linked memo statuses, then
    ''' re-keys everything to a newly issued Invoice_Index and returns it. Any failure rolls back
    ''' the whole save.
    ''' </summary>
    Private Function InsertData() As String
        ' One builder serves the header and every item statement. It is emptied before each item
        ' is appended, so no earlier text leaks into a later statement.
        Dim mySql As New StringBuilder("")
        ' The connection must be open here, because SqlConnection.BeginTransaction on the next
        ' line throws when the connection is closed.
        connectDB()
        Dim myTrans As SqlTransaction
        myTrans = Connection.BeginTransaction
        ' Attaching the transaction to the shared command puts every EXEC_Command below in the
        ' same unit of work, including those run inside UPDATE_STATUS_PLANINVOICE. SqlClient
        ' refuses a command on a connection with a pending transaction unless the command carries
        ' that transaction.
        SQLServerCommand.Transaction = myTrans

        ' Stays "" until every insert has succeeded and a key has been fetched. It is the value
        ' returned to SaveData.
        Dim InvoiceIndex As String = ""

        ' Collects the three re-keying statements, which are sent to the server as one batch.
        Dim strUpdateDoc As String = ""
        Try

            ' A blank or Nothing Invoice_No gets a number built from the document type and invoice
            ' date. The open connection and transaction are passed along to the numbering call.
            If Trim(_objHeader.Invoice_No) = "" Then
                Dim sy_AutoyyyyMM As New Sy_AutoyyyyMM_PrintPallet
                ' The generated number is stored in _objHeader before the INSERT runs. A save that
                ' later fails and rolls back still leaves this number in the header object.
                _objHeader.Invoice_No = sy_AutoyyyyMM.Auto_DocumentType_Number(Connection, myTrans, _objHeader.DocumentType_Index, _objHeader.Invoice_Date, "")
                sy_AutoyyyyMM = Nothing
            End If

            '---------- Insert tb_Invoice ----------
            mySql.Append(" INSERT INTO tb_Invoice(Invoice_Index,Invoice_No,Invoice_Date,Due_Date,Customer_Index,Customer_Shipping_Index,DocumentType_Index,Order_Index,Remark,Tax_No,Ref_No1,Ref_No2,Credit_Term,Currency_Index,Exchange_Rate,PaymentMethod_Index,Payment_Ref,FullPaid_Date,Amount,Discount_Percent,Discount_Amt,Deposit_Amt,Total_Amt,VAT_Percent,VAT,Net_Amt,Billing_Address,Billing_Tel,Billing_Fax,Shipping_Address,Shipping_Tel,Shipping_Fax,add_by,add_branch,Status,Start_Date,End_Date,Flo1,Flo2,Flo3,Flo4,Flo5,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,add_Date)")
            mySql.Append("                  VALUES(@Invoice_Index,@Invoice_No,@Invoice_Date,@Due_Date,@Customer_Index,@Customer_Shipping_Index,@DocumentType_Index,@Order_Index,@Remark,@Tax_No,@Ref_No1,@Ref_No2,@Credit_Term,@Currency_Index,@Exchange_Rate,@PaymentMethod_Index,@Payment_Ref,@FullPaid_Date,@Amount,@Discount_Percent,@Discount_Amt,@Deposit_Amt,@Total_Amt,@VAT_Percent,@VAT,@Net_Amt,@Billing_Address,@Billing_Tel,@Billing_Fax,@Shipping_Address,@Shipping_Tel,@Shipping_Fax,@add_by,@add_branch,@Status,@Start_Date,@End_Date,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,getdate())")

            With SQLServerCommand.Parameters
                .Clear()
                ' The re-key batch finds rows by this value alone. Any other tb_Invoice,
                ' tb_InvoiceItem or svar_TransactionLocationBillingDaily row that already holds
                ' the same value is moved to the new key as well.
                .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = _objHeader.Invoice_Index
                .Add("@Invoice_No", SqlDbType.VarChar, 50).Value = _objHeader.Invoice_No
                ' SmallDateTime covers 1900-01-01 through 2079-06-06 to the minute. A date outside
                ' that range fails the insert and rolls back the whole save. The size argument is
                ' ignored for fixed-size types such as this one.
                .Add("@Invoice_Date", SqlDbType.SmallDateTime, 16).Value = _objHeader.Invoice_Date
                .Add("@Due_Date", SqlDbType.SmallDateTime, 16).Value = _objHeader.Due_Date
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objHeader.Customer_Index
                .Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _objHeader.Customer_Shipping_Index
                .Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _objHeader.DocumentType_Index
                .Add("@Order_Index", SqlDbType.VarChar, 13).Value = _objHeader.Order_Index
                .Add("@Remark", SqlDbType.NVarChar, 510).Value = _objHeader.Remark
                .Add("@Tax_No", SqlDbType.NVarChar, 100).Value = _objHeader.Tax_No
                .Add("@Ref_No1", SqlDbType.NVarChar, 4000).Value = _objHeader.Ref_No1
                .Add("@Ref_No2", SqlDbType.NVarChar, 4000).Value = _objHeader.Ref_No2
                .Add("@Credit_Term", SqlDbType.NVarChar, 10).Value = _objHeader.Credit_Term
                .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objHeader.Currency_Index
                .Add("@Exchange_Rate", SqlDbType.Float, 15).Value = _objHeader.Exchange_Rate
                .Add("@PaymentMethod_Index", SqlDbType.NVarChar, 13).Value = _objHeader.PaymentMethod_Index
                .Add("@Payment_Ref", SqlDbType.NVarChar, 50).Value = _objHeader.Payment_Ref
                ' FullPaid_Date alone is bound as DateTime, so this parameter accepts a wider date
                ' range than the SmallDateTime parameters around it.
                .Add("@FullPaid_Date", SqlDbType.DateTime, 32).Value = _objHeader.FullPaid_Date
                .Add("@Amount", SqlDbType.Float, 15).Value = _objHeader.Amount
                .Add("@Discount_Percent", SqlDbType.Int, 10).Value = _objHeader.Discount_Percent
                .Add("@Discount_Amt", SqlDbType.Float, 15).Value = _objHeader.Discount_Amt
                .Add("@Deposit_Amt", SqlDbType.Float, 15).Value = _objHeader.Deposit_Amt
                .Add("@Total_Amt", SqlDbType.Float, 15).Value = _objHeader.Total_Amt
                .Add("@VAT_Percent", SqlDbType.Int, 10).Value = _objHeader.VAT_Percent
                .Add("@VAT", SqlDbType.Float, 15).Value = _objHeader.VAT
                .Add("@Net_Amt", SqlDbType.Float, 15).Value = _objHeader.Net_Amt
                .Add("@Billing_Address", SqlDbType.NVarChar, 2000).Value = _objHeader.Billing_Address
                .Add("@Billing_Tel", SqlDbType.NVarChar, 200).Value = _objHeader.Billing_Tel
                .Add("@Billing_Fax", SqlDbType.NVarChar, 200).Value = _objHeader.Billing_Fax
                .Add("@Shipping_Address", SqlDbType.NVarChar, 2000).Value = _objHeader.Shipping_Address
                .Add("@Shipping_Tel", SqlDbType.NVarChar, 200).Value = _objHeader.Shipping_Tel
                .Add("@Shipping_Fax", SqlDbType.NVarChar, 200).Value = _objHeader.Shipping_Fax
                ' New invoices always start as Normal, and the header object's own status is
                ' ignored.
                .Add("@Status", SqlDbType.Int, 10).Value = enumObjectStatus.Normal
                ' add_by and add_branch come from the W_Module globals rather than the header, so
                ' every row is stamped with the current session's user and branch, whatever the
                ' header object holds.
                .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                .Add("@Start_Date", SqlDbType.SmallDateTime, 16).Value = _objHeader.Start_Date
                .Add("@End_Date", SqlDbType.SmallDateTime, 16).Value = _objHeader.End_Date
                .Add("@Flo1", SqlDbType.Float, 8).Value = _objHeader.Flo1
                .Add("@Flo2", SqlDbType.Float, 8).Value = _objHeader.Flo2
                .Add("@Flo3", SqlDbType.Float, 8).Value = _objHeader.Flo3
                .Add("@Flo4", SqlDbType.Float, 8).Value = _objHeader.Flo4
                .Add("@Flo5", SqlDbType.Float, 8).Value = _objHeader.Flo5
                .Add("@Str1", SqlDbType.NVarChar, 200).Value = _objHeader.Str1
                .Add("@Str2", SqlDbType.NVarChar, 200).Value = _objHeader.Str2
                .Add("@Str3", SqlDbType.NVarChar, 200).Value = _objHeader.Str3
                .Add("@Str4", SqlDbType.NVarChar, 200).Value = _objHeader.Str4
                .Add("@Str5", SqlDbType.NVarChar, 200).Value = _objHeader.Str5
                .Add("@Str6", SqlDbType.NVarChar, 200).Value = _objHeader.Str6
                .Add("@Str7", SqlDbType.NVarChar, 200).Value = _objHeader.Str7
                .Add("@Str8", SqlDbType.NVarChar, 200).Value = _objHeader.Str8
                .Add("@Str9", SqlDbType.NVarChar, 4000).Value = _objHeader.Str9
                .Add("@Str10", SqlDbType.NVarChar, 4000).Value = _objHeader.Str10
            End With
            ' Text, command type and execution mode are all set before each EXEC_Command, because
            ' the inherited command keeps whatever the previous statement left in them.
            SetSQLString = mySql.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            ' If the header insert throws, control jumps to the catch below and rolls back before
            ' any item is written.
            EXEC_Command()
            mySql.Remove(0, mySql.Length)
            ' Items are written in list order. An empty list skips straight to the key fetch, so
            ' the header alone is still re-keyed and committed.
            For Each _objItem In _objItemCollection
                mySql.Remove(0, mySql.Length)
                mySql.Append(" INSERT INTO tb_InvoiceItem(InvoiceItem_Index,Item_Seq,Invoice_Index,Item_Code,Description,Package_Index,Qty,Weight,Volume,UnitPrice,Amount,Currency_Index,Remark,SKU_Index,Order_Index,OrderItem_Index,add_by,add_branch,Charge_Status,Memo_Index,Memo_Item_Index,ServiceCharge_Index,ServiceCharge_Type,ServiceChargeGroup_Index,Type,Type_Index,Container_Index,VehicleType_Index,DocumentRef,Flo1,Flo2,Flo3,Flo4,Flo5,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,DocumentPlan_Index,DocumentPlan_No,DocumentPlan_Date,Process_Id,HandlingType_Index)")
                mySql.Append("                      VALUES(@InvoiceItem_Index,@Item_Seq,@Invoice_Index,@Item_Code,@Description,@Package_Index,@Qty,@Weight,@Volume,@UnitPrice,@Amount,@Currency_Index,@Remark,@SKU_Index,@Order_Index,@OrderItem_Index,@add_by,@add_branch,@Charge_Status,@Memo_Index,@Memo_Item_Index,@ServiceCharge_Index,@ServiceCharge_Type,@ServiceChargeGroup_Index,@Type,@Type_Index,@Container_Index,@VehicleType_Index,@DocumentRef,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@DocumentPlan_Index,@DocumentPlan_No,@DocumentPlan_Date,@Process_Id,@HandlingType_Index)")
                With SQLServerCommand.Parameters
                    .Clear()
                    ' Item keys are taken from the item objects as given. Unlike the header, no
                    ' new key is issued for lines, and the re-key batch changes only their
                    ' Invoice_Index.
                    .Add("@InvoiceItem_Index", SqlDbType.VarChar, 13).Value = _objItem.InvoiceItem_Index
                    .Add("@Item_Seq", SqlDbType.Int, 10).Value = _objItem.Item_Seq
                    ' Items always take the header's Invoice_Index, whatever the item object
                    ' holds.
                    .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = _objHeader.Invoice_Index
                    .Add("@Item_Code", SqlDbType.NVarChar, 100).Value = _objItem.Item_Code
                    .Add("@Description", SqlDbType.NVarChar, 2000).Value = _objItem.Description
                    .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objItem.Package_Index
                    .Add("@Qty", SqlDbType.Float, 15).Value = _objItem.Qty
                    .Add("@Weight", SqlDbType.Float, 15).Value = _objItem.Weight
                    .Add("@Volume", SqlDbType.Float, 15).Value = _objItem.Volume
                    .Add("@UnitPrice", SqlDbType.Float, 15).Value = _objItem.UnitPrice
                    .Add("@Amount", SqlDbType.Float, 15).Value = _objItem.Amount
                    .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objItem.Currency_Index
                    .Add("@Remark", SqlDbType.NVarChar, 200).Value = _objItem.Remark
                    .Add("@SKU_Index", SqlDbType.VarChar, 13).Value = _objItem.SKU_Index
                    .Add("@Order_Index", SqlDbType.VarChar, 13).Value = _objItem.Order_Index
                    ' OrderItem_Index is always stored empty.
                    .Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = ""
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                    .Add("@Charge_Status", SqlDbType.Int, 10).Value = _objItem.Charge_Status
                    .Add("@Memo_Index", SqlDbType.VarChar, 13).Value = _objItem.Memo_Index
                    .Add("@Memo_Item_Index", SqlDbType.VarChar, 13).Value = _objItem.Memo_Item_Index
                    .Add("@ServiceCharge_Index", SqlDbType.VarChar, 13).Value = _objItem.ServiceCharge_Index
                    ' ServiceCharge_Type is stored as a float. DeleteItem gives special handling
                    ' to a ServiceCharge_Type argument of exactly 1.
                    .Add("@ServiceCharge_Type", SqlDbType.Float, 15).Value = _objItem.ServiceCharge_Type
                    .Add("@ServiceChargeGroup_Index", SqlDbType.VarChar, 15).Value = _objItem.ServiceChargeGroup_Index
                    ' SqlClient trims a string to its parameter's size. Type_Index and Type are
                    ' bound here with size 200 but with 13 and 100 in UpdateData, so a
                    ' 150-character Type is stored in full on insert and cut to 100 characters on
                    ' a later edit.
                    .Add("@Type_Index", SqlDbType.VarChar, 200).Value = _objItem.Type_Index
                    .Add("@Type", SqlDbType.VarChar, 200).Value = _objItem.Type
                    .Add("@Container_Index", SqlDbType.VarChar, 13).Value = _objItem.Container_Index
                    .Add("@VehicleType_Index", SqlDbType.VarChar, 13).Value = _objItem.VehicleType_Index
                    .Add("@DocumentRef", SqlDbType.VarChar, 50).Value = _objItem.DocumentRef
                    .Add("@Flo1", SqlDbType.Float, 8).Value = _objItem.Flo1
                    .Add("@Flo2", SqlDbType.Float, 8).Value = _objItem.Flo2
                    .Add("@Flo3", SqlDbType.Float, 8).Value = _objItem.Flo3
                    .Add("@Flo4", SqlDbType.Float, 8).Value = _objItem.Flo4
                    .Add("@Flo5", SqlDbType.Float, 8).Value = _objItem.Flo5
                    .Add("@Str1", SqlDbType.NVarChar, 200).Value = _objItem.Str1
                    .Add("@Str2", SqlDbType.NVarChar, 200).Value = _objItem.Str2
                    .Add("@Str3", SqlDbType.NVarChar, 200).Value = _objItem.Str3
                    .Add("@Str4", SqlDbType.NVarChar, 200).Value = _objItem.Str4
                    .Add("@Str5", SqlDbType.NVarChar, 200).Value = _objItem.Str5
                    .Add("@Str6", SqlDbType.NVarChar, 200).Value = _objItem.Str6
                    .Add("@Str7", SqlDbType.NVarChar, 200).Value = _objItem.Str7
                    .Add("@Str8", SqlDbType.NVarChar, 200).Value = _objItem.Str8
                    ' Item Str9 and Str10 are limited to 200 characters, while the header's Str9
                    ' and Str10 take 4000.
                    .Add("@Str9", SqlDbType.NVarChar, 200).Value = _objItem.Str9
                    .Add("@Str10", SqlDbType.NVarChar, 200).Value = _objItem.Str10
                    .Add("@DocumentPlan_No", SqlDbType.VarChar, 50).Value = _objItem.DocumentPlan_No
                    .Add("@DocumentPlan_Index", SqlDbType.VarChar, 13).Value = _objItem.DocumentPlan_Index
                    .Add("@Process_Id", SqlDbType.Int, 10).Value = _objItem.Process_Id
                    .Add("@HandlingType_Index", SqlDbType.VarChar, 13).Value = _objItem.HandlingType_Index
                    ' A value that IsDate rejects, including an empty one, is stored as NULL.
                    If IsDate(_objItem.DocumentPlan_Date) = False Then
                        ' DBNull.Value is how ADO.NET sends SQL NULL. Sending Nothing instead
                        ' would leave the parameter without a value.
                        .Add("@DocumentPlan_Date", SqlDbType.SmallDateTime, 16).Value = DBNull.Value
                    Else
                        .Add("@DocumentPlan_Date", SqlDbType.SmallDateTime, 16).Value = _objItem.DocumentPlan_Date
                    End If

                End With
                SetSQLString = mySql.ToString
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                ' Each item's insert runs before its memo update, so a failure in either stops the
                ' loop and undoes all earlier items.
                EXEC_Command()

                ' Each inserted item marks its memo item and recounts its memo header inside this
                ' transaction, so the memo statuses roll back with the invoice.
                _objItem.Status = enumStatus_DocumentPlan.ภาษีหัก
                ' Passing myTrans makes UPDATE_STATUS_PLANINVOICE join this transaction and leave
                ' commit and rollback to this method. It clears and rebinds the shared command's
                ' parameters, which is why the next item starts with Clear. An item whose memo
                ' keys are empty strings still runs those statements, which then match only memo
                ' rows keyed ''.
                UPDATE_STATUS_PLANINVOICE(_objItem, myTrans)
            Next


            '---------------------------------Get Key-------------------------------------
            Dim sysAuto As New Sy_AutoNumber
            ' The header and items were written under the caller's Invoice_Index. A new key is
            ' fetched only now, and the batch below moves every row onto it, so the caller's value
            ' names no saved row once the transaction commits.
            InvoiceIndex = sysAuto.getSys_Value("Invoice_Index")

            ' This one batch re-keys the header, its items and any
            ' svar_TransactionLocationBillingDaily rows tagged with the caller's index. All three
            ' statements bind the same two parameters, and a failure here rolls back every insert
            ' above.
            strUpdateDoc = " UPDATE tb_Invoice   "
            ' The three statements are separated only by spaces. SQL Server runs several
            ' statements in one command text in order, all within the transaction already attached
            ' to the command.
            strUpdateDoc += " SET Invoice_Index=@NewInvoice_Index"
            strUpdateDoc += " WHERE Invoice_Index=@Invoice_Index"

            strUpdateDoc += " UPDATE tb_InvoiceItem   "
            strUpdateDoc += " SET Invoice_Index=@NewInvoice_Index"
            strUpdateDoc += " WHERE Invoice_Index=@Invoice_Index"

            strUpdateDoc += " UPDATE svar_TransactionLocationBillingDaily"
            strUpdateDoc += " SET Invoice_Index=@NewInvoice_Index"
            strUpdateDoc += " WHERE Invoice_Index=@Invoice_Index"

            With SQLServerCommand.Parameters
                .Clear()
                ' Example: a header saved as A with two lines leaves three rows tagged A. If
                ' getSys_Value returns B, the batch retags the header, both lines and any daily
                ' billing rows from A to B, and B is returned.
                .Add("@NewInvoice_Index", SqlDbType.VarChar, 13).Value = InvoiceIndex
                .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = _objHeader.Invoice_Index
            End With
            SetSQLString = strUpdateDoc
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            ' Commit runs only after the inserts, the memo updates and the re-keying have all
            ' succeeded.
            myTrans.Commit()
            ' Callers must keep this return value, because _objHeader.Invoice_Index still holds
            ' the key the rows were moved away from.
            Return InvoiceIndex
        Catch ex As Exception
            ' Rollback undoes the header, the items, the memo status changes and the re-keying
            ' together. The exception then goes to SaveData, which passes it on to the caller.
            myTrans.Rollback()
            Throw ex
        Finally
            ' disconnectDB runs after both commit and rollback, since it sits in Finally.
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Rewrites the header under its existing key and then updates or inserts each item. Items
    ''' absent from the collection stay in the table, and DeleteItem is what removes them. Returns
    ''' the unchanged Invoice_Index.
    ''' </summary>
    Private Function UpdateData() As String
        Dim mySql As New StringBuilder("")
        connectDB()
        Dim myTrans As SqlTransaction
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans

        Dim drItem As SqlDataReader = Nothing

        Try

            ' Same numbering rule as InsertData: only a blank or Nothing Invoice_No is replaced.
            If Trim(_objHeader.Invoice_No) = "" Then
                Dim sy_AutoyyyyMM As New Sy_AutoyyyyMM_PrintPallet
                ' As in InsertData, a generated number is written into the header object before
                ' any statement runs, and it stays there if the save later rolls back.
                _objHeader.Invoice_No = sy_AutoyyyyMM.Auto_DocumentType_Number(Connection, myTrans, _objHeader.DocumentType_Index, _objHeader.Invoice_Date, "")
                sy_AutoyyyyMM = Nothing
            End If

            '---------- UPDATE tb_Invoice ----------
            mySql.Append(" UPDATE tb_Invoice")
            ' Invoice_Index is set to the same value it is matched on, so the key never changes
            ' here.
            mySql.Append(" SET Invoice_Index=@Invoice_Index,")
            mySql.Append("     Invoice_No=@Invoice_No,")
            mySql.Append("     Invoice_Date=@Invoice_Date,")
            mySql.Append("     Due_Date=@Due_Date,")
            mySql.Append("     Customer_Index=@Customer_Index,")
            mySql.Append("     Customer_Shipping_Index=@Customer_Shipping_Index,")
            mySql.Append("     DocumentType_Index=@DocumentType_Index,")
            mySql.Append("     Order_Index=@Order_Index,")
            mySql.Append("     Remark=@Remark,")
            mySql.Append("     Tax_No=@Tax_No,")
            mySql.Append("     Ref_No1=@Ref_No1,")
            mySql.Append("     Ref_No2=@Ref_No2,")
            mySql.Append("     Credit_Term=@Credit_Term,")
            mySql.Append("     Currency_Index=@Currency_Index,")
            mySql.Append("     Exchange_Rate=@Exchange_Rate,")
            mySql.Append("     PaymentMethod_Index=@PaymentMethod_Index,")
            mySql.Append("     Payment_Ref=@Payment_Ref,")
            mySql.Append("     FullPaid_Date=@FullPaid_Date,")
            mySql.Append("     Amount=@Amount,")
            mySql.Append("     Discount_Percent=@Discount_Percent,")
            mySql.Append("     Discount_Amt=@Discount_Amt,")
            mySql.Append("     Deposit_Amt=@Deposit_Amt,")
            mySql.Append("     Total_Amt=@Total_Amt,")
            mySql.Append("     VAT_Percent=@VAT_Percent,")
            mySql.Append("     VAT=@VAT,")
            mySql.Append("     Net_Amt=@Net_Amt,")
            mySql.Append("     Billing_Address=@Billing_Address,")
            mySql.Append("     Billing_Tel=@Billing_Tel,")
            mySql.Append("     Billing_Fax=@Billing_Fax,")
            mySql.Append("     Shipping_Address=@Shipping_Address,")
            mySql.Append("     Shipping_Tel=@Shipping_Tel,")
            mySql.Append("     Shipping_Fax=@Shipping_Fax,")
            mySql.Append("     update_by=@update_by,")
            mySql.Append("     update_branch=@update_branch ,")
            mySql.Append("     Start_Date=@Start_Date,")
            mySql.Append("     End_Date=@End_Date,")
            mySql.Append("     Flo1=@Flo1,")
            mySql.Append("     Flo2=@Flo2,")
            mySql.Append("     Flo3=@Flo3,")
            mySql.Append("     Flo4=@Flo4,")
            mySql.Append("     Flo5=@Flo5,")
            mySql.Append("     Str1=@Str1,")
            mySql.Append("     Str2=@Str2,")
            mySql.Append("     Str3=@Str3,")
            mySql.Append("     Str4=@Str4,")
            mySql.Append("     Str5=@Str5,")
            mySql.Append("     Str6=@Str6,")
            mySql.Append("     Str7=@Str7,")
            mySql.Append("     Str8=@Str8,")
            mySql.Append("     Str9=@Str9,")
            mySql.Append("     Str10=@Str10")
            ' A header key that matches no row makes this update change nothing without error. The
            ' item loop still runs and inserts new lines under that key.
            mySql.Append("           WHERE          Invoice_Index = @Invoice_Index")

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = _objHeader.Invoice_Index
                .Add("@Invoice_No", SqlDbType.VarChar, 50).Value = _objHeader.Invoice_No
                .Add("@Invoice_Date", SqlDbType.SmallDateTime, 16).Value = _objHeader.Invoice_Date
                .Add("@Due_Date", SqlDbType.SmallDateTime, 16).Value = _objHeader.Due_Date
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objHeader.Customer_Index
                .Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _objHeader.Customer_Shipping_Index
                .Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _objHeader.DocumentType_Index
                .Add("@Order_Index", SqlDbType.VarChar, 13).Value = _objHeader.Order_Index
                .Add("@Remark", SqlDbType.NVarChar, 510).Value = _objHeader.Remark
                .Add("@Tax_No", SqlDbType.NVarChar, 100).Value = _objHeader.Tax_No
                .Add("@Ref_No1", SqlDbType.NVarChar, 4000).Value = _objHeader.Ref_No1
                .Add("@Ref_No2", SqlDbType.NVarChar, 4000).Value = _objHeader.Ref_No2
                .Add("@Credit_Term", SqlDbType.NVarChar, 10).Value = _objHeader.Credit_Term
                .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objHeader.Currency_Index
                .Add("@Exchange_Rate", SqlDbType.Float, 15).Value = _objHeader.Exchange_Rate
                .Add("@PaymentMethod_Index", SqlDbType.NVarChar, 13).Value = _objHeader.PaymentMethod_Index
                .Add("@Payment_Ref", SqlDbType.NVarChar, 50).Value = _objHeader.Payment_Ref
                .Add("@FullPaid_Date", SqlDbType.DateTime, 32).Value = _objHeader.FullPaid_Date
                .Add("@Amount", SqlDbType.Float, 15).Value = _objHeader.Amount
                .Add("@Discount_Percent", SqlDbType.Int, 10).Value = _objHeader.Discount_Percent
                .Add("@Discount_Amt", SqlDbType.Float, 15).Value = _objHeader.Discount_Amt
                .Add("@Deposit_Amt", SqlDbType.Float, 15).Value = _objHeader.Deposit_Amt
                .Add("@Total_Amt", SqlDbType.Float, 15).Value = _objHeader.Total_Amt
                .Add("@VAT_Percent", SqlDbType.Int, 10).Value = _objHeader.VAT_Percent
                .Add("@VAT", SqlDbType.Float, 15).Value = _objHeader.VAT
                .Add("@Net_Amt", SqlDbType.Float, 15).Value = _objHeader.Net_Amt
                .Add("@Billing_Address", SqlDbType.NVarChar, 2000).Value = _objHeader.Billing_Address
                .Add("@Billing_Tel", SqlDbType.NVarChar, 200).Value = _objHeader.Billing_Tel
                .Add("@Billing_Fax", SqlDbType.NVarChar, 200).Value = _objHeader.Billing_Fax
                .Add("@Shipping_Address", SqlDbType.NVarChar, 2000).Value = _objHeader.Shipping_Address
                .Add("@Shipping_Tel", SqlDbType.NVarChar, 200).Value = _objHeader.Shipping_Tel
                .Add("@Shipping_Fax", SqlDbType.NVarChar, 200).Value = _objHeader.Shipping_Fax
                ' The SQL text spells these update_by and update_branch in lower case, while the
                ' parameters are added as @Update_by and @Update_branch.
                .Add("@Update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Add("@Update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                .Add("@Start_Date", SqlDbType.SmallDateTime, 16).Value = _objHeader.Start_Date
                .Add("@End_Date", SqlDbType.SmallDateTime, 16).Value = _objHeader.End_Date
                .Add("@Flo1", SqlDbType.Float, 8).Value = _objHeader.Flo1
                .Add("@Flo2", SqlDbType.Float, 8).Value = _objHeader.Flo2
                .Add("@Flo3", SqlDbType.Float, 8).Value = _objHeader.Flo3
                .Add("@Flo4", SqlDbType.Float, 8).Value = _objHeader.Flo4
                .Add("@Flo5", SqlDbType.Float, 8).Value = _objHeader.Flo5
                .Add("@Str1", SqlDbType.NVarChar, 200).Value = _objHeader.Str1
                .Add("@Str2", SqlDbType.NVarChar, 200).Value = _objHeader.Str2
                .Add("@Str3", SqlDbType.NVarChar, 200).Value = _objHeader.Str3
                .Add("@Str4", SqlDbType.NVarChar, 200).Value = _objHeader.Str4
                .Add("@Str5", SqlDbType.NVarChar, 200).Value = _objHeader.Str5
                .Add("@Str6", SqlDbType.NVarChar, 200).Value = _objHeader.Str6
                .Add("@Str7", SqlDbType.NVarChar, 200).Value = _objHeader.Str7
                .Add("@Str8", SqlDbType.NVarChar, 200).Value = _objHeader.Str8
                .Add("@Str9", SqlDbType.NVarChar, 4000).Value = _objHeader.Str9
                .Add("@Str10", SqlDbType.NVarChar, 4000).Value = _objHeader.Str10
            End With
            SetSQLString = mySql.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            ' The header is written first, so any item failure below also rolls back the header
            ' change.
            EXEC_Command()
            mySql.Remove(0, mySql.Length)
            ' Items are handled one at a time. An item whose key matches a stored row is updated
            ' in place, and any other is inserted.
            For Each _objItem In _objItemCollection
                ' isExistID runs on the shared command and clears its parameters, so it must run
                ' before the parameters below are built. It also overwrites _scalarOutput, which
                ' SaveData reassigns afterwards.
                If isExistID(_objItem.InvoiceItem_Index) = True Then
                    mySql.Remove(0, mySql.Length)
                    ' The update leaves DocumentPlan_*, Process_Id, add_by and add_branch as they
                    ' are stored.
                    mySql.Append(" UPDATE tb_InvoiceItem")
                    mySql.Append(" SET InvoiceItem_Index=@InvoiceItem_Index")
                    mySql.Append("     ,Item_Seq=@Item_Seq")
                    ' Matching is by InvoiceItem_Index alone, and Invoice_Index is set from the
                    ' header, so a stored line is attached to this invoice whichever invoice it
                    ' was on before.
                    mySql.Append("     ,Invoice_Index=@Invoice_Index")
                    mySql.Append("     ,Item_Code=@Item_Code")
                    mySql.Append("     ,Description=@Description")
                    mySql.Append("     ,Package_Index=@Package_Index")
                    mySql.Append("     ,Qty=@Qty")
                    mySql.Append("     ,Weight=@Weight")
                    mySql.Append("     ,Volume=@Volume")
                    mySql.Append("     ,UnitPrice=@UnitPrice")
                    mySql.Append("     ,Amount=@Amount")
                    mySql.Append("     ,Currency_Index=@Currency_Index")
                    mySql.Append("     ,Remark=@Remark")
                    mySql.Append("     ,SKU_Index=@SKU_Index")
                    mySql.Append("     ,Order_Index=@Order_Index")
                    ' OrderItem_Index is reset to "" on every update, as on insert, so no value
                    ' stored there survives an edit.
                    mySql.Append("     ,OrderItem_Index=@OrderItem_Index")
                    mySql.Append("     ,update_by=@update_by")
                    mySql.Append("     ,update_branch=@update_branch")
                    mySql.Append("     ,Charge_Status=@Charge_Status")
                    mySql.Append("     ,Memo_Index=@Memo_Index")
                    mySql.Append("     ,Memo_Item_Index=@Memo_Item_Index")
                    mySql.Append("     ,ServiceCharge_Type=@ServiceCharge_Type")
                    mySql.Append("     ,ServiceChargeGroup_Index=@ServiceChargeGroup_Index")
                    mySql.Append("     ,ServiceCharge_Index=@ServiceCharge_Index")
                    mySql.Append("     ,Type=@Type")
                    mySql.Append("     ,Type_Index=@Type_Index")
                    mySql.Append("     ,Container_Index=@Container_Index")
                    mySql.Append("     ,VehicleType_Index=@VehicleType_Index")
                    mySql.Append("     ,DocumentRef=@DocumentRef")
                    mySql.Append("     ,Flo1=@Flo1,")
                    mySql.Append("     Flo2=@Flo2,")
                    mySql.Append("     Flo3=@Flo3,")
                    mySql.Append("     Flo4=@Flo4,")
                    mySql.Append("     Flo5=@Flo5,")
                    mySql.Append("     Str1=@Str1,")
                    mySql.Append("     Str2=@Str2,")
                    mySql.Append("     Str3=@Str3,")
                    mySql.Append("     Str4=@Str4,")
                    mySql.Append("     Str5=@Str5,")
                    mySql.Append("     Str6=@Str6,")
                    mySql.Append("     Str7=@Str7,")
                    mySql.Append("     Str8=@Str8,")
                    mySql.Append("     Str9=@Str9,")
                    mySql.Append("     Str10=@Str10,")
                    ' HandlingType_Index is the only column past Str10 that the update writes.
                    mySql.Append("     HandlingType_Index=@HandlingType_Index")
                    mySql.Append("           WHERE          InvoiceItem_Index = @InvoiceItem_Index")
                Else
                    mySql.Remove(0, mySql.Length)
                    ' Unlike InsertData, this insert writes no DocumentPlan_* or Process_Id
                    ' columns.
                    mySql.Append(" INSERT INTO tb_InvoiceItem(InvoiceItem_Index,Item_Seq,Invoice_Index,Item_Code,Description,Package_Index,Qty,Weight,Volume,UnitPrice,Amount,Currency_Index,Remark,SKU_Index,Order_Index,OrderItem_Index,add_by,add_branch,Charge_Status,Memo_Index,Memo_Item_Index,ServiceCharge_Index,ServiceCharge_Type,ServiceChargeGroup_Index,Type,Type_Index,Container_Index,VehicleType_Index,DocumentRef,Flo1,Flo2,Flo3,Flo4,Flo5,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,HandlingType_Index)")
                    mySql.Append("                      VALUES(@InvoiceItem_Index,@Item_Seq,@Invoice_Index,@Item_Code,@Description,@Package_Index,@Qty,@Weight,@Volume,@UnitPrice,@Amount,@Currency_Index,@Remark,@SKU_Index,@Order_Index,@OrderItem_Index,@add_by,@add_branch,@Charge_Status,@Memo_Index,@Memo_Item_Index,@ServiceCharge_Index,@ServiceCharge_Type,@ServiceChargeGroup_Index,@Type,@Type_Index,@Container_Index,@VehicleType_Index,@DocumentRef,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@HandlingType_Index)")
                End If
                ' One parameter set serves both statements. The insert uses only the add_* pair
                ' and the update uses only the update_* pair.
                With SQLServerCommand.Parameters
                    .Clear()
                    ' The parameters are built after the statement is chosen, because isExistID
                    ' has just cleared the shared collection.
                    .Add("@InvoiceItem_Index", SqlDbType.VarChar, 13).Value = _objItem.InvoiceItem_Index
                    .Add("@Item_Seq", SqlDbType.Int, 10).Value = _objItem.Item_Seq
                    .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = _objHeader.Invoice_Index
                    .Add("@Item_Code", SqlDbType.NVarChar, 100).Value = _objItem.Item_Code
                    .Add("@Description", SqlDbType.NVarChar, 2000).Value = _objItem.Description
                    .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objItem.Package_Index
                    .Add("@Qty", SqlDbType.Float, 15).Value = _objItem.Qty
                    .Add("@Weight", SqlDbType.Float, 15).Value = _objItem.Weight
                    .Add("@Volume", SqlDbType.Float, 15).Value = _objItem.Volume
                    .Add("@UnitPrice", SqlDbType.Float, 15).Value = _objItem.UnitPrice
                    .Add("@Amount", SqlDbType.Float, 15).Value = _objItem.Amount
                    .Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objItem.Currency_Index
                    .Add("@Remark", SqlDbType.NVarChar, 200).Value = _objItem.Remark
                    .Add("@SKU_Index", SqlDbType.VarChar, 13).Value = _objItem.SKU_Index
                    .Add("@Order_Index", SqlDbType.VarChar, 13).Value = _objItem.Order_Index
                    ' The empty OrderItem_Index is bound for both statements.
                    .Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = ""
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID

                    .Add("@Update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@Update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID

                    .Add("@Charge_Status", SqlDbType.Int, 10).Value = _objItem.Charge_Status
                    .Add("@Memo_Index", SqlDbType.VarChar, 13).Value = _objItem.Memo_Index
                    .Add("@Memo_Item_Index", SqlDbType.VarChar, 13).Value = _objItem.Memo_Item_Index
                    .Add("@ServiceCharge_Index", SqlDbType.VarChar, 13).Value = _objItem.ServiceCharge_Index
                    .Add("@ServiceCharge_Type", SqlDbType.Float, 15).Value = _objItem.ServiceCharge_Type
                    .Add("@ServiceChargeGroup_Index", SqlDbType.VarChar, 15).Value = _objItem.ServiceChargeGroup_Index
                    ' Sizes 13 and 100 here, against 200 in InsertData, mean longer Type_Index and
                    ' Type values are trimmed by SqlClient on this path.
                    .Add("@Type_Index", SqlDbType.VarChar, 13).Value = _objItem.Type_Index
                    .Add("@Type", SqlDbType.VarChar, 100).Value = _objItem.Type
                    .Add("@Container_Index", SqlDbType.VarChar, 13).Value = _objItem.Container_Index
                    .Add("@VehicleType_Index", SqlDbType.VarChar, 13).Value = _objItem.VehicleType_Index
                    .Add("@DocumentRef", SqlDbType.VarChar, 50).Value = _objItem.DocumentRef
                    .Add("@Flo1", SqlDbType.Float, 8).Value = _objItem.Flo1
                    .Add("@Flo2", SqlDbType.Float, 8).Value = _objItem.Flo2
                    .Add("@Flo3", SqlDbType.Float, 8).Value = _objItem.Flo3
                    .Add("@Flo4", SqlDbType.Float, 8).Value = _objItem.Flo4
                    .Add("@Flo5", SqlDbType.Float, 8).Value = _objItem.Flo5
                    .Add("@Str1", SqlDbType.NVarChar, 200).Value = _objItem.Str1
                    .Add("@Str2", SqlDbType.NVarChar, 200).Value = _objItem.Str2
                    .Add("@Str3", SqlDbType.NVarChar, 200).Value = _objItem.Str3
                    .Add("@Str4", SqlDbType.NVarChar, 200).Value = _objItem.Str4
                    .Add("@Str5", SqlDbType.NVarChar, 200).Value = _objItem.Str5
                    .Add("@Str6", SqlDbType.NVarChar, 200).Value = _objItem.Str6
                    .Add("@Str7", SqlDbType.NVarChar, 200).Value = _objItem.Str7
                    .Add("@Str8", SqlDbType.NVarChar, 200).Value = _objItem.Str8
                    .Add("@Str9", SqlDbType.NVarChar, 200).Value = _objItem.Str9
                    .Add("@Str10", SqlDbType.NVarChar, 200).Value = _objItem.Str10

                    .Add("@HandlingType_Index", SqlDbType.VarChar, 13).Value = _objItem.HandlingType_Index

                End With
                ' The same text, type and mode sequence serves either statement. Which SQL runs
                ' depends only on the isExistID result for this item.
                SetSQLString = mySql.ToString
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()

                ' As in InsertData, every item here, whether updated or new, re-marks its memo
                ' item within this transaction.
                _objItem.Status = enumStatus_DocumentPlan.ภาษีหัก
                UPDATE_STATUS_PLANINVOICE(_objItem, myTrans)
            Next

            ' Commit happens only after every item and its memo status are written. A failure on
            ' any item undoes the header update and all earlier items.
            myTrans.Commit()
            ' The key returned is the caller's own. UpdateData issues no new key and does no
            ' re-keying.
            Return _objHeader.Invoice_Index
        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Despite the name, this writes svar_DailyBalance rows for the order. ADDNEW stamps Check_Date
    ''' with the server time and DELETE clears it, and only these two operation types build a
    ''' statement.
    ''' </summary>
    Public Sub UpdateOrderItemStatus(ByVal Order_Index As String, ByVal Charge_Status As Integer)
        Dim mySql As New StringBuilder("")

        connectDB()

        Dim myTrans As SqlTransaction
        ' The transaction is begun before the statement is chosen, so a call with an unhandled
        ' operation type still opens and ends a transaction.
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try

            ' With objStatus UPDATE, SEARCH or NULL, neither case runs. mySql stays empty, and an
            ' empty string is handed to SetSQLString.
            Select Case objStatus

                Case enuOperation_Type.ADDNEW

                    mySql.Remove(0, mySql.Length)
                    mySql.Append(" Update svar_DailyBalance")
                    ' Charge_Status is an Integer and goes into the SQL as its number, while the
                    ' key is bound as a parameter.
                    mySql.Append(" Set Charge_Status = " & Charge_Status)
                    ' getdate() stamps the server's clock, and every svar_DailyBalance row of the
                    ' order gets the same Charge_Status and Check_Date.
                    mySql.Append(" , Check_Date = getdate() ")
                    mySql.Append(" WHERE Order_Index=@Order_Index ")

                Case enuOperation_Type.DELETE
                    mySql.Remove(0, mySql.Length)

                    mySql.Append(" Update svar_DailyBalance")
                    mySql.Append(" Set Charge_Status = " & Charge_Status)
                    ' DELETE writes NULL to Check_Date and still sets Charge_Status to whatever
                    ' the caller passes. The caller chooses the flag value, and this method forces
                    ' none.
                    mySql.Append(" , Check_Date = Null ")
                    mySql.Append(" WHERE Order_Index=@Order_Index ")

            End Select
            With SQLServerCommand.Parameters
                .Clear()
                ' Nothing is sent as an empty string, so the WHERE then matches rows whose
                ' Order_Index is ''. The other flag methods treat their keys the same way.
                .Add("@Order_Index", SqlDbType.VarChar).Value = If(Order_Index, "")
            End With
            SetSQLString = mySql.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

            ' One statement commits as one unit. A key that matches no row commits with no change
            ' and raises no error.
            myTrans.Commit()

        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Sets Charge_Status on every tb_OrderItem row of the order, whatever the operation type.
    ''' </summary>
    Public Sub UpdateOrderItemStatusUnLoad(ByVal Order_Index As String, ByVal Charge_Status As Integer)
        Dim mySql As New StringBuilder("")

        connectDB()

        Dim myTrans As SqlTransaction
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try
            ' This method has no Select Case. The same statement runs whatever objStatus holds,
            ' even SEARCH or NULL.
            mySql.Append(" Update tb_OrderItem")
            ' Example: Charge_Status 1 yields " Set Charge_Status = 1" and -1 yields " Set
            ' Charge_Status = -1". Any Integer is written without a range check, and an Integer
            ' can only format as digits and a sign.
            mySql.Append(" Set Charge_Status = " & Charge_Status)
            mySql.Append(" WHERE Order_Index=@Order_Index ")

            With SQLServerCommand.Parameters
                .Clear()
                ' A VarChar parameter with no size takes its length from the value, so the key is
                ' sent in full.
                .Add("@Order_Index", SqlDbType.VarChar).Value = If(Order_Index, "")
            End With
            SetSQLString = mySql.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

            myTrans.Commit()

        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Sets Charge_Status on every item of the withdrawal.
    ''' </summary>
    Public Sub UpdateWithDrawItemStatus(ByVal WithDraw_Index As String, ByVal Charge_Status As Integer)
        Dim mySql As New StringBuilder("")

        connectDB()

        Dim myTrans As SqlTransaction
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try
            ' Matches on Withdraw_Index, so every line of the withdrawal gets the same flag. No
            ' single line can be chosen here.
            mySql.Append(" Update tb_WithdrawItem")
            mySql.Append(" Set Charge_Status = " & Charge_Status)
            mySql.Append(" WHERE Withdraw_Index=@Withdraw_Index ")

            With SQLServerCommand.Parameters
                .Clear()
                ' As with the order key, Nothing becomes "" and matches only lines whose
                ' Withdraw_Index is ''.
                .Add("@Withdraw_Index", SqlDbType.VarChar).Value = If(WithDraw_Index, "")
            End With
            SetSQLString = mySql.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

            myTrans.Commit()

        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Sets Charge_Status on the packing record with this index.
    ''' </summary>
    Public Sub UpdatePackingStatus(ByVal Packing_Index As String, ByVal Charge_Status As Integer)
        Dim mySql As New StringBuilder("")

        connectDB()

        Dim myTrans As SqlTransaction
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try
            ' Updates the packing row whose Packing_Index matches. A key that matches nothing
            ' commits with no change and no error.
            mySql.Append(" Update tb_Packing")
            mySql.Append(" Set Charge_Status = " & Charge_Status)
            mySql.Append(" WHERE Packing_Index=@Packing_Index ")

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Packing_Index", SqlDbType.VarChar).Value = If(Packing_Index, "")
            End With
            SetSQLString = mySql.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

            myTrans.Commit()

        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Sets Charge_Status on a single invoice line, matched by InvoiceItem_Index.
    ''' </summary>
    Public Sub UpdateInvoiceChage_Status(ByVal InvoiceItem_Index As String, ByVal Charge_Status As Integer)
        Dim mySql As New StringBuilder("")

        connectDB()

        Dim myTrans As SqlTransaction
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try
            ' Only Charge_Status changes. The line's Status, memo links and amounts keep their
            ' stored values, and no memo status is recalculated.
            mySql.Append(" Update tb_InvoiceItem")
            mySql.Append(" Set Charge_Status = " & Charge_Status)
            mySql.Append(" WHERE InvoiceItem_Index=@InvoiceItem_Index ")

            With SQLServerCommand.Parameters
                .Clear()
                ' Nothing becomes "", so a missing key updates only lines stored with an empty
                ' InvoiceItem_Index.
                .Add("@InvoiceItem_Index", SqlDbType.VarChar).Value = If(InvoiceItem_Index, "")
            End With
            SetSQLString = mySql.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

            myTrans.Commit()

        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Soft delete: the header and every item get Status -1 and stay in their tables. Unlike
    ''' DeleteItem, this leaves svar_TransactionLocationBillingDaily untouched. Acts on the whole
    ''' invoice given to the constructor.
    ''' </summary>
    Public Function Delete() As String
        Dim mySql As String = ""
        connectDB()

        Dim myTrans As SqlTransaction
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try

            ' -1 marks removal, in contrast to the enumObjectStatus.Normal that InsertData writes.
            ' The rows stay visible to any query that does not filter on Status.
            mySql = " UPDATE tb_Invoice SET Status=-1"
            mySql += " WHERE Invoice_Index = @Invoice_Index "

            mySql += " UPDATE tb_InvoiceItem SET Status=-1 "
            mySql += " WHERE Invoice_Index = @Invoice_Index "

            With SQLServerCommand.Parameters
                .Clear()
                ' The same key binds both statements in the batch, so the header and its lines are
                ' flagged together or not at all.
                .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = _Invoice_Index
            End With
            SetSQLString = mySql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            '---UpDate--Status--Removeแผนเก็บ
            mySql = "SELECT * FROM tb_InvoiceItem "
            ' The rows are read after being set to -1, and the query has no status filter, so
            ' every line of the invoice is still found.
            mySql += " WHERE Invoice_Index = @Invoice_Index "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = _Invoice_Index
            ' The connection has an open transaction, so the select command must carry it too or
            ' ADO.NET refuses to run it. A timeout of 0 removes the time limit.
            With SQLServerCommand
                .Connection = Connection
                .Transaction = myTrans
                .CommandText = mySql
                .CommandTimeout = 0
            End With
            ' The adapter reuses the shared command as its select command, so this read runs on
            ' the same connection and transaction as the soft delete.
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans
            Dim dtPackStatus As New DataSet
            ' Fill loads every matching line into memory before the loop. The memo updates inside
            ' the loop reuse the same command and adapter without disturbing the rows being
            ' iterated.
            DataAdapter.Fill(dtPackStatus, "PACKSTATUS")
            Dim objInvoiceItem As tb_InvoiceItem
            For Each Row As DataRow In dtPackStatus.Tables("PACKSTATUS").Rows
                objInvoiceItem = New tb_InvoiceItem
                ' ToString turns a NULL Memo_Index or Memo_Item_Index into "". The memo statements
                ' then look for rows keyed ''.
                objInvoiceItem.Memo_Index = Row("Memo_Index").ToString
                objInvoiceItem.Memo_Item_Index = Row("Memo_Item_Index").ToString
                ' 3 is the status UPDATE_STATUS_PLANINVOICE counts, so releasing any item moves
                ' its memo header back to 3.
                objInvoiceItem.Status = 3
                ' Each line recounts its memo header. Example: two lines of memo M are both set
                ' back to 3. After the first call the count is at least 1 and M becomes 3, and the
                ' second call leaves M at 3.
                UPDATE_STATUS_PLANINVOICE(objInvoiceItem, myTrans)
            Next
            ' Commit covers the soft delete and every memo reset together. A failure in any memo
            ' update undoes the Status -1 change as well.
            myTrans.Commit()
            Return "OK"
        Catch ex As Exception
            myTrans.Rollback()
            ' Errors come back as text rather than being thrown, and the transaction has already
            ' been rolled back.
            Return ex.Message.ToString
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Hard-deletes one invoice line and puts its memo item back to status 3. Errors are returned
    ''' as text after a rollback rather than thrown.
    ''' </summary>
    Public Function DeleteItem(ByVal pstrInvoice_Index As String, ByVal ptrInvoiceItem_Index As String, ByVal pdblServiceCharge_Type As Double) As String
        ' Holds each statement in turn: the optional billing delete, the line lookup, then the
        ' line delete.
        Dim mySql As String = ""
        connectDB()

        Dim myTrans As SqlTransaction
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try
            ' For ServiceCharge_Type 1, this clears svar_TransactionLocationBillingDaily for the
            ' whole invoice, not only for this line.
            If pdblServiceCharge_Type = 1 Then
                mySql = " DELETE svar_TransactionLocationBillingDaily"
                mySql += " WHERE Invoice_Index = @Invoice_Index "

                With SQLServerCommand.Parameters
                    .Clear()
                    ' pstrInvoice_Index is used only for this daily-billing delete. The line
                    ' itself is found by its own key alone.
                    .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = pstrInvoice_Index
                End With
                SetSQLString = mySql
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()
            End If

            '---UpDate--Status--Removeแผนเก็บ
            mySql = "SELECT * FROM tb_InvoiceItem "
            mySql += " WHERE InvoiceItem_Index = @InvoiceItem_Index "

            SQLServerCommand.Parameters.Clear()
            ' The line is read before it is deleted, so its memo keys are still available for the
            ' status reset.
            SQLServerCommand.Parameters.Add("@InvoiceItem_Index", SqlDbType.VarChar, 13).Value = ptrInvoiceItem_Index
            With SQLServerCommand
                .Connection = Connection
                .Transaction = myTrans
                .CommandText = mySql
                .CommandTimeout = 0
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans
            Dim dtPackStatus As New DataSet
            ' At most the rows matching this one key are loaded. Normally that is zero rows or
            ' one.
            DataAdapter.Fill(dtPackStatus, "PACKSTATUS")
            Dim objInvoiceItem As tb_InvoiceItem
            ' If the line does not exist, the loop never runs and nothing is deleted, yet "OK" is
            ' still returned.
            For Each Row As DataRow In dtPackStatus.Tables("PACKSTATUS").Rows
                objInvoiceItem = New tb_InvoiceItem
                objInvoiceItem.Memo_Index = Row("Memo_Index").ToString
                objInvoiceItem.Memo_Item_Index = Row("Memo_Item_Index").ToString
                ' 3 is written back to the memo item, as Delete does, so the memo line is counted
                ' again when its header status is recalculated.
                objInvoiceItem.Status = 3
                ' The memo status is reset before the row is removed, and both steps sit in the
                ' same transaction.
                UPDATE_STATUS_PLANINVOICE(objInvoiceItem, myTrans)

                mySql = " DELETE tb_InvoiceItem  "
                mySql += " WHERE InvoiceItem_Index = @InvoiceItem_Index "

                ' The parameters are rebuilt because UPDATE_STATUS_PLANINVOICE cleared and
                ' replaced them on the shared command.
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@InvoiceItem_Index", SqlDbType.VarChar, 13).Value = ptrInvoiceItem_Index
                End With
                SetSQLString = mySql
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                ' The delete runs inside the loop, once for each row the lookup returned.
                EXEC_Command()

            Next
            ' The daily-billing delete for ServiceCharge_Type 1 commits even when the lookup found
            ' no line.
            myTrans.Commit()
            Return "OK"
        Catch ex As Exception
            myTrans.Rollback()
            ' After a failure the caller gets the message text, and the transaction, including any
            ' billing delete, is already undone.
            Return ex.Message.ToString
        Finally
            disconnectDB()
        End Try

    End Function
    ''' <summary>
    ''' A count of zero or an empty scalar means the line is not stored yet.
    ''' </summary>
    Private Function isExistID(ByVal InvoiceItem_Index As String) As Boolean
        Try
            ' count(*) always returns one row, so the scalar is the number of stored lines with
            ' this key, which is 0 when none exist.
            Dim sql As String = " select count(*) from tb_InvoiceItem where InvoiceItem_Index = @InvoiceItem_Index  "
            SQLServerCommand.Parameters.Clear()
            ' Clearing first matters because the shared command still holds the previous item's
            ' parameters.
            SQLServerCommand.Parameters.Add("@InvoiceItem_Index", SqlDbType.VarChar, 13).Value = InvoiceItem_Index
            SetSQLString = sql
            SetCommandType = enuCommandType.Text
            ' Scalar mode is set so that the count can be read back through GetScalarOutput right
            ' after the call.
            SetEXEC_TYPE = EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' Worked values: "0" and "" give False, "1" gives True, and "2" also gives True, in
            ' which case UpdateData's UPDATE changes both rows. Or evaluates both sides, which
            ' makes no difference here.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Charge_Status 1 links the withdrawal to the given storage-charge invoice. Charge_Status 0
    ''' clears the link only while it still points at that invoice, so a link to another invoice
    ''' survives. Only 0 and 1 are handled.
    ''' </summary>
    Public Sub UpdateWithDraw_StorageCharge_Status(ByVal Withdraw_Index As String, ByVal pInvoice_Index_StorageCharge As String, ByVal Charge_Status As Integer)
        Dim mySql As New StringBuilder("")

        connectDB()

        Dim myTrans As SqlTransaction
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try
            mySql.Append(" Update tb_Withdraw")
            ' Any Charge_Status other than 0 or 1 leaves only " Update tb_Withdraw" as the text,
            ' which SQL Server cannot run.
            Select Case Charge_Status
                Case 0
                    ' The link is cleared to an empty string, not to NULL.
                    mySql.Append(" SET Invoice_Index_StorageCharge = ''")
                    mySql.Append(" WHERE Withdraw_Index=@Withdraw_Index ")
                    ' Example: withdrawal W is linked to invoice A. A call with B and 0 matches no
                    ' row and the link stays A, while a call with A and 0 clears it.
                    mySql.Append(" AND Invoice_Index_StorageCharge=@Invoice_Index_StorageCharge ")
                Case 1
                    ' Case 1 overwrites any link already stored, even one that points at another
                    ' invoice.
                    mySql.Append(" SET Invoice_Index_StorageCharge = @Invoice_Index_StorageCharge")
                    mySql.Append(" WHERE Withdraw_Index=@Withdraw_Index ")
            End Select
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Withdraw_Index", SqlDbType.VarChar).Value = If(Withdraw_Index, "")
                ' Bound in both cases: it is used in the SET for 1 and in the WHERE for 0.
                .Add("@Invoice_Index_StorageCharge", SqlDbType.VarChar).Value = If(pInvoice_Index_StorageCharge, "")
            End With
            SetSQLString = mySql.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

            myTrans.Commit()

        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Same rule as UpdateWithDraw_StorageCharge_Status, applied to the load-charge link.
    ''' </summary>
    Public Sub UpdateWithDraw_LoadCharge_Status(ByVal Withdraw_Index As String, ByVal pInvoice_Index_LoadCharge As String, ByVal Charge_Status As Integer)
        Dim mySql As New StringBuilder("")

        connectDB()

        Dim myTrans As SqlTransaction
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try
            mySql.Append(" Update tb_Withdraw")
            Select Case Charge_Status
                Case 0
                    mySql.Append(" SET Invoice_Index_LoadCharge = ''")
                    mySql.Append(" WHERE Withdraw_Index=@Withdraw_Index ")
                    ' As for storage, clearing succeeds only while the load-charge link still
                    ' names the invoice passed in.
                    mySql.Append(" AND Invoice_Index_LoadCharge=@Invoice_Index_LoadCharge ")
                Case 1
                    ' Linking replaces any earlier load-charge invoice without checking it.
                    mySql.Append(" SET Invoice_Index_LoadCharge = @Invoice_Index_LoadCharge")
                    mySql.Append(" WHERE Withdraw_Index=@Withdraw_Index ")
            End Select
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Withdraw_Index", SqlDbType.VarChar).Value = If(Withdraw_Index, "")
                .Add("@Invoice_Index_LoadCharge", SqlDbType.VarChar).Value = If(pInvoice_Index_LoadCharge, "")
            End With
            SetSQLString = mySql.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

            myTrans.Commit()

        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Same rule as UpdateWithDraw_StorageCharge_Status, applied to the unload-charge link.
    ''' </summary>
    Public Sub UpdateWithDraw_UnLoadCharge_Status(ByVal Withdraw_Index As String, ByVal pInvoice_Index_UnLoadCharge As String, ByVal Charge_Status As Integer)
        Dim mySql As New StringBuilder("")

        connectDB()

        Dim myTrans As SqlTransaction
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try
            mySql.Append(" Update tb_Withdraw")
            Select Case Charge_Status
                Case 0
                    mySql.Append(" SET Invoice_Index_UnLoadCharge = ''")
                    mySql.Append(" WHERE Withdraw_Index=@Withdraw_Index ")
                    ' Clearing the unload-charge link also requires it to match the given invoice,
                    ' so a link to another invoice is kept.
                    mySql.Append(" AND Invoice_Index_UnLoadCharge=@Invoice_Index_UnLoadCharge ")
                Case 1
                    ' Setting the unload-charge link overwrites whatever invoice it held before.
                    mySql.Append(" SET Invoice_Index_UnLoadCharge = @Invoice_Index_UnLoadCharge")
                    mySql.Append(" WHERE Withdraw_Index=@Withdraw_Index ")
            End Select
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Withdraw_Index", SqlDbType.VarChar).Value = If(Withdraw_Index, "")
                .Add("@Invoice_Index_UnLoadCharge", SqlDbType.VarChar).Value = If(pInvoice_Index_UnLoadCharge, "")
            End With
            SetSQLString = mySql.ToString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

            myTrans.Commit()

        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Sets one memo item's status to poInvoiceItem.Status. It then sets that memo's header to 4
    ''' when none of its items is left at status 3, and to 3 otherwise. When a transaction is passed
    ''' in, the caller commits or rolls back. When Nothing is passed, this method opens its own
    ''' transaction and commits or rolls it back itself.
    ''' </summary>
    Public Sub UPDATE_STATUS_PLANINVOICE(ByVal poInvoiceItem As tb_InvoiceItem, ByVal myTrans As SqlTransaction)
        Dim strSql As String = ""
        ' Records whether this call owns the transaction. Commit, rollback and disconnect happen
        ' only when it does.
        Dim blnMyTrans As Boolean = False
        '--Check--Transaction-----
        If myTrans Is Nothing Then
            blnMyTrans = True
            ' Only the owned case connects, because a caller that passes a transaction already has
            ' the connection open.
            connectDB()
            myTrans = Connection.BeginTransaction
            SQLServerCommand.Transaction = myTrans
        End If

        Try
            ' Memo items are matched by Memo_Item_Index alone. The item's Memo_Index is used only
            ' for the count and the header update below.
            strSql = " UPDATE tb_MemoItem         SET  status_id=@Status_Id" & _
                     "  WHERE Memo_Item_Index = @Memo_Item_Index"

            ' The shared command still carries the caller's parameters, so they are cleared before
            ' each statement here.
            With SQLServerCommand.Parameters
                .Clear()

                .Add("@Memo_Item_Index", SqlDbType.VarChar, 13).Value = poInvoiceItem.Memo_Item_Index

                ' The new status comes from the item object. Delete and DeleteItem pass 3, and the
                ' invoice saves pass enumStatus_DocumentPlan.ภาษีหัก.
                .Add("@status_id", SqlDbType.Int, 10).Value = poInvoiceItem.Status
            End With
            SetSQLString = strSql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
            'หาจำนวน plan item ทั้งหมด
            strSql = " SELECT count(*) "
            strSql += " FROM tb_MemoItem  "
            ' Counts the header's items still at status 3, including the one just updated if it
            ' was set to 3.
            strSql += " WHERE Memo_Index =@Memo_Index and Status_Id = 3"

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Memo_Index", SqlDbType.VarChar, 13).Value = poInvoiceItem.Memo_Index
            ' Setting Connection and Transaction again keeps the read inside the current
            ' transaction, whether the caller passed it in or it was begun above.
            With SQLServerCommand
                .Connection = Connection
                .Transaction = myTrans
                .CommandText = strSql
                .CommandTimeout = 0
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans
            Dim dtMemoStatus As New DataSet
            ' The count lands in Rows(0)(0), and the comparison with 0 that follows chooses
            ' between header status 4 and 3.
            DataAdapter.Fill(dtMemoStatus, "MEMOTATUS")
            ' count(*) always returns exactly one row. For example, a memo with 3 items, 2 moved
            ' off status 3 and 1 still at 3, gives a count of 1 and header status 3. Once the last
            ' item moves off 3, the count is 0 and the header becomes 4.
            If dtMemoStatus.Tables("MEMOTATUS").Rows(0)(0) = 0 Then
                'All_Plan_Item = Invoice_Item
                strSql = " UPDATE tb_MemoHeader         SET  status_id=@Status_Id" & _
                                        "  WHERE Memo_Index = @Memo_Index"

                ' Header status 4 is written when no item remains at 3. Only two header values are
                ' ever written here, 4 or 3.
                With SQLServerCommand.Parameters
                    .Clear()

                    .Add("@Memo_Index", SqlDbType.VarChar, 13).Value = poInvoiceItem.Memo_Index

                    .Add("@status_id", SqlDbType.Int, 10).Value = 4
                End With
                SetSQLString = strSql
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()
            Else
                'All_Plan_Item > Invoice_Item
                strSql = " UPDATE tb_MemoHeader         SET  status_id=@Status_Id" & _
                        "  WHERE Memo_Index = @Memo_Index"

                ' Otherwise the header gets 3. Both branches write the header on every call, even
                ' when its status is already that value.
                With SQLServerCommand.Parameters
                    .Clear()

                    .Add("@Memo_Index", SqlDbType.VarChar, 13).Value = poInvoiceItem.Memo_Index

                    .Add("@status_id", SqlDbType.Int, 10).Value = 3
                End With
                SetSQLString = strSql
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()
            End If
            '--------
            If blnMyTrans = True Then
                ' Commit happens only in the owned case. A caller's transaction stays open for the
                ' caller's later statements.
                myTrans.Commit()
            End If

        Catch ex As Exception
            If blnMyTrans = True Then
                myTrans.Rollback()
            End If
            ' The exception is rethrown in both cases, so a caller's transaction is rolled back by
            ' that caller's own catch.
            Throw ex
        Finally
            If blnMyTrans = True Then
                ' A borrowed connection is left open, because the caller still needs it.
                disconnectDB()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adjusts stored other-charge rows in one transaction. A row matches only when invoice,
    ''' service-charge group, transaction date and unit price all agree. An object with no matching
    ''' row changes nothing and raises no error.
    ''' </summary>
    Public Sub UpdateInvoice_OtherCharge_Adjust(ByVal objInvoiceOtherChargeCollection As List(Of tb_InvoiceOtherCharge))
        Dim strSql As String = ""

        connectDB()
        Dim myTrans As SqlTransaction
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try
            ' An empty list commits an empty transaction, and a Nothing list throws at the loop
            ' and rolls back.
            For Each objInvoiceOtherCharge As tb_InvoiceOtherCharge In objInvoiceOtherChargeCollection
                ' The statement text is the same for every object, and only the bound values
                ' differ.
                strSql = " UPDATE tb_InvoiceOtherCharge"
                strSql += " SET Qty = @Qty"
                strSql += "     ,Total_Qty = @Total_Qty"
                strSql += "     ,Weight = @Weight"
                strSql += "     ,Volume = @Volume"
                strSql += "     ,RT = @RT"
                strSql += "     ,Pallet = @Pallet"
                strSql += "     ,Charge_Value = @Charge_Value"
                strSql += "     ,Amount = @Amount"
                strSql += "     ,AmountItem = @AmountItem"
                strSql += " WHERE Invoice_Index = @Invoice_Index"
                strSql += "     AND ServiceChargeGroup_Index = @ServiceChargeGroup_Index"
                strSql += "     AND Transaction_Date = @Transaction_Date"
                strSql += "     AND UnitPrice = @UnitPrice"
                With SQLServerCommand.Parameters
                    .Clear()

                    .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = objInvoiceOtherCharge.Invoice_Index
                    .Add("@ServiceChargeGroup_Index", SqlDbType.VarChar, 13).Value = objInvoiceOtherCharge.ServiceChargeGroup_Index
                    ' Transaction_Date is matched exactly, time included, so a value with a
                    ' different time of day matches no row.
                    .Add("@Transaction_Date", SqlDbType.DateTime, 16).Value = objInvoiceOtherCharge.Transaction_Date
                    ' UnitPrice is compared for equality as a float, so it must carry the exact
                    ' stored value.
                    .Add("@UnitPrice", SqlDbType.Float, 16).Value = objInvoiceOtherCharge.UnitPrice

                    ' Qty and Total_Qty are both taken from Total_Qty.
                    .Add("@Qty", SqlDbType.Float, 15).Value = objInvoiceOtherCharge.Total_Qty
                    .Add("@Total_Qty", SqlDbType.Float, 15).Value = objInvoiceOtherCharge.Total_Qty
                    .Add("@Weight", SqlDbType.Float, 15).Value = objInvoiceOtherCharge.Weight
                    .Add("@Volume", SqlDbType.Float, 15).Value = objInvoiceOtherCharge.Volume
                    .Add("@RT", SqlDbType.Float, 15).Value = objInvoiceOtherCharge.RT
                    .Add("@Pallet", SqlDbType.Int, 10).Value = objInvoiceOtherCharge.Pallet
                    .Add("@Charge_Value", SqlDbType.Float, 15).Value = objInvoiceOtherCharge.Charge_Value
                    .Add("@Amount", SqlDbType.Float, 15).Value = objInvoiceOtherCharge.Amount
                    ' Amount and AmountItem are both taken from Amount.
                    .Add("@AmountItem", SqlDbType.Float, 15).Value = objInvoiceOtherCharge.Amount
                End With

                SetSQLString = strSql
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                EXEC_Command()
            Next

            ' All adjustments commit together, so one failing update rolls back the earlier ones
            ' from this list.
            myTrans.Commit()
        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Only Amount changes, and Total_Amt, VAT and Net_Amt keep their stored values.
    ''' </summary>
    Public Sub UpdateInvoice_Amount(ByVal pInvoice_Index As String, ByVal pAmount As Double)
        Dim strSql As String = ""

        connectDB()
        Dim myTrans As SqlTransaction
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans
        Try
            strSql = " UPDATE tb_Invoice"
            strSql += " SET Amount = @Amount"
            strSql += " WHERE Invoice_Index = @Invoice_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = pInvoice_Index
                ' Example: an invoice stored with Amount 100, VAT 7 and Net_Amt 107 holds Amount
                ' 120 with VAT 7 and Net_Amt 107 after a call with 120.
                .Add("@Amount", SqlDbType.Float, 15).Value = pAmount
            End With

            SetSQLString = strSql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()

            ' A key that matches no invoice commits with no change and raises no error.
            myTrans.Commit()
        Catch ex As Exception
            myTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

End Class
