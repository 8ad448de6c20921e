<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWithdraw_ItemView
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWithdraw_ItemView))
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.grdWithdraw_item = New System.Windows.Forms.DataGridView
        Me.clWithdrawItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clSku_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clSku_Des = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clSku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clPallet_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clWeight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clVolume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clPlot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clMfgDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clExpDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clDefinition = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clbtnDefinition = New System.Windows.Forms.DataGridViewButtonColumn
        Me.clReference = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clReferent2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNote = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tabWithdraw = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.lblInvoice_No = New System.Windows.Forms.Label
        Me.txtInvoice_No = New System.Windows.Forms.TextBox
        Me.lblOrder_No = New System.Windows.Forms.Label
        Me.lblRef_No1 = New System.Windows.Forms.Label
        Me.lbAddressShipping = New System.Windows.Forms.Label
        Me.lblOrder_Date = New System.Windows.Forms.Label
        Me.lblStr3 = New System.Windows.Forms.Label
        Me.cbAddressShipping = New System.Windows.Forms.ComboBox
        Me.lblRef_No2 = New System.Windows.Forms.Label
        Me.lblSONUmber = New System.Windows.Forms.Label
        Me.lblStr2 = New System.Windows.Forms.Label
        Me.lblStr4 = New System.Windows.Forms.Label
        Me.btnSeachDepartment = New System.Windows.Forms.Button
        Me.lblDocumentType_Index = New System.Windows.Forms.Label
        Me.txtDepartment_Name = New System.Windows.Forms.TextBox
        Me.txtWithdraw_No = New System.Windows.Forms.TextBox
        Me.txtDepartment_Id = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtStr5 = New System.Windows.Forms.TextBox
        Me.lblStr5 = New System.Windows.Forms.Label
        Me.lblStr1 = New System.Windows.Forms.Label
        Me.dtpWithdraw_Date = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.txtStr3 = New System.Windows.Forms.TextBox
        Me.btnSeachCustomer = New System.Windows.Forms.Button
        Me.txtSONUmber = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtStr1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtRef_No2 = New System.Windows.Forms.TextBox
        Me.cboContact_Name = New System.Windows.Forms.ComboBox
        Me.txtRef_No1 = New System.Windows.Forms.TextBox
        Me.txtStr4 = New System.Windows.Forms.TextBox
        Me.txtStr2 = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.txtRef_No3 = New System.Windows.Forms.DateTimePicker
        Me.txtRound = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbSent = New System.Windows.Forms.ComboBox
        Me.txtRef_No31 = New System.Windows.Forms.DateTimePicker
        Me.gbInOut = New System.Windows.Forms.GroupBox
        Me.dtpTimeOutStore = New System.Windows.Forms.DateTimePicker
        Me.lbTimeInStore = New System.Windows.Forms.Label
        Me.dtpTimeInStore = New System.Windows.Forms.DateTimePicker
        Me.lbTimeOutFactory = New System.Windows.Forms.Label
        Me.dtplbTimeOutFactory = New System.Windows.Forms.DateTimePicker
        Me.lbTimeInFactory = New System.Windows.Forms.Label
        Me.dtpTimeInFactory = New System.Windows.Forms.DateTimePicker
        Me.lbTimeOutStore = New System.Windows.Forms.Label
        Me.lbRound = New System.Windows.Forms.Label
        Me.lbDriver = New System.Windows.Forms.Label
        Me.dtpRound = New System.Windows.Forms.DateTimePicker
        Me.lblRef_No3 = New System.Windows.Forms.Label
        Me.cbDriver = New System.Windows.Forms.ComboBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.btn_Print = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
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
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lbPackage = New System.Windows.Forms.Label
        Me.lbSumNet_Wt = New System.Windows.Forms.Label
        Me.lbSum_Volume = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtSumQty = New System.Windows.Forms.TextBox
        Me.txtVolume = New System.Windows.Forms.TextBox
        Me.txtSumNet_Wt = New System.Windows.Forms.TextBox
        CType(Me.grdWithdraw_item, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabWithdraw.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.gbInOut.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdWithdraw_item
        '
        Me.grdWithdraw_item.AllowUserToAddRows = False
        Me.grdWithdraw_item.AllowUserToDeleteRows = False
        Me.grdWithdraw_item.BackgroundColor = System.Drawing.Color.White
        Me.grdWithdraw_item.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdWithdraw_item.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clWithdrawItem_Index, Me.clSku_ID, Me.clSku_Des, Me.clSku_Index, Me.clPallet_No, Me.clWeight, Me.clVolume, Me.clQty, Me.clPlot, Me.clMfgDate, Me.clExpDate, Me.clDefinition, Me.clbtnDefinition, Me.clReference, Me.clReferent2, Me.colNote})
        Me.grdWithdraw_item.Location = New System.Drawing.Point(16, 169)
        Me.grdWithdraw_item.Name = "grdWithdraw_item"
        Me.grdWithdraw_item.Size = New System.Drawing.Size(996, 407)
        Me.grdWithdraw_item.TabIndex = 1
        '
        'clWithdrawItem_Index
        '
        Me.clWithdrawItem_Index.HeaderText = "WithdrawItem_Index"
        Me.clWithdrawItem_Index.Name = "clWithdrawItem_Index"
        Me.clWithdrawItem_Index.ReadOnly = True
        Me.clWithdrawItem_Index.Visible = False
        '
        'clSku_ID
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.clSku_ID.DefaultCellStyle = DataGridViewCellStyle1
        Me.clSku_ID.HeaderText = "รหัส SKU"
        Me.clSku_ID.Name = "clSku_ID"
        Me.clSku_ID.ReadOnly = True
        '
        'clSku_Des
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.clSku_Des.DefaultCellStyle = DataGridViewCellStyle2
        Me.clSku_Des.HeaderText = "รายการ"
        Me.clSku_Des.Name = "clSku_Des"
        Me.clSku_Des.ReadOnly = True
        Me.clSku_Des.Width = 140
        '
        'clSku_Index
        '
        Me.clSku_Index.HeaderText = "Sku_Index"
        Me.clSku_Index.Name = "clSku_Index"
        Me.clSku_Index.ReadOnly = True
        Me.clSku_Index.Visible = False
        '
        'clPallet_No
        '
        Me.clPallet_No.HeaderText = "รหัสพาเลท"
        Me.clPallet_No.Name = "clPallet_No"
        '
        'clWeight
        '
        Me.clWeight.HeaderText = "น้ำหนัก"
        Me.clWeight.Name = "clWeight"
        '
        'clVolume
        '
        Me.clVolume.HeaderText = "ปริมาตร"
        Me.clVolume.Name = "clVolume"
        '
        'clQty
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.clQty.DefaultCellStyle = DataGridViewCellStyle3
        Me.clQty.HeaderText = "จำนวน"
        Me.clQty.Name = "clQty"
        Me.clQty.ReadOnly = True
        '
        'clPlot
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.clPlot.DefaultCellStyle = DataGridViewCellStyle4
        Me.clPlot.HeaderText = "เลขที่ Lot"
        Me.clPlot.Name = "clPlot"
        Me.clPlot.ReadOnly = True
        '
        'clMfgDate
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.clMfgDate.DefaultCellStyle = DataGridViewCellStyle5
        Me.clMfgDate.HeaderText = "วันผลิต"
        Me.clMfgDate.Name = "clMfgDate"
        Me.clMfgDate.ReadOnly = True
        '
        'clExpDate
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.clExpDate.DefaultCellStyle = DataGridViewCellStyle6
        Me.clExpDate.HeaderText = "วันหมดอายุ"
        Me.clExpDate.Name = "clExpDate"
        Me.clExpDate.ReadOnly = True
        '
        'clDefinition
        '
        Me.clDefinition.HeaderText = "ประเภทการรับ"
        Me.clDefinition.Name = "clDefinition"
        Me.clDefinition.Width = 140
        '
        'clbtnDefinition
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.NullValue = "..."
        Me.clbtnDefinition.DefaultCellStyle = DataGridViewCellStyle7
        Me.clbtnDefinition.HeaderText = ""
        Me.clbtnDefinition.Name = "clbtnDefinition"
        Me.clbtnDefinition.Width = 25
        '
        'clReference
        '
        Me.clReference.HeaderText = "Reference"
        Me.clReference.Name = "clReference"
        Me.clReference.Width = 120
        '
        'clReferent2
        '
        Me.clReferent2.HeaderText = "Reference 2"
        Me.clReferent2.Name = "clReferent2"
        '
        'colNote
        '
        Me.colNote.HeaderText = "หมายเหตุ"
        Me.colNote.Name = "colNote"
        Me.colNote.Width = 150
        '
        'tabWithdraw
        '
        Me.tabWithdraw.Controls.Add(Me.TabPage1)
        Me.tabWithdraw.Controls.Add(Me.TabPage3)
        Me.tabWithdraw.Location = New System.Drawing.Point(16, 4)
        Me.tabWithdraw.Name = "tabWithdraw"
        Me.tabWithdraw.SelectedIndex = 0
        Me.tabWithdraw.Size = New System.Drawing.Size(1000, 159)
        Me.tabWithdraw.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lblInvoice_No)
        Me.TabPage1.Controls.Add(Me.txtInvoice_No)
        Me.TabPage1.Controls.Add(Me.lblOrder_No)
        Me.TabPage1.Controls.Add(Me.lblRef_No1)
        Me.TabPage1.Controls.Add(Me.lbAddressShipping)
        Me.TabPage1.Controls.Add(Me.lblOrder_Date)
        Me.TabPage1.Controls.Add(Me.lblStr3)
        Me.TabPage1.Controls.Add(Me.cbAddressShipping)
        Me.TabPage1.Controls.Add(Me.lblRef_No2)
        Me.TabPage1.Controls.Add(Me.lblSONUmber)
        Me.TabPage1.Controls.Add(Me.lblStr2)
        Me.TabPage1.Controls.Add(Me.lblStr4)
        Me.TabPage1.Controls.Add(Me.btnSeachDepartment)
        Me.TabPage1.Controls.Add(Me.lblDocumentType_Index)
        Me.TabPage1.Controls.Add(Me.txtDepartment_Name)
        Me.TabPage1.Controls.Add(Me.txtWithdraw_No)
        Me.TabPage1.Controls.Add(Me.txtDepartment_Id)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtStr5)
        Me.TabPage1.Controls.Add(Me.lblStr5)
        Me.TabPage1.Controls.Add(Me.lblStr1)
        Me.TabPage1.Controls.Add(Me.dtpWithdraw_Date)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.cboDocumentType)
        Me.TabPage1.Controls.Add(Me.txtCustomer_Id)
        Me.TabPage1.Controls.Add(Me.txtComment)
        Me.TabPage1.Controls.Add(Me.txtCustomer_Name)
        Me.TabPage1.Controls.Add(Me.txtStr3)
        Me.TabPage1.Controls.Add(Me.btnSeachCustomer)
        Me.TabPage1.Controls.Add(Me.txtSONUmber)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtStr1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtRef_No2)
        Me.TabPage1.Controls.Add(Me.cboContact_Name)
        Me.TabPage1.Controls.Add(Me.txtRef_No1)
        Me.TabPage1.Controls.Add(Me.txtStr4)
        Me.TabPage1.Controls.Add(Me.txtStr2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(992, 133)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ข้อมูลใบเบิกสินค้า"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lblInvoice_No
        '
        Me.lblInvoice_No.Location = New System.Drawing.Point(466, 111)
        Me.lblInvoice_No.Name = "lblInvoice_No"
        Me.lblInvoice_No.Size = New System.Drawing.Size(79, 13)
        Me.lblInvoice_No.TabIndex = 189
        Me.lblInvoice_No.Text = "I/V NUMBER"
        Me.lblInvoice_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInvoice_No
        '
        Me.txtInvoice_No.Location = New System.Drawing.Point(550, 106)
        Me.txtInvoice_No.Name = "txtInvoice_No"
        Me.txtInvoice_No.Size = New System.Drawing.Size(134, 20)
        Me.txtInvoice_No.TabIndex = 188
        '
        'lblOrder_No
        '
        Me.lblOrder_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrder_No.Location = New System.Drawing.Point(9, 13)
        Me.lblOrder_No.Name = "lblOrder_No"
        Me.lblOrder_No.Size = New System.Drawing.Size(79, 13)
        Me.lblOrder_No.TabIndex = 175
        Me.lblOrder_No.Text = "เลขที่ใบเบิก" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblOrder_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRef_No1
        '
        Me.lblRef_No1.Location = New System.Drawing.Point(467, 11)
        Me.lblRef_No1.Name = "lblRef_No1"
        Me.lblRef_No1.Size = New System.Drawing.Size(79, 13)
        Me.lblRef_No1.TabIndex = 174
        Me.lblRef_No1.Text = "เอกสารอ้างอิง1"
        Me.lblRef_No1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbAddressShipping
        '
        Me.lbAddressShipping.AutoSize = True
        Me.lbAddressShipping.Location = New System.Drawing.Point(480, 61)
        Me.lbAddressShipping.Name = "lbAddressShipping"
        Me.lbAddressShipping.Size = New System.Drawing.Size(64, 13)
        Me.lbAddressShipping.TabIndex = 3
        Me.lbAddressShipping.Text = "สถานที่จัดส่ง"
        '
        'lblOrder_Date
        '
        Me.lblOrder_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrder_Date.Location = New System.Drawing.Point(9, 38)
        Me.lblOrder_Date.Name = "lblOrder_Date"
        Me.lblOrder_Date.Size = New System.Drawing.Size(79, 13)
        Me.lblOrder_Date.TabIndex = 173
        Me.lblOrder_Date.Text = "วันที่"
        Me.lblOrder_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStr3
        '
        Me.lblStr3.Location = New System.Drawing.Point(690, 61)
        Me.lblStr3.Name = "lblStr3"
        Me.lblStr3.Size = New System.Drawing.Size(79, 13)
        Me.lblStr3.TabIndex = 177
        Me.lblStr3.Text = "หมายเลขตู้"
        Me.lblStr3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbAddressShipping
        '
        Me.cbAddressShipping.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAddressShipping.FormattingEnabled = True
        Me.cbAddressShipping.Location = New System.Drawing.Point(550, 58)
        Me.cbAddressShipping.Name = "cbAddressShipping"
        Me.cbAddressShipping.Size = New System.Drawing.Size(134, 21)
        Me.cbAddressShipping.TabIndex = 12
        '
        'lblRef_No2
        '
        Me.lblRef_No2.Location = New System.Drawing.Point(467, 37)
        Me.lblRef_No2.Name = "lblRef_No2"
        Me.lblRef_No2.Size = New System.Drawing.Size(79, 13)
        Me.lblRef_No2.TabIndex = 176
        Me.lblRef_No2.Text = "เอกสารอ้างอิง2"
        Me.lblRef_No2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSONUmber
        '
        Me.lblSONUmber.Location = New System.Drawing.Point(467, 87)
        Me.lblSONUmber.Name = "lblSONUmber"
        Me.lblSONUmber.Size = New System.Drawing.Size(79, 13)
        Me.lblSONUmber.TabIndex = 172
        Me.lblSONUmber.Text = "S/O NUMBER"
        Me.lblSONUmber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStr2
        '
        Me.lblStr2.Location = New System.Drawing.Point(690, 36)
        Me.lblStr2.Name = "lblStr2"
        Me.lblStr2.Size = New System.Drawing.Size(79, 13)
        Me.lblStr2.TabIndex = 169
        Me.lblStr2.Text = "ประเภทตู้"
        Me.lblStr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStr4
        '
        Me.lblStr4.Location = New System.Drawing.Point(690, 85)
        Me.lblStr4.Name = "lblStr4"
        Me.lblStr4.Size = New System.Drawing.Size(79, 13)
        Me.lblStr4.TabIndex = 168
        Me.lblStr4.Text = "เลขที่ Seal"
        Me.lblStr4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSeachDepartment
        '
        Me.btnSeachDepartment.Location = New System.Drawing.Point(177, 81)
        Me.btnSeachDepartment.Name = "btnSeachDepartment"
        Me.btnSeachDepartment.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachDepartment.TabIndex = 6
        Me.btnSeachDepartment.Text = "..."
        Me.btnSeachDepartment.UseVisualStyleBackColor = True
        '
        'lblDocumentType_Index
        '
        Me.lblDocumentType_Index.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDocumentType_Index.Location = New System.Drawing.Point(227, 11)
        Me.lblDocumentType_Index.Name = "lblDocumentType_Index"
        Me.lblDocumentType_Index.Size = New System.Drawing.Size(98, 15)
        Me.lblDocumentType_Index.TabIndex = 171
        Me.lblDocumentType_Index.Text = "ประเภทการเบิก"
        Me.lblDocumentType_Index.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDepartment_Name
        '
        Me.txtDepartment_Name.Location = New System.Drawing.Point(204, 82)
        Me.txtDepartment_Name.Name = "txtDepartment_Name"
        Me.txtDepartment_Name.Size = New System.Drawing.Size(255, 20)
        Me.txtDepartment_Name.TabIndex = 7
        '
        'txtWithdraw_No
        '
        Me.txtWithdraw_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtWithdraw_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtWithdraw_No.ForeColor = System.Drawing.Color.Black
        Me.txtWithdraw_No.Location = New System.Drawing.Point(94, 9)
        Me.txtWithdraw_No.Name = "txtWithdraw_No"
        Me.txtWithdraw_No.Size = New System.Drawing.Size(133, 20)
        Me.txtWithdraw_No.TabIndex = 0
        '
        'txtDepartment_Id
        '
        Me.txtDepartment_Id.Location = New System.Drawing.Point(94, 82)
        Me.txtDepartment_Id.Name = "txtDepartment_Id"
        Me.txtDepartment_Id.Size = New System.Drawing.Size(81, 20)
        Me.txtDepartment_Id.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(4, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 13)
        Me.Label3.TabIndex = 185
        Me.Label3.Text = "แผนก"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStr5
        '
        Me.txtStr5.Location = New System.Drawing.Point(775, 107)
        Me.txtStr5.Multiline = True
        Me.txtStr5.Name = "txtStr5"
        Me.txtStr5.Size = New System.Drawing.Size(134, 20)
        Me.txtStr5.TabIndex = 19
        '
        'lblStr5
        '
        Me.lblStr5.Location = New System.Drawing.Point(704, 110)
        Me.lblStr5.Name = "lblStr5"
        Me.lblStr5.Size = New System.Drawing.Size(62, 17)
        Me.lblStr5.TabIndex = 179
        Me.lblStr5.Text = "Note"
        Me.lblStr5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStr1
        '
        Me.lblStr1.Location = New System.Drawing.Point(690, 10)
        Me.lblStr1.Name = "lblStr1"
        Me.lblStr1.Size = New System.Drawing.Size(79, 13)
        Me.lblStr1.TabIndex = 180
        Me.lblStr1.Text = "ทะเบียนรถ"
        Me.lblStr1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpWithdraw_Date
        '
        Me.dtpWithdraw_Date.Location = New System.Drawing.Point(94, 34)
        Me.dtpWithdraw_Date.Name = "dtpWithdraw_Date"
        Me.dtpWithdraw_Date.Size = New System.Drawing.Size(133, 20)
        Me.dtpWithdraw_Date.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 181
        Me.Label1.Text = "ลูกค้า"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(326, 9)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(133, 21)
        Me.cboDocumentType.TabIndex = 8
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.Location = New System.Drawing.Point(94, 59)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(81, 20)
        Me.txtCustomer_Id.TabIndex = 2
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(94, 107)
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(365, 20)
        Me.txtComment.TabIndex = 18
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.Location = New System.Drawing.Point(204, 59)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(255, 20)
        Me.txtCustomer_Name.TabIndex = 4
        '
        'txtStr3
        '
        Me.txtStr3.Location = New System.Drawing.Point(775, 59)
        Me.txtStr3.Name = "txtStr3"
        Me.txtStr3.Size = New System.Drawing.Size(133, 20)
        Me.txtStr3.TabIndex = 16
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Enabled = False
        Me.btnSeachCustomer.Location = New System.Drawing.Point(177, 58)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 3
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'txtSONUmber
        '
        Me.txtSONUmber.Location = New System.Drawing.Point(551, 82)
        Me.txtSONUmber.Name = "txtSONUmber"
        Me.txtSONUmber.Size = New System.Drawing.Size(133, 20)
        Me.txtSONUmber.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(11, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 183
        Me.Label4.Text = "หมายเหตุ"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStr1
        '
        Me.txtStr1.Location = New System.Drawing.Point(775, 9)
        Me.txtStr1.Name = "txtStr1"
        Me.txtStr1.Size = New System.Drawing.Size(133, 20)
        Me.txtStr1.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(246, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 184
        Me.Label2.Text = "ผู้ติดต่อ"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef_No2
        '
        Me.txtRef_No2.Location = New System.Drawing.Point(551, 34)
        Me.txtRef_No2.Name = "txtRef_No2"
        Me.txtRef_No2.Size = New System.Drawing.Size(133, 20)
        Me.txtRef_No2.TabIndex = 11
        '
        'cboContact_Name
        '
        Me.cboContact_Name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboContact_Name.FormattingEnabled = True
        Me.cboContact_Name.Location = New System.Drawing.Point(326, 34)
        Me.cboContact_Name.Name = "cboContact_Name"
        Me.cboContact_Name.Size = New System.Drawing.Size(133, 21)
        Me.cboContact_Name.TabIndex = 9
        '
        'txtRef_No1
        '
        Me.txtRef_No1.Location = New System.Drawing.Point(551, 9)
        Me.txtRef_No1.Name = "txtRef_No1"
        Me.txtRef_No1.Size = New System.Drawing.Size(133, 20)
        Me.txtRef_No1.TabIndex = 10
        '
        'txtStr4
        '
        Me.txtStr4.Location = New System.Drawing.Point(775, 82)
        Me.txtStr4.Name = "txtStr4"
        Me.txtStr4.Size = New System.Drawing.Size(133, 20)
        Me.txtStr4.TabIndex = 17
        '
        'txtStr2
        '
        Me.txtStr2.Location = New System.Drawing.Point(775, 34)
        Me.txtStr2.Name = "txtStr2"
        Me.txtStr2.Size = New System.Drawing.Size(133, 20)
        Me.txtStr2.TabIndex = 15
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txtRef_No3)
        Me.TabPage3.Controls.Add(Me.txtRound)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.cbSent)
        Me.TabPage3.Controls.Add(Me.txtRef_No31)
        Me.TabPage3.Controls.Add(Me.gbInOut)
        Me.TabPage3.Controls.Add(Me.lbRound)
        Me.TabPage3.Controls.Add(Me.lbDriver)
        Me.TabPage3.Controls.Add(Me.dtpRound)
        Me.TabPage3.Controls.Add(Me.lblRef_No3)
        Me.TabPage3.Controls.Add(Me.cbDriver)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(992, 133)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "ข้อมูลการจัดส่ง"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'txtRef_No3
        '
        Me.txtRef_No3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtRef_No3.Location = New System.Drawing.Point(93, 18)
        Me.txtRef_No3.Name = "txtRef_No3"
        Me.txtRef_No3.Size = New System.Drawing.Size(121, 20)
        Me.txtRef_No3.TabIndex = 0
        '
        'txtRound
        '
        Me.txtRound.Location = New System.Drawing.Point(91, 77)
        Me.txtRound.Name = "txtRound"
        Me.txtRound.Size = New System.Drawing.Size(123, 20)
        Me.txtRound.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 105)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 13)
        Me.Label5.TabIndex = 190
        Me.Label5.Text = "สถานที่จัดส่ง"
        '
        'cbSent
        '
        Me.cbSent.FormattingEnabled = True
        Me.cbSent.Items.AddRange(New Object() {"PORT", "Dry", "Pouch", "Office", "Project Office", "BPI", ""})
        Me.cbSent.Location = New System.Drawing.Point(92, 102)
        Me.cbSent.Name = "cbSent"
        Me.cbSent.Size = New System.Drawing.Size(121, 21)
        Me.cbSent.TabIndex = 3
        '
        'txtRef_No31
        '
        Me.txtRef_No31.CustomFormat = ""
        Me.txtRef_No31.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtRef_No31.Location = New System.Drawing.Point(759, 89)
        Me.txtRef_No31.Name = "txtRef_No31"
        Me.txtRef_No31.ShowUpDown = True
        Me.txtRef_No31.Size = New System.Drawing.Size(121, 20)
        Me.txtRef_No31.TabIndex = 186
        Me.txtRef_No31.Visible = False
        '
        'gbInOut
        '
        Me.gbInOut.Controls.Add(Me.dtpTimeOutStore)
        Me.gbInOut.Controls.Add(Me.lbTimeInStore)
        Me.gbInOut.Controls.Add(Me.dtpTimeInStore)
        Me.gbInOut.Controls.Add(Me.lbTimeOutFactory)
        Me.gbInOut.Controls.Add(Me.dtplbTimeOutFactory)
        Me.gbInOut.Controls.Add(Me.lbTimeInFactory)
        Me.gbInOut.Controls.Add(Me.dtpTimeInFactory)
        Me.gbInOut.Controls.Add(Me.lbTimeOutStore)
        Me.gbInOut.Location = New System.Drawing.Point(231, 6)
        Me.gbInOut.Name = "gbInOut"
        Me.gbInOut.Size = New System.Drawing.Size(453, 103)
        Me.gbInOut.TabIndex = 4
        Me.gbInOut.TabStop = False
        Me.gbInOut.Text = "เวลาเข้าออก"
        '
        'dtpTimeOutStore
        '
        Me.dtpTimeOutStore.CustomFormat = ""
        Me.dtpTimeOutStore.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpTimeOutStore.Location = New System.Drawing.Point(120, 29)
        Me.dtpTimeOutStore.Name = "dtpTimeOutStore"
        Me.dtpTimeOutStore.ShowUpDown = True
        Me.dtpTimeOutStore.Size = New System.Drawing.Size(90, 20)
        Me.dtpTimeOutStore.TabIndex = 0
        '
        'lbTimeInStore
        '
        Me.lbTimeInStore.AutoSize = True
        Me.lbTimeInStore.Location = New System.Drawing.Point(254, 33)
        Me.lbTimeInStore.Name = "lbTimeInStore"
        Me.lbTimeInStore.Size = New System.Drawing.Size(67, 13)
        Me.lbTimeInStore.TabIndex = 3
        Me.lbTimeInStore.Text = "เวลากลับคลัง"
        '
        'dtpTimeInStore
        '
        Me.dtpTimeInStore.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpTimeInStore.Location = New System.Drawing.Point(327, 29)
        Me.dtpTimeInStore.Name = "dtpTimeInStore"
        Me.dtpTimeInStore.ShowUpDown = True
        Me.dtpTimeInStore.Size = New System.Drawing.Size(90, 20)
        Me.dtpTimeInStore.TabIndex = 1
        '
        'lbTimeOutFactory
        '
        Me.lbTimeOutFactory.AutoSize = True
        Me.lbTimeOutFactory.Location = New System.Drawing.Point(14, 60)
        Me.lbTimeOutFactory.Name = "lbTimeOutFactory"
        Me.lbTimeOutFactory.Size = New System.Drawing.Size(100, 13)
        Me.lbTimeOutFactory.TabIndex = 3
        Me.lbTimeOutFactory.Text = "เวลาออกจากโรงงาน"
        '
        'dtplbTimeOutFactory
        '
        Me.dtplbTimeOutFactory.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtplbTimeOutFactory.Location = New System.Drawing.Point(120, 56)
        Me.dtplbTimeOutFactory.Name = "dtplbTimeOutFactory"
        Me.dtplbTimeOutFactory.ShowUpDown = True
        Me.dtplbTimeOutFactory.Size = New System.Drawing.Size(90, 20)
        Me.dtplbTimeOutFactory.TabIndex = 2
        '
        'lbTimeInFactory
        '
        Me.lbTimeInFactory.AutoSize = True
        Me.lbTimeInFactory.Location = New System.Drawing.Point(242, 60)
        Me.lbTimeInFactory.Name = "lbTimeInFactory"
        Me.lbTimeInFactory.Size = New System.Drawing.Size(79, 13)
        Me.lbTimeInFactory.TabIndex = 3
        Me.lbTimeInFactory.Text = "เวลาเข้าโรงงาน"
        '
        'dtpTimeInFactory
        '
        Me.dtpTimeInFactory.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpTimeInFactory.Location = New System.Drawing.Point(327, 56)
        Me.dtpTimeInFactory.Name = "dtpTimeInFactory"
        Me.dtpTimeInFactory.ShowUpDown = True
        Me.dtpTimeInFactory.Size = New System.Drawing.Size(90, 20)
        Me.dtpTimeInFactory.TabIndex = 3
        '
        'lbTimeOutStore
        '
        Me.lbTimeOutStore.AutoSize = True
        Me.lbTimeOutStore.Location = New System.Drawing.Point(30, 33)
        Me.lbTimeOutStore.Name = "lbTimeOutStore"
        Me.lbTimeOutStore.Size = New System.Drawing.Size(84, 13)
        Me.lbTimeOutStore.TabIndex = 3
        Me.lbTimeOutStore.Text = "เวลาออกจากคลัง"
        '
        'lbRound
        '
        Me.lbRound.AutoSize = True
        Me.lbRound.Location = New System.Drawing.Point(32, 79)
        Me.lbRound.Name = "lbRound"
        Me.lbRound.Size = New System.Drawing.Size(51, 13)
        Me.lbRound.TabIndex = 3
        Me.lbRound.Text = "รอบขนส่ง"
        '
        'lbDriver
        '
        Me.lbDriver.AutoSize = True
        Me.lbDriver.Location = New System.Drawing.Point(35, 52)
        Me.lbDriver.Name = "lbDriver"
        Me.lbDriver.Size = New System.Drawing.Size(48, 13)
        Me.lbDriver.TabIndex = 3
        Me.lbDriver.Text = "คนขับรถ"
        '
        'dtpRound
        '
        Me.dtpRound.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpRound.Location = New System.Drawing.Point(759, 48)
        Me.dtpRound.Name = "dtpRound"
        Me.dtpRound.ShowUpDown = True
        Me.dtpRound.Size = New System.Drawing.Size(121, 20)
        Me.dtpRound.TabIndex = 1
        Me.dtpRound.Visible = False
        '
        'lblRef_No3
        '
        Me.lblRef_No3.Location = New System.Drawing.Point(8, 25)
        Me.lblRef_No3.Name = "lblRef_No3"
        Me.lblRef_No3.Size = New System.Drawing.Size(79, 13)
        Me.lblRef_No3.TabIndex = 178
        Me.lblRef_No3.Text = "วันขึ้นรถ"
        Me.lblRef_No3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbDriver
        '
        Me.cbDriver.FormattingEnabled = True
        Me.cbDriver.Location = New System.Drawing.Point(92, 49)
        Me.cbDriver.Name = "cbDriver"
        Me.cbDriver.Size = New System.Drawing.Size(121, 21)
        Me.cbDriver.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(261, 633)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(126, 38)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "ใบเบิกสินค้า (R/P)"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(393, 633)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(131, 38)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "ใบเบิกสินค้า[KESTREL]"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'btn_Print
        '
        Me.btn_Print.Image = CType(resources.GetObject("btn_Print.Image"), System.Drawing.Image)
        Me.btn_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Print.Location = New System.Drawing.Point(129, 633)
        Me.btn_Print.Name = "btn_Print"
        Me.btn_Print.Size = New System.Drawing.Size(126, 38)
        Me.btn_Print.TabIndex = 3
        Me.btn_Print.Text = "ใบเบิกสินค้า (FG)"
        Me.btn_Print.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Print.UseVisualStyleBackColor = True
        Me.btn_Print.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(905, 633)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(107, 38)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "ออก"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 633)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "WithdrawItem_Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn2.HeaderText = "Sku_Index"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn3.HeaderText = "Definition"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 140
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Reference"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn5.HeaderText = "ItemRef"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn6.HeaderText = "Reference"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn7.HeaderText = "ItemRef"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 120
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn8.HeaderText = "Reference"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn9.HeaderText = "ItemRef"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Definition"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 140
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "จำนวน/รถบรรทุก"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 120
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Reference"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 120
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Referent2"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 120
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "ItemRef"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 120
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel2.Controls.Add(Me.lbPackage)
        Me.Panel2.Controls.Add(Me.lbSumNet_Wt)
        Me.Panel2.Controls.Add(Me.lbSum_Volume)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.txtSumQty)
        Me.Panel2.Controls.Add(Me.txtVolume)
        Me.Panel2.Controls.Add(Me.txtSumNet_Wt)
        Me.Panel2.Location = New System.Drawing.Point(16, 582)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(996, 45)
        Me.Panel2.TabIndex = 91
        '
        'lbPackage
        '
        Me.lbPackage.AutoSize = True
        Me.lbPackage.Location = New System.Drawing.Point(717, 6)
        Me.lbPackage.Name = "lbPackage"
        Me.lbPackage.Size = New System.Drawing.Size(86, 13)
        Me.lbPackage.TabIndex = 57
        Me.lbPackage.Text = "หีบห่อ (Package)"
        '
        'lbSumNet_Wt
        '
        Me.lbSumNet_Wt.AutoSize = True
        Me.lbSumNet_Wt.Location = New System.Drawing.Point(818, 6)
        Me.lbSumNet_Wt.Name = "lbSumNet_Wt"
        Me.lbSumNet_Wt.Size = New System.Drawing.Size(64, 13)
        Me.lbSumNet_Wt.TabIndex = 57
        Me.lbSumNet_Wt.Text = "น้ำหนัก (Kg)"
        '
        'lbSum_Volume
        '
        Me.lbSum_Volume.AutoSize = True
        Me.lbSum_Volume.Location = New System.Drawing.Point(904, 6)
        Me.lbSum_Volume.Name = "lbSum_Volume"
        Me.lbSum_Volume.Size = New System.Drawing.Size(69, 13)
        Me.lbSum_Volume.TabIndex = 57
        Me.lbSum_Volume.Text = "ปริมาตร (M3)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(674, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 16)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "รวม"
        '
        'txtSumQty
        '
        Me.txtSumQty.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumQty.Location = New System.Drawing.Point(720, 20)
        Me.txtSumQty.Name = "txtSumQty"
        Me.txtSumQty.ReadOnly = True
        Me.txtSumQty.Size = New System.Drawing.Size(83, 20)
        Me.txtSumQty.TabIndex = 2
        Me.txtSumQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVolume
        '
        Me.txtVolume.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtVolume.Location = New System.Drawing.Point(900, 20)
        Me.txtVolume.Name = "txtVolume"
        Me.txtVolume.ReadOnly = True
        Me.txtVolume.Size = New System.Drawing.Size(83, 20)
        Me.txtVolume.TabIndex = 6
        Me.txtVolume.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSumNet_Wt
        '
        Me.txtSumNet_Wt.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumNet_Wt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumNet_Wt.Location = New System.Drawing.Point(812, 20)
        Me.txtSumNet_Wt.Name = "txtSumNet_Wt"
        Me.txtSumNet_Wt.ReadOnly = True
        Me.txtSumNet_Wt.Size = New System.Drawing.Size(83, 20)
        Me.txtSumNet_Wt.TabIndex = 4
        Me.txtSumNet_Wt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmWithdraw_ItemView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 683)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btn_Print)
        Me.Controls.Add(Me.tabWithdraw)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.grdWithdraw_item)
        Me.Name = "frmWithdraw_ItemView"
        Me.Text = "รายการเบิก"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdWithdraw_item, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabWithdraw.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.gbInOut.ResumeLayout(False)
        Me.gbInOut.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdWithdraw_item As System.Windows.Forms.DataGridView
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tabWithdraw As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtRef_No31 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblOrder_No As System.Windows.Forms.Label
    Friend WithEvents lblRef_No1 As System.Windows.Forms.Label
    Friend WithEvents lblOrder_Date As System.Windows.Forms.Label
    Friend WithEvents lblRef_No3 As System.Windows.Forms.Label
    Friend WithEvents lblStr3 As System.Windows.Forms.Label
    Friend WithEvents lblRef_No2 As System.Windows.Forms.Label
    Friend WithEvents lblSONUmber As System.Windows.Forms.Label
    Friend WithEvents lblStr2 As System.Windows.Forms.Label
    Friend WithEvents lblStr4 As System.Windows.Forms.Label
    Friend WithEvents btnSeachDepartment As System.Windows.Forms.Button
    Friend WithEvents lblDocumentType_Index As System.Windows.Forms.Label
    Friend WithEvents txtDepartment_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtWithdraw_No As System.Windows.Forms.TextBox
    Friend WithEvents txtDepartment_Id As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtStr5 As System.Windows.Forms.TextBox
    Friend WithEvents lblStr5 As System.Windows.Forms.Label
    Friend WithEvents lblStr1 As System.Windows.Forms.Label
    Friend WithEvents dtpWithdraw_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtStr3 As System.Windows.Forms.TextBox
    Friend WithEvents btnSeachCustomer As System.Windows.Forms.Button
    Friend WithEvents txtSONUmber As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtStr1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRef_No2 As System.Windows.Forms.TextBox
    Friend WithEvents cboContact_Name As System.Windows.Forms.ComboBox
    Friend WithEvents txtRef_No1 As System.Windows.Forms.TextBox
    Friend WithEvents txtStr4 As System.Windows.Forms.TextBox
    Friend WithEvents txtStr2 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents gbInOut As System.Windows.Forms.GroupBox
    Friend WithEvents dtpTimeOutStore As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbTimeInStore As System.Windows.Forms.Label
    Friend WithEvents dtpTimeInStore As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbTimeOutFactory As System.Windows.Forms.Label
    Friend WithEvents dtplbTimeOutFactory As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbTimeInFactory As System.Windows.Forms.Label
    Friend WithEvents dtpTimeInFactory As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbTimeOutStore As System.Windows.Forms.Label
    Friend WithEvents lbRound As System.Windows.Forms.Label
    Friend WithEvents lbDriver As System.Windows.Forms.Label
    Friend WithEvents lbAddressShipping As System.Windows.Forms.Label
    Friend WithEvents dtpRound As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbDriver As System.Windows.Forms.ComboBox
    Friend WithEvents cbAddressShipping As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_Print As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbSent As System.Windows.Forms.ComboBox
    Friend WithEvents txtRound As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtRef_No3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblInvoice_No As System.Windows.Forms.Label
    Friend WithEvents txtInvoice_No As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbPackage As System.Windows.Forms.Label
    Friend WithEvents lbSumNet_Wt As System.Windows.Forms.Label
    Friend WithEvents lbSum_Volume As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSumQty As System.Windows.Forms.TextBox
    Friend WithEvents txtVolume As System.Windows.Forms.TextBox
    Friend WithEvents txtSumNet_Wt As System.Windows.Forms.TextBox
    Friend WithEvents clWithdrawItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clSku_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clSku_Des As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clSku_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clPallet_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clVolume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clPlot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clMfgDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clExpDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clDefinition As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clbtnDefinition As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents clReference As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clReferent2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNote As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
