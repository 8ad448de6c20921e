' Persists the other-charge lines of one invoice to tb_InvoiceOtherCharge on SQL Server, using the
' connection, command and execution helpers inherited from DBType_SQLServer. A caller picks an
' operation in the constructor and hands over the line items as a list of tb_InvoiceOtherCharge.
' SaveData then either replaces every stored line of the invoice named by Invoice_Index, or
' updates existing lines matched by their own index. Each write path runs all its statements on
' the shared SQLServerCommand inside one transaction, then commits and returns "OK" or rolls back
' and returns a failure string, disconnecting afterwards. DeleteItem removes a single line in its
' own transaction, independent of the chosen operation.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text

Imports WMS_STD_Formula

''' <summary>
''' The working state is an operation type and a list of charge rows. The long run of column
''' properties mirrors the table, but Invoice_Index is the only one read by any save or delete
''' method here, so setting the others alone writes nothing.
''' </summary>
Public Class InvOCTransaction
    Inherits DBType_SQLServer
    Public _DeleteType As Integer
    Private _ServiceFee_Code As String
    Public _StorageFee_Index As String
    ''' <summary>
    ''' Reused as the loop variable of both save loops. After a save it therefore refers to the last
    ''' row written, or stays the initial empty object when the list is empty.
    ''' </summary>
    Private _objInvoiceOtherCharge As New tb_InvoiceOtherCharge
    ''' <summary>
    ''' Rows to write. Only the three-argument constructor can fill it, since there is no setter, so
    ''' an instance built any other way always saves an empty list.
    ''' </summary>
    Private _objInvoiceOtherChargeCollection As New List(Of tb_InvoiceOtherCharge)
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Holds the last result of SaveData ("OK" or "") or of isExistID (the raw count text), and
    ''' ScalarOutput exposes it.
    ''' </summary>
    Private _scalarOutput As String = ""
    Private _StatusPrint As String = ""

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ''' <summary>
    ''' Lets a caller read the outcome of the last SaveData or isExistID call again after it
    ''' returns.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    '------------------Table Columns (tb_InvoiceOtherCharge) ------------------------'
    ' --------------------------------------------------------------------------------'
    Private _InvoiceOtherCharge_Index As String = ""
    Public Property InvoiceOtherCharge_Index() As String
        Get
            Return _InvoiceOtherCharge_Index
        End Get
        Set(ByVal value As String)
            _InvoiceOtherCharge_Index = value
        End Set
    End Property
    ''' <summary>
    ''' The one column property the save logic reads. InsertNewInvOC deletes every stored row with
    ''' this invoice index before inserting the collection, so it must name the invoice being saved.
    ''' The items' own Invoice_Index values are never compared with it, so a mismatch deletes one
    ''' invoice's lines and inserts rows for another.
    ''' </summary>
    Private _Invoice_Index As String = ""
    Public Property Invoice_Index() As String
        Get
            Return _Invoice_Index
        End Get
        Set(ByVal value As String)
            _Invoice_Index = value
        End Set
    End Property
    Private _Invoice_No As String = ""
    Public Property Invoice_No() As String
        Get
            Return _Invoice_No
        End Get
        Set(ByVal value As String)
            _Invoice_No = value
        End Set
    End Property
    ''' <summary>
    ''' An unset Date holds DateTime.MinValue. This property is not written by the save methods,
    ''' which take every date from the collection items instead.
    ''' </summary>
    Private _Invoice_Date As Date
    Public Property Invoice_Date() As Date
        Get
            Return _Invoice_Date
        End Get
        Set(ByVal value As Date)
            _Invoice_Date = value
        End Set
    End Property
    Private _ServiceCharge_Index As String = ""
    Public Property ServiceCharge_Index() As String
        Get
            Return _ServiceCharge_Index
        End Get
        Set(ByVal value As String)
            _ServiceCharge_Index = value
        End Set
    End Property
    Private _ServiceCharge_Desc As String = ""
    Public Property ServiceCharge_Desc() As String
        Get
            Return _ServiceCharge_Desc
        End Get
        Set(ByVal value As String)
            _ServiceCharge_Desc = value
        End Set
    End Property
    Private _ServiceChargeGroup_Index As String = ""
    Public Property ServiceChargeGroup_Index() As String
        Get
            Return _ServiceChargeGroup_Index
        End Get
        Set(ByVal value As String)
            _ServiceChargeGroup_Index = value
        End Set
    End Property
    Private _ServiceChargeGroup_Desc As String = ""
    Public Property ServiceChargeGroup_Desc() As String
        Get
            Return _ServiceChargeGroup_Desc
        End Get
        Set(ByVal value As String)
            _ServiceChargeGroup_Desc = value
        End Set
    End Property
    Private _ServiceCharge_Type As String = ""
    Public Property ServiceCharge_Type() As String
        Get
            Return _ServiceCharge_Type
        End Get
        Set(ByVal value As String)
            _ServiceCharge_Type = value
        End Set
    End Property
    Private _Start_Date As Date
    Public Property Start_Date() As Date
        Get
            Return _Start_Date
        End Get
        Set(ByVal value As Date)
            _Start_Date = value
        End Set
    End Property

    Private _End_Date As Date
    Public Property End_Date() As Date
        Get
            Return _End_Date
        End Get
        Set(ByVal value As Date)
            _End_Date = value
        End Set
    End Property
    Private _Container_Index As String = ""
    Public Property Container_Index() As String
        Get
            Return _Container_Index
        End Get
        Set(ByVal value As String)
            _Container_Index = value
        End Set
    End Property
    Private _Container_desc As String = ""
    Public Property Container_desc() As String
        Get
            Return _Container_desc
        End Get
        Set(ByVal value As String)
            _Container_desc = value
        End Set
    End Property
    Private _Customer_Index As String = ""
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property
    Private _Customer_Name As String = ""
    Public Property Customer_Name() As String
        Get
            Return _Customer_Name
        End Get
        Set(ByVal value As String)
            _Customer_Name = value
        End Set
    End Property
    Private _Customer_Shipping_Index As String = ""
    Public Property Customer_Shipping_Index() As String
        Get
            Return _Customer_Shipping_Index
        End Get
        Set(ByVal value As String)
            _Customer_Shipping_Index = value
        End Set
    End Property
    Private _Company_Name As String = ""
    Public Property Company_Name() As String
        Get
            Return _Company_Name
        End Get
        Set(ByVal value As String)
            _Company_Name = value
        End Set
    End Property
    Private _VehicleType_Index As String = ""
    Public Property VehicleType_Index() As String
        Get
            Return _VehicleType_Index
        End Get
        Set(ByVal value As String)
            _VehicleType_Index = value
        End Set
    End Property

    Private _VehicleType_desc As String = ""
    Public Property VehicleType_Desc() As String
        Get
            Return _VehicleType_desc
        End Get
        Set(ByVal value As String)
            _VehicleType_desc = value
        End Set
    End Property
    Private _Type As String = ""
    Public Property Type() As String
        Get
            Return _Type
        End Get
        Set(ByVal value As String)
            _Type = value
        End Set
    End Property
    Private _Type_Index As String = ""
    Public Property Type_Index() As String
        Get
            Return _Type_Index
        End Get
        Set(ByVal value As String)
            _Type_Index = value
        End Set
    End Property
    Private _Type_Id As String = ""
    Public Property Type_Id() As String
        Get
            Return _Type_Id
        End Get
        Set(ByVal value As String)
            _Type_Id = value
        End Set
    End Property
    Private _Type_desc As String = ""
    Public Property Type_desc() As String
        Get
            Return _Type_desc
        End Get
        Set(ByVal value As String)
            _Type_desc = value
        End Set
    End Property
    Private _ServiceFee_Unit_Index As String = ""
    Public Property ServiceFee_Unit_Index() As String
        Get
            Return _ServiceFee_Unit_Index
        End Get
        Set(ByVal value As String)
            _ServiceFee_Unit_Index = value
        End Set
    End Property
    Private _Charge_Value As Double = 0
    Public Property Charge_Value() As Double
        Get
            Return _Charge_Value
        End Get
        Set(ByVal value As Double)
            _Charge_Value = value
        End Set
    End Property
    Private _Pallet As Double = 0
    Public Property Pallet() As Double
        Get
            Return _Pallet
        End Get
        Set(ByVal value As Double)
            _Pallet = value
        End Set
    End Property

    Private _UnitPrice As Double = 0
    Public Property UnitPrice() As Double
        Get
            Return _UnitPrice
        End Get
        Set(ByVal value As Double)
            _UnitPrice = value
        End Set
    End Property
    Private _Qty As Integer = 0
    Public Property Qty() As Integer
        Get
            Return _Qty
        End Get
        Set(ByVal value As Integer)
            _Qty = value
        End Set
    End Property
    Private _Total_Qty As Integer = 0
    Public Property Total_Qty() As Integer
        Get
            Return _Total_Qty
        End Get
        Set(ByVal value As Integer)
            _Total_Qty = value
        End Set
    End Property
    Private _Weight As Double = 0
    Public Property Weight() As Double
        Get
            Return _Weight
        End Get
        Set(ByVal value As Double)
            _Weight = value
        End Set
    End Property
    Private _Volume As Double = 0
    Public Property Volume() As Double
        Get
            Return _Volume
        End Get
        Set(ByVal value As Double)
            _Volume = value
        End Set
    End Property
    Private _Description As String = ""
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property
    Private _Remark As String = ""
    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal value As String)
            _Remark = value
        End Set
    End Property
    Private _Amount As Double = 0
    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal value As Double)
            _Amount = value
        End Set
    End Property
    Private _AmoutItem As Double = 0
    Public Property AmoutItem() As Double
        Get
            Return _AmoutItem
        End Get
        Set(ByVal value As Double)
            _AmoutItem = value
        End Set
    End Property
    Private _Status As Integer = 0
    Public Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal value As Integer)
            _Status = value
        End Set
    End Property
    Private _InvoiceItem_Index As String = ""
    Public Property InvoiceItem_Index() As String
        Get
            Return _InvoiceItem_Index
        End Get
        Set(ByVal value As String)
            _InvoiceItem_Index = value
        End Set
    End Property


    ''' <summary>
    ''' The chosen operation. The parameterless constructor leaves it at 0, which is ADDNEW, so
    ''' SaveData on such an instance runs the replace path.
    ''' </summary>
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Only ADDNEW (and its alias INSERT) and UPDATE change data in SaveData. DELETE, SEARCH, NULL
    ''' and UPDATE_RESET are accepted, but SaveData writes nothing for them.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        UPDATE_RESET
        ''' <summary>
        ''' INSERT shares ADDNEW's value, so Select Case treats the two as the same case.
        ''' </summary>
        INSERT = ADDNEW
    End Enum
    ''' <summary>
    ''' Leaves the operation at ADDNEW and the row list empty. SaveData then deletes the stored
    ''' lines of Invoice_Index and inserts none.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Sets the operation but keeps the empty row list. ADDNEW then clears the invoice's lines, and
    ''' UPDATE commits a transaction that changes nothing.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' The list is stored by reference, not copied, so items the caller adds or edits before
    ''' SaveData are what gets written.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objInvoiceOtherChargeCollection As List(Of tb_InvoiceOtherCharge))
        objStatus = Operation_Type
        _objInvoiceOtherChargeCollection = objInvoiceOtherChargeCollection
    End Sub
    ''' <summary>
    ''' Dispatches on the constructor's operation. For ADDNEW/INSERT and UPDATE, both If branches
    ''' return the helper's own result: "OK" after commit or "" after rollback, and ScalarOutput
    ''' keeps the same value. Any other operation skips both helpers.
    ''' </summary>
    Public Function SaveData() As String

        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                _scalarOutput = Me.InsertNewInvOC
                If Not _scalarOutput = "" Then
                    Return _scalarOutput
                Else
                    Return ""
                End If

            Case enuOperation_Type.UPDATE
                _scalarOutput = Me.UpdateData
                If Not _scalarOutput = "" Then
                    Return _scalarOutput
                Else
                    Return ""
                End If

        End Select
        ' Reached only for DELETE, SEARCH, NULL and UPDATE_RESET, because both handled cases
        ' return earlier. CStr(True) is the text "True", and ScalarOutput keeps whatever it held
        ' before.
        Return CStr(True)
    End Function

    ''' <summary>
    ''' Replaces the invoice's lines with one DELETE by the instance's Invoice_Index, then one
    ''' INSERT per item, all in a single transaction. Example: with three items where the third
    ''' insert raises, the catch rolls back the delete and the first two inserts. The stored lines
    ''' stay as they were and the method returns "".
    ''' </summary>
    Private Function InsertNewInvOC() As String

        Dim strSql As New StringBuilder
        Dim mySQLServerTransaction As SqlTransaction
        ' connectDB and BeginTransaction run before the Try. An exception from either propagates
        ' to SaveData's caller instead of becoming "", and the Finally block does not run for it.
        connectDB()
        mySQLServerTransaction = Connection.BeginTransaction


        ' Every statement below goes through this same command object, so binding the transaction
        ' once covers the delete and all inserts.
        SQLServerCommand.Transaction = mySQLServerTransaction
        Dim tmpSql As String = " "

        Try

            ' Deleting first makes the list the complete new set of lines. A line left out of the
            ' list is removed, and saving the same list twice does not duplicate rows. An empty
            ' list still deletes and commits.
            SetSQLString = " DELETE tb_InvoiceOtherCharge WHERE Invoice_Index=@Invoice_Index"

            With SQLServerCommand.Parameters
                .Clear()
                ' Clearing first drops parameters left on the shared command by any earlier
                ' statement, so only this one is sent.
                .Add(New SqlParameter("@Invoice_Index", SqlDbType.VarChar, 13)).Value = _Invoice_Index
            End With
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.NonQuery
            Call EXEC_Command()

            ' Each item supplies its own keys, including InvoiceOtherCharge_Index. Nothing here
            ' generates an index, so duplicates in the list reach the database unchanged, and any
            ' error they raise rolls back the whole save.
            For Each _objInvoiceOtherCharge In _objInvoiceOtherChargeCollection

                tmpSql = " INSERT INTO tb_InvoiceOtherCharge(InvoiceOtherCharge_Index,Invoice_Index,Invoice_No,Invoice_Date," & _
                         "Start_Date,End_Date,ServiceCharge_Index,ServiceCharge_Desc,ServiceCharge_Type,ServiceChargeGroup_Index," & _
                         "ServiceChargeGroup_Desc,VehicleType_Index,VehicleType_Desc,Type,Type_Index,Type_Id,Type_Desc,Customer_Index,Customer_Name," & _
                         "Customer_Shipping_Index,Company_Name," & _
                         "Container_Index,Container_Desc," & _
                         "Remark,UnitPrice,Amount,AmountItem,Qty,Total_Qty,Transaction_Date,Status,Pallet,Description,Charge_Value,Weight,Volume,ServiceFee_Unit_Index,RT,Item_Seq,MinimumCharge)       VALUES(@InvoiceOtherCharge_Index,@Invoice_Index,@Invoice_No,@Invoice_Date," & _
                         "@Start_Date,@End_Date,@ServiceCharge_Index,@ServiceCharge_Desc,@ServiceCharge_Type,@ServiceChargeGroup_Index," & _
                         "@ServiceChargeGroup_Desc,@VehicleType_Index,@VehicleType_Desc,@Type,@Type_Index,@Type_Id,@Type_Desc,@Customer_Index,@Customer_Name," & _
                         "@Customer_Shipping_Index,@Company_Name,@Container_Index,@Container_Desc,@Remark,@UnitPrice,@Amount,@AmountItem,@Qty,@Total_Qty,@Transaction_Date,@Status,@Pallet,@Description,@Charge_Value,@Weight,@Volume,@ServiceFee_Unit_Index,@RT,@Item_Seq,@MinimumCharge)"
                ' Parameters are matched by name, so their order here need not follow the column
                ' list. Every name used in VALUES must be added, or the INSERT raises and the save
                ' rolls back.
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add(New SqlParameter("@InvoiceOtherCharge_Index", SqlDbType.VarChar, 13)).Value = _objInvoiceOtherCharge.InvoiceOtherCharge_Index
                    .Add(New SqlParameter("@Invoice_Index", SqlDbType.VarChar, 13)).Value = _objInvoiceOtherCharge.Invoice_Index
                    .Add(New SqlParameter("@Invoice_No", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.Invoice_No
                    .Add(New SqlParameter("@Invoice_Date", SqlDbType.DateTime, 16)).Value = _objInvoiceOtherCharge.Invoice_Date
                    .Add(New SqlParameter("@Start_Date", SqlDbType.DateTime, 16)).Value = _objInvoiceOtherCharge.Start_Date
                    .Add(New SqlParameter("@End_Date", SqlDbType.DateTime, 16)).Value = _objInvoiceOtherCharge.End_Date
                    .Add(New SqlParameter("@ServiceCharge_Index", SqlDbType.VarChar, 13)).Value = _objInvoiceOtherCharge.ServiceCharge_Index
                    .Add(New SqlParameter("@ServiceCharge_Desc", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.ServiceCharge_Desc
                    .Add(New SqlParameter("@ServiceCharge_Type", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.ServiceCharge_Type
                    .Add(New SqlParameter("@ServiceChargeGroup_Index", SqlDbType.VarChar, 13)).Value = _objInvoiceOtherCharge.ServiceChargeGroup_Index
                    .Add(New SqlParameter("@ServiceChargeGroup_Desc", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.ServiceChargeGroup_Desc
                    .Add(New SqlParameter("@VehicleType_Index", SqlDbType.VarChar, 13)).Value = _objInvoiceOtherCharge.VehicleType_Index
                    .Add(New SqlParameter("@VehicleType_Desc", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.VehicleType_Desc
                    .Add(New SqlParameter("@Type", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.Type
                    .Add(New SqlParameter("@Type_Index", SqlDbType.VarChar, 13)).Value = _objInvoiceOtherCharge.Type_Index
                    .Add(New SqlParameter("@Type_Id", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.Type_Id
                    .Add(New SqlParameter("@Type_Desc", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.Type_desc
                    .Add(New SqlParameter("@Customer_Index", SqlDbType.VarChar, 13)).Value = _objInvoiceOtherCharge.Customer_Index
                    .Add(New SqlParameter("@Customer_Name", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.Customer_Name
                    .Add(New SqlParameter("@Customer_Shipping_Index", SqlDbType.VarChar, 13)).Value = _objInvoiceOtherCharge.Customer_Shipping_Index
                    .Add(New SqlParameter("@Company_Name", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.Company_Name
                    .Add(New SqlParameter("@Container_Index", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.Container_Index
                    .Add(New SqlParameter("@Container_desc", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.Container_desc
                    ' For variable-length types the declared size caps what ADO.NET sends. Remark
                    ' and Description pass up to 1000 characters on insert but only 255 on update.
                    .Add(New SqlParameter("@Remark", SqlDbType.NVarChar, 1000)).Value = _objInvoiceOtherCharge.Remark
                    .Add(New SqlParameter("@UnitPrice", SqlDbType.Float, 15)).Value = _objInvoiceOtherCharge.UnitPrice
                    .Add(New SqlParameter("@Amount", SqlDbType.Float, 15)).Value = _objInvoiceOtherCharge.Amount
                    .Add(New SqlParameter("@AmountItem", SqlDbType.Float, 15)).Value = _objInvoiceOtherCharge.AmountItem
                    ' Qty and Total_Qty are sent as Float here but as Int in UpdateData. The size
                    ' arguments have no effect on fixed-length types such as Float and Int.
                    .Add(New SqlParameter("@Qty", SqlDbType.Float, 15)).Value = _objInvoiceOtherCharge.Qty
                    .Add(New SqlParameter("@Total_Qty", SqlDbType.Float, 15)).Value = _objInvoiceOtherCharge.Total_Qty
                    .Add(New SqlParameter("@Transaction_Date", SqlDbType.DateTime, 16)).Value = _objInvoiceOtherCharge.Transaction_Date
                    .Add(New SqlParameter("@Status", SqlDbType.Int, 10)).Value = _objInvoiceOtherCharge.Status
                    .Add(New SqlParameter("@Pallet", SqlDbType.Int, 10)).Value = _objInvoiceOtherCharge.Pallet
                    .Add(New SqlParameter("@Description", SqlDbType.NVarChar, 1000)).Value = _objInvoiceOtherCharge.Description
                    .Add(New SqlParameter("@Charge_Value", SqlDbType.Float, 15)).Value = _objInvoiceOtherCharge.Charge_Value
                    .Add(New SqlParameter("@Weight", SqlDbType.Float, 15)).Value = _objInvoiceOtherCharge.Weight
                    .Add(New SqlParameter("@Volume", SqlDbType.Float, 15)).Value = _objInvoiceOtherCharge.Volume
                    .Add(New SqlParameter("@RT", SqlDbType.Float, 15)).Value = _objInvoiceOtherCharge.RT
                    ' MinimumCharge, Item_Seq, UnitPrice and the container columns are set only
                    ' here. UpdateData's SET list does not include them, so they keep their
                    ' inserted values.
                    .Add(New SqlParameter("@MinimumCharge", SqlDbType.Float, 15)).Value = _objInvoiceOtherCharge.MinimumCharge
                    .Add(New SqlParameter("@ServiceFee_Unit_Index", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.ServiceFee_Unit_Index
                    .Add(New SqlParameter("@Item_Seq", SqlDbType.Int, 10)).Value = _objInvoiceOtherCharge.Item_Seq
                End With
                SetSQLString = tmpSql
                SetCommandType = enuCommandType.TEXT
                SetEXEC_TYPE = EXEC.NonQuery
                Call EXEC_Command()

            Next

            ' Commits only after every item is inserted, so the invoice's lines change all at once
            ' or not at all.
            mySQLServerTransaction.Commit()
            Return "OK"
        Catch ex As Exception
            ' The rollback undoes the delete as well. The exception itself is discarded, so the
            ' caller sees only the empty string.
            mySQLServerTransaction.Rollback()
            Return ""
        Finally
            ' Runs after both the success and failure returns.
            disconnectDB()
        End Try


    End Function

    ''' <summary>
    ''' Updates each item in place, matched on its InvoiceOtherCharge_Index, inside one transaction,
    ''' and returns "OK" after commit or "" after rollback. An item whose index has no stored row
    ''' changes zero rows without raising, so it is neither inserted nor reported. Stored lines
    ''' missing from the list are left untouched.
    ''' </summary>
    Private Function UpdateData() As String
        Dim mySQLServerTransaction As SqlTransaction
        connectDB()
        mySQLServerTransaction = Connection.BeginTransaction


        SQLServerCommand.Transaction = mySQLServerTransaction

        Try

            Dim tmpSql As String = " "
            Dim CheckExist As Boolean = False

            ' Statements run in list order on the shared command. The first one that raises jumps
            ' to the catch, and every earlier update in the loop is rolled back.
            For Each _objInvoiceOtherCharge In _objInvoiceOtherChargeCollection

                ' The SET list also assigns the key to itself, which leaves it unchanged.
                ' UnitPrice, MinimumCharge, Item_Seq, Container_Index and Container_Desc are not
                ' in the list, so those columns keep their stored values.
                tmpSql = " UPDATE tb_InvoiceOtherCharge SET InvoiceOtherCharge_Index=@InvoiceOtherCharge_Index," & _
                         "     Invoice_Index=@Invoice_Index," & _
                         "     Invoice_No=@Invoice_No," & _
                         "     Invoice_Date=@Invoice_Date," & _
                         "     Start_Date=@Start_Date," & _
                         "     End_Date=@End_Date," & _
                         "     ServiceCharge_Index=@ServiceCharge_Index," & _
                         "     ServiceCharge_Desc=@ServiceCharge_Desc," & _
                         "     ServiceCharge_Type=@ServiceCharge_Type," & _
                         "     ServiceChargeGroup_Index=@ServiceChargeGroup_Index," & _
                         "     ServiceChargeGroup_Desc=@ServiceChargeGroup_Desc," & _
                         "     VehicleType_Index=@VehicleType_Index," & _
                         "     VehicleType_Desc=@VehicleType_Desc," & _
                         "     Type=@Type," & _
                         "     Type_Index=@Type_Index," & _
                         "     Type_Id=@Type_Id," & _
                         "     Type_Desc=@Type_Desc," & _
                         "     Customer_Index=@Customer_Index," & _
                         "     Customer_Name=@Customer_Name," & _
                         "     Customer_Shipping_Index=@Customer_Shipping_Index," & _
                         "     Company_Name=@Company_Name," & _
                         "     Remark=@Remark," & _
                         "     Amount=@Amount," & _
                         "     AmountItem=@AmountItem," & _
                         "     Qty=@Qty," & _
                         "     Total_Qty=@Total_Qty," & _
                         "     Transaction_Date=@Transaction_Date," & _
                         "     Status=@Status," & _
                         "     Pallet=@Pallet," & _
                         "     Description=@Description," & _
                         "     Charge_Value=@Charge_Value," & _
                         "     Weight=@Weight," & _
                         "     Volume=@Volume," & _
                         "     RT=@RT," & _
                         "     ServiceFee_Unit_Index=@ServiceFee_Unit_Index" & _
                         "           WHERE          InvoiceOtherCharge_Index = @InvoiceOtherCharge_Index"
                With SQLServerCommand.Parameters
                    .Clear()
                    .Add(New SqlParameter("@InvoiceOtherCharge_Index", SqlDbType.VarChar, 13)).Value = _objInvoiceOtherCharge.InvoiceOtherCharge_Index
                    .Add(New SqlParameter("@Invoice_Index", SqlDbType.VarChar, 13)).Value = _objInvoiceOtherCharge.Invoice_Index
                    .Add(New SqlParameter("@Invoice_No", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.Invoice_No
                    .Add(New SqlParameter("@Invoice_Date", SqlDbType.DateTime, 16)).Value = _objInvoiceOtherCharge.Invoice_Date
                    .Add(New SqlParameter("@Start_Date", SqlDbType.DateTime, 16)).Value = _objInvoiceOtherCharge.Start_Date
                    .Add(New SqlParameter("@End_Date", SqlDbType.DateTime, 16)).Value = _objInvoiceOtherCharge.End_Date
                    .Add(New SqlParameter("@ServiceCharge_Index", SqlDbType.VarChar, 13)).Value = _objInvoiceOtherCharge.ServiceCharge_Index
                    .Add(New SqlParameter("@ServiceCharge_Desc", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.ServiceCharge_Desc
                    .Add(New SqlParameter("@ServiceCharge_Type", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.ServiceCharge_Type
                    .Add(New SqlParameter("@ServiceChargeGroup_Index", SqlDbType.VarChar, 13)).Value = _objInvoiceOtherCharge.ServiceChargeGroup_Index
                    .Add(New SqlParameter("@ServiceChargeGroup_Desc", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.ServiceChargeGroup_Desc
                    .Add(New SqlParameter("@VehicleType_Index", SqlDbType.VarChar, 13)).Value = _objInvoiceOtherCharge.VehicleType_Index
                    .Add(New SqlParameter("@VehicleType_Desc", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.VehicleType_Desc
                    .Add(New SqlParameter("@Type", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.Type
                    .Add(New SqlParameter("@Type_Index", SqlDbType.VarChar, 13)).Value = _objInvoiceOtherCharge.Type_Index
                    .Add(New SqlParameter("@Type_Id", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.Type_Id
                    .Add(New SqlParameter("@Type_Desc", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.Type_desc
                    .Add(New SqlParameter("@Customer_Index", SqlDbType.VarChar, 13)).Value = _objInvoiceOtherCharge.Customer_Index
                    .Add(New SqlParameter("@Customer_Name", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.Customer_Name
                    .Add(New SqlParameter("@Customer_Shipping_Index", SqlDbType.VarChar, 13)).Value = _objInvoiceOtherCharge.Customer_Shipping_Index
                    .Add(New SqlParameter("@Company_Name", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.Company_Name
                    .Add(New SqlParameter("@Container_Index", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.Container_Index
                    .Add(New SqlParameter("@Container_desc", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.Container_desc
                    ' The 255 limit here, against 1000 on insert, means a longer Remark or
                    ' Description saved earlier is cut to 255 characters when its line is updated.
                    .Add(New SqlParameter("@Remark", SqlDbType.NVarChar, 255)).Value = _objInvoiceOtherCharge.Remark
                    .Add(New SqlParameter("@Amount", SqlDbType.Float, 15)).Value = _objInvoiceOtherCharge.Amount
                    .Add(New SqlParameter("@AmountItem", SqlDbType.Float, 15)).Value = _objInvoiceOtherCharge.AmountItem
                    ' Qty and Total_Qty are sent as Int here. The item values are passed through
                    ' as they are, with no rounding in this method.
                    .Add(New SqlParameter("@Qty", SqlDbType.Int, 10)).Value = _objInvoiceOtherCharge.Qty
                    .Add(New SqlParameter("@Total_Qty", SqlDbType.Int, 10)).Value = _objInvoiceOtherCharge.Total_Qty
                    .Add(New SqlParameter("@Transaction_Date", SqlDbType.DateTime, 16)).Value = _objInvoiceOtherCharge.Transaction_Date
                    .Add(New SqlParameter("@Status", SqlDbType.Int, 10)).Value = _objInvoiceOtherCharge.Status
                    .Add(New SqlParameter("@Pallet", SqlDbType.Int, 10)).Value = _objInvoiceOtherCharge.Pallet
                    .Add(New SqlParameter("@Description", SqlDbType.NVarChar, 255)).Value = _objInvoiceOtherCharge.Description
                    .Add(New SqlParameter("@Charge_Value", SqlDbType.Float, 15)).Value = _objInvoiceOtherCharge.Charge_Value
                    .Add(New SqlParameter("@Weight", SqlDbType.Float, 15)).Value = _objInvoiceOtherCharge.Weight
                    .Add(New SqlParameter("@Volume", SqlDbType.Float, 15)).Value = _objInvoiceOtherCharge.Volume
                    .Add(New SqlParameter("@ServiceFee_Unit_Index", SqlDbType.VarChar, 100)).Value = _objInvoiceOtherCharge.ServiceFee_Unit_Index
                    .Add(New SqlParameter("@RT", SqlDbType.Float, 15)).Value = _objInvoiceOtherCharge.RT
                End With
                SetSQLString = tmpSql
                SetCommandType = enuCommandType.TEXT
                SetEXEC_TYPE = EXEC.NonQuery
                connectDB()
                Call EXEC_Command()

            Next
            ' Reached only when every update has run, so either all listed lines change or none
            ' do.
            mySQLServerTransaction.Commit()
            Return "OK"
        Catch ex As Exception
            ' As on insert, the exception is dropped and only "" reaches SaveData's caller.
            mySQLServerTransaction.Rollback()
            Return ""
        Finally
            disconnectDB()
        End Try


    End Function
    ''' <summary>
    ''' Reports whether a line with the given index is stored, by running COUNT(*) as a scalar and
    ''' keeping the text result in ScalarOutput. It opens no connection and starts no transaction
    ''' itself, so it runs in whatever state the inherited command is in when called.
    ''' </summary>
    Private Function isExistID(ByVal InvoiceOtherCharge_Index As String) As Boolean
        Try
            ' COUNT(*) always yields one row, so the scalar is a number even when no line matches.
            Dim tmpSql As String = " select count(*) from tb_InvoiceOtherCharge where InvoiceOtherCharge_Index = @InvoiceOtherCharge_Index  "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@InvoiceOtherCharge_Index", SqlDbType.VarChar, 13).Value = InvoiceOtherCharge_Index

            SetSQLString = tmpSql
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.Scalar
            Call EXEC_Command()
            ' The count arrives as text. For example, "0" for no match or "2" when an index is
            ' stored twice.
            _scalarOutput = GetScalarOutput
            ' Trim removes any padding before comparing. "0" or empty text gives False, and any
            ' other text, such as "1" or "2", gives True.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            ' Throw ex rethrows the same exception object, but its stack trace restarts at this
            ' line.
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Deletes one line by its InvoiceOtherCharge_Index in its own transaction, regardless of the
    ''' constructor's operation and without touching the row list. Deleting an index that is not
    ''' stored affects no rows and still returns "OK".
    ''' </summary>
    Public Function DeleteItem(ByVal pstrInvoiceOtherCharge_Index As String) As String
        Dim strSql As String = ""
        Dim mySQLServerTransaction As SqlTransaction
        ' As in the save paths, a failure here or in BeginTransaction is raised to the caller
        ' rather than returned as text.
        connectDB()
        mySQLServerTransaction = Connection.BeginTransaction

        SQLServerCommand.Transaction = mySQLServerTransaction

        Try
            ' The index is passed as a parameter, so its value is sent as data and never becomes
            ' part of the statement text.
            strSql = " DELETE tb_InvoiceOtherCharge"
            strSql = strSql & " WHERE InvoiceOtherCharge_Index = @InvoiceOtherCharge_Index "
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@InvoiceOtherCharge_Index", SqlDbType.VarChar, 13).Value = pstrInvoiceOtherCharge_Index
            End With

            SetSQLString = strSql
            SetCommandType = enuCommandType.TEXT
            SetEXEC_TYPE = EXEC.NonQuery
            Call EXEC_Command()

            ' There is one statement, so the transaction only ensures the delete is committed
            ' before "OK" is returned.
            mySQLServerTransaction.Commit()
            Return "OK"
        Catch ex As Exception

            mySQLServerTransaction.Rollback()
            ' Unlike the save paths, failure returns the exception message rather than "", so
            ' callers must compare the result with "OK" instead of testing for empty text.
            Return ex.Message.ToString
        Finally
            ' Disconnects whether the delete committed or rolled back.
            disconnectDB()
        End Try


    End Function


End Class
