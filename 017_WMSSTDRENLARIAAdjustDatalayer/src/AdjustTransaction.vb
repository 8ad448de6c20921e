' Saves, changes the status of, posts and reads stock adjustment documents, each one tb_Adjust
' header plus tb_AdjustItemLocation rows tied to a tag, location and location balance. A caller
' picks ADDNEW or UPDATE in the constructor along with the header and item list, then SaveData
' writes them in one SQL transaction, re-keying a new document only after all its rows exist.
' Other calls write status codes directly (2, -9, -1 or a caller's value), and SaveAdjust_Confirm
' posts each item's gap between Adjust_Qty and the stored Qty_Bal into tb_LocationBalance,
' ms_Location and tb_Transaction, then sets 3. Query results land in DataTable, and all statements
' share one command object.
Imports System
Imports WMS_STD_Formula
Imports System.Data.OleDb
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Master_Datalayer
''' <summary>
''' All SQL here runs through Connection, SQLServerCommand, DataAdapter and the SetSQLString,
''' SetCommandType, SetEXEC_TYPE, EXEC_Command and EXEC_DataAdapter members, which this class uses
''' without declaring. The command's parameter list is shared between statements, which is why every
''' parameterized statement below starts with Parameters.Clear().
''' </summary>
Public Class AdjustTransaction
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "STRUCTURE"

    ''' <summary>
    ''' Holds the result of the most recent get method; each such call replaces it, so read
    ''' DataTable right after the call whose rows you need.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String

    ''' <summary>
    ''' The only way to see rows from getAdjustView, getProcessStatus, getAdjustHeader and
    ''' getAdjustItemDetail, since those are Subs that return nothing.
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

#End Region

#Region "PROPERTY"

    ''' <summary>
    ''' Default numbering gives ADDNEW 0, UPDATE 1, DELETE 2, SEARCH 3, NULL 4 and CONFIRM_ADJUST 5;
    ''' SaveData acts only on ADDNEW and UPDATE.
    ''' </summary>
    Enum enuOperation_Type

        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        CONFIRM_ADJUST
        ''' <summary>
        ''' Shares the value 3 with SEARCH, so any comparison against SEARCH also matches dml_sql
        ''' and the reverse.
        ''' </summary>
        dml_sql = SEARCH
    End Enum
    ''' <summary>
    ''' Set once by a constructor and read only by SaveData to choose between InsertData and
    ''' UpdateData.
    ''' </summary>
    Private objStatus As enuOperation_Type

    Private _NewAdjustView_Index As String
    Public Property NewAdjustView_Index() As String
        Get
            Return _NewAdjustView_Index
        End Get
        Set(ByVal value As String)
            _NewAdjustView_Index = value
        End Set
    End Property

#End Region

