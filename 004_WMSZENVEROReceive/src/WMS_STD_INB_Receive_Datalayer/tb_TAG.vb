' A tag (table tb_Tag): one label put on received goods, made from a receive order line (the whole
' line or one unit of it), printed, edited and deleted from the tag screens.
Imports WMS_SM_Formula.W_Module

Namespace Global.WMS_STD_INB_Receive_Datalayer

' TAG_Status values.
Public Enum enuTAG_Status
    ''' <summary>
    ''' Receive and Actual share 1, and Process and Processing share 2, so a stored TAG_Status of 1
    ''' or 2 maps back to either name. getProcessStatus keeps one row per value.
    ''' </summary>
    Init = 0
    Receive = 1
    Actual = 1
    Process = 2
    Processing = 2
    Hold = 3
    Damage = 4
    Transfer = 5
    Pick = 6
End Enum

Public Class tb_TAG
    Inherits DBType_SQLServer

    Public Enum enuOperation_Type
        ADDNEW
        Save
        UPDATE
        DELETE
        SEARCH
        All
        PreLoadFacility
        Tranction
        gettb_TAGbyTag_No
        [Nothing]
    End Enum


    Private _Operation As enuOperation_Type
    Private _dataTable As New DataTable

    ''' <summary>
    ''' Holds the result of the latest Fill or getProcessStatus. Each of them replaces the table
    ''' instead of adding to it.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ' The tags InsertData writes in one go.
    Public Property objItemCollection As New List(Of tb_TAG)

    Public Property TAG_Index As String = ""
    Public Property TAG_No As String = ""
    Public Property Order_No As String = ""
    Public Property Order_Index As String = ""
    Public Property Order_Date As Date = Now
    Public Property Order_Time As String = ""
    Public Property OrderItem_Index As String = ""
    Public Property OrderItemLocation_Index As String = ""
    Public Property Customer_Index As String = ""
    Public Property Supplier_Index As String = ""
    Public Property Sku_Index As String = ""
    Public Property PLot As String = ""
    Public Property ItemStatus_Index As String = ""
    Public Property Package_Index As String = ""
    Public Property Unit_Weight As Double
    Public Property Size_Index As String = ""
    Public Property Pallet_No As String = ""
    Public Property Qty As Double
    Public Property Weight As Double
    Public Property Volume As Double
    Public Property Qty_per_TAG As Double
    Public Property Weight_per_TAG As Double
    Public Property Volume_per_TAG As Double
    Public Property TAG_Status As Integer
    Public Property Ref_No1 As String = ""
    Public Property Ref_No2 As String = ""
    Public Property Ref_No3 As String = ""
    Public Property Ref_No4 As String = ""
    Public Property Ref_No5 As String = ""

    ''' <summary>
    ''' Each entry must be the name of a tb_TAG property, because Execute reads values with
    ''' CallByName and names each parameter @ plus the entry. The order here sets the order of
    ''' columns and values in InsertSQL.
    ''' </summary>
    Friend Shared ReadOnly Columns() As String = {"TAG_Index", "TAG_No", "Order_No", "Order_Index", "Order_Date", "Order_Time", "OrderItem_Index", "OrderItemLocation_Index", "Customer_Index", "Supplier_Index", "Sku_Index", "PLot", "ItemStatus_Index", "Package_Index", "Unit_Weight", "Size_Index", "Pallet_No", "Qty", "Weight", "Volume", "Qty_per_TAG", "Weight_per_TAG", "Volume_per_TAG", "TAG_Status", "Ref_No1", "Ref_No2", "Ref_No3", "Ref_No4", "Ref_No5"}

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        _Operation = Operation_Type
    End Sub

    Private Sub Fill(ByVal strSQL As String, ByVal ParamArray values() As Object)
        _dataTable = FillTable(strSQL, values)
    End Sub

    Private Sub Execute(ByVal strSQL As String, ByVal Tag As tb_TAG)
        With SQLServerCommand
            .Parameters.Clear()
            For Each c As String In Columns
                Dim v As Object = CallByName(Tag, c, CallType.Get)
                ' A Date left at Date.MinValue is sent as NULL. The dates declared here default to
                ' Now, so this applies only when a caller sets MinValue.
                If TypeOf v Is Date AndAlso CDate(v) = Date.MinValue Then v = DBNull.Value
                ' If(v, DBNull.Value) turns a property set to Nothing into NULL, for example a
                ' string property cleared to Nothing.
                .Parameters.AddWithValue("@" & c, If(v, DBNull.Value))
            Next
            .Parameters.AddWithValue("@user", WV_UserName)
            .Parameters.AddWithValue("@branch", WV_Branch_ID)
        End With
        SetSQLString = strSQL
        SetCommandType = enuCommandType.Text
        SetEXEC_TYPE = EXEC.NonQuery
        EXEC_Command()
    End Sub

    Private Shared Function InsertSQL() As String
        ' With Columns starting TAG_Index, TAG_No, the text reads
        ' (TAG_Index,TAG_No,...,add_by,add_date,add_branch) VALUES
        ' (@TAG_Index,@TAG_No,...,@user,getdate(),@branch). The leading @ covers the first name
        ' and ",@" joins the rest.
        Return " INSERT INTO tb_Tag (" & String.Join(",", Columns) & ",add_by,add_date,add_branch) VALUES (@" & String.Join(",@", Columns) & ",@user,getdate(),@branch)"
    End Function

    ' Writes this tag as a new row; a tag without index or number gets them from Sy_AutoNumber.
    Public Sub Insert()
        Dim AutoNumber As New Sy_AutoNumber
        ' Numbers are taken before the write, so they stay on the object even when the insert
        ' fails. An index or number the caller already set is kept as it is.
        If TAG_Index = "" Then TAG_Index = AutoNumber.getSys_Value("TAG_Index")
        If TAG_No = "" Then TAG_No = AutoNumber.getSys_Value("TAG_NO")
        Try
            Execute(InsertSQL(), Me)
        Finally
            disconnectDB()
        End Try
    End Sub

    Public Sub Update()
        Dim sets As New List(Of String)
        For Each c As String In Columns
            ' TAG_Index is left out of SET because it is the key in WHERE. The add_ columns are
            ' not touched; only update_by and update_date change.
            If c <> "TAG_Index" Then sets.Add(c & "=@" & c)
        Next
        Try
            Execute(" UPDATE tb_Tag SET " & String.Join(",", sets) & ",update_by=@user,update_date=getdate() WHERE TAG_Index=@TAG_Index ", Me)
        Finally
            disconnectDB()
        End Try
    End Sub

    ' Writes every tag of objItemCollection in one transaction; gives the number of the last tag.
    Public Function InsertData() As String
        Dim AutoNumber As New Sy_AutoNumber
        For Each Tag As tb_TAG In objItemCollection
            ' All numbers are drawn before the transaction opens, so the number look-ups are not
            ' part of it, and a rollback leaves the drawn numbers on the tag objects.
            If Tag.TAG_Index = "" Then Tag.TAG_Index = AutoNumber.getSys_Value("TAG_Index")
            If Tag.TAG_No = "" Then Tag.TAG_No = AutoNumber.getSys_Value("TAG_NO")
        Next
        Try
            connectDB()
            ' Execute leaves the connection open, so every insert runs on this connection inside
            ' this one transaction. One failing row rolls back all rows of the batch.
            Transaction = Connection.BeginTransaction()
            SQLServerCommand.Transaction = Transaction
            For Each Tag As tb_TAG In objItemCollection
                Execute(InsertSQL(), Tag)
            Next
            Transaction.Commit()
            ' An empty collection commits a transaction with no inserts and returns an empty
            ' string. Otherwise the last tag in list order supplies the result; with three tags,
            ' the third tag's TAG_No is returned.
            If objItemCollection.Count = 0 Then Return ""
            Return objItemCollection(objItemCollection.Count - 1).TAG_No
        Catch ex As Exception
            If Transaction IsNot Nothing Then Transaction.Rollback()
            Throw ex
        Finally
            ' The command is freed from the finished transaction so later calls on this object do
            ' not run under it.
            SQLServerCommand.Transaction = Nothing
            Transaction = Nothing
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Deletes the one tb_Tag row with this TAG_Index. The argument is a tag index, not an order
    ''' line index.
    ''' </summary>
    Public Sub DeleteAllTagForOrderItem(ByVal TAG_Index As String)
        Try
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.AddWithValue("@TAG_Index", TAG_Index)
            SetSQLString = " DELETE FROM tb_Tag WHERE TAG_Index=@TAG_Index "
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
        Finally
            disconnectDB()
        End Try
    End Sub

    ' Marks one tag printed.
    Public Sub UpdatePrintStatus(ByVal TAG_Index As String)
        Try
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.AddWithValue("@TAG_Index", TAG_Index)
            ' Sets Print_Status to 1 whatever its earlier value, so printing again leaves it at 1.
            ' TAG_Status is not changed.
            SetSQLString = " UPDATE tb_Tag SET Print_Status=1 WHERE TAG_Index=@TAG_Index "
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
        Finally
            disconnectDB()
        End Try
    End Sub

    ' Columns (a select list such as " Top 1 * ", "" for all) and a condition starting with " AND ".
    Public Sub SearchData_Click(ByVal strColumns As String, ByVal strWhere As String)
        ' WHERE 1=1 lets strWhere be empty or any run of " AND ..." clauses. A blank column list
        ' becomes *.
        If strColumns.Trim = "" Then strColumns = " * "
        Fill(" SELECT " & strColumns & " FROM tb_Tag WHERE 1=1 " & strWhere)
    End Sub

    ''' <summary>
    ''' The left joins keep every tag even when its order, product, customer or supplier row is
    ''' missing, with those columns null. Pallet_No is also given as Str5 and PLot as Plot.
    ''' Location_Alias ('') and chkSelect (0) are constant columns for the screens.
    ''' </summary>
    Private Const TagView As String = " SELECT T.*, T.Pallet_No AS Str5, S.Sku_Id, S.Str1 AS Product_Name, S.Str1, T.PLot AS Plot, C.Customer_Id, C.Customer_Name, SP.Supplier_Id, SP.Supplier_Name, " & _
        " O.PO_No, O.Status, O.Ref_No2 AS JobNo, O.Ref_No1 AS CCR, T.TAG_Status AS ProcessStatus, '' AS Location_Alias, 0 AS chkSelect " & _
        " FROM tb_Tag T LEFT OUTER JOIN tb_Order O ON T.Order_Index = O.Order_Index " & _
        " LEFT OUTER JOIN ms_SKU S ON T.Sku_Index = S.Sku_Index " & _
        " LEFT OUTER JOIN ms_Customer C ON T.Customer_Index = C.Customer_Index " & _
        " LEFT OUTER JOIN ms_Supplier SP ON T.Supplier_Index = SP.Supplier_Index "

    ' Tags with their order, product, customer and supplier; the condition starts with " AND ".
    Public Sub getView_Tag(ByVal strWhere As String)
        Fill(TagView & " WHERE 1=1 " & strWhere)
    End Sub

    Public Sub getView_Tag_Header(ByVal strWhere As String)
        ' Returns the same rows as getView_Tag, ordered by TAG_No.
        Fill(TagView & " WHERE 1=1 " & strWhere & " ORDER BY T.TAG_No ")
    End Sub

    Public Function getRptView_Tag(ByVal strWhere As String) As DataSet
        getView_Tag(strWhere)
        Dim ds As New DataSet
        ' A copy goes into the DataSet because a DataTable can belong to only one DataSet, which
        ' leaves _dataTable free for later use. _dataTable itself also takes the name VIEW_Tag.
        _dataTable.TableName = "VIEW_Tag"
        ds.Tables.Add(_dataTable.Copy)
        Return ds
    End Function

    ' The lines of an order that have no tag yet, with the order header values a tag copies.
    Public Sub getOrderItemNonTag(ByVal Order_Index As String)
        ' The INNER JOIN returns only lines whose order row exists, and NOT EXISTS drops any line
        ' that already has a tag. Plot comes back as PLot to match the tag's property name.
        Fill(" SELECT O.Order_No, O.Order_Date, O.Order_Time, O.Customer_Index, O.Supplier_Index, OI.OrderItem_Index, OI.Sku_Index, OI.Plot AS PLot, " & _
             " OI.ItemStatus_Index, OI.Package_Index, OI.PalletType_Index, OI.Qty, OI.Weight, OI.Volume, OI.Str1, OI.Str2 " & _
             " FROM tb_OrderItem OI INNER JOIN tb_Order O ON OI.Order_Index = O.Order_Index " & _
             " WHERE OI.Order_Index = @p0 AND NOT EXISTS (SELECT 1 FROM tb_Tag T WHERE T.OrderItem_Index = OI.OrderItem_Index) ", Order_Index)
    End Sub

    ' The tag states for the status list (Status, Description).
    Public Sub getProcessStatus()
        Dim dt As New DataTable
        dt.Columns.Add("Status", GetType(Integer))
        dt.Columns.Add("Description", GetType(String))
        ' For duplicate values only the first name met is kept, so the seven distinct values 0 to
        ' 6 give seven rows. The table is built in memory and no query runs.
        For Each Name As String In [Enum].GetNames(GetType(enuTAG_Status))
            Dim Value As Integer = CInt([Enum].Parse(GetType(enuTAG_Status), Name))
            If dt.Select("Status=" & Value).Length = 0 Then dt.Rows.Add(Value, Name)
        Next
        _dataTable = dt
    End Sub

    ' The values of one tag for its barcode label, read through the label's view (config_TagBarcode).
    Public Sub getConfig_View(ByVal ViewName As String, ByVal TAG_No As String)
        If ViewName Is Nothing OrElse ViewName.Trim = "" Then
            ' With no view named, the standard tag view is used and the tag number is written into
            ' the SQL as a literal with its quotes doubled. A named view must have a TAG_No
            ' column, and it gets the number as @p0.
            getView_Tag(" AND T.TAG_No = '" & Replace(TAG_No, "'", "''") & "'")
        Else
            Fill(" SELECT * FROM " & ViewName & " WHERE TAG_No = @p0 ", TAG_No)
        End If
    End Sub

End Class

End Namespace
