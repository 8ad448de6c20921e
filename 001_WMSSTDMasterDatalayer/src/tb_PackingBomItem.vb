' Reads and writes tb_PackingBomItem rows through the inherited SQL Server helper, keeping one
' property per column as the values a write sends. The three read methods build a SELECT, run it
' with connectDB, EXEC_DataAdapter and GetDataTable, and leave the rows in _dataTable for the
' DataTable property; two of them also join the BOM header, package, SKU and product tables.
' Insert and Update bind every column property as a typed parameter, while Delete only sets
' Status_Id to -1. Each method calls disconnectDB in Finally, and each write leaves _dataTable as
' Nothing, so results are read between a read call and the next write.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula.DBType_SQLServer


Public Class tb_PackingBomItem
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Starts as an empty table, so DataTable is not Nothing before the first read on a new
    ''' instance.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return Me._dataTable
        End Get
    End Property

    Private _scalarOutput As String
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return Me._scalarOutput
        End Get
    End Property

    ''' <summary>
    ''' Row key: Update matches on it in its WHERE clause and Delete matches on it too, so it has to
    ''' be set before either is called; Insert writes it as given, so the caller chooses the value.
    ''' </summary>
    Private _PackingBomItem_Index As String
    Public Property PackingBomItem_Index() As String
        Get
            Return Me._PackingBomItem_Index
        End Get
        Set(value As String)
            Me._PackingBomItem_Index = value
        End Set
    End Property
    
	Private _PackingBom_Index As String
    Public Property PackingBom_Index() As String
        Get
            Return Me._PackingBom_Index
        End Get
        Set(value As String)
            Me._PackingBom_Index = value
        End Set
    End Property
    
	Private _Sku_Index As String
    Public Property Sku_Index() As String
        Get
            Return Me._Sku_Index
        End Get
        Set(value As String)
            Me._Sku_Index = value
        End Set
    End Property
    
	Private _Package_Index As String
    Public Property Package_Index() As String
        Get
            Return Me._Package_Index
        End Get
        Set(value As String)
            Me._Package_Index = value
        End Set
    End Property
    
	Private _ItemStatus_Index As String
    Public Property ItemStatus_Index() As String
        Get
            Return Me._ItemStatus_Index
        End Get
        Set(value As String)
            Me._ItemStatus_Index = value
        End Set
    End Property
    
	''' <summary>
	''' A Double defaults to 0, and Insert and Update write that 0 as the quantity when the property
	''' was never set.
	''' </summary>
	Private _Qty As Double
    Public Property Qty() As Double
        Get
            Return Me._Qty
        End Get
        Set(value As Double)
            Me._Qty = value
        End Set
    End Property
    
	Private _Serial_No As String
    Public Property Serial_No() As String
        Get
            Return Me._Serial_No
        End Get
        Set(value As String)
            Me._Serial_No = value
        End Set
    End Property
    
	Private _PLot As String
    Public Property PLot() As String
        Get
            Return Me._PLot
        End Get
        Set(value As String)
            Me._PLot = value
        End Set
    End Property
    
	Private _Str1 As String
    Public Property Str1() As String
        Get
            Return Me._Str1
        End Get
        Set(value As String)
            Me._Str1 = value
        End Set
    End Property
    
	Private _Str2 As String
    Public Property Str2() As String
        Get
            Return Me._Str2
        End Get
        Set(value As String)
            Me._Str2 = value
        End Set
    End Property
    
	Private _Str3 As String
    Public Property Str3() As String
        Get
            Return Me._Str3
        End Get
        Set(value As String)
            Me._Str3 = value
        End Set
    End Property
    
	Private _Str4 As String
    Public Property Str4() As String
        Get
            Return Me._Str4
        End Get
        Set(value As String)
            Me._Str4 = value
        End Set
    End Property
    
	Private _Str5 As String
    Public Property Str5() As String
        Get
            Return Me._Str5
        End Get
        Set(value As String)
            Me._Str5 = value
        End Set
    End Property
    
	Private _add_by As String
    Public Property add_by() As String
        Get
            Return Me._add_by
        End Get
        Set(value As String)
            Me._add_by = value
        End Set
    End Property
    
	''' <summary>
	''' Insert and Update send this and update_date as smalldatetime, whose range is 1900-01-01
	''' through 2079-06-06; a Date left at its default of 0001-01-01 lies outside it, so both have
	''' to be set before any write.
	''' </summary>
	Private _add_date As Date
    Public Property add_date() As Date
        Get
            Return Me._add_date
        End Get
        Set(value As Date)
            Me._add_date = value
        End Set
    End Property
    
	Private _add_branch As Integer
    Public Property add_branch() As Integer
        Get
            Return Me._add_branch
        End Get
        Set(value As Integer)
            Me._add_branch = value
        End Set
    End Property
    
	Private _update_by As String
    Public Property update_by() As String
        Get
            Return Me._update_by
        End Get
        Set(value As String)
            Me._update_by = value
        End Set
    End Property
    
	Private _update_date As Date
    Public Property update_date() As Date
        Get
            Return Me._update_date
        End Get
        Set(value As Date)
            Me._update_date = value
        End Set
    End Property
    
	Private _update_branch As Integer
    Public Property update_branch() As Integer
        Get
            Return Me._update_branch
        End Get
        Set(value As Integer)
            Me._update_branch = value
        End Set
    End Property
    
	Private _comment As String
    Public Property comment() As String
        Get
            Return Me._comment
        End Get
        Set(value As String)
            Me._comment = value
        End Set
    End Property
    

    '/// <summary>
	'/// Method Get All as DataTable
	'/// </summary>
	'/// <Check SP>Send Get_All Command</Check SP>
    Public Sub GetAllAsDataTable()
        Dim SQL As String = " "

        Try

            ' Only rows with status_id 0 are returned, so items marked -1 by Delete drop out here;
            ' the two join queries below apply no status filter.
            SQL = " SELECT" & _
                  "     * " & _
                  " FROM tb_PackingBomItem " & _
                  " WHERE" & _
                  "    status_id = 0 "

            ' execute sql command
            Me.SetSQLString = SQL
            ' The SQL text is set before connecting and running the adapter; if any step throws,
            ' the assignment below is skipped and _dataTable keeps its previous contents.
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable

        Catch ex As Exception

            ' ส่ง exception ออกต่อไป
            Throw ex

        Finally
            ' disconnectDB runs whether the query succeeded or threw, pairing with the connectDB
            ' above.
            Me.disconnectDB()
        End Try
    End Sub


