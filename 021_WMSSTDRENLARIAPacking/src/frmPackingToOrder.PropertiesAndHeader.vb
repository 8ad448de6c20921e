' Supplies the packing-to-order form's data-passing properties, its two constructors and the
' helpers that fill the header and the item grid from the data layer. A caller hands in the
' packing list, customer and order values through the properties, and the constructor records the
' operation type, keeping the order index only for UPDATE. For an existing order, getDocumentType
' must bind cboDocumentType before getOrderHeader sets its SelectedValue. getOrderHeader fills the
' header, then calls getCustomerContact and getCustomer, which read the customer key that it
' leaves in txtCustomer_Id.Tag. Each grid row gets its own package list from getSKU_Package and
' its dates from CalcualateDate_In_Gridview, while CheckInputItem looks for repeated rows before
' saving.
Imports WMS_STD_RENLARIA_Report
Imports WMS_STD_RENLARIA_Packing_Datalayer
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master

Partial Public Class frmPackingToOrder
    Inherits System.Windows.Forms.Form

#Region " Property  "
    ''' <summary>
    ''' Plain pass-through with no checks; the backing table starts as an empty DataTable, so
    ''' reading before any set gives a table with no rows rather than Nothing.
    ''' </summary>
    Public Property ListOfPacking() As DataTable
        Set(ByVal value As DataTable)
            _listOfPacking = value
        End Set
        Get
            Return _listOfPacking
        End Get
    End Property
    Dim _listOfPacking As New DataTable

    ''' <summary>
    ''' Stores into _orderIndex, a different field from the _order_index behind Order_Index, so a
    ''' value set through one property is not seen through the other.
    ''' </summary>
    Public Property OrderIndex() As String
        Set(ByVal value As String)
            _orderIndex = value
        End Set
        Get
            Return _orderIndex
        End Get
    End Property

    Public Property CustomerIndex() As String
        Set(ByVal value As String)
            _CustomerIndex = value
        End Set
        Get
            Return _CustomerIndex
        End Get
    End Property
    ''' <summary>
    ''' The customer fields start as "", so their getters never return Nothing before a value is
    ''' assigned.
    ''' </summary>
    Dim _CustomerIndex As String = ""

    Public Property CustomerID() As String
        Set(ByVal value As String)
            _CustomerID = value
        End Set
        Get
            Return _CustomerID
        End Get
    End Property
    Dim _CustomerID As String = ""

    Public Property CustomerName() As String
        Set(ByVal value As String)
            _CustomerName = value
        End Set
        Get
            Return _CustomerName
        End Get
    End Property
    Dim _CustomerName As String = ""

    Public Property Packing_No() As DataTable
        Set(ByVal value As DataTable)
            _Packing_No = value
        End Set
        Get
            Return _Packing_No
        End Get

    End Property
    Dim _Packing_No As New DataTable
