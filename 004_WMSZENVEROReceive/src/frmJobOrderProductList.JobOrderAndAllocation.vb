' Shows a receiving order's items and the storage locations allocated to them, and lets the user
' allocate quantities item by item, delete allocations and then confirm the order. On load, the
' form reads two configuration values and fills the pallet type and report lists. It then binds
' the order item and allocation grids and fills the header text boxes, all keyed by _order_index.
' After each allocation dialog or deletion, the grids are fetched again from the database. Saving
' checks the order-level balance first and then each item's balance before it enables printing.
Imports System.Data.SqlClient
Imports GarteMex
Imports WMS_SM_Formula
Partial Public Class frmJobOrderProductList

    Inherits System.Windows.Forms.Form

    Dim DEFAULT_USE_REPORTPRINTOUT_BOND As String = ""

    ''' <summary>
    ''' _order_index is set by the SEARCH constructor or the Order_Index property and keys every
    ''' query on this form. _Supplier_Index is filled by Load_Order from the order's supplier.
    ''' </summary>
    Private _order_index As String = "", _Supplier_Index As String = ""
    ''' <summary>
    ''' Remembers which order item row was current when the allocation dialog was opened.
    ''' </summary>
    Private intCurrent_OrderItem_RowIndex As Integer = 0
    Private _tmpLocation_Alias As String = ""
    Private _tmpQty_PutAway As Double = 0
    Private _tmpTotalQty_PutAway As Double = 0
    ''' <summary>
    ''' Holds the raw USE_Warehouse_NEW_VERSION config text, or an empty string when no config row
    ''' exists.
    ''' </summary>
    Private _USE_Warehouse_NEW_VERSION As String = ""
    ''' <summary>
    ''' With this constructor _order_index stays empty unless Order_Index is assigned before the
    ''' form loads, so every load query runs with an empty key.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        Me.InitializeComponent()
        Me.objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Only SEARCH mode keeps the passed Order_Index; any other operation type ignores it.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Order_Index As String)
        Me.InitializeComponent()
        Me.objStatus = Operation_Type
        Select Case Me.objStatus
            Case frmJobOrderProductList.enuOperation_Type.SEARCH
                Me._order_index = Order_Index
        End Select

    End Sub
    Public Property Order_Index() As String
        Get
            Return Me._order_index
        End Get
        Set(ByVal value As String)
            Me._order_index = value
        End Set
    End Property
    ''' <summary>
    ''' Load always calls SetAUTO_GENTAG, which overwrites this value, so anything assigned before
    ''' the form loads is replaced.
    ''' </summary>
    Public Property DEFAULT_AUTO_TAG() As enmGenTag_Type
        Set(ByVal value As enmGenTag_Type)
            Me._DEFAULT_AUTO_TAG = value
        End Set
        Get
            Return _DEFAULT_AUTO_TAG
        End Get
    End Property
    ''' <summary>
    ''' Also overwritten during Load by SetWarehouse_NEW_VERSION, so a value set beforehand does not
    ''' survive.
    ''' </summary>
    Public Property USE_Warehouse_NEW_VERSION() As String
        Set(ByVal value As String)
            Me._USE_Warehouse_NEW_VERSION = value
        End Set
        Get
            Return _USE_Warehouse_NEW_VERSION
        End Get
    End Property

    Private Sub getJobOrderHeader(ByVal Order_Index As String)
        Dim objJobOrderTransaction As New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.SEARCH)
        Dim objDT As New DataTable
        Try

            objJobOrderTransaction.getJobOrderHeader(Order_Index)
            objDT = objJobOrderTransaction.DataTable
            If (objDT.Rows.Count > 0) Then
            End If
        Catch ex As Exception
            Throw ex
        Finally
            objJobOrderTransaction = Nothing
            objDT = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Each call binds a fresh DataTable, so calling it again after a change redraws the item grid
    ''' from the database.
    ''' </summary>
    Private Sub getOrderItemDetail(ByVal Order_Index As String)
        Dim objJobOrderTransaction As New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.SEARCH)
        Dim objDT As New DataTable
        Try
            objJobOrderTransaction.getOrderItemDetail(Order_Index)
            objDT = objJobOrderTransaction.DataTable
            grdOrderItem.DataSource = objDT
        Catch ex As Exception
            Throw ex
        Finally
            objJobOrderTransaction = Nothing
            objDT = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the lower grid with the location allocations of every item in the order.
    ''' </summary>
    Private Sub getProductLocation_By_OrderIndex(ByVal Order_Index As String)
        Dim objJobOrderTransaction As New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.SEARCH)
        Dim objDT As New DataTable
        Try
            objJobOrderTransaction.getProductLocation_By_OrderIndex(Order_Index)
            objDT = objJobOrderTransaction.DataTable
            grdAllocate_Qty.DataSource = objDT
        Catch ex As Exception
            Throw ex
        Finally
            objJobOrderTransaction = Nothing
            objDT = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The first row's Config_Value is parsed as an integer and cast to the enum; for example "1"
    ''' becomes enum value 1. Non-numeric text makes CInt throw, and the exception reaches the Load
    ''' handler's message box. When there is no config row, the value becomes NotGen.
    ''' </summary>
    Public Sub SetAUTO_GENTAG()
        Dim clsCustomSetting As New config_CustomSetting
        Dim dt As New DataTable
        Try
            clsCustomSetting.GetConfig_Value("AUTO_GENTAG", "")
            dt = clsCustomSetting.DataTable
            If (dt.Rows.Count > 0) Then
                _DEFAULT_AUTO_TAG = CType(CInt(dt.Rows(0).Item("Config_Value").ToString), enmGenTag_Type)
            Else
                _DEFAULT_AUTO_TAG = enmGenTag_Type.NotGen
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            clsCustomSetting = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the config text as is, with no parsing; a missing row gives an empty string.
    ''' </summary>
    Public Sub SetWarehouse_NEW_VERSION()
        Dim clsCustomSetting As New config_CustomSetting
        Dim dt As New DataTable
        Try
            clsCustomSetting.GetConfig_Value("USE_Warehouse_NEW_VERSION", "")
            dt = clsCustomSetting.DataTable
            If (dt.Rows.Count > 0) Then
                _USE_Warehouse_NEW_VERSION = (dt.Rows(0).Item("Config_Value").ToString)
            Else
                _USE_Warehouse_NEW_VERSION = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            clsCustomSetting = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Order matters here. The config values are read first, then the pallet type list is bound to
    ''' its combo column before the order item grid receives rows. Any exception stops the remaining
    ''' steps and only shows its message, leaving later controls unfilled.
    ''' </summary>
    Private Sub frmJobOrderProductList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim objLan As W_Language
            objLan = New W_Language(W_Language.enmLanguage.Thai)
            objLan.SwitchLanguage(Me)
            objLan.SW_Language_Column(Me, grdOrderItem)
            objLan.SW_Language_Column(Me, grdAllocate_Qty)

            ' With auto-generation off, only the columns defined on the grids are shown, and the
            ' translated headers applied above are kept.
            Me.grdAllocate_Qty.AutoGenerateColumns = False
            Me.grdOrderItem.AutoGenerateColumns = False

            Me.btnAutoPutAway.Location = New Point(163, 3)

            SetWarehouse_NEW_VERSION()

            SetAUTO_GENTAG()

            getPalletType()
            Me.lblJobOrder_Index.Text = Me._order_index
            getOrderItemDetail(Me._order_index)
            getProductLocation_By_OrderIndex(Me._order_index)
            ' Loads the printable reports registered under process id 1 into the print combo.
            getReportName(1)
            Me.Load_Order()
            Me.btnAllcocate_Qty.Location = New Point(9, 2)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Feeds the pallet type combo column in the item grid; it shows Pallet_Name and stores
    ''' PalletType_Index as the cell value.
    ''' </summary>
    Private Sub getPalletType()
        Dim objPalletType As New ms_PalletType(ms_PalletType.enuOperation_Type.SEARCH)
        Dim objDt As New DataTable
        Try
            objPalletType.getPalletType()
            objDt = objPalletType.DataTable
            With Me.col_PalletType_Top
                .DisplayMember = "Pallet_Name"
                .ValueMember = "PalletType_Index"
                .DataSource = objDt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objPalletType = Nothing
            objDt = Nothing
        End Try
    End Sub


    Private Sub getReportName(ByVal Process_Id As Integer)

        Dim objConfig_Report As New config_Report
        Dim objDt As New DataTable
        Try
            objConfig_Report.GetListReportName(CStr(Process_Id))
            objDt = objConfig_Report.DataTable
            With Me.cbPrint
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = objDt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objConfig_Report = Nothing
            objDt = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Reads the order header joined to supplier and customer and copies the first row into the
    ''' header boxes; when no row comes back, the boxes keep their current text.
    ''' </summary>
    Private Sub Load_Order()
        Dim objOrder As tb_Order
        Dim objDT As DataTable
        Dim strOrder_Index As String, strDefault_Select_Column As String, strDefault_Where_Condition As String
        Try
            strOrder_Index = Me._order_index
            objOrder = New tb_Order
            objDT = New DataTable
            strDefault_Where_Condition = ""
            strDefault_Select_Column = ""
            strDefault_Select_Column = "tb_Order.Order_No,ms_Customer.Title,ms_Supplier.Supplier_Index,ms_Customer.Customer_Index,ms_Customer.Customer_Name,tb_Order.Order_Date"

            ' Despite the variable name, this string carries the joins as well as the where
            ' clause, and it is appended after the select column list.
            strDefault_Where_Condition = " LEFT OUTER JOIN "
            strDefault_Where_Condition = strDefault_Where_Condition & "  ms_Supplier ON dbo.tb_Order.Supplier_Index = ms_Supplier.Supplier_Index LEFT OUTER JOIN"
            strDefault_Where_Condition = strDefault_Where_Condition & " ms_Customer ON tb_Order.Customer_Index = ms_Customer.Customer_Index"
            ' Single quotes in the index are doubled, so O'1 is sent as 'O''1' and the literal
            ' stays intact.
            strDefault_Where_Condition = strDefault_Where_Condition & " where tb_Order.order_index = '" & Replace(strOrder_Index, "'", "''") & "'"

            objOrder.Defalt_Search(strDefault_Where_Condition, strDefault_Select_Column)
            objDT = objOrder.DataTable
            If (objDT.Rows.Count > 0) Then
                Me.txtReciveNo.Text = objDT.Rows(0).Item("Order_No").ToString
                Me.txtCustomer.Text = objDT.Rows(0).Item("Title").ToString & " " & objDT.Rows(0).Item("Customer_Name").ToString
                Me.txtCustomer.Tag = objDT.Rows(0).Item("Customer_Index").ToString
                ' CDate needs a convertible Order_Date; a null date throws, and the error goes
                ' back to the caller.
                Me.txtReciveDate.Text = CDate((objDT.Rows(0).Item("Order_Date"))).ToString("dd/MM/yyyy")
                Me._Supplier_Index = objDT.Rows(0).Item("Supplier_Index").ToString
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Opens the allocation dialog for the current order item, then reloads both grids so the
    ''' allocated and remaining quantities show the dialog's changes.
    ''' </summary>
    Private Sub btnAllcocate_Qty_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAllcocate_Qty.Click

        Try
            ' Stops when the grid is empty or the current row has no item index, because both are
            ' needed to open the dialog.
            If (Me.grdOrderItem.RowCount = 0) Then Exit Sub
            If (Me.grdOrderItem.CurrentRow.Cells("col_OrderItem_Index_Top").Value Is Nothing) Then Exit Sub
            Dim frm As New frmAllocate_Qty
            frm.Order_Index = Me._order_index
            frm.OrderItem_Index = Me.grdOrderItem.CurrentRow.Cells("col_OrderItem_Index_Top").Value.ToString
            Dim objJobOrder As New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.CHECK_BALANCE)
            ' If the item is already balanced, the handler exits only when the user answers OK;
            ' any other answer still opens the dialog.
            If (objJobOrder.isBalance_Qty_By_OrderItem_Index(CStr(Me.grdOrderItem.CurrentRow.Cells("col_OrderItem_Index_Top").Value)) = True) Then
                If (W_Language.W_MSG_Information_ByIndex(CStr(1)) = Windows.Forms.DialogResult.OK) Then
                    Exit Sub
                End If
            End If
            objJobOrder = Nothing

            ' The dialog receives the job order header as typed on this form, including the five
            ' free-text fields and the date.
            Dim tb_JobOrder As New tb_JobOrder
            tb_JobOrder.JobOrder_Index = lblJobOrder_Index.Text
            tb_JobOrder.JobOrder_Date = Me.dtpJobOrder_Date.Value
            tb_JobOrder.JobOrder_No = Me.txtJobOrder_No.Text
            tb_JobOrder.Order_Index = Me._order_index
            tb_JobOrder.Str1 = Me.txtStr1.Text
            tb_JobOrder.Str2 = Me.txtStr2.Text
            tb_JobOrder.Str3 = Me.txtStr3.Text
            tb_JobOrder.Str4 = Me.txtStr4.Text
            tb_JobOrder.Str5 = Me.txtStr5.Text
            frm.clsJobOrder = tb_JobOrder
            intCurrent_OrderItem_RowIndex = Me.grdOrderItem.CurrentRow.Index
            frm.ShowDialog()
            getOrderItemDetail(Me._order_index)
            getProductLocation_By_OrderIndex(Me._order_index)

        Catch ex As Exception
            ' Any failure shows a fixed message from the message table rather than the exception
            ' text.
            W_Language.W_MSG_Error_ByIndex(CStr(300032))
        End Try
    End Sub


    ''' <summary>
    ''' Returns the order-level value from isBalanceRecive_Qty_By_Order; on an exception it shows
    ''' the error and returns 0.
    ''' </summary>
    Public Function Check_ReciveQty(ByVal strOrder_Index As String) As Double
        Try
            Dim objJobOrder As New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.SEARCH)
            Dim dou_SumAllocate_Qty As Double = 0
            dou_SumAllocate_Qty = objJobOrder.isBalanceRecive_Qty_By_Order(strOrder_Index)
            Return dou_SumAllocate_Qty
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
        Return 0
    End Function
    ''' <summary>
    ''' Confirmation runs in two stages. The order-level value must be exactly 0, and then every
    ''' item must report balanced. The first unbalanced row is selected and the handler stops there.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim objJobOrder As New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.CHECK_BALANCE)
        Try
            If ((New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.SEARCH)).isBalanceRecive_Qty_By_Order(Me._order_index) <> 0) Then
                W_Language.W_MSG_Information_ByIndex(CStr(500005))
                Exit Sub
            End If

            For i As Integer = 0 To Me.grdOrderItem.Rows.Count - 1
                If (objJobOrder.isBalance_Qty_By_OrderItem_Index(CStr(Me.grdOrderItem.Rows(i).Cells("col_OrderItem_Index_Top").Value)) = False) Then
                    W_Language.W_MSG_Information_ByIndex(CStr(300016))
                    Me.grdOrderItem.Rows(i).Selected = True
                    Exit Sub
                End If
            Next
            ' Save is disabled and printing is enabled before the message is shown, whatever the
            ' user answers. Delete is disabled only when the user answers OK.
            Me.btnSave.Enabled = False
            Me.cbPrint.Enabled = True
            Me.btnPrintReport.Enabled = True

            If (W_Language.W_MSG_Information_ByIndex(CStr(1)) = Windows.Forms.DialogResult.OK) Then
                Me.btnDeleteItem.Enabled = False
            End If
        Catch ex As Exception
            objJobOrder = Nothing
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the current allocation row by its location index and removes it from the grid
    ''' without refetching allocations. The item grid is reloaded even when the user declines, and a
    ''' missing current row surfaces as an error message.
    ''' </summary>
    Private Sub btnDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteItem.Click

        Try
            If (W_Language.W_MSG_Confirm_ByIndex(CStr(100004)) = Windows.Forms.DialogResult.Yes) Then
                Dim objJobOrderTransaction As New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.DELETE)
                objJobOrderTransaction.Delete_ItemLocation(CStr(Me.grdAllocate_Qty.CurrentRow.Cells("col_OrderItemLocation_Index_Down").Value))
                objJobOrderTransaction = Nothing

                Me.grdAllocate_Qty.Rows.RemoveAt(Me.grdAllocate_Qty.CurrentRow.Index)
            End If
            getOrderItemDetail(_order_index)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Closing runs through the form's normal close path; any exception raised there is shown as a
    ''' message.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
