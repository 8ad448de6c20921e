Partial Class frmAdjust_Show_Select
    Inherits System.Windows.Forms.Form

    'หมายเหตุ: ขั้นตอนต่อไปนี้จำเป็นสำหรับ Windows Form Designer
    'สามารถจัดการแก้ไขได้โดยใช้ Windows Form Designer 
    'ห้ามสร้างหรือแก้ไขโดยใช้ตัวแก้ไข Code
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdjust_Show_Select))
        Me.gbItemList = New System.Windows.Forms.GroupBox
        Me.pnl = New System.Windows.Forms.Panel
        Me.cboERPLocation = New System.Windows.Forms.ComboBox
        Me.txtTAG_NO = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtRemark = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboPackage = New System.Windows.Forms.ComboBox
        Me.cboItemStatus = New System.Windows.Forms.ComboBox
        Me.txtQtyAdj = New System.Windows.Forms.TextBox
        Me.txtLocation = New System.Windows.Forms.TextBox
        Me.txtPlot = New System.Windows.Forms.TextBox
        Me.txtSku = New System.Windows.Forms.TextBox
        Me.btnCancle = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblItemStatus = New System.Windows.Forms.Label
        Me.lblPlot = New System.Windows.Forms.Label
        Me.lblSku = New System.Windows.Forms.Label
        Me.txtHeaderPanal = New System.Windows.Forms.TextBox
        Me.chkDiff = New System.Windows.Forms.CheckBox
        Me.grdAdjustItem = New System.Windows.Forms.DataGridView
        Me.Col_Check = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Col_Adj_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Adj_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_AdjustItem_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Tag_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Plot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SUM_QTY = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Count_1st = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_DiffQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_QtyBal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_QtyAdj = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_BtnAdj = New System.Windows.Forms.DataGridViewButtonColumn
        Me.Col_ItemStatus_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_User = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_timestamp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ERP_Location = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_AutoAdjustDes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ItemStatus_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Sku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Location_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_LocationBalance_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Adjust_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Package_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_adjStatus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Str3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnExit = New System.Windows.Forms.Button
        Me.lbCountRows = New System.Windows.Forms.Label
        Me.btnRefresh = New System.Windows.Forms.Button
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
        Me.btnExcel = New System.Windows.Forms.Button
        Me.btnPrintSticker = New System.Windows.Forms.Button
        Me.gbItemList.SuspendLayout()
        Me.pnl.SuspendLayout()
        CType(Me.grdAdjustItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbItemList
        '
        Me.gbItemList.Controls.Add(Me.pnl)
        Me.gbItemList.Controls.Add(Me.chkDiff)
        Me.gbItemList.Controls.Add(Me.grdAdjustItem)
        Me.gbItemList.Location = New System.Drawing.Point(12, 12)
        Me.gbItemList.Name = "gbItemList"
        Me.gbItemList.Size = New System.Drawing.Size(924, 563)
        Me.gbItemList.TabIndex = 0
        Me.gbItemList.TabStop = False
        Me.gbItemList.Text = "สินค้าในคลัง"
        '
        'pnl
        '
        Me.pnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl.Controls.Add(Me.cboERPLocation)
        Me.pnl.Controls.Add(Me.txtTAG_NO)
        Me.pnl.Controls.Add(Me.Label6)
        Me.pnl.Controls.Add(Me.Label5)
        Me.pnl.Controls.Add(Me.txtRemark)
        Me.pnl.Controls.Add(Me.Label4)
        Me.pnl.Controls.Add(Me.cboPackage)
        Me.pnl.Controls.Add(Me.cboItemStatus)
        Me.pnl.Controls.Add(Me.txtQtyAdj)
        Me.pnl.Controls.Add(Me.txtLocation)
        Me.pnl.Controls.Add(Me.txtPlot)
        Me.pnl.Controls.Add(Me.txtSku)
        Me.pnl.Controls.Add(Me.btnCancle)
        Me.pnl.Controls.Add(Me.btnOK)
        Me.pnl.Controls.Add(Me.Label3)
        Me.pnl.Controls.Add(Me.Label2)
        Me.pnl.Controls.Add(Me.Label1)
        Me.pnl.Controls.Add(Me.lblItemStatus)
        Me.pnl.Controls.Add(Me.lblPlot)
        Me.pnl.Controls.Add(Me.lblSku)
        Me.pnl.Controls.Add(Me.txtHeaderPanal)
        Me.pnl.Location = New System.Drawing.Point(298, 150)
        Me.pnl.Name = "pnl"
        Me.pnl.Size = New System.Drawing.Size(341, 231)
        Me.pnl.TabIndex = 21
        '
        'cboERPLocation
        '
        Me.cboERPLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboERPLocation.FormattingEnabled = True
        Me.cboERPLocation.Location = New System.Drawing.Point(222, 105)
        Me.cboERPLocation.Name = "cboERPLocation"
        Me.cboERPLocation.Size = New System.Drawing.Size(108, 21)
        Me.cboERPLocation.TabIndex = 22
        '
        'txtTAG_NO
        '
        Me.txtTAG_NO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTAG_NO.Location = New System.Drawing.Point(58, 23)
        Me.txtTAG_NO.Name = "txtTAG_NO"
        Me.txtTAG_NO.ReadOnly = True
        Me.txtTAG_NO.Size = New System.Drawing.Size(108, 22)
        Me.txtTAG_NO.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(2, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Pallet ID :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(167, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "SAP LOC :"
        '
        'txtRemark
        '
        Me.txtRemark.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtRemark.Location = New System.Drawing.Point(58, 160)
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Size = New System.Drawing.Size(272, 22)
        Me.txtRemark.TabIndex = 17
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(0, 163)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "หมายเหตุ :"
        '
        'cboPackage
        '
        Me.cboPackage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPackage.FormattingEnabled = True
        Me.cboPackage.Location = New System.Drawing.Point(222, 132)
        Me.cboPackage.Name = "cboPackage"
        Me.cboPackage.Size = New System.Drawing.Size(108, 21)
        Me.cboPackage.TabIndex = 15
        '
        'cboItemStatus
        '
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Location = New System.Drawing.Point(222, 77)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(108, 21)
        Me.cboItemStatus.TabIndex = 14
        '
        'txtQtyAdj
        '
        Me.txtQtyAdj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtQtyAdj.Location = New System.Drawing.Point(58, 131)
        Me.txtQtyAdj.Name = "txtQtyAdj"
        Me.txtQtyAdj.Size = New System.Drawing.Size(108, 22)
        Me.txtQtyAdj.TabIndex = 13
        Me.txtQtyAdj.Text = "1"
        Me.txtQtyAdj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLocation
        '
        Me.txtLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtLocation.Location = New System.Drawing.Point(59, 103)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.ReadOnly = True
        Me.txtLocation.Size = New System.Drawing.Size(107, 22)
        Me.txtLocation.TabIndex = 12
        '
        'txtPlot
        '
        Me.txtPlot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPlot.Location = New System.Drawing.Point(58, 77)
        Me.txtPlot.Name = "txtPlot"
        Me.txtPlot.ReadOnly = True
        Me.txtPlot.Size = New System.Drawing.Size(108, 22)
        Me.txtPlot.TabIndex = 11
        '
        'txtSku
        '
        Me.txtSku.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSku.Location = New System.Drawing.Point(58, 50)
        Me.txtSku.Name = "txtSku"
        Me.txtSku.ReadOnly = True
        Me.txtSku.Size = New System.Drawing.Size(272, 22)
        Me.txtSku.TabIndex = 10
        '
        'btnCancle
        '
        Me.btnCancle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancle.Location = New System.Drawing.Point(247, 189)
        Me.btnCancle.Name = "btnCancle"
        Me.btnCancle.Size = New System.Drawing.Size(88, 32)
        Me.btnCancle.TabIndex = 9
        Me.btnCancle.Text = "Cancle"
        Me.btnCancle.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(9, 188)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(93, 32)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 133)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "จำนวน :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(176, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "หน่วย :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "ตำแหน่ง :"
        '
        'lblItemStatus
        '
        Me.lblItemStatus.AutoSize = True
        Me.lblItemStatus.Location = New System.Drawing.Point(172, 80)
        Me.lblItemStatus.Name = "lblItemStatus"
        Me.lblItemStatus.Size = New System.Drawing.Size(44, 13)
        Me.lblItemStatus.TabIndex = 4
        Me.lblItemStatus.Text = "สถานะ :"
        '
        'lblPlot
        '
        Me.lblPlot.AutoSize = True
        Me.lblPlot.Location = New System.Drawing.Point(16, 79)
        Me.lblPlot.Name = "lblPlot"
        Me.lblPlot.Size = New System.Drawing.Size(41, 13)
        Me.lblPlot.TabIndex = 3
        Me.lblPlot.Text = "Batch :"
        '
        'lblSku
        '
        Me.lblSku.AutoSize = True
        Me.lblSku.Location = New System.Drawing.Point(24, 53)
        Me.lblSku.Name = "lblSku"
        Me.lblSku.Size = New System.Drawing.Size(32, 13)
        Me.lblSku.TabIndex = 2
        Me.lblSku.Text = "Sku :"
        '
        'txtHeaderPanal
        '
        Me.txtHeaderPanal.BackColor = System.Drawing.SystemColors.MenuText
        Me.txtHeaderPanal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtHeaderPanal.ForeColor = System.Drawing.Color.Yellow
        Me.txtHeaderPanal.Location = New System.Drawing.Point(0, 0)
        Me.txtHeaderPanal.Name = "txtHeaderPanal"
        Me.txtHeaderPanal.Size = New System.Drawing.Size(340, 22)
        Me.txtHeaderPanal.TabIndex = 1
        Me.txtHeaderPanal.Text = "ยืนยันการปรับยอด"
        Me.txtHeaderPanal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkDiff
        '
        Me.chkDiff.AutoSize = True
        Me.chkDiff.Location = New System.Drawing.Point(10, 17)
        Me.chkDiff.Name = "chkDiff"
        Me.chkDiff.Size = New System.Drawing.Size(113, 17)
        Me.chkDiff.TabIndex = 20
        Me.chkDiff.Text = "แสดงเฉพาะผลต่าง"
        Me.chkDiff.UseVisualStyleBackColor = True
        '
        'grdAdjustItem
        '
        Me.grdAdjustItem.AllowUserToAddRows = False
        Me.grdAdjustItem.AllowUserToDeleteRows = False
        Me.grdAdjustItem.AllowUserToResizeRows = False
        Me.grdAdjustItem.BackgroundColor = System.Drawing.Color.White
        Me.grdAdjustItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAdjustItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Check, Me.Col_Adj_No, Me.Col_Adj_Date, Me.col_AdjustItem_Status, Me.Col_Location_Alias, Me.Col_Tag_No, Me.Col_Sku_Id, Me.Col_Plot, Me.col_SUM_QTY, Me.col_Count_1st, Me.col_DiffQty, Me.Col_QtyBal, Me.Col_QtyAdj, Me.col_Package, Me.Col_BtnAdj, Me.Col_ItemStatus_Description, Me.col_User, Me.Col_timestamp, Me.Col_ERP_Location, Me.Col_AutoAdjustDes, Me.Col_ItemStatus_Index, Me.Col_Sku_Index, Me.col_index, Me.Col_Location_Index, Me.Col_LocationBalance_Index, Me.Col_Adjust_Index, Me.Col_Package_Index, Me.Col_adjStatus, Me.Col_Str3})
        Me.grdAdjustItem.Location = New System.Drawing.Point(6, 37)
        Me.grdAdjustItem.Name = "grdAdjustItem"
        Me.grdAdjustItem.RowHeadersVisible = False
        Me.grdAdjustItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdAdjustItem.Size = New System.Drawing.Size(911, 521)
        Me.grdAdjustItem.TabIndex = 19
        '
        'Col_Check
        '
        Me.Col_Check.DataPropertyName = "chkSelect"
        Me.Col_Check.HeaderText = "เลือก"
        Me.Col_Check.Name = "Col_Check"
        Me.Col_Check.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Col_Check.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Col_Check.Visible = False
        Me.Col_Check.Width = 50
        '
        'Col_Adj_No
        '
        Me.Col_Adj_No.DataPropertyName = "Adjust_No"
        Me.Col_Adj_No.HeaderText = "เลขที่ใบตรวจนับ"
        Me.Col_Adj_No.Name = "Col_Adj_No"
        Me.Col_Adj_No.ReadOnly = True
        Me.Col_Adj_No.Width = 120
        '
        'Col_Adj_Date
        '
        Me.Col_Adj_Date.DataPropertyName = "Adjust_Date"
        Me.Col_Adj_Date.HeaderText = "วันที่ตรวจนับ"
        Me.Col_Adj_Date.Name = "Col_Adj_Date"
        Me.Col_Adj_Date.ReadOnly = True
        '
        'col_AdjustItem_Status
        '
        Me.col_AdjustItem_Status.DataPropertyName = "AdjStatusDes"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_AdjustItem_Status.DefaultCellStyle = DataGridViewCellStyle1
        Me.col_AdjustItem_Status.HeaderText = "ตรวจนับ"
        Me.col_AdjustItem_Status.Name = "col_AdjustItem_Status"
        Me.col_AdjustItem_Status.ReadOnly = True
        Me.col_AdjustItem_Status.Width = 80
        '
        'Col_Location_Alias
        '
        Me.Col_Location_Alias.DataPropertyName = "Location_Alias"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Location_Alias.DefaultCellStyle = DataGridViewCellStyle2
        Me.Col_Location_Alias.HeaderText = "ตำแหน่ง"
        Me.Col_Location_Alias.Name = "Col_Location_Alias"
        Me.Col_Location_Alias.ReadOnly = True
        '
        'Col_Tag_No
        '
        Me.Col_Tag_No.DataPropertyName = "Tag_No"
        Me.Col_Tag_No.HeaderText = "Pallet Slip"
        Me.Col_Tag_No.Name = "Col_Tag_No"
        Me.Col_Tag_No.Width = 80
        '
        'Col_Sku_Id
        '
        Me.Col_Sku_Id.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Sku_Id.DefaultCellStyle = DataGridViewCellStyle3
        Me.Col_Sku_Id.HeaderText = "รหัส SKU"
        Me.Col_Sku_Id.Name = "Col_Sku_Id"
        Me.Col_Sku_Id.ReadOnly = True
        Me.Col_Sku_Id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_Plot
        '
        Me.Col_Plot.DataPropertyName = "Batch"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Plot.DefaultCellStyle = DataGridViewCellStyle4
        Me.Col_Plot.HeaderText = "Lot / Batch"
        Me.Col_Plot.Name = "Col_Plot"
        Me.Col_Plot.ReadOnly = True
        Me.Col_Plot.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_SUM_QTY
        '
        Me.col_SUM_QTY.DataPropertyName = "Qty_Bal"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_SUM_QTY.DefaultCellStyle = DataGridViewCellStyle5
        Me.col_SUM_QTY.HeaderText = "จำนวนในคลัง"
        Me.col_SUM_QTY.Name = "col_SUM_QTY"
        Me.col_SUM_QTY.ReadOnly = True
        Me.col_SUM_QTY.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Count_1st
        '
        Me.col_Count_1st.DataPropertyName = "QTY_COUNT"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Count_1st.DefaultCellStyle = DataGridViewCellStyle6
        Me.col_Count_1st.HeaderText = "จำนวนที่นับได้"
        Me.col_Count_1st.Name = "col_Count_1st"
        Me.col_Count_1st.ReadOnly = True
        Me.col_Count_1st.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_DiffQty
        '
        Me.col_DiffQty.DataPropertyName = "QTY_DIFF"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        Me.col_DiffQty.DefaultCellStyle = DataGridViewCellStyle7
        Me.col_DiffQty.HeaderText = "ผลต่าง"
        Me.col_DiffQty.Name = "col_DiffQty"
        '
        'Col_QtyBal
        '
        Me.Col_QtyBal.DataPropertyName = "QTY_CURRENT"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Silver
        Me.Col_QtyBal.DefaultCellStyle = DataGridViewCellStyle8
        Me.Col_QtyBal.HeaderText = "จำนวนปัจจุบัน"
        Me.Col_QtyBal.Name = "Col_QtyBal"
        Me.Col_QtyBal.ReadOnly = True
        '
        'Col_QtyAdj
        '
        Me.Col_QtyAdj.HeaderText = "จำนวนที่ปรับ"
        Me.Col_QtyAdj.Name = "Col_QtyAdj"
        '
        'col_Package
        '
        Me.col_Package.DataPropertyName = "Package"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Silver
        Me.col_Package.DefaultCellStyle = DataGridViewCellStyle9
        Me.col_Package.HeaderText = "หน่วย"
        Me.col_Package.Name = "col_Package"
        Me.col_Package.ReadOnly = True
        Me.col_Package.Width = 80
        '
        'Col_BtnAdj
        '
        Me.Col_BtnAdj.HeaderText = ""
        Me.Col_BtnAdj.Name = "Col_BtnAdj"
        Me.Col_BtnAdj.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Col_BtnAdj.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Col_BtnAdj.Visible = True
        Me.Col_BtnAdj.Width = 50
        '
        'Col_ItemStatus_Description
        '
        Me.Col_ItemStatus_Description.DataPropertyName = "ITEMSTATUS"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_ItemStatus_Description.DefaultCellStyle = DataGridViewCellStyle10
        Me.Col_ItemStatus_Description.HeaderText = "สถานะ"
        Me.Col_ItemStatus_Description.Name = "Col_ItemStatus_Description"
        Me.Col_ItemStatus_Description.ReadOnly = True
        Me.Col_ItemStatus_Description.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_ItemStatus_Description.Width = 80
        '
        'col_User
        '
        Me.col_User.DataPropertyName = "Adjust_User"
        Me.col_User.HeaderText = "คนตรวจ"
        Me.col_User.Name = "col_User"
        Me.col_User.ReadOnly = True
        '
        'Col_timestamp
        '
        Me.Col_timestamp.DataPropertyName = "Adjust_TimeStamp"
        Me.Col_timestamp.HeaderText = "เวลาตรวจ"
        Me.Col_timestamp.Name = "Col_timestamp"
        Me.Col_timestamp.ReadOnly = True
        '
        'Col_ERP_Location
        '
        Me.Col_ERP_Location.DataPropertyName = "ERP_Location"
        Me.Col_ERP_Location.HeaderText = "SAP."
        Me.Col_ERP_Location.Name = "Col_ERP_Location"
        Me.Col_ERP_Location.ReadOnly = True
        '
        'Col_AutoAdjustDes
        '
        Me.Col_AutoAdjustDes.DataPropertyName = "AutoAdjustDes"
        Me.Col_AutoAdjustDes.HeaderText = "ปรับยอด"
        Me.Col_AutoAdjustDes.Name = "Col_AutoAdjustDes"
        '
        'Col_ItemStatus_Index
        '
        Me.Col_ItemStatus_Index.DataPropertyName = "ItemStatus_Index"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        Me.Col_ItemStatus_Index.DefaultCellStyle = DataGridViewCellStyle11
        Me.Col_ItemStatus_Index.HeaderText = "ItemStatus_Index"
        Me.Col_ItemStatus_Index.Name = "Col_ItemStatus_Index"
        Me.Col_ItemStatus_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_ItemStatus_Index.Visible = False
        '
        'Col_Sku_Index
        '
        Me.Col_Sku_Index.DataPropertyName = "Sku_Index"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        Me.Col_Sku_Index.DefaultCellStyle = DataGridViewCellStyle12
        Me.Col_Sku_Index.FillWeight = 150.0!
        Me.Col_Sku_Index.HeaderText = "Sku_Index"
        Me.Col_Sku_Index.Name = "Col_Sku_Index"
        Me.Col_Sku_Index.ReadOnly = True
        Me.Col_Sku_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Sku_Index.Visible = False
        Me.Col_Sku_Index.Width = 150
        '
        'col_index
        '
        Me.col_index.DataPropertyName = "AdjustItemLocation_Index"
        Me.col_index.HeaderText = "AdjustItemLocation_Index"
        Me.col_index.Name = "col_index"
        Me.col_index.Visible = False
        '
        'Col_Location_Index
        '
        Me.Col_Location_Index.DataPropertyName = "Location_Index"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Location_Index.DefaultCellStyle = DataGridViewCellStyle13
        Me.Col_Location_Index.FillWeight = 150.0!
        Me.Col_Location_Index.HeaderText = "Location_Index"
        Me.Col_Location_Index.Name = "Col_Location_Index"
        Me.Col_Location_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Location_Index.Visible = False
        Me.Col_Location_Index.Width = 150
        '
        'Col_LocationBalance_Index
        '
        Me.Col_LocationBalance_Index.DataPropertyName = "LocationBalance_Index"
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        Me.Col_LocationBalance_Index.DefaultCellStyle = DataGridViewCellStyle14
        Me.Col_LocationBalance_Index.HeaderText = "LocationBalance_Index"
        Me.Col_LocationBalance_Index.Name = "Col_LocationBalance_Index"
        Me.Col_LocationBalance_Index.ReadOnly = True
        Me.Col_LocationBalance_Index.Visible = False
        '
        'Col_Adjust_Index
        '
        Me.Col_Adjust_Index.DataPropertyName = "Adjust_Index"
        Me.Col_Adjust_Index.HeaderText = "Adjust_Index"
        Me.Col_Adjust_Index.Name = "Col_Adjust_Index"
        Me.Col_Adjust_Index.Visible = False
        '
        'Col_Package_Index
        '
        Me.Col_Package_Index.DataPropertyName = "Package_Index"
        Me.Col_Package_Index.HeaderText = "Package_Index"
        Me.Col_Package_Index.Name = "Col_Package_Index"
        Me.Col_Package_Index.Visible = False
        '
        'Col_adjStatus
        '
        Me.Col_adjStatus.DataPropertyName = "adjStatus"
        Me.Col_adjStatus.HeaderText = "adjStatus"
        Me.Col_adjStatus.Name = "Col_adjStatus"
        Me.Col_adjStatus.Visible = False
        '
        'Col_Str3
        '
        Me.Col_Str3.DataPropertyName = "Str3"
        Me.Col_Str3.HeaderText = "Str3"
        Me.Col_Str3.Name = "Col_Str3"
        Me.Col_Str3.Visible = False
        '
        'btnExit
        '
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(823, 592)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'lbCountRows
        '
        Me.lbCountRows.AutoSize = True
        Me.lbCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lbCountRows.Location = New System.Drawing.Point(16, 578)
        Me.lbCountRows.Name = "lbCountRows"
        Me.lbCountRows.Size = New System.Drawing.Size(71, 13)
        Me.lbCountRows.TabIndex = 23
        Me.lbCountRows.Text = "ไม่พบรายการ"
        '
        'btnRefresh
        '
        Me.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.Location = New System.Drawing.Point(12, 594)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(93, 38)
        Me.btnRefresh.TabIndex = 24
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "AdjustItemLocation_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Tag No."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Tag_No"
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn2.HeaderText = "ตำแหน่ง"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Location_Alias"
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn3.HeaderText = "รหัสสินค้าระบบ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Location_Index"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn4.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "LocationBalance_Index"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn5.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "ชื่อรายการ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn6.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Sku_Index"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn7.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Product_Name_th"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn8.HeaderText = "ประเภทสินค้า"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Product_Name_th"
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn9.HeaderText = "วันที่รับสินค้า"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 120
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "ItemStatus_Des"
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn10.HeaderText = "เลขที่รับสินค้า"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 120
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "ItemStatus_Index"
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn11.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn11.HeaderText = "วันที่ผลิต"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 120
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "ProductType_Des"
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn12.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn12.HeaderText = "วันที่หมดอายุ"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 150
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Order_Date"
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn13.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn13.HeaderText = "Lot ผลิต"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 120
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Order_No"
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn14.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn14.HeaderText = "Lot No."
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 80
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Order_Index"
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn15.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn15.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 80
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Mfg_Date"
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn16.HeaderText = "จำนวนในคลัง"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 80
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Exp_Date"
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn17.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 120
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Plot"
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn18.HeaderText = "น้ำหนักในคลัง"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Lot_No"
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn19.HeaderText = "ปริมาตรในคลัง"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 130
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Serial_No"
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn20.HeaderText = "นับครั้งที่ 1 จำนวน"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 130
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "SUM_QTY"
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn21.HeaderText = "นับครั้งที่ 2 จำนวน"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 130
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Package_sku"
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn22.HeaderText = "นับครั้งที่ 3 จำนวน"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 130
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Weight_Bal"
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn23.HeaderText = "นับครั้งที่ 1 น้ำหนัก"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 130
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Volume_Bal"
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn24.HeaderText = "นับครั้งที่ 2 น้ำหนัก"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 130
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Qty_1st_Count1"
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn25.HeaderText = "นับครั้งที่ 3 น้ำหนัก"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 130
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Count_2nd_Total_Qty"
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn26.HeaderText = "นับครั้งที่ 1 ปริมาตร"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Visible = False
        Me.DataGridViewTextBoxColumn26.Width = 130
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Count_3rd_Total_Qty"
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn27.HeaderText = "นับครั้งที่ 2 ปริมาตร"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Visible = False
        Me.DataGridViewTextBoxColumn27.Width = 130
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Count_1st_Weight"
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn28.HeaderText = "นับครั้งที่ 3 ปริมาตร"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn28.Visible = False
        Me.DataGridViewTextBoxColumn28.Width = 130
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "Count_2nd_Weight"
        Me.DataGridViewTextBoxColumn29.HeaderText = "ปรับจำนวนสินค้า"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn29.Visible = False
        Me.DataGridViewTextBoxColumn29.Width = 130
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "Count_3rd_Weight"
        Me.DataGridViewTextBoxColumn30.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn30.Visible = False
        Me.DataGridViewTextBoxColumn30.Width = 120
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "Count_1st_Volume"
        Me.DataGridViewTextBoxColumn31.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.Width = 150
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "Count_2nd_Volume"
        Me.DataGridViewTextBoxColumn32.FillWeight = 140.0!
        Me.DataGridViewTextBoxColumn32.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.Visible = False
        Me.DataGridViewTextBoxColumn32.Width = 140
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "Count_1st_Volume"
        Me.DataGridViewTextBoxColumn33.HeaderText = "นับครั้งที่ 1 ปริมาตร"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.Visible = False
        '
        'btnExcel
        '
        Me.btnExcel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExcel.Location = New System.Drawing.Point(111, 594)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(101, 38)
        Me.btnExcel.TabIndex = 27
        Me.btnExcel.Text = "ExportExcel"
        Me.btnExcel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'btnPrintSticker
        '
        Me.btnPrintSticker.Image = CType(resources.GetObject("btnPrintSticker.Image"), System.Drawing.Image)
        Me.btnPrintSticker.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrintSticker.Location = New System.Drawing.Point(218, 594)
        Me.btnPrintSticker.Name = "btnPrintSticker"
        Me.btnPrintSticker.Size = New System.Drawing.Size(100, 38)
        Me.btnPrintSticker.TabIndex = 87
        Me.btnPrintSticker.Text = "พิมพ์ PalletSlip"
        Me.btnPrintSticker.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrintSticker.UseVisualStyleBackColor = True
        Me.btnPrintSticker.Visible = False
        '
        'frmAdjust_Show_Select
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(948, 642)
        Me.Controls.Add(Me.btnPrintSticker)
        Me.Controls.Add(Me.btnExcel)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.lbCountRows)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.gbItemList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAdjust_Show_Select"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "สรุปตรวจนับสินค้า"
        Me.gbItemList.ResumeLayout(False)
        Me.gbItemList.PerformLayout()
        Me.pnl.ResumeLayout(False)
        Me.pnl.PerformLayout()
        CType(Me.grdAdjustItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
