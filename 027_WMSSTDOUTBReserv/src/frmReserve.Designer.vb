Partial Class frmReserve
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReserve))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lblReserve_No = New System.Windows.Forms.Label
        Me.lblRemark = New System.Windows.Forms.Label
        Me.lblReserve_Date = New System.Windows.Forms.Label
        Me.txtReserve_No = New System.Windows.Forms.TextBox
        Me.grbReserveHeader = New System.Windows.Forms.GroupBox
        Me.txtOrderNO = New System.Windows.Forms.TextBox
        Me.btnOrderNO = New System.Windows.Forms.Button
        Me.lblOrderNO = New System.Windows.Forms.Label
        Me.txtCustomerShip_Phone = New System.Windows.Forms.TextBox
        Me.txtRemark = New System.Windows.Forms.TextBox
        Me.lblNote = New System.Windows.Forms.Label
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.lblApprovede_By = New System.Windows.Forms.Label
        Me.txtApprovede_By = New System.Windows.Forms.TextBox
        Me.txtCustomerShip_Address = New System.Windows.Forms.TextBox
        Me.lblCustomerShipping_Address = New System.Windows.Forms.Label
        Me.txtChecker_Name = New System.Windows.Forms.TextBox
        Me.lblCustomerShipping_Phone = New System.Windows.Forms.Label
        Me.lblChecker_Name = New System.Windows.Forms.Label
        Me.lblCustomerShipping_Fax = New System.Windows.Forms.Label
        Me.txtInvoice_No = New System.Windows.Forms.TextBox
        Me.lblInvoice_No = New System.Windows.Forms.Label
        Me.txtCustomerShip_Fax = New System.Windows.Forms.TextBox
        Me.btnShipper = New System.Windows.Forms.Button
        Me.txtShipper_Name = New System.Windows.Forms.TextBox
        Me.txtShipper_ID = New System.Windows.Forms.TextBox
        Me.lblSupplier = New System.Windows.Forms.Label
        Me.lblRef_No3 = New System.Windows.Forms.Label
        Me.txtstr3 = New System.Windows.Forms.TextBox
        Me.lblRef_No4 = New System.Windows.Forms.Label
        Me.txtstr4 = New System.Windows.Forms.TextBox
        Me.lblRef_No5 = New System.Windows.Forms.Label
        Me.txtstr5 = New System.Windows.Forms.TextBox
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.btnSeachCustomer = New System.Windows.Forms.Button
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.btnCustomerShipping = New System.Windows.Forms.Button
        Me.txtCustomerShip_Id = New System.Windows.Forms.TextBox
        Me.dtpReserve_Date = New System.Windows.Forms.DateTimePicker
        Me.txtCustomerShip_Name = New System.Windows.Forms.TextBox
        Me.lblCustomerShipping = New System.Windows.Forms.Label
        Me.lblDocumentType = New System.Windows.Forms.Label
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.lblRef2 = New System.Windows.Forms.Label
        Me.txtstr2 = New System.Windows.Forms.TextBox
        Me.lblRef1 = New System.Windows.Forms.Label
        Me.txtstr1 = New System.Windows.Forms.TextBox
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.lblUser = New System.Windows.Forms.Label
        Me.btnAddItem = New System.Windows.Forms.Button
        Me.lblSumPck = New System.Windows.Forms.Label
        Me.lbSumQty = New System.Windows.Forms.Label
        Me.lblSumNet = New System.Windows.Forms.Label
        Me.grdReserveItemLocation = New System.Windows.Forms.DataGridView
        Me.col_AssetLocationBalance_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_AssetSerial_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Asset_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ProductType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Brand = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Model = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_locationbalance_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Sku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_SKU_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Sku_Name_ENG = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Tag_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_PLot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Declaration_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Po_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Reserve_Package_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Reserve_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Package_IndexReserve = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ItemQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Item_Package_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Price = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Qty_sku = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Package_index_sku = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Package_sku = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Item_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ItemStatus_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Mfg_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ExpDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Pallet_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Reserve_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ReserveLocation_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Orderitem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Order_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Location_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_NewItem = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbSumGrs_Wt = New System.Windows.Forms.Label
        Me.btnDelete = New System.Windows.Forms.Button
        Me.lblSumVolume = New System.Windows.Forms.Label
        Me.txtSumGrs_Wt = New System.Windows.Forms.TextBox
        Me.txtSumNet_Wt = New System.Windows.Forms.TextBox
        Me.lblSumAll = New System.Windows.Forms.Label
        Me.txtVolume = New System.Windows.Forms.TextBox
        Me.txtPackage = New System.Windows.Forms.TextBox
        Me.txtSumQty = New System.Windows.Forms.TextBox
        Me.grbPrintReport = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnPrint = New System.Windows.Forms.Button
        Me.cboPrint = New System.Windows.Forms.ComboBox
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.grbDetail = New System.Windows.Forms.GroupBox
        Me.lblSum_Rate = New System.Windows.Forms.Label
        Me.txtRate = New System.Windows.Forms.TextBox
        Me.grbReserveHeader.SuspendLayout()
        CType(Me.grdReserveItemLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbPrintReport.SuspendLayout()
        Me.grbDetail.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblReserve_No
        '
        Me.lblReserve_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblReserve_No.Location = New System.Drawing.Point(16, 20)
        Me.lblReserve_No.Name = "lblReserve_No"
        Me.lblReserve_No.Size = New System.Drawing.Size(95, 13)
        Me.lblReserve_No.TabIndex = 0
        Me.lblReserve_No.Text = "เลขที่ใบจอง"
        Me.lblReserve_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRemark
        '
        Me.lblRemark.Location = New System.Drawing.Point(523, 159)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(65, 13)
        Me.lblRemark.TabIndex = 36
        Me.lblRemark.Text = "หมายเหตุ"
        Me.lblRemark.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblReserve_Date
        '
        Me.lblReserve_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblReserve_Date.Location = New System.Drawing.Point(246, 20)
        Me.lblReserve_Date.Name = "lblReserve_Date"
        Me.lblReserve_Date.Size = New System.Drawing.Size(79, 13)
        Me.lblReserve_Date.TabIndex = 2
        Me.lblReserve_Date.Text = "วันที่เอกสาร"
        Me.lblReserve_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReserve_No
        '
        Me.txtReserve_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtReserve_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtReserve_No.ForeColor = System.Drawing.Color.Black
        Me.txtReserve_No.Location = New System.Drawing.Point(119, 15)
        Me.txtReserve_No.Name = "txtReserve_No"
        Me.txtReserve_No.Size = New System.Drawing.Size(133, 20)
        Me.txtReserve_No.TabIndex = 1
        '
        'grbReserveHeader
        '
        Me.grbReserveHeader.Controls.Add(Me.txtOrderNO)
        Me.grbReserveHeader.Controls.Add(Me.btnOrderNO)
        Me.grbReserveHeader.Controls.Add(Me.lblOrderNO)
        Me.grbReserveHeader.Controls.Add(Me.txtCustomerShip_Phone)
        Me.grbReserveHeader.Controls.Add(Me.txtRemark)
        Me.grbReserveHeader.Controls.Add(Me.lblNote)
        Me.grbReserveHeader.Controls.Add(Me.txtComment)
        Me.grbReserveHeader.Controls.Add(Me.lblApprovede_By)
        Me.grbReserveHeader.Controls.Add(Me.txtApprovede_By)
        Me.grbReserveHeader.Controls.Add(Me.txtCustomerShip_Address)
        Me.grbReserveHeader.Controls.Add(Me.lblCustomerShipping_Address)
        Me.grbReserveHeader.Controls.Add(Me.txtChecker_Name)
        Me.grbReserveHeader.Controls.Add(Me.lblCustomerShipping_Phone)
        Me.grbReserveHeader.Controls.Add(Me.lblChecker_Name)
        Me.grbReserveHeader.Controls.Add(Me.lblCustomerShipping_Fax)
        Me.grbReserveHeader.Controls.Add(Me.txtInvoice_No)
        Me.grbReserveHeader.Controls.Add(Me.lblInvoice_No)
        Me.grbReserveHeader.Controls.Add(Me.txtCustomerShip_Fax)
        Me.grbReserveHeader.Controls.Add(Me.btnShipper)
        Me.grbReserveHeader.Controls.Add(Me.txtShipper_Name)
        Me.grbReserveHeader.Controls.Add(Me.txtShipper_ID)
        Me.grbReserveHeader.Controls.Add(Me.lblSupplier)
        Me.grbReserveHeader.Controls.Add(Me.lblRef_No3)
        Me.grbReserveHeader.Controls.Add(Me.txtstr3)
        Me.grbReserveHeader.Controls.Add(Me.lblRef_No4)
        Me.grbReserveHeader.Controls.Add(Me.txtstr4)
        Me.grbReserveHeader.Controls.Add(Me.lblRef_No5)
        Me.grbReserveHeader.Controls.Add(Me.txtstr5)
        Me.grbReserveHeader.Controls.Add(Me.txtCustomer_Id)
        Me.grbReserveHeader.Controls.Add(Me.txtCustomer_Name)
        Me.grbReserveHeader.Controls.Add(Me.btnSeachCustomer)
        Me.grbReserveHeader.Controls.Add(Me.lblCustomer)
        Me.grbReserveHeader.Controls.Add(Me.btnCustomerShipping)
        Me.grbReserveHeader.Controls.Add(Me.txtCustomerShip_Id)
        Me.grbReserveHeader.Controls.Add(Me.dtpReserve_Date)
        Me.grbReserveHeader.Controls.Add(Me.txtCustomerShip_Name)
        Me.grbReserveHeader.Controls.Add(Me.lblCustomerShipping)
        Me.grbReserveHeader.Controls.Add(Me.lblDocumentType)
        Me.grbReserveHeader.Controls.Add(Me.cboDocumentType)
        Me.grbReserveHeader.Controls.Add(Me.lblRef2)
        Me.grbReserveHeader.Controls.Add(Me.txtstr2)
        Me.grbReserveHeader.Controls.Add(Me.lblRef1)
        Me.grbReserveHeader.Controls.Add(Me.txtstr1)
        Me.grbReserveHeader.Controls.Add(Me.txtUser)
        Me.grbReserveHeader.Controls.Add(Me.lblUser)
        Me.grbReserveHeader.Controls.Add(Me.txtReserve_No)
        Me.grbReserveHeader.Controls.Add(Me.lblRemark)
        Me.grbReserveHeader.Controls.Add(Me.lblReserve_No)
        Me.grbReserveHeader.Controls.Add(Me.lblReserve_Date)
        Me.grbReserveHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.grbReserveHeader.Location = New System.Drawing.Point(6, 2)
        Me.grbReserveHeader.Name = "grbReserveHeader"
        Me.grbReserveHeader.Size = New System.Drawing.Size(987, 236)
        Me.grbReserveHeader.TabIndex = 0
        Me.grbReserveHeader.TabStop = False
        Me.grbReserveHeader.Text = "รายละเอียดใบจอง"
        '
        'txtOrderNO
        '
        Me.txtOrderNO.BackColor = System.Drawing.Color.White
        Me.txtOrderNO.Location = New System.Drawing.Point(119, 62)
        Me.txtOrderNO.Name = "txtOrderNO"
        Me.txtOrderNO.Size = New System.Drawing.Size(133, 20)
        Me.txtOrderNO.TabIndex = 47
        '
        'btnOrderNO
        '
        Me.btnOrderNO.Location = New System.Drawing.Point(256, 60)
        Me.btnOrderNO.Name = "btnOrderNO"
        Me.btnOrderNO.Size = New System.Drawing.Size(24, 23)
        Me.btnOrderNO.TabIndex = 48
        Me.btnOrderNO.Text = "..."
        Me.btnOrderNO.UseVisualStyleBackColor = True
        '
        'lblOrderNO
        '
        Me.lblOrderNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrderNO.Location = New System.Drawing.Point(48, 63)
        Me.lblOrderNO.Name = "lblOrderNO"
        Me.lblOrderNO.Size = New System.Drawing.Size(63, 18)
        Me.lblOrderNO.TabIndex = 46
        Me.lblOrderNO.Text = "เลขที่ใบรับ"
        Me.lblOrderNO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomerShip_Phone
        '
        Me.txtCustomerShip_Phone.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomerShip_Phone.Location = New System.Drawing.Point(119, 182)
        Me.txtCustomerShip_Phone.Name = "txtCustomerShip_Phone"
        Me.txtCustomerShip_Phone.ReadOnly = True
        Me.txtCustomerShip_Phone.Size = New System.Drawing.Size(133, 20)
        Me.txtCustomerShip_Phone.TabIndex = 15
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(592, 158)
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRemark.Size = New System.Drawing.Size(366, 50)
        Me.txtRemark.TabIndex = 37
        '
        'lblNote
        '
        Me.lblNote.Location = New System.Drawing.Point(541, 134)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(47, 14)
        Me.lblNote.TabIndex = 34
        Me.lblNote.Text = "Note"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(592, 134)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(366, 20)
        Me.txtComment.TabIndex = 35
        '
        'lblApprovede_By
        '
        Me.lblApprovede_By.Location = New System.Drawing.Point(731, 68)
        Me.lblApprovede_By.Name = "lblApprovede_By"
        Me.lblApprovede_By.Size = New System.Drawing.Size(75, 15)
        Me.lblApprovede_By.TabIndex = 42
        Me.lblApprovede_By.Text = "อนุมัติโดย"
        Me.lblApprovede_By.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtApprovede_By
        '
        Me.txtApprovede_By.Location = New System.Drawing.Point(807, 63)
        Me.txtApprovede_By.Name = "txtApprovede_By"
        Me.txtApprovede_By.Size = New System.Drawing.Size(151, 20)
        Me.txtApprovede_By.TabIndex = 43
        '
        'txtCustomerShip_Address
        '
        Me.txtCustomerShip_Address.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomerShip_Address.Location = New System.Drawing.Point(119, 132)
        Me.txtCustomerShip_Address.Multiline = True
        Me.txtCustomerShip_Address.Name = "txtCustomerShip_Address"
        Me.txtCustomerShip_Address.ReadOnly = True
        Me.txtCustomerShip_Address.Size = New System.Drawing.Size(357, 47)
        Me.txtCustomerShip_Address.TabIndex = 13
        '
        'lblCustomerShipping_Address
        '
        Me.lblCustomerShipping_Address.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomerShipping_Address.Location = New System.Drawing.Point(30, 134)
        Me.lblCustomerShipping_Address.Name = "lblCustomerShipping_Address"
        Me.lblCustomerShipping_Address.Size = New System.Drawing.Size(81, 13)
        Me.lblCustomerShipping_Address.TabIndex = 12
        Me.lblCustomerShipping_Address.Text = "ที่อยู่"
        Me.lblCustomerShipping_Address.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChecker_Name
        '
        Me.txtChecker_Name.Location = New System.Drawing.Point(807, 39)
        Me.txtChecker_Name.Name = "txtChecker_Name"
        Me.txtChecker_Name.Size = New System.Drawing.Size(151, 20)
        Me.txtChecker_Name.TabIndex = 41
        '
        'lblCustomerShipping_Phone
        '
        Me.lblCustomerShipping_Phone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomerShipping_Phone.Location = New System.Drawing.Point(51, 185)
        Me.lblCustomerShipping_Phone.Name = "lblCustomerShipping_Phone"
        Me.lblCustomerShipping_Phone.Size = New System.Drawing.Size(60, 13)
        Me.lblCustomerShipping_Phone.TabIndex = 14
        Me.lblCustomerShipping_Phone.Text = "โทรศัพท์"
        Me.lblCustomerShipping_Phone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblChecker_Name
        '
        Me.lblChecker_Name.Location = New System.Drawing.Point(744, 39)
        Me.lblChecker_Name.Name = "lblChecker_Name"
        Me.lblChecker_Name.Size = New System.Drawing.Size(60, 20)
        Me.lblChecker_Name.TabIndex = 40
        Me.lblChecker_Name.Text = "ผู้ตรวจ "
        Me.lblChecker_Name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCustomerShipping_Fax
        '
        Me.lblCustomerShipping_Fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomerShipping_Fax.Location = New System.Drawing.Point(231, 185)
        Me.lblCustomerShipping_Fax.Name = "lblCustomerShipping_Fax"
        Me.lblCustomerShipping_Fax.Size = New System.Drawing.Size(49, 15)
        Me.lblCustomerShipping_Fax.TabIndex = 16
        Me.lblCustomerShipping_Fax.Text = "Fax."
        Me.lblCustomerShipping_Fax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInvoice_No
        '
        Me.txtInvoice_No.Location = New System.Drawing.Point(807, 15)
        Me.txtInvoice_No.MaxLength = 50
        Me.txtInvoice_No.Name = "txtInvoice_No"
        Me.txtInvoice_No.Size = New System.Drawing.Size(151, 20)
        Me.txtInvoice_No.TabIndex = 39
        '
        'lblInvoice_No
        '
        Me.lblInvoice_No.Location = New System.Drawing.Point(737, 12)
        Me.lblInvoice_No.Name = "lblInvoice_No"
        Me.lblInvoice_No.Size = New System.Drawing.Size(69, 21)
        Me.lblInvoice_No.TabIndex = 38
        Me.lblInvoice_No.Text = "เลขที่ Invoice"
        Me.lblInvoice_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomerShip_Fax
        '
        Me.txtCustomerShip_Fax.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomerShip_Fax.Location = New System.Drawing.Point(285, 182)
        Me.txtCustomerShip_Fax.Name = "txtCustomerShip_Fax"
        Me.txtCustomerShip_Fax.ReadOnly = True
        Me.txtCustomerShip_Fax.Size = New System.Drawing.Size(191, 20)
        Me.txtCustomerShip_Fax.TabIndex = 17
        '
        'btnShipper
        '
        Me.btnShipper.Location = New System.Drawing.Point(256, 203)
        Me.btnShipper.Name = "btnShipper"
        Me.btnShipper.Size = New System.Drawing.Size(24, 23)
        Me.btnShipper.TabIndex = 20
        Me.btnShipper.Text = "..."
        Me.btnShipper.UseVisualStyleBackColor = True
        '
        'txtShipper_Name
        '
        Me.txtShipper_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtShipper_Name.Location = New System.Drawing.Point(285, 205)
        Me.txtShipper_Name.Name = "txtShipper_Name"
        Me.txtShipper_Name.ReadOnly = True
        Me.txtShipper_Name.Size = New System.Drawing.Size(191, 20)
        Me.txtShipper_Name.TabIndex = 21
        Me.txtShipper_Name.TabStop = False
        '
        'txtShipper_ID
        '
        Me.txtShipper_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtShipper_ID.ForeColor = System.Drawing.Color.Black
        Me.txtShipper_ID.Location = New System.Drawing.Point(119, 205)
        Me.txtShipper_ID.Name = "txtShipper_ID"
        Me.txtShipper_ID.ReadOnly = True
        Me.txtShipper_ID.Size = New System.Drawing.Size(133, 20)
        Me.txtShipper_ID.TabIndex = 19
        Me.txtShipper_ID.TabStop = False
        '
        'lblSupplier
        '
        Me.lblSupplier.Location = New System.Drawing.Point(28, 207)
        Me.lblSupplier.Name = "lblSupplier"
        Me.lblSupplier.Size = New System.Drawing.Size(83, 17)
        Me.lblSupplier.TabIndex = 18
        Me.lblSupplier.Text = "Shipper (ผู้ขาย)"
        Me.lblSupplier.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRef_No3
        '
        Me.lblRef_No3.Location = New System.Drawing.Point(504, 68)
        Me.lblRef_No3.Name = "lblRef_No3"
        Me.lblRef_No3.Size = New System.Drawing.Size(84, 15)
        Me.lblRef_No3.TabIndex = 28
        Me.lblRef_No3.Text = "เอกสารอ้างอิง 3"
        Me.lblRef_No3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtstr3
        '
        Me.txtstr3.Location = New System.Drawing.Point(592, 63)
        Me.txtstr3.Multiline = True
        Me.txtstr3.Name = "txtstr3"
        Me.txtstr3.Size = New System.Drawing.Size(138, 20)
        Me.txtstr3.TabIndex = 29
        '
        'lblRef_No4
        '
        Me.lblRef_No4.Location = New System.Drawing.Point(504, 90)
        Me.lblRef_No4.Name = "lblRef_No4"
        Me.lblRef_No4.Size = New System.Drawing.Size(84, 15)
        Me.lblRef_No4.TabIndex = 30
        Me.lblRef_No4.Text = "เอกสารอ้างอิง 4"
        Me.lblRef_No4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtstr4
        '
        Me.txtstr4.Location = New System.Drawing.Point(592, 87)
        Me.txtstr4.Multiline = True
        Me.txtstr4.Name = "txtstr4"
        Me.txtstr4.Size = New System.Drawing.Size(138, 20)
        Me.txtstr4.TabIndex = 31
        '
        'lblRef_No5
        '
        Me.lblRef_No5.Location = New System.Drawing.Point(504, 113)
        Me.lblRef_No5.Name = "lblRef_No5"
        Me.lblRef_No5.Size = New System.Drawing.Size(84, 15)
        Me.lblRef_No5.TabIndex = 32
        Me.lblRef_No5.Text = "เอกสารอ้างอิง 5"
        Me.lblRef_No5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtstr5
        '
        Me.txtstr5.Location = New System.Drawing.Point(592, 110)
        Me.txtstr5.Name = "txtstr5"
        Me.txtstr5.Size = New System.Drawing.Size(138, 20)
        Me.txtstr5.TabIndex = 33
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Id.Location = New System.Drawing.Point(119, 85)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(133, 20)
        Me.txtCustomer_Id.TabIndex = 5
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Name.Location = New System.Drawing.Point(285, 85)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(191, 20)
        Me.txtCustomer_Name.TabIndex = 7
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(256, 84)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 6
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(-1, 82)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(112, 24)
        Me.lblCustomer.TabIndex = 4
        Me.lblCustomer.Text = "ลูกค้า / ผู้จอง"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCustomerShipping
        '
        Me.btnCustomerShipping.Location = New System.Drawing.Point(256, 109)
        Me.btnCustomerShipping.Name = "btnCustomerShipping"
        Me.btnCustomerShipping.Size = New System.Drawing.Size(24, 23)
        Me.btnCustomerShipping.TabIndex = 10
        Me.btnCustomerShipping.Text = "..."
        Me.btnCustomerShipping.UseVisualStyleBackColor = True
        '
        'txtCustomerShip_Id
        '
        Me.txtCustomerShip_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomerShip_Id.Location = New System.Drawing.Point(119, 109)
        Me.txtCustomerShip_Id.Name = "txtCustomerShip_Id"
        Me.txtCustomerShip_Id.ReadOnly = True
        Me.txtCustomerShip_Id.Size = New System.Drawing.Size(133, 20)
        Me.txtCustomerShip_Id.TabIndex = 9
        '
        'dtpReserve_Date
        '
        Me.dtpReserve_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpReserve_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpReserve_Date.Location = New System.Drawing.Point(331, 14)
        Me.dtpReserve_Date.Name = "dtpReserve_Date"
        Me.dtpReserve_Date.Size = New System.Drawing.Size(145, 20)
        Me.dtpReserve_Date.TabIndex = 3
        '
        'txtCustomerShip_Name
        '
        Me.txtCustomerShip_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomerShip_Name.Location = New System.Drawing.Point(285, 109)
        Me.txtCustomerShip_Name.Name = "txtCustomerShip_Name"
        Me.txtCustomerShip_Name.ReadOnly = True
        Me.txtCustomerShip_Name.Size = New System.Drawing.Size(191, 20)
        Me.txtCustomerShip_Name.TabIndex = 11
        '
        'lblCustomerShipping
        '
        Me.lblCustomerShipping.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomerShipping.Location = New System.Drawing.Point(24, 112)
        Me.lblCustomerShipping.Name = "lblCustomerShipping"
        Me.lblCustomerShipping.Size = New System.Drawing.Size(87, 13)
        Me.lblCustomerShipping.TabIndex = 8
        Me.lblCustomerShipping.Text = "ผู้รับสินค้า"
        Me.lblCustomerShipping.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDocumentType
        '
        Me.lblDocumentType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDocumentType.Location = New System.Drawing.Point(20, 42)
        Me.lblDocumentType.Name = "lblDocumentType"
        Me.lblDocumentType.Size = New System.Drawing.Size(91, 17)
        Me.lblDocumentType.TabIndex = 22
        Me.lblDocumentType.Text = "ประเภทเอกสาร"
        Me.lblDocumentType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(119, 38)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(133, 21)
        Me.cboDocumentType.TabIndex = 23
        '
        'lblRef2
        '
        Me.lblRef2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRef2.Location = New System.Drawing.Point(504, 44)
        Me.lblRef2.Name = "lblRef2"
        Me.lblRef2.Size = New System.Drawing.Size(84, 15)
        Me.lblRef2.TabIndex = 26
        Me.lblRef2.Text = "เอกสารอ้างอิง 2"
        Me.lblRef2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtstr2
        '
        Me.txtstr2.Location = New System.Drawing.Point(592, 39)
        Me.txtstr2.Name = "txtstr2"
        Me.txtstr2.Size = New System.Drawing.Size(138, 20)
        Me.txtstr2.TabIndex = 27
        '
        'lblRef1
        '
        Me.lblRef1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRef1.Location = New System.Drawing.Point(504, 18)
        Me.lblRef1.Name = "lblRef1"
        Me.lblRef1.Size = New System.Drawing.Size(84, 15)
        Me.lblRef1.TabIndex = 24
        Me.lblRef1.Text = "เอกสารอ้างอิง 1"
        Me.lblRef1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtstr1
        '
        Me.txtstr1.Location = New System.Drawing.Point(592, 15)
        Me.txtstr1.Name = "txtstr1"
        Me.txtstr1.Size = New System.Drawing.Size(138, 20)
        Me.txtstr1.TabIndex = 25
        '
        'txtUser
        '
        Me.txtUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtUser.Location = New System.Drawing.Point(331, 38)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.ReadOnly = True
        Me.txtUser.Size = New System.Drawing.Size(145, 20)
        Me.txtUser.TabIndex = 45
        '
        'lblUser
        '
        Me.lblUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblUser.Location = New System.Drawing.Point(248, 41)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(77, 15)
        Me.lblUser.TabIndex = 44
        Me.lblUser.Text = "ผู้ออกเอกสาร"
        Me.lblUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAddItem
        '
        Me.btnAddItem.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnAddItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnAddItem.Image = CType(resources.GetObject("btnAddItem.Image"), System.Drawing.Image)
        Me.btnAddItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddItem.Location = New System.Drawing.Point(8, 330)
        Me.btnAddItem.Name = "btnAddItem"
        Me.btnAddItem.Size = New System.Drawing.Size(107, 38)
        Me.btnAddItem.TabIndex = 5
        Me.btnAddItem.Text = "เพิ่มรายการ"
        Me.btnAddItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddItem.UseVisualStyleBackColor = True
        '
        'lblSumPck
        '
        Me.lblSumPck.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSumPck.AutoSize = True
        Me.lblSumPck.Location = New System.Drawing.Point(443, 331)
        Me.lblSumPck.Name = "lblSumPck"
        Me.lblSumPck.Size = New System.Drawing.Size(67, 13)
        Me.lblSumPck.TabIndex = 8
        Me.lblSumPck.Text = "จำนวนหีบห่อ"
        '
        'lbSumQty
        '
        Me.lbSumQty.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbSumQty.AutoSize = True
        Me.lbSumQty.Location = New System.Drawing.Point(537, 331)
        Me.lbSumQty.Name = "lbSumQty"
        Me.lbSumQty.Size = New System.Drawing.Size(80, 13)
        Me.lbSumQty.TabIndex = 10
        Me.lbSumQty.Text = "จำนวนชิ้น (Qty)"
        '
        'lblSumNet
        '
        Me.lblSumNet.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSumNet.AutoSize = True
        Me.lblSumNet.Location = New System.Drawing.Point(634, 331)
        Me.lblSumNet.Name = "lblSumNet"
        Me.lblSumNet.Size = New System.Drawing.Size(66, 13)
        Me.lblSumNet.TabIndex = 12
        Me.lblSumNet.Text = "Net.Wt. (Kg)"
        '
        'grdReserveItemLocation
        '
        Me.grdReserveItemLocation.AllowUserToAddRows = False
        Me.grdReserveItemLocation.AllowUserToDeleteRows = False
        Me.grdReserveItemLocation.AllowUserToOrderColumns = True
        Me.grdReserveItemLocation.BackgroundColor = System.Drawing.Color.White
        Me.grdReserveItemLocation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdReserveItemLocation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_AssetLocationBalance_Index, Me.col_AssetSerial_No, Me.col_Asset_No, Me.col_ProductType, Me.col_Brand, Me.col_Model, Me.col_Location_Alias, Me.Col_locationbalance_Index, Me.Col_Sku_Index, Me.Col_Sku_Id, Me.Col_SKU_Description, Me.Col_Sku_Name_ENG, Me.Col_Tag_No, Me.Col_PLot, Me.col_Declaration_No, Me.col_Po_No, Me.Col_Reserve_Package_Qty, Me.Col_Reserve_Package, Me.Col_Package_IndexReserve, Me.Col_Weight, Me.Col_Volume, Me.col_ItemQty, Me.col_Item_Package_Index, Me.col_Price, Me.Col_Qty_sku, Me.Col_Package_index_sku, Me.Col_Package_sku, Me.Col_Item_Status, Me.Col_ItemStatus_Index, Me.Col_Mfg_Date, Me.Col_ExpDate, Me.Col_Pallet_Qty, Me.Col_Reserve_Index, Me.col_ReserveLocation_Index, Me.Col_Orderitem_Index, Me.col_Order_Index, Me.col_Location_Index, Me.col_NewItem})
        Me.grdReserveItemLocation.Location = New System.Drawing.Point(10, 19)
        Me.grdReserveItemLocation.Name = "grdReserveItemLocation"
        Me.grdReserveItemLocation.RowHeadersVisible = False
        Me.grdReserveItemLocation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdReserveItemLocation.Size = New System.Drawing.Size(970, 309)
        Me.grdReserveItemLocation.TabIndex = 4
        '
        'col_AssetLocationBalance_Index
        '
        Me.col_AssetLocationBalance_Index.DataPropertyName = "AssetLocationBalance_Index"
        Me.col_AssetLocationBalance_Index.HeaderText = "AssetLocationBalance_Index"
        Me.col_AssetLocationBalance_Index.Name = "col_AssetLocationBalance_Index"
        Me.col_AssetLocationBalance_Index.Visible = False
        '
        'col_AssetSerial_No
        '
        Me.col_AssetSerial_No.DataPropertyName = "AssetSerial_No"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Cyan
        Me.col_AssetSerial_No.DefaultCellStyle = DataGridViewCellStyle1
        Me.col_AssetSerial_No.HeaderText = "Serial No."
        Me.col_AssetSerial_No.Name = "col_AssetSerial_No"
        Me.col_AssetSerial_No.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'col_Asset_No
        '
        Me.col_Asset_No.DataPropertyName = "Asset_No"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Cyan
        Me.col_Asset_No.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_Asset_No.HeaderText = "Asset No."
        Me.col_Asset_No.Name = "col_Asset_No"
        Me.col_Asset_No.ReadOnly = True
        '
        'col_ProductType
        '
        Me.col_ProductType.DataPropertyName = "ProductType"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Cyan
        Me.col_ProductType.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_ProductType.HeaderText = "ประเภทสินค้า"
        Me.col_ProductType.Name = "col_ProductType"
        Me.col_ProductType.ReadOnly = True
        '
        'col_Brand
        '
        Me.col_Brand.DataPropertyName = "Brand"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Cyan
        Me.col_Brand.DefaultCellStyle = DataGridViewCellStyle4
        Me.col_Brand.HeaderText = "ยี่ห้อ"
        Me.col_Brand.Name = "col_Brand"
        Me.col_Brand.ReadOnly = True
        '
        'col_Model
        '
        Me.col_Model.DataPropertyName = "Model"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Cyan
        Me.col_Model.DefaultCellStyle = DataGridViewCellStyle5
        Me.col_Model.HeaderText = "รุ่น"
        Me.col_Model.Name = "col_Model"
        Me.col_Model.ReadOnly = True
        '
        'col_Location_Alias
        '
        Me.col_Location_Alias.DataPropertyName = "Location_Alias"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        Me.col_Location_Alias.DefaultCellStyle = DataGridViewCellStyle6
        Me.col_Location_Alias.HeaderText = "ตำแหน่ง"
        Me.col_Location_Alias.Name = "col_Location_Alias"
        Me.col_Location_Alias.ReadOnly = True
        Me.col_Location_Alias.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Location_Alias.Width = 72
        '
        'Col_locationbalance_Index
        '
        Me.Col_locationbalance_Index.DataPropertyName = "locationbalance_index"
        Me.Col_locationbalance_Index.HeaderText = "locationbalance_Index"
        Me.Col_locationbalance_Index.Name = "Col_locationbalance_Index"
        Me.Col_locationbalance_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_locationbalance_Index.Visible = False
        '
        'Col_Sku_Index
        '
        Me.Col_Sku_Index.DataPropertyName = "sku_index"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Sku_Index.DefaultCellStyle = DataGridViewCellStyle7
        Me.Col_Sku_Index.HeaderText = "SKU_Index"
        Me.Col_Sku_Index.Name = "Col_Sku_Index"
        Me.Col_Sku_Index.ReadOnly = True
        Me.Col_Sku_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Sku_Index.Visible = False
        '
        'Col_Sku_Id
        '
        Me.Col_Sku_Id.DataPropertyName = "sku_id"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Sku_Id.DefaultCellStyle = DataGridViewCellStyle8
        Me.Col_Sku_Id.HeaderText = "รหัส SKU"
        Me.Col_Sku_Id.Name = "Col_Sku_Id"
        Me.Col_Sku_Id.ReadOnly = True
        Me.Col_Sku_Id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Sku_Id.Width = 80
        '
        'Col_SKU_Description
        '
        Me.Col_SKU_Description.DataPropertyName = "Sku_Description"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_SKU_Description.DefaultCellStyle = DataGridViewCellStyle9
        Me.Col_SKU_Description.HeaderText = "ชื่อรายการ (Thai)"
        Me.Col_SKU_Description.Name = "Col_SKU_Description"
        Me.Col_SKU_Description.ReadOnly = True
        Me.Col_SKU_Description.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_SKU_Description.Width = 140
        '
        'Col_Sku_Name_ENG
        '
        Me.Col_Sku_Name_ENG.DataPropertyName = "Product_Name_eng"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Sku_Name_ENG.DefaultCellStyle = DataGridViewCellStyle10
        Me.Col_Sku_Name_ENG.HeaderText = "ชื่อรายการ (ENG)"
        Me.Col_Sku_Name_ENG.Name = "Col_Sku_Name_ENG"
        Me.Col_Sku_Name_ENG.Width = 140
        '
        'Col_Tag_No
        '
        Me.Col_Tag_No.DataPropertyName = "Tag_No"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Tag_No.DefaultCellStyle = DataGridViewCellStyle11
        Me.Col_Tag_No.HeaderText = "เลขที่ TAG เข้า"
        Me.Col_Tag_No.Name = "Col_Tag_No"
        Me.Col_Tag_No.ReadOnly = True
        Me.Col_Tag_No.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_PLot
        '
        Me.Col_PLot.DataPropertyName = "PLot"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_PLot.DefaultCellStyle = DataGridViewCellStyle12
        Me.Col_PLot.HeaderText = "Lot/Batch"
        Me.Col_PLot.Name = "Col_PLot"
        Me.Col_PLot.ReadOnly = True
        Me.Col_PLot.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_PLot.Width = 70
        '
        'col_Declaration_No
        '
        Me.col_Declaration_No.DataPropertyName = "Declaration_No"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        Me.col_Declaration_No.DefaultCellStyle = DataGridViewCellStyle13
        Me.col_Declaration_No.HeaderText = "เลขที่ใบขนฯ"
        Me.col_Declaration_No.Name = "col_Declaration_No"
        Me.col_Declaration_No.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Po_No
        '
        Me.col_Po_No.DataPropertyName = "Po_No"
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        Me.col_Po_No.DefaultCellStyle = DataGridViewCellStyle14
        Me.col_Po_No.HeaderText = "เลขที่ใบสั่งซื้อ"
        Me.col_Po_No.Name = "col_Po_No"
        '
        'Col_Reserve_Package_Qty
        '
        Me.Col_Reserve_Package_Qty.DataPropertyName = "Qty"
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Reserve_Package_Qty.DefaultCellStyle = DataGridViewCellStyle15
        Me.Col_Reserve_Package_Qty.HeaderText = "จำนวนที่จอง"
        Me.Col_Reserve_Package_Qty.Name = "Col_Reserve_Package_Qty"
        Me.Col_Reserve_Package_Qty.ReadOnly = True
        Me.Col_Reserve_Package_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Reserve_Package_Qty.Width = 92
        '
        'Col_Reserve_Package
        '
        Me.Col_Reserve_Package.DataPropertyName = "Description"
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Reserve_Package.DefaultCellStyle = DataGridViewCellStyle16
        Me.Col_Reserve_Package.HeaderText = "หน่วยที่จอง"
        Me.Col_Reserve_Package.Name = "Col_Reserve_Package"
        Me.Col_Reserve_Package.ReadOnly = True
        Me.Col_Reserve_Package.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Reserve_Package.Width = 110
        '
        'Col_Package_IndexReserve
        '
        Me.Col_Package_IndexReserve.DataPropertyName = "Package_Index"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Package_IndexReserve.DefaultCellStyle = DataGridViewCellStyle17
        Me.Col_Package_IndexReserve.HeaderText = "Package_Index"
        Me.Col_Package_IndexReserve.Name = "Col_Package_IndexReserve"
        Me.Col_Package_IndexReserve.ReadOnly = True
        Me.Col_Package_IndexReserve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Package_IndexReserve.Visible = False
        '
        'Col_Weight
        '
        Me.Col_Weight.DataPropertyName = "WeightOut"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Weight.DefaultCellStyle = DataGridViewCellStyle18
        Me.Col_Weight.HeaderText = "น้ำหนักคงเหลือ (Kg.)"
        Me.Col_Weight.Name = "Col_Weight"
        Me.Col_Weight.ReadOnly = True
        Me.Col_Weight.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Weight.Width = 110
        '
        'Col_Volume
        '
        Me.Col_Volume.DataPropertyName = "VolumeOut"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Volume.DefaultCellStyle = DataGridViewCellStyle19
        Me.Col_Volume.HeaderText = "ปริมาตรคงเหลือ (m3)"
        Me.Col_Volume.Name = "Col_Volume"
        Me.Col_Volume.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Volume.Width = 110
        '
        'col_ItemQty
        '
        Me.col_ItemQty.DataPropertyName = "QtyItemOut"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle20.Format = "N2"
        DataGridViewCellStyle20.NullValue = "0"
        Me.col_ItemQty.DefaultCellStyle = DataGridViewCellStyle20
        Me.col_ItemQty.HeaderText = "จำนวนชิ้นรวมที่จอง"
        Me.col_ItemQty.Name = "col_ItemQty"
        Me.col_ItemQty.ReadOnly = True
        Me.col_ItemQty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_ItemQty.Width = 150
        '
        'col_Item_Package_Index
        '
        Me.col_Item_Package_Index.DataPropertyName = "Item_Package_Index"
        Me.col_Item_Package_Index.HeaderText = "Item_Package_Index"
        Me.col_Item_Package_Index.Name = "col_Item_Package_Index"
        Me.col_Item_Package_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Item_Package_Index.Visible = False
        '
        'col_Price
        '
        Me.col_Price.DataPropertyName = "Price_Out"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle21.Format = "N2"
        DataGridViewCellStyle21.NullValue = "0"
        Me.col_Price.DefaultCellStyle = DataGridViewCellStyle21
        Me.col_Price.HeaderText = "มูลค่ารวม"
        Me.col_Price.Name = "col_Price"
        Me.col_Price.ReadOnly = True
        Me.col_Price.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_Qty_sku
        '
        Me.Col_Qty_sku.DataPropertyName = "Total_Qty"
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Qty_sku.DefaultCellStyle = DataGridViewCellStyle22
        Me.Col_Qty_sku.HeaderText = "จำนวนหน่วยย่อย"
        Me.Col_Qty_sku.Name = "Col_Qty_sku"
        Me.Col_Qty_sku.ReadOnly = True
        Me.Col_Qty_sku.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Qty_sku.Width = 150
        '
        'Col_Package_index_sku
        '
        Me.Col_Package_index_sku.DataPropertyName = "Sku_Package_Index"
        Me.Col_Package_index_sku.HeaderText = "Package_Index_sku"
        Me.Col_Package_index_sku.Name = "Col_Package_index_sku"
        Me.Col_Package_index_sku.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Package_index_sku.Visible = False
        '
        'Col_Package_sku
        '
        Me.Col_Package_sku.DataPropertyName = "Sku_PackageDescription"
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Package_sku.DefaultCellStyle = DataGridViewCellStyle23
        Me.Col_Package_sku.HeaderText = "หน่วยย่อย"
        Me.Col_Package_sku.Name = "Col_Package_sku"
        Me.Col_Package_sku.ReadOnly = True
        Me.Col_Package_sku.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Package_sku.Width = 74
        '
        'Col_Item_Status
        '
        Me.Col_Item_Status.DataPropertyName = "ItemStatus_Description"
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Item_Status.DefaultCellStyle = DataGridViewCellStyle24
        Me.Col_Item_Status.HeaderText = "สถานะสินค้า"
        Me.Col_Item_Status.Name = "Col_Item_Status"
        Me.Col_Item_Status.ReadOnly = True
        Me.Col_Item_Status.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_ItemStatus_Index
        '
        Me.Col_ItemStatus_Index.DataPropertyName = "ItemStatus_Index"
        Me.Col_ItemStatus_Index.HeaderText = "ItemStatus_Index"
        Me.Col_ItemStatus_Index.Name = "Col_ItemStatus_Index"
        Me.Col_ItemStatus_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_ItemStatus_Index.Visible = False
        '
        'Col_Mfg_Date
        '
        Me.Col_Mfg_Date.DataPropertyName = "Mfg_Date"
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Mfg_Date.DefaultCellStyle = DataGridViewCellStyle25
        Me.Col_Mfg_Date.HeaderText = "วันผลิต"
        Me.Col_Mfg_Date.Name = "Col_Mfg_Date"
        Me.Col_Mfg_Date.ReadOnly = True
        Me.Col_Mfg_Date.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Mfg_Date.Width = 80
        '
        'Col_ExpDate
        '
        Me.Col_ExpDate.DataPropertyName = "Exp_Date"
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_ExpDate.DefaultCellStyle = DataGridViewCellStyle26
        Me.Col_ExpDate.HeaderText = "วันหมดอายุ"
        Me.Col_ExpDate.Name = "Col_ExpDate"
        Me.Col_ExpDate.ReadOnly = True
        Me.Col_ExpDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_ExpDate.Width = 90
        '
        'Col_Pallet_Qty
        '
        Me.Col_Pallet_Qty.DataPropertyName = "Pallet_Qty"
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Pallet_Qty.DefaultCellStyle = DataGridViewCellStyle27
        Me.Col_Pallet_Qty.HeaderText = "จำนวนพาเลท"
        Me.Col_Pallet_Qty.Name = "Col_Pallet_Qty"
        Me.Col_Pallet_Qty.ReadOnly = True
        Me.Col_Pallet_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_Reserve_Index
        '
        Me.Col_Reserve_Index.DataPropertyName = "Reserve_Index"
        Me.Col_Reserve_Index.HeaderText = "Reserve_Index"
        Me.Col_Reserve_Index.Name = "Col_Reserve_Index"
        Me.Col_Reserve_Index.ReadOnly = True
        Me.Col_Reserve_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Reserve_Index.Visible = False
        '
        'col_ReserveLocation_Index
        '
        Me.col_ReserveLocation_Index.DataPropertyName = "ReserveLocation_Index"
        Me.col_ReserveLocation_Index.HeaderText = "col_ReserveLocation_Index"
        Me.col_ReserveLocation_Index.Name = "col_ReserveLocation_Index"
        Me.col_ReserveLocation_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_ReserveLocation_Index.Visible = False
        '
        'Col_Orderitem_Index
        '
        Me.Col_Orderitem_Index.DataPropertyName = "OrderItem_Index"
        Me.Col_Orderitem_Index.HeaderText = "Orderitem_Index"
        Me.Col_Orderitem_Index.Name = "Col_Orderitem_Index"
        Me.Col_Orderitem_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Orderitem_Index.Visible = False
        '
        'col_Order_Index
        '
        Me.col_Order_Index.DataPropertyName = "Order_Index"
        Me.col_Order_Index.HeaderText = "Order_Index"
        Me.col_Order_Index.Name = "col_Order_Index"
        Me.col_Order_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Order_Index.Visible = False
        '
        'col_Location_Index
        '
        Me.col_Location_Index.DataPropertyName = "Location_Index"
        Me.col_Location_Index.HeaderText = "Location_Index"
        Me.col_Location_Index.Name = "col_Location_Index"
        Me.col_Location_Index.Visible = False
        '
        'col_NewItem
        '
        Me.col_NewItem.DataPropertyName = "NewItem"
        Me.col_NewItem.HeaderText = "NewItem"
        Me.col_NewItem.Name = "col_NewItem"
        Me.col_NewItem.Visible = False
        '
        'lbSumGrs_Wt
        '
        Me.lbSumGrs_Wt.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbSumGrs_Wt.AutoSize = True
        Me.lbSumGrs_Wt.Location = New System.Drawing.Point(728, 331)
        Me.lbSumGrs_Wt.Name = "lbSumGrs_Wt"
        Me.lbSumGrs_Wt.Size = New System.Drawing.Size(65, 13)
        Me.lbSumGrs_Wt.TabIndex = 14
        Me.lbSumGrs_Wt.Text = "Grs.Wt. (Kg)"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(121, 331)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(107, 38)
        Me.btnDelete.TabIndex = 6
        Me.btnDelete.Text = "ลบรายการ"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'lblSumVolume
        '
        Me.lblSumVolume.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSumVolume.AutoSize = True
        Me.lblSumVolume.Location = New System.Drawing.Point(814, 331)
        Me.lblSumVolume.Name = "lblSumVolume"
        Me.lblSumVolume.Size = New System.Drawing.Size(69, 13)
        Me.lblSumVolume.TabIndex = 16
        Me.lblSumVolume.Text = "ปริมาตร (M3)"
        '
        'txtSumGrs_Wt
        '
        Me.txtSumGrs_Wt.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSumGrs_Wt.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumGrs_Wt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumGrs_Wt.Location = New System.Drawing.Point(718, 347)
        Me.txtSumGrs_Wt.Name = "txtSumGrs_Wt"
        Me.txtSumGrs_Wt.ReadOnly = True
        Me.txtSumGrs_Wt.Size = New System.Drawing.Size(83, 20)
        Me.txtSumGrs_Wt.TabIndex = 15
        Me.txtSumGrs_Wt.Text = "0.0000"
        Me.txtSumGrs_Wt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSumNet_Wt
        '
        Me.txtSumNet_Wt.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSumNet_Wt.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumNet_Wt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumNet_Wt.Location = New System.Drawing.Point(626, 347)
        Me.txtSumNet_Wt.Name = "txtSumNet_Wt"
        Me.txtSumNet_Wt.ReadOnly = True
        Me.txtSumNet_Wt.Size = New System.Drawing.Size(83, 20)
        Me.txtSumNet_Wt.TabIndex = 13
        Me.txtSumNet_Wt.Text = "0.0000"
        Me.txtSumNet_Wt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSumAll
        '
        Me.lblSumAll.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSumAll.AutoSize = True
        Me.lblSumAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSumAll.Location = New System.Drawing.Point(398, 347)
        Me.lblSumAll.Name = "lblSumAll"
        Me.lblSumAll.Size = New System.Drawing.Size(30, 16)
        Me.lblSumAll.TabIndex = 7
        Me.lblSumAll.Text = "รวม"
        '
        'txtVolume
        '
        Me.txtVolume.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtVolume.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtVolume.Location = New System.Drawing.Point(808, 347)
        Me.txtVolume.Name = "txtVolume"
        Me.txtVolume.ReadOnly = True
        Me.txtVolume.Size = New System.Drawing.Size(83, 20)
        Me.txtVolume.TabIndex = 17
        Me.txtVolume.Text = "0.0000"
        Me.txtVolume.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPackage
        '
        Me.txtPackage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPackage.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtPackage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPackage.Location = New System.Drawing.Point(535, 347)
        Me.txtPackage.Name = "txtPackage"
        Me.txtPackage.ReadOnly = True
        Me.txtPackage.Size = New System.Drawing.Size(83, 20)
        Me.txtPackage.TabIndex = 11
        Me.txtPackage.Text = "0.00"
        Me.txtPackage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSumQty
        '
        Me.txtSumQty.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSumQty.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumQty.Location = New System.Drawing.Point(444, 347)
        Me.txtSumQty.Name = "txtSumQty"
        Me.txtSumQty.ReadOnly = True
        Me.txtSumQty.Size = New System.Drawing.Size(83, 20)
        Me.txtSumQty.TabIndex = 9
        Me.txtSumQty.Text = "0"
        Me.txtSumQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'grbPrintReport
        '
        Me.grbPrintReport.Controls.Add(Me.Label6)
        Me.grbPrintReport.Controls.Add(Me.btnPrint)
        Me.grbPrintReport.Controls.Add(Me.cboPrint)
        Me.grbPrintReport.Location = New System.Drawing.Point(127, 619)
        Me.grbPrintReport.Name = "grbPrintReport"
        Me.grbPrintReport.Size = New System.Drawing.Size(384, 51)
        Me.grbPrintReport.TabIndex = 3
        Me.grbPrintReport.TabStop = False
        Me.grbPrintReport.Text = "พิมพ์เอกสาร"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "ประเภทเอกสาร"
        '
        'btnPrint
        '
        Me.btnPrint.Enabled = False
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(270, 9)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(107, 38)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "พิมพ์รายงาน"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'cboPrint
        '
        Me.cboPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrint.Enabled = False
        Me.cboPrint.FormattingEnabled = True
        Me.cboPrint.Items.AddRange(New Object() {"ใบสั่งงานนำสินค้าออก"})
        Me.cboPrint.Location = New System.Drawing.Point(99, 16)
        Me.cboPrint.Name = "cboPrint"
        Me.cboPrint.Size = New System.Drawing.Size(165, 21)
        Me.cboPrint.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "AssetLocationBalance_Index"
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "OrderItem_Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "AssetSerial_No"
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.Cyan
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Sku_Index"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Asset_No"
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.Cyan
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Sku_Id"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "ProductType"
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.Cyan
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "Product_Name_th"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 70
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Brand"
        DataGridViewCellStyle31.NullValue = "0"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 70
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Model"
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.Cyan
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "Plan_Qty"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 300
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Location_Alias"
        DataGridViewCellStyle33.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn7.HeaderText = "Pallet_Quantity"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 300
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "locationbalance_index"
        DataGridViewCellStyle34.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn8.HeaderText = "Weight"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Pallet_Qty"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Volume"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 120
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "sku_index"
        DataGridViewCellStyle35.NullValue = "0"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn10.HeaderText = "Serial_No"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 105
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "sku_id"
        DataGridViewCellStyle36.NullValue = "0"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn11.HeaderText = "Mfg_Date"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 150
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Sku_Description"
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn12.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn12.HeaderText = "Exp_date"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Tag_No"
        DataGridViewCellStyle38.NullValue = "0"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn13.HeaderText = "PLot"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 105
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn14.HeaderText = "Item_Status_Index"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 70
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Total_Received_Qty"
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn15.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn15.HeaderText = "Package_Index"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "PurchaseOrder_Index"
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn16.HeaderText = "Item_Status_Index"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Description"
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn17.HeaderText = "ประเภทสินค้า"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Str1"
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn18.HeaderText = "รายละเอียด"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 180
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Qty"
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle44.NullValue = " "
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn19.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 80
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "DesPack"
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn20.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 80
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "PurQty"
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn21.HeaderText = "ค้างร้บ"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Width = 180
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Last_Received_Date"
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn22.HeaderText = "วันที่รับ"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "PurchaseOrderItem_Index"
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn23.HeaderText = "ColIndex"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 80
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn24.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 180
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Order_No"
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn25.HeaderText = "เอกสารรับเลขที่"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Ref_No3"
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn26.HeaderText = "Ref_No3"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Str1"
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn27.HeaderText = "รายละเอียด"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Visible = False
        Me.DataGridViewTextBoxColumn27.Width = 180
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Qty"
        DataGridViewCellStyle53.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn28.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Width = 80
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "Description"
        DataGridViewCellStyle54.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataGridViewTextBoxColumn29.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 80
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "UnitPrice"
        DataGridViewCellStyle55.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn30.HeaderText = "ราคา/หน่วย"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Width = 90
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "PurchaseOrder_No"
        DataGridViewCellStyle56.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewTextBoxColumn31.HeaderText = "ColIndex"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.Width = 80
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "totalQty"
        DataGridViewCellStyle57.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridViewTextBoxColumn32.HeaderText = "รวมเป็นเงิน"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "Description"
        DataGridViewCellStyle58.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle58
        Me.DataGridViewTextBoxColumn33.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Width = 80
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "PurchaseOrder_No"
        DataGridViewCellStyle59.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle59
        Me.DataGridViewTextBoxColumn34.HeaderText = "ColIndex"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Visible = False
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "totalQty"
        DataGridViewCellStyle60.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle60
        Me.DataGridViewTextBoxColumn35.HeaderText = "รวมเป็นเงิน"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "Str8"
        DataGridViewCellStyle61.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridViewTextBoxColumn36.HeaderText = "Str8"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "Str9"
        DataGridViewCellStyle62.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle62
        Me.DataGridViewTextBoxColumn37.HeaderText = "Str9"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "Str10"
        DataGridViewCellStyle63.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle63
        Me.DataGridViewTextBoxColumn38.HeaderText = "Str10"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "Flo1"
        DataGridViewCellStyle64.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle64
        Me.DataGridViewTextBoxColumn39.HeaderText = "Flo1"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "Flo2"
        DataGridViewCellStyle65.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle65
        Me.DataGridViewTextBoxColumn40.HeaderText = "Flo2"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "Flo3"
        DataGridViewCellStyle66.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle66
        Me.DataGridViewTextBoxColumn41.HeaderText = "Flo3"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.DataPropertyName = "Flo4"
        DataGridViewCellStyle67.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle67
        Me.DataGridViewTextBoxColumn42.HeaderText = "Flo4"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "Flo5"
        DataGridViewCellStyle68.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle68
        Me.DataGridViewTextBoxColumn43.HeaderText = "Flo5"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "Qty"
        DataGridViewCellStyle69.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle69
        Me.DataGridViewTextBoxColumn44.HeaderText = "จำนวนหีบห่อ"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn44.Width = 92
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "Description"
        DataGridViewCellStyle70.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle70
        Me.DataGridViewTextBoxColumn45.HeaderText = "หน่วยที่เบิก (หีบห่อ)"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn45.Width = 110
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "Package_Index"
        DataGridViewCellStyle71.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle71
        Me.DataGridViewTextBoxColumn46.HeaderText = "Package_Index"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn46.Visible = False
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.DataPropertyName = "WeightOut"
        DataGridViewCellStyle72.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn47.DefaultCellStyle = DataGridViewCellStyle72
        Me.DataGridViewTextBoxColumn47.HeaderText = "น้ำหนักคงเหลือ (Kg.)"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn47.Width = 110
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.DataPropertyName = "VolumeOut"
        DataGridViewCellStyle73.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn48.DefaultCellStyle = DataGridViewCellStyle73
        Me.DataGridViewTextBoxColumn48.HeaderText = "ปริมาตรคงเหลือ (m3)"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn48.Width = 110
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.DataPropertyName = "QtyItemOut"
        DataGridViewCellStyle74.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle74.Format = "N2"
        DataGridViewCellStyle74.NullValue = "0"
        Me.DataGridViewTextBoxColumn49.DefaultCellStyle = DataGridViewCellStyle74
        Me.DataGridViewTextBoxColumn49.HeaderText = "จำนวนชิ้นรวมที่เบิก"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn49.Width = 150
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.DataPropertyName = "Item_Package_Index"
        Me.DataGridViewTextBoxColumn50.HeaderText = "Item_Package_Index"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn50.Visible = False
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.DataPropertyName = "Price_Out"
        DataGridViewCellStyle75.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle75.Format = "N2"
        DataGridViewCellStyle75.NullValue = "0"
        Me.DataGridViewTextBoxColumn51.DefaultCellStyle = DataGridViewCellStyle75
        Me.DataGridViewTextBoxColumn51.HeaderText = "มูลค่ารวม"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        Me.DataGridViewTextBoxColumn51.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.DataPropertyName = "Total_Qty"
        DataGridViewCellStyle76.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn52.DefaultCellStyle = DataGridViewCellStyle76
        Me.DataGridViewTextBoxColumn52.HeaderText = "จำนวนหน่วยย่อย"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        Me.DataGridViewTextBoxColumn52.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn52.Width = 150
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.DataPropertyName = "Sku_Package_Index"
        Me.DataGridViewTextBoxColumn53.HeaderText = "Package_Index_sku"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn53.Visible = False
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.DataPropertyName = "Sku_PackageDescription"
        DataGridViewCellStyle77.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn54.DefaultCellStyle = DataGridViewCellStyle77
        Me.DataGridViewTextBoxColumn54.HeaderText = "หน่วยย่อย"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        Me.DataGridViewTextBoxColumn54.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn54.Width = 74
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.DataPropertyName = "ItemStatus_Description"
        DataGridViewCellStyle78.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn55.DefaultCellStyle = DataGridViewCellStyle78
        Me.DataGridViewTextBoxColumn55.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        Me.DataGridViewTextBoxColumn55.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.DataPropertyName = "ItemStatus_Index"
        Me.DataGridViewTextBoxColumn56.HeaderText = "ItemStatus_Index"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn56.Visible = False
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.DataPropertyName = "Mfg_Date"
        DataGridViewCellStyle79.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn57.DefaultCellStyle = DataGridViewCellStyle79
        Me.DataGridViewTextBoxColumn57.HeaderText = "วันผลิต"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        Me.DataGridViewTextBoxColumn57.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn57.Width = 80
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.DataPropertyName = "Exp_Date"
        DataGridViewCellStyle80.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn58.DefaultCellStyle = DataGridViewCellStyle80
        Me.DataGridViewTextBoxColumn58.HeaderText = "วันหมดอายุ"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        Me.DataGridViewTextBoxColumn58.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn58.Width = 90
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.DataPropertyName = "Pallet_Qty"
        DataGridViewCellStyle81.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn59.DefaultCellStyle = DataGridViewCellStyle81
        Me.DataGridViewTextBoxColumn59.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        Me.DataGridViewTextBoxColumn59.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.DataPropertyName = "Pallet_Name"
        DataGridViewCellStyle82.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn60.DefaultCellStyle = DataGridViewCellStyle82
        Me.DataGridViewTextBoxColumn60.HeaderText = "ชนิดพาเลท"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        Me.DataGridViewTextBoxColumn60.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.DataPropertyName = "Withdraw_Index"
        Me.DataGridViewTextBoxColumn61.HeaderText = "Withdraw_Index"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.ReadOnly = True
        Me.DataGridViewTextBoxColumn61.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn61.Visible = False
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.DataPropertyName = "WithDrawItem_Index"
        Me.DataGridViewTextBoxColumn62.HeaderText = "WithDrawItem_Index"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn62.Visible = False
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.DataPropertyName = "OrderItem_Index"
        Me.DataGridViewTextBoxColumn63.HeaderText = "Orderitem_WIL"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn63.Visible = False
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.DataPropertyName = "Order_Index"
        Me.DataGridViewTextBoxColumn64.HeaderText = "Order_Index"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn64.Visible = False
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.DataPropertyName = "Location_Index"
        Me.DataGridViewTextBoxColumn65.HeaderText = "Location_Index"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.Visible = False
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.DataPropertyName = "NewItem"
        DataGridViewCellStyle83.Format = "N2"
        DataGridViewCellStyle83.NullValue = "0"
        Me.DataGridViewTextBoxColumn66.DefaultCellStyle = DataGridViewCellStyle83
        Me.DataGridViewTextBoxColumn66.HeaderText = "NewItem"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn66.Visible = False
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.DataPropertyName = "ItemDefinition_Index"
        Me.DataGridViewTextBoxColumn67.HeaderText = "ItemDefinition_Index"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.Visible = False
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.DataPropertyName = "comment"
        Me.DataGridViewTextBoxColumn68.HeaderText = "หมายเหตุ"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.DataPropertyName = "DocumentPlan_No"
        Me.DataGridViewTextBoxColumn69.HeaderText = "DocumentPlan_No"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.Visible = False
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.DataPropertyName = "DocumentPlanItem_Index"
        DataGridViewCellStyle84.NullValue = " "
        Me.DataGridViewTextBoxColumn70.DefaultCellStyle = DataGridViewCellStyle84
        Me.DataGridViewTextBoxColumn70.HeaderText = "DocumentPlanItem_Index2"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.ReadOnly = True
        Me.DataGridViewTextBoxColumn70.Visible = False
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.DataPropertyName = "Plan_Process"
        DataGridViewCellStyle85.NullValue = "-9"
        Me.DataGridViewTextBoxColumn71.DefaultCellStyle = DataGridViewCellStyle85
        Me.DataGridViewTextBoxColumn71.HeaderText = "Plan_Type2"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.ReadOnly = True
        Me.DataGridViewTextBoxColumn71.Visible = False
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(892, 630)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(10, 624)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "       บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'grbDetail
        '
        Me.grbDetail.Controls.Add(Me.lblSum_Rate)
        Me.grbDetail.Controls.Add(Me.txtRate)
        Me.grbDetail.Controls.Add(Me.grdReserveItemLocation)
        Me.grbDetail.Controls.Add(Me.btnAddItem)
        Me.grbDetail.Controls.Add(Me.btnDelete)
        Me.grbDetail.Controls.Add(Me.lblSumPck)
        Me.grbDetail.Controls.Add(Me.txtSumQty)
        Me.grbDetail.Controls.Add(Me.lbSumQty)
        Me.grbDetail.Controls.Add(Me.lblSumAll)
        Me.grbDetail.Controls.Add(Me.txtPackage)
        Me.grbDetail.Controls.Add(Me.lblSumVolume)
        Me.grbDetail.Controls.Add(Me.txtVolume)
        Me.grbDetail.Controls.Add(Me.txtSumGrs_Wt)
        Me.grbDetail.Controls.Add(Me.lblSumNet)
        Me.grbDetail.Controls.Add(Me.lbSumGrs_Wt)
        Me.grbDetail.Controls.Add(Me.txtSumNet_Wt)
        Me.grbDetail.Location = New System.Drawing.Point(6, 240)
        Me.grbDetail.Name = "grbDetail"
        Me.grbDetail.Size = New System.Drawing.Size(986, 373)
        Me.grbDetail.TabIndex = 18
        Me.grbDetail.TabStop = False
        Me.grbDetail.Text = "รายการจองสินค้า"
        '
        'lblSum_Rate
        '
        Me.lblSum_Rate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSum_Rate.AutoSize = True
        Me.lblSum_Rate.Location = New System.Drawing.Point(900, 331)
        Me.lblSum_Rate.Name = "lblSum_Rate"
        Me.lblSum_Rate.Size = New System.Drawing.Size(30, 13)
        Me.lblSum_Rate.TabIndex = 20
        Me.lblSum_Rate.Text = "ราคา"
        '
        'txtRate
        '
        Me.txtRate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtRate.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtRate.Location = New System.Drawing.Point(897, 347)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.ReadOnly = True
        Me.txtRate.Size = New System.Drawing.Size(83, 20)
        Me.txtRate.TabIndex = 21
        Me.txtRate.Text = "0.00"
        Me.txtRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmReserve
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1004, 680)
        Me.Controls.Add(Me.grbDetail)
        Me.Controls.Add(Me.grbPrintReport)
        Me.Controls.Add(Me.grbReserveHeader)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReserve"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ใบจอง"
        Me.grbReserveHeader.ResumeLayout(False)
        Me.grbReserveHeader.PerformLayout()
        CType(Me.grdReserveItemLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbPrintReport.ResumeLayout(False)
        Me.grbPrintReport.PerformLayout()
        Me.grbDetail.ResumeLayout(False)
        Me.grbDetail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