#Region "DECLARE CLASS"

    ''' <summary>
    ''' Suits callers that only use the status, get, delete or cancel methods; the header stays a
    ''' blank tb_Adjust and the item list stays Nothing.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Value As String)
        objStatus = Operation_Type
    End Sub

#End Region

#Region "METHOD"

    ''' <summary>
    ''' Header being saved. InsertData and UpdateData may write a generated Adjust_No back into it,
    ''' and its Adjust_Index is the key every header and item statement matches on.
    ''' </summary>
    Private _objHeader As New tb_Adjust
    ''' <summary>
    ''' Item rows for SaveData. InsertData and UpdateData loop over it with For Each, which throws
    ''' on Nothing, so a save needs the three-argument constructor; the throw happens inside the
    ''' Try, so the transaction is rolled back.
    ''' </summary>
    Private _objItemCollection As List(Of tb_AdjustItemLocation)
    ''' <summary>
    ''' Reused as the For Each loop variable in both save methods, so after a save it refers to the
    ''' last item processed and that item carries its newly assigned AdjustItemLocation_Index.
    ''' </summary>
    Private _objItemLocation As New tb_AdjustItemLocation

    ''' <summary>
    ''' Leaves the item list Nothing, so SaveData called on this instance fails at the item loop and
    ''' rolls back.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objHeader As tb_Adjust)
        objStatus = Operation_Type
        _objHeader = objHeader

    End Sub
    ''' <summary>
    ''' The constructor a save needs. The list is stored, not copied, so item objects the caller
    ''' passes in get their AdjustItemLocation_Index overwritten by the save.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objHeader As tb_Adjust, ByVal objItemCollection As List(Of tb_AdjustItemLocation))
        objStatus = Operation_Type
        _objHeader = objHeader
        _objItemCollection = objItemCollection
    End Sub
    Private _NewAdjust_Index As String
    Private Property NewAdjust_Index() As String
        Get
            Return _NewAdjust_Index
        End Get
        Set(ByVal value As String)
            _NewAdjust_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the adjust index the save produced: a freshly generated one for ADDNEW, the header's
    ''' existing Adjust_Index for UPDATE. Returns an empty string for any other operation type or
    ''' when the inner method yields an empty string. Exceptions from the inner methods reach the
    ''' caller after those methods have rolled back.
    ''' </summary>
    Public Function SaveData() As String
        Try

            ' DELETE, SEARCH, NULL and CONFIRM_ADJUST have no case here and fall through to the
            ' empty string at the end.
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    _NewAdjust_Index = InsertData()
                    If _NewAdjust_Index <> "" Then
                        Return _NewAdjust_Index
                    Else
                        Return ""
                    End If
                Case enuOperation_Type.UPDATE
                    _NewAdjust_Index = UpdateData()
                    If _NewAdjust_Index <> "" Then
                        Return _NewAdjust_Index
                    Else
                        Return ""
                    End If
            End Select
        Catch ex As Exception
            Throw ex
        End Try
        ' Reached only when objStatus matched neither case above.
        Return ""
    End Function

    ''' <summary>
    ''' Writes a new document in a fixed order inside one transaction: items first, then the header,
    ''' then the header renamed to a new Adjust_Index, then every item carrying the old index
    ''' renamed to match. Commits and returns the new index; any failure rolls all of it back and
    ''' rethrows.
    ''' </summary>
    Private Function InsertData() As String

        Dim rc As String = ""
        connectDB()
        ' The command is attached to this transaction, so every EXEC_Command below is part of it
        ' and is undone together by the Rollback in the Catch.
        Dim SQLServerTransaction As SqlTransaction = Connection.BeginTransaction()
        SQLServerCommand.Transaction = SQLServerTransaction
        Try

            ' A blank or all-space Adjust_No gets a generated number from Sy_DocumentNumber,
            ' passing the document type, an empty string and the adjust date. A number the caller
            ' already filled in is kept.
            If Trim(_objHeader.Adjust_No) = "" Then
                Dim clsDocument As New Sy_DocumentNumber
                _objHeader.Adjust_No = clsDocument.Auto_DocumentType_Number(_objHeader.DocumentType_Index, "", _objHeader.Adjust_Date)
                clsDocument = Nothing
            End If
            ' An empty list inserts no items; the header is still inserted and renamed.
            For Each _objItemLocation In _objItemCollection
                rc = " insert into tb_AdjustItemLocation (AdjustItemLocation_Index,Adjust_Index,Tag_No,Location_Index,Order_Index,Sku_Index,Lot_No,Plot,ItemStatus_Index,Serial_No,ItemComment,Str1,Str2,Str3,Str4,Str5,Status,Qty_Bal,Weight_Bal,Volume_Bal,Qty_1st_Count,Qty_2nd_Count,Qty_3rd_Count,Weight_1st_Count,Weight_2nd_Count,Weight_3rd_Count,Volume_1st_Count,Volume_2nd_Count,Volume_3rd_Count,Adjust_Qty,Adjust_Weight,Adjust_Volume,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,LocationBalance_Index,Mfg_date,Exp_Date,Seq)"
                rc += " values (@AdjustItemLocation_Index,@Adjust_Index,@Tag_No,@Location_Index,@Order_Index,@Sku_Index,@Lot_No,@Plot,@ItemStatus_Index,@Serial_No,@ItemComment,@Str1,@Str2,@Str3,@Str4,@Str5,@Status,@Qty_Bal,@Weight_Bal,@Volume_Bal,@Qty_1st_Count,@Qty_2nd_Count,@Qty_3rd_Count,@Weight_1st_Count,@Weight_2nd_Count,@Weight_3rd_Count,@Volume_1st_Count,@Volume_2nd_Count,@Volume_3rd_Count,@Adjust_Qty,@Adjust_Weight,@Adjust_Volume,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@LocationBalance_Index,@Mfg_date,@Exp_Date,@Seq)"

                ' Auto Gen Code

                Dim cls1 As New Sy_AutoNumber
                ' Each item gets its own key from Sy_AutoNumber before its insert, and the key is
                ' written into the item object, not only into the parameter.
                _objItemLocation.AdjustItemLocation_Index = cls1.getSys_Value("AdjustItemLocation_Index")
                cls1 = Nothing
                With SQLServerCommand

                    .Parameters.Clear()
                    .Parameters.Add("@AdjustItemLocation_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.AdjustItemLocation_Index
                    ' The item's own Adjust_Index is stored, not the header's. The rename at the
                    ' end only reaches items whose Adjust_Index equals _objHeader.Adjust_Index, so
                    ' callers must give every item the header's current index.
                    .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.Adjust_Index
                    .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = _objItemLocation.Tag_No
                    .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.Location_Index
                    .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.Order_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.Sku_Index
                    .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = _objItemLocation.Lot_No
                    .Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = _objItemLocation.Plot
                    .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.ItemStatus_Index
                    .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = _objItemLocation.Serial_No
                    .Parameters.Add("@ItemComment", SqlDbType.NVarChar, 510).Value = _objItemLocation.ItemComment
                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = _objItemLocation.Str1
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = _objItemLocation.Str2
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = _objItemLocation.Str3
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = _objItemLocation.Str4
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = _objItemLocation.Str5
                    ' Items start with Status 1, the same value the rename step at the end writes
                    ' again.
                    .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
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
                    ' The audit user and branch come from WV_UserName and WV_Branch_ID, not from
                    ' the item object.
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.LocationBalance_Index
                    .Parameters.Add("@Mfg_Date", SqlDbType.SmallDateTime, 4).Value = _objItemLocation.Mfg_date
                    .Parameters.Add("@Exp_Date", SqlDbType.SmallDateTime, 4).Value = _objItemLocation.Exp_date
                    .Parameters.Add("@Seq", SqlDbType.Int, 4).Value = _objItemLocation.Seq
                End With

                ' The SQL text, command type and execution mode are set before each EXEC_Command
                ' because all three are shared with every other statement in this class.
                SetSQLString = rc
                SetCommandType = DBType_SQLServer.enuCommandType.TEXT
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()
                rc = Nothing
            Next


            ' The header row goes in under the caller's Adjust_Index, and that value is used again
            ' below to find this row and its items for renaming.
            rc = " INSERT INTO tb_Adjust( Adjust_Index,Adjust_No,Adjust_Date,Adjust_Time,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,Customer_Index,Comment,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,Count_Amount,add_by,add_branch,DocumentType_Index) "
            rc += " Values "
            rc += "  ( @Adjust_Index,@Adjust_No,@Adjust_Date,@Adjust_Time,@Ref_No1,@Ref_No2,@Ref_No3,@Ref_No4,@Ref_No5,@Customer_Index,@Comment,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Count_Amount,@add_by,@add_branch,@DocumentType_Index) "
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
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = _objHeader.Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = _objHeader.Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = _objHeader.Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = _objHeader.Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = _objHeader.Str5
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _objHeader.Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _objHeader.Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _objHeader.Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _objHeader.Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _objHeader.Flo5
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                ' A new document starts with Count_Amount 0; UpdateData writes the caller's value
                ' plus one on each later save.
                .Parameters.Add("@Count_Amount", SqlDbType.Int, 4).Value = 0
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _objHeader.DocumentType_Index
            End With
            SetSQLString = rc
            SetCommandType = DBType_SQLServer.enuCommandType.TEXT
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()
            Dim cls As New Sy_AutoNumber
            ' The permanent index comes from Sy_AutoNumber under the key "Adjust_Index", the value
            ' SaveData hands back to the caller.
            _NewAdjust_Index = cls.getSys_Value("Adjust_Index")
            cls = Nothing
            ' Renames the header row from the caller's index to the generated one and sets Status
            ' 1. For example, a row inserted under a caller-chosen temporary index ends up under
            ' the generated value.
            rc = " UPDATE tb_Adjust SET  "
            rc += " Adjust_Index=@NewAdjust_Index ,Status=1 "
            rc += " WHERE Adjust_Index=@Adjust_Index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@NewAdjust_Index", SqlDbType.VarChar, 13).Value = _NewAdjust_Index
                .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = _objHeader.Adjust_Index
            End With
            SetSQLString = rc
            SetCommandType = DBType_SQLServer.enuCommandType.TEXT
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()
            'Check Update ALL
            rc = " UPDATE tb_AdjustItemLocation SET  "
            rc += " Adjust_Index=@NewAdjust_Index ,Status=1 "
            rc += " WHERE Adjust_Index=@Adjust_Index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@NewAdjust_Index", SqlDbType.VarChar, 13).Value = _NewAdjust_Index
                .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = _objHeader.Adjust_Index
            End With
            SetSQLString = rc
            SetCommandType = DBType_SQLServer.enuCommandType.TEXT
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()
            ' Nothing is visible to other connections until this point; the connection itself is
            ' closed in the Finally.
            SQLServerTransaction.Commit()
            Return _NewAdjust_Index
        Catch ex As Exception
            ' Undoes the item inserts, the header insert and both renames together before the
            ' exception is rethrown.
            SQLServerTransaction.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Rewrites an existing document inside one transaction and returns the header's unchanged
    ''' Adjust_Index. With header Status 1, every item row is deleted and reinserted under fresh
    ''' keys. With any other status, each item row is updated in place by its
    ''' AdjustItemLocation_Index.
    ''' </summary>
    Private Function UpdateData() As String
        Dim rc As String = ""
        connectDB()
        Dim SQLServerTransaction As SqlTransaction = Connection.BeginTransaction()
        SQLServerCommand.Transaction = SQLServerTransaction
        Try
            ' Same numbering rule as InsertData: a blank Adjust_No is replaced by a generated
            ' number and written back into the header object.
            If Trim(_objHeader.Adjust_No) = "" Then
                Dim cls As New Sy_DocumentNumber
                _objHeader.Adjust_No = cls.Auto_DocumentType_Number(_objHeader.DocumentType_Index, "", _objHeader.Adjust_Date)
                cls = Nothing
            End If
            ' Customer_Index is not among the columns set here, so a saved document keeps its
            ' original customer even though the parameter is bound below.
            rc = " UPDATE tb_Adjust "
            rc += " SET  Adjust_No=@Adjust_No,Adjust_Date=@Adjust_Date,Adjust_Time=@Adjust_Time, "
            rc += " Ref_No1=@Ref_No1,Ref_No2=@Ref_No2,Ref_No3=@Ref_No3,Ref_No4=@Ref_No4,Ref_No5=@Ref_No5, "
            rc += " Comment=@Comment,Str1=@Str1,Str2=@Str2,Str3=@Str3,Str4=@Str4,Str5=@Str5, "
            rc += " Flo1=@Flo1,Flo2=@Flo2,Flo3=@Flo3,Flo4=@Flo4,Flo5=@Flo5,Count_Amount=@Count_Amount,update_by=@update_by,update_date=getdate(),update_branch=@update_branch ,DocumentType_Index=@DocumentType_Index"
            rc += " WHERE Adjust_Index=@Adjust_Index "
            With SQLServerCommand

                .Parameters.Clear()
                .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = _objHeader.Adjust_Index
                .Parameters.Add("@Adjust_No", SqlDbType.VarChar, 50).Value = _objHeader.Adjust_No
                .Parameters.Add("@Adjust_Date", SqlDbType.SmallDateTime, 4).Value = _objHeader.Adjust_Date
                .Parameters.Add("@Adjust_Time", SqlDbType.NVarChar, 50).Value = _objHeader.Adjust_Time
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objHeader.Customer_Index
                .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 100).Value = _objHeader.Ref_No1
                .Parameters.Add("@Ref_No2", SqlDbType.VarChar, 100).Value = _objHeader.Ref_No2
                .Parameters.Add("@Ref_No3", SqlDbType.VarChar, 100).Value = _objHeader.Ref_No3
                .Parameters.Add("@Ref_No4", SqlDbType.VarChar, 100).Value = _objHeader.Ref_No4
                .Parameters.Add("@Ref_No5", SqlDbType.VarChar, 100).Value = _objHeader.Ref_No5
                .Parameters.Add("@Comment", SqlDbType.NVarChar, 510).Value = _objHeader.Comment
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = _objHeader.Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = _objHeader.Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = _objHeader.Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = _objHeader.Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = _objHeader.Str5
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _objHeader.Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _objHeader.Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _objHeader.Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _objHeader.Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _objHeader.Flo5
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                ' Writes the in-memory Count_Amount plus one without changing the object. A header
                ' loaded with Count_Amount 2 writes 3, and saving the same object again without
                ' reloading writes 3 again.
                .Parameters.Add("@Count_Amount", SqlDbType.Int, 4).Value = _objHeader.Count_Amount + 1
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _objHeader.DocumentType_Index

            End With
            SetSQLString = rc
            SetCommandType = DBType_SQLServer.enuCommandType.TEXT
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()
            ' The branch depends on the Status held in the caller's header object, not on a value
            ' re-read from the database. Status 1 means the item set is replaced wholesale, so
            ' items removed by the caller disappear from the table.
            If _objHeader.Status = 1 Then
                'Delete รายการ Item 
                rc = "DELETE tb_AdjustItemLocation "
                rc += " WHERE Adjust_Index =@Adjust_Index"

                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = _objHeader.Adjust_Index

                End With
                SetSQLString = rc
                SetCommandType = DBType_SQLServer.enuCommandType.TEXT
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()
            End If
            ' The same loop serves both branches: only the SQL text and, for inserts, a fresh item
            ' key differ between them.
            For Each _objItemLocation In _objItemCollection
                If _objHeader.Status = 1 Then
                    rc = " insert into tb_AdjustItemLocation (AdjustItemLocation_Index,Adjust_Index,Tag_No,Location_Index,Order_Index,Sku_Index,Lot_No,Plot,ItemStatus_Index,Serial_No,ItemComment,Str1,Str2,Str3,Str4,Str5,Status,Qty_Bal,Weight_Bal,Volume_Bal,Qty_1st_Count,Qty_2nd_Count,Qty_3rd_Count,Weight_1st_Count,Weight_2nd_Count,Weight_3rd_Count,Volume_1st_Count,Volume_2nd_Count,Volume_3rd_Count,Adjust_Qty,Adjust_Weight,Adjust_Volume,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,LocationBalance_Index,Mfg_date,Exp_Date,Seq)"
                    rc += " values (@AdjustItemLocation_Index,@Adjust_Index,@Tag_No,@Location_Index,@Order_Index,@Sku_Index,@Lot_No,@Plot,@ItemStatus_Index,@Serial_No,@ItemComment,@Str1,@Str2,@Str3,@Str4,@Str5,1,@Qty_Bal,@Weight_Bal,@Volume_Bal,@Qty_1st_Count,@Qty_2nd_Count,@Qty_3rd_Count,@Weight_1st_Count,@Weight_2nd_Count,@Weight_3rd_Count,@Volume_1st_Count,@Volume_2nd_Count,@Volume_3rd_Count,@Adjust_Qty,@Adjust_Weight,@Adjust_Volume,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@LocationBalance_Index,@Mfg_date,@Exp_Date,@Seq)"

                    ' Auto Gen Code
                    Dim cls1 As New Sy_AutoNumber
                    ' A reinserted item gets a new key, so any AdjustItemLocation_Index the caller
                    ' held for it is replaced in the item object.
                    _objItemLocation.AdjustItemLocation_Index = cls1.getSys_Value("AdjustItemLocation_Index")
                    cls1 = Nothing
                Else

                    ' In-place path: each item is matched by its own AdjustItemLocation_Index, so
                    ' items with no existing row update nothing and new items are not added on
                    ' this path.
                    rc = " UPDATE tb_AdjustItemLocation "
                    rc += " SET "
                    rc += " Adjust_Index=@Adjust_Index,Tag_No=@Tag_No,Location_Index=@Location_Index, "
                    rc += " Order_Index=@Order_Index,Sku_Index=@Sku_Index,Lot_No=@Lot_No,Plot=@Plot,ItemStatus_Index=@ItemStatus_Index,"
                    rc += " Serial_No=@Serial_No,ItemComment=@ItemComment,Str1=@Str1,Str2=@Str2,Str3=@Str3,Str4=@Str4,Str5=@Str5, "
                    rc += " Qty_Bal=@Qty_Bal,Weight_Bal=@Weight_Bal,Volume_Bal=@Volume_Bal, "
                    rc += " Qty_1st_Count=@Qty_1st_Count,Qty_2nd_Count=@Qty_2nd_Count,Qty_3rd_Count=@Qty_3rd_Count, "
                    rc += " Weight_1st_Count=@Weight_1st_Count,Weight_2nd_Count=@Weight_2nd_Count,Weight_3rd_Count=@Weight_3rd_Count, "
                    rc += " Volume_1st_Count=@Volume_1st_Count,Volume_2nd_Count=@Volume_2nd_Count,Volume_3rd_Count=@Volume_3rd_Count, "
                    rc += " Adjust_Qty=@Adjust_Qty,Adjust_Weight=@Adjust_Weight,Adjust_Volume=@Adjust_Volume,"
                    rc += " Flo1=@Flo1,Flo2=@Flo2,Flo3=@Flo3,Flo4=@Flo4,Flo5=@Flo5,LocationBalance_Index=@LocationBalance_Index"
                    rc += " ,Mfg_Date=@Mfg_Date,Exp_Date=@Exp_Date"
                    rc += " ,Update_By=@Update_By,Update_branch=@Update_branch,Update_Date=getdate(),Seq=@Seq"
                    rc += " WHERE AdjustItemLocation_Index =@AdjustItemLocation_Index"


                End If
                ' One parameter set feeds both the insert and the update, which is why it carries
                ' add_by/add_branch as well as Update_by/Update_branch.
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
                    .Parameters.Add("@ItemComment", SqlDbType.NVarChar, 510).Value = _objItemLocation.ItemComment
                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = _objItemLocation.Str1
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = _objItemLocation.Str2
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = _objItemLocation.Str3
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = _objItemLocation.Str4
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = _objItemLocation.Str5
                    .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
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
                    ' Bound for the update path. Both audit pairs take the same user and branch,
                    ' so whichever statement runs records the current user.
                    .Parameters.Add("@Update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Parameters.Add("@Update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = _objItemLocation.LocationBalance_Index
                    .Parameters.Add("@Mfg_Date", SqlDbType.SmallDateTime, 4).Value = _objItemLocation.Mfg_date
                    .Parameters.Add("@Exp_Date", SqlDbType.SmallDateTime, 4).Value = _objItemLocation.Exp_date
                    .Parameters.Add("@Seq", SqlDbType.Int, 4).Value = _objItemLocation.Seq
                End With

                SetSQLString = rc
                SetCommandType = DBType_SQLServer.enuCommandType.TEXT
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()
                rc = Nothing
            Next
            SQLServerTransaction.Commit()
            ' UpdateData never changes Adjust_Index, so SaveData returns the key the caller
            ' already had.
            Return _objHeader.Adjust_Index
        Catch ex As Exception
            SQLServerTransaction.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Stores pstrUser in the header's Ref_No5 and refreshes the update audit columns for one
    ''' document. Runs outside any transaction and returns True on success; errors are rethrown
    ''' after the connection is closed.
    ''' </summary>
    Function Update_Use(ByVal pstrUser As String, ByVal pstrAdjust_index As String) As Boolean
        Try
            Dim strSql As String = ""
            strSql = "UPDATE tb_Adjust  "
            ' The values are placed into the SQL text with each single quote doubled, so a user
            ' name such as O'Neil is sent as 'O''Neil' and stays one string literal.
            strSql = strSql & " SET Ref_No5 ='" & Replace(pstrUser, "'", "''") & "',"
            strSql = strSql & "update_by='" & Replace(WV_UserName, "'", "''") & "',"
            strSql = strSql & "update_date=getdate(),"
            strSql = strSql & "update_branch ='" & WV_Branch_ID & "'"
            strSql = strSql & " WHERE  Adjust_Index='" & Replace(pstrAdjust_index, "'", "''") & "' "
            SetSQLString = strSql
            connectDB()
            ' An UPDATE is run through the data-adapter path here; the Boolean result reflects
            ' only that no exception was raised, not how many rows changed.
            Me.EXEC_DataAdapter()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Records a count for one item row: Adjust_Qty and Qty_1st_Count as given, status -9 and fresh
    ''' update audit columns. Both quantities are Integers, so fractional counts cannot pass through
    ''' this method.
    ''' </summary>
    Function Update_Adjust_QTY(ByVal pstrAdjustItem_index As String, ByVal pQty_1st_Count As Integer, ByVal pQTY As Integer) As Boolean
        Try
            Dim strSql As String = ""
            strSql = "UPDATE tb_AdjustItemLocation  "
            strSql = strSql & " SET Adjust_Qty =" & pQTY & ","
            strSql = strSql & "Qty_1st_Count='" & pQty_1st_Count & "',"
            strSql = strSql & "update_by='" & Replace(WV_UserName, "'", "''") & "',"
            strSql = strSql & "update_date=getdate(),"
            ' Status -9 is also what Confirm_Adjust_Status and Insert_tb_AdjustItemLocation give
            ' item rows.
            strSql = strSql & "Status=-9,"
            strSql = strSql & "update_branch =" & WV_Branch_ID
            strSql = strSql & " WHERE  AdjustItemLocation_Index='" & Replace(pstrAdjustItem_index, "'", "''") & "' "
            SetSQLString = strSql
            connectDB()
            Me.EXEC_DataAdapter()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Sets the header's status to the number parsed from pstrStatus with Val, which reads leading
    ''' digits and stops at the first character it can't parse. For example "2" writes 2, "3x"
    ''' writes 3 and "abc" writes 0.
    ''' </summary>
    Function Update_Adjust_Status(ByVal pstrAdjust_index As String, ByVal pstrStatus As String) As Boolean
        Try
            Dim strSql As String = ""
            strSql = "UPDATE tb_Adjust  "
            strSql = strSql & " SET status =" & Val(pstrStatus) & ","
            strSql = strSql & "update_by='" & Replace(WV_UserName, "'", "''") & "',"
            strSql = strSql & "update_date=getdate(),"
            strSql = strSql & "update_branch =" & WV_Branch_ID
            strSql = strSql & " WHERE  Adjust_Index='" & Replace(pstrAdjust_index, "'", "''") & "' "
            SetSQLString = strSql
            connectDB()
            Me.EXEC_DataAdapter()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Sets the header status the same way as Update_Adjust_Status and, in the same SQL batch,
    ''' marks every item of the document with status -9.
    ''' </summary>
    Function Confirm_Adjust_Status(ByVal pstrAdjust_index As String, ByVal pstrStatus As String) As Boolean
        Try
            Dim strSql As String = ""

            strSql = "UPDATE tb_Adjust  "
            strSql = strSql & " SET status =" & Val(pstrStatus) & ","
            strSql = strSql & "update_by='" & Replace(WV_UserName, "'", "''") & "',"
            strSql = strSql & "update_date=getdate(),"
            strSql = strSql & "update_branch =" & WV_Branch_ID
            strSql = strSql & " WHERE  Adjust_Index='" & Replace(pstrAdjust_index, "'", "''") & "' "

            ' Appended to the header UPDATE so both statements are sent as one command text,
            ' separated only by a space.
            strSql = strSql & " UPDATE tb_AdjustItemLocation SET Status =-9 WHERE Adjust_Index='" & Replace(pstrAdjust_index, "'", "''") & "' "

            SetSQLString = strSql
            connectDB()
            Me.EXEC_DataAdapter()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Records counted quantities for one item row, with status 2 and Qty_1st_Count set to
    ''' Count_1st_Total_Qty, then sets the owning header to status 2. The two updates run as
    ''' separate commands with no transaction begun here.
    ''' </summary>
    Sub Update_Adjust_Quantity(ByVal AdjustItemLocation_Index As String, ByVal Adjust_Qty As Double, ByVal Adjust_Weight As Double, ByVal Adjust_Volume As Double, ByVal adjust_index As String, ByVal Count_1st_Total_Qty As Double)
        Dim strSQL As String = ""
        Dim xSql As String = ""
        Try

            strSQL = " UPDATE tb_AdjustItemLocation SET "
            strSQL += " Adjust_Qty=@Adjust_Qty,Adjust_Weight=@Adjust_Weight,Adjust_Volume =@Adjust_Volume, "
            strSQL += " update_by=@update_by,update_date=getdate(),update_branch=@update_branch,Status=@Status,Qty_1st_Count=@Qty_1st_Count"
            strSQL += " WHERE AdjustItemLocation_Index=@AdjustItemLocation_Index "
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@AdjustItemLocation_Index", SqlDbType.VarChar, 13).Value = AdjustItemLocation_Index
                .Parameters.Add("@Adjust_Qty", SqlDbType.Float, 8).Value = Adjust_Qty
                .Parameters.Add("@Adjust_Weight", SqlDbType.Float, 8).Value = Adjust_Weight
                .Parameters.Add("@Adjust_Volume", SqlDbType.Float, 8).Value = Adjust_Volume
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                ' Status 2 is written to the item here and to its header in the second statement
                ' below.
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
                .Parameters.Add("@Qty_1st_Count", SqlDbType.Float, 8).Value = Count_1st_Total_Qty
            End With
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.TEXT
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()


            ' The header is matched by the adjust_index argument, which the caller must keep in
            ' step with the item's own Adjust_Index for the two rows to belong together.
            xSql = " UPDATE tb_Adjust SET "
            xSql += " Status=@Status "
            xSql += "  WHERE Adjust_Index=@Adjust_Index "
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Adjust_Index", SqlDbType.VarChar, 13).Value = adjust_index
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 2
            End With
            SetSQLString = xSql
            SetCommandType = DBType_SQLServer.enuCommandType.TEXT
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Adds one item row with status -9 and add_date from the database clock. Unlike the save
    ''' methods it does not write LocationBalance_Index, Mfg_Date, Exp_Date or Seq, and its text
    ''' parameters are sized 100.
    ''' </summary>
    Sub Insert_tb_AdjustItemLocation(ByVal objItemLocation As tb_AdjustItemLocation)
        Dim rc As String
        Try
            rc = " insert into tb_AdjustItemLocation (AdjustItemLocation_Index,Adjust_Index,Tag_No,Location_Index,Order_Index,Sku_Index,Lot_No,Plot,ItemStatus_Index,Serial_No,ItemComment,Str1,Str2,Str3,Str4,Str5,Status,Qty_Bal,Weight_Bal,Volume_Bal,Qty_1st_Count,Qty_2nd_Count,Qty_3rd_Count,Weight_1st_Count,Weight_2nd_Count,Weight_3rd_Count,Volume_1st_Count,Volume_2nd_Count,Volume_3rd_Count,Adjust_Qty,Adjust_Weight,Adjust_Volume,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch) "
            rc += " values (@AdjustItemLocation_Index,@Adjust_Index,@Tag_No,@Location_Index,@Order_Index,@Sku_Index,@Lot_No,@Plot,@ItemStatus_Index,@Serial_No,@ItemComment,@Str1,@Str2,@Str3,@Str4,@Str5,@Status,@Qty_Bal,@Weight_Bal,@Volume_Bal,@Qty_1st_Count,@Qty_2nd_Count,@Qty_3rd_Count,@Weight_1st_Count,@Weight_2nd_Count,@Weight_3rd_Count,@Volume_1st_Count,@Volume_2nd_Count,@Volume_3rd_Count,@Adjust_Qty,@Adjust_Weight,@Adjust_Volume,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,getdate(),@add_branch) "

            ' Auto Gen Code
            Dim cls1 As New Sy_AutoNumber
            ' The generated key is written into the passed object before the insert, so the caller
            ' can read it afterwards.
            objItemLocation.AdjustItemLocation_Index = cls1.getSys_Value("AdjustItemLocation_Index")
            cls1 = Nothing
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
                ' Status -9, where items written by SaveData start at 1.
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

            SetSQLString = rc
            SetCommandType = DBType_SQLServer.enuCommandType.TEXT
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            rc = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Posts a document's counted quantities against stock in one transaction. For each item row it
    ''' compares Adjust_Qty with the matching location balance's Qty_Bal, moves Qty_Bal and the
    ''' location's Current_Qty by the difference, and logs a tb_Transaction row. It then sets items
    ''' and header to status 3, commits and returns pstrAdjust_Index unchanged.
    ''' </summary>
    Public Function SaveAdjust_Confirm(ByVal pstrAdjust_Index As String) As String

        Dim rc As String = ""
        ' These three stay 0 throughout, so every tb_Transaction row written here records 0 in its
        ' three location-level balance columns.
        Dim OutOfQty As Double = 0
        Dim OutOfQtyPlot As Double = 0
        Dim OutOfQtyItemStatus As Double = 0


        connectDB()
        Dim SQLServerTransaction As SqlTransaction = Connection.BeginTransaction()
        SQLServerCommand.Transaction = SQLServerTransaction
        Try
            ' The inner joins to tb_Order, ms_Customer and tb_Adjust drop items with no matching
            ' order, customer or header, so those are never posted; the status-3 updates at the
            ' end still reach them because they match on Adjust_Index alone.
            rc = "  SELECT     AIL.AdjustItemLocation_Index, AIL.LocationBalance_Index, AIL.Adjust_Index, AIL.Tag_No, AIL.Location_Index, AIL.Order_Index, AIL.Sku_Index, "
            rc += "         AIL.Lot_No, AIL.Plot, AIL.ItemStatus_Index, AIL.Serial_No, AIL.ItemComment, AIL.Str1, AIL.Str2, AIL.Str3, AIL.Str4, AIL.Str5, AIL.Qty_Bal, AIL.Weight_Bal, "
            rc += "     AIL.Volume_Bal, AIL.Qty_1st_Count, AIL.Qty_2nd_Count, AIL.Qty_3rd_Count, AIL.Weight_1st_Count, AIL.Weight_2nd_Count, AIL.Weight_3rd_Count, "
            rc += "   AIL.Volume_1st_Count, AIL.Volume_2nd_Count, AIL.Volume_3rd_Count, AIL.Adjust_Qty, AIL.Adjust_Weight, AIL.Adjust_Volume, AIL.Flo1, AIL.Flo2, "
            rc += "   AIL.Flo3, AIL.Flo4, AIL.Flo5, O.Customer_Index, O.DocumentType_Index, tb_Adjust.Adjust_No, tb_Adjust.Adjust_Date, O.Order_Date, "
            rc += "   tb_LocationBalance.OrderItem_Index, ms_Product.ProductType_Index, ms_Location.Location_Alias"
            rc += "  FROM         ms_Location RIGHT OUTER JOIN "
            rc += "   tb_AdjustItemLocation AIL INNER JOIN "
            rc += "  tb_Order O ON AIL.Order_Index = O.Order_Index INNER JOIN"
            rc += "  ms_Customer C ON O.Customer_Index = C.Customer_Index INNER JOIN"
            rc += "  tb_Adjust ON tb_Adjust.Adjust_Index = AIL.Adjust_Index ON ms_Location.Location_Index = AIL.Location_Index LEFT OUTER JOIN"
            rc += "  ms_Product RIGHT OUTER JOIN"
            rc += "  ms_SKU ON ms_Product.Product_Index = ms_SKU.Product_Index ON AIL.Sku_Index = ms_SKU.Sku_Index LEFT OUTER JOIN"
            rc += "  tb_LocationBalance  ON AIL.LocationBalance_Index = tb_LocationBalance .LocationBalance_Index"
            ' The document key is placed into the text with single quotes doubled, as in the other
            ' string-built queries.
            rc += "  WHERE AIL.Adjust_Index ='" & Replace(pstrAdjust_Index, "'", "''") & "' "
            With SQLServerCommand
                .Connection = Connection
                .Transaction = SQLServerTransaction
                .CommandText = rc
                ' A CommandTimeout of 0 lets the select run with no time limit.
                .CommandTimeout = 0
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = SQLServerTransaction
            DS = New DataSet
            ' The joined rows go into table "AIL" of a new DataSet, and the loop below reads them
            ' by row number.
            DataAdapter.Fill(DS, "AIL")
            ' With no matching item rows nothing is posted and no status changes, but the
            ' transaction still commits and the index is returned.
            If DS.Tables("AIL").Rows.Count <> 0 Then
                For i As Integer = 0 To DS.Tables("AIL").Rows.Count - 1
                    Dim pstrTagNo As String = DS.Tables("AIL").Rows(i).Item("Tag_No").ToString()
                    Dim pstrLocation_Index As String = DS.Tables("AIL").Rows(i).Item("Location_Index").ToString()
                    Dim pstrLocationBalance_Index As String = DS.Tables("AIL").Rows(i).Item("LocationBalance_Index").ToString()
                    Dim pstrCustomer_index As String = DS.Tables("AIL").Rows(i).Item("Customer_Index").ToString()
                    Dim pstrPlot As String = DS.Tables("AIL").Rows(i).Item("Plot").ToString()
                    Dim pstrItemStatus_index As String = DS.Tables("AIL").Rows(i).Item("ItemStatus_Index").ToString()
                    Dim pstrSKu_index As String = DS.Tables("AIL").Rows(i).Item("Sku_Index").ToString()
                    ' Val of ToString turns a NULL Adjust_Qty into 0, so a NULL count is posted as
                    ' zero stock for that tag.
                    Dim pAdjustQty As Double = Val(DS.Tables("AIL").Rows(i).Item("Adjust_Qty").ToString())
                    Dim pAdjustWeight As Double = Val(DS.Tables("AIL").Rows(i).Item("Adjust_Weight").ToString())
                    Dim pAdjustVolume As Double = Val(DS.Tables("AIL").Rows(i).Item("Adjust_Volume").ToString())

                    Dim pstrAdjust_No As String = DS.Tables("AIL").Rows(i).Item("Adjust_No").ToString()

                    ' Finds the exact balance row the item was counted against, matched on tag,
                    ' location and balance key together.
                    rc = "   SELECT  * "
                    rc += "   FROM  tb_LocationBalance   "
                    rc += "  WHERE  Tag_No=@Tag_No AND Location_Index =@Location_Index "
                    rc += "  AND  LocationBalance_Index =@LocationBalance_Index"

                    SetLocationBalanceParameters(pstrTagNo, pstrLocation_Index, pstrLocationBalance_Index)
                    With SQLServerCommand
                        .Connection = Connection
                        .Transaction = SQLServerTransaction
                        .CommandText = rc
                        .CommandTimeout = 0
                    End With
                    DataAdapter.SelectCommand = SQLServerCommand
                    DataAdapter.SelectCommand.Transaction = SQLServerTransaction
                    ' Fill adds rows to table "LB" instead of replacing them, which is why the
                    ' table is cleared at the end of each pass.
                    DataAdapter.Fill(DS, "LB")
                    ' If no balance row matches, the item changes no stock and writes no
                    ' transaction, yet it is still set to status 3 below.
                    If DS.Tables("LB").Rows.Count <> 0 Then
                        Dim pLBQty As Double = Val(DS.Tables("LB").Rows(0).Item("Qty_Bal").ToString())
                        Dim pLBWeight As Double = Val(DS.Tables("LB").Rows(0).Item("Weight_Bal").ToString())
                        Dim pLBVolume As Double = Val(DS.Tables("LB").Rows(0).Item("Volume_Bal").ToString())

                        ' A count below the book balance removes the difference. For example,
                        ' Qty_Bal 10 and Adjust_Qty 7 give 3, and Qty_Bal becomes 10 − 3 = 7.
                        ' Equal values match neither this If nor the one below, so nothing is
                        ' posted for that item.
                        If pAdjustQty < pLBQty Then
                            Dim pNewAdjustQty As Double = pLBQty - pAdjustQty
                            rc = " UPDATE tb_LocationBalance  SET  "
                            ' The change is applied as a relative SQL expression, so the stored
                            ' result equals Adjust_Qty only when Qty_Bal has not moved since it
                            ' was read above.
                            rc += " Qty_Bal=Qty_Bal-" & pNewAdjustQty & " "
                            rc += " WHERE  Tag_No=@Tag_No AND Location_Index =@Location_Index AND  LocationBalance_Index =@LocationBalance_Index"
                            SetLocationBalanceParameters(pstrTagNo, pstrLocation_Index, pstrLocationBalance_Index)
                            SetSQLString = rc
                            SetCommandType = DBType_SQLServer.enuCommandType.TEXT
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()
                            '------Update Space_Used in ms_Location (Qty_bal,Qty_Rec,Space_Used)-----------
                            rc = " UPDATE ms_Location  SET  "
                            ' The location's Current_Qty drops by the same amount: for example 25
                            ' becomes 22 when 3 is removed.
                            rc += " Current_Qty=Current_Qty-" & pNewAdjustQty & ""
                            rc += " WHERE  Location_Index =@Location_Index "
                            SetLocationBalanceParameters(pstrTagNo, pstrLocation_Index, pstrLocationBalance_Index)
                            SetSQLString = rc
                            SetCommandType = DBType_SQLServer.enuCommandType.TEXT
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()
                            rc = "UPDATE ms_Location "
                            rc += " SET Space_Used =0 "
                            ' Clears Space_Used only when the location is empty or below zero
                            ' after the subtraction, so a location still holding stock keeps its
                            ' flag.
                            rc += " WHERE  Current_Qty <=0 AND Location_Index =@Location_Index "
                            SetLocationBalanceParameters(pstrTagNo, pstrLocation_Index, pstrLocationBalance_Index)
                            SetSQLString = rc
                            SetCommandType = DBType_SQLServer.enuCommandType.TEXT
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()
                            '-----End Update -----------
                            Dim ClsQtyW As New CalculateBalance
                            ' Called after the balance update and inside the same transaction, so
                            ' it works on the already reduced row; the key passed equals
                            ' pstrLocationBalance_Index because the lookup filtered on it.
                            ClsQtyW.setQty_Recieve_Package(Connection, SQLServerTransaction, DS.Tables("LB").Rows(0).Item("LocationBalance_Index").ToString())
                            ClsQtyW = Nothing

                            Dim pBalSku As Double = 0
                            Dim pBalPlot As Double = 0
                            Dim pBalItemstatus As Double = 0

                            Dim pBalWSku As Double = 0
                            Dim pBalWPlot As Double = 0
                            Dim pBalWItemstatus As Double = 0

                            Dim pBalVSku As Double = 0
                            Dim pBalVPlot As Double = 0
                            Dim pBalVitemstatus As Double = 0

                            ' The nine Qty, Weight and Volume balances are read after the stock
                            ' change within the transaction, so the log row records balances as
                            ' they stand after this adjustment.
                            Dim mClsBal As New CalculateBalance
                            pBalSku = mClsBal.getQty_Sku_Bal(Connection, SQLServerTransaction, pstrCustomer_index, pstrSKu_index)
                            pBalPlot = mClsBal.getQty_PLot_Bal(Connection, SQLServerTransaction, pstrCustomer_index, pstrSKu_index, pstrPlot)
                            pBalItemstatus = mClsBal.getQty_ItemStatus_Bal(Connection, SQLServerTransaction, pstrCustomer_index, pstrSKu_index, pstrPlot, pstrItemStatus_index)

                            pBalWSku = mClsBal.getWeight_Sku_Bal(Connection, SQLServerTransaction, pstrCustomer_index, pstrSKu_index)
                            pBalWPlot = mClsBal.getWeight_PLot_Bal(Connection, SQLServerTransaction, pstrCustomer_index, pstrSKu_index, pstrPlot)
                            pBalWItemstatus = mClsBal.getWeight_ItemStatus_Bal(Connection, SQLServerTransaction, pstrCustomer_index, pstrSKu_index, pstrPlot, pstrItemStatus_index)

                            pBalVSku = mClsBal.getVolume_Sku_Bal(Connection, SQLServerTransaction, pstrCustomer_index, pstrSKu_index)
                            pBalVPlot = mClsBal.getVolume_PLot_Bal(Connection, SQLServerTransaction, pstrCustomer_index, pstrSKu_index, pstrPlot)
                            pBalVitemstatus = mClsBal.getVolume_ItemStatus_Bal(Connection, SQLServerTransaction, pstrCustomer_index, pstrSKu_index, pstrPlot, pstrItemStatus_index)
                            mClsBal = Nothing

                            ' The removal is logged as an outgoing movement: Qty_Out carries the
                            ' difference, while Weight_Out and Volume_Out are written as 0.
                            rc = " INSERT INTO tb_Transaction    "
                            rc += " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_Out,Weight_Out,Volume_Out,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index ,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal) VALUES "
                            rc += " (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_Out,@Weight_Out,@Volume_Out,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal)"

                            With SQLServerCommand
                                .Parameters.Clear()
                                'Auto Gen Code
                                Dim cls1 As New Sy_AutoNumber
                                ' Each log row gets its own key from Sy_AutoNumber under
                                ' "Transaction_Index".
                                .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = cls1.getSys_Value("Transaction_Index")
                                cls1 = Nothing
                                ' The document's Adjust_No becomes the log row's Transaction_Id,
                                ' tying each movement back to this adjustment.
                                .Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Adjust_No").ToString()

                                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Sku_Index").ToString()
                                .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Lot_No").ToString()
                                .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Location_Index").ToString()
                                ' From and to locations are both the item's location, since a
                                ' stock adjustment changes quantity in place rather than moving
                                ' it.
                                .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Location_Index").ToString()
                                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Tag_No").ToString()
                                .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Plot").ToString()
                                .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("ItemStatus_Index").ToString()
                                .Parameters.Add("@Qty_Out", SqlDbType.Float, 8).Value = pNewAdjustQty
                                .Parameters.Add("@Weight_Out", SqlDbType.Float, 8).Value = 0
                                .Parameters.Add("@Volume_Out", SqlDbType.Float, 8).Value = 0
                                .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Serial_No").ToString()
                                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                                .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = DS.Tables("AIL").Rows(i).Item("Adjust_Date").ToString()
                                ' Process id 4 is the same code getAdjustView and getProcessStatus
                                ' filter on.
                                .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 4
                                .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = pBalSku
                                .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = pBalPlot
                                .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = pBalItemstatus
                                .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = pBalWSku
                                .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = pBalWPlot
                                .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = pBalWItemstatus
                                .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = pBalVSku
                                .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = pBalVPlot
                                .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = pBalVitemstatus
                                .Parameters.Add("@Qty_Variance", SqlDbType.Float, 8).Value = pNewAdjustQty * (-1)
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
                                .Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = OutOfQty
                                .Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = OutOfQtyPlot
                                .Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = OutOfQtyItemStatus

                            End With
                            SetSQLString = rc
                            SetCommandType = DBType_SQLServer.enuCommandType.TEXT
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            connectDB()
                            EXEC_Command()
                        End If
                        ' A count above the book balance adds the difference. For example, Qty_Bal
                        ' 10 and Adjust_Qty 12 give 2, and Qty_Bal becomes 12.
                        If pAdjustQty > pLBQty Then
                            Dim pNewQty As Double = pAdjustQty - pLBQty
                            rc = " UPDATE tb_LocationBalance  SET  "
                            rc += " Qty_Bal=Qty_Bal+" & pNewQty & " "
                            rc += " WHERE  Tag_No=@Tag_No AND Location_Index =@Location_Index AND  LocationBalance_Index =@LocationBalance_Index "
                            SetLocationBalanceParameters(pstrTagNo, pstrLocation_Index, pstrLocationBalance_Index)
                            SetSQLString = rc
                            SetCommandType = DBType_SQLServer.enuCommandType.TEXT
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()
                            '------Update Space_Used in ms_Location (Qty_bal,Qty_Rec,Space_Used)-----------
                            rc = " UPDATE ms_Location  SET  "
                            ' Adding stock always sets Space_Used to 1, whatever the location held
                            ' before.
                            rc += " Space_Used=1,Current_Qty=Current_Qty+" & pNewQty & ""
                            rc += " WHERE  Location_Index =@Location_Index "
                            SetLocationBalanceParameters(pstrTagNo, pstrLocation_Index, pstrLocationBalance_Index)
                            SetSQLString = rc
                            SetCommandType = DBType_SQLServer.enuCommandType.TEXT
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            EXEC_Command()

                            '-----End Update -----------
                            Dim ClsReceive As New CalculateBalance
                            ' Runs after the balance increase inside the same transaction, as in
                            ' the removal branch.
                            ClsReceive.setQty_Recieve_Package(Connection, SQLServerTransaction, pstrLocationBalance_Index)

                            ClsReceive = Nothing

                            Dim pBalSku As Double = 0
                            Dim pBalPlot As Double = 0
                            Dim pBalItemstatus As Double = 0

                            Dim pBalWSku As Double = 0
                            Dim pBalWPlot As Double = 0
                            Dim pBalWItemstatus As Double = 0

                            Dim pBalVSku As Double = 0
                            Dim pBalVPlot As Double = 0
                            Dim pBalVitemstatus As Double = 0

                            Dim mClsBal As New CalculateBalance
                            pBalSku = mClsBal.getQty_Sku_Bal(Connection, SQLServerTransaction, pstrCustomer_index, pstrSKu_index)
                            pBalPlot = mClsBal.getQty_PLot_Bal(Connection, SQLServerTransaction, pstrCustomer_index, pstrSKu_index, pstrPlot)
                            pBalItemstatus = mClsBal.getQty_ItemStatus_Bal(Connection, SQLServerTransaction, pstrCustomer_index, pstrSKu_index, pstrPlot, pstrItemStatus_index)

                            pBalWSku = mClsBal.getWeight_Sku_Bal(Connection, SQLServerTransaction, pstrCustomer_index, pstrSKu_index)
                            pBalWPlot = mClsBal.getWeight_PLot_Bal(Connection, SQLServerTransaction, pstrCustomer_index, pstrSKu_index, pstrPlot)
                            pBalWItemstatus = mClsBal.getWeight_ItemStatus_Bal(Connection, SQLServerTransaction, pstrCustomer_index, pstrSKu_index, pstrPlot, pstrItemStatus_index)

                            pBalVSku = mClsBal.getVolume_Sku_Bal(Connection, SQLServerTransaction, pstrCustomer_index, pstrSKu_index)
                            pBalVPlot = mClsBal.getVolume_PLot_Bal(Connection, SQLServerTransaction, pstrCustomer_index, pstrSKu_index, pstrPlot)
                            pBalVitemstatus = mClsBal.getVolume_ItemStatus_Bal(Connection, SQLServerTransaction, pstrCustomer_index, pstrSKu_index, pstrPlot, pstrItemStatus_index)
                            mClsBal = Nothing

                            rc = " INSERT INTO tb_Transaction    "
                            rc += " (Transaction_Index,Transaction_Id,Sku_Index,Lot_No,PLot,ItemStatus_Index,Process_Id,Transation_Date,Tag_No,From_Location_Index,To_Location_Index,Qty_In,Weight_In,Volume_In,Qty_Sku_Bal,Qty_PLot_Bal,Qty_ItemStatus_Bal,Weight_Sku_Bal,Weight_PLot_Bal,Weight_ItemStatus_Bal,Volume_Sku_Bal,Volume_PLot_Bal,Volume_ItemStatus_Bal,add_by,add_branch,Customer_Index,ItemDefinition_Index,DocumentType_Index,Referent_1,Referent_2,Order_Index,Order_Date,OrderItem_Index,ProductType_Index,New_ItemStatus_Index ,Location_Alias_To,Location_Alias_From,Serial_No,Qty_Sku_Location_Bal,Qty_ItemStatus_Location_Bal,Qty_PLot_Location_Bal) VALUES "
                            rc += " (@Transaction_Index,@Transaction_Id,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@Process_Id,@Transation_Date,@Tag_No,@From_Location_Index,@To_Location_Index,@Qty_In,@Weight_In,@Volume_In,@Qty_Sku_Bal,@Qty_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_Sku_Bal,@Weight_PLot_Bal,@Weight_ItemStatus_Bal,@Volume_Sku_Bal,@Volume_PLot_Bal,@Volume_ItemStatus_Bal,@add_by,@add_branch,@Customer_Index,@ItemDefinition_Index,@DocumentType_Index,@Reference1,@Reference2,@Order_Index,@Order_Date,@OrderItem_Index,@ProductType_Index,@New_ItemStatus_Index,@Location_Alias_To,@Location_Alias_From,@Serial_No,@Qty_Sku_Location_Bal,@Qty_ItemStatus_Location_Bal,@Qty_PLot_Location_Bal)"

                            With SQLServerCommand
                                .Parameters.Clear()
                                'Auto Gen Code
                                Dim cls1 As New Sy_AutoNumber
                                .Parameters.Add("@Transaction_Index", SqlDbType.VarChar, 13).Value = cls1.getSys_Value("Transaction_Index")
                                cls1 = Nothing
                                .Parameters.Add("@Transaction_Id", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Adjust_No").ToString()
                                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Sku_Index").ToString()
                                .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Lot_No").ToString()
                                .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Location_Index").ToString()
                                .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("Location_Index").ToString()
                                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Tag_No").ToString()
                                .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Plot").ToString()
                                .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = DS.Tables("AIL").Rows(i).Item("ItemStatus_Index").ToString()
                                ' The increase is logged as an incoming movement, with Qty_In set
                                ' to the difference and Weight_In and Volume_In written as 0.
                                .Parameters.Add("@Qty_In", SqlDbType.Float, 8).Value = pNewQty
                                .Parameters.Add("@Weight_In", SqlDbType.Float, 8).Value = 0
                                .Parameters.Add("@Volume_In", SqlDbType.Float, 8).Value = 0
                                .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = DS.Tables("AIL").Rows(i).Item("Serial_No").ToString()
                                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                                .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = DS.Tables("AIL").Rows(i).Item("Adjust_Date").ToString()
                                .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 4
                                .Parameters.Add("@Qty_Sku_Bal", SqlDbType.Float, 8).Value = pBalSku
                                .Parameters.Add("@Qty_PLot_Bal", SqlDbType.Float, 8).Value = pBalPlot
                                .Parameters.Add("@Qty_ItemStatus_Bal", SqlDbType.Float, 8).Value = pBalItemstatus
                                .Parameters.Add("@Weight_Sku_Bal", SqlDbType.Float, 8).Value = pBalWSku
                                .Parameters.Add("@Weight_PLot_Bal", SqlDbType.Float, 8).Value = pBalWPlot
                                .Parameters.Add("@Weight_ItemStatus_Bal", SqlDbType.Float, 8).Value = pBalWItemstatus
                                .Parameters.Add("@Volume_Sku_Bal", SqlDbType.Float, 8).Value = pBalVSku
                                .Parameters.Add("@Volume_PLot_Bal", SqlDbType.Float, 8).Value = pBalVPlot
                                .Parameters.Add("@Volume_ItemStatus_Bal", SqlDbType.Float, 8).Value = pBalVitemstatus
                                .Parameters.Add("@Qty_Variance", SqlDbType.Float, 8).Value = pNewQty
                                ' The incoming log row stores "13" in ItemDefinition_Index, where
                                ' the outgoing row stores an empty string.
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
                                .Parameters.Add("@Qty_Sku_Location_Bal", SqlDbType.Float, 8).Value = OutOfQty
                                .Parameters.Add("@Qty_PLot_Location_Bal", SqlDbType.Float, 8).Value = OutOfQtyPlot
                                .Parameters.Add("@Qty_ItemStatus_Location_Bal", SqlDbType.Float, 8).Value = OutOfQtyItemStatus
                            End With
                            SetSQLString = rc
                            SetCommandType = DBType_SQLServer.enuCommandType.TEXT
                            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                            connectDB()
                            EXEC_Command()
                        End If
                    End If
                    ' Emptying "LB" keeps Rows(0) pointing at the current item's balance on the
                    ' next pass; without it the first item's row would be read every time.
                    DS.Tables("LB").Clear()
                Next

                ' Every item of the document is set to status 3, including items skipped because
                ' no balance row matched or because their order or customer was missing.
                rc = "UPDATE tb_AdjustItemLocation  "
                rc += " SET Status=3 "
                rc += " WHERE  Adjust_Index='" & Replace(pstrAdjust_Index, "'", "''") & "' "
                SetSQLString = rc
                SetCommandType = DBType_SQLServer.enuCommandType.TEXT
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()

                ' The header is set to status 3 only after all items are posted, inside the same
                ' transaction, so a failure on any item leaves the whole document as it was.
                rc = "UPDATE tb_Adjust  "
                rc += " SET Status=3 "
                rc += " WHERE  Adjust_Index='" & Replace(pstrAdjust_Index, "'", "''") & "' "
                SetSQLString = rc
                SetCommandType = DBType_SQLServer.enuCommandType.TEXT
                SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                EXEC_Command()

            End If

            ' All balance, location, log and status changes become visible together here; any
            ' exception above rolls back every one of them.
            SQLServerTransaction.Commit()
            Return pstrAdjust_Index
        Catch ex As Exception
            SQLServerTransaction.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    Private Sub SetLocationBalanceParameters(ByVal pstrTagNo As String, ByVal pstrLocation_Index As String, ByVal pstrLocationBalance_Index As String)
        With SQLServerCommand
            .Parameters.Clear()
            .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = pstrTagNo
            .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = pstrLocation_Index
            .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = pstrLocationBalance_Index
        End With
    End Sub


#End Region

#Region "GETDATAVIEW"

    ''' <summary>
    ''' Returns rows of VIEW_AdjustItem_Print_Excel and also stores them in DataTable. strWhere is
    ''' appended after "Where 1=1", so it must be empty or begin with AND; it is used as raw SQL.
    ''' </summary>
    Function getAdjustItemExcel(ByVal strWhere As String) As DataTable
        Dim rc As String = ""
        Try
            rc = " Select * from VIEW_AdjustItem_Print_Excel Where 1=1 "
            SetSQLString = rc & strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Loads the adjustment list for process 4 into DataTable. WhereString is inserted between the
    ''' fixed filter and the ORDER BY, so it must be empty or begin with AND.
    ''' </summary>
    Sub getAdjustView(ByVal WhereString As String)
        Dim rc As String = ""
        Try
            ' Builds a location range label from the lowest and highest Location_Alias among the
            ' document's items, for example "[A-01] [B-07]". A document with no item rows gets
            ' NULL, since concatenating NULL yields NULL under SQL Server's default setting.
            rc += " SELECT Location = '[' + (select min(VADJ.Location_Alias)"
            rc += " 		     from VIEW_AdjustItemLocation VADJ"
            rc += " 		     WHERE VIEW_AdjustView.Adjust_Index=VADJ.Adjust_Index)"
            rc += " 		+'] [' + (select Max(VADJ.Location_Alias)"
            rc += " 		     from VIEW_AdjustItemLocation VADJ"
            rc += " 		     WHERE VIEW_AdjustView.Adjust_Index=VADJ.Adjust_Index) + ']'"
            rc += " ,*"
            rc += " ,se_user.UserName,AssignJob_Index "
            rc += " FROM VIEW_AdjustView Left Join tb_AssignJob AssignJob ON "
            ' Left joins keep documents with no assigned job, but a document matched by several
            ' tb_AssignJob rows with plan_Process 4 appears once per match.
            rc += "              AssignJob.DocumentPlan_Index = Adjust_Index and AssignJob.plan_Process=4 Left Join se_user ON"
            rc += "             AssignJob.user_Index = se_User.User_index"
            rc += "             WHERE VIEW_AdjustView.Process_Id = 4 "
            ' Rows are sorted by adjust date oldest first, then by document number highest first
            ' within a date.
            SetSQLString = rc & WhereString & " ORDER BY VIEW_AdjustView.Adjust_Date asc,VIEW_AdjustView.Adjust_No desc"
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
    ''' Loads into DataTable the status list for process 4 where Show is 1, in Seq order.
    ''' </summary>
    Sub getProcessStatus()
        Dim rc As String = ""
        Try
            rc = "  SELECT * "
            rc += " FROM     VIEW_ProcessStatus "
            rc += " WHERE Process_Id= 4  AND Show=1  "
            rc += " ORDER BY Seq ASC "
            SetSQLString = rc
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
    ''' Loads one document header with customer and document-type details into DataTable. The
    ''' customer join is inner, so a header whose customer row is missing returns no row at all; the
    ''' document-type join is outer and yields NULLs instead.
    ''' </summary>
    Sub getAdjustHeader(ByVal Adjust_Index As String)
        Dim rc As String = ""
        Dim rc1 As String = ""
        Try
            ' 2018-12-27 Change Query Add Count_Amount
            rc = " SELECT tb_Adjust.Adjust_Index, tb_Adjust.Adjust_No, tb_Adjust.Adjust_Date, tb_Adjust.Adjust_Time, tb_Adjust.Ref_No1, tb_Adjust.Ref_No2, tb_Adjust.Ref_No3, "
            rc += "       tb_Adjust.Ref_No5, tb_Adjust.Ref_No4,tb_Adjust.Customer_Index,  "
            rc += "       tb_Adjust.Status, tb_Adjust.Str1, tb_Adjust.Comment, tb_Adjust.Str2, tb_Adjust.Str3, tb_Adjust.Str4, tb_Adjust.Str5, "
            rc += "        tb_Adjust.Flo1, tb_Adjust.Flo2, tb_Adjust.Flo3, tb_Adjust.Flo4, tb_Adjust.Flo5, "
            rc += "       tb_Adjust.add_by, ms_Customer.Title, ms_Customer.Customer_Name,tb_Adjust.Count_Amount, ms_Customer.Customer_Id ,"
            rc += "       ms_DocumentType.DocumentType_Index,ms_DocumentType.Description as DocumentType"
            rc += " FROM  tb_Adjust INNER JOIN "
            rc += "       ms_Customer ON tb_Adjust.Customer_Index = ms_Customer.Customer_Index LEFT OUTER JOIN "
            rc += "        ms_DocumentType on tb_Adjust.DocumentType_Index = ms_DocumentType.DocumentType_Index "
            rc1 = " WHERE tb_Adjust.Adjust_Index ='" & Replace(Adjust_Index, "'", "''") & "' "
            rc += rc1
            SetSQLString = rc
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
    ''' Loads every item row of one document from VIEW_AdjustItemLocation into DataTable, with the
    ''' key quote-escaped into the text.
    ''' </summary>
    Sub getAdjustItemDetail(ByVal Adjust_Index As String)
        Dim rc As String = ""
        Dim rc1 As String = ""
        Try
            rc = " SELECT  *  "
            rc += " FROM VIEW_AdjustItemLocation "
            rc += " WHERE Adjust_Index='" & Replace(Adjust_Index, "'", "''") & "'"
            rc += rc1
            rc += rc1

            SetSQLString = rc
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Deletes one item row by its AdjustItemLocation_Index inside its own transaction and returns
    ''' True on success. The header and the document's other items are untouched, and a key matching
    ''' no row still returns True.
    ''' </summary>
    Function DELETE_ADJUSTITEM(ByVal pstrAdjustItemLocation_Index As String) As Boolean
        Dim rc As String = ""
        connectDB()
        Dim SQLServerTransaction As SqlTransaction = Connection.BeginTransaction()
        SQLServerCommand.Transaction = SQLServerTransaction
        Try
            rc = "DELETE tb_AdjustItemLocation "
            rc += " WHERE AdjustItemLocation_Index ='" & Replace(pstrAdjustItemLocation_Index, "'", "''") & "'"
            With SQLServerCommand
                .CommandText = rc
                .ExecuteNonQuery()
            End With
            SQLServerTransaction.Commit()
            Return True
        Catch ex As Exception
            SQLServerTransaction.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Cancels a whole document in one transaction by setting status -1 on the header and on all of
    ''' its items; both updates commit together or are rolled back together.
    ''' </summary>
    Function Cancel_AdjustView(ByVal Adjust_Index As String) As Boolean
        Dim rc As String = ""
        connectDB()
        Dim SQLServerTransaction As SqlTransaction = Connection.BeginTransaction()
        SQLServerCommand.Transaction = SQLServerTransaction
        Try
            'Check status OK
            rc = "  SELECT       tb_Adjust.Adjust_Index, tb_Adjust.Adjust_No, tb_Adjust.Adjust_Date, tb_Adjust.Ref_No1, tb_Adjust.add_by,"
            rc += "              ms_Customer.Customer_Index, ms_Customer.Customer_Id, ms_Customer.Title, ms_Customer.Customer_Name, "
            rc += "               ms_ProcessStatus.Status, ms_ProcessStatus.Description as StatusDescription "
            rc += " FROM         tb_Adjust INNER JOIN "
            rc += "               ms_customer ON tb_Adjust.Customer_Index = ms_Customer.Customer_Index INNER JOIN "
            rc += "                 ms_ProcessStatus ON tb_Adjust.Status = ms_ProcessStatus.Status "
            rc += "  WHERE        ms_ProcessStatus.Process_Id =4 and tb_Adjust.Adjust_Index ='" & Replace(Adjust_Index, "'", "''") & "'"
            With SQLServerCommand
                .Connection = Connection
                .Transaction = SQLServerTransaction
                .CommandText = rc
                .CommandTimeout = 0
            End With

            ' Status -1 is written whatever status the header held before, including 3 after
            ' SaveAdjust_Confirm; stock already posted is not reversed here.
            rc = "UPDATE tb_Adjust "
            rc += " SET status =-1 "
            rc += " WHERE Adjust_Index ='" & Replace(Adjust_Index, "'", "''") & "'"
            With SQLServerCommand
                .CommandText = rc
                .ExecuteNonQuery()
            End With

            ' Items are matched by the same Adjust_Index, so every item of the document is
            ' cancelled along with its header.
            rc = "UPDATE tb_AdjustItemLocation "
            rc += " SET status =-1 "
            rc += " WHERE Adjust_Index ='" & Replace(Adjust_Index, "'", "''") & "'"
            With SQLServerCommand
                .CommandText = rc
                .ExecuteNonQuery()
            End With

            SQLServerTransaction.Commit()
            Return True
        Catch ex As Exception
            SQLServerTransaction.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try


    End Function

End Class
