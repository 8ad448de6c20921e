' Saves, confirms and cancels stock reservations in SQL Server: a tb_Reserve header with its
' tb_ReserveLocation item rows, plus lookups that fill a shared DataTable. The constructor fixes
' an operation type, and SaveData sends ADDNEW to InsertData and UPDATE to UpdateData. Each of
' those writes the header and every item inside one SqlTransaction on the inherited connection and
' rolls back on any error. Cancel_Reserve releases each item's reserved quantities on location and
' asset balances, then marks header and items with status -1; SaveReserveConfirm sets the header
' to status 2. All statements reuse the single inherited SQLServerCommand, so each step clears its
' parameters before adding its own.
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
''' <summary>
''' Builds on DBType_SQLServer for connectDB, disconnectDB, Connection, SQLServerCommand,
''' DataAdapter and the SetSQLString/EXEC_Command pair. One instance holds one connection and one
''' command, so its methods share them and run one after another.
''' </summary>
Public Class ReserveTransaction
    Inherits WMS_STD_Formula.DBType_SQLServer
    ''' <summary>
    ''' Receives the result of getOrderView, getProcessStatus and CHECK_CANCEL and is exposed
    ''' through the DataTable property; each of those calls replaces the previous table.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    ''' <summary>
    ''' Set by every constructor and read only by SaveData to choose between the insert and update
    ''' routines.
    ''' </summary>
    Private objStatus As ReserveTransaction.enuOperation_Type
    Private _objHeader As New tb_Reserve
    ''' <summary>
    ''' Both item loops use this field as their loop variable, so after a save it refers to the last
    ''' item of the list rather than the initial empty tb_ReserveLocation.
    ''' </summary>
    Private _objItemReserve As New tb_ReserveLocation
    ''' <summary>
    ''' Only the third constructor sets this list. With the other two constructors it stays Nothing,
    ''' and InsertData or UpdateData then throws when looping over it, which rolls back the header
    ''' write already made.
    ''' </summary>
    Private _objItemReserveLocation As List(Of tb_ReserveLocation)
    ''' <summary>
    ''' Holds the index returned by the last SaveData. After an insert this is the number taken from
    ''' Sy_AutoNumber, not the Reserve_Index the header was built with.
    ''' </summary>
    Private _newReserve_Index As String
    ''' <summary>
    ''' Reserve_Confirm and CHECK_ID_REF are aliases with the same values as UPDATE (1) and
    ''' CHECK_DATA (4). SaveData therefore treats a Reserve_Confirm instance exactly like UPDATE and
    ''' runs UpdateData.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        CHECK_DATA = 4
        NULL = 5
        CANCEL = 6
        Reserve_Confirm = UPDATE
        CHECK_ID_REF = CHECK_DATA
    End Enum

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

    Property newReserve_Index() As String
        Get
            Return _newReserve_Index
        End Get
        Set(ByVal Value As String)
            _newReserve_Index = Value
        End Set
    End Property
    ''' <summary>
    ''' Stores only the operation type. The header stays a fresh tb_Reserve and the item list stays
    ''' Nothing, which suits the lookup, confirm and cancel methods because they take their keys as
    ''' arguments.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As ReserveTransaction.enuOperation_Type)
        objStatus = Operation_Type
    End Sub
    Public Sub New(ByVal Operation_Type As ReserveTransaction.enuOperation_Type, ByVal Value As String)
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' The only constructor that supplies data for SaveData. Header and items are kept by
    ''' reference, and the save routines write back into them: Reserve_No on insert, and empty text
    ''' for null Str1–Str5 on items.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As ReserveTransaction.enuOperation_Type, ByVal objHeader As tb_Reserve, ByVal objItemReserveLocation As List(Of tb_ReserveLocation))
        objStatus = Operation_Type
        _objHeader = objHeader
        _objItemReserveLocation = objItemReserveLocation

    End Sub
    ''' <summary>
    ''' Dispatches on objStatus. ADDNEW and UPDATE return the reserve index written, or an empty
    ''' string if the routine produced none, and errors from either routine propagate as exceptions.
    ''' For example, an UPDATE instance whose header key is X returns X. Any other type does no
    ''' database work and returns True, which VB converts to the string "True".
    ''' </summary>
    Public Function SaveData() As String
        Select Case objStatus
            Case ReserveTransaction.enuOperation_Type.ADDNEW
                _newReserve_Index = InsertData()
                If Not (_newReserve_Index = "") Then
                    Return _newReserve_Index
                Else : Return ""
                End If
            Case ReserveTransaction.enuOperation_Type.UPDATE
                _newReserve_Index = UpdateData()
                If Not (_newReserve_Index = "") Then
                    Return _newReserve_Index
                Else : Return ""
                End If
            Case Else
                Return True
        End Select
       
    End Function
    ''' <summary>
    ''' Loads VIEW_Orderview rows with Process_Id 1 into DataTable. WhereString is appended straight
    ''' after the fixed condition, so it must start with its own connector, such as " AND ...". An
    ''' empty string returns every Process_Id 1 row.
    ''' </summary>
    Public Sub getOrderView(ByVal WhereString As String)
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT     * "
            strSQL += " FROM     VIEW_Orderview"
            strSQL += " WHERE Process_Id =1  "
            SetSQLString = strSQL & WhereString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            ' disconnectDB runs in Finally, so the connection is closed whether the fill succeeds
            ' or throws.
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the VIEW_ProcessStatus rows for Process_Id 17 that have Show=1 into DataTable, ordered
    ''' by Seq so callers receive them in sequence.
    ''' </summary>
    Public Sub getProcessStatus()

        Dim strSQL As String = ""
        Try
            strSQL = "  SELECT * "
            strSQL += " FROM     VIEW_ProcessStatus "
            strSQL += " WHERE Process_Id= 17  AND Show=1  "
            strSQL += " ORDER BY Seq ASC "
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()

        Catch ex As Exception

            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a new reservation in one transaction: the header insert, one insert per item, then
    ''' both tables renumbered from the caller's Reserve_Index to a new index from Sy_AutoNumber.
    ''' Items are inserted under the header's Reserve_Index, which lets the final renumbering find
    ''' every item row. Returns the new index after commit; any failure rolls everything back and
    ''' rethrows.
    ''' </summary>
    Private Function InsertData() As String

        Dim CmdText As String = ""
        Dim tx As SqlTransaction

        connectDB()
        ' The transaction starts before Try, so the Catch always has a transaction to roll back.
        ' It is attached to SQLServerCommand, the command every statement below reuses.
        tx = Connection.BeginTransaction()
        SQLServerCommand.Transaction = tx
        Try
            CmdText = " INSERT INTO tb_Reserve(Reserve_Index,"
            CmdText &= "Reserve_No,"
            CmdText &= "Reserve_Date,"
            CmdText &= "Customer_Shipping_Index,"
            CmdText &= " Department_Index,"
            CmdText &= "DocumentType_Index,"
            CmdText &= "Remark,"
            CmdText &= "Str1, Str2, Str3, Str4, Str5, Str6, Str7, Str8, Str9, Str10,"
            CmdText &= " Flo1, Flo2, Flo3, Flo4, Flo5,"
            CmdText &= "add_date, add_by, add_branch,"
            CmdText &= "Status,"
            CmdText &= "Customer_Index,"
            CmdText &= "Supplier_Index,"
            CmdText &= "Checker_Name,"
            CmdText &= "ApprovedBy_Name,"
            CmdText &= "Comment,"
            CmdText &= "Invoice_No "
            CmdText &= ")"
            CmdText &= "VALUES (@Reserve_Index,"
            CmdText &= "@Reserve_No,"
            CmdText &= "@Reserve_Date,"
            CmdText &= "@Customer_Shipping_Index,"
            CmdText &= "@Department_Index,"
            CmdText &= "@DocumentType_Index,"
            CmdText &= "@Remark,"
            CmdText &= "@Str1, @Str2, @Str3, @Str4, @Str5, @Str6, @Str7, @Str8, @Str9, @Str10,"
            CmdText &= " @Flo1, @Flo2, @Flo3, @Flo4, @Flo5,"
            ' add_date comes from the server clock via getdate(), not from the client.
            CmdText &= " getdate(),@add_by, @add_branch,"
            CmdText &= "@Status,"
            CmdText &= "@Customer_Index,"
            CmdText &= "@Supplier_Index,"
            CmdText &= "@Checker_Name,"
            CmdText &= "@ApprovedBy_Name,"
            CmdText &= "@Comment,"
            CmdText &= "@Invoice_No"
            CmdText &= ")"

            Dim objSys_DocNumber As Sy_DocumentNumber
            ' A blank or space-only Reserve_No gets a generated document number from
            ' Sy_DocumentNumber, called with the REV prefix argument. The value is written back
            ' into the caller's header object, so the caller sees it after the save.
            If Trim(_objHeader.Reserve_No) = "" Then
                objSys_DocNumber = New Sy_DocumentNumber
                _objHeader.Reserve_No = objSys_DocNumber.getAuto_DocumentNumber("REV", "Reserve_No", "tb_Reserve")
                objSys_DocNumber = Nothing
            End If

            With SQLServerCommand
                ' Clearing first is needed because the shared command may still carry parameters
                ' from an earlier statement, and a duplicate name would make the add fail.
                .Parameters.Clear()

                .Parameters.Add("@Reserve_Index", SqlDbType.VarChar, 13).Value = _objHeader.Reserve_Index
                .Parameters.Add("@Reserve_No", SqlDbType.VarChar, 13).Value = _objHeader.Reserve_No()
                .Parameters.Add("@Reserve_Date", SqlDbType.DateTime, 23).Value = _objHeader.Reserve_Date
                .Parameters.Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _objHeader.Customer_Shipping_Index
                .Parameters.Add("@Supplier_Index", SqlDbType.VarChar, 13).Value = _objHeader.Supplier_Index
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = _objHeader.Department_Index
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _objHeader.DocumentType_Index
                .Parameters.Add("@Remark", SqlDbType.NVarChar, 510).Value = _objHeader.Remark()
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = _objHeader.Str1()
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = _objHeader.Str2()
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = _objHeader.Str3()
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = _objHeader.Str4()
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = _objHeader.Str5()
                ' On insert, Str6–Str10 are always stored as empty text and Flo1–Flo5 as 0; the
                ' header's own values for these fields are not read.
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 200).Value = ""
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 200).Value = ""
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 200).Value = ""
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 4000).Value = ""
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 4000).Value = ""
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = 0
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = 0
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = 0
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = 0
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = 0

                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = _objHeader.add_by
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                ' A new header always starts with Status 1, whatever _objHeader.Status holds, and
                ' the renumbering update below sets 1 again.
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objHeader.Customer_Index
                .Parameters.Add("@Invoice_No", SqlDbType.VarChar, 50).Value = _objHeader.Invoice_No
                .Parameters.Add("@Comment", SqlDbType.NVarChar, 255).Value = _objHeader.Comment
                .Parameters.Add("@ApprovedBy_Name", SqlDbType.VarChar, 50).Value = _objHeader.ApprovedBy_Name
                .Parameters.Add("@Checker_Name", SqlDbType.VarChar, 50).Value = _objHeader.Checker_Name
            End With

            ' The statement text, command type and execution mode are set on the inherited base
            ' before EXEC_Command runs the statement with the parameters just added.
            SetSQLString = CmdText
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()

            ' Inserts one row per item, keyed for now to the caller's Reserve_Index. An empty list
            ' inserts only the header.
            For Each _objItemReserve In _objItemReserveLocation
                CmdText = " insert into tb_ReserveLocation("
                CmdText &= "ReserveLocation_Index,"
                CmdText &= "Reserve_Index,"
                CmdText &= "Sku_Index,"
                CmdText &= "Order_Index,"
                CmdText &= "Lot_No,"
                CmdText &= "Plot,"
                CmdText &= "ItemStatus_Index,"
                CmdText &= "Serial_No,"
                CmdText &= "Asset_No,"
                CmdText &= "Tag_No,"
                CmdText &= "Total_Qty,"
                CmdText &= "Weight,"
                CmdText &= "Volume,"
                CmdText &= "Location_Index,"
                CmdText &= "Str1,"
                CmdText &= "Str2,"
                CmdText &= "Str3,"
                CmdText &= "Str4,"
                CmdText &= "Str5,"
                CmdText &= "Flo1,"
                CmdText &= "Flo2,"
                CmdText &= "Flo3,"
                CmdText &= "Flo4,"
                CmdText &= "Flo5,"
                CmdText &= "PalletType_Index,"
                CmdText &= "Pallet_Qty,"
                CmdText &= "Status,"
                CmdText &= "add_by,"
                CmdText &= "add_date,"
                CmdText &= "add_branch,"
                CmdText &= "OrderItem_Index,"
                CmdText &= "AssetLocationBalance_Index,"
                CmdText &= "LocationBalance_Index,"
                CmdText &= "MfgDate,"
                CmdText &= "ExpDate,"
                CmdText &= "PallNo,"
                CmdText &= "Qty,"
                CmdText &= "Ratio,"
                CmdText &= "Price,"
                CmdText &= "Item_Package_Index,"
                CmdText &= "HandlingType_Index,"
                CmdText &= "Item_Qty,"
                CmdText &= "Package_Index"
                CmdText &= ") "
                CmdText &= " values ("
                CmdText &= "@ReserveLocation_Index,"
                CmdText &= "@Reserve_Index,"
                CmdText &= "@Sku_Index,"
                CmdText &= "@Order_Index,"
                CmdText &= "@Lot_No,"
                CmdText &= "@Plot,"
                CmdText &= "@ItemStatus_Index,"
                CmdText &= "@Serial_No,"
                CmdText &= "@Asset_No,"
                CmdText &= "@Tag_No,"
                CmdText &= "@Total_Qty,"
                CmdText &= "@Weight,"
                CmdText &= "@Volume,"
                CmdText &= "@Location_Index,"
                CmdText &= "@Str1,"
                CmdText &= "@Str2,"
                CmdText &= "@Str3,"
                CmdText &= "@Str4,"
                CmdText &= "@Str5,"
                CmdText &= "@Flo1,"
                CmdText &= "@Flo2,"
                CmdText &= "@Flo3,"
                CmdText &= "@Flo4,"
                CmdText &= "@Flo5,"
                CmdText &= "@PalletType_Index,"
                CmdText &= "@Pallet_Qty,"
                CmdText &= "@Status,"
                CmdText &= "@add_by,"
                CmdText &= "getdate(),"
                CmdText &= "@add_branch,"
                CmdText &= "@OrderItem_Index,"
                CmdText &= "@AssetLocationBalance_Index,"
                CmdText &= "@LocationBalance_Index,"
                CmdText &= "@MfgDate,"
                CmdText &= "@ExpDate,"
                CmdText &= "@PallNo,"
                CmdText &= "@Qty,"
                CmdText &= "@Ratio,"
                CmdText &= "@Price,"
                CmdText &= "@Item_Package_Index,"
                CmdText &= "@HandlingType_Index,"
                CmdText &= "@Item_Qty,"
                CmdText &= "@Package_Index"
                CmdText &= ")"
                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@ReserveLocation_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.ReserveLocation_Index()
                    ' Items take Reserve_Index from the header, not from the item, so every row is
                    ' tied to the header being written.
                    .Parameters.Add("@Reserve_Index", SqlDbType.VarChar, 13).Value = _objHeader.Reserve_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.Sku_Index
                    .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.Order_Index
                    .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.OrderItem_Index
                    .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.ItemStatus_Index
                    .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = _objItemReserve.Lot_No()
                    .Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = _objItemReserve.Plot()
                    .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = _objItemReserve.Serial_No()
                    .Parameters.Add("@Asset_No", SqlDbType.NVarChar, 100).Value = _objItemReserve.Asset_No.ToString
                    .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = _objItemReserve.Qty()
                    .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = _objItemReserve.Tag_No()
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = _objItemReserve.Total_Qty()
                    .Parameters.Add("@Ratio", SqlDbType.Float, 8).Value = _objItemReserve.Ratio()
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = _objItemReserve.Weight()
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = _objItemReserve.Volume()
                    .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.Location_Index
                    ' Null Str1–Str5 values are replaced with empty text on the item object
                    ' itself, because the .ToString calls below would throw on Nothing.
                    If _objItemReserve.Str1 Is Nothing Then
                        _objItemReserve.Str1 = ""
                    End If
                    If _objItemReserve.Str2 Is Nothing Then
                        _objItemReserve.Str2 = ""
                    End If
                    If _objItemReserve.Str3 Is Nothing Then
                        _objItemReserve.Str3 = ""
                    End If
                    If _objItemReserve.Str4 Is Nothing Then
                        _objItemReserve.Str4 = ""
                    End If
                    If _objItemReserve.Str5 Is Nothing Then
                        _objItemReserve.Str5 = ""
                    End If
                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = _objItemReserve.Str1.ToString
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = _objItemReserve.Str2.ToString
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = _objItemReserve.Str3.ToString
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = _objItemReserve.Str4.ToString
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = _objItemReserve.Str5.ToString
                    .Parameters.Add("@Status", SqlDbType.Int, 4).Value = _objItemReserve.Status
                    .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _objItemReserve.Flo1
                    .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _objItemReserve.Flo2
                    .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _objItemReserve.Flo3
                    .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _objItemReserve.Flo4
                    .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _objItemReserve.Flo5
                    ' Item add_by comes from the logged-in WV_UserName, while the header's add_by
                    ' comes from _objHeader.add_by.
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                    .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.PalletType_Index
                    .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = _objItemReserve.Pallet_Qty
                    .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.AssetLocationBalance_Index
                    .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.LocationBalance_Index
                    .Parameters.Add("@Price", SqlDbType.Float, 8).Value = _objItemReserve.Price
                    .Parameters.Add("@Item_Qty", SqlDbType.Float, 8).Value = _objItemReserve.Item_Qty
                    .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.Item_Package_Index
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.Package_Index

                    ' A Date left at Nothing, its default value, is stored as NULL. Any other date
                    ' is sent as a yyyy/MM/dd string, so only the date part reaches the column and
                    ' the time of day is dropped.
                    .Parameters.Add("@MfgDate", SqlDbType.SmallDateTime).Value = If(_objItemReserve.MfgDate = Nothing, DBNull.Value, CObj(_objItemReserve.MfgDate.ToString("yyyy/MM/dd")))
                    .Parameters.Add("@ExpDate", SqlDbType.SmallDateTime).Value = If(_objItemReserve.ExpDate = Nothing, DBNull.Value, CObj(_objItemReserve.ExpDate.ToString("yyyy/MM/dd")))
                    .Parameters.Add("@PallNo", SqlDbType.VarChar, 100).Value = _objItemReserve.PallNo
                    .Parameters.Add("@HandlingType_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.HandlingType_Index
                End With
                SetSQLString = CmdText
                SetCommandType = DBType_SQLServer.enuCommandType.Text
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()

            Next


            Dim objSys_AutoNum As Sy_AutoNumber


            objSys_AutoNum = New Sy_AutoNumber
            ' The final index is drawn only after header and items are written. The two UPDATEs
            ' below then rename both tables from the caller's index to this one.
            _newReserve_Index = objSys_AutoNum.getSys_Value("Reserve_Index")
            objSys_AutoNum = Nothing

            CmdText = " UPDATE tb_Reserve SET  "
            CmdText &= " Reserve_Index=@New_Reserve_Index ,Status=1 "
            CmdText &= " WHERE Reserve_Index=@Reserve_Index"
            With SQLServerCommand
                .Parameters.Clear()
                ' If Sy_AutoNumber returns Nothing, the rows are renamed to empty text and
                ' SaveData returns "", because VB treats Nothing as equal to "".
                .Parameters.Add("@New_Reserve_Index", SqlDbType.VarChar).Value = If(_newReserve_Index, "")
                .Parameters.Add("@Reserve_Index", SqlDbType.VarChar).Value = _objHeader.Reserve_Index
            End With
            SetSQLString = CmdText
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()

            ' Applies the same renaming to item rows, matching on the old index, so the items
            ' inserted above follow the header to its new key.
            CmdText = " UPDATE tb_ReserveLocation SET  "
            CmdText &= " Reserve_Index=@New_Reserve_Index ,Status=1 "
            CmdText &= " WHERE Reserve_Index=@Reserve_Index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@New_Reserve_Index", SqlDbType.VarChar).Value = If(_newReserve_Index, "")
                .Parameters.Add("@Reserve_Index", SqlDbType.VarChar).Value = _objHeader.Reserve_Index
            End With
            SetSQLString = CmdText
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()

            ' Commits only after both renames, so a failure never leaves the header under one
            ' index and its items under another.
            tx.Commit()
            Return _newReserve_Index

        Catch ex As Exception
            ' Rollback undoes every write above, but a Reserve_No generated earlier stays in
            ' _objHeader.
            tx.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function
    ''' <summary>
    ''' Replaces a reservation in one transaction. It deletes all its item rows, rewrites the
    ''' header, reinserts every item from the list, and, when configured, pushes the shipping
    ''' customer onto withdraw items. Because items are deleted and reinserted, an item missing from
    ''' the list is removed. Each reinserted row gets a fresh add_date and the current user as
    ''' add_by. Returns the unchanged Reserve_Index.
    ''' </summary>
    Private Function UpdateData() As String

        Dim CmdText As String = ""
        Dim tx As SqlTransaction

        connectDB()
        tx = Connection.BeginTransaction()
        SQLServerCommand.Transaction = tx
        Try


            ' Deleting first lets the reinsert below reuse the same ReserveLocation_Index values
            ' without clashing with the old rows.
            CmdText = " delete  "
            CmdText &= " FROM  tb_ReserveLocation "
            CmdText &= " where Reserve_Index = @Reserve_Index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Reserve_Index", SqlDbType.VarChar).Value = _objHeader.Reserve_Index
            End With

            SetSQLString = CmdText
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()
            CmdText = " UPDATE tb_Reserve SET"
            ' The same parameter is used both to set and to match Reserve_Index, so the key never
            ' changes on update.
            CmdText &= " Reserve_Index=@Reserve_Index,"
            CmdText &= "     Reserve_No=@Reserve_No,"
            CmdText &= "     Reserve_Date=@Reserve_Date,"
            CmdText &= "     Customer_Shipping_Index=@Customer_Shipping_Index,"
            CmdText &= "     Department_Index=@Department_Index,"
            CmdText &= "     DocumentType_Index=@DocumentType_Index,"
            CmdText &= "     Remark=@Remark,"
            CmdText &= "     Str1=@Str1,"
            CmdText &= "     Str2=@Str2,"
            CmdText &= "     Str3=@Str3,"
            CmdText &= "     Str4=@Str4,"
            CmdText &= "     Str5=@Str5,"
            CmdText &= "     Str6=@Str6,"
            CmdText &= "     Str7=@Str7,"
            CmdText &= "     Str8=@Str8,"
            CmdText &= "     Str9=@Str9,"
            CmdText &= "     Str10=@Str10,"
            CmdText &= "     Flo1=@Flo1,"
            CmdText &= "     Flo2=@Flo2,"
            CmdText &= "     Flo3=@Flo3,"
            CmdText &= "     Flo4=@Flo4,"
            CmdText &= "     Flo5=@Flo5,"
            CmdText &= "     update_date=getdate(),"
            CmdText &= "     update_by=@update_by,"
            CmdText &= "     update_branch=@update_branch,"
            CmdText &= "     Status=@Status,"
            CmdText &= "     Customer_Index=@Customer_Index,"
            CmdText &= "    Supplier_Index =@Supplier_Index ,"
            CmdText &= "    Checker_Name =@Checker_Name,"
            CmdText &= "     ApprovedBy_Name =@ApprovedBy_Name,"
            CmdText &= "     Comment=@Comment,"
            CmdText &= "     Invoice_No=@Invoice_No"
            CmdText &= "      WHERE Reserve_Index = @Reserve_Index"
            With SQLServerCommand
                .Parameters.Clear()

                .Parameters.Add("@Reserve_Index", SqlDbType.VarChar, 13).Value = _objHeader.Reserve_Index
                .Parameters.Add("@Reserve_No", SqlDbType.VarChar, 50).Value = _objHeader.Reserve_No()
                .Parameters.Add("@Reserve_Date", SqlDbType.DateTime, 23).Value = _objHeader.Reserve_Date

                .Parameters.Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _objHeader.Customer_Shipping_Index
                .Parameters.Add("@Supplier_Index", SqlDbType.VarChar, 13).Value = _objHeader.Supplier_Index
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = _objHeader.Department_Index
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _objHeader.DocumentType_Index
                .Parameters.Add("@Remark", SqlDbType.NVarChar, 255).Value = _objHeader.Remark()
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = _objHeader.Str1()
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = _objHeader.Str2()
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = _objHeader.Str3()
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = _objHeader.Str4()
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = _objHeader.Str5()
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 200).Value = ""
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 200).Value = ""
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 200).Value = ""
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 4000).Value = ""
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 4000).Value = ""
                ' As on insert, Str6–Str10 and Flo1–Flo5 are overwritten with empty text and 0 on
                ' every update.
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = 0
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = 0
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = 0
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = 0
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = 0

                ' update_by is read from the header's add_by field, so the caller must put the
                ' editing user there.
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = _objHeader.add_by
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                ' Unlike InsertData, Status comes from the header, so the caller's value is
                ' written as it is.
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = _objHeader.Status
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objHeader.Customer_Index
                .Parameters.Add("@Invoice_No", SqlDbType.VarChar, 50).Value = _objHeader.Invoice_No
                .Parameters.Add("@Comment", SqlDbType.NVarChar, 255).Value = _objHeader.Comment
                .Parameters.Add("@ApprovedBy_Name", SqlDbType.VarChar, 100).Value = _objHeader.ApprovedBy_Name
                .Parameters.Add("@Checker_Name", SqlDbType.VarChar, 100).Value = _objHeader.Checker_Name
            End With
            SetSQLString = CmdText
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()

            ' Runs the same item insert as InsertData, but rows are keyed directly to the existing
            ' Reserve_Index because no renumbering follows.
            For Each _objItemReserve In _objItemReserveLocation
                CmdText = " insert into tb_ReserveLocation("
                CmdText &= "ReserveLocation_Index,"
                CmdText &= "Reserve_Index,"
                CmdText &= "Sku_Index,"
                CmdText &= "Order_Index,"
                CmdText &= "Lot_No,"
                CmdText &= "Plot,"
                CmdText &= "ItemStatus_Index,"
                CmdText &= "Serial_No,"
                CmdText &= "Asset_No,"
                CmdText &= "Tag_No,"
                CmdText &= "Total_Qty,"
                CmdText &= "Weight,"
                CmdText &= "Volume,"
                CmdText &= "Location_Index,"
                CmdText &= "Str1,"
                CmdText &= "Str2,"
                CmdText &= "Str3,"
                CmdText &= "Str4,"
                CmdText &= "Str5,"
                CmdText &= "Flo1,"
                CmdText &= "Flo2,"
                CmdText &= "Flo3,"
                CmdText &= "Flo4,"
                CmdText &= "Flo5,"
                CmdText &= "PalletType_Index,"
                CmdText &= "Pallet_Qty,"
                CmdText &= "Status,"
                CmdText &= "add_by,"
                CmdText &= "add_date,"
                CmdText &= "add_branch,"
                CmdText &= "OrderItem_Index,"
                CmdText &= "AssetLocationBalance_Index,"
                CmdText &= "LocationBalance_Index,"
                CmdText &= "MfgDate,"
                CmdText &= "ExpDate,"
                CmdText &= "PallNo,"
                CmdText &= "Qty,"
                CmdText &= "Ratio,"
                CmdText &= "Price,"
                CmdText &= "Item_Package_Index,"
                CmdText &= "HandlingType_Index,"
                CmdText &= "Item_Qty,"
                CmdText &= "Package_Index"
                CmdText &= ") "
                CmdText &= " values ("
                CmdText &= "@ReserveLocation_Index,"
                CmdText &= "@Reserve_Index,"
                CmdText &= "@Sku_Index,"
                CmdText &= "@Order_Index,"
                CmdText &= "@Lot_No,"
                CmdText &= "@Plot,"
                CmdText &= "@ItemStatus_Index,"
                CmdText &= "@Serial_No,"
                CmdText &= "@Asset_No,"
                CmdText &= "@Tag_No,"
                CmdText &= "@Total_Qty,"
                CmdText &= "@Weight,"
                CmdText &= "@Volume,"
                CmdText &= "@Location_Index,"
                CmdText &= "@Str1,"
                CmdText &= "@Str2,"
                CmdText &= "@Str3,"
                CmdText &= "@Str4,"
                CmdText &= "@Str5,"
                CmdText &= "@Flo1,"
                CmdText &= "@Flo2,"
                CmdText &= "@Flo3,"
                CmdText &= "@Flo4,"
                CmdText &= "@Flo5,"
                CmdText &= "@PalletType_Index,"
                CmdText &= "@Pallet_Qty,"
                CmdText &= "@Status,"
                CmdText &= "@add_by,"
                CmdText &= "getdate(),"
                CmdText &= "@add_branch,"
                CmdText &= "@OrderItem_Index,"
                CmdText &= "@AssetLocationBalance_Index,"
                CmdText &= "@LocationBalance_Index,"
                CmdText &= "@MfgDate,"
                CmdText &= "@ExpDate,"
                CmdText &= "@PallNo,"
                CmdText &= "@Qty,"
                CmdText &= "@Ratio,"
                CmdText &= "@Price,"
                CmdText &= "@Item_Package_Index,"
                CmdText &= "@HandlingType_Index,"
                CmdText &= "@Item_Qty,"
                CmdText &= "@Package_Index"
                CmdText &= ")"
                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@ReserveLocation_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.ReserveLocation_Index()
                    .Parameters.Add("@Reserve_Index", SqlDbType.VarChar, 13).Value = _objHeader.Reserve_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.Sku_Index
                    .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.Order_Index
                    .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.OrderItem_Index
                    .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.ItemStatus_Index
                    .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = _objItemReserve.Lot_No()
                    .Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = _objItemReserve.Plot()
                    .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = _objItemReserve.Serial_No()
                    .Parameters.Add("@Asset_No", SqlDbType.NVarChar, 50).Value = _objItemReserve.Asset_No.ToString
                    .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = _objItemReserve.Qty()
                    .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = _objItemReserve.Tag_No()
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = _objItemReserve.Total_Qty()
                    .Parameters.Add("@Ratio", SqlDbType.Float, 8).Value = _objItemReserve.Ratio()
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = _objItemReserve.Weight()
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = _objItemReserve.Volume()
                    .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.Location_Index
                    If _objItemReserve.Str1 Is Nothing Then
                        _objItemReserve.Str1 = ""
                    End If
                    If _objItemReserve.Str2 Is Nothing Then
                        _objItemReserve.Str2 = ""
                    End If
                    If _objItemReserve.Str3 Is Nothing Then
                        _objItemReserve.Str3 = ""
                    End If
                    If _objItemReserve.Str4 Is Nothing Then
                        _objItemReserve.Str4 = ""
                    End If
                    If _objItemReserve.Str5 Is Nothing Then
                        _objItemReserve.Str5 = ""
                    End If
                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = _objItemReserve.Str1.ToString
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = _objItemReserve.Str2.ToString
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = _objItemReserve.Str3.ToString
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = _objItemReserve.Str4.ToString
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = _objItemReserve.Str5.ToString
                    .Parameters.Add("@Status", SqlDbType.Int, 4).Value = _objItemReserve.Status
                    .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _objItemReserve.Flo1
                    .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _objItemReserve.Flo2
                    .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _objItemReserve.Flo3
                    .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _objItemReserve.Flo4
                    .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _objItemReserve.Flo5
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                    .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.PalletType_Index
                    .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = _objItemReserve.Pallet_Qty
                    .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.AssetLocationBalance_Index
                    .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.LocationBalance_Index
                    .Parameters.Add("@Price", SqlDbType.Float, 8).Value = _objItemReserve.Price
                    .Parameters.Add("@Item_Qty", SqlDbType.Float, 8).Value = _objItemReserve.Item_Qty
                    .Parameters.Add("@Item_Package_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.Item_Package_Index
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.Package_Index

                    .Parameters.Add("@MfgDate", SqlDbType.SmallDateTime).Value = If(_objItemReserve.MfgDate = Nothing, DBNull.Value, CObj(_objItemReserve.MfgDate.ToString("yyyy/MM/dd")))
                    .Parameters.Add("@ExpDate", SqlDbType.SmallDateTime).Value = If(_objItemReserve.ExpDate = Nothing, DBNull.Value, CObj(_objItemReserve.ExpDate.ToString("yyyy/MM/dd")))
                    .Parameters.Add("@PallNo", SqlDbType.VarChar, 100).Value = _objItemReserve.PallNo
                    .Parameters.Add("@HandlingType_Index", SqlDbType.VarChar, 13).Value = _objItemReserve.HandlingType_Index
                End With
                SetSQLString = CmdText
                SetCommandType = DBType_SQLServer.enuCommandType.Text
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()
            Next


            ' Check Auto Update Customer By Change Customer Shipping
            Dim objConfig As New WMS_STD_Formula.config_CustomSetting
            ' When this custom setting is on, withdraw items planned from this reservation with
            ' Plan_Process 17 get the header's Customer_Shipping_Index as consignee. This runs
            ' inside the same transaction, so a changed shipping customer is applied together with
            ' the reservation.
            If objConfig.getConfig_Key_USE("USE_RESERVECHANGE_CUSTOMER_SHIPPING") Then

                ' ** Update Customer Shipping Task
                CmdText = " UPDATE tb_WithDrawItem set Consignee_Index = @Consignee_Index"
                CmdText &= " WHERE DocumentPlan_Index = @Reserve_Index"
                CmdText &= "         AND Plan_Process = 17 "
                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@Consignee_Index", SqlDbType.VarChar).Value = _objHeader.Customer_Shipping_Index
                    .Parameters.Add("@Reserve_Index", SqlDbType.VarChar).Value = _objHeader.Reserve_Index
                End With
                SetSQLString = CmdText
                SetCommandType = DBType_SQLServer.enuCommandType.Text
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()

            End If

            ' The commit covers the delete, the header update, the reinserts and any consignee
            ' update together.
            tx.Commit()
            Return _objHeader.Reserve_Index

        Catch ex As Exception
            tx.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try


    End Function
    ''' <summary>
    ''' Wraps SaveReserveConfirm and turns any exception into False. Callers get success only as a
    ''' flag and do not see the error itself.
    ''' </summary>
    Public Function Reserve_Confirm(ByVal Reserve_Index As String) As Boolean
        Try
            Call SaveReserveConfirm(Reserve_Index)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Moves a reservation to status 2 in its own transaction. It is Overridable, so a subclass can
    ''' replace the confirm step while Reserve_Confirm keeps calling it.
    ''' </summary>
    Public Overridable Sub SaveReserveConfirm(ByVal Reserve_Index As String)

        Dim strSQL As String = ""
        Dim tx As SqlTransaction
        '****** Start Transaction
        connectDB()
        tx = Connection.BeginTransaction()
        SQLServerCommand.Transaction = tx
        Try
            '**** Update Reserve LOG
            strSQL = "UPDATE tb_Reserve "
            strSQL &= " SET status =2 "
            strSQL &= " WHERE Reserve_Index =@Reserve_Index "
            With SQLServerCommand
                .Parameters.Clear()
                ' A Nothing index is sent as empty text rather than as a null parameter value.
                .Parameters.Add("@Reserve_Index", SqlDbType.VarChar).Value = If(Reserve_Index, "")
            End With
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()

            tx.Commit()

        Catch ex As Exception
            ' If the rollback itself fails, its SqlException is raised only while tx.Connection is
            ' still set. Once the transaction has completed, that property is Nothing, so the
            ' rollback error is ignored and the original exception is rethrown.
            Try
                tx.Rollback()
            Catch ex2 As SqlException
                If Not tx.Connection Is Nothing Then
                    Throw ex2
                End If

            End Try
            Throw ex


        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Cancels a reservation in one transaction. For each item row in VIEW_ReserveSave, it releases
    ''' the reserved quantities on the location balance through PICKING, recalculates that balance,
    ''' and subtracts the same amounts from the linked asset balance if there is one. Header and
    ''' items are then set to status -1. Returns True after commit; on any error it rolls back and
    ''' rethrows, so it never returns False.
    ''' </summary>
    Public Function Cancel_Reserve(ByVal Reserve_Index As String) As Boolean

        Dim strSQL As String = ""
        Dim dblTempTotal_Qty As Double = 0
        Dim dblTempPallet_Qty As Double = 0
        Dim dblTempWeight As Double = 0
        Dim dblTempVolume As Double = 0
        Dim dblTempCubic_Meter As Double = 0
        Dim dblTempQty As Double = 0
        Dim dblTempItem_Qty As Double = 0
        Dim dblTempPrice As Double = 0
        Dim tx As SqlTransaction
        '****** Start Transaction
        connectDB()
        tx = Connection.BeginTransaction()
        SQLServerCommand.Transaction = tx
        Try
            strSQL = " SELECT       *"
            strSQL &= " FROM        VIEW_ReserveSave"
            strSQL &= " WHERE       Reserve_Index =@Reserve_Index "

            With Me.SQLServerCommand
                .Connection = Connection
                .Transaction = tx
                .CommandText = strSQL
                ' A CommandTimeout of 0 lets the read wait without a time limit.
                .CommandTimeout = 0
                .Parameters.Clear()
                .Parameters.Add("@Reserve_Index", SqlDbType.VarChar).Value = If(Reserve_Index, "")
            End With

            ' The adapter's select command must carry tx, because SqlClient refuses to run a
            ' command on a connection with a pending local transaction unless that command is
            ' enlisted in it.
            Me.DataAdapter.SelectCommand = SQLServerCommand
            Me.DataAdapter.SelectCommand.Transaction = tx
            Me.DS = New DataSet
            Me.DataAdapter.Fill(DS, "tbl")


            Dim i, j As Integer


            Dim _dblTotal_Qty As Double = 0
            Dim _dblQty As Double = 0
            Dim _dblItem_Qty As Double = 0
            Dim _dblPrice As Double = 0
            Dim _dblVolume As Double = 0
            Dim _dblWeight As Double = 0
            Dim Str_Plot As String
            Dim Str_ItemStatus_Index As String
            Dim strSKU As String
            Dim strTag_No As String
            Dim _strLocationBalance_Index As String
            Dim _price As String
            Dim _strAssetLocationBalance_Index As String
            Dim strReserve_No As String
            Dim _strCustomer_Index As String

            ' With no item rows the loop is skipped, and only the two status updates below run.
            If DS.Tables("tbl").Rows.Count <> 0 Then
                For i = 0 To DS.Tables("tbl").Rows.Count - 1
                    _strCustomer_Index = DS.Tables("tbl").Rows(i)("Customer_Index").ToString
                    Str_Plot = DS.Tables("tbl").Rows(i)("PLot").ToString
                    Str_ItemStatus_Index = DS.Tables("tbl").Rows(i)("ItemStatus_Index").ToString
                    strSKU = DS.Tables("tbl").Rows(i)("Sku_Index").ToString
                    strTag_No = DS.Tables("tbl").Rows(i)("Tag_No").ToString
                    _strLocationBalance_Index = DS.Tables("tbl").Rows(i)("LocationBalance_Index").ToString
                    strReserve_No = DS.Tables("tbl").Rows(i)("Reserve_No").ToString

                    ' These direct conversions to Double throw if a column is NULL, which rolls
                    ' back the whole cancel.
                    dblTempTotal_Qty = DS.Tables("tbl").Rows(i)("Total_Qty")
                    dblTempQty = DS.Tables("tbl").Rows(i)("Qty")
                    dblTempItem_Qty = DS.Tables("tbl").Rows(i)("Item_Qty")
                    dblTempPrice = DS.Tables("tbl").Rows(i)("Price")
                    dblTempVolume = DS.Tables("tbl").Rows(i)("Volume")
                    dblTempWeight = DS.Tables("tbl").Rows(i)("Weight")

                    Dim objPick As New WMS_STD_OUTB_Datalayer.PICKING(WMS_STD_OUTB_Datalayer.PICKING.enmPicking_Type.NONE_TYPE)
                    ' The CANCEL action, given this row's Total_Qty, Weight, Volume, Item_Qty and
                    ' Price, releases the item's reservation on its location balance; the other
                    ' numeric arguments are passed as 0. Connection and tx are handed over so the
                    ' change joins this transaction.
                    objPick.UPDATE_RESERVLOCATIONBALANCE_TRANSACTION_TRAN(Connection, tx, WMS_STD_OUTB_Datalayer.PICKING.enmPicking_Action.CANCEL, "17", "", "ยกเลิกการจอง", _strLocationBalance_Index, 0, 0, 0, 0, 0, 0, dblTempTotal_Qty, dblTempWeight, dblTempVolume, dblTempItem_Qty, dblTempPrice)
                    strSQL = " SELECT   LocationBalance_Index,Order_Index, Qty_Bal ,PalletType_Index,Pallet_Qty  FROM  tb_LocationBalance " & _
                             "   where LocationBalance_Index =@LocationBalance_Index  "
                    With Me.SQLServerCommand
                        .Connection = Connection
                        .Transaction = tx
                        .CommandText = strSQL
                        .CommandTimeout = 0
                        .Parameters.Clear()
                        .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar).Value = _strLocationBalance_Index
                    End With

                    Me.DataAdapter.SelectCommand = SQLServerCommand
                    Me.DataAdapter.SelectCommand.Transaction = tx

                    ' Fill appends to an existing table, so tbl0 is cleared at the end of each
                    ' pass to keep Rows(0) the balance of the current item.
                    Me.DataAdapter.Fill(DS, "tbl0")

                    If DS.Tables("tbl0").Rows.Count <> 0 Then
                        Dim objcalcu As New WMS_STD_Master_Datalayer.CalculateBalance
                        ' The recalculation runs only when the location balance row still exists,
                        ' and it also runs inside tx.
                        objcalcu.setQty_Recieve_Package(Connection, tx, DS.Tables("tbl0").Rows(0)("LocationBalance_Index").ToString)
                        objcalcu = Nothing
                    End If
                    DS.Tables("tbl0").Clear()


                    _strAssetLocationBalance_Index = DS.Tables("tbl").Rows(i)("AssetLocationBalance_Index").ToString
                    _price = ""
                    ' Only items linked to an asset balance adjust it; an empty index skips this
                    ' whole step.
                    If _strAssetLocationBalance_Index <> "" Then
                        strSQL = " SELECT       * "
                        strSQL &= " FROM       tb_AssetLocationBalance"
                        strSQL &= " WHERE       AssetLocationBalance_Index =@AssetLocationBalance_Index "
                        With SQLServerCommand
                            .Parameters.Clear()
                            .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar).Value = _strAssetLocationBalance_Index
                        End With
                        Me.SetSQLString = strSQL
                        Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
                        Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                        connectDB()
                        EXEC_Command()
                     
                        ' Asset rows go into a separate DataSet, DSas, so they don't mix with the
                        ' item rows held in DS.
                        Dim DSas As New DataSet
                        Me.DataAdapter.Fill(DSas, "tblas")
                        If DSas.Tables("tblas").Rows.Count <> 0 Then
                            For j = 0 To DSas.Tables("tblas").Rows.Count - 1
                                ' Subtracts the item's reserved amounts from the asset balance and
                                ' resets Status to 1. For example, ReserveQty 30 with an item
                                ' Total_Qty of 10 becomes 20, and ReserveWeight 12.5 with an item
                                ' Weight of 2.5 becomes 10.
                                strSQL = "  UPDATE tb_AssetLocationBalance    " _
                                         & " SET ReserveQty = ReserveQty-@Total_Qty" _
                                         & " ,ReserveWeight = ReserveWeight-@Weight" _
                                         & " ,ReserveVolume = ReserveVolume-@Volume" _
                                         & " ,ReserveQty_Item = ReserveQty_Item-@ItemQty" _
                                          & " ,ReserveOrderItem_Price = ReserveOrderItem_Price-@Price" _
                                         & " ,Status = 1 " _
                                         & "  WHERE AssetLocationBalance_Index=@AssetLocationBalance_Index "

                                With SQLServerCommand
                                    .Parameters.Clear()
                                    .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(i)("AssetLocationBalance_Index").ToString
                                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(i)("Total_Qty")
                                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(i)("Weight")
                                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(i)("Volume")
                                    .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(i)("Qty")
                                    .Parameters.Add("@ItemQty", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(i)("Item_Qty")
                                    .Parameters.Add("@Price", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(i)("Price")
                                End With
                                Me.SetSQLString = strSQL
                                Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
                                Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                                EXEC_Command()

                            Next


                        End If
                    End If
                Next

            End If

            ' Marks the header -1, with the cancel date from the server clock and the current user
            ' and branch; the branch number is sent as text.
            strSQL = "UPDATE tb_Reserve "
            strSQL &= " SET status =-1  ,cancel_date=getdate(),cancel_by=@cancel_by,cancel_branch=@cancel_branch "
            strSQL &= " WHERE Reserve_Index =@Reserve_Index "
            With Me.SQLServerCommand
                .CommandText = strSQL
                .Parameters.Clear()
                .Parameters.Add("@cancel_by", SqlDbType.VarChar).Value = If(WMS_STD_Formula.W_Module.WV_UserName, "")
                .Parameters.Add("@cancel_branch", SqlDbType.VarChar).Value = CStr(WMS_STD_Formula.W_Module.WV_Branch_ID)
                .Parameters.Add("@Reserve_Index", SqlDbType.VarChar).Value = If(Reserve_Index, "")
                ' The statement runs directly on the command, under the tx attached to it earlier
                ' in this method.
                .ExecuteNonQuery()
            End With
            
            ' Every item row of the reservation is set to -1 as well, whatever its earlier status.
            strSQL = "UPDATE tb_ReserveLocation"
            strSQL &= " SET status =-1 "
            strSQL &= " WHERE Reserve_Index =@Reserve_Index "
            With Me.SQLServerCommand
                .CommandText = strSQL
                .Parameters.Clear()
                .Parameters.Add("@Reserve_Index", SqlDbType.VarChar).Value = If(Reserve_Index, "")
                .ExecuteNonQuery()
            End With

            With Me.SQLServerCommand
                .CommandText = strSQL
                .ExecuteNonQuery()
            End With

            ' The commit covers all balance releases and status changes, so a failure on any item
            ' leaves every balance as it was before the call.
            tx.Commit()

            Return True
        Catch ex As Exception
            tx.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Returns True only when tb_withdraw has no row whose SO_No equals the given number and whose
    ''' status is other than -1. Errors are rethrown by the inner Catch to the outer one, which
    ''' turns them into False, so a database failure gives the same result as a blocking withdraw
    ''' row.
    ''' </summary>
    Public Function CHECK_CANCEL(ByVal strReserve_No As String) As Boolean
        Try
            Dim strSQL As String = ""
           
            Try


                strSQL = " SELECT     * "
                strSQL &= " FROM     tb_withdraw "
                ' Withdraw rows at status -1 are ignored, so only rows in any other status block
                ' the cancel.
                strSQL &= " WHERE SO_No =@SO_No and status<>-1 "
                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@SO_No", SqlDbType.VarChar).Value = If(strReserve_No, "")
                End With
                SetSQLString = strSQL
                connectDB()
                EXEC_DataAdapter()
                ' The matching rows stay in DataTable after the call, so a caller can show which
                ' withdraw documents block the cancel.
                _dataTable = GetDataTable()
                If _dataTable.Rows.Count > 0 Then
                    Return False

                End If
                Return True

            Catch ex As Exception
                Throw ex
            Finally
                disconnectDB()
            End Try
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
