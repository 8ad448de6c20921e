' Reads and writes rows of tb_PackingBom, which ties an SKU, a package and an item status to a
' quantity, a weight and box dimensions. Callers fill the public properties and then call Insert
' or Update, which copy each backing field into a named SQL parameter; Delete needs only
' PackingBom_Index. GetAllAsDataTable and getPackingBomView leave their result in the DataTable
' property, while isExistID returns a flag and also leaves the raw count in ScalarOutput. Every
' database method hands its SQL to the inherited DBType_SQLServer members, calls connectDB before
' running, and calls disconnectDB in its Finally block.
Imports WMS_STD_Formula
Imports System.Data.SqlClient
Public Class tb_PackingBom : Inherits DBType_SQLServer


    ''' <summary>
    ''' Holds the result of the last GetAllAsDataTable or getPackingBomView call. Insert, Update and
    ''' Delete set it to Nothing, so read DataTable right after a query, not after a write.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Raw count text from the last isExistID call, so callers can read the number and not just the
    ''' Boolean.
    ''' </summary>
    Private _scalarOutput As String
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

    Private _PackingBom_Index As String

    Private _PackingBom_Id As String

    Private _Sku_Index As String

    Private _Package_Index As String

    Private _ItemStatus_Index As String

    Private _Qty As Double

    Private _Weight As Double

    ''' <summary>
    ''' Written only by Update; Insert leaves this column out of its column list.
    ''' </summary>
    Private _Weight_Sum As Double

    Private _VolumeX As Double

    Private _VolumeY As Double

    Private _VolumeZ As Double

    Private _Volume As Double

    Private _Serial_No As String

    Private _Str1 As String

    Private _Str2 As String

    Private _Str3 As String

    Private _Str4 As String

    Private _Str5 As String

    Private _add_by As String

    ''' <summary>
    ''' A Date field that is never assigned holds Date.MinValue, which lies outside the
    ''' SmallDateTime range used by Insert and Update. Callers must therefore set add_date and
    ''' update_date before either write.
    ''' </summary>
    Private _add_date As Date

    Private _add_branch As Integer

    Private _update_by As String

    Private _update_date As Date

    Private _update_branch As Integer

    Private _comment As String

    Public Property PackingBom_Index() As String
        Get
            Return _PackingBom_Index
        End Get
        Set(ByVal value As String)
            _PackingBom_Index = Value
        End Set
    End Property

    Public Property PackingBom_Id() As String
        Get
            Return _PackingBom_Id
        End Get
        Set(ByVal value As String)
            _PackingBom_Id = Value
        End Set
    End Property

    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal value As String)
            _Sku_Index = Value
        End Set
    End Property

    Public Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
        Set(ByVal value As String)
            _Package_Index = Value
        End Set
    End Property

    Public Property ItemStatus_Index() As String
        Get
            Return _ItemStatus_Index
        End Get
        Set(ByVal value As String)
            _ItemStatus_Index = Value
        End Set
    End Property

    Public Property Qty() As Double
        Get
            Return _Qty
        End Get
        Set(ByVal value As Double)
            _Qty = Value
        End Set
    End Property

    Public Property Weight() As Double
        Get
            Return _Weight
        End Get
        Set(ByVal value As Double)
            _Weight = Value
        End Set
    End Property

    Public Property Weight_Sum() As Double
        Get
            Return _Weight_Sum
        End Get
        Set(ByVal value As Double)
            _Weight_Sum = Value
        End Set
    End Property

    Public Property VolumeX() As Double
        Get
            Return _VolumeX
        End Get
        Set(ByVal value As Double)
            _VolumeX = Value
        End Set
    End Property

    Public Property VolumeY() As Double
        Get
            Return _VolumeY
        End Get
        Set(ByVal value As Double)
            _VolumeY = Value
        End Set
    End Property

    Public Property VolumeZ() As Double
        Get
            Return _VolumeZ
        End Get
        Set(ByVal value As Double)
            _VolumeZ = Value
        End Set
    End Property

    Public Property Volume() As Double
        Get
            Return _Volume
        End Get
        Set(ByVal value As Double)
            _Volume = Value
        End Set
    End Property

    Public Property Serial_No() As String
        Get
            Return _Serial_No
        End Get
        Set(ByVal value As String)
            _Serial_No = Value
        End Set
    End Property

    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal value As String)
            _Str1 = Value
        End Set
    End Property

    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal value As String)
            _Str2 = Value
        End Set
    End Property

    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal value As String)
            _Str3 = Value
        End Set
    End Property

    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal value As String)
            _Str4 = Value
        End Set
    End Property

    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal value As String)
            _Str5 = Value
        End Set
    End Property

    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = Value
        End Set
    End Property

    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = Value
        End Set
    End Property

    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = Value
        End Set
    End Property

    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = Value
        End Set
    End Property

    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = Value
        End Set
    End Property

    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = Value
        End Set
    End Property

    Public Property comment() As String
        Get
            Return _comment
        End Get
        Set(ByVal value As String)
            _comment = Value
        End Set
    End Property

    ''' <summary>
    ''' Fills DataTable with every row whose status_id is exactly 0. Rows marked -1 by Delete, and
    ''' rows with any other status value, are left out, whereas getPackingBomView drops only -1.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim buf As String = " "
        Try
            buf = " SELECT     *  FROM tb_PackingBom  WHERE    status_id = 0 "

            ' The SQL text is handed over first, then the adapter runs, and the filled table is
            ' copied into _dataTable.
            SetSQLString = buf
            connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Builds a display view of packing BOM rows with the SKU code, product names, status
    ''' description and package description, and stores it in DataTable. Each filter is skipped when
    ''' its argument is empty. VB compares Nothing as equal to "", so Nothing also skips a filter,
    ''' and with both arguments empty every row not marked -1 is returned.
    ''' </summary>
    Public Sub getPackingBomView(ByVal Bom_Index As String, ByVal Sku_Index As String)
        Dim sqlQuery As String = ""
        Dim sqlCmd As New Text.StringBuilder
        Try

            sqlCmd.Append("SELECT     tb_PackingBom.PackingBom_Index, tb_PackingBom.PackingBom_Id, tb_PackingBom.Sku_Index, tb_PackingBom.Package_Index,   ")
            sqlCmd.Append("            tb_PackingBom.ItemStatus_Index, tb_PackingBom.add_date, tb_PackingBom.add_by, tb_PackingBom.comment, ")
            sqlCmd.Append("            tb_PackingBom.Qty, tb_PackingBom.Volume, ms_SKU.Sku_Id,  ")
            sqlCmd.Append("            ms_ItemStatus.Description AS Status, ms_Package.Description AS Package, ms_Product.Product_Index,  ")
            sqlCmd.Append("            ms_Product.Product_Name_th, ms_Product.Product_Name_en,ms_Product.Product_Id,tb_PackingBom.VolumeY,tb_PackingBom.VolumeZ,tb_PackingBom.VolumeX,tb_PackingBom.Weight ")
            ' tb_PackingBom is the kept side of every outer join, so a BOM row still appears, with
            ' Null lookup columns, when its status, SKU, product or package has no match.
            ' ms_Product is right-joined to ms_SKU first, and that pair is then left-joined to the
            ' BOM on Sku_Index.
            sqlCmd.Append(" FROM         ms_ItemStatus RIGHT OUTER JOIN")
            sqlCmd.Append("             tb_PackingBom ON ms_ItemStatus.ItemStatus_Index = tb_PackingBom.ItemStatus_Index LEFT OUTER JOIN")
            sqlCmd.Append("             ms_Product RIGHT OUTER JOIN ")
            sqlCmd.Append("            ms_SKU ON ms_Product.Product_Index = ms_SKU.Product_Index ON ")
            sqlCmd.Append("             tb_PackingBom.Sku_Index = ms_SKU.Sku_Index LEFT OUTER JOIN ")
            sqlCmd.Append("             ms_Package ON tb_PackingBom.Package_Index = ms_Package.Package_Index")

            ' Excludes only rows marked -1 by Delete; any other status value passes.
            sqlCmd.Append("  WHERE  tb_PackingBom.Status_id != -1  ")

            If Bom_Index <> "" Then
                ' These values are spliced into the SQL text rather than passed as parameters.
                ' Doubling each single quote keeps the value inside the quoted literal; for
                ' example, ab'c becomes 'ab''c'.
                sqlCmd.Append(" AND tb_PackingBom.PackingBom_Index = '" & Bom_Index.Replace("'", "''") & "'")
            End If

            If Sku_Index <> "" Then
                sqlCmd.Append(" AND tb_PackingBom.Sku_Index = '" & Sku_Index.Replace("'", "''") & "'")
            End If

            sqlQuery = sqlCmd.ToString

            SetSQLString = sqlCmd.ToString
            connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one row from the current property values. The parameter list of SQLServerCommand is
    ''' cleared first, so parameters left on it by an earlier method call are dropped before this
    ''' statement's own are added.
    ''' </summary>
    Public Sub Insert()
        Dim buf As String = " "
        Try

            buf = " INSERT INTO tb_PackingBom(PackingBom_Index,PackingBom_Id,Sku_Index,Package_Index,ItemStatus_Index,Qty,Weight,VolumeX,VolumeY,VolumeZ,Volume,Serial_No,Str1,Str2,Str3,Str4,Str5,add_by,add_date,add_branch,update_by,update_date,update_branch,comment)       VALUES(@PackingBom_Index,@PackingBom_Id,@Sku_Index,@Package_Index,@ItemStatus_Index,@Qty,@Weight,@VolumeX,@VolumeY,@VolumeZ,@Volume,@Serial_No,@Str1,@Str2,@Str3,@Str4,@Str5,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@comment)"

            With SQLServerCommand.Parameters
                .Clear()
                ' The third argument is the parameter size. A string longer than it, such as more
                ' than 13 characters for the index columns, is cut to that length when sent.
                .Add("@PackingBom_Index", SqlDbType.VarChar, 13).Value = _PackingBom_Index
                .Add("@PackingBom_Id", SqlDbType.VarChar, 13).Value = _PackingBom_Id
                .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _Sku_Index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _Package_Index
                .Add("@ItemStatus_Index", SqlDbType.VarChar, 50).Value = _ItemStatus_Index
                ' For Float, Int and SmallDateTime the size argument has no effect, because the
                ' type fixes the width.
                .Add("@Qty", SqlDbType.Float, 15).Value = _Qty
                .Add("@Weight", SqlDbType.Float, 15).Value = _Weight
                .Add("@VolumeX", SqlDbType.Float, 15).Value = _VolumeX
                .Add("@VolumeY", SqlDbType.Float, 15).Value = _VolumeY
                .Add("@VolumeZ", SqlDbType.Float, 15).Value = _VolumeZ
                .Add("@Volume", SqlDbType.Float, 15).Value = _Volume
                .Add("@Serial_No", SqlDbType.VarChar, 50).Value = _Serial_No
                .Add("@Str1", SqlDbType.VarChar, 100).Value = _Str1
                .Add("@Str2", SqlDbType.VarChar, 100).Value = _Str2
                .Add("@Str3", SqlDbType.VarChar, 100).Value = _Str3
                .Add("@Str4", SqlDbType.VarChar, 100).Value = _Str4
                .Add("@Str5", SqlDbType.VarChar, 100).Value = _Str5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Add("@comment", SqlDbType.VarChar, 100).Value = _comment
            End With

            ' Command type and execution kind are set on the base class before connectDB and
            ' EXEC_Command run the statement.
            SetSQLString = buf
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs whether the write succeeded or threw, so DataTable is always Nothing after this
            ' method.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites every column of the row whose PackingBom_Index matches, including add_by,
    ''' add_date and add_branch. Callers must keep the original audit values in those properties, or
    ''' they are replaced by whatever the properties hold.
    ''' </summary>
    Public Sub Update()
        Dim buf As String = " "
        Try

            ' PackingBom_Index appears in both SET and WHERE with the same parameter, so the key
            ' never changes; Update cannot move a row to a new index.
            buf = " UPDATE tb_PackingBom SET PackingBom_Index=@PackingBom_Index, " & _
                              "    PackingBom_Id=@PackingBom_Id, " & _
                              "    Sku_Index=@Sku_Index, " & _
                              "    Package_Index=@Package_Index, " & _
                              "    ItemStatus_Index=@ItemStatus_Index, " & _
                              "    Qty=@Qty, " & _
                              "    Weight=@Weight, " & _
                              "    Weight_Sum=@Weight_Sum, " & _
                              "    VolumeX=@VolumeX, " & _
                              "    VolumeY=@VolumeY, " & _
                              "    VolumeZ=@VolumeZ, " & _
                              "    Volume=@Volume, " & _
                              "    Serial_No=@Serial_No, " & _
                              "    Str1=@Str1, " & _
                              "    Str2=@Str2, " & _
                              "    Str3=@Str3, " & _
                              "    Str4=@Str4, " & _
                              "    Str5=@Str5, " & _
                              "    add_by=@add_by, " & _
                              "    add_date=@add_date, " & _
                              "    add_branch=@add_branch, " & _
                              "    update_by=@update_by, " & _
                              "    update_date=@update_date, " & _
                              "    update_branch=@update_branch, " & _
                              "    comment=@comment " & _
                              "           WHERE  " & _
                              "        PackingBom_Index = @PackingBom_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@PackingBom_Index", SqlDbType.VarChar, 13).Value = _PackingBom_Index
                .Add("@PackingBom_Id", SqlDbType.VarChar, 13).Value = _PackingBom_Id
                .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _Sku_Index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _Package_Index
                .Add("@ItemStatus_Index", SqlDbType.VarChar, 50).Value = _ItemStatus_Index
                .Add("@Qty", SqlDbType.Float, 15).Value = _Qty
                .Add("@Weight", SqlDbType.Float, 15).Value = _Weight
                ' Weight_Sum is bound only here; Insert has no matching parameter.
                .Add("@Weight_Sum", SqlDbType.Float, 15).Value = _Weight_Sum
                .Add("@VolumeX", SqlDbType.Float, 15).Value = _VolumeX
                .Add("@VolumeY", SqlDbType.Float, 15).Value = _VolumeY
                .Add("@VolumeZ", SqlDbType.Float, 15).Value = _VolumeZ
                .Add("@Volume", SqlDbType.Float, 15).Value = _Volume
                .Add("@Serial_No", SqlDbType.VarChar, 50).Value = _Serial_No
                .Add("@Str1", SqlDbType.VarChar, 100).Value = _Str1
                .Add("@Str2", SqlDbType.VarChar, 100).Value = _Str2
                .Add("@Str3", SqlDbType.VarChar, 100).Value = _Str3
                .Add("@Str4", SqlDbType.VarChar, 100).Value = _Str4
                .Add("@Str5", SqlDbType.VarChar, 100).Value = _Str5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Add("@comment", SqlDbType.VarChar, 100).Value = _comment

            End With

            SetSQLString = buf
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()

        End Try
    End Sub

    ''' <summary>
    ''' Hard-deletes every packing BOM of one SKU together with its tb_PackingBomItem rows, unlike
    ''' Delete, which only marks a single row.
    ''' </summary>
    Public Sub CancelBom(ByVal SKU_Index As String)
        Try
            Dim buf As String = ""
            ' Items go first because they are found through their parent BOM's Sku_Index. If the
            ' parents were removed first, the subquery would match nothing and the item rows would
            ' remain.
            buf = " DELETE FROM tb_PackingBomItem "
            buf = buf & " WHERE PackingBom_Index IN " _
                  & " (SELECT PackingBom_Index FROM tb_PackingBom WHERE Sku_Index = @Sku_Index)"
            SQLServerCommand.Parameters.Clear()
            ' A Nothing SKU is sent as an empty string, so it matches only rows whose Sku_Index is
            ' empty.
            SQLServerCommand.Parameters.Add("@Sku_Index", SqlDbType.VarChar).Value = If(SKU_Index, "")
            SetSQLString = buf
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

            'Delete From tb_PackingBom
            buf = " DELETE FROM tb_PackingBom "
            ' Parameters are not cleared between the two statements, so the @Sku_Index bound above
            ' also serves this DELETE. Clearing them here would leave the second statement without
            ' its value.
            buf = buf & " WHERE Sku_Index = @Sku_Index"

            SetSQLString = buf
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Soft delete: sets Status_Id to -1 for the row named by PackingBom_Index. This hides the row
    ''' from both read methods but keeps it, and its tb_PackingBomItem rows, in the tables.
    ''' </summary>
    Public Sub Delete()
        Dim buf As String = ""
        Try
            buf = " UPDATE tb_PackingBom SET Status_Id=-1 WHERE PackingBom_Index=@PackingBom_Index"
            SQLServerCommand.Parameters.Clear()
            ' Only PackingBom_Index needs to be set. A Nothing index is sent as an empty string,
            ' so only rows with an empty index are updated.
            SQLServerCommand.Parameters.Add("@PackingBom_Index", SqlDbType.VarChar).Value = If(_PackingBom_Index, "")

            SetSQLString = buf
            SetCommandType = enuCommandType.StoreProcedure
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Reports whether any tb_PackingBom row exists for the SKU, whatever its status. Rows marked
    ''' -1 by Delete still count, so an SKU whose BOMs were all removed with Delete keeps returning
    ''' True until CancelBom deletes them.
    ''' </summary>
    Public Function isExistID(ByVal Sku_Index As String) As Boolean
        Try

            Dim sqlCmd As String = " select count(*) from tb_PackingBom where Sku_Index = @Sku_Index  "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = Sku_Index

            SetSQLString = sqlCmd
            SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.StoreProcedure
            SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.Scalar
            connectDB()
            EXEC_Command()
            ' The count(*) result is kept as text; for example, it is "3" when three rows match.
            _scalarOutput = Me.GetScalarOutput

            ' "0" or an empty result means no BOM, and any other text, such as "3", means at least
            ' one. Trim removes surrounding spaces before the comparison.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex

        Finally
            disconnectDB()
        End Try

    End Function


End Class