#Region " Method Insert/Update/Delete "

    
    '/// <summary>
	'/// Method Get PackingBomItem
	'/// </summary>
	'/// <Check SP></Check SP>
    Public Sub getPackingBomItem(ByVal Bom_Index As String,ByVal SKU_Index As String)
        ' Loads item rows joined with package description, product names, SKU id and the owning
        ' BOM's own Sku_Index (returned as Sku_IndexBom); each non-empty argument adds one filter,
        ' and with both empty every joined row comes back, whatever its status.
        Dim strSql As String = ""

        Dim objStringBuilder As New Text.StringBuilder

        Try
            
            With objStringBuilder
               .Append("SELECT     tb_PackingBomItem.PackingBomItem_Index, tb_PackingBomItem.PackingBom_Index, tb_PackingBomItem.ItemStatus_Index, ") 
           .Append("          tb_PackingBomItem.Package_Index, tb_PackingBomItem.Sku_Index, tb_PackingBomItem.Qty, tb_PackingBomItem.add_by, ") 
           .Append("          tb_PackingBomItem.add_date, tb_PackingBomItem.comment, tb_PackingBomItem.add_branch, ms_Package.Description AS Package, ") 
           .Append("          ms_Product.Product_Name_th, ms_Product.Product_Name_en, ms_SKU.Sku_Id, tb_PackingBom.Sku_Index AS Sku_IndexBom") 
           ' RIGHT OUTER JOIN keeps every tb_PackingBom row, so a BOM with no items still yields
           ' one row whose item columns are NULL; the LEFT joins hang off the item's Package_Index
           ' and Sku_Index, so those lookups are NULL for such rows as well.
           .Append(" FROM         tb_PackingBomItem RIGHT OUTER JOIN") 
           .Append("           tb_PackingBom ON tb_PackingBomItem.PackingBom_Index = tb_PackingBom.PackingBom_Index LEFT OUTER JOIN") 
           .Append("          ms_Package ON tb_PackingBomItem.Package_Index = ms_Package.Package_Index LEFT OUTER JOIN") 
           .Append("          ms_SKU ON tb_PackingBomItem.Sku_Index = ms_SKU.Sku_Index LEFT OUTER JOIN") 
           .Append("          ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index") 
               ' 1=1 lets each optional filter below begin with AND whether or not an earlier one
               ' was added.
               .Append("  WHERE  1=1  ")

                ' An empty string skips the filter, and VB compares Nothing equal to "", so
                ' Nothing skips it too. Filtering on the item's PackingBom_Index drops the
                ' item-less BOM rows kept by the outer join, since their NULL never equals the
                ' value. Quotes are doubled so a value such as O'K becomes 'O''K' and stays inside
                ' the literal.
                If Bom_Index <> "" Then
               .Append(" AND tb_PackingBomItem.PackingBom_Index = '" & Replace(Bom_Index, "'", "''") & "'")
                End If 
                ' Tests the BOM header's Sku_Index, not the item's, so it picks the BOMs built for
                ' that SKU and returns all their component items; e.g. Bom_Index empty and
                ' SKU_Index 'S1' gives WHERE 1=1 AND tb_PackingBom.Sku_Index = 'S1', which also
                ' keeps an item-less BOM's row.
                If SKU_Index <> "" Then
               .Append(" AND tb_PackingBom.Sku_Index = '" & Replace(SKU_Index, "'", "''") & "'")
                End If 

            End With

           strSql = objStringBuilder.ToString

            ' execute sql command
            Me.SetSQLString = objStringBuilder.ToString
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable

        Catch ex As Exception

            ' ส่ง exception ออกต่อไป
            Throw ex

        Finally
            Me.disconnectDB()
        End Try
    End Sub


    '/// <summary>
    '/// Method Get getPackingBomItem_BySKU_Package
    '/// </summary>
    '/// <Check SP></Check SP>
    Public Sub getPackingBomItem_BySKU_Package(ByVal SKU_Index As String, ByVal Package_Index As String)
        ' Same columns and joins as getPackingBomItem, but both filters test the BOM header, so an
        ' item-less BOM that matches still returns its NULL-item row; the header's Package_Index
        ' used for filtering is not among the selected columns.
        Dim strSql As String = ""

        Dim objStringBuilder As New Text.StringBuilder

        Try

            With objStringBuilder
                .Append("SELECT     tb_PackingBomItem.PackingBomItem_Index, tb_PackingBomItem.PackingBom_Index, tb_PackingBomItem.ItemStatus_Index, ")
                .Append("          tb_PackingBomItem.Package_Index, tb_PackingBomItem.Sku_Index, tb_PackingBomItem.Qty, tb_PackingBomItem.add_by, ")
                .Append("          tb_PackingBomItem.add_date, tb_PackingBomItem.comment, tb_PackingBomItem.add_branch, ms_Package.Description AS Package, ")
                .Append("          ms_Product.Product_Name_th, ms_Product.Product_Name_en, ms_SKU.Sku_Id, tb_PackingBom.Sku_Index AS Sku_IndexBom")
                .Append(" FROM         tb_PackingBomItem RIGHT OUTER JOIN")
                .Append("           tb_PackingBom ON tb_PackingBomItem.PackingBom_Index = tb_PackingBom.PackingBom_Index LEFT OUTER JOIN")
                .Append("          ms_Package ON tb_PackingBomItem.Package_Index = ms_Package.Package_Index LEFT OUTER JOIN")
                .Append("          ms_SKU ON tb_PackingBomItem.Sku_Index = ms_SKU.Sku_Index LEFT OUTER JOIN")
                .Append("          ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index")
                .Append("  WHERE  (1=1) ")

                If SKU_Index <> "" Then
                    .Append(" AND tb_PackingBom.Sku_Index = '" & Replace(SKU_Index, "'", "''") & "'")
                End If
                ' For example SKU_Index 'S1' with Package_Index empty adds only the SKU clause,
                ' giving WHERE (1=1) AND tb_PackingBom.Sku_Index = 'S1'; both empty returns every
                ' BOM.
                If Package_Index <> "" Then
                    .Append(" AND tb_PackingBom.Package_Index = '" & Replace(Package_Index, "'", "''") & "'")
                End If

            End With

            strSql = objStringBuilder.ToString

            ' execute sql command
            Me.SetSQLString = objStringBuilder.ToString
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable

        Catch ex As Exception

            ' ส่ง exception ออกต่อไป
            Throw ex

        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Adds one row from the current property values; Status_Id is not in the column list.
    ''' </summary>
    Public Sub Insert()
        Dim SQL As String = " "
        Try

            SQL = " INSERT INTO tb_PackingBomItem" & _
                        "(PackingBomItem_Index,PackingBom_Index,Sku_Index,Package_Index,ItemStatus_Index,Qty,Serial_No,PLot,Str1,Str2,Str3,Str4,Str5,add_by,add_date,add_branch,update_by,update_date,update_branch,comment)" & _
                  "       VALUES(@PackingBomItem_Index,@PackingBom_Index,@Sku_Index,@Package_Index,@ItemStatus_Index,@Qty,@Serial_No,@PLot,@Str1,@Str2,@Str3,@Str4,@Str5,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@comment)"
            With Me.SQLServerCommand.Parameters
                ' SQLServerCommand lives on this instance and is reused, so parameters from an
                ' earlier Insert or Update would otherwise stay on it alongside the new ones.
                .Clear()
                ' Widths: 13 characters for the four index keys, 50 for status, serial, lot and
                ' the by-columns, 100 for Str1 to Str5 and comment.
                .Add("@PackingBomItem_Index", SqlDbType.VarChar, 13).Value = Me._PackingBomItem_Index
                .Add("@PackingBom_Index", SqlDbType.VarChar, 13).Value = Me._PackingBom_Index
                .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = Me._Sku_Index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = Me._Package_Index
                .Add("@ItemStatus_Index", SqlDbType.VarChar, 50).Value = Me._ItemStatus_Index
                .Add("@Qty", SqlDbType.Float, 15).Value = Me._Qty
                .Add("@Serial_No", SqlDbType.VarChar, 50).Value = Me._Serial_No
                .Add("@PLot", SqlDbType.VarChar, 50).Value = Me._PLot
                .Add("@Str1", SqlDbType.VarChar, 100).Value = Me._Str1
                .Add("@Str2", SqlDbType.VarChar, 100).Value = Me._Str2
                .Add("@Str3", SqlDbType.VarChar, 100).Value = Me._Str3
                .Add("@Str4", SqlDbType.VarChar, 100).Value = Me._Str4
                .Add("@Str5", SqlDbType.VarChar, 100).Value = Me._Str5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = Me._add_by
                ' smalldatetime stores whole minutes, so a time such as 10:15:40 is saved as
                ' 10:16.
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = Me._add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = Me._add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = Me._update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = Me._update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = Me._update_branch
                .Add("@comment", SqlDbType.VarChar, 100).Value = Me._comment
            End With

            Me.SetSQLString = SQL
            ' Command type and Non_Result are set before connecting, the same order Update and
            ' Delete use.
            Me.SetCommandType = enuCommandType.Command
            Me.SetEXEC_TYPE = EXEC.Non_Result
            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            Me.disconnectDB()
        End Try


    End Sub

    ''' <summary>
    ''' Rewrites every column of the row matched by PackingBomItem_Index, add_by, add_date and
    ''' add_branch included, so properties not loaded from the stored row replace its values;
    ''' Status_Id is not in the SET list, so a row marked deleted stays marked.
    ''' </summary>
    Public Sub Update()
        Dim SQL As String = " "
        Try

            ' The key is set from the same parameter it is matched on, so it never changes; if no
            ' row has that index, no row is updated.
            SQL = " UPDATE tb_PackingBomItem SET" & _
         " PackingBomItem_Index=@PackingBomItem_Index," & _
         "     PackingBom_Index=@PackingBom_Index," & _
         "     Sku_Index=@Sku_Index," & _
         "     Package_Index=@Package_Index," & _
         "     ItemStatus_Index=@ItemStatus_Index," & _
         "     Qty=@Qty," & _
         "     Serial_No=@Serial_No," & _
         "     PLot=@PLot," & _
         "     Str1=@Str1," & _
         "     Str2=@Str2," & _
         "     Str3=@Str3," & _
         "     Str4=@Str4," & _
         "     Str5=@Str5," & _
         "     add_by=@add_by," & _
         "     add_date=@add_date," & _
         "     add_branch=@add_branch," & _
         "     update_by=@update_by," & _
         "     update_date=@update_date," & _
         "     update_branch=@update_branch," & _
         "     comment=@comment" & _
         "            WHERE" & _
         "          PackingBomItem_Index = @PackingBomItem_Index"
            With Me.SQLServerCommand.Parameters
                ' This list mirrors Insert's names, types and widths exactly; a change to one
                ' column belongs in both methods.
                .Clear()
                .Add("@PackingBomItem_Index", SqlDbType.VarChar, 13).Value = Me._PackingBomItem_Index
                .Add("@PackingBom_Index", SqlDbType.VarChar, 13).Value = Me._PackingBom_Index
                .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = Me._Sku_Index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = Me._Package_Index
                .Add("@ItemStatus_Index", SqlDbType.VarChar, 50).Value = Me._ItemStatus_Index
                .Add("@Qty", SqlDbType.Float, 15).Value = Me._Qty
                .Add("@Serial_No", SqlDbType.VarChar, 50).Value = Me._Serial_No
                .Add("@PLot", SqlDbType.VarChar, 50).Value = Me._PLot
                .Add("@Str1", SqlDbType.VarChar, 100).Value = Me._Str1
                .Add("@Str2", SqlDbType.VarChar, 100).Value = Me._Str2
                .Add("@Str3", SqlDbType.VarChar, 100).Value = Me._Str3
                .Add("@Str4", SqlDbType.VarChar, 100).Value = Me._Str4
                .Add("@Str5", SqlDbType.VarChar, 100).Value = Me._Str5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = Me._add_by
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = Me._add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = Me._add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = Me._update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = Me._update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = Me._update_branch
                .Add("@comment", SqlDbType.VarChar, 100).Value = Me._comment
            End With

            Me.SetSQLString = SQL
            Me.SetCommandType = enuCommandType.Command
            Me.SetEXEC_TYPE = EXEC.Non_Result
            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            Me.disconnectDB()
        End Try


    End Sub

    ''' <summary>
    ''' Soft delete: the row stays in tb_PackingBomItem with Status_Id -1, which the status_id = 0
    ''' filter of GetAllAsDataTable excludes, while both join queries still return it.
    ''' </summary>
    Public Sub Delete()
        Dim SQL As String = ""

        Try

            ' The index is quoted into the text rather than bound as a parameter; doubling quotes
            ' turns A'1 into 'A''1' so it does not close the literal. If no row matches, no row
            ' changes.
            SQL = " UPDATE tb_PackingBomItem SET Status_Id=-1 WHERE PackingBomItem_Index='" & Replace(_PackingBomItem_Index, "'", "''") & "'"

            Me.SetSQLString = SQL
            Me.SetCommandType = enuCommandType.Command
            Me.SetEXEC_TYPE = EXEC.Non_Result
            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub
#End Region

End Class
