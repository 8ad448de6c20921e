Partial Class frmBorrowReturn
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBorrowReturn))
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
        Me.grbBorrowReturn = New System.Windows.Forms.GroupBox
        Me.txtBorrow_Name = New System.Windows.Forms.TextBox
        Me.lblBorrow_Name = New System.Windows.Forms.Label
        Me.cboPlanBorrow_Doc = New System.Windows.Forms.ComboBox
        Me.btnBorrow_PopUp = New System.Windows.Forms.Button
        Me.btnBorrow_Item = New System.Windows.Forms.Button
        Me.txtPlanBorrow_NO = New System.Windows.Forms.TextBox
        Me.lblPO_No_Head = New System.Windows.Forms.Label
        Me.txtBorrowReturnName = New System.Windows.Forms.TextBox
        Me.btnSeachEmployee = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.btnSeachCustomer = New System.Windows.Forms.Button
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.lblDocumentType_Return = New System.Windows.Forms.Label
        Me.lblOrder_Date = New System.Windows.Forms.Label
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.lblTel = New System.Windows.Forms.Label
        Me.txtDepartment_Name = New System.Windows.Forms.TextBox
        Me.btnSeachDepartment = New System.Windows.Forms.Button
        Me.txtDepartment_Id = New System.Windows.Forms.TextBox
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.lbEmail = New System.Windows.Forms.Label
        Me.lblDepartment = New System.Windows.Forms.Label
        Me.lblBorrowName = New System.Windows.Forms.Label
        Me.lblComment = New System.Windows.Forms.Label
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.txtBorrowReturn_No = New System.Windows.Forms.TextBox
        Me.lblReturn_No = New System.Windows.Forms.Label
        Me.dtpBorrowReturn_Date = New System.Windows.Forms.DateTimePicker
        Me.grbBorrowReturnLocation = New System.Windows.Forms.GroupBox
        Me.grdBorrowReturnLocation = New System.Windows.Forms.DataGridView
        Me.colseq = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Borrow_Popup = New System.Windows.Forms.DataGridViewButtonColumn
        Me.col_Price_Per_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Package_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_BorrowReturnLocation_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_MID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_serial_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Asset_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_AssetLocationBalance_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Sku_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Sku_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_declarationIN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Product_Name_th = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Str3_Sku_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Brand = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Model = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_LocationBalance_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_To_LocationBalance_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Lot_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Pallet_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_PalletType_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Order_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_OrderItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Sku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Qty_Bal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Tag_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Plot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Borrow_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Borrow_Total_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Remain_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Move_Total_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Sku_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Borrow_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_From_Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_To_Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ItemStatus_Des = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_New_ItemStatus_Des = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.Col_BorrowLocation_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_New_ItemStatus_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ItemStatus_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_From_Location_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_To_Location_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ItemQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Item_Package_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_NetW = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Price = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_CustomerIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Pall_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Mfg_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Exp_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ChkBorrow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Qty2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtMove_Total_Qty = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtBorrow_Total_Qty = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnAddItem = New System.Windows.Forms.Button
        Me.btnDeleteItem = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.grbPrintReport = New System.Windows.Forms.GroupBox
        Me.lblPrintChoice = New System.Windows.Forms.Label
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
        Me.grbBorrowReturn.SuspendLayout()
        Me.grbBorrowReturnLocation.SuspendLayout()
        CType(Me.grdBorrowReturnLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.grbPrintReport.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbBorrowReturn
        '
        Me.grbBorrowReturn.Controls.Add(Me.txtBorrow_Name)
        Me.grbBorrowReturn.Controls.Add(Me.lblBorrow_Name)
        Me.grbBorrowReturn.Controls.Add(Me.cboPlanBorrow_Doc)
        Me.grbBorrowReturn.Controls.Add(Me.btnBorrow_PopUp)
        Me.grbBorrowReturn.Controls.Add(Me.btnBorrow_Item)
        Me.grbBorrowReturn.Controls.Add(Me.txtPlanBorrow_NO)
        Me.grbBorrowReturn.Controls.Add(Me.lblPO_No_Head)
        Me.grbBorrowReturn.Controls.Add(Me.txtBorrowReturnName)
        Me.grbBorrowReturn.Controls.Add(Me.btnSeachEmployee)
        Me.grbBorrowReturn.Controls.Add(Me.Label3)
        Me.grbBorrowReturn.Controls.Add(Me.txtCustomer_Name)
        Me.grbBorrowReturn.Controls.Add(Me.btnSeachCustomer)
        Me.grbBorrowReturn.Controls.Add(Me.txtCustomer_Id)
        Me.grbBorrowReturn.Controls.Add(Me.cboDocumentType)
        Me.grbBorrowReturn.Controls.Add(Me.lblDocumentType_Return)
        Me.grbBorrowReturn.Controls.Add(Me.lblOrder_Date)
        Me.grbBorrowReturn.Controls.Add(Me.txtTel)
        Me.grbBorrowReturn.Controls.Add(Me.lblTel)
        Me.grbBorrowReturn.Controls.Add(Me.txtDepartment_Name)
        Me.grbBorrowReturn.Controls.Add(Me.btnSeachDepartment)
        Me.grbBorrowReturn.Controls.Add(Me.txtDepartment_Id)
        Me.grbBorrowReturn.Controls.Add(Me.txtEmail)
        Me.grbBorrowReturn.Controls.Add(Me.lbEmail)
        Me.grbBorrowReturn.Controls.Add(Me.lblDepartment)
        Me.grbBorrowReturn.Controls.Add(Me.lblBorrowName)
        Me.grbBorrowReturn.Controls.Add(Me.lblComment)
        Me.grbBorrowReturn.Controls.Add(Me.txtComment)
        Me.grbBorrowReturn.Controls.Add(Me.txtBorrowReturn_No)
        Me.grbBorrowReturn.Controls.Add(Me.lblReturn_No)
        Me.grbBorrowReturn.Controls.Add(Me.dtpBorrowReturn_Date)
        Me.grbBorrowReturn.Location = New System.Drawing.Point(12, 12)
        Me.grbBorrowReturn.Name = "grbBorrowReturn"
        Me.grbBorrowReturn.Size = New System.Drawing.Size(956, 163)
        Me.grbBorrowReturn.TabIndex = 0
        Me.grbBorrowReturn.TabStop = False
        Me.grbBorrowReturn.Text = "รายละเอียดนำขอกลับ"
        '
        'txtBorrow_Name
        '
        Me.txtBorrow_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBorrow_Name.Location = New System.Drawing.Point(112, 140)
        Me.txtBorrow_Name.MaxLength = 50
        Me.txtBorrow_Name.Name = "txtBorrow_Name"
        Me.txtBorrow_Name.ReadOnly = True
        Me.txtBorrow_Name.Size = New System.Drawing.Size(237, 20)
        Me.txtBorrow_Name.TabIndex = 204
        '
        'lblBorrow_Name
        '
        Me.lblBorrow_Name.Location = New System.Drawing.Point(46, 141)
        Me.lblBorrow_Name.Name = "lblBorrow_Name"
        Me.lblBorrow_Name.Size = New System.Drawing.Size(66, 15)
        Me.lblBorrow_Name.TabIndex = 203
        Me.lblBorrow_Name.Text = "ผู้นำออก"
        Me.lblBorrow_Name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPlanBorrow_Doc
        '
        Me.cboPlanBorrow_Doc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPlanBorrow_Doc.FormattingEnabled = True
        Me.cboPlanBorrow_Doc.Items.AddRange(New Object() {"ใบยืม"})
        Me.cboPlanBorrow_Doc.Location = New System.Drawing.Point(112, 116)
        Me.cboPlanBorrow_Doc.Name = "cboPlanBorrow_Doc"
        Me.cboPlanBorrow_Doc.Size = New System.Drawing.Size(69, 21)
        Me.cboPlanBorrow_Doc.TabIndex = 202
        '
        'btnBorrow_PopUp
        '
        Me.btnBorrow_PopUp.Location = New System.Drawing.Point(181, 115)
        Me.btnBorrow_PopUp.Name = "btnBorrow_PopUp"
        Me.btnBorrow_PopUp.Size = New System.Drawing.Size(24, 23)
        Me.btnBorrow_PopUp.TabIndex = 200
        Me.btnBorrow_PopUp.Text = "..."
        Me.btnBorrow_PopUp.UseVisualStyleBackColor = True
        '
        'btnBorrow_Item
        '
        Me.btnBorrow_Item.Image = My.Resources.Resources.ดึงข้อมูล
        Me.btnBorrow_Item.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBorrow_Item.Location = New System.Drawing.Point(323, 115)
        Me.btnBorrow_Item.Name = "btnBorrow_Item"
        Me.btnBorrow_Item.Size = New System.Drawing.Size(26, 24)
        Me.btnBorrow_Item.TabIndex = 201
        Me.btnBorrow_Item.UseVisualStyleBackColor = False
        '
        'txtPlanBorrow_NO
        '
        Me.txtPlanBorrow_NO.Location = New System.Drawing.Point(206, 116)
        Me.txtPlanBorrow_NO.MaxLength = 50
        Me.txtPlanBorrow_NO.Name = "txtPlanBorrow_NO"
        Me.txtPlanBorrow_NO.Size = New System.Drawing.Size(115, 20)
        Me.txtPlanBorrow_NO.TabIndex = 199
        '
        'lblPO_No_Head
        '
        Me.lblPO_No_Head.Location = New System.Drawing.Point(46, 119)
        Me.lblPO_No_Head.Name = "lblPO_No_Head"
        Me.lblPO_No_Head.Size = New System.Drawing.Size(66, 15)
        Me.lblPO_No_Head.TabIndex = 198
        Me.lblPO_No_Head.Text = "เลขที่เอกสาร"
        Me.lblPO_No_Head.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBorrowReturnName
        '
        Me.txtBorrowReturnName.Location = New System.Drawing.Point(416, 23)
        Me.txtBorrowReturnName.Name = "txtBorrowReturnName"
        Me.txtBorrowReturnName.Size = New System.Drawing.Size(258, 20)
        Me.txtBorrowReturnName.TabIndex = 3
        '
        'btnSeachEmployee
        '
        Me.btnSeachEmployee.Location = New System.Drawing.Point(676, 21)
        Me.btnSeachEmployee.Name = "btnSeachEmployee"
        Me.btnSeachEmployee.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachEmployee.TabIndex = 4
        Me.btnSeachEmployee.Text = "..."
        Me.btnSeachEmployee.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(76, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 197
        Me.Label3.Text = "ลูกค้า"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Name.Location = New System.Drawing.Point(206, 70)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(143, 20)
        Me.txtCustomer_Name.TabIndex = 196
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(180, 68)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 1
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Id.Location = New System.Drawing.Point(112, 70)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(67, 20)
        Me.txtCustomer_Id.TabIndex = 194
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(112, 46)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(237, 21)
        Me.cboDocumentType.TabIndex = 0
        '
        'lblDocumentType_Return
        '
        Me.lblDocumentType_Return.AutoSize = True
        Me.lblDocumentType_Return.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDocumentType_Return.Location = New System.Drawing.Point(0, 49)
        Me.lblDocumentType_Return.Name = "lblDocumentType_Return"
        Me.lblDocumentType_Return.Size = New System.Drawing.Size(112, 13)
        Me.lblDocumentType_Return.TabIndex = 190
        Me.lblDocumentType_Return.Text = "ประเภทการนำของกลับ"
        '
        'lblOrder_Date
        '
        Me.lblOrder_Date.AutoSize = True
        Me.lblOrder_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrder_Date.Location = New System.Drawing.Point(69, 97)
        Me.lblOrder_Date.Name = "lblOrder_Date"
        Me.lblOrder_Date.Size = New System.Drawing.Size(43, 13)
        Me.lblOrder_Date.TabIndex = 143
        Me.lblOrder_Date.Text = "วันที่คืน"
        Me.lblOrder_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(416, 93)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(284, 20)
        Me.txtTel.TabIndex = 7
        '
        'lblTel
        '
        Me.lblTel.AutoSize = True
        Me.lblTel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTel.Location = New System.Drawing.Point(355, 97)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(64, 13)
        Me.lblTel.TabIndex = 184
        Me.lblTel.Text = "สถานที่จัดส่ง"
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDepartment_Name
        '
        Me.txtDepartment_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDepartment_Name.Location = New System.Drawing.Point(527, 47)
        Me.txtDepartment_Name.Name = "txtDepartment_Name"
        Me.txtDepartment_Name.ReadOnly = True
        Me.txtDepartment_Name.Size = New System.Drawing.Size(173, 20)
        Me.txtDepartment_Name.TabIndex = 1
        '
        'btnSeachDepartment
        '
        Me.btnSeachDepartment.Location = New System.Drawing.Point(499, 45)
        Me.btnSeachDepartment.Name = "btnSeachDepartment"
        Me.btnSeachDepartment.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachDepartment.TabIndex = 5
        Me.btnSeachDepartment.Text = "..."
        Me.btnSeachDepartment.UseVisualStyleBackColor = True
        '
        'txtDepartment_Id
        '
        Me.txtDepartment_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDepartment_Id.Location = New System.Drawing.Point(416, 47)
        Me.txtDepartment_Id.Name = "txtDepartment_Id"
        Me.txtDepartment_Id.ReadOnly = True
        Me.txtDepartment_Id.Size = New System.Drawing.Size(81, 20)
        Me.txtDepartment_Id.TabIndex = 181
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(416, 70)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(284, 20)
        Me.txtEmail.TabIndex = 6
        '
        'lbEmail
        '
        Me.lbEmail.AutoSize = True
        Me.lbEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbEmail.Location = New System.Drawing.Point(355, 73)
        Me.lbEmail.Name = "lbEmail"
        Me.lbEmail.Size = New System.Drawing.Size(60, 13)
        Me.lbEmail.TabIndex = 179
        Me.lbEmail.Text = "เลขที่Memo"
        Me.lbEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDepartment
        '
        Me.lblDepartment.AutoSize = True
        Me.lblDepartment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDepartment.Location = New System.Drawing.Point(377, 49)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(29, 13)
        Me.lblDepartment.TabIndex = 163
        Me.lblDepartment.Text = "ผู้คืน"
        Me.lblDepartment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBorrowName
        '
        Me.lblBorrowName.AutoSize = True
        Me.lblBorrowName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblBorrowName.Location = New System.Drawing.Point(350, 26)
        Me.lblBorrowName.Name = "lblBorrowName"
        Me.lblBorrowName.Size = New System.Drawing.Size(64, 13)
        Me.lblBorrowName.TabIndex = 162
        Me.lblBorrowName.Text = "ผู้นำของกลับ"
        Me.lblBorrowName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblComment
        '
        Me.lblComment.AutoSize = True
        Me.lblComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblComment.Location = New System.Drawing.Point(705, 12)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(52, 13)
        Me.lblComment.TabIndex = 161
        Me.lblComment.Text = "หมายเหตุ"
        Me.lblComment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(708, 26)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(242, 87)
        Me.txtComment.TabIndex = 8
        '
        'txtBorrowReturn_No
        '
        Me.txtBorrowReturn_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtBorrowReturn_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtBorrowReturn_No.ForeColor = System.Drawing.Color.Black
        Me.txtBorrowReturn_No.Location = New System.Drawing.Point(112, 23)
        Me.txtBorrowReturn_No.Name = "txtBorrowReturn_No"
        Me.txtBorrowReturn_No.Size = New System.Drawing.Size(237, 20)
        Me.txtBorrowReturn_No.TabIndex = 1
        '
        'lblReturn_No
        '
        Me.lblReturn_No.AutoSize = True
        Me.lblReturn_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblReturn_No.Location = New System.Drawing.Point(4, 26)
        Me.lblReturn_No.Name = "lblReturn_No"
        Me.lblReturn_No.Size = New System.Drawing.Size(108, 13)
        Me.lblReturn_No.TabIndex = 142
        Me.lblReturn_No.Text = "เลขที่ใบนำของกลับ"
        Me.lblReturn_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpBorrowReturn_Date
        '
        Me.dtpBorrowReturn_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpBorrowReturn_Date.Location = New System.Drawing.Point(112, 93)
        Me.dtpBorrowReturn_Date.Name = "dtpBorrowReturn_Date"
        Me.dtpBorrowReturn_Date.Size = New System.Drawing.Size(237, 20)
        Me.dtpBorrowReturn_Date.TabIndex = 2
        '
        'grbBorrowReturnLocation
        '
        Me.grbBorrowReturnLocation.Controls.Add(Me.grdBorrowReturnLocation)
        Me.grbBorrowReturnLocation.Controls.Add(Me.Panel1)
        Me.grbBorrowReturnLocation.Location = New System.Drawing.Point(12, 181)
        Me.grbBorrowReturnLocation.Name = "grbBorrowReturnLocation"
        Me.grbBorrowReturnLocation.Size = New System.Drawing.Size(951, 411)
        Me.grbBorrowReturnLocation.TabIndex = 1
        Me.grbBorrowReturnLocation.TabStop = False
        Me.grbBorrowReturnLocation.Text = "รายการคืนอุปกรณ์"
        '
        'grdBorrowReturnLocation
        '
        Me.grdBorrowReturnLocation.AllowUserToAddRows = False
        Me.grdBorrowReturnLocation.AllowUserToDeleteRows = False
        Me.grdBorrowReturnLocation.BackgroundColor = System.Drawing.Color.White
        Me.grdBorrowReturnLocation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colseq, Me.Col_Borrow_Popup, Me.col_Price_Per_Qty, Me.col_Package_Index, Me.col_BorrowReturnLocation_Index, Me.col_TID, Me.col_MID, Me.col_serial_No, Me.col_Asset_No, Me.col_AssetLocationBalance_Index, Me.Col_Sku_ID, Me.Col_Sku_Description, Me.col_declarationIN, Me.Col_Product_Name_th, Me.Col_Str3_Sku_Name, Me.col_Brand, Me.col_Model, Me.Col_LocationBalance_Index, Me.Col_To_LocationBalance_Index, Me.Col_Lot_No, Me.Col_Pallet_Qty, Me.Col_PalletType_Index, Me.Col_Order_Index, Me.col_OrderItem_Index, Me.Col_Sku_Index, Me.Col_Qty_Bal, Me.Col_Tag_No, Me.Col_Plot, Me.Col_Borrow_No, Me.Col_Borrow_Total_Qty, Me.Col_Remain_Qty, Me.Col_Move_Total_Qty, Me.Col_Sku_Package, Me.Col_Borrow_Name, Me.Col_From_Location_Alias, Me.Col_To_Location_Alias, Me.Col_ItemStatus_Des, Me.Col_New_ItemStatus_Des, Me.Col_BorrowLocation_Index, Me.Col_New_ItemStatus_Index, Me.Col_ItemStatus_Index, Me.Col_From_Location_Index, Me.Col_To_Location_Index, Me.col_ItemQty, Me.Col_Item_Package_Index, Me.Col_Weight, Me.Col_Volume, Me.col_NetW, Me.col_Price, Me.Col_Customer_Name, Me.Col_CustomerIndex, Me.Col_Pall_No, Me.Col_Mfg_Date, Me.Col_Exp_Date, Me.col_ChkBorrow, Me.Qty2})
        Me.grdBorrowReturnLocation.GridColor = System.Drawing.Color.DarkGray
        Me.grdBorrowReturnLocation.Location = New System.Drawing.Point(6, 19)
        Me.grdBorrowReturnLocation.Name = "grdBorrowReturnLocation"
        Me.grdBorrowReturnLocation.RowHeadersVisible = False
        Me.grdBorrowReturnLocation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdBorrowReturnLocation.Size = New System.Drawing.Size(939, 334)
        Me.grdBorrowReturnLocation.TabIndex = 2
        '
        'colseq
        '
        Me.colseq.HeaderText = "ลำดับที่"
        Me.colseq.Name = "colseq"
        Me.colseq.Width = 50
        '
        'Col_Borrow_Popup
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.NullValue = "..."
        Me.Col_Borrow_Popup.DefaultCellStyle = DataGridViewCellStyle1
        Me.Col_Borrow_Popup.HeaderText = ""
        Me.Col_Borrow_Popup.Name = "Col_Borrow_Popup"
        Me.Col_Borrow_Popup.Visible = False
        Me.Col_Borrow_Popup.Width = 40
        '
        'col_Price_Per_Qty
        '
        Me.col_Price_Per_Qty.DataPropertyName = "Price_Per_Qty"
        Me.col_Price_Per_Qty.HeaderText = "Price_Per_Qty"
        Me.col_Price_Per_Qty.Name = "col_Price_Per_Qty"
        Me.col_Price_Per_Qty.Visible = False
        '
        'col_Package_Index
        '
        Me.col_Package_Index.DataPropertyName = "Package_Index"
        Me.col_Package_Index.HeaderText = "Package_Index"
        Me.col_Package_Index.Name = "col_Package_Index"
        Me.col_Package_Index.Visible = False
        '
        'col_BorrowReturnLocation_Index
        '
        Me.col_BorrowReturnLocation_Index.DataPropertyName = "BorrowReturnLocation_Index"
        Me.col_BorrowReturnLocation_Index.HeaderText = "BorrowReturnLocation_Index"
        Me.col_BorrowReturnLocation_Index.Name = "col_BorrowReturnLocation_Index"
        Me.col_BorrowReturnLocation_Index.Visible = False
        '
        'col_TID
        '
        Me.col_TID.DataPropertyName = "str1"
        Me.col_TID.HeaderText = "TID"
        Me.col_TID.Name = "col_TID"
        Me.col_TID.Visible = False
        '
        'col_MID
        '
        Me.col_MID.DataPropertyName = "str2"
        Me.col_MID.HeaderText = "MID"
        Me.col_MID.Name = "col_MID"
        Me.col_MID.Visible = False
        '
        'col_serial_No
        '
        Me.col_serial_No.DataPropertyName = "AssetSerial_No"
        Me.col_serial_No.HeaderText = "Serial No"
        Me.col_serial_No.Name = "col_serial_No"
        Me.col_serial_No.Visible = False
        '
        'col_Asset_No
        '
        Me.col_Asset_No.DataPropertyName = "Asset_No"
        Me.col_Asset_No.HeaderText = "Asset No"
        Me.col_Asset_No.Name = "col_Asset_No"
        Me.col_Asset_No.Visible = False
        '
        'col_AssetLocationBalance_Index
        '
        Me.col_AssetLocationBalance_Index.DataPropertyName = "AssetLocationBalance_Index"
        Me.col_AssetLocationBalance_Index.HeaderText = "col_AssetLocationBalance_Index"
        Me.col_AssetLocationBalance_Index.Name = "col_AssetLocationBalance_Index"
        Me.col_AssetLocationBalance_Index.ReadOnly = True
        Me.col_AssetLocationBalance_Index.Visible = False
        '
        'Col_Sku_ID
        '
        Me.Col_Sku_ID.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Sku_ID.DefaultCellStyle = DataGridViewCellStyle2
        Me.Col_Sku_ID.HeaderText = "รหัส SKU"
        Me.Col_Sku_ID.Name = "Col_Sku_ID"
        Me.Col_Sku_ID.ReadOnly = True
        Me.Col_Sku_ID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_Sku_Description
        '
        Me.Col_Sku_Description.DataPropertyName = "Product_Name_eng"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Sku_Description.DefaultCellStyle = DataGridViewCellStyle3
        Me.Col_Sku_Description.HeaderText = "ชื่อรายการ"
        Me.Col_Sku_Description.Name = "Col_Sku_Description"
        Me.Col_Sku_Description.ReadOnly = True
        Me.Col_Sku_Description.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_declarationIN
        '
        Me.col_declarationIN.DataPropertyName = "Declaration_No"
        Me.col_declarationIN.HeaderText = "เลขที่ใบขนขาเข้า"
        Me.col_declarationIN.Name = "col_declarationIN"
        Me.col_declarationIN.Visible = False
        Me.col_declarationIN.Width = 150
        '
        'Col_Product_Name_th
        '
        Me.Col_Product_Name_th.DataPropertyName = "Product_Name_th"
        Me.Col_Product_Name_th.HeaderText = "ชื่อสินค้า"
        Me.Col_Product_Name_th.Name = "Col_Product_Name_th"
        Me.Col_Product_Name_th.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Product_Name_th.Visible = False
        '
        'Col_Str3_Sku_Name
        '
        Me.Col_Str3_Sku_Name.DataPropertyName = "str3"
        Me.Col_Str3_Sku_Name.HeaderText = "ชนิดของ"
        Me.Col_Str3_Sku_Name.Name = "Col_Str3_Sku_Name"
        Me.Col_Str3_Sku_Name.Visible = False
        Me.Col_Str3_Sku_Name.Width = 120
        '
        'col_Brand
        '
        Me.col_Brand.DataPropertyName = "Brand"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Brand.DefaultCellStyle = DataGridViewCellStyle4
        Me.col_Brand.HeaderText = "ยี่ห้อ"
        Me.col_Brand.Name = "col_Brand"
        Me.col_Brand.ReadOnly = True
        Me.col_Brand.Visible = False
        '
        'col_Model
        '
        Me.col_Model.DataPropertyName = "Brand"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Model.DefaultCellStyle = DataGridViewCellStyle5
        Me.col_Model.HeaderText = "รุ่น"
        Me.col_Model.Name = "col_Model"
        Me.col_Model.ReadOnly = True
        Me.col_Model.Visible = False
        '
        'Col_LocationBalance_Index
        '
        Me.Col_LocationBalance_Index.DataPropertyName = "LocationBalance_Index"
        Me.Col_LocationBalance_Index.HeaderText = "LocationBalance_Index"
        Me.Col_LocationBalance_Index.Name = "Col_LocationBalance_Index"
        Me.Col_LocationBalance_Index.Visible = False
        '
        'Col_To_LocationBalance_Index
        '
        Me.Col_To_LocationBalance_Index.DataPropertyName = "To_LocationBalance_Index"
        Me.Col_To_LocationBalance_Index.HeaderText = "To_LocationBalance_Index"
        Me.Col_To_LocationBalance_Index.Name = "Col_To_LocationBalance_Index"
        Me.Col_To_LocationBalance_Index.Visible = False
        '
        'Col_Lot_No
        '
        Me.Col_Lot_No.DataPropertyName = "Lot_No"
        Me.Col_Lot_No.HeaderText = "Lot No"
        Me.Col_Lot_No.Name = "Col_Lot_No"
        Me.Col_Lot_No.Visible = False
        '
        'Col_Pallet_Qty
        '
        Me.Col_Pallet_Qty.DataPropertyName = "Pallet_Qty"
        Me.Col_Pallet_Qty.HeaderText = "Col_Pallet_Qty"
        Me.Col_Pallet_Qty.Name = "Col_Pallet_Qty"
        Me.Col_Pallet_Qty.Visible = False
        '
        'Col_PalletType_Index
        '
        Me.Col_PalletType_Index.DataPropertyName = "PalletType_Index"
        Me.Col_PalletType_Index.HeaderText = "Col_PalletType_Index"
        Me.Col_PalletType_Index.Name = "Col_PalletType_Index"
        Me.Col_PalletType_Index.Visible = False
        '
        'Col_Order_Index
        '
        Me.Col_Order_Index.DataPropertyName = "Order_Index"
        Me.Col_Order_Index.HeaderText = "Col_Order_Index"
        Me.Col_Order_Index.Name = "Col_Order_Index"
        Me.Col_Order_Index.Visible = False
        '
        'col_OrderItem_Index
        '
        Me.col_OrderItem_Index.DataPropertyName = "OrderItem_Index"
        Me.col_OrderItem_Index.HeaderText = "Col_OrderItem_Index"
        Me.col_OrderItem_Index.Name = "col_OrderItem_Index"
        Me.col_OrderItem_Index.Visible = False
        '
        'Col_Sku_Index
        '
        Me.Col_Sku_Index.DataPropertyName = "Sku_Index"
        Me.Col_Sku_Index.HeaderText = "Col_Sku_Index"
        Me.Col_Sku_Index.Name = "Col_Sku_Index"
        Me.Col_Sku_Index.Visible = False
        '
        'Col_Qty_Bal
        '
        Me.Col_Qty_Bal.DataPropertyName = "Qty_Bal"
        Me.Col_Qty_Bal.HeaderText = "Col_Qty_Bal"
        Me.Col_Qty_Bal.Name = "Col_Qty_Bal"
        Me.Col_Qty_Bal.Visible = False
        '
        'Col_Tag_No
        '
        Me.Col_Tag_No.DataPropertyName = "Tag_No"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Tag_No.DefaultCellStyle = DataGridViewCellStyle6
        Me.Col_Tag_No.HeaderText = "เลข Tag"
        Me.Col_Tag_No.Name = "Col_Tag_No"
        Me.Col_Tag_No.ReadOnly = True
        Me.Col_Tag_No.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_Plot
        '
        Me.Col_Plot.DataPropertyName = "Plot"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Plot.DefaultCellStyle = DataGridViewCellStyle7
        Me.Col_Plot.HeaderText = "Lot / Batch"
        Me.Col_Plot.Name = "Col_Plot"
        Me.Col_Plot.ReadOnly = True
        Me.Col_Plot.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_Borrow_No
        '
        Me.Col_Borrow_No.DataPropertyName = "Borrow_No"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Borrow_No.DefaultCellStyle = DataGridViewCellStyle8
        Me.Col_Borrow_No.HeaderText = "เลขที่ใบคำร้อง"
        Me.Col_Borrow_No.Name = "Col_Borrow_No"
        Me.Col_Borrow_No.ReadOnly = True
        '
        'Col_Borrow_Total_Qty
        '
        Me.Col_Borrow_Total_Qty.DataPropertyName = "Borrow_Total_Qty"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Borrow_Total_Qty.DefaultCellStyle = DataGridViewCellStyle9
        Me.Col_Borrow_Total_Qty.HeaderText = "จน. นำออก"
        Me.Col_Borrow_Total_Qty.Name = "Col_Borrow_Total_Qty"
        Me.Col_Borrow_Total_Qty.ReadOnly = True
        Me.Col_Borrow_Total_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_Remain_Qty
        '
        Me.Col_Remain_Qty.DataPropertyName = "Remain_Qty"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Remain_Qty.DefaultCellStyle = DataGridViewCellStyle10
        Me.Col_Remain_Qty.HeaderText = "จน. คงค้าง"
        Me.Col_Remain_Qty.Name = "Col_Remain_Qty"
        Me.Col_Remain_Qty.ReadOnly = True
        '
        'Col_Move_Total_Qty
        '
        Me.Col_Move_Total_Qty.DataPropertyName = "Qty"
        Me.Col_Move_Total_Qty.HeaderText = "จน. นำกลับ"
        Me.Col_Move_Total_Qty.Name = "Col_Move_Total_Qty"
        Me.Col_Move_Total_Qty.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Col_Sku_Package
        '
        Me.Col_Sku_Package.DataPropertyName = "Description"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Sku_Package.DefaultCellStyle = DataGridViewCellStyle11
        Me.Col_Sku_Package.HeaderText = "หน่วย"
        Me.Col_Sku_Package.Name = "Col_Sku_Package"
        Me.Col_Sku_Package.ReadOnly = True
        Me.Col_Sku_Package.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_Borrow_Name
        '
        Me.Col_Borrow_Name.DataPropertyName = "Borrow_Name"
        Me.Col_Borrow_Name.HeaderText = "ผู้ยืม"
        Me.Col_Borrow_Name.Name = "Col_Borrow_Name"
        Me.Col_Borrow_Name.Visible = False
        '
        'Col_From_Location_Alias
        '
        Me.Col_From_Location_Alias.DataPropertyName = "From_Location"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_From_Location_Alias.DefaultCellStyle = DataGridViewCellStyle12
        Me.Col_From_Location_Alias.HeaderText = "ตำแหน่งเดิม"
        Me.Col_From_Location_Alias.Name = "Col_From_Location_Alias"
        Me.Col_From_Location_Alias.ReadOnly = True
        Me.Col_From_Location_Alias.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_To_Location_Alias
        '
        Me.Col_To_Location_Alias.DataPropertyName = "To_Location"
        Me.Col_To_Location_Alias.HeaderText = "ตำแหน่ง"
        Me.Col_To_Location_Alias.Name = "Col_To_Location_Alias"
        Me.Col_To_Location_Alias.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_ItemStatus_Des
        '
        Me.Col_ItemStatus_Des.DataPropertyName = "Old_ItemStatus_Description"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_ItemStatus_Des.DefaultCellStyle = DataGridViewCellStyle13
        Me.Col_ItemStatus_Des.HeaderText = "สถานะปัจจุบัน"
        Me.Col_ItemStatus_Des.Name = "Col_ItemStatus_Des"
        Me.Col_ItemStatus_Des.ReadOnly = True
        Me.Col_ItemStatus_Des.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_ItemStatus_Des.Width = 120
        '
        'Col_New_ItemStatus_Des
        '
        Me.Col_New_ItemStatus_Des.DataPropertyName = "New_ItemStatus_Index"
        Me.Col_New_ItemStatus_Des.HeaderText = "สถานะสินค้า"
        Me.Col_New_ItemStatus_Des.Name = "Col_New_ItemStatus_Des"
        Me.Col_New_ItemStatus_Des.ReadOnly = True
        Me.Col_New_ItemStatus_Des.Width = 120
        '
        'Col_BorrowLocation_Index
        '
        Me.Col_BorrowLocation_Index.DataPropertyName = "BorrowLocation_Index"
        Me.Col_BorrowLocation_Index.HeaderText = "Col_BorrowLocation_Index"
        Me.Col_BorrowLocation_Index.Name = "Col_BorrowLocation_Index"
        Me.Col_BorrowLocation_Index.Visible = False
        '
        'Col_New_ItemStatus_Index
        '
        Me.Col_New_ItemStatus_Index.DataPropertyName = "New_ItemStatus_Index"
        Me.Col_New_ItemStatus_Index.HeaderText = "Col_New_ItemStatus_Index"
        Me.Col_New_ItemStatus_Index.Name = "Col_New_ItemStatus_Index"
        Me.Col_New_ItemStatus_Index.Visible = False
        '
        'Col_ItemStatus_Index
        '
        Me.Col_ItemStatus_Index.DataPropertyName = "Old_ItemStatus_Index"
        Me.Col_ItemStatus_Index.HeaderText = "Col_ItemStatus_Index"
        Me.Col_ItemStatus_Index.Name = "Col_ItemStatus_Index"
        Me.Col_ItemStatus_Index.Visible = False
        '
        'Col_From_Location_Index
        '
        Me.Col_From_Location_Index.DataPropertyName = "From_Location_Index"
        Me.Col_From_Location_Index.HeaderText = "Col_From_Location_Index"
        Me.Col_From_Location_Index.Name = "Col_From_Location_Index"
        Me.Col_From_Location_Index.Visible = False
        '
        'Col_To_Location_Index
        '
        Me.Col_To_Location_Index.DataPropertyName = "To_Location_Index"
        Me.Col_To_Location_Index.HeaderText = "Col_To_Location_Index"
        Me.Col_To_Location_Index.Name = "Col_To_Location_Index"
        Me.Col_To_Location_Index.Visible = False
        '
        'col_ItemQty
        '
        Me.col_ItemQty.DataPropertyName = "QtyItemOut"
        Me.col_ItemQty.HeaderText = "จำนวนชิ้นรวม"
        Me.col_ItemQty.Name = "col_ItemQty"
        Me.col_ItemQty.Visible = False
        '
        'Col_Item_Package_Index
        '
        Me.Col_Item_Package_Index.DataPropertyName = "Item_Package_Index"
        Me.Col_Item_Package_Index.HeaderText = "Item_Package_Index"
        Me.Col_Item_Package_Index.Name = "Col_Item_Package_Index"
        Me.Col_Item_Package_Index.Visible = False
        '
        'Col_Weight
        '
        Me.Col_Weight.DataPropertyName = "WeightOut"
        Me.Col_Weight.HeaderText = "น้ำหนักที่ย้าย"
        Me.Col_Weight.Name = "Col_Weight"
        Me.Col_Weight.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Weight.Visible = False
        '
        'Col_Volume
        '
        Me.Col_Volume.DataPropertyName = "VolumeOut"
        Me.Col_Volume.HeaderText = "ปริมาตรที่ย้าย"
        Me.Col_Volume.Name = "Col_Volume"
        Me.Col_Volume.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Volume.Visible = False
        '
        'col_NetW
        '
        Me.col_NetW.DataPropertyName = "WeightOut"
        Me.col_NetW.HeaderText = "น้ำหนัก(N.W.) "
        Me.col_NetW.Name = "col_NetW"
        '
        'col_Price
        '
        Me.col_Price.DataPropertyName = "Price_Out"
        Me.col_Price.HeaderText = "มูลค่า"
        Me.col_Price.Name = "col_Price"
        '
        'Col_Customer_Name
        '
        Me.Col_Customer_Name.HeaderText = "ชื่อลูกค้า"
        Me.Col_Customer_Name.Name = "Col_Customer_Name"
        Me.Col_Customer_Name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Customer_Name.Visible = False
        '
        'Col_CustomerIndex
        '
        Me.Col_CustomerIndex.DataPropertyName = "Customer_Index"
        Me.Col_CustomerIndex.HeaderText = "Customer_Index"
        Me.Col_CustomerIndex.Name = "Col_CustomerIndex"
        Me.Col_CustomerIndex.ReadOnly = True
        Me.Col_CustomerIndex.Visible = False
        '
        'Col_Pall_No
        '
        Me.Col_Pall_No.DataPropertyName = "Pallet_No"
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Pall_No.DefaultCellStyle = DataGridViewCellStyle14
        Me.Col_Pall_No.HeaderText = "เลขที่พาเลท"
        Me.Col_Pall_No.Name = "Col_Pall_No"
        Me.Col_Pall_No.ReadOnly = True
        '
        'Col_Mfg_Date
        '
        Me.Col_Mfg_Date.DataPropertyName = "Mfg_Date"
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Mfg_Date.DefaultCellStyle = DataGridViewCellStyle15
        Me.Col_Mfg_Date.HeaderText = "วันผลิต"
        Me.Col_Mfg_Date.Name = "Col_Mfg_Date"
        Me.Col_Mfg_Date.ReadOnly = True
        Me.Col_Mfg_Date.Visible = False
        '
        'Col_Exp_Date
        '
        Me.Col_Exp_Date.DataPropertyName = "Exp_Date"
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Exp_Date.DefaultCellStyle = DataGridViewCellStyle16
        Me.Col_Exp_Date.HeaderText = "วันหมดอายุ"
        Me.Col_Exp_Date.Name = "Col_Exp_Date"
        Me.Col_Exp_Date.ReadOnly = True
        '
        'col_ChkBorrow
        '
        Me.col_ChkBorrow.DataPropertyName = "chkBorrow"
        Me.col_ChkBorrow.HeaderText = "col_ChkBorrow"
        Me.col_ChkBorrow.Name = "col_ChkBorrow"
        Me.col_ChkBorrow.Visible = False
        '
        'Qty2
        '
        Me.Qty2.DataPropertyName = "Qty2"
        Me.Qty2.HeaderText = "Qty2"
        Me.Qty2.Name = "Qty2"
        Me.Qty2.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.txtMove_Total_Qty)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtBorrow_Total_Qty)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btnAddItem)
        Me.Panel1.Controls.Add(Me.btnDeleteItem)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 359)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(945, 49)
        Me.Panel1.TabIndex = 3
        '
        'txtMove_Total_Qty
        '
        Me.txtMove_Total_Qty.Location = New System.Drawing.Point(808, 15)
        Me.txtMove_Total_Qty.Name = "txtMove_Total_Qty"
        Me.txtMove_Total_Qty.Size = New System.Drawing.Size(128, 20)
        Me.txtMove_Total_Qty.TabIndex = 174
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(697, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 13)
        Me.Label4.TabIndex = 173
        Me.Label4.Text = "จำนวนนำกลับรวม"
        '
        'txtBorrow_Total_Qty
        '
        Me.txtBorrow_Total_Qty.AcceptsReturn = True
        Me.txtBorrow_Total_Qty.Location = New System.Drawing.Point(563, 15)
        Me.txtBorrow_Total_Qty.Name = "txtBorrow_Total_Qty"
        Me.txtBorrow_Total_Qty.Size = New System.Drawing.Size(128, 20)
        Me.txtBorrow_Total_Qty.TabIndex = 172
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(453, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 13)
        Me.Label1.TabIndex = 171
        Me.Label1.Text = "จำนวนนำออกรวม"
        '
        'btnAddItem
        '
        Me.btnAddItem.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAddItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddItem.Location = New System.Drawing.Point(3, 5)
        Me.btnAddItem.Name = "btnAddItem"
        Me.btnAddItem.Size = New System.Drawing.Size(107, 38)
        Me.btnAddItem.TabIndex = 0
        Me.btnAddItem.Text = "เพิ่มรายการ"
        Me.btnAddItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddItem.UseVisualStyleBackColor = True
        '
        'btnDeleteItem
        '
        Me.btnDeleteItem.Image = My.Resources.Resources.ลบรายการ
        Me.btnDeleteItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteItem.Location = New System.Drawing.Point(110, 5)
        Me.btnDeleteItem.Name = "btnDeleteItem"
        Me.btnDeleteItem.Size = New System.Drawing.Size(107, 38)
        Me.btnDeleteItem.TabIndex = 1
        Me.btnDeleteItem.Text = "ลบรายการ"
        Me.btnDeleteItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDeleteItem.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(850, 595)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 595)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'grbPrintReport
        '
        Me.grbPrintReport.Controls.Add(Me.lblPrintChoice)
        Me.grbPrintReport.Controls.Add(Me.btnPrint)
        Me.grbPrintReport.Controls.Add(Me.cboPrint)
        Me.grbPrintReport.Location = New System.Drawing.Point(125, 595)
        Me.grbPrintReport.Name = "grbPrintReport"
        Me.grbPrintReport.Size = New System.Drawing.Size(389, 51)
        Me.grbPrintReport.TabIndex = 62
        Me.grbPrintReport.TabStop = False
        Me.grbPrintReport.Text = "พิมพ์เอกสาร"
        '
        'lblPrintChoice
        '
        Me.lblPrintChoice.AutoSize = True
        Me.lblPrintChoice.Location = New System.Drawing.Point(12, 19)
        Me.lblPrintChoice.Name = "lblPrintChoice"
        Me.lblPrintChoice.Size = New System.Drawing.Size(79, 13)
        Me.lblPrintChoice.TabIndex = 0
        Me.lblPrintChoice.Text = "ประเภทเอกสาร"
        '
        'btnPrint
        '
        Me.btnPrint.Enabled = False
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(270, 10)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(107, 38)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "พิมพ์"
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
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Package_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "TransferStatusLocation_Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "BorrowReturnLocation_Index"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Is SN"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "str1"
        Me.DataGridViewTextBoxColumn3.HeaderText = "TID"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "str2"
        Me.DataGridViewTextBoxColumn4.HeaderText = "MID"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "AssetSerial_No"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Serial No"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Asset_No"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Asset No"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn7.HeaderText = "col_AssetLocationBalance_Index"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn8.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Product_Name_th"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn9.HeaderText = "ชื่อรายการ"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Product_Name_th"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn10.HeaderText = "ยี่ห้อ"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Brand"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn11.HeaderText = "รุ่น"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "LocationBalance_Index"
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn12.HeaderText = "LocationBalance_Index"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Lot_No"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Lot No"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Pallet_Qty"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Col_Pallet_Qty"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Pallet_Qty"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Col_PalletType_Index"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Order_Index"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Col_Order_Index"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "OrderItem_Index"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Col_OrderItem_Index"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Sku_Index"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Col_Sku_Index"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Sku_Index"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Col_Qty_Bal"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Tag_No"
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn20.HeaderText = "เลข Tag"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Plot"
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn21.HeaderText = "Lot / Batch"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Location_Alias"
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn22.HeaderText = "ตำแหน่งเดิม"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "To_Location_Alias"
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn23.HeaderText = "ตำแหน่งใหม่"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "ItemStatus_Des"
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn24.HeaderText = "สถานะปัจจุบัน"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Width = 120
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Move_Total_Qty"
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn25.HeaderText = "จำนวนที่โอน"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Package_sku"
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn26.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "New_ItemStatus_Index"
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn27.HeaderText = "Col_New_ItemStatus_Index"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "ItemStatus_Index"
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn28.HeaderText = "Col_ItemStatus_Index"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "From_Location_Index"
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn29.HeaderText = "Col_From_Location_Index"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn29.Visible = False
        Me.DataGridViewTextBoxColumn29.Width = 120
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "To_Location_Index"
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn30.HeaderText = "Col_To_Location_Index"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn30.Visible = False
        Me.DataGridViewTextBoxColumn30.Width = 120
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "New_ItemStatus_Index"
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn31.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.Width = 120
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "Move_Weight"
        Me.DataGridViewTextBoxColumn32.HeaderText = "น้ำหนักที่ย้าย"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn32.Visible = False
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "Move_Volume"
        Me.DataGridViewTextBoxColumn33.HeaderText = "ปริมาตรที่ย้าย"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn33.Visible = False
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "To_Location_Index"
        Me.DataGridViewTextBoxColumn34.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn34.Visible = False
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "Customer_Index"
        Me.DataGridViewTextBoxColumn35.HeaderText = "Customer_Index"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn35.Visible = False
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "str5"
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn36.HeaderText = "เลขที่พาเลท"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn36.Visible = False
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "Mfg_Date"
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn37.HeaderText = "วันผลิต"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn37.Visible = False
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "Exp_Date"
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn38.HeaderText = "วันหมดอายุ"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn38.Visible = False
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "Customer_Index"
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn39.HeaderText = "Reference"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn39.Visible = False
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "str5"
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn40.HeaderText = "Reference2"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn40.Visible = False
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "Mfg_Date"
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn41.HeaderText = "วันผลิต"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Visible = False
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.DataPropertyName = "Exp_Date"
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn42.HeaderText = "วันหมดอายุ"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn42.Visible = False
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "Customer_Index"
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn43.HeaderText = "Reference"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Visible = False
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "Pallet_No"
        DataGridViewCellStyle43.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn44.HeaderText = "Reference2"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "Mfg_Date"
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn45.HeaderText = "วันผลิต"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Visible = False
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "Exp_Date"
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn46.HeaderText = "วันหมดอายุ"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.DataPropertyName = "chkBorrow"
        Me.DataGridViewTextBoxColumn47.HeaderText = "col_ChkBorrow"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.Visible = False
        '
        'frmBorrowReturn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(974, 652)
        Me.Controls.Add(Me.grbPrintReport)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.grbBorrowReturnLocation)
        Me.Controls.Add(Me.grbBorrowReturn)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBorrowReturn"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "นำของกลับเข้ามาในเขตปลอดอากร"
        Me.grbBorrowReturn.ResumeLayout(False)
        Me.grbBorrowReturn.PerformLayout()
        Me.grbBorrowReturnLocation.ResumeLayout(False)
        CType(Me.grdBorrowReturnLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.grbPrintReport.ResumeLayout(False)
        Me.grbPrintReport.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
