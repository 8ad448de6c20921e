' Reads and writes tb_PackingItem rows through the inherited SQL Server helper, with one property
' per column that Insert and Update send as typed parameters. GetAllAsDataTable fills the shared
' _dataTable with rows whose status_id is 0, and Delete hides a row from that query by setting its
' Status_Id to -1 rather than removing it. Each method pairs connectDB with disconnectDB in
' Finally, and the three writes leave _dataTable set to Nothing, so DataTable has to be read after
' the read call and before any write on the same instance.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula.DBType_SQLServer


Public Class tb_PackingItem
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Starts as an empty table; a read that throws before its assignment leaves the previous table
    ''' in place.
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
    ''' Key for the WHERE clause of Update and the match in Delete; Insert writes it as given, so
    ''' the caller supplies the value.
    ''' </summary>
    Private _PackingItem_Index As String
    Public Property PackingItem_Index() As String
        Get
            Return Me._PackingItem_Index
        End Get
        Set(value As String)
            Me._PackingItem_Index = value
        End Set
    End Property
    
	Private _Packing_Index As String
    Public Property Packing_Index() As String
        Get
            Return Me._Packing_Index
        End Get
        Set(value As String)
            Me._Packing_Index = value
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
    
	Private _PLot As String
    Public Property PLot() As String
        Get
            Return Me._PLot
        End Get
        Set(value As String)
            Me._PLot = value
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
    
	Private _Serial_No As String
    Public Property Serial_No() As String
        Get
            Return Me._Serial_No
        End Get
        Set(value As String)
            Me._Serial_No = value
        End Set
    End Property
    
	''' <summary>
	''' A Double defaults to 0, which Insert and Update write as the quantity when the property was
	''' never set.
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
	''' Insert and Update send both add_date and update_date as smalldatetime, whose earliest value
	''' is 1900-01-01, so each must be set first; a Date left at its default of 0001-01-01 falls
	''' outside that range.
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

            ' Only status_id 0 rows are read, so an item marked -1 by Delete no longer appears
            ' here.
            SQL = " SELECT" & _
                  "     * " & _
                  " FROM tb_PackingItem " & _
                  " WHERE" & _
                  "    status_id = 0 "

            ' execute sql command
            Me.SetSQLString = SQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            ' Replaced only after the adapter has run; disconnectDB in Finally runs after success
            ' or a thrown error alike.
            Me._dataTable = Me.GetDataTable

        Catch ex As Exception

            ' ส่ง exception ออกต่อไป
            Throw ex

        Finally
            Me.disconnectDB()
        End Try
    End Sub


#Region " Method Insert/Update/Delete "

    ''' <summary>
    ''' Inserts one row built entirely from the properties; Status_Id is not among the listed
    ''' columns.
    ''' </summary>
    Public Sub Insert()
        Dim SQL As String = " "
        Try

            SQL = " INSERT INTO tb_PackingItem" & _
                        "(PackingItem_Index,Packing_Index,Sku_Index,Package_Index,PLot,ItemStatus_Index,Serial_No,Qty,Str1,Str2,Str3,Str4,Str5,add_by,add_date,add_branch,update_by,update_date,update_branch,comment)" & _
                  "       VALUES(@PackingItem_Index,@Packing_Index,@Sku_Index,@Package_Index,@PLot,@ItemStatus_Index,@Serial_No,@Qty,@Str1,@Str2,@Str3,@Str4,@Str5,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@comment)"
            With Me.SQLServerCommand.Parameters
                ' The command object persists on this instance, so its parameters are cleared
                ' before the twenty below are added; an earlier Update's parameters would
                ' otherwise remain on it.
                .Clear()
                ' Widths: 13 characters for the four index keys, 50 for lot, status, serial and
                ' the by-columns, 100 for Str1 to Str5 and comment.
                .Add("@PackingItem_Index", SqlDbType.VarChar, 13).Value = Me._PackingItem_Index
                .Add("@Packing_Index", SqlDbType.VarChar, 13).Value = Me._Packing_Index
                .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = Me._Sku_Index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = Me._Package_Index
                .Add("@PLot", SqlDbType.VarChar, 50).Value = Me._PLot
                .Add("@ItemStatus_Index", SqlDbType.VarChar, 50).Value = Me._ItemStatus_Index
                .Add("@Serial_No", SqlDbType.VarChar, 50).Value = Me._Serial_No
                .Add("@Qty", SqlDbType.Float, 15).Value = Me._Qty
                .Add("@Str1", SqlDbType.VarChar, 100).Value = Me._Str1
                .Add("@Str2", SqlDbType.VarChar, 100).Value = Me._Str2
                .Add("@Str3", SqlDbType.VarChar, 100).Value = Me._Str3
                .Add("@Str4", SqlDbType.VarChar, 100).Value = Me._Str4
                .Add("@Str5", SqlDbType.VarChar, 100).Value = Me._Str5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = Me._add_by
                ' smalldatetime stores whole minutes, so 14:30:45 is saved as 14:31.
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
            ' Set to Nothing after success or failure, so code reading DataTable right after a
            ' write gets Nothing.
            Me._dataTable = Nothing
            Me.disconnectDB()
        End Try


    End Sub

    ''' <summary>
    ''' Overwrites every column, the add fields included, for the row whose PackingItem_Index
    ''' matches; properties not loaded first replace the stored values, and Status_Id is left as it
    ''' is.
    ''' </summary>
    Public Sub Update()
        Dim SQL As String = " "
        Try

            SQL = " UPDATE tb_PackingItem SET" & _
         " PackingItem_Index=@PackingItem_Index," & _
         "     Packing_Index=@Packing_Index," & _
         "     Sku_Index=@Sku_Index," & _
         "     Package_Index=@Package_Index," & _
         "     PLot=@PLot," & _
         "     ItemStatus_Index=@ItemStatus_Index," & _
         "     Serial_No=@Serial_No," & _
         "     Qty=@Qty," & _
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
         "          PackingItem_Index = @PackingItem_Index"
            ' Same twenty parameters, names, types and widths as Insert; keep the two lists in
            ' step when a column changes.
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@PackingItem_Index", SqlDbType.VarChar, 13).Value = Me._PackingItem_Index
                .Add("@Packing_Index", SqlDbType.VarChar, 13).Value = Me._Packing_Index
                .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = Me._Sku_Index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = Me._Package_Index
                .Add("@PLot", SqlDbType.VarChar, 50).Value = Me._PLot
                .Add("@ItemStatus_Index", SqlDbType.VarChar, 50).Value = Me._ItemStatus_Index
                .Add("@Serial_No", SqlDbType.VarChar, 50).Value = Me._Serial_No
                .Add("@Qty", SqlDbType.Float, 15).Value = Me._Qty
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
    ''' Marks the row with Status_Id -1 instead of removing it; it stays in the table but
    ''' GetAllAsDataTable no longer returns it. If no row matches the index, no row changes.
    ''' </summary>
    Public Sub Delete()
        Dim SQL As String = ""

        Try

            ' The index is quoted into the text with single quotes doubled, e.g. B'7 becomes
            ' 'B''7', so the quote does not close the literal early.
            SQL = " UPDATE tb_PackingItem SET Status_Id=-1 WHERE PackingItem_Index='" & Replace(_PackingItem_Index, "'", "''") & "'"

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