#End Region

    Dim Counter As Integer = 0
    ''' <summary>
    ''' Records only the operation type; no order is loaded and lblOrder_Index is left as designed.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' InitializeComponent must run first because lblOrder_Index is created there. The passed order
    ''' index is kept and shown only for UPDATE; any other operation type ignores it.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Order_Index As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        objStatus = Operation_Type
        Select Case objStatus
            Case enuOperation_Type.UPDATE
                _order_index = Order_Index
                lblOrder_Index.Text = _order_index
        End Select

    End Sub

    Public Property Order_Index() As String
        Get
            Return _order_index
        End Get
        Set(ByVal value As String)
            _order_index = value
        End Set
    End Property


    Public Property OrderItem_Id() As String
        Get
            Return _OrderItem_Id
        End Get
        Set(ByVal value As String)
            _OrderItem_Id = value
        End Set
    End Property
    Public Property LocationID() As String
        Get
            Return _LocationID
        End Get
        Set(ByVal value As String)
            _LocationID = value
        End Set
    End Property

    ''' <summary>
    ''' DisplayMember and ValueMember are set before DataSource so the combo binds straight to the
    ''' Description and DocumentType_Index columns. Clearing the locals in Finally only drops the
    ''' local variables, because the combo keeps the bound table. Errors are passed on to the
    ''' caller.
    ''' </summary>
    Private Sub getDocumentType(ByVal Process_Id As Integer)
        Dim ms_DocumentType As New ms_DocumentType(WMS_STD_Master_Datalayer.ms_DocumentType.enuOperation_Type.SELECT_BY)
        Dim dt_DocumentType As New DataTable
        With cboDocumentType
            Try
                ms_DocumentType.getDocumentType(Process_Id)
                dt_DocumentType = ms_DocumentType.DataTable
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = dt_DocumentType
            Catch ex As Exception
                Throw ex
            Finally
                ms_DocumentType = Nothing
                dt_DocumentType = Nothing
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Only the first contact row is used, and it yields up to three names with blank ones skipped.
    ''' For example, Contact_Person "A", Contact_Person2 "" and Contact_Person3 "C" give the items A
    ''' and C, with A selected.
    ''' </summary>
    Private Sub getCustomerContact(ByVal Cuntomer_Index As String)
        Dim Customer As New ms_Customer(ms_Customer.enuOperation_Type.SELECT_BY)
        Dim dt_Contact As New DataTable
        Try
            Customer.getCustomerContact(Cuntomer_Index)
            dt_Contact = Customer.DataTable
            ' The list is cleared only when a row comes back, so a customer with no contact row
            ' leaves the previous items in place.
            If dt_Contact.Rows.Count > 0 Then
                cboContact_Name.Items.Clear()
                If dt_Contact.Rows(0)("Contact_Person").ToString <> "" Then
                    cboContact_Name.Items.Add(dt_Contact.Rows(0)("Contact_Person").ToString)
                End If
                If dt_Contact.Rows(0)("Contact_Person2").ToString <> "" Then
                    cboContact_Name.Items.Add(dt_Contact.Rows(0)("Contact_Person2").ToString)
                End If
                If dt_Contact.Rows(0)("Contact_Person3").ToString <> "" Then
                    cboContact_Name.Items.Add(dt_Contact.Rows(0)("Contact_Person3").ToString)
                End If

                If cboContact_Name.Items.Count > 0 Then
                    cboContact_Name.SelectedIndex = 0
                End If


            End If
        Catch ex As Exception
            Throw ex
        Finally
            Customer = Nothing
            dt_Contact = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Looks the customer up by the key held in txtCustomer_Id.Tag, so Tag must already be set; a
    ''' Nothing Tag makes ToString throw. No match blanks the id, name and Tag.
    ''' </summary>
    Private Sub getCustomer()
        Dim Customer As New ms_Customer(ms_Customer.enuOperation_Type.SELECT_BY)
        Dim dt_Customer As New DataTable
        Try
            Customer.getPopup_Customer("Customer_Index", txtCustomer_Id.Tag.ToString)
            dt_Customer = Customer.DataTable
            If dt_Customer.Rows.Count > 0 Then
                txtCustomer_Id.Tag = dt_Customer.Rows(0)("Customer_Index").ToString
                txtCustomer_Id.Text = dt_Customer.Rows(0)("Customer_Id").ToString
                txtCustomer_Name.Text = dt_Customer.Rows(0)("Customer_Name").ToString
            Else
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            Customer = Nothing
            dt_Customer = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' The customer controls are locked before the query runs, so they stay locked even if loading
    ''' fails or finds no row.
    ''' </summary>
    Private Sub getOrderHeader(ByVal Order_Index As String)
        btnSeachCustomer.Enabled = False
        txtCustomer_Id.ReadOnly = True
        txtCustomer_Name.ReadOnly = True

        Dim ObjOrderTrans As New ml_Packing_Receive_OrderTransaction(ml_Packing_Receive_OrderTransaction.enuOperation_Type.SELECT_BY)
        Dim dt_Customer As New DataTable
        Try
            ObjOrderTrans.getOrderHeader(Order_Index)
            dt_Customer = ObjOrderTrans.DataTable
            If dt_Customer.Rows.Count > 0 Then
                txtOrder_No.Text = dt_Customer.Rows(0)("Order_No").ToString

                ' Going through ToShortDateString and back with CDate drops the time of day, and
                ' the date text is read back under the current culture.
                dtpOrder_Date.Value = CDate(dt_Customer.Rows(0)("Order_Date").ToShortDateString())
                ' The value is matched as a string against the bound DocumentType_Index values, so
                ' getDocumentType must have bound the combo first or nothing is selected.
                cboDocumentType.SelectedValue = dt_Customer.Rows(0)("DocumentType_Index").ToString()

                txtCustomer_Id.Tag = dt_Customer.Rows(0)("Customer_Index").ToString()
                ' Contacts are loaded before Str8 is applied below, so the stored contact text
                ' replaces the first-contact default that getCustomerContact selects.
                getCustomerContact(txtCustomer_Id.Tag)
                txtLot_No.Text = dt_Customer.Rows(0)("Lot_No").ToString

                txtTime.Text = dt_Customer.Rows(0)("Order_Time").ToString
                txtRef_No1.Text = dt_Customer.Rows(0)("Ref_No1").ToString
                txtRef_No2.Text = dt_Customer.Rows(0)("Ref_No2").ToString
                txtRef_No3.Text = dt_Customer.Rows(0)("Ref_No3").ToString
                txtRef_No4.Text = dt_Customer.Rows(0)("Ref_No4").ToString
                txtRef_No5.Text = dt_Customer.Rows(0)("Ref_No5").ToString
                txtComment.Text = dt_Customer.Rows(0)("Comment").ToString
                cboContact_Name.ValueMember = dt_Customer.Rows(0)("Str8").ToString()
                cboContact_Name.Text = dt_Customer.Rows(0)("Str8").ToString()

            End If
            ' Runs whether or not a header row was found. It fills the customer id and name from
            ' the Tag set above, or from whatever Tag already held.
            getCustomer()
        Catch ex As Exception
            Throw ex
        Finally
            ObjOrderTrans = Nothing
            dt_Customer = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Each row's key is its SKU index, lot (col_Plot) and status joined into one string, with
    ''' empty cells counting as "". For example, two rows with SKU "S1", lot "L1" and status "A"
    ''' both give "S1L1A", so the warning is shown and "S1L1A" is returned. With Rows.Count 2, the
    ''' inner loop runs from 1 to 0, so no pair is compared.
    ''' </summary>
    Private Function CheckInputItem() As String
        Dim Old As Integer = 0
        ' Each row is compared with every row after it. The last grid row is left out of the
        ' range.
        For x As Integer = 0 To grdOrderItem.Rows.Count - 2
            For Old = x + 1 To grdOrderItem.Rows.Count - 2
                Dim Current_Index As Integer = x
                Dim Current_Value As String = ""
                Dim Old_Value As String = ""
                Dim Old_Plot As String = ""
                Dim Current_Plot As String = ""
                Dim Old_SkuIndex As String = ""
                Dim Current_SkuIndex As String = ""

                Dim C_Status As String = ""
                Dim O_Status As String = ""
                With grdOrderItem
                    ' A Nothing cell is read as "", so two rows that both leave a cell empty still
                    ' match on that part.
                    If .Rows(Current_Index).Cells("cbo_ItemStatus").Value IsNot Nothing Then
                        C_Status = .Rows(Current_Index).Cells("cbo_ItemStatus").Value.ToString
                    End If

                    If .Rows(Current_Index).Cells("col_SKU_Index").Value IsNot Nothing Then
                        Current_SkuIndex = .Rows(Current_Index).Cells("col_SKU_Index").Value.ToString
                    End If
                    If .Rows(Current_Index).Cells("col_Plot").Value IsNot Nothing Then
                        Current_Plot = .Rows(Current_Index).Cells("col_Plot").Value.ToString
                    End If

                    If .Rows(Old).Cells("cbo_ItemStatus").Value IsNot Nothing Then
                        O_Status = .Rows(Old).Cells("cbo_ItemStatus").Value.ToString
                    End If

                    If .Rows(Old).Cells("col_SKU_Index").Value IsNot Nothing Then
                        Old_SkuIndex = .Rows(Old).Cells("col_SKU_Index").Value.ToString
                    End If
                    If .Rows(Old).Cells("col_Plot").Value IsNot Nothing Then
                        Old_Plot = .Rows(Old).Cells("col_Plot").Value.ToString
                    End If


                End With
                Current_Value = Current_SkuIndex + Current_Plot + C_Status
                Old_Value = Old_SkuIndex + Old_Plot + O_Status

                If Current_Value = Old_Value Then
                    MessageBox.Show("รายการสินค้าที่รับเข้าซ้ำกัน กรุณาตรวจสอบข้อมูลอีกครั้ง ", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    ' The caller gets the repeated key, or "" when no pair matches. The
                    ' warning is shown before this return, at most once per call.
                    Return Old_Value
                End If
            Next
        Next
        Return ""
    End Function
    Private Sub CalcualateDate_In_Gridview(ByVal iRow As Integer)
        Dim CalDate As New CalculateDate
        Try
            With grdOrderItem
                ' In Visual Basic, a Nothing string compares equal to "", so an empty SKU cell
                ' also shows the prompt and leaves before any date is touched.
                Dim Sku As String = .Rows(iRow).Cells("col_SKU_Index").Value
                If Sku = "" Then
                    MessageBox.Show("กรุณากรอกรหัส SKU", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                ' The tick boxes are read through ToString and Convert.ToBoolean, so a Nothing
                ' cell value throws here and the exception goes to the caller.
                Dim C_chk_Mfg_Date As Boolean = Convert.ToBoolean(.Rows(iRow).Cells("chk_Mfg_Date").Value.ToString)
                Dim C_chkExp_Date As Boolean = Convert.ToBoolean(.Rows(iRow).Cells("chkExp_Date").Value.ToString)

                ' Each date is parsed only in the branch that uses it.
                ' Mfg ticked and Exp unticked means expiry is worked out from the manufacture
                ' date. Mfg unticked and Exp ticked means manufacture is worked out from the
                ' expiry date. With neither ticked, both dates come from the order date. With both
                ' ticked, neither cell is changed.
                If C_chk_Mfg_Date = True And C_chkExp_Date = False Then
                    Dim Mfg_date As Date = Convert.ToDateTime(.Rows(iRow).Cells("col_Mfg_Date").Value.ToString)
                    Dim Date_Result As Date = CalDate.getExpDate_With_MfgDate(Sku, Mfg_date)
                    ' Results are written as dd/MM/yyyy text, while the parsing below uses
                    ' Convert.ToDateTime under the current culture, so the culture must read this
                    ' format back the same way.
                    .Rows(iRow).Cells("col_Exp_date").Value = Format(Date_Result, "dd/MM/yyyy").ToString

                Else
                    If C_chk_Mfg_Date = False And C_chkExp_Date = True Then
                        Dim Exp_date As Date = Convert.ToDateTime(.Rows(iRow).Cells("col_Exp_Date").Value.ToString)
                        Dim Date_Result As Date = CalDate.getMfgDate_With_ExpDate(Sku, Exp_date)
                        .Rows(iRow).Cells("col_Mfg_Date").Value = Format(Date_Result, "dd/MM/yyyy").ToString
                    ElseIf C_chk_Mfg_Date = False And C_chkExp_Date = False Then
                        ' With neither box ticked, the manufacture date is set to the order date
                        ' and the expiry date is worked out from the order date for this SKU.
                        .Rows(iRow).Cells("col_Mfg_Date").Value = Format(dtpOrder_Date.Value, "dd/MM/yyyy").ToString
                        Dim Date_Result As Date = CalDate.getExpDate_With_OrderDate(Sku, dtpOrder_Date.Value)
                        .Rows(iRow).Cells("col_Exp_Date").Value = Format(Date_Result, "dd/MM/yyyy").ToString

                    End If
                End If
            End With
        Catch ex As Exception
            Throw ex
        Finally
            CalDate = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' A new combo cell replaces the row's package cell, so each row lists only the packages of its
    ''' own SKU rather than sharing one list for the column. The members are set before DataSource,
    ''' as in getDocumentType.
    ''' </summary>
    Private Sub getSKU_Package(ByVal Sku_Index As String, ByVal RowIndex As Integer)
        Dim ms_SKU As New ms_SKU(ms_SKU.enuOperation_Type.SELECT_BY)
        Dim dt_Package As New DataTable
        Try
            ms_SKU.getSKU_Package(Sku_Index)
            dt_Package = ms_SKU.DataTable
            Dim dgvCboPackage As New DataGridViewComboBoxCell
            dgvCboPackage.DisplayMember = "Package"
            dgvCboPackage.ValueMember = "Package_Index"
            dgvCboPackage.DataSource = dt_Package
            grdOrderItem.Rows(RowIndex).Cells("cbo_Receive_Package") = dgvCboPackage

        Catch ex As Exception
            Throw ex
        Finally
            ms_SKU = Nothing
            dt_Package = Nothing
        End Try
    End Sub

End Class
