' Records stock movements between warehouse locations in SQL Server, using the connection,
' SQLServerCommand, DataAdapter and DS inherited from DBType_SQLServer. Item lines are first
' staged in tb_MovementItemLocation with Status -9: Insert_MovementItemLocation adds them,
' getMovementItemLocation lists them and the two Delete methods remove them. SaveMovement then,
' inside one SQL transaction, writes a tb_Movement header and re-keys the lines to it with Status
' 2. For each line it moves or splits the tb_LocationBalance row, adjusts the ms_Location totals
' and writes an out/in pair of tb_Transaction rows. Cancel_Movement sets the header and its lines
' to -1, and the read methods leave their result in DataTable. Every public method opens and
' closes the connection itself and reloads the shared command's parameters, so calls on one
' instance have to run one at a time.
Imports WMS_SM_Formula
Imports WMS_SM_Formula.W_Module
Imports GarteMex

''' <summary>
''' Every statement goes through the one inherited SQLServerCommand, so each step clears and
''' rebuilds the parameter list before it runs. Otherwise the parameters of an earlier statement
''' would still be attached.
''' </summary>
Public Class MovementTransaction
    Inherits WMS_SM_Formula.DBType_SQLServer
    ''' <summary>
    ''' Holds the result of the most recent read method. Each read assigns a new table instead of
    ''' filling this one, so a table a caller already holds is not changed by a later read.
    ''' </summary>
    Dim _dataTable As New DataTable
    Dim _scalarOutput As String
    ''' <summary>
    ''' SaveMovement sets this to the key of the header it inserts and also returns it. A value a
    ''' caller sets here is overwritten by SaveMovement before it is used.
    ''' </summary>
    Dim _NewMovement_Index As String

    ''' <summary>
    ''' Returns the table from the last successful getMovementItemLocation, getMovementView,
    ''' getProcessStatus, getMoveHeader or getMoveItemDetail call, or an empty table if none has
    ''' succeeded yet.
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
    Public Property NewMovement_Index() As String
        Get
            Return _NewMovement_Index
        End Get
        Set(ByVal value As String)
            _NewMovement_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Adds one staged line for a movement that is still being edited. The line always gets a fresh
    ''' MovementItemLocation_Index from Sy_AutoNumber and Status -9, whatever the object holds.
    ''' getMovementItemLocation filters on that status.
    ''' </summary>
    Public Sub Insert_MovementItemLocation(ByVal objItemLocation As tb_MovementItemLocation)

        Dim strSQL As String
        Try
            strSQL = " insert into tb_MovementItemLocation (MovementItemLocation_Index,Movement_Index,Sku_Index,Order_Index,Lot_No,Plot,ItemStatus_Index,Serial_No,Tag_No,Total_Qty,Weight,Volume,From_Location_Index,To_Location_Index,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,PalletType_Index,Pallet_Qty,Status,add_by,add_date,add_branch) "
            strSQL += " values (@MovementItemLocation_Index,@Movement_Index,@Sku_Index,@Order_Index,@Lot_No,@Plot,@ItemStatus_Index,@Serial_No,@Tag_No,@Total_Qty,@Weight,@Volume,@From_Location_Index,@To_Location_Index,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@PalletType_Index,@Pallet_Qty,@Status,@add_by,getdate(),@add_branch)"

            Dim objAutoNumber As New Sy_AutoNumber
            ' The key is written back onto objItemLocation before the insert, so any index the
            ' caller had already set on the object is replaced here.
            objItemLocation.MovementItemLocation_Index = objAutoNumber.getSys_Value("MovementItemLocation_Index")
            objAutoNumber = Nothing

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@MovementItemLocation_Index", SqlDbType.VarChar, 13).Value = objItemLocation.MovementItemLocation_Index
                .Parameters.Add("@Movement_Index", SqlDbType.VarChar, 13).Value = objItemLocation.Movement_Index
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = objItemLocation.Sku_Index
                .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = objItemLocation.Order_Index
                .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = objItemLocation.ItemStatus_Index
                .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = objItemLocation.Lot_No
                .Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = objItemLocation.Plot
                .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = objItemLocation.Serial_No
                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = objItemLocation.Tag_No
                ' CDbl converts the numeric fields to Double to match the Float parameters. A
                ' value it cannot convert raises an exception, which is rethrown after the Finally
                ' block has closed the connection.
                .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = CDbl(objItemLocation.Total_Qty)
                .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = CDbl(objItemLocation.Weight)
                .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = CDbl(objItemLocation.Volume)
                .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = objItemLocation.From_Location_Index
                .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = objItemLocation.To_Location_Index
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = objItemLocation.Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = objItemLocation.Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = objItemLocation.Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = objItemLocation.Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = objItemLocation.Str5
                ' -9 marks a line that is staged but not yet saved. The re-keying update in
                ' SaveMovement changes it to 2.
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = -9
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = CDbl(objItemLocation.Flo1)
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = CDbl(objItemLocation.Flo2)
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = CDbl(objItemLocation.Flo3)
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = CDbl(objItemLocation.Flo4)
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = CDbl(objItemLocation.Flo5)
                ' The audit fields come from the module-wide WV_UserName and WV_Branch_ID, not
                ' from the object, and add_date is filled by the server's getdate().
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = objItemLocation.PalletType_Index
                .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = objItemLocation.Pallet_Qty

            End With

            ' CREATE THE COMMAND OBJECT.
            SetSQLString = strSQL
            ' The statement is plain text. connectDB must open the inherited connection before
            ' EXEC_Command runs it.
            SetCommandType = enuCommandType.CommandType_Text
            SetEXEC_TYPE = EXEC.Command
            Call connectDB()
            Call EXEC_Command()

        Catch ex As Exception

            ' The exception is rethrown unchanged to the caller, and the Finally block still runs
            ' and disconnects.
            Throw ex

        Finally

            'Close the connection to the database.
            Call disconnectDB()
            strSQL = Nothing
        End Try

    End Sub


    ''' <summary>
    ''' Loads one movement's staged lines (Status -9) into DataTable for display, together with
    ''' location aliases and the order, customer, SKU, package, product and item-status names.
    ''' </summary>
    Public Sub getMovementItemLocation(ByVal Movement_Index As String)
        Dim strSELECT As String = ""
        Dim strWHERE As String = ""

        Try

            strSELECT = " SELECT    MIL.MovementItemLocation_Index,  dbo.udf_Show_Location_Alias(MIL.From_Location_Index) as From_Location,dbo.udf_Show_Location_Alias(MIL.To_Location_Index) as To_Location,  MIL.Tag_No, SKU.Sku_Index, SKU.Sku_Id, MIL.Order_Index, O.Order_No, "
            strSELECT += " O.Order_Date,  MIL.Lot_No, MIL.PLot, MIL.ItemStatus_Index, MIL.Serial_No, MIL.Total_Qty,  MIL.Weight, MIL.Volume, "
            strSELECT += "          C.Title, C.Customer_Name,  ITS.Description AS ItemStatus_Description, P.Product_Name_th, "
            strSELECT += "           P.Product_Name_en, SKU.Str1 AS SKU_Description, PCK.Description AS SKU_Package,c.Customer_Index "
            ' The inner joins drop any staged line whose order, customer, SKU, package,
            ' from-location or product row is missing. Only ms_ItemStatus is a left join, so a
            ' line without a status still appears, with a null ItemStatus_Description.
            strSELECT += "FROM         tb_MovementItemLocation MIL INNER JOIN "
            strSELECT += "     tb_Order O ON MIL.Order_Index = O.Order_Index INNER JOIN "
            strSELECT += "      ms_Customer C ON O.Customer_Index = C.Customer_Index INNER JOIN "
            strSELECT += "   ms_SKU SKU ON MIL.Sku_Index = SKU.Sku_Index INNER JOIN "
            strSELECT += "    ms_Package PCK ON SKU.Package_Index = PCK.Package_Index INNER JOIN "
            strSELECT += "     ms_Location L ON MIL.From_Location_Index = L.Location_Index INNER JOIN "
            strSELECT += "     ms_Product P ON SKU.Product_Index = P.Product_Index LEFT OUTER JOIN "
            strSELECT += "    ms_ItemStatus ITS ON MIL.ItemStatus_Index = ITS.ItemStatus_Index "

            strWHERE = " WHERE MIL.Status=-9 AND MIL.Movement_Index =@Movement_Index"

            ' GetMovementData reads through the connection opened here, because it does not open
            ' one itself.
            Call connectDB()

            ' _dataTable is replaced only when the read succeeds. If it throws, the property keeps
            ' returning the previous table.
            _dataTable = GetMovementData(strSELECT & strWHERE, Movement_Index)

        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()

        End Try
    End Sub

    ''' <summary>
    ''' Saves a movement in order: header, supplied lines, re-keying of lines to the new header,
    ''' then per-line balance, location and ledger updates. All writes share one SqlTransaction that
    ''' is committed at the end and rolled back on any exception, so either the whole movement is
    ''' stored or none of it. Returns the new Movement_Index, which is also left in
    ''' NewMovement_Index.
    ''' </summary>
    Public Function SaveMovement(ByVal objHeader As tb_Movement, ByVal objtb_MovementItemLocation() As tb_MovementItemLocation) As String
        Dim strSQL As String = ""
        Dim PLot_Bal As Double = 0
        Dim Sku_Bal As Double = 0
        Dim ItemStatus_Bal As Double = 0
        Dim Location_Index As String
        Dim Customer_Index As String
        Dim Tag_No As String
        Dim Sku_Index As String
        Dim PLot As String
        Dim ItemStatus_Index As String
        Dim Qty As Double
        Dim PalletType_Index As String
        Dim Pallet_Qty As Integer
        Dim From_Location As String
        Dim To_Location As String
        Dim Volume As Double
        Dim Weight As Double
        Dim Movement_No As String
        Dim Weight_PLot_Bal As Double = 0
        Dim Weight_Sku_Bal As Double = 0
        Dim Weight_ItemStatus_Bal As Double = 0
        Dim Volume_PLot_Bal As Double = 0
        Dim Volume_Sku_Bal As Double = 0
        Dim Volume_ItemStatus_Bal As Double = 0
        Dim I As Integer = 0

        ' The connection is opened before the Try block. A failure to connect is thrown straight
        ' to the caller, with no transaction to roll back.
        Call connectDB()
        Dim objTransaction As SqlClient.SqlTransaction

        ' Start a local transaction.
        objTransaction = Connection.BeginTransaction()

        ' Enlist a command in the current transaction.
        SQLServerCommand.Transaction = objTransaction

        ' Statements run by EXEC_Command carry the transaction set above. The later adapter reads
        ' set it again explicitly because they reassign the command's connection and text
        ' themselves.
        Try

            'Save Header
            strSQL = " INSERT INTO tb_Movement (Movement_Index,Movement_No,Movement_Date,Customer_Index,  "
            strSQL += " Times,Ref_No1,Comment ,Status,"
            strSQL += " Str1,Str2,Str3,Str4,Str5, "
            strSQL += " Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch"
            strSQL += " ) "
            strSQL += " Values "
            strSQL += "  (@Movement_Index,@Movement_No,@Movement_Date,@Customer_Index,"
            strSQL += " @Times,@Ref_No1,@Comment ,@Status,"
            strSQL += " @Str1,@Str2,@Str3,@Str4,@Str5, "
            strSQL += " @Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch"
            strSQL += " )"

            ' A Movement_No that is blank or only spaces is replaced by an automatic document
            ' number with prefix MOV, looked up against tb_Movement.Movement_No. Trim of Nothing
            ' also gives an empty string, so Nothing is replaced too. A number the caller supplies
            ' is kept as given.
            If Trim(objHeader.Movement_No) = "" Then
                Dim objDocNumber As New Sy_DocumentNumber
                objHeader.Movement_No = objDocNumber.getAuto_DocumentNumber("MOV", "Movement_No", "tb_Movement")
                objDocNumber = Nothing
            End If

            With SQLServerCommand
                .Parameters.Clear()

                Dim objAutoNumber As New Sy_AutoNumber
                ' The new header key is kept in the field because the re-keying update, the detail
                ' read and the return value all use it.
                _NewMovement_Index = objAutoNumber.getSys_Value("Movement_Index")
                objAutoNumber = Nothing

                .Parameters.Add("@Movement_Index", SqlDbType.VarChar, 13).Value = _NewMovement_Index
                .Parameters.Add("@Movement_No", SqlDbType.VarChar, 50).Value = objHeader.Movement_No
                .Parameters.Add("@Movement_Date", SqlDbType.SmallDateTime, 4).Value = objHeader.Movement_Date
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = objHeader.Customer_Index
                .Parameters.Add("@Times", SqlDbType.NVarChar, 50).Value = objHeader.Times
                .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = objHeader.Ref_No1
                .Parameters.Add("@Comment", SqlDbType.NVarChar, 255).Value = objHeader.Comment
                ' The header gets Status 2, the same status the re-keying update below gives the
                ' lines.
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = objHeader.Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = objHeader.Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = objHeader.Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = objHeader.Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = objHeader.Str5
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = CDbl(objHeader.Flo1)
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = CDbl(objHeader.Flo2)
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = CDbl(objHeader.Flo3)
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = CDbl(objHeader.Flo4)
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = CDbl(objHeader.Flo5)
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
            End With

            'Create object.
            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandType_Text
            SetEXEC_TYPE = EXEC.Command
            EXEC_Command()

            'Save item detail
            For Each objItemLocation As tb_MovementItemLocation In objtb_MovementItemLocation

                ' Each supplied line is inserted with the MovementItemLocation_Index and
                ' Movement_Index it already carries, Status -9, empty Str fields and zero Flo
                ' fields. An empty array skips the loop and leaves only the header and whatever
                ' rows the update below finds.
                strSQL = " insert into tb_MovementItemLocation (MovementItemLocation_Index,Movement_Index,Sku_Index,Order_Index,Lot_No,Plot,ItemStatus_Index,Serial_No,Tag_No,Total_Qty,Weight,Volume,From_Location_Index,To_Location_Index,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,Status,add_by,add_date,add_branch,PalletType_Index,Pallet_Qty) "
                strSQL += " values (@MovementItemLocation_Index,@Movement_Index,@Sku_Index,@Order_Index,@Lot_No,@Plot,@ItemStatus_Index,@Serial_No,@Tag_No,@Total_Qty,@Weight,@Volume,@From_Location_Index,@To_Location_Index,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Status,@add_by,getdate(),@add_branch,@PalletType_Index,@Pallet_Qty)"

                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@MovementItemLocation_Index", SqlDbType.VarChar, 13).Value = objItemLocation.MovementItemLocation_Index
                    .Parameters.Add("@Movement_Index", SqlDbType.VarChar, 13).Value = objItemLocation.Movement_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = objItemLocation.Sku_Index
                    .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = objItemLocation.Order_Index
                    .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = objItemLocation.ItemStatus_Index
                    .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = objItemLocation.Lot_No
                    .Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = objItemLocation.Plot
                    .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = objItemLocation.Serial_No
                    .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = objItemLocation.Tag_No
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = CDbl(objItemLocation.Total_Qty)
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = CDbl(objItemLocation.Weight)
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = CDbl(objItemLocation.Volume)
                    .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = objItemLocation.From_Location_Index
                    .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = objItemLocation.To_Location_Index
                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = ""
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = ""
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = ""
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = ""
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = ""
                    .Parameters.Add("@Status", SqlDbType.Int, 4).Value = -9
                    .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = 0
                    .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = 0
                    .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = 0
                    .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = 0
                    .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = 0
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = objItemLocation.PalletType_Index
                    .Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = objItemLocation.Pallet_Qty
                End With

                'Create object.
                SetSQLString = strSQL
                SetCommandType = enuCommandType.CommandType_Text
                SetEXEC_TYPE = EXEC.Command
                EXEC_Command()
            Next

            ' Moves every line whose Movement_Index equals objHeader.Movement_Index onto the new
            ' header and sets Status 2. That covers the lines just inserted when they carry that
            ' index, and lines staged earlier under it through Insert_MovementItemLocation. A
            ' Nothing header index becomes an empty string, which matches only rows stored with an
            ' empty index.
            strSQL = "UPDATE tb_MovementItemLocation  "
            strSQL += " SET Status=2, Movement_Index=@New_Movement_Index "
            strSQL += " WHERE  Movement_Index=@Movement_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@New_Movement_Index", SqlDbType.VarChar, 13).Value = If(_NewMovement_Index, "")
                .Parameters.Add("@Movement_Index", SqlDbType.VarChar, 13).Value = If(objHeader.Movement_Index, "")
            End With

            'Create object.
            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandType_Text
            SetEXEC_TYPE = EXEC.Command
            EXEC_Command()


            'Save tb_ItemDetail
            strSQL = " SELECT     MIL.MovementItemLocation_Index, MIL.Movement_Index, MIL.Sku_Index, MIL.Lot_No, MIL.Plot, MIL.ItemStatus_Index, MIL.Serial_No, MIL.Tag_No, "
            strSQL += "  MIL.Total_Qty, MIL.Weight, MIL.Volume, MIL.From_Location_Index, MIL.To_Location_Index, MIL.PalletType_Index, MIL.Pallet_Qty, MIL.Str1, MIL.Str2, "
            strSQL += "  MIL.Str3, MIL.Str4, MIL.Str5, MIL.Flo1, MIL.Flo2, MIL.Flo3, MIL.Flo4, MIL.Flo5, O.Customer_Index, O.DocumentType_Index, M.Movement_Date, "
            strSQL += " M.Movement_No,O.Order_Index, O.Order_Date, ms_Product.ProductType_Index"
            strSQL += " FROM         tb_MovementItemLocation MIL INNER JOIN"
            strSQL += "    tb_Movement M ON MIL.Movement_Index = M.Movement_Index INNER JOIN"
            strSQL += "   tb_Order O ON MIL.Order_Index = O.Order_Index LEFT OUTER JOIN"
            strSQL += "  ms_Product RIGHT OUTER JOIN"
            strSQL += "  ms_SKU ON ms_Product.Product_Index = ms_SKU.Product_Index ON MIL.Sku_Index = ms_SKU.Sku_Index"
            strSQL += "  WHERE  MIL.Movement_Index =@Movement_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Movement_Index", SqlDbType.VarChar, 13).Value = If(_NewMovement_Index, "")
                ' The command is prepared directly because the DataAdapter runs it. The
                ' transaction must be attached, since a command on a connection with an open local
                ' transaction has to carry it. CommandTimeout 0 lets the read wait without a time
                ' limit.
                .Connection = Connection
                .Transaction = objTransaction
                .CommandText = strSQL
                .CommandTimeout = 0
            End With

            'Create object.
            Dim intCount As Integer
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = objTransaction
            ' A new DataSet makes MIL hold only this save's lines. The per-line LB tables are
            ' filled into the same DataSet later.
            DS = New System.Data.DataSet
            DataAdapter.Fill(DS, "MIL")


            ' If the re-keying found no lines, no balances or ledger rows are written, but the
            ' header and item inserts are still committed.
            If DS.Tables("MIL").Rows.Count <> 0 Then
                For intCount = 0 To DS.Tables("MIL").Rows.Count - 1
                    Customer_Index = DS.Tables("MIL").Rows(intCount).Item("Customer_Index").ToString
                    PLot = DS.Tables("MIL").Rows(intCount).Item("PLot").ToString
                    ItemStatus_Index = DS.Tables("MIL").Rows(intCount).Item("ItemStatus_Index").ToString
                    Sku_Index = DS.Tables("MIL").Rows(intCount).Item("Sku_Index").ToString
                    Tag_No = DS.Tables("MIL").Rows(intCount).Item("Tag_No").ToString
                    From_Location = DS.Tables("MIL").Rows(intCount).Item("From_Location_Index").ToString
                    To_Location = DS.Tables("MIL").Rows(intCount).Item("To_Location_Index").ToString

                    ' Val reads the numeric text. A null column turns into an empty string and
                    ' gives 0 instead of an error, and Val stops at the first character it cannot
                    ' parse.
                    Qty = Val(DS.Tables("MIL").Rows(intCount).Item("Total_Qty").ToString)
                    Weight = Val(DS.Tables("MIL").Rows(intCount).Item("Weight").ToString)
                    Volume = Val(DS.Tables("MIL").Rows(intCount).Item("Volume").ToString)

                    PalletType_Index = DS.Tables("MIL").Rows(intCount).Item("PalletType_Index").ToString
                    Pallet_Qty = Val(DS.Tables("MIL").Rows(intCount).Item("Pallet_Qty").ToString)
                    Movement_No = DS.Tables("MIL").Rows(intCount).Item("Movement_No").ToString

                    ' Finds this tag's balance row at the source location. Its Qty_Bal decides
                    ' whether the whole tag moves or only part of it is split off.
                    strSQL = "   SELECT  * "
                    strSQL += "   FROM  tb_LocationBalance   "
                    strSQL += " WHERE  Tag_No=@Tag_No AND Location_Index =@From_Location_Index "

                    ' The helper clears the shared parameters and sets the tag, both locations and
                    ' this line's quantity, weight and volume. It is called again before each
                    ' statement below, because some statements add extra parameters to the same
                    ' command.
                    SetLocationBalanceParameters(Tag_No, From_Location, To_Location, Qty, Weight, Volume)
                    With SQLServerCommand
                        .Connection = Connection
                        .Transaction = objTransaction
                        .CommandText = strSQL
                        .CommandTimeout = 0
                    End With

                    'Create object.
                    DataAdapter.SelectCommand = SQLServerCommand
                    DataAdapter.SelectCommand.Transaction = objTransaction
                    ' Fill appends to LB. The table is cleared at the end of every line, so
                    ' Rows(0) is always this line's balance row, and only the first match is used
                    ' if several rows exist.
                    DataAdapter.Fill(DS, "LB")

                    ' If the tag has no balance row at the source location, no balances or
                    ' location totals change, but the two ledger rows below are still written.
                    If DS.Tables("LB").Rows.Count <> 0 Then
                        ' Whole move: the line quantity equals the tag's balance, so the balance
                        ' row is relocated as it is. Its full quantity, weight and volume are
                        ' added to the destination location and taken from the source. For
                        ' example, Qty 25 against Qty_Bal 25 moves the row intact.
                        If Qty = Val(DS.Tables("LB").Rows(0).Item("Qty_Bal").ToString) Then
                            strSQL = " UPDATE tb_LocationBalance  SET  "
                            strSQL += " Location_Index=@To_Location_Index "
                            strSQL += " WHERE  Tag_No=@Tag_No AND Location_Index =@From_Location_Index "
                            SetLocationBalanceParameters(Tag_No, From_Location, To_Location, Qty, Weight, Volume)
                            SetSQLString = strSQL
                            SetCommandType = enuCommandType.CommandType_Text
                            SetEXEC_TYPE = EXEC.Command
                            EXEC_Command()

                            'Update Location
                            strSQL = " UPDATE ms_Location  SET  "
                            ' The destination location is marked as in use and its running totals
                            ' grow by the moved quantity, weight and volume.
                            strSQL += " Space_Used =1,Current_Qty=Current_Qty+@Qty,Current_Weight=Current_Weight+@Weight,Current_Volume=Current_Volume+@Volume  "
                            strSQL += " WHERE  Location_Index =@To_Location_Index "
                            SetLocationBalanceParameters(Tag_No, From_Location, To_Location, Qty, Weight, Volume)
                            SetSQLString = strSQL
                            SetCommandType = enuCommandType.CommandType_Text
                            SetEXEC_TYPE = EXEC.Command
                            EXEC_Command()

                            strSQL = " UPDATE ms_Location  SET  "
                            strSQL += " Current_Qty=Current_Qty-@Qty,Current_Weight=Current_Weight-@Weight,Current_Volume=Current_Volume-@Volume  "
                            strSQL += " WHERE  Location_Index =@From_Location_Index "
                            SetLocationBalanceParameters(Tag_No, From_Location, To_Location, Qty, Weight, Volume)
                            SetSQLString = strSQL
                            SetCommandType = enuCommandType.CommandType_Text
                            SetEXEC_TYPE = EXEC.Command
                            EXEC_Command()


                            'STEP13
                            strSQL = "UPDATE ms_Location "
                            ' The source location is flagged empty only when its Current_Qty has
                            ' fallen to zero or below. The check therefore has to come after the
                            ' subtraction above.
                            strSQL += " SET Space_Used =0 "
                            strSQL += " WHERE  Current_Qty <=0 AND Location_Index =@From_Location_Index "
                            SetLocationBalanceParameters(Tag_No, From_Location, To_Location, Qty, Weight, Volume)
                            SetSQLString = strSQL
                            SetCommandType = enuCommandType.CommandType_Text
                            SetEXEC_TYPE = EXEC.Command
                            EXEC_Command()
                        End If


                        ' Split move: the tag keeps Qty_Bal minus the line quantity at the source,
                        ' and a new balance row for the moved part is created at the destination
                        ' under tag Tag_No & "-I". For example, moving 10 from T1 holding 25
                        ' leaves 15 on T1 and creates T1-I with 10. A quantity above Qty_Bal
                        ' matches neither branch, so nothing is moved.
                        If Qty < Val(DS.Tables("LB").Rows(0).Item("Qty_Bal").ToString) Then
                            Dim New_Tag As String = ""
                            New_Tag = Tag_No & "-I"
                            Dim NewLocationBalance_Index As String = ""
                            Dim objAutoNumber As New Sy_AutoNumber
                            ' The key for the new balance row is fetched before any statement of
                            ' this branch runs.
                            NewLocationBalance_Index = objAutoNumber.getSys_Value("LocationBalance_Index")
                            objAutoNumber = Nothing

                            strSQL = " UPDATE tb_LocationBalance  SET  "
                            ' The source balance row keeps its tag and location and only shrinks,
                            ' so the INSERT below can still find it by Tag_No and
                            ' From_Location_Index.
                            strSQL += " Qty_Bal=Qty_Bal-@Qty,Weight_Bal=Weight_Bal-@Weight,Volume_Bal=Volume_Bal-@Volume "
                            strSQL += " WHERE  Tag_No=@Tag_No AND Location_Index =@From_Location_Index "
                            SetLocationBalanceParameters(Tag_No, From_Location, To_Location, Qty, Weight, Volume)
                            SetSQLString = strSQL
                            SetCommandType = enuCommandType.CommandType_Text
                            SetEXEC_TYPE = EXEC.Command
                            EXEC_Command()

                            strSQL = " UPDATE ms_Location  SET  "
                            strSQL += " Current_Qty=Current_Qty-@Qty,Current_Weight=Current_Weight-@Weight,Current_Volume=Current_Volume-@Volume  "
                            strSQL += " WHERE  Location_Index =@From_Location_Index "
                            SetLocationBalanceParameters(Tag_No, From_Location, To_Location, Qty, Weight, Volume)
                            SetSQLString = strSQL
                            SetCommandType = enuCommandType.CommandType_Text
                            SetEXEC_TYPE = EXEC.Command
                            EXEC_Command()


                            'STEP13
                            strSQL = "UPDATE ms_Location "
                            strSQL += " SET Space_Used =0 "
                            ' This runs after the source totals are reduced, so a source emptied
                            ' by the split is marked as no longer used.
                            strSQL += " WHERE  Current_Qty <=0 AND Location_Index =@From_Location_Index "
                            SetLocationBalanceParameters(Tag_No, From_Location, To_Location, Qty, Weight, Volume)
                            SetSQLString = strSQL
                            SetCommandType = enuCommandType.CommandType_Text
                            SetEXEC_TYPE = EXEC.Command
                            EXEC_Command()


                            ' Copies the SKU, order, lot, status, package and pallet-type columns
                            ' from the reduced source row. It overrides the key, location, tag,
                            ' quantities and begin values with this move's figures and fixes
                            ' Pallet_Qty at 1.
                            strSQL = " INSERT INTO tb_LocationBalance    "
                            strSQL += " (LocationBalance_Index,Location_Index,Tag_No,Sku_Index,Order_Index,OrderItem_Index,Lot_No,PLot,ItemStatus_Index,Serial_No,Ratio,Package_Index,Qty_Recieve_Package,PalletType_Index,Pallet_Qty,Qty_Bal,Weight_Bal,Volume_Bal,Location_Index_Begin,Qty_Bal_Begin,Weight_Bal_Begin,Volume_Bal_Begin,add_by,add_branch) "
                            strSQL += " SELECT @LocationBalance_Index as LocationBalance_Index , @To_Location_Index as Location_Index ,@New_Tag as Tag_No,Sku_Index,Order_Index,OrderItem_Index,Lot_No,PLot,ItemStatus_Index,Serial_No,Ratio,Package_Index,Qty_Recieve_Package,PalletType_Index,1 as Pallet_Qty,"
                            strSQL += " @Qty as Qty_Bal,@Weight as Weight_Bal,@Volume as Volume_Bal,@To_Location_Index as Location_Index_Begin,@Qty as Qty_Bal_Begin,@Weight as Weight_Bal_Begin,@Volume as Volume_Bal_Begin,@add_by as add_by,@add_branch as add_branch"
                            strSQL += " FROM tb_LocationBalance "
                            strSQL += " WHERE Tag_No=@Tag_No AND Location_Index=@From_Location_Index  "
                            SetLocationBalanceParameters(Tag_No, From_Location, To_Location, Qty, Weight, Volume)
                            ' These parameters are added after the helper call, because the helper
                            ' clears the list and would remove them.
                            SQLServerCommand.Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = If(NewLocationBalance_Index, "")
                            SQLServerCommand.Parameters.Add("@New_Tag", SqlDbType.VarChar).Value = New_Tag
                            SQLServerCommand.Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                            SQLServerCommand.Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                            SetSQLString = strSQL
                            SetCommandType = enuCommandType.CommandType_Text
                            SetEXEC_TYPE = EXEC.Command
                            EXEC_Command()


                            strSQL = " UPDATE ms_Location  SET  "
                            strSQL += " Space_Used =1,Current_Qty=Current_Qty+@Qty,Current_Weight=Current_Weight+@Weight,Current_Volume=Current_Volume+@Volume  "
                            strSQL += " WHERE  Location_Index =@To_Location_Index "
                            SetLocationBalanceParameters(Tag_No, From_Location, To_Location, Qty, Weight, Volume)
                            SetSQLString = strSQL
                            SetCommandType = enuCommandType.CommandType_Text
                            SetEXEC_TYPE = EXEC.Command
                            EXEC_Command()

                            ' Lowers the pallet type's remaining count by the line's Pallet_Qty.
                            ' Only the split branch does this, not the whole move.
                            strSQL = " UPDATE ms_PalletType "
                            strSQL += "SET  Pallet_Remain=Pallet_Remain-@Pallet_Qty "
                            strSQL += " WHERE  PalletType_Index =@PalletType_Index"
                            SetLocationBalanceParameters(Tag_No, From_Location, To_Location, Qty, Weight, Volume)
                            SQLServerCommand.Parameters.Add("@Pallet_Qty", SqlDbType.Int, 4).Value = Pallet_Qty
                            SQLServerCommand.Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = PalletType_Index
                            SetSQLString = strSQL
                            SetCommandType = enuCommandType.CommandType_Text
                            SetEXEC_TYPE = EXEC.Command
                            EXEC_Command()

                        End If


                        Dim objCalculateBalance_Recieve As New CalculateBalance
                        ' Runs for every line that had a balance row, whole or split. It passes
                        ' the LocationBalance_Index read before the updates, which still names the
                        ' original tag's row.
                        objCalculateBalance_Recieve.setQty_Recieve_Package(Connection, objTransaction, DS.Tables("LB").Rows(0).Item("LocationBalance_Index").ToString)
                        objCalculateBalance_Recieve = Nothing
                    End If

                    'Transaction
                    Dim objCalculateBalance As New CalculateBalance

                    ' The balances are read after this line's changes and within the same
                    ' transaction, so both ledger rows record the totals after the move. Each of
                    ' quantity, weight and volume is taken per customer and SKU, then narrowed by
                    ' PLot, then by item status.
                    Sku_Bal = objCalculateBalance.getQty_Sku_Bal(Connection, objTransaction, Customer_Index, Sku_Index)
                    PLot_Bal = objCalculateBalance.getQty_PLot_Bal(Connection, objTransaction, Customer_Index, Sku_Index, PLot)
                    ItemStatus_Bal = objCalculateBalance.getQty_ItemStatus_Bal(Connection, objTransaction, Customer_Index, Sku_Index, PLot, ItemStatus_Index)

                    Weight_Sku_Bal = objCalculateBalance.getWeight_Sku_Bal(Connection, objTransaction, Customer_Index, Sku_Index)
                    Weight_PLot_Bal = objCalculateBalance.getWeight_PLot_Bal(Connection, objTransaction, Customer_Index, Sku_Index, PLot)
                    Weight_ItemStatus_Bal = objCalculateBalance.getWeight_ItemStatus_Bal(Connection, objTransaction, Customer_Index, Sku_Index, PLot, ItemStatus_Index)


                    Volume_Sku_Bal = objCalculateBalance.getVolume_Sku_Bal(Connection, objTransaction, Customer_Index, Sku_Index)
                    Volume_PLot_Bal = objCalculateBalance.getVolume_PLot_Bal(Connection, objTransaction, Customer_Index, Sku_Index, PLot)
                    Volume_ItemStatus_Bal = objCalculateBalance.getVolume_ItemStatus_Bal(Connection, objTransaction, Customer_Index, Sku_Index, PLot, ItemStatus_Index)

                    objCalculateBalance = Nothing

                    ' Two ledger rows are written per line: k = 0 books the amounts as out and k =
                    ' 1 as in. Both rows share the same from and to locations and balances. For
                    ' example, a line of 10 writes Qty_Out 10 with Qty_In 0, then Qty_In 10 with
                    ' Qty_Out 0.
                    For k As Integer = 0 To 1

                        strSQL = " INSERT INTO tb_Transaction    "
                        strSQL += " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_In,Weight_In,Volume_In,Qty_Out,Weight_Out,Volume_Out,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,ItemDefinition_Index,Customer_Index,DocumentType_Index,Referent_1,Referent_2,Order_Index,Order_Date,ProductType_Index) VALUES "
                        strSQL += " (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_In,@Weight_In,@Volume_In,@Qty_Out,@Weight_Out,@Volume_Out,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@ItemDefinition_Index,@Customer_Index,@DocumentType_Index,@Referent_1,@Referent_2,@Order_Index,@Order_Date,@ProductType_Index)"

                        With SQLServerCommand
                            .Parameters.Clear()

                            Dim objAutoNumber As New Sy_AutoNumber
                            ' Each ledger row gets its own Transaction_Index, fetched inside the
                            ' loop.
                            .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = objAutoNumber.getSys_Value("Transaction_Index")
                            objAutoNumber = Nothing

                            ' Transaction_Id carries the movement number, which links both rows to
                            ' the header.
                            .Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = DS.Tables("MIL").Rows(intCount).Item("Movement_No").ToString
                            .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = DS.Tables("MIL").Rows(intCount).Item("Sku_Index").ToString
                            .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = DS.Tables("MIL").Rows(intCount).Item("Lot_No").ToString
                            .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("MIL").Rows(intCount).Item("From_Location_Index").ToString
                            .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("MIL").Rows(intCount).Item("To_Location_Index").ToString

                            If k = 0 Then
                                .Parameters.Add("@Qty_In", SqlDbType.VarChar, 50).Value = 0
                                .Parameters.Add("@Weight_In", SqlDbType.VarChar, 13).Value = 0
                                .Parameters.Add("@Volume_In", SqlDbType.VarChar, 13).Value = 0
                                .Parameters.Add("@Qty_Out", SqlDbType.VarChar, 50).Value = DS.Tables("MIL").Rows(intCount).Item("Total_Qty").ToString
                                .Parameters.Add("@Weight_Out", SqlDbType.VarChar, 13).Value = DS.Tables("MIL").Rows(intCount).Item("Weight").ToString
                                .Parameters.Add("@Volume_Out", SqlDbType.VarChar, 13).Value = DS.Tables("MIL").Rows(intCount).Item("Volume").ToString
                            Else
                                .Parameters.Add("@Qty_In", SqlDbType.VarChar, 50).Value = DS.Tables("MIL").Rows(intCount).Item("Total_Qty").ToString
                                .Parameters.Add("@Weight_In", SqlDbType.VarChar, 13).Value = DS.Tables("MIL").Rows(intCount).Item("Weight").ToString
                                .Parameters.Add("@Volume_In", SqlDbType.VarChar, 13).Value = DS.Tables("MIL").Rows(intCount).Item("Volume").ToString
                                .Parameters.Add("@Qty_Out", SqlDbType.VarChar, 50).Value = 0
                                .Parameters.Add("@Weight_Out", SqlDbType.VarChar, 13).Value = 0
                                .Parameters.Add("@Volume_Out", SqlDbType.VarChar, 13).Value = 0
                            End If

                            .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = DS.Tables("MIL").Rows(intCount).Item("Tag_No").ToString
                            .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = DS.Tables("MIL").Rows(intCount).Item("PLot").ToString
                            .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = DS.Tables("MIL").Rows(intCount).Item("ItemStatus_Index").ToString
                            .Parameters.Add("@Move_Qty", SqlDbType.Float, 8).Value = Qty
                            .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = DS.Tables("MIL").Rows(intCount).Item("Serial_No").ToString
                            .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                            .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                            .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                            ' Only the date part of the movement date is recorded as the
                            ' transaction date.
                            .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = objHeader.Movement_Date.Date
                            ' Process_Id 3 is the same value that getMovementView and
                            ' getProcessStatus filter on.
                            .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 3
                            .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = Sku_Bal
                            .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = PLot_Bal
                            .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = ItemStatus_Bal
                            .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = Weight_Sku_Bal
                            .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = Weight_PLot_Bal
                            .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = Weight_ItemStatus_Bal
                            .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = Volume_Sku_Bal
                            .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = Volume_PLot_Bal
                            .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = Volume_ItemStatus_Bal
                            .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                            .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = DS.Tables("MIL").Rows(intCount).Item("Customer_Index").ToString
                            .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = DS.Tables("MIL").Rows(intCount).Item("DocumentType_Index").ToString
                            .Parameters.Add("@Referent_1", SqlDbType.VarChar, 13).Value = DS.Tables("MIL").Rows(intCount).Item("str1").ToString
                            .Parameters.Add("@Referent_2", SqlDbType.VarChar, 50).Value = DS.Tables("MIL").Rows(intCount).Item("str2").ToString
                            .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = DS.Tables("MIL").Rows(intCount).Item("Order_Index").ToString
                            ' The order date is passed as yyyy/MM/dd text, which drops its time.
                            ' CDate throws on a null Order_Date, and that rolls back the whole
                            ' save.
                            .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = CDate(DS.Tables("MIL").Rows(intCount).Item("Order_date")).ToString("yyyy/MM/dd")
                            .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = If(DS.Tables("LB").Rows.Count > 0, DS.Tables("LB").Rows(0).Item("OrderItem_Index").ToString, "")
                            .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = DS.Tables("MIL").Rows(intCount).Item("ProductType_Index").ToString

                        End With

                        'Create object.
                        SetSQLString = strSQL
                        SetCommandType = enuCommandType.CommandType_Text
                        SetEXEC_TYPE = EXEC.Command
                        EXEC_Command()

                    Next
                    ' Clearing here stops the next line's Fill from appending behind this line's
                    ' balance row.
                    DS.Tables("LB").Clear()
                Next
            End If


            ' Commit the transaction 
            objTransaction.Commit()

            ' The commit happens only after every line has been processed, and the new index is
            ' returned only when it succeeds.
            Return _NewMovement_Index
        Catch ex As Exception

            ' Rollback of error.
            objTransaction.Rollback()
            ' After the rollback, the header, lines, balance changes and ledger rows are all
            ' undone before the exception reaches the caller.
            Throw ex
        Finally
            'Close the connection to the database.
            Call disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Lists movement headers with customer and status description. The base query already ends in
    ''' a WHERE clause, so WhereString is appended as given into the SQL text. It must be empty or
    ''' begin with AND or another continuation of that clause.
    ''' </summary>
    Public Sub getMovementView(ByVal WhereString As String)
        Dim strSQL As String = ""
        Try

            strSQL = "  SELECT   tb_Movement.Movement_Index, tb_Movement.Movement_No, tb_Movement.Movement_Date, tb_Movement.Ref_No1, tb_Movement.add_by, "
            strSQL += "          ms_Customer.Customer_Index, ms_Customer.Customer_Id, ms_Customer.Title, ms_Customer.Customer_Name, "
            strSQL += "          ms_ProcessStatus.Status, ms_ProcessStatus.Description as StatusDescription "
            strSQL += " FROM     tb_Movement INNER JOIN "
            strSQL += "          ms_customer ON tb_Movement.Customer_Index = ms_Customer.Customer_Index INNER JOIN "
            ' The inner joins drop headers whose customer or status has no match. Cancelled
            ' headers (-1) appear only if ms_ProcessStatus has a -1 row for Process_Id 3.
            strSQL += "          ms_ProcessStatus ON tb_Movement.Status = ms_ProcessStatus.Status "
            strSQL += "          WHERE ms_ProcessStatus.Process_Id =3 "

            SetSQLString = strSQL & WhereString

            Call connectDB()
            ' The inherited EXEC_DataAdapter runs the text set above with no parameters, and
            ' GetDataTable supplies its result.
            Call EXEC_DataAdapter()


            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally

            ' Close the connection to the database.
            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the status choices for Process_Id 3, keeping only rows with Show = 1 and ordering them
    ''' by Seq.
    ''' </summary>
    Public Sub getProcessStatus()
        Dim strSQL As String = ""
        Try

            strSQL = "  SELECT * "
            strSQL += " FROM     VIEW_ProcessStatus "
            strSQL += " WHERE Process_Id= 3  AND Show=1  "
            strSQL += " ORDER BY Seq ASC "

            SetSQLString = strSQL
            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            'Close the connection to the database.
            Call disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Deletes one line by its key, whatever its status or movement. A Nothing key becomes an empty
    ''' string and deletes nothing unless a row has an empty key.
    ''' </summary>
    Public Sub Delete_MovementItemLocation(ByVal MovementItemLocation_Index As String)
        Dim strSQL As String = ""
        Try
            strSQL = "DELETE FROM  tb_MovementItemLocation  "
            strSQL += " WHERE MovementItemLocation_Index =@MovementItemLocation_Index "


            Call connectDB()
            SetSQLString = strSQL
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@MovementItemLocation_Index", SqlDbType.VarChar, 13).Value = If(MovementItemLocation_Index, "")
            SetCommandType = enuCommandType.CommandType_Text
            SetEXEC_TYPE = EXEC.Command
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Deletes every tb_MovementItemLocation row with this tag across all movements and statuses,
    ''' including lines already saved with Status 2.
    ''' </summary>
    Public Sub Delete_MovementItemDatatable(ByVal Tag_No As String)
        Dim strSQL As String = ""
        Try
            strSQL = "DELETE FROM  tb_MovementItemLocation  "
            strSQL += " WHERE Tag_No =@Tag_No "


            Call connectDB()
            SetSQLString = strSQL
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = If(Tag_No, "")
            SetCommandType = enuCommandType.CommandType_Text
            SetEXEC_TYPE = EXEC.Command
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Cancels a movement by setting Status -1 on its lines and its header in one transaction. Only
    ''' the status columns change, so the balances, location totals and ledger rows written by
    ''' SaveMovement stay as they are. Returns True on commit; a failure rolls back and rethrows, so
    ''' False is never returned.
    ''' </summary>
    Public Function Cancel_Movement(ByVal Movement_Index As String) As Boolean
        Dim strSQL As String = ""

        Call connectDB()
        Dim objTransaction As SqlClient.SqlTransaction

        ' Start a local transaction.
        objTransaction = Connection.BeginTransaction()

        ' Enlist a command in the current transaction.
        SQLServerCommand.Transaction = objTransaction

        Try

            strSQL = "UPDATE tb_MovementItemLocation "
            strSQL += " SET status =-1 "
            strSQL += " WHERE Movement_Index =@Movement_Index"

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Movement_Index", SqlDbType.VarChar, 13).Value = If(Movement_Index, "")

            'Create object.
            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandType_Text
            SetEXEC_TYPE = EXEC.Command
            EXEC_Command()


            ' An index that matches no rows still commits and returns True, because updating zero
            ' rows raises no error.
            strSQL = "UPDATE tb_Movement "
            strSQL += " SET status =-1 "
            strSQL += " WHERE Movement_Index =@Movement_Index"

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Movement_Index", SqlDbType.VarChar, 13).Value = If(Movement_Index, "")

            'Create object.
            SetSQLString = strSQL
            SetCommandType = enuCommandType.CommandType_Text
            SetEXEC_TYPE = EXEC.Command
            EXEC_Command()

            ' Commit the transaction 
            objTransaction.Commit()

            Return True

        Catch ex As Exception

            ' Rollback of error.
            objTransaction.Rollback()
            Throw ex
        Finally

            ' Close the connection to the database.
            Call disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Reads one movement's header from VIEW_MoveHeader into DataTable through the shared
    ''' parameterised helper.
    ''' </summary>
    Public Sub getMoveHeader(ByVal Movement_Index As String)
        Dim strSQL As String = ""
        Dim strWHERE As String = ""
        Try
            strSQL = " select *  "
            strSQL += "  from VIEW_MoveHeader "
            strWHERE = " WHERE Movement_Index =@Movement_Index "
            strSQL = strSQL & strWHERE

            Call connectDB()
            _dataTable = GetMovementData(strSQL, Movement_Index)

        Catch ex As Exception
            Throw ex
        Finally

            Call disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Reads one movement's detail rows from VIEW_MoveDetail into DataTable, in the same way as
    ''' getMoveHeader.
    ''' </summary>
    Public Sub getMoveItemDetail(ByVal Movement_Index As String)
        Dim strSQL As String = ""
        Dim strWHERE As String = ""
        Try
            strSQL = " select * "
            strSQL += "  from VIEW_MoveDetail  "
            strWHERE = " WHERE Movement_Index =@Movement_Index "

            strSQL = strSQL & strWHERE

            Call connectDB()
            _dataTable = GetMovementData(strSQL, Movement_Index)

        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()

        End Try
    End Sub

    Private Function GetMovementData(ByVal strSQL As String, ByVal Movement_Index As String) As DataTable
        Dim dt As New DataTable
        With SQLServerCommand
            .Parameters.Clear()
            ' Nothing becomes an empty string, so the parameter always has a value and the read
            ' simply returns no rows.
            .Parameters.Add("@Movement_Index", SqlDbType.VarChar, 13).Value = If(Movement_Index, "")
            .Connection = Connection
            .Transaction = Nothing
            .CommandType = System.Data.CommandType.Text
            .CommandText = strSQL
        End With
        DataAdapter.SelectCommand = SQLServerCommand
        ' Fill reads through the connection the caller opened and leaves it open. The caller's
        ' Finally block closes it.
        DataAdapter.Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Rebuilds the parameter list with the six values that the balance and location statements in
    ''' SaveMovement use. Each statement references only some of them, and the extra parameters are
    ''' still sent.
    ''' </summary>
    Private Sub SetLocationBalanceParameters(ByVal Tag_No As String, ByVal From_Location As String, ByVal To_Location As String, ByVal Qty As Double, ByVal Weight As Double, ByVal Volume As Double)
        With SQLServerCommand
            .Parameters.Clear()
            .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = Tag_No
            .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = From_Location
            .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = To_Location
            .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = Qty
            .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = Weight
            .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = Volume
        End With
    End Sub
End Class
