' Builds a picking list of stock balances, lets the user choose quantities, and reserves them
' before returning. Load shows the customer and calls Search, which binds the grid to
' GetLocationBalance's query result. The caller must set Customer_Index before showing the form,
' because the query filters on it. On Select, GetPickedRows turns the ticked rows into a new table
' with proportional weight, volume, item and price amounts, and ReservePicked books each row's
' share against its balance. Only after that does the form close with OK and leave the table in
' objTmpWithDrawItem. GetPickedRows and ReservePicked are Shared, so other screens can call them
' on their own balance tables.
Imports System.Data.SqlClient

Namespace Global.WMS_STD_OUTB

    ''' <summary>
    ''' Stock picking dialog of the outbound screens (reservation, borrow, borrow return): lists the
    ''' customer's location balances that still have free stock (Qty_Bal - ReserveQty), optionally of
    ''' one receive order (chkOrder_No / txtOrder_No) or SKU. The user ticks rows and types the
    ''' quantity to take; Select hands the ticked rows back in objTmpWithDrawItem with Qty and the
    ''' weight, volume, item quantity and price of that quantity (WeightOut, VolumeOut, QtyItemOut,
    ''' Price_Out) and the quantity in the SKU's own unit (Total_Qty). objTmpWithDrawItem stays Nothing when the dialog is closed without a pick.
    ''' </summary>
    Public Class frmPicking_Reserv
        Inherits System.Windows.Forms.Form

        Private _DocumentType_Index As String = ""
        ''' <summary>
        ''' Customer_Id and Customer_Name only feed the caption label, while Customer_Index drives
        ''' the query.
        ''' </summary>
        Public Customer_Id As String = ""
        Public Customer_Index As String = ""
        Public Customer_Name As String = ""
        Public Consignee_Index As String = ""
        Public Consignee_Name As String = ""
        Public WithDraw_Date As Date = Now
        ''' <summary>The picked rows; Nothing until Select hands back at least one row.</summary>
        Public objTmpWithDrawItem As DataTable = Nothing

        Friend WithEvents lblCustomer As System.Windows.Forms.Label
        Friend WithEvents lblSku_Id As System.Windows.Forms.Label
        Friend WithEvents txtSku_Id As System.Windows.Forms.TextBox
        Public WithEvents chkOrder_No As System.Windows.Forms.CheckBox
        Public WithEvents txtOrder_No As System.Windows.Forms.TextBox
        Friend WithEvents btnSearch As System.Windows.Forms.Button
        Friend WithEvents grdLocationBalance As System.Windows.Forms.DataGridView
        Friend WithEvents btnSelect As System.Windows.Forms.Button
        Friend WithEvents btnExit As System.Windows.Forms.Button

        Public Sub New(ByVal DocumentType_Index As String)
            _DocumentType_Index = DocumentType_Index
            InitializeComponent()
        End Sub

        Public ReadOnly Property DocumentType_Index() As String
            Get
                Return _DocumentType_Index
            End Get
        End Property

        Private Sub InitializeComponent()
            Me.lblCustomer = New Label With {.Name = "lblCustomer", .Location = New Point(12, 12), .AutoSize = True}
            Me.lblSku_Id = New Label With {.Name = "lblSku_Id", .Text = "SKU", .Location = New Point(12, 42), .AutoSize = True}
            Me.txtSku_Id = New TextBox With {.Name = "txtSku_Id", .Location = New Point(60, 38), .Size = New Size(140, 20)}
            Me.chkOrder_No = New CheckBox With {.Name = "chkOrder_No", .Text = "Order No", .Location = New Point(215, 40), .AutoSize = True}
            Me.txtOrder_No = New TextBox With {.Name = "txtOrder_No", .Location = New Point(300, 38), .Size = New Size(140, 20)}
            Me.btnSearch = New Button With {.Name = "btnSearch", .Text = "Search", .Location = New Point(455, 36), .Size = New Size(80, 24)}
            Me.grdLocationBalance = New DataGridView With {.Name = "grdLocationBalance", .Location = New Point(12, 70), .Size = New Size(760, 330), .AllowUserToAddRows = False,
                .AllowUserToDeleteRows = False, .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom}
            Me.btnSelect = New Button With {.Name = "btnSelect", .Text = "Select", .Location = New Point(606, 410), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
            Me.btnExit = New Button With {.Name = "btnExit", .Text = "Exit", .Location = New Point(692, 410), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
            Me.Controls.AddRange(New Control() {lblCustomer, lblSku_Id, txtSku_Id, chkOrder_No, txtOrder_No, btnSearch, grdLocationBalance, btnSelect, btnExit})
            Me.Name = "frmPicking_Reserv"
            Me.Text = "Picking"
            Me.ClientSize = New Size(784, 450)
            Me.StartPosition = FormStartPosition.CenterParent
        End Sub

        Private Sub frmPicking_Reserv_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Try
                lblCustomer.Text = Customer_Id & " " & Customer_Name
                ' A failing search here shows its message and leaves the dialog open with an empty
                ' grid.
                Call Search()
            Catch ex As Exception
                WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' The customer's balances with free stock (VIEW_LocationBalance: a receipt's stock is its customer's), as rows the item grids of the outbound screens
        ''' take (names as their columns' DataPropertyName), plus chkSelect and Qty (the free stock)
        ''' for the user to pick.
        ''' </summary>
        Public Function GetLocationBalance(ByVal pstrSku_Id As String, ByVal pstrOrder_No As String) As DataTable
            Dim oDB As New WMS_SM_Formula.DBType_SQLServer
            ' Qty_Free is the balance minus what is already reserved, and the WHERE keeps only
            ' rows where it is positive. For example, Qty_Bal 10 with ReserveQty 4 is listed with
            ' 6 free, while 10 with 10 is left out. The LEFT JOINs keep a balance row even when a
            ' master row is absent, with those columns then null.
            Dim strSQL As String = " SELECT lb.LocationBalance_Index, lb.Location_Index, l.Location_Alias, lb.Sku_Index, s.Sku_Id, s.Str1 AS Sku_Description, " & _
                                   "        p.Product_Name_th, lb.Package_Index, pk.Description AS Package_sku, pk.Description, lb.Item_Package_Index, " & _
                                   "        s.Package_Index AS Sku_Package_Index, spk.Description AS Sku_PackageDescription, " & _
                                   "        lb.ItemStatus_Index, st.Description AS ItemStatus_Description, lb.Order_Index, lb.OrderItem_Index, " & _
                                   "        lb.Tag_No, lb.Lot_No, lb.PLot AS Plot, lb.Serial_No, lb.Mfg_Date, lb.Exp_Date, lb.PalletType_Index, lb.Pallet_Qty, " & _
                                   "        lb.Customer_Index, lb.Qty_Bal, lb.Qty_Bal - lb.ReserveQty AS Qty_Free, lb.Weight_Bal, lb.Volume_Bal, " & _
                                   "        lb.Qty_Item_Bal, lb.OrderItem_Price_Bal " & _
                                   " FROM VIEW_LocationBalance lb " & _
                                   "      LEFT JOIN ms_SKU s ON s.Sku_Index = lb.Sku_Index " & _
                                   "      LEFT JOIN ms_Product p ON p.Product_Index = s.Product_Index " & _
                                   "      LEFT JOIN ms_Location l ON l.Location_Index = lb.Location_Index " & _
                                   "      LEFT JOIN ms_ItemStatus st ON st.ItemStatus_Index = lb.ItemStatus_Index " & _
                                   "      LEFT JOIN ms_Package pk ON pk.Package_Index = lb.Package_Index " & _
                                   "      LEFT JOIN ms_Package spk ON spk.Package_Index = s.Package_Index " & _
                                   " WHERE lb.Customer_Index = @Customer_Index AND lb.Qty_Bal - lb.ReserveQty > 0 "
            With oDB.SQLServerCommand.Parameters
                ' Clearing first ensures that only this query's parameters are on the command.
                .Clear()
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = Customer_Index
                ' The SKU filter is a prefix match: "AB" becomes the pattern AB%, which matches
                ' AB100. A % or _ typed by the user acts as a wildcard.
                If pstrSku_Id <> "" Then
                    strSQL &= " AND s.Sku_Id LIKE @Sku_Id "
                    .Add("@Sku_Id", SqlDbType.VarChar, 50).Value = pstrSku_Id & "%"
                End If
                If pstrOrder_No <> "" Then
                    ' The order number is matched exactly through tb_Order, so balances of every
                    ' order carrying that number are included.
                    strSQL &= " AND lb.Order_Index IN (SELECT Order_Index FROM tb_Order WHERE Order_No = @Order_No) "
                    .Add("@Order_No", SqlDbType.VarChar, 50).Value = pstrOrder_No
                End If
            End With
            ' ORDER BY is appended last, so it follows any filters added above. Rows sort by SKU,
            ' then oldest Mfg_Date first (SQL Server puts nulls first), and then by index to keep
            ' ties stable.
            oDB.SetSQLString = strSQL & " ORDER BY s.Sku_Id, lb.Mfg_Date, lb.LocationBalance_Index "
            oDB.EXEC_DataAdapter()
            Dim dt As DataTable = oDB.GetDataTable
            ' Qty starts as the row's full free stock, so ticking a row without editing picks
            ' everything free in it.
            dt.Columns.Add("chkSelect", GetType(Boolean)).DefaultValue = False
            dt.Columns.Add("Qty", GetType(Double))
            For Each dr As DataRow In dt.Rows
                dr("chkSelect") = False
                dr("Qty") = dr("Qty_Free")
            Next
            ' Marks the filled values as unchanged, so only the user's later edits make rows
            ' Modified. GetPickedRows skips Deleted rows.
            dt.AcceptChanges()
            Return dt
        End Function

        ''' <summary>
        ''' The ticked rows with a quantity to take, each with WeightOut, VolumeOut, QtyItemOut and
        ''' Price_Out in proportion of Qty to the balance. Throws when a quantity is above the free
        ''' stock of its row; Nothing when no row is ticked.
        ''' </summary>
        ''' <summary>The picked share is reserved, as PICKING.fnPICKING does; the screens give it back
        ''' when an unsaved line is deleted or the form is closed, and confirm takes it off.</summary>
        Public Shared Sub ReservePicked(ByVal dtPicked As DataTable)
            Dim oPick As New WMS_STD_OUTB_Datalayer.PICKING(WMS_STD_OUTB_Datalayer.PICKING.enmPicking_Type.PICKING)
            For Each dr As DataRow In dtPicked.Rows
                ' Each row reserves its Qty and the proportional amounts against its own
                ' LocationBalance_Index, one call per row. GetPickedRows always fills the out
                ' columns, so the CDbl conversions have values to read.
                oPick.UPDATE_RESERVLOCATIONBALANCE(dr("LocationBalance_Index").ToString, CDbl(dr("Qty")), CDbl(dr("WeightOut")), CDbl(dr("VolumeOut")), CDbl(dr("QtyItemOut")), CDbl(dr("Price_Out")))
            Next
        End Sub

        Public Shared Function GetPickedRows(ByVal dtBalance As DataTable) As DataTable
            ' Clone copies only the schema. chkSelect is dropped because every picked row is
            ' ticked by definition.
            Dim dtPick As DataTable = dtBalance.Clone
            dtPick.Columns.Remove("chkSelect")
            For Each col As String In New String() {"WeightOut", "VolumeOut", "QtyItemOut", "Price_Out", "Total_Qty"}
                dtPick.Columns.Add(col, GetType(Double))
            Next
            For Each dr As DataRow In dtBalance.Rows
                ' A row is skipped if it is deleted, or if its tick is DBNull or False.
                If dr.RowState = DataRowState.Deleted OrElse Not (dr("chkSelect") IsNot DBNull.Value AndAlso CBool(dr("chkSelect"))) Then Continue For
                ' Val turns a blank or non-numeric quantity into 0, which the next line skips.
                Dim dblQty As Double = Val(dr("Qty").ToString)
                If dblQty <= 0 Then Continue For
                ' A quantity above the free stock aborts the whole selection rather than just that
                ' row. For example, Qty 8 against Qty_Free 6 throws "Qty 8 > 6 (SKU location)".
                If dblQty > Val(dr("Qty_Free").ToString) Then
                    Throw New Exception("Qty " & dblQty & " > " & dr("Qty_Free").ToString & " (" & dr("Sku_Id").ToString & " " & dr("Location_Alias").ToString & ")")
                End If
                Dim drPick As DataRow = dtPick.NewRow
                For Each col As DataColumn In dtPick.Columns
                    ' Columns are copied by name, so the edited Qty and all balance fields carry
                    ' over. The five new columns are not in the source and are filled below.
                    If dtBalance.Columns.Contains(col.ColumnName) Then drPick(col.ColumnName) = dr(col.ColumnName)
                Next
                Dim dblPart As Double = 0
                ' dblPart is the picked share of the whole balance. For example, Qty 5 of Qty_Bal
                ' 20 gives 0.25, so a Weight_Bal of 100 yields a WeightOut of 25. A Qty_Bal of 0
                ' or less leaves the share at 0, and all out amounts become 0.
                If Val(dr("Qty_Bal").ToString) > 0 Then dblPart = dblQty / Val(dr("Qty_Bal").ToString)
                ' Set directly to the picked quantity, with no unit conversion here.
                drPick("Total_Qty") = dblQty
                drPick("WeightOut") = Val(dr("Weight_Bal").ToString) * dblPart
                drPick("VolumeOut") = Val(dr("Volume_Bal").ToString) * dblPart
                drPick("QtyItemOut") = Val(dr("Qty_Item_Bal").ToString) * dblPart
                drPick("Price_Out") = Val(dr("OrderItem_Price_Bal").ToString) * dblPart
                dtPick.Rows.Add(drPick)
            Next
            ' Returns Nothing when no row qualifies, so btnSelect keeps the dialog open without a
            ' message.
            If dtPick.Rows.Count = 0 Then Return Nothing
            Return dtPick
        End Function

        Private Sub Search()
            Dim strOrder_No As String = ""
            ' The order text is ignored unless the box is ticked.
            If chkOrder_No.Checked Then strOrder_No = txtOrder_No.Text.Trim
            grdLocationBalance.DataSource = GetLocationBalance(txtSku_Id.Text.Trim, strOrder_No)
            For Each col As DataGridViewColumn In grdLocationBalance.Columns
                ' Only the tick and quantity cells are editable. Every column whose name ends in
                ' _Index is hidden, including Sku_Package_Index, while free stock and balances
                ' stay visible.
                col.ReadOnly = Not (col.Name = "chkSelect" OrElse col.Name = "Qty")
                col.Visible = Not col.Name.EndsWith("_Index")
            Next
        End Sub

        Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
            Try
                Call Search()
            Catch ex As Exception
                WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
            End Try
        End Sub

        Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
            Try
                ' Commits the cell being edited, so a quantity or tick just typed is in the table
                ' before GetPickedRows reads it.
                grdLocationBalance.EndEdit()
                objTmpWithDrawItem = GetPickedRows(CType(grdLocationBalance.DataSource, DataTable))
                If objTmpWithDrawItem Is Nothing Then Exit Sub
                ' The dialog returns OK only after every row has been reserved. An exception skips
                ' the close.
                ReservePicked(objTmpWithDrawItem)
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Catch ex As Exception
                ' Cleared on any error, so a caller that reads the field after a failed Select
                ' sees Nothing.
                objTmpWithDrawItem = Nothing
                WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
            End Try
        End Sub

        Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
            ' Closing through Exit never reserves anything, and the caller sees Nothing.
            objTmpWithDrawItem = Nothing
            Me.Close()
        End Sub

    End Class

End Namespace
