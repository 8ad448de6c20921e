' Persists and posts stock-adjustment documents in SQL Server: a header row in tb_Adjust, counted
' lines in tb_AdjustItemLocation, and per-SKU-and-location group rows in
' tb_AdjustGroupItemLocation. A caller builds the class with an operation type (and, for saving,
' the header and both row lists), then SaveData routes to InsertData or UpdateData, each of which
' runs all its statements in one transaction on the inherited connection and command. Row statuses
' written here are -9 when a line is inserted, 1 once InsertData rekeys the document, 2 when
' Update_Adjust_Quantity records counts, 3 when SaveAdjust_Confirm posts differences into
' tb_LocationBalance, ms_Location and tb_Transaction, and -1 on cancel. Every method works through
' the single inherited SQLServerCommand, so a statement that skips Parameters.Clear runs with
' whatever the previous statement bound, and query methods leave their rows in the DataTable
' property.
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Master_Datalayer
''' <summary>
''' Inherits DBType_SQLServer for the connection, the shared SQLServerCommand, the DataAdapter and
''' DS objects, and the SetSQLString, SetCommandType, SetEXEC_TYPE and EXEC_Command sequence used
''' for every write. Query methods fill the DataTable property. Saving and posting methods return an
''' index or True. Methods that open a transaction roll it back before rethrowing, and every method
''' disconnects in its Finally block.
''' </summary>
Public Class AdjustTransaction_Update_bal
    Inherits DBType_SQLServer
#Region "enuOperation_Type"
    ''' <summary>
    ''' The constructor stores this value in objStatus. SaveData acts only on ADDNEW and UPDATE.
    ''' With DELETE, SEARCH, NULL or CONFIRM_ADJUST it runs no SQL and returns an empty string, so
    ''' posting a count is done by calling SaveAdjust_Confirm with an index instead.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        CONFIRM_ADJUST
    End Enum
#End Region
#Region "Parameter"
    ''' <summary>
    ''' Results of getAdjustView and getProcessStatus come from GetDataTable. The methods that go
    ''' through FillByAdjustIndex assign a brand-new table here, so a reference a caller kept from
    ''' an earlier query still holds the earlier rows.
    ''' </summary>
    Dim _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    Dim _scalarOutput As String
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property
    ''' <summary>
    ''' Set only by the constructors and read only by SaveData, which uses it to choose between
    ''' InsertData and UpdateData.
    ''' </summary>
    Dim objStatus As enuOperation_Type
    Dim _NewAdjustView_Index As String
    Public Property NewAdjustView_Index() As String
        Get
            Return _NewAdjustView_Index
        End Get
        Set(ByVal value As String)
            _NewAdjustView_Index = value
        End Set
    End Property
    ''' <summary>
    ''' The field starts as an empty tb_Adjust, so InsertData and UpdateData only see real header
    ''' values when a constructor taking objHeader was used. InsertData writes a generated Adjust_No
    ''' back into this object when the supplied one is blank.
    ''' </summary>
    Dim _objHeader As New tb_Adjust
    ''' <summary>
    ''' Only the four-argument constructor sets the two lists. Otherwise they stay Nothing, and the
    ''' For Each loops in InsertData and UpdateData throw on them, which rolls the transaction back.
    ''' ADDNEW and UPDATE therefore need that constructor.
    ''' </summary>
    Dim _objItemCollection As List(Of tb_AdjustItemLocation)
    Dim _objGroupItemCollection As List(Of tb_AdjustGroupItemLocation)
    ''' <summary>
    ''' These two fields are the For Each control variables in InsertData and UpdateData. After a
    ''' save they refer to the last group row and the last line that were written, not to
    ''' independent objects.
    ''' </summary>
    Dim _objGroupItem As New tb_AdjustGroupItemLocation
    Dim _objItemLocation As New tb_AdjustItemLocation
    ''' <summary>
    ''' Holds the result of the last save: the freshly generated Adjust_Index after InsertData, or
    ''' the existing one after UpdateData.
    ''' </summary>
    Dim _NewAdjust_Index As String
    Private Property NewAdjust_Index() As String
        Get
            Return _NewAdjust_Index
        End Get
        Set(ByVal value As String)
            _NewAdjust_Index = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Sufficient for the methods that take their inputs as arguments: the queries, the Update_*
    ''' methods, SaveAdjust_Confirm and Cancel_AdjustView. SaveData with ADDNEW or UPDATE needs the
    ''' four-argument overload.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Value As String)
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' Sets the header only. The line lists stay Nothing, so an ADDNEW or UPDATE save made through
    ''' this overload fails inside its transaction and is rolled back.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objHeader As tb_Adjust)
        objStatus = Operation_Type
        _objHeader = objHeader
    End Sub
    ''' <summary>
    ''' The lists are held by reference, not copied. InsertData and UpdateData overwrite each line's
    ''' AdjustItemLocation_Index in place, so the caller's objects carry the generated indexes after
    ''' a save.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objHeader As tb_Adjust, ByVal objItemCollection As List(Of tb_AdjustItemLocation), ByVal objGroupItemCollection As List(Of tb_AdjustGroupItemLocation))
        objStatus = Operation_Type
        _objHeader = objHeader
        _objItemCollection = objItemCollection
        _objGroupItemCollection = objGroupItemCollection
    End Sub
    ''' <summary>
    ''' Returns the adjustment index produced by the chosen save path, or an empty string for any
    ''' other operation type. Exceptions from InsertData and UpdateData arrive here after those
    ''' methods have already rolled back their transactions, and the Catch passes them on.
    ''' </summary>
    Public Function SaveData() As String
        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    _NewAdjust_Index = InsertData()
                    ' VB string comparison treats Nothing as equal to an empty string, so a
                    ' Nothing result also falls through to the empty-string return. The caller
                    ' therefore never receives Nothing from this method.
                    If _NewAdjust_Index <> "" Then Return _NewAdjust_Index
                    Return ""
                ' For UPDATE the returned value is the header's own Adjust_Index, so the caller
                ' gets back the same key it supplied.
                Case enuOperation_Type.UPDATE
                    _NewAdjust_Index = UpdateData()
                    If _NewAdjust_Index <> "" Then Return _NewAdjust_Index

                    Return ""
            End Select
        Catch ex As Exception
            Throw ex
        End Try
        ' Reached only when objStatus is neither ADDNEW nor UPDATE.
        Return ""
    End Function
    ''' <summary>
    ''' Writes a new adjustment in one transaction. It inserts every line and group row, then the
    ''' header under the caller's provisional Adjust_Index. It then fetches a fresh Adjust_Index
    ''' from Sy_AutoNumber and moves the header, lines and group rows from the provisional key to
    ''' the fresh one with Status 1. Children are moved only if their own Adjust_Index equals the
    ''' header's, so callers must give all three the same provisional value. Returns the fresh index
    ''' after commit; on failure it rolls back and rethrows, and it always disconnects.
    ''' </summary>
    Private Function InsertData() As String
        Dim Str As String = ""
        Dim Trans As SqlTransaction
        connectDB()
        ' The transaction is attached to the shared SQLServerCommand, so the statements issued
        ' through that command below belong to it until Commit or Rollback.
        Trans = Connection.BeginTransaction
        SQLServerCommand.Transaction = Trans
        Try
            ' Lines are inserted before the header row exists, each under its own Adjust_Index. An
            ' empty list inserts no lines, and the save still continues to the group rows and the
            ' header.
            For Each _objItemLocation In _objItemCollection
                Str = " insert into tb_AdjustItemLocation (AdjustItemLocation_Index,Adjust_Index,Tag_No,Location_Index,Order_Index,Sku_Index,Lot_No,Plot,ItemStatus_Index,Serial_No,ItemComment,Str1,Str2,Str3,Str4,Str5,Status,Qty_Bal,Weight_Bal,Volume_Bal,Qty_1st_Count,Qty_2nd_Count,Qty_3rd_Count,Weight_1st_Count,Weight_2nd_Count,Weight_3rd_Count,Volume_1st_Count,Volume_2nd_Count,Volume_3rd_Count,Adjust_Qty,Adjust_Weight,Adjust_Volume,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,LocationBalance_Index)"
                Str &= " values (@AdjustItemLocation_Index,@Adjust_Index,@Tag_No,@Location_Index,@Order_Index,@Sku_Index,@Lot_No,@Plot,@ItemStatus_Index,@Serial_No,@ItemComment,@Str1,@Str2,@Str3,@Str4,@Str5,@Status,@Qty_Bal,@Weight_Bal,@Volume_Bal,@Qty_1st_Count,@Qty_2nd_Count,@Qty_3rd_Count,@Weight_1st_Count,@Weight_2nd_Count,@Weight_3rd_Count,@Volume_1st_Count,@Volume_2nd_Count,@Volume_3rd_Count,@Adjust_Qty,@Adjust_Weight,@Adjust_Volume,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@LocationBalance_Index)"
                Dim AT_Line_Running As New Sy_AutoNumber
                ' Each line receives a new AdjustItemLocation_Index from Sy_AutoNumber, written
                ' back into the caller's object before binding. Any index the caller had set is
                ' replaced.
                _objItemLocation.AdjustItemLocation_Index = AT_Line_Running.getSys_Value("AdjustItemLocation_Index") : AT_Line_Running = Nothing

                Str = Str
                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@AdjustItemLocation_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.AdjustItemLocation_Index
                    ' Taken from the line, not from the header. It must equal
                    ' _objHeader.Adjust_Index for the rekeying UPDATE after the header insert to
                    ' move this line to the final index.
                    .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.Adjust_Index
                    .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = _objItemLocation.Tag_No
                    .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.Location_Index
                    .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.Order_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.Sku_Index
                    .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = _objItemLocation.Lot_No
                    .Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = _objItemLocation.Plot
                    .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.ItemStatus_Index
                    .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = _objItemLocation.Serial_No
                    .Parameters.Add("@ItemComment", SqlDbType.NVarChar, 100).Value = _objItemLocation.ItemComment
                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _objItemLocation.Str1
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _objItemLocation.Str2
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _objItemLocation.Str3
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _objItemLocation.Str4
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _objItemLocation.Str5
                    ' Lines start at Status -9. The rekeying UPDATE further down sets them to 1
                    ' once the header exists and the final index is known.
                    .Parameters.Add("@Status", SqlDbType.Int, 4).Value = -9
                    .Parameters.Add("@Qty_Bal", SqlDbType.Float, 8).Value = _objItemLocation.Qty_Bal
                    .Parameters.Add("@Weight_Bal", SqlDbType.Float, 8).Value = _objItemLocation.Weight_Bal
                    .Parameters.Add("@Volume_Bal", SqlDbType.Float, 8).Value = _objItemLocation.Volume_Bal

                    .Parameters.Add("@Qty_1st_Count", SqlDbType.Float, 8).Value = _objItemLocation.Qty_1st_Count
                    .Parameters.Add("@Qty_2nd_Count", SqlDbType.Float, 8).Value = _objItemLocation.Qty_2nd_Count
                    .Parameters.Add("@Qty_3rd_Count", SqlDbType.Float, 8).Value = _objItemLocation.Qty_3rd_Count

                    .Parameters.Add("@Weight_1st_Count", SqlDbType.Float, 8).Value = _objItemLocation.Weight_1st_Count
                    .Parameters.Add("@Weight_2nd_Count", SqlDbType.Float, 8).Value = _objItemLocation.Weight_2nd_Count
                    .Parameters.Add("@Weight_3rd_Count", SqlDbType.Float, 8).Value = _objItemLocation.Weight_3rd_Count

                    .Parameters.Add("@Volume_1st_Count", SqlDbType.Float, 8).Value = _objItemLocation.Volume_1st_Count
                    .Parameters.Add("@Volume_2nd_Count", SqlDbType.Float, 8).Value = _objItemLocation.Volume_2nd_Count
                    .Parameters.Add("@Volume_3rd_Count", SqlDbType.Float, 8).Value = _objItemLocation.Volume_3rd_Count

                    .Parameters.Add("@Adjust_Qty", SqlDbType.Float, 8).Value = _objItemLocation.Adjust_Qty
                    .Parameters.Add("@Adjust_Weight", SqlDbType.Float, 8).Value = _objItemLocation.Adjust_Weight
                    .Parameters.Add("@Adjust_Volume", SqlDbType.Float, 8).Value = _objItemLocation.Adjust_Volume

                    .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _objItemLocation.Flo1
                    .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _objItemLocation.Flo2
                    .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _objItemLocation.Flo3
                    .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _objItemLocation.Flo4
                    .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _objItemLocation.Flo5
                    ' The audit user and branch come from WV_UserName and WV_Branch_ID rather than
                    ' from the line object. The same pair stamps every insert and update in this
                    ' class.
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.LocationBalance_Index
                End With
                ' The three setters followed by EXEC_Command run the text as a non-query
                ' statement. The same sequence is repeated for each write in this class.
                SetSQLString = Str
                SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery

                connectDB()
                EXEC_Command()
                Str = Nothing
            Next
            ' Group rows keep the AdjustGroupItemLocation_Index the caller supplied. Unlike lines,
            ' they get no generated index here, so the caller is responsible for making those
            ' indexes unique.
            For Each _objGroupItem In _objGroupItemCollection

                Str = " INSERT INTO tb_AdjustGroupItemLocation(AdjustGroupItemLocation_Index,Adjust_Index,Sku_Index,Location_Index,Qty_Bal,Weight_Bal,Volume_Bal,Qty_1st_Count,Weight_1st_Count,Volume_1st_Count,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch) " & _
                      "      VALUES(@AdjustGroupItemLocation_Index,@Adjust_Index,@Sku_Index,@Location_Index,@Qty_Bal,@Weight_Bal,@Volume_Bal,@Qty_1st_Count,@Weight_1st_Count,@Volume_1st_Count,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,getdate(),@add_branch)"
                With SQLServerCommand
                    .Parameters.Clear()
                    ' Status is not among this INSERT's columns. The group row's Status therefore
                    ' only becomes 1 through the rekeying UPDATE after the header insert.
                    .Parameters.Add("AdjustGroupItemLocation_Index", SqlDbType.VarChar, 13).Value = _objGroupItem.AdjustGroupItemLocation_Index
                    .Parameters.Add("Adjust_Index", SqlDbType.VarChar, 13).Value = _objGroupItem.Adjust_Index
                    .Parameters.Add("Sku_Index", SqlDbType.VarChar, 13).Value = _objGroupItem.Sku_Index
                    .Parameters.Add("Location_Index", SqlDbType.VarChar, 13).Value = _objGroupItem.Location_Index
                    .Parameters.Add("Qty_Bal", SqlDbType.Float, 15).Value = _objGroupItem.Qty_Bal
                    .Parameters.Add("Weight_Bal", SqlDbType.Float, 15).Value = _objGroupItem.Weight_Bal
                    .Parameters.Add("Volume_Bal", SqlDbType.Float, 15).Value = _objGroupItem.Volume_Bal
                    .Parameters.Add("Qty_1st_Count", SqlDbType.Float, 15).Value = _objGroupItem.Qty_1st_Count
                    .Parameters.Add("Weight_1st_Count", SqlDbType.Float, 15).Value = _objGroupItem.Weight_1st_Count
                    .Parameters.Add("Volume_1st_Count", SqlDbType.Float, 15).Value = _objGroupItem.Volume_1st_Count
                    .Parameters.Add("Str1", SqlDbType.NVarChar, 100).Value = _objGroupItem.Str1
                    .Parameters.Add("Str2", SqlDbType.NVarChar, 100).Value = _objGroupItem.Str2
                    .Parameters.Add("Str3", SqlDbType.NVarChar, 100).Value = _objGroupItem.Str3
                    .Parameters.Add("Str4", SqlDbType.NVarChar, 100).Value = _objGroupItem.Str4
                    .Parameters.Add("Str5", SqlDbType.NVarChar, 100).Value = _objGroupItem.Str5

                    .Parameters.Add("Flo1", SqlDbType.Float, 15).Value = _objGroupItem.Flo1
                    .Parameters.Add("Flo2", SqlDbType.Float, 15).Value = _objGroupItem.Flo2
                    .Parameters.Add("Flo3", SqlDbType.Float, 15).Value = _objGroupItem.Flo3
                    .Parameters.Add("Flo4", SqlDbType.Float, 15).Value = _objGroupItem.Flo4
                    .Parameters.Add("Flo5", SqlDbType.Float, 15).Value = _objGroupItem.Flo5

                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                End With
                SetSQLString = Str
                SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery

                connectDB()
                EXEC_Command()

            Next

            ' When Adjust_No is blank or only whitespace, Sy_DocumentNumber.getAuto_DocumentNumber
            ' supplies a number for the Adjust_No column of tb_Adjust, and it is written back into
            ' the header object. A number the caller supplied is kept unchanged.
            If Trim(_objHeader.Adjust_No) = "" Then
                Dim _Sy_Auto As New Sy_DocumentNumber
                _objHeader.Adjust_No = _Sy_Auto.getAuto_DocumentNumber("ADJ", "Adjust_No", "tb_Adjust")
                _Sy_Auto = Nothing
            End If
            ' The header is inserted under the provisional Adjust_Index with Count_Amount fixed at
            ' 0. Status is not in the column list, so it holds whatever the table supplies until
            ' the rekeying UPDATE sets it to 1.
            Str = " INSERT INTO tb_Adjust( Adjust_Index,Adjust_No,Adjust_Date,Adjust_Time,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,Customer_Index,Comment,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,Count_Amount,add_by,add_branch,DocumentType_Index) "
            Str &= " Values "
            Str &= "  ( @Adjust_Index,@Adjust_No,@Adjust_Date,@Adjust_Time,@Ref_No1,@Ref_No2,@Ref_No3,@Ref_No4,@Ref_No5,@Customer_Index,@Comment,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Count_Amount,@add_by,@add_branch,@DocumentType_Index) "
            With SQLServerCommand

                .Parameters.Clear()
                .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = _objHeader.Adjust_Index
                .Parameters.Add("@Adjust_No", SqlDbType.VarChar, 50).Value = _objHeader.Adjust_No
                .Parameters.Add("@Adjust_Date", SqlDbType.SmallDateTime, 4).Value = _objHeader.Adjust_Date
                .Parameters.Add("@Adjust_Time", SqlDbType.NVarChar, 50).Value = _objHeader.Adjust_Time
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objHeader.Customer_Index
                .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No1
                .Parameters.Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No2
                .Parameters.Add("@Ref_No3", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No3
                .Parameters.Add("@Ref_No4", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No4
                .Parameters.Add("@Ref_No5", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No5
                .Parameters.Add("@Comment", SqlDbType.NVarChar, 255).Value = _objHeader.Comment
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1

                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _objHeader.Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _objHeader.Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _objHeader.Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _objHeader.Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _objHeader.Str5

                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _objHeader.Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _objHeader.Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _objHeader.Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _objHeader.Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _objHeader.Flo5

                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                .Parameters.Add("@Count_Amount", SqlDbType.Int, 4).Value = 0

                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _objHeader.DocumentType_Index
            End With
            SetSQLString = Str
            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery

            EXEC_Command()

            Dim _AutoNumber As New Sy_AutoNumber
            ' This fresh Adjust_Index becomes the document's final key. The header and its child
            ' rows, all written above under the provisional key, are moved to it by the three
            ' UPDATEs that follow.
            _NewAdjust_Index = _AutoNumber.getSys_Value("Adjust_Index") : _AutoNumber = Nothing
            ' Rekeys the header from the provisional index to the fresh one. Both bound values
            ' fall back to an empty string when Nothing.
            Str = " UPDATE tb_Adjust SET  "
            Str &= " Adjust_Index=@NewAdjust_Index ,Status=1 "
            Str &= " WHERE Adjust_Index=@Adjust_Index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@NewAdjust_Index", SqlDbType.VarChar, 13).Value = If(_NewAdjust_Index, "")
                .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = If(_objHeader.Adjust_Index, "")
            End With
            SetSQLString = Str
            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery

            EXEC_Command()

            ' Neither this UPDATE nor the next clears the parameters. Both reuse the
            ' @NewAdjust_Index and @Adjust_Index bound for the header, so the three statements
            ' must stay in this order with nothing rebinding in between. Example: with provisional
            ' key P and fresh key N, the header, lines and group rows all move from P to N, each
            ' getting Status 1.
            Str = " UPDATE tb_AdjustItemLocation SET  "
            Str &= " Adjust_Index=@NewAdjust_Index ,Status=1 "
            Str &= " WHERE Adjust_Index=@Adjust_Index"
            SetSQLString = Str
            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery

            EXEC_Command()

            Str = " UPDATE tb_AdjustGroupItemLocation SET  "
            Str &= " Adjust_Index=@NewAdjust_Index ,Status=1 "
            Str &= " WHERE Adjust_Index=@Adjust_Index"
            SetSQLString = Str
            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery

            EXEC_Command()
            ' Commit happens only after all three rekeying updates. A failure at any earlier step
            ' reaches the Catch, which rolls back this transaction's inserts and updates together.
            Trans.Commit()
            Return _NewAdjust_Index
        Catch ex As Exception
            Trans.Rollback()
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Stores pstrUser in the header's Ref_No5 and stamps update_by, update_date and update_branch
    ''' for the header matching pstrAdjust_index. A Nothing argument is bound as an empty string. An
    ''' index matching no row updates nothing and still returns True. This method opens no
    ''' transaction of its own.
    ''' </summary>
    Public Function Update_Use(ByVal pstrUser As String, ByVal pstrAdjust_index As String) As Boolean
        Dim strSQL As String
        Try
            strSQL = ""
            strSQL = "UPDATE tb_Adjust  "
            strSQL = strSQL & " SET Ref_No5 =@Ref_No5,"
            strSQL = strSQL & "update_by=@update_by,"

            strSQL = strSQL & "update_date=getdate(),"

            strSQL = strSQL & "update_branch =@update_branch"
            strSQL = strSQL & " WHERE  Adjust_Index=@Adjust_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Ref_No5", SqlDbType.VarChar, 50).Value = If(pstrUser, "")
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = If(pstrAdjust_index, "")
            End With
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Rewrites an existing adjustment in one transaction. It updates the header fields, deletes
    ''' every line and group row under the header's Adjust_Index, then inserts the current lists
    ''' again. Because the children are deleted and reinserted, each line gets a new
    ''' AdjustItemLocation_Index on every save. Any line data held only in the database, and not in
    ''' the lists passed to the constructor, is gone after the save.
    ''' </summary>
    Private Function UpdateData() As String
        Dim Str As String = ""
        Dim Trans As SqlTransaction
        connectDB()
        Trans = Connection.BeginTransaction
        SQLServerCommand.Transaction = Trans
        Try

            Str = " UPDATE tb_Adjust "
            Str &= " SET  Adjust_No=@Adjust_No,Adjust_Date=@Adjust_Date,Adjust_Time=@Adjust_Time, "
            Str &= " Ref_No1=@Ref_No1,Ref_No2=@Ref_No2,Ref_No3=@Ref_No3,Ref_No4=@Ref_No4,Ref_No5=@Ref_No5, "
            Str &= " Comment=@Comment,Str1=@Str1,Str2=@Str2,Str3=@Str3,Str4=@Str4,Str5=@Str5, "
            Str &= " Flo1=@Flo1,Flo2=@Flo2,Flo3=@Flo3,Flo4=@Flo4,Flo5=@Flo5,Count_Amount=@Count_Amount,update_by=@update_by,update_date=getdate(),update_branch=@update_branch ,DocumentType_Index=@DocumentType_Index"
            Str &= " WHERE Adjust_Index=@Adjust_Index "
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = _objHeader.Adjust_Index
                .Parameters.Add("@Adjust_No", SqlDbType.VarChar, 50).Value = _objHeader.Adjust_No
                .Parameters.Add("@Adjust_Date", SqlDbType.SmallDateTime, 4).Value = _objHeader.Adjust_Date
                .Parameters.Add("@Adjust_Time", SqlDbType.NVarChar, 50).Value = _objHeader.Adjust_Time
                ' Customer_Index is bound but is not in the SET list, so saving through this path
                ' leaves the header's customer as it was.
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objHeader.Customer_Index
                .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No1
                .Parameters.Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No2
                .Parameters.Add("@Ref_No3", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No3
                .Parameters.Add("@Ref_No4", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No4
                .Parameters.Add("@Ref_No5", SqlDbType.VarChar, 50).Value = _objHeader.Ref_No5
                .Parameters.Add("@Comment", SqlDbType.NVarChar, 255).Value = _objHeader.Comment
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1

                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _objHeader.Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _objHeader.Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _objHeader.Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _objHeader.Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _objHeader.Str5

                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _objHeader.Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _objHeader.Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _objHeader.Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _objHeader.Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _objHeader.Flo5

                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID

                ' InsertData always writes 0 for Count_Amount, whereas this update takes the value
                ' from the header object.
                .Parameters.Add("@Count_Amount", SqlDbType.Int, 4).Value = _objHeader.Count_Amount
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _objHeader.DocumentType_Index
            End With
            SetSQLString = Str
            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery

            EXEC_Command()

            ' Both DELETEs run as one batch sharing a single parameter. They remove the children
            ' that the two loops below write again. A Nothing header index is bound as an empty
            ' string.
            Str = " DELETE tb_AdjustItemLocation "
            Str &= " WHERE Adjust_Index=@Adjust_Index"

            Str &= " DELETE tb_AdjustGroupItemLocation "
            Str &= " WHERE Adjust_Index=@Adjust_Index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = If(_objHeader.Adjust_Index, "")
            End With
            SetSQLString = Str
            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery

            ' The delete must run before the reinsert loops. Otherwise the fresh rows would sit
            ' beside the old ones under the same Adjust_Index.
            EXEC_Command()
            For Each _objItemLocation In _objItemCollection
                Str = " insert into tb_AdjustItemLocation (AdjustItemLocation_Index,Adjust_Index,Tag_No,Location_Index,Order_Index,Sku_Index,Lot_No,Plot,ItemStatus_Index,Serial_No,ItemComment,Str1,Str2,Str3,Str4,Str5,Status,Qty_Bal,Weight_Bal,Volume_Bal,Qty_1st_Count,Qty_2nd_Count,Qty_3rd_Count,Weight_1st_Count,Weight_2nd_Count,Weight_3rd_Count,Volume_1st_Count,Volume_2nd_Count,Volume_3rd_Count,Adjust_Qty,Adjust_Weight,Adjust_Volume,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,LocationBalance_Index)"
                Str &= " values (@AdjustItemLocation_Index,@Adjust_Index,@Tag_No,@Location_Index,@Order_Index,@Sku_Index,@Lot_No,@Plot,@ItemStatus_Index,@Serial_No,@ItemComment,@Str1,@Str2,@Str3,@Str4,@Str5,@Status,@Qty_Bal,@Weight_Bal,@Volume_Bal,@Qty_1st_Count,@Qty_2nd_Count,@Qty_3rd_Count,@Weight_1st_Count,@Weight_2nd_Count,@Weight_3rd_Count,@Volume_1st_Count,@Volume_2nd_Count,@Volume_3rd_Count,@Adjust_Qty,@Adjust_Weight,@Adjust_Volume,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@LocationBalance_Index)"
                Dim AT_Line_Running As New Sy_AutoNumber
                _objItemLocation.AdjustItemLocation_Index = AT_Line_Running.getSys_Value("AdjustItemLocation_Index") : AT_Line_Running = Nothing

                Str = Str
                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@AdjustItemLocation_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.AdjustItemLocation_Index
                    .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.Adjust_Index
                    .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = _objItemLocation.Tag_No
                    .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.Location_Index
                    .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.Order_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.Sku_Index
                    .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = _objItemLocation.Lot_No
                    .Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = _objItemLocation.Plot
                    .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.ItemStatus_Index
                    .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = _objItemLocation.Serial_No
                    .Parameters.Add("@ItemComment", SqlDbType.NVarChar, 100).Value = _objItemLocation.ItemComment
                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _objItemLocation.Str1
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _objItemLocation.Str2
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _objItemLocation.Str3
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _objItemLocation.Str4
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _objItemLocation.Str5
                    ' Reinserted lines keep Status -9, because this method has no follow-up UPDATE
                    ' to 1 as InsertData has. Each line is filed under the Adjust_Index stored on
                    ' its own object.
                    .Parameters.Add("@Status", SqlDbType.Int, 4).Value = -9
                    .Parameters.Add("@Qty_Bal", SqlDbType.Float, 8).Value = _objItemLocation.Qty_Bal
                    .Parameters.Add("@Weight_Bal", SqlDbType.Float, 8).Value = _objItemLocation.Weight_Bal
                    .Parameters.Add("@Volume_Bal", SqlDbType.Float, 8).Value = _objItemLocation.Volume_Bal

                    .Parameters.Add("@Qty_1st_Count", SqlDbType.Float, 8).Value = _objItemLocation.Qty_1st_Count
                    .Parameters.Add("@Qty_2nd_Count", SqlDbType.Float, 8).Value = _objItemLocation.Qty_2nd_Count
                    .Parameters.Add("@Qty_3rd_Count", SqlDbType.Float, 8).Value = _objItemLocation.Qty_3rd_Count

                    .Parameters.Add("@Weight_1st_Count", SqlDbType.Float, 8).Value = _objItemLocation.Weight_1st_Count
                    .Parameters.Add("@Weight_2nd_Count", SqlDbType.Float, 8).Value = _objItemLocation.Weight_2nd_Count
                    .Parameters.Add("@Weight_3rd_Count", SqlDbType.Float, 8).Value = _objItemLocation.Weight_3rd_Count

                    .Parameters.Add("@Volume_1st_Count", SqlDbType.Float, 8).Value = _objItemLocation.Volume_1st_Count
                    .Parameters.Add("@Volume_2nd_Count", SqlDbType.Float, 8).Value = _objItemLocation.Volume_2nd_Count
                    .Parameters.Add("@Volume_3rd_Count", SqlDbType.Float, 8).Value = _objItemLocation.Volume_3rd_Count

                    .Parameters.Add("@Adjust_Qty", SqlDbType.Float, 8).Value = _objItemLocation.Adjust_Qty
                    .Parameters.Add("@Adjust_Weight", SqlDbType.Float, 8).Value = _objItemLocation.Adjust_Weight
                    .Parameters.Add("@Adjust_Volume", SqlDbType.Float, 8).Value = _objItemLocation.Adjust_Volume

                    .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _objItemLocation.Flo1
                    .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _objItemLocation.Flo2
                    .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _objItemLocation.Flo3
                    .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _objItemLocation.Flo4
                    .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _objItemLocation.Flo5
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.LocationBalance_Index
                End With
                SetSQLString = Str
                SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery

                connectDB()
                EXEC_Command()
                Str = Nothing
            Next


            ' Here Status is part of the INSERT, so group rows are written with Status 1 directly
            ' instead of through a later rekeying update.
            For Each _objGroupItem In _objGroupItemCollection

                Str = " INSERT INTO tb_AdjustGroupItemLocation(AdjustGroupItemLocation_Index,Adjust_Index,Sku_Index,Location_Index,Qty_Bal,Weight_Bal,Volume_Bal,Qty_1st_Count,Weight_1st_Count,Volume_1st_Count,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch,Status) " & _
                      "      VALUES(@AdjustGroupItemLocation_Index,@Adjust_Index,@Sku_Index,@Location_Index,@Qty_Bal,@Weight_Bal,@Volume_Bal,@Qty_1st_Count,@Weight_1st_Count,@Volume_1st_Count,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,getdate(),@add_branch,@Status)"
                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("AdjustGroupItemLocation_Index", SqlDbType.VarChar, 13).Value = _objGroupItem.AdjustGroupItemLocation_Index
                    .Parameters.Add("Adjust_Index", SqlDbType.VarChar, 13).Value = _objGroupItem.Adjust_Index
                    .Parameters.Add("Sku_Index", SqlDbType.VarChar, 13).Value = _objGroupItem.Sku_Index
                    .Parameters.Add("Location_Index", SqlDbType.VarChar, 13).Value = _objGroupItem.Location_Index
                    .Parameters.Add("Qty_Bal", SqlDbType.Float, 15).Value = _objGroupItem.Qty_Bal
                    .Parameters.Add("Weight_Bal", SqlDbType.Float, 15).Value = _objGroupItem.Weight_Bal
                    .Parameters.Add("Volume_Bal", SqlDbType.Float, 15).Value = _objGroupItem.Volume_Bal
                    .Parameters.Add("Qty_1st_Count", SqlDbType.Float, 15).Value = _objGroupItem.Qty_1st_Count
                    .Parameters.Add("Weight_1st_Count", SqlDbType.Float, 15).Value = _objGroupItem.Weight_1st_Count
                    .Parameters.Add("Volume_1st_Count", SqlDbType.Float, 15).Value = _objGroupItem.Volume_1st_Count
                    .Parameters.Add("Str1", SqlDbType.NVarChar, 100).Value = _objGroupItem.Str1
                    .Parameters.Add("Str2", SqlDbType.NVarChar, 100).Value = _objGroupItem.Str2
                    .Parameters.Add("Str3", SqlDbType.NVarChar, 100).Value = _objGroupItem.Str3
                    .Parameters.Add("Str4", SqlDbType.NVarChar, 100).Value = _objGroupItem.Str4
                    .Parameters.Add("Str5", SqlDbType.NVarChar, 100).Value = _objGroupItem.Str5

                    .Parameters.Add("Flo1", SqlDbType.Float, 15).Value = _objGroupItem.Flo1
                    .Parameters.Add("Flo2", SqlDbType.Float, 15).Value = _objGroupItem.Flo2
                    .Parameters.Add("Flo3", SqlDbType.Float, 15).Value = _objGroupItem.Flo3
                    .Parameters.Add("Flo4", SqlDbType.Float, 15).Value = _objGroupItem.Flo4
                    .Parameters.Add("Flo5", SqlDbType.Float, 15).Value = _objGroupItem.Flo5

                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                End With
                SetSQLString = Str
                SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery

                connectDB()
                EXEC_Command()

            Next

            Trans.Commit()
            ' Returns the existing key. Unlike InsertData, this path generates no new
            ' Adjust_Index.
            Return _objHeader.Adjust_Index
        Catch ex As Exception
            Trans.Rollback()
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Sets Adjust_Qty on one line, found by AdjustItemLocation_Index, and stamps the update
    ''' fields. pQTY is an Integer, so a fractional count has to go through Update_Adjust_Quantity,
    ''' which takes Doubles and also writes weight and volume. Returns True unless an exception is
    ''' rethrown.
    ''' </summary>
    Public Function Update_Adjust_QTY(ByVal pstrAdjustItem_index As String, ByVal pQTY As Integer) As Boolean
        Dim strSQL As String
        Try
            strSQL = ""
            strSQL = "UPDATE tb_AdjustItemLocation  "
            strSQL = strSQL & " SET Adjust_Qty =@Adjust_Qty,"
            strSQL = strSQL & "update_by=@update_by,"

            strSQL = strSQL & "update_date=getdate(),"

            strSQL = strSQL & "update_branch =@update_branch"
            strSQL = strSQL & " WHERE  AdjustItemLocation_Index=@AdjustItemLocation_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Adjust_Qty", SqlDbType.Float, 8).Value = pQTY
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                .Parameters.Add("@AdjustItemLocation_Index", SqlDbType.VarChar, 13).Value = If(pstrAdjustItem_index, "")
            End With
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Sets the header's Status for one Adjust_Index and stamps the update fields. The status
    ''' arrives as a string but is bound to an Int parameter, so it must hold a whole number such as
    ''' "2" for the command to run.
    ''' </summary>
    Public Function Update__Adjust_Status(ByVal pstrAdjust_index As String, ByVal pstrStatus As String) As Boolean
        Dim strSQL As String
        Try
            strSQL = ""
            strSQL = "UPDATE tb_Adjust  "
            strSQL = strSQL & " SET status =@Status,"
            strSQL = strSQL & "update_by=@update_by,"

            strSQL = strSQL & "update_date=getdate(),"

            strSQL = strSQL & "update_branch =@update_branch"
            strSQL = strSQL & " WHERE  Adjust_Index=@Adjust_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = pstrStatus
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = If(pstrAdjust_index, "")
            End With
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Records a count result for one line. It writes the adjusted quantity, weight and volume,
    ''' sets Qty_1st_Count to Count_1st_Total_Qty and Status to 2, then sets the header's Status to
    ''' 2. The Adjust_Qty written here is the value SaveAdjust_Confirm later compares with the
    ''' location balance. The method opens no transaction of its own.
    ''' </summary>
    Public Sub Update_Adjust_Quantity(ByVal AdjustItemLocation_Index As String, ByVal Adjust_Qty As Double, ByVal Adjust_Weight As Double, ByVal Adjust_Volume As Double, ByVal adjust_index As String, ByVal Count_1st_Total_Qty As Double)
        Dim Str, Str1 As String
        Str = ""
        Str1 = ""
        Try
            Str = " UPDATE tb_AdjustItemLocation SET "
            Str &= " Adjust_Qty=@Adjust_Qty,Adjust_Weight=@Adjust_Weight,Adjust_Volume =@Adjust_Volume, "
            Str &= " update_by=@update_by,update_date=getdate(),update_branch=@update_branch,Status=@Status,Qty_1st_Count=@Qty_1st_Count"

            Str &= " WHERE AdjustItemLocation_Index=@AdjustItemLocation_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@AdjustItemLocation_Index", SqlDbType.VarChar, 13).Value = AdjustItemLocation_Index
                .Parameters.Add("@Adjust_Qty", SqlDbType.Float, 8).Value = Adjust_Qty
                .Parameters.Add("@Adjust_Weight", SqlDbType.Float, 8).Value = Adjust_Weight
                .Parameters.Add("@Adjust_Volume", SqlDbType.Float, 8).Value = Adjust_Volume
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                .Parameters.Add("@Qty_1st_Count", SqlDbType.Float, 8).Value = Count_1st_Total_Qty
            End With
            SetSQLString = Str
            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()

            ' The header gets Status 2 as soon as any one of its lines is recorded. adjust_index
            ' must be the header of the line updated above for the two statuses to agree.
            Str1 = " UPDATE tb_Adjust SET "
            Str1 &= " Status=@Status "

            Str1 &= "  WHERE Adjust_Index=@Adjust_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = adjust_index
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2

            End With
            SetSQLString = Str1
            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            Str = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Stores count results on one group row. The adjusted quantity, weight and volume go into the
    ''' Qty_1st_Count, Weight_1st_Count and Volume_1st_Count columns, not into Adjust_* columns, and
    ''' the update fields are stamped. The group row's Status is not changed.
    ''' </summary>
    Public Sub Update_AdjustGroupLocation(ByVal pAdjustGroupItemLocation_Index As String, ByVal pAdjust_Qty As Double, ByVal pAdjust_Weight As Double, ByVal pAdjust_Volume As Double, ByVal padjust_index As String)

        Dim Str, Str1 As String
        Str = ""
        Str1 = ""
        Try
            Str = " UPDATE tb_AdjustGroupItemLocation SET "
            Str &= " Qty_1st_Count=@Qty_1st_Count"
            Str &= ",Weight_1st_Count=@Weight_1st_Count"
            Str &= ",Volume_1st_Count =@Volume_1st_Count"
            Str &= " ,update_by=@update_by,update_date=getdate(),update_branch=@update_branch"

            Str &= " WHERE AdjustGroupItemLocation_Index=@AdjustGroupItemLocation_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@AdjustGroupItemLocation_Index", SqlDbType.VarChar, 13).Value = pAdjustGroupItemLocation_Index
                .Parameters.Add("@Qty_1st_Count", SqlDbType.Float, 8).Value = pAdjust_Qty
                .Parameters.Add("@Weight_1st_Count", SqlDbType.Float, 8).Value = pAdjust_Weight
                .Parameters.Add("@Volume_1st_Count", SqlDbType.Float, 8).Value = pAdjust_Volume
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID

            End With
            SetSQLString = Str
            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            Str = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Adds a single line, outside any transaction opened by this method. A fresh
    ''' AdjustItemLocation_Index is written back into objItemLocation, and add_date comes from the
    ''' server clock. Status and LocationBalance_Index are not in the column list, so unlike lines
    ''' from InsertData the row has no balance link and takes whatever Status the table supplies.
    ''' </summary>
    Public Sub Insert_tb_AdjustItemLocation(ByVal objItemLocation As tb_AdjustItemLocation)
        Dim Str As String
        Try

            Str = " insert into tb_AdjustItemLocation (AdjustItemLocation_Index,Adjust_Index,Tag_No,Location_Index,Order_Index,Sku_Index,Lot_No,Plot,ItemStatus_Index,Serial_No,ItemComment,Str1,Str2,Str3,Str4,Str5,Qty_Bal,Weight_Bal,Volume_Bal,Qty_1st_Count,Qty_2nd_Count,Qty_3rd_Count,Weight_1st_Count,Weight_2nd_Count,Weight_3rd_Count,Volume_1st_Count,Volume_2nd_Count,Volume_3rd_Count,Adjust_Qty,Adjust_Weight,Adjust_Volume,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch) "
            Str &= " values (@AdjustItemLocation_Index,@Adjust_Index,@Tag_No,@Location_Index,@Order_Index,@Sku_Index,@Lot_No,@Plot,@ItemStatus_Index,@Serial_No,@ItemComment,@Str1,@Str2,@Str3,@Str4,@Str5,@Qty_Bal,@Weight_Bal,@Volume_Bal,@Qty_1st_Count,@Qty_2nd_Count,@Qty_3rd_Count,@Weight_1st_Count,@Weight_2nd_Count,@Weight_3rd_Count,@Volume_1st_Count,@Volume_2nd_Count,@Volume_3rd_Count,@Adjust_Qty,@Adjust_Weight,@Adjust_Volume,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,getdate(),@add_branch) "
            Dim AT_Line_Running As New Sy_AutoNumber
            objItemLocation.AdjustItemLocation_Index = AT_Line_Running.getSys_Value("AdjustItemLocation_Index") : AT_Line_Running = Nothing

            Str = Str
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@AdjustItemLocation_Index", SqlDbType.VarChar, 13).Value = objItemLocation.AdjustItemLocation_Index
                .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = objItemLocation.Adjust_Index
                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = objItemLocation.Tag_No
                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = objItemLocation.Location_Index
                .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = objItemLocation.Order_Index
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = objItemLocation.Sku_Index
                .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = objItemLocation.Lot_No
                .Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = objItemLocation.Plot
                .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = objItemLocation.ItemStatus_Index
                .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = objItemLocation.Serial_No
                .Parameters.Add("@ItemComment", SqlDbType.NVarChar, 100).Value = objItemLocation.ItemComment
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = objItemLocation.Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = objItemLocation.Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = objItemLocation.Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = objItemLocation.Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = objItemLocation.Str5
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = -9
                .Parameters.Add("@Qty_Bal", SqlDbType.Float, 8).Value = objItemLocation.Qty_Bal
                .Parameters.Add("@Weight_Bal", SqlDbType.Float, 8).Value = objItemLocation.Weight_Bal
                .Parameters.Add("@Volume_Bal", SqlDbType.Float, 8).Value = objItemLocation.Volume_Bal

                .Parameters.Add("@Qty_1st_Count", SqlDbType.Float, 8).Value = objItemLocation.Qty_1st_Count
                .Parameters.Add("@Qty_2nd_Count", SqlDbType.Float, 8).Value = objItemLocation.Qty_2nd_Count
                .Parameters.Add("@Qty_3rd_Count", SqlDbType.Float, 8).Value = objItemLocation.Qty_3rd_Count

                .Parameters.Add("@Weight_1st_Count", SqlDbType.Float, 8).Value = objItemLocation.Weight_1st_Count
                .Parameters.Add("@Weight_2nd_Count", SqlDbType.Float, 8).Value = objItemLocation.Weight_2nd_Count
                .Parameters.Add("@Weight_3rd_Count", SqlDbType.Float, 8).Value = objItemLocation.Weight_3rd_Count

                .Parameters.Add("@Volume_1st_Count", SqlDbType.Float, 8).Value = objItemLocation.Volume_1st_Count
                .Parameters.Add("@Volume_2nd_Count", SqlDbType.Float, 8).Value = objItemLocation.Volume_2nd_Count
                .Parameters.Add("@Volume_3rd_Count", SqlDbType.Float, 8).Value = objItemLocation.Volume_3rd_Count

                .Parameters.Add("@Adjust_Qty", SqlDbType.Float, 8).Value = objItemLocation.Adjust_Qty
                .Parameters.Add("@Adjust_Weight", SqlDbType.Float, 8).Value = objItemLocation.Adjust_Weight
                .Parameters.Add("@Adjust_Volume", SqlDbType.Float, 8).Value = objItemLocation.Adjust_Volume

                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = objItemLocation.Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = objItemLocation.Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = objItemLocation.Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = objItemLocation.Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = objItemLocation.Flo5
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID

            End With
            SetSQLString = Str
            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery

            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            Str = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Posts a counted adjustment into stock in one transaction. For each line, Adjust_Qty is
    ''' compared with Qty_Bal of the linked tb_LocationBalance row. A lower count reduces the
    ''' balance and the location's Current_Qty and writes an outgoing tb_Transaction row. A higher
    ''' count raises both and writes an incoming row. An equal count writes nothing. All lines and
    ''' the header then get Status 3, and pstrAdjust_Index is returned after commit.
    ''' </summary>
    Public Function SaveAdjust_Confirm(ByVal pstrAdjust_Index As String) As String
        Dim del_str, strSQL As String
        Dim ld, ll, LP As Double
        ' LP, ll and ld are never changed after this point, so every tb_Transaction row written
        ' below gets 0 in its three location-level balance columns.
        LP = 0
        ll = 0
        ld = 0
        Dim Trans As SqlTransaction
        connectDB()
        Trans = Connection.BeginTransaction
        SQLServerCommand.Transaction = Trans
        Try
            ' Lines are read together with their order, customer and header through inner joins. A
            ' line whose Order_Index has no tb_Order row, or whose order has no customer, is
            ' therefore not posted. The Status 3 updates at the end still include it, because they
            ' filter only on Adjust_Index. Location, SKU, product and balance are outer joins, so
            ' missing rows there only produce empty values.
            strSQL = "  SELECT     AIL.AdjustItemLocation_Index, AIL.LocationBalance_Index, AIL.Adjust_Index, AIL.Tag_No, AIL.Location_Index, AIL.Order_Index, AIL.Sku_Index, " & _
                     "         AIL.Lot_No, AIL.Plot, AIL.ItemStatus_Index, AIL.Serial_No, AIL.ItemComment, AIL.Str1, AIL.Str2, AIL.Str3, AIL.Str4, AIL.Str5, AIL.Qty_Bal, AIL.Weight_Bal, " & _
                     "     AIL.Volume_Bal, AIL.Qty_1st_Count, AIL.Qty_2nd_Count, AIL.Qty_3rd_Count, AIL.Weight_1st_Count, AIL.Weight_2nd_Count, AIL.Weight_3rd_Count, " & _
                     "   AIL.Volume_1st_Count, AIL.Volume_2nd_Count, AIL.Volume_3rd_Count, AIL.Adjust_Qty, AIL.Adjust_Weight, AIL.Adjust_Volume, AIL.Flo1, AIL.Flo2, " & _
                     "   AIL.Flo3, AIL.Flo4, AIL.Flo5, O.Customer_Index, O.DocumentType_Index, tb_Adjust.Adjust_No, tb_Adjust.Adjust_Date, O.Order_Date, " & _
                     "   tb_LocationBalance.OrderItem_Index, ms_Product.ProductType_Index, ms_Location.Location_Alias"
            strSQL &= "  FROM         ms_Location RIGHT OUTER JOIN "
            strSQL &= "   tb_AdjustItemLocation AIL INNER JOIN "
            strSQL &= "  tb_Order O ON AIL.Order_Index = O.Order_Index INNER JOIN"
            strSQL &= "  ms_Customer C ON O.Customer_Index = C.Customer_Index INNER JOIN"
            strSQL &= "  tb_Adjust ON tb_Adjust.Adjust_Index = AIL.Adjust_Index ON ms_Location.Location_Index = AIL.Location_Index LEFT OUTER JOIN"
            strSQL &= "  ms_Product RIGHT OUTER JOIN"
            strSQL &= "  ms_SKU ON ms_Product.Product_Index = ms_SKU.Product_Index ON AIL.Sku_Index = ms_SKU.Sku_Index LEFT OUTER JOIN"
            strSQL &= "  tb_LocationBalance  ON AIL.LocationBalance_Index = tb_LocationBalance .LocationBalance_Index"
            strSQL &= "  WHERE AIL.Adjust_Index =@Adjust_Index "
            With SQLServerCommand
                .Connection = Connection
                .Transaction = Trans
                .CommandText = strSQL
                ' A CommandTimeout of 0 lets the query run without a time limit.
                .CommandTimeout = 0
                .Parameters.Clear()
                .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = If(pstrAdjust_Index, "")


            End With
            Me.DataAdapter.SelectCommand = SQLServerCommand
            Me.DataAdapter.SelectCommand.Transaction = Trans
            DS = New DataSet
            ' DS is recreated for each call. "AIL" holds the lines, and "LB" is added to the same
            ' dataset by the first balance lookup inside the loop.
            DataAdapter.Fill(DS, "AIL")
            Dim i As Integer
            ' An adjustment with no joinable lines skips straight to Commit. It makes no stock
            ' changes and no status updates, and still returns the index.
            If DS.Tables("AIL").Rows.Count <> 0 Then
                ''''''''''''''''''''''''''''LOOP'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                For i = 0 To DS.Tables("AIL").Rows.Count - 1
                    Dim pstrStatus, pstrTagNo, pstrLocation_Index, pstrPlot, pstrCustomer_Index, pQty, pWeight, pVolume, pstrSkuIndex, pstrItemStatus_Index, pLocationBalance_Index, pstrAdjust_No As String
                    Dim pCurrent_Qty, pCurrent_Weight, pCurrent_Volume, pAdjust_QTY, pAdjust_Weight, pAdjust_Volume, qty_Bal, pDebit_QTY, pCredit_QTY As Double
                    pstrLocation_Index = DS.Tables("AIL").Rows(i).Item("Location_Index").ToString()
                    pLocationBalance_Index = DS.Tables("AIL").Rows(i).Item("LocationBalance_Index").ToString()
                    pstrCustomer_Index = DS.Tables("AIL").Rows(i).Item("Customer_Index").ToString()
                    pstrPlot = DS.Tables("AIL").Rows(i).Item("Plot").ToString()
                    pstrItemStatus_Index = DS.Tables("AIL").Rows(i).Item("ItemStatus_Index").ToString()
                    pstrSkuIndex = DS.Tables("AIL").Rows(i).Item("Sku_Index").ToString()
                    ' Val of the text form turns a NULL Adjust_Qty into 0. A line that was never
                    ' given a count is therefore treated as counted at zero: against a balance of
                    ' 10 it removes all 10.
                    pAdjust_QTY = Val(DS.Tables("AIL").Rows(i).Item("Adjust_Qty").ToString())
                    pAdjust_Weight = Val(DS.Tables("AIL").Rows(i).Item("Adjust_Weight").ToString())
                    pAdjust_Volume = Val(DS.Tables("AIL").Rows(i).Item("Adjust_Volume").ToString())
                    pstrAdjust_No = DS.Tables("AIL").Rows(i).Item("Adjust_No").ToString()
                    pstrTagNo = DS.Tables("AIL").Rows(i).Item("Tag_No").ToString()


                    ' The balance row has to match the line's tag, location and
                    ' LocationBalance_Index together. If none matches, the line is skipped
                    ' silently with no stock change.
                    strSQL = "   SELECT  * "
                    strSQL &= "   FROM  tb_LocationBalance   "
                    strSQL &= "  WHERE  Tag_No=@Tag_No AND Location_Index =@Location_Index "
                    strSQL &= "  AND  LocationBalance_Index =@LocationBalance_Index"

                    With SQLServerCommand
                        .Connection = Connection
                        .Transaction = Trans
                        .CommandText = strSQL
                        .CommandTimeout = 0
                        .Parameters.Clear()
                        .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = pstrTagNo
                        .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = pstrLocation_Index
                        .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = pLocationBalance_Index


                    End With
                    DataAdapter.SelectCommand = SQLServerCommand
                    DataAdapter.SelectCommand.Transaction = Trans
                    ' Fill appends to "LB" instead of replacing its contents, which is why the
                    ' table is cleared at the end of each pass. Without that, Rows(0) would keep
                    ' pointing at the first line's balance.
                    DataAdapter.Fill(DS, "LB")
                    If DS.Tables("LB").Rows.Count <> 0 Then

                        ' Only Rows(0) is used, and only its Qty_Bal decides which branch runs
                        ' below.
                        pCurrent_Qty = Val(DS.Tables("LB").Rows(0).Item("Qty_Bal").ToString())
                        pCurrent_Weight = Val(DS.Tables("LB").Rows(0).Item("Weight_Bal").ToString())
                        pCurrent_Volume = Val(DS.Tables("LB").Rows(0).Item("Volume_Bal").ToString())

                        ' A count below the balance means the difference is taken out. Example:
                        ' Qty_Bal 10 and Adjust_Qty 7 give qty_Bal 3. The balance becomes 7, the
                        ' location's Current_Qty drops by 3, and a transaction row records Qty_Out
                        ' 3.
                        If pAdjust_QTY < pCurrent_Qty Then
                            qty_Bal = pCurrent_Qty - pAdjust_QTY
                            strSQL = " UPDATE tb_LocationBalance  SET  "
                            ' The amount is joined into the SQL text as a number. The WHERE
                            ' placeholders reuse @Tag_No, @Location_Index and
                            ' @LocationBalance_Index, still bound from the lookup above because
                            ' nothing clears them in between. The two ms_Location updates that
                            ' follow rely on @Location_Index in the same way.
                            strSQL &= " Qty_Bal=Qty_Bal-" & qty_Bal & " "
                            strSQL &= " WHERE  Tag_No=@Tag_No AND Location_Index =@Location_Index AND  LocationBalance_Index =@LocationBalance_Index"
                            '..update  QTY in  LOcationBalance
                            '..update  QTY in  LOcation


                            SetSQLString = strSQL
                            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()

                            strSQL = " UPDATE ms_Location  SET  "
                            strSQL &= " Current_Qty=Current_Qty-" & qty_Bal & ""
                            strSQL &= " WHERE  Location_Index =@Location_Index "

                            SetSQLString = strSQL
                            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()

                            '..update  status in  Location
                            strSQL = "UPDATE ms_Location "
                            ' Space_Used is cleared only once the location's Current_Qty has
                            ' reached zero or less after the decrement. A location that still
                            ' holds stock keeps its flag.
                            strSQL &= " SET Space_Used =0 "
                            strSQL &= " WHERE  Current_Qty <=0 AND Location_Index =@Location_Index "
                            SetSQLString = strSQL
                            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()
                            ' Receives the open connection and transaction, plus the index read
                            ' from the balance row, after that row's quantity has been changed
                            ' above.
                            Dim O_Qty As New WMS_STD_Master_Datalayer.CalculateBalance
                            O_Qty.setQty_Recieve_Package(Connection, Trans, DS.Tables("LB").Rows(0).Item("LocationBalance_Index").ToString())
                            O_Qty = Nothing

                            ' Quantity, weight and volume balances per SKU, per SKU and Plot, and
                            ' per SKU, Plot and item status are fetched from CalculateBalance for
                            ' the line's customer. They are read after the updates above and
                            ' copied into the transaction row.
                            Dim qty_Sku_Bal, qty_PLot_Bal, qty_ItemStatus_Bal, Weight_Sku_Bal, Weight_PLot_Bal, Weight_ItemStatus_Bal, Volume_Sku_Bal, Volume_PLot_Bal, Volume_ItemStatus_Bal As Double
                            qty_Sku_Bal = 0
                            qty_PLot_Bal = 0
                            qty_ItemStatus_Bal = 0
                            Weight_Sku_Bal = 0
                            Weight_PLot_Bal = 0
                            Weight_ItemStatus_Bal = 0
                            Volume_Sku_Bal = 0
                            Volume_PLot_Bal = 0
                            Volume_ItemStatus_Bal = 0
                            Dim O_BAL As New WMS_STD_Master_Datalayer.CalculateBalance

                            qty_Sku_Bal = O_BAL.getQty_Sku_Bal(Connection, Trans, pstrCustomer_Index, pstrSkuIndex)
                            qty_PLot_Bal = O_BAL.getQty_PLot_Bal(Connection, Trans, pstrCustomer_Index, pstrSkuIndex, pstrPlot)
                            qty_ItemStatus_Bal = O_BAL.getQty_ItemStatus_Bal(Connection, Trans, pstrCustomer_Index, pstrSkuIndex, pstrPlot, pstrItemStatus_Index)

                            Weight_Sku_Bal = O_BAL.getWeight_Sku_Bal(Connection, Trans, pstrCustomer_Index, pstrSkuIndex)
                            Weight_PLot_Bal = O_BAL.getWeight_PLot_Bal(Connection, Trans, pstrCustomer_Index, pstrSkuIndex, pstrPlot)
                            Weight_ItemStatus_Bal = O_BAL.getWeight_ItemStatus_Bal(Connection, Trans, pstrCustomer_Index, pstrSkuIndex, pstrPlot, pstrItemStatus_Index)

                            Volume_Sku_Bal = O_BAL.getVolume_Sku_Bal(Connection, Trans, pstrCustomer_Index, pstrSkuIndex)
                            Volume_PLot_Bal = O_BAL.getVolume_PLot_Bal(Connection, Trans, pstrCustomer_Index, pstrSkuIndex, pstrPlot)
                            Volume_ItemStatus_Bal = O_BAL.getVolume_ItemStatus_Bal(Connection, Trans, pstrCustomer_Index, pstrSkuIndex, pstrPlot, pstrItemStatus_Index)
                            O_BAL = Nothing

                            ' Outgoing movement record. Transaction_Id is the Adjust_No, and the
                            ' from and to locations are the same location. Only quantity moves:
                            ' Weight_Out and Volume_Out are fixed at 0 even when the line carries
                            ' an adjusted weight or volume.
                            strSQL = " INSERT INTO tb_Transaction    "
                            strSQL &= " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Out,Weight_Out,Volume_Out,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index ,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal) VALUES "
                            strSQL &= " (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Out,@Weight_Out,@Volume_Out,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal)"
                            With SQLServerCommand
                                .Parameters.Clear()
                                Dim _AutoNumber As New Sy_AutoNumber
                                ' Each transaction row gets its own Transaction_Index from
                                ' Sy_AutoNumber. The parameters were cleared just above, so this
                                ' insert no longer relies on the lookup's bindings.
                                .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = _AutoNumber.getSys_Value("Transaction_Index") : _AutoNumber = Nothing

                                .Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Adjust_No").ToString()
                                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Sku_Index").ToString()
                                .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Lot_No").ToString()
                                .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Location_Index").ToString()
                                .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Location_Index").ToString()
                                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Tag_No").ToString()
                                .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Plot").ToString()
                                .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("ItemStatus_Index").ToString()

                                .Parameters.Add("@Qty_Out", SqlDbType.Float, 8).Value = qty_Bal
                                .Parameters.Add("@Weight_Out", SqlDbType.Float, 8).Value = 0
                                .Parameters.Add("@Volume_Out", SqlDbType.Float, 8).Value = 0
                                .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Serial_No").ToString()
                                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID

                                ' The movement date is the adjustment's Adjust_Date, not the time
                                ' of posting.
                                .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = DS.Tables("AIL").Rows(i).Item("Adjust_Date").ToString()
                                ' Process_Id 4 is the same process number that getAdjustView,
                                ' getProcessStatus and Cancel_AdjustView filter on.
                                .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 4

                                .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = qty_Sku_Bal
                                .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = qty_PLot_Bal
                                .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = qty_ItemStatus_Bal

                                .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = Weight_Sku_Bal
                                .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = Weight_PLot_Bal
                                .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = Weight_ItemStatus_Bal

                                .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = Volume_Sku_Bal
                                .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = Volume_PLot_Bal
                                .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = Volume_ItemStatus_Bal

                                .Parameters.Add("@Qty_Variance", SqlDbType.Float, 8).Value = -qty_Bal
                                .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = ""
                                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Customer_Index").ToString()
                                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("DocumentType_Index").ToString()
                                .Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = DS.Tables("AIL").Rows(i).Item("str1").ToString()
                                .Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = DS.Tables("AIL").Rows(i).Item("str2").ToString()

                                .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Order_Index").ToString()
                                .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = DS.Tables("AIL").Rows(i).Item("Order_Date").ToString()
                                .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("OrderItem_Index").ToString()
                                .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("ProductType_Index").ToString()
                                .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("ItemStatus_Index").ToString()
                                .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Location_Alias").ToString()
                                .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Location_Alias").ToString()
                                .Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = LP
                                .Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = ll
                                .Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = ld
                            End With
                            SetSQLString = strSQL
                            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            connectDB()
                            EXEC_Command()

                        End If

                        ' This is a separate If rather than ElseIf, but both tests use the same
                        ' unchanged values, so at most one branch runs per line. A count above the
                        ' balance adds the surplus. Example: Qty_Bal 4 and Adjust_Qty 9 give
                        ' pDebit_QTY 5. The balance becomes 9, Current_Qty rises by 5 with
                        ' Space_Used set to 1, and a row records Qty_In 5.
                        If pAdjust_QTY > pCurrent_Qty Then
                            pDebit_QTY = pAdjust_QTY - pCurrent_Qty
                            strSQL = " UPDATE tb_LocationBalance  SET  "
                            ' As in the reduce branch, the WHERE placeholders reuse the lookup's
                            ' bindings, because the parameters were not cleared after the SELECT
                            ' for this line.
                            strSQL &= " Qty_Bal=Qty_Bal+" & pDebit_QTY & " "
                            strSQL &= " WHERE  Tag_No=@Tag_No AND Location_Index =@Location_Index AND  LocationBalance_Index =@LocationBalance_Index "

                            SetSQLString = strSQL
                            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()

                            '..update  QTY in  Location
                            strSQL = " UPDATE ms_Location  SET  "
                            strSQL &= " Space_Used=1,Current_Qty=Current_Qty+" & pDebit_QTY & ""
                            strSQL &= " WHERE  Location_Index =@Location_Index "

                            SetSQLString = strSQL
                            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()

                            ' This branch passes pLocationBalance_Index from the line, while the
                            ' reduce branch passes the index read from the balance row. The
                            ' lookup's WHERE guarantees the two are equal.
                            Dim Odebit_Qty As New WMS_STD_Master_Datalayer.CalculateBalance
                            Odebit_Qty.setQty_Recieve_Package(Connection, Trans, pLocationBalance_Index)
                            Odebit_Qty = Nothing
                            Dim dQty_Sku_Bal, dQty_PLot_Bal, dQty_ItemStatus_Bal, dWeight_Sku_Bal, dWeight_PLot_Bal, dWeight_ItemStatus_Bal, dVolume_Sku_Bal, dVolume_PLot_Bal, dVolume_ItemStatus_Bal As Double
                            dQty_Sku_Bal = 0
                            dQty_PLot_Bal = 0
                            dQty_ItemStatus_Bal = 0
                            dWeight_Sku_Bal = 0
                            dWeight_PLot_Bal = 0
                            dWeight_ItemStatus_Bal = 0
                            dVolume_Sku_Bal = 0
                            dVolume_PLot_Bal = 0
                            dVolume_ItemStatus_Bal = 0
                            Dim O_Debit As New WMS_STD_Master_Datalayer.CalculateBalance

                            dQty_Sku_Bal = O_Debit.getQty_Sku_Bal(Connection, Trans, pstrCustomer_Index, pstrSkuIndex)
                            dQty_PLot_Bal = O_Debit.getQty_PLot_Bal(Connection, Trans, pstrCustomer_Index, pstrSkuIndex, pstrPlot)
                            dQty_ItemStatus_Bal = O_Debit.getQty_ItemStatus_Bal(Connection, Trans, pstrCustomer_Index, pstrSkuIndex, pstrPlot, pstrItemStatus_Index)

                            dWeight_Sku_Bal = O_Debit.getWeight_Sku_Bal(Connection, Trans, pstrCustomer_Index, pstrSkuIndex)
                            dWeight_PLot_Bal = O_Debit.getWeight_PLot_Bal(Connection, Trans, pstrCustomer_Index, pstrSkuIndex, pstrPlot)
                            dWeight_ItemStatus_Bal = O_Debit.getWeight_ItemStatus_Bal(Connection, Trans, pstrCustomer_Index, pstrSkuIndex, pstrPlot, pstrItemStatus_Index)

                            dVolume_Sku_Bal = O_Debit.getVolume_Sku_Bal(Connection, Trans, pstrCustomer_Index, pstrSkuIndex)
                            dVolume_PLot_Bal = O_Debit.getVolume_PLot_Bal(Connection, Trans, pstrCustomer_Index, pstrSkuIndex, pstrPlot)
                            dVolume_ItemStatus_Bal = O_Debit.getVolume_ItemStatus_Bal(Connection, Trans, pstrCustomer_Index, pstrSkuIndex, pstrPlot, pstrItemStatus_Index)
                            O_Debit = Nothing

                            ' Incoming movement record, mirroring the outgoing one except that the
                            ' moved quantity goes to Qty_In, with Weight_In and Volume_In fixed at
                            ' 0.
                            strSQL = " INSERT INTO tb_Transaction    "
                            strSQL &= " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_In,Weight_In,Volume_In,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index ,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal) VALUES "
                            strSQL &= " (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_In,@Weight_In,@Volume_In,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal)"
                            With SQLServerCommand
                                .Parameters.Clear()
                                Dim _AutoNumber As New Sy_AutoNumber
                                .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = _AutoNumber.getSys_Value("Transaction_Index") : _AutoNumber = Nothing

                                .Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Adjust_No").ToString()
                                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Sku_Index").ToString()
                                .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Lot_No").ToString()
                                .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Location_Index").ToString()
                                .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Location_Index").ToString()
                                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Tag_No").ToString()
                                .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Plot").ToString()
                                .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("ItemStatus_Index").ToString()

                                .Parameters.Add("@Qty_In", SqlDbType.Float, 8).Value = pDebit_QTY
                                .Parameters.Add("@Weight_In", SqlDbType.Float, 8).Value = 0
                                .Parameters.Add("@Volume_In", SqlDbType.Float, 8).Value = 0
                                .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Serial_No").ToString()
                                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                                .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = DS.Tables("AIL").Rows(i).Item("Adjust_Date").ToString()
                                .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 4

                                .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = dQty_Sku_Bal
                                .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = dQty_PLot_Bal
                                .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = dQty_ItemStatus_Bal

                                .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = dWeight_Sku_Bal
                                .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = dWeight_PLot_Bal
                                .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = dWeight_ItemStatus_Bal

                                .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = dVolume_Sku_Bal
                                .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = dVolume_PLot_Bal
                                .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = dVolume_ItemStatus_Bal

                                .Parameters.Add("@Qty_Variance", SqlDbType.Float, 8).Value = pDebit_QTY
                                .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = "13"
                                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Customer_Index").ToString()
                                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("DocumentType_Index").ToString()
                                .Parameters.Add("@Reference1", SqlDbType.VarChar, 100).Value = DS.Tables("AIL").Rows(i).Item("str1").ToString()
                                .Parameters.Add("@Reference2", SqlDbType.VarChar, 100).Value = DS.Tables("AIL").Rows(i).Item("str2").ToString()

                                .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Order_Index").ToString()
                                .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = DS.Tables("AIL").Rows(i).Item("Order_Date").ToString()
                                .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("OrderItem_Index").ToString()
                                .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("ProductType_Index").ToString()
                                .Parameters.Add("@New_ItemStatus_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("ItemStatus_Index").ToString()
                                .Parameters.Add("@Location_Alias_To", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Location_Alias").ToString()
                                .Parameters.Add("@Location_Alias_From", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Location_Alias").ToString()
                                .Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = LP
                                .Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = ll
                                .Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = ld
                            End With
                            SetSQLString = strSQL
                            SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            connectDB()
                            EXEC_Command()

                        End If
                    End If
                    ' Clearing after each line keeps Rows(0) tied to the next line's own balance.
                    ' The empty table stays in DS for the next Fill.
                    DS.Tables("LB").Clear()
                Next
                ''''''''''''''''''''''''''''''''''''END 

                del_str = "UPDATE tb_AdjustItemLocation  "
                ' Runs once after the loop, and only when at least one line was returned. The
                ' parameter is rebound because the loop left a transaction insert's parameters on
                ' the command.
                del_str &= " SET Status=3 "
                del_str &= " WHERE  Adjust_Index=@Adjust_Index "
                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = If(pstrAdjust_Index, "")
                End With
                SetSQLString = del_str
                SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()

                ' Reuses the @Adjust_Index bound just above. Together with the line update, this
                ' marks the whole adjustment with Status 3 inside the same transaction as the
                ' stock writes.
                del_str = "UPDATE tb_Adjust  "
                del_str &= " SET Status=3 "
                del_str &= " WHERE  Adjust_Index=@Adjust_Index "
                SetSQLString = del_str
                SetCommandType = DBType_SQLServer.enuCommandType.SQlString_Text
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()

            End If
            ' A single commit covers every line. If any line fails, the Catch rolls back this
            ' transaction for the whole adjustment and rethrows.
            Trans.Commit()
            Return pstrAdjust_Index
        Catch ex As Exception
            Trans.Rollback()
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Lists adjustments from VIEW_AdjustView, with the assigned user where one exists, joined
    ''' through tb_AssignJob on plan_Process 4. WhereString is appended verbatim after the
    ''' Process_Id condition, so it must be empty or begin with a connector such as " AND ". Rows
    ''' are ordered by Adjust_No, then Adjust_Date.
    ''' </summary>
    Public Sub getAdjustView(ByVal WhereString As String)
        Dim strSQL As String = ""
        Try

            strSQL = "  SELECT *,se_user.UserName,AssignJob_Index "
            strSQL &= " FROM VIEW_AdjustView Left Join tb_AssignJob AssignJob ON "
            strSQL &= "     AssignJob.DocumentPlan_Index = Adjust_Index and AssignJob.plan_Process=4 Left Join se_user ON"
            strSQL &= "     AssignJob.user_Index = se_user.user_Index"
            ' The left joins keep adjustments that have no job or no user. Those rows get NULL
            ' UserName and AssignJob_Index.
            strSQL &= "     WHERE   VIEW_AdjustView.Process_Id =4 "
            SetSQLString = strSQL & WhereString & " ORDER BY VIEW_AdjustView.Adjust_No,VIEW_AdjustView.Adjust_Date"
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the rows of VIEW_ProcessStatus for Process_Id 4 whose Show flag is 1, in ascending Seq
    ''' order, into DataTable. It takes no filter and reads no instance state.
    ''' </summary>
    Public Sub getProcessStatus()
        Dim strSQL As String = ""
        Try

            strSQL = "  SELECT * "
            strSQL &= " FROM     VIEW_ProcessStatus "
            strSQL &= " WHERE Process_Id= 4  AND Show=1  "
            strSQL &= " ORDER BY Seq ASC "
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads one header together with the customer's title, name and id and the document type's
    ''' description. The customer join is inner, so a header whose Customer_Index matches no
    ''' customer returns no row. The document type join is outer, so a missing type only leaves
    ''' DocumentType empty.
    ''' </summary>
    Public Sub getAdjustHeader(ByVal Adjust_Index As String)
        Dim strSQLMain, strSQLWhere As String : strSQLMain = "" : strSQLWhere = ""
        Try

            strSQLMain = " SELECT tb_Adjust.Adjust_Index, tb_Adjust.Adjust_No, tb_Adjust.Adjust_Date, tb_Adjust.Adjust_Time, tb_Adjust.Ref_No1, tb_Adjust.Ref_No2, tb_Adjust.Ref_No3, "
            strSQLMain &= "       tb_Adjust.Ref_No5, tb_Adjust.Ref_No4,tb_Adjust.Customer_Index,  "
            strSQLMain &= "       tb_Adjust.Status, tb_Adjust.Str1, tb_Adjust.Comment, tb_Adjust.Str2, tb_Adjust.Str3, tb_Adjust.Str4, tb_Adjust.Str5, "
            strSQLMain &= "        tb_Adjust.Flo1, tb_Adjust.Flo2, tb_Adjust.Flo3, tb_Adjust.Flo4, tb_Adjust.Flo5, "
            strSQLMain &= "       tb_Adjust.add_by, ms_Customer.Title, ms_Customer.Customer_Name,tb_Adjust.Count_Amount, ms_Customer.Customer_Id ,"
            strSQLMain &= "       ms_DocumentType.DocumentType_Index,ms_DocumentType.Description as DocumentType"
            strSQLMain &= " FROM  tb_Adjust INNER JOIN "
            strSQLMain &= "       ms_Customer ON tb_Adjust.Customer_Index = ms_Customer.Customer_Index LEFT OUTER JOIN "
            strSQLMain &= "        ms_DocumentType on tb_Adjust.DocumentType_Index = ms_DocumentType.DocumentType_Index "

            strSQLWhere = " WHERE tb_Adjust.Adjust_Index =@Adjust_Index "
            strSQLMain &= strSQLWhere
            ' connectDB has to run before FillByAdjustIndex, which takes the Connection reference
            ' as it stands.
            connectDB()
            FillByAdjustIndex(strSQLMain, Adjust_Index)

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Builds a grouped view of an adjustment's lines. Balances and counts are summed per SKU and
    ''' location, with product, package, customer and product-type labels. Each group carries an
    ''' empty AdjustGroupItemLocation_Index and zero Diff* and Adjust_* columns for the caller to
    ''' fill. The location comes from the balance row, not from the line's own Location_Index.
    ''' </summary>
    Public Sub getAdjustItemDetail_Group(ByVal Adjust_Index As String)
        Dim strSQl As String = ""
        Try
            strSQl &= " SELECT convert(bit,chkSelect) as chkSelect,AdjustGroupItemLocation_Index ='',Sku_Index,Sku_Id,Product_Name_Th,Product_Name_En,Location_Index,Location_Alias,Package_sku,Customer_Name,ProductType_Des"
            strSQl &= " ,sum(Qty_Bal) as Qty_Bal"
            strSQl &= " ,sum(Weight_Bal) as Weight_Bal"
            strSQl &= " ,sum(Volume_Bal) as Volume_Bal"
            strSQl &= " ,sum(Qty_1st_Count) as Qty_1st_Count"
            strSQl &= " ,sum(Qty_2nd_Count) as Qty_2nd_Count"
            strSQl &= " ,sum(Qty_3rd_Count) as Qty_3rd_Count"
            strSQl &= " ,sum(Weight_1st_Count) as Weight_1st_Count"
            strSQl &= " ,sum(Weight_2nd_Count) as Weight_2nd_Count"
            strSQl &= " ,sum(Weight_3rd_Count) as Weight_3rd_Count"
            strSQl &= " ,sum(Volume_1st_Count) as Volume_1st_Count"
            strSQl &= " ,sum(Volume_2nd_Count) as Volume_2nd_Count"
            strSQl &= " ,sum(Volume_3rd_Count) as Volume_3rd_Count"
            ' DiffQty, DiffWeight and DiffVolume are the string '0', while Adjust_Qty,
            ' Adjust_Weight and Adjust_Volume are the integer 0. The resulting columns therefore
            ' differ in type.
            strSQl &= " ,DiffQty = '0'"
            strSQl &= " ,DiffWeight = '0'"
            strSQl &= " ,DiffVolume = '0'"
            strSQl &= " ,Adjust_Qty = 0"
            strSQl &= " ,Adjust_Weight = 0"
            strSQl &= " ,Adjust_Volume = 0"
            strSQl &= " FROM ("

            strSQl &= "SELECT chkSelect=1,AIL.AdjustItemLocation_Index, AIL.Tag_No,LB.Location_Index,L.Location_Alias ,AIL.Order_Index, AIL.Sku_Index,SKU.Sku_Id , AIL.Lot_No, AIL.PLot, "
            strSQl &= "      AIL.ItemStatus_Index, AIL.Serial_No,AIL.Qty_Bal,AIL.Weight_Bal,AIL.Volume_Bal ,"
            strSQl &= "      AIL.Qty_1st_Count,AIL.Qty_2nd_Count,AIL.Qty_3rd_Count,"
            strSQl &= "      AIL.Weight_1st_Count,AIL.Weight_2nd_Count,AIL.Weight_3rd_Count,"
            strSQl &= "      AIL.Volume_1st_Count,AIL.Volume_2nd_Count,AIL.Volume_3rd_Count,"
            strSQl &= "     ITS.Description as ItemStatus_Des , "
            strSQl &= "      O.Order_Date,O.Order_No,  AIL.ItemComment, "
            strSQl &= "      AIL.Str1 AS Reference1, AIL.Str2 AS Reference2, AIL.Str3, AIL.Str4, AIL.Str5,  "
            strSQl &= "      AIL.Flo1, AIL.Flo2, AIL.Flo3, AIL.Flo4, AIL.Flo5, "
            strSQl &= "      C.Title ,C.Customer_Name ,PT.ProductType_Index ,PT.Description as ProductType_Des ,"
            strSQl &= "      P.Product_Name_th,P.Product_Name_en ,SKU.Str1 as SKU_Description ,PCK.Description as Package_sku ,"
            strSQl &= "      OI.IsMfg_Date, OI.Mfg_Date,OI.IsExp_Date,OI.Exp_Date,AIL.LocationBalance_Index "
            strSQl &= "  FROM tb_AdjustItemLocation AIL INNER JOIN "
            ' The balance join matches on Tag_No alone, so every balance row sharing the line's
            ' tag yields its own copy of the line in the sums. Example: a tag with two balance
            ' rows in different locations produces two groups, each with the line's full Qty_Bal.
            ' The inner joins to order item, order, customer, SKU, package, location and product
            ' drop lines that lack any of them.
            strSQl &= "       tb_LocationBalance LB ON AIL.Tag_No=LB.Tag_No INNER JOIN  "
            strSQl &= "       tb_OrderItem OI ON LB.OrderItem_Index =OI.OrderItem_Index INNER JOIN "
            strSQl &= "       tb_Order O ON AIL.Order_Index=O.Order_Index INNER JOIN "
            strSQl &= "       ms_Customer C ON O.Customer_Index=C.Customer_Index INNER JOIN "
            strSQl &= "       ms_SKU SKU ON AIL.Sku_Index=SKU.Sku_Index  INNER JOIN "
            strSQl &= "       ms_Package PCK ON SKU.Package_Index =PCK.Package_Index INNER JOIN "
            strSQl &= "       ms_Location L ON LB.Location_Index=L.Location_Index INNER JOIN "
            strSQl &= "       ms_Product P ON SKU.Product_Index = P.Product_Index  LEFT JOIN "
            strSQl &= "       ms_ProductType PT ON P.ProductType_Index=PT.ProductType_Index LEFT JOIN "
            strSQl &= "       ms_ItemStatus ITS ON AIL.ItemStatus_Index =ITS.ItemStatus_Index  "
            strSQl &= "  WHERE AIL.Adjust_Index =@Adjust_Index "
            strSQl &= "             ) Adjust_Gruop"
            ' Customer_Name and ProductType_Des are part of the grouping, so one SKU at one
            ' location splits into several groups when those labels differ between lines.
            ' chkSelect is always 1 and causes no split.
            strSQl &= " Group by chkSelect,Sku_Index,Sku_Id,Product_Name_Th,Product_Name_En,Location_Index,Location_Alias,Package_sku,Customer_Name,ProductType_Des"
            connectDB()


            FillByAdjustIndex(strSQl, Adjust_Index)
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Reads the group rows already saved for the adjustment instead of recomputing them from
    ''' lines, keeping their stored index, balances, first counts and Status. chkSelect is fixed at
    ''' true, and the Diff* and Adjust_* columns are the same placeholders as in
    ''' getAdjustItemDetail_Group. The outer joins keep group rows whose SKU, location, customer or
    ''' product type is missing.
    ''' </summary>
    Public Sub getAdjustItemDetailEdit_Group(ByVal Adjust_Index As String)
        Dim strSQl As String = ""
        Try
            strSQl &= " SELECT      convert(bit,1)  AS chkSelect, L.Location_Alias, SKU.Sku_Id, C.Title, C.Customer_Name, PT.ProductType_Index, PT.Description AS ProductType_Des, P.Product_Name_th, "
            strSQl &= "             P.Product_Name_en, SKU.Str1 AS SKU_Description, PCK.Description AS Package_sku, L.Location_Index, "
            strSQl &= "             tb_AdjustGroupItemLocation.AdjustGroupItemLocation_Index, tb_Adjust.Adjust_Index, SKU.Sku_Index, tb_AdjustGroupItemLocation.Qty_Bal, "
            strSQl &= "             tb_AdjustGroupItemLocation.Weight_Bal, tb_AdjustGroupItemLocation.Volume_Bal, tb_AdjustGroupItemLocation.Qty_1st_Count, "
            strSQl &= "             tb_AdjustGroupItemLocation.Weight_1st_Count, tb_AdjustGroupItemLocation.Volume_1st_Count, tb_AdjustGroupItemLocation.Status"

            strSQl &= " ,DiffQty = '0'"
            strSQl &= " ,DiffWeight = '0'"
            strSQl &= " ,DiffVolume = '0'"
            strSQl &= " ,Adjust_Qty = 0"
            strSQl &= " ,Adjust_Weight = 0"
            strSQl &= " ,Adjust_Volume = 0"

            strSQl &= " FROM        tb_AdjustGroupItemLocation INNER JOIN"
            strSQl &= "             tb_Adjust ON tb_AdjustGroupItemLocation.Adjust_Index = tb_Adjust.Adjust_Index LEFT OUTER JOIN"
            strSQl &= "             ms_SKU AS SKU INNER JOIN"
            strSQl &= "             ms_Package AS PCK ON SKU.Package_Index = PCK.Package_Index INNER JOIN"
            strSQl &= "             ms_Product AS P ON SKU.Product_Index = P.Product_Index ON tb_AdjustGroupItemLocation.Sku_Index = SKU.Sku_Index LEFT OUTER JOIN"
            strSQl &= "             ms_Location AS L ON tb_AdjustGroupItemLocation.Location_Index = L.Location_Index LEFT OUTER JOIN"
            strSQl &= "             ms_Customer AS C ON tb_Adjust.Customer_Index = C.Customer_Index LEFT OUTER JOIN"
            strSQl &= "             ms_ProductType AS PT ON P.ProductType_Index = PT.ProductType_Index"
            strSQl &= "  WHERE tb_Adjust.Adjust_Index =@Adjust_Index "
            connectDB()
            FillByAdjustIndex(strSQl, Adjust_Index)
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Loads every row of VIEW_SHARP_Adjust_Detail for one adjustment into DataTable, ordered by
    ''' Location_Alias.
    ''' </summary>
    Public Sub getAdjustItemDetail(ByVal Adjust_Index As String)
        Dim Str As String = ""
        Dim LocationFilter As String
        LocationFilter = ""
        Try

            Str = " SELECT  *  "
            Str &= " FROM VIEW_SHARP_Adjust_Detail "
            Str &= " WHERE Adjust_Index=@Adjust_Index"
            Str &= LocationFilter
            Str &= " ORDER BY Location_Alias "
            connectDB()
            FillByAdjustIndex(Str, Adjust_Index)

        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Cancels an adjustment in one transaction by setting Status -1 on the header and on its
    ''' lines. Group rows in tb_AdjustGroupItemLocation, and any stock already posted by
    ''' SaveAdjust_Confirm, are not touched. The UPDATEs run through ExecuteNonQuery directly
    ''' instead of the EXEC_Command sequence, and the method returns True after commit.
    ''' </summary>
    Public Function Cancel_AdjustView(ByVal Adjust_Index As String) As Boolean
        Dim Str As String = ""
        Dim Trans As SqlTransaction
        connectDB()
        Trans = Connection.BeginTransaction
        SQLServerCommand.Transaction = Trans
        Try
            Str = "  SELECT       tb_Adjust.Adjust_Index, tb_Adjust.Adjust_No, tb_Adjust.Adjust_Date, tb_Adjust.Ref_No1, tb_Adjust.add_by,"
            Str &= "              ms_Customer.Customer_Index, ms_Customer.Customer_Id, ms_Customer.Title, ms_Customer.Customer_Name, "
            Str &= "               ms_ProcessStatus.Status, ms_ProcessStatus.Description as StatusDescription "
            Str &= " FROM         tb_Adjust INNER JOIN "
            Str &= "               ms_customer ON tb_Adjust.Customer_Index = ms_Customer.Customer_Index INNER JOIN "
            Str &= "                 ms_ProcessStatus ON tb_Adjust.Status = ms_ProcessStatus.Status "
            Str &= "  WHERE        ms_ProcessStatus.Process_Id =4 and tb_Adjust.Adjust_Index =@Adjust_Index"
            With SQLServerCommand
                .Connection = Connection
                .Transaction = Trans
                .CommandText = Str
                .CommandTimeout = 0
                .Parameters.Clear()
                ' Both UPDATEs below filter on this binding, since neither one clears or rebinds
                ' the parameters.
                .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = If(Adjust_Index, "")
            End With
            ' The current status is not checked first, so an adjustment already confirmed with
            ' Status 3 is set to -1 as well.
            Str = "UPDATE tb_Adjust "
            Str &= " SET status =-1 "
            Str &= " WHERE Adjust_Index =@Adjust_Index"
            With SQLServerCommand
                .CommandText = Str
                .ExecuteNonQuery()
            End With

            Str = "UPDATE tb_AdjustItemLocation "
            Str &= " SET status =-1 "
            Str &= " WHERE Adjust_Index =@Adjust_Index"
            With SQLServerCommand
                .CommandText = Str
                .ExecuteNonQuery()
            End With

            Trans.Commit()
            Return True
        Catch ex As Exception
            Trans.Rollback()
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    Private Sub FillByAdjustIndex(ByVal strSQL As String, ByVal Adjust_Index As String)
        With SQLServerCommand
            .Connection = Connection
            .CommandText = strSQL
            .CommandType = CommandType.Text
            .Parameters.Clear()
            .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = If(Adjust_Index, "")
        End With
        DataAdapter.SelectCommand = SQLServerCommand
        _dataTable = New DataTable
        DataAdapter.Fill(_dataTable)
    End Sub

End Class
