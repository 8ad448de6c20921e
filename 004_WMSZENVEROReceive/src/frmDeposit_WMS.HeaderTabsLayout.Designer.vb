Partial Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeposit_WMS))
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnPopUp_PO
        '
        Me.btnPopUp_PO.Location = New System.Drawing.Point(229, 69)
        Me.btnPopUp_PO.Name = "btnPopUp_PO"
        Me.btnPopUp_PO.Size = New System.Drawing.Size(24, 23)
        Me.btnPopUp_PO.TabIndex = 14
        Me.btnPopUp_PO.Text = "..."
        Me.btnPopUp_PO.UseVisualStyleBackColor = True
        '
        'grbPrintReport
        '
        Me.grbPrintReport.Controls.Add(Me.lblPrintChoice)
        Me.grbPrintReport.Controls.Add(Me.btnPrintReport)
        Me.grbPrintReport.Controls.Add(Me.cboPrint)
        Me.grbPrintReport.Location = New System.Drawing.Point(129, 649)
        Me.grbPrintReport.Name = "grbPrintReport"
        Me.grbPrintReport.Size = New System.Drawing.Size(389, 51)
        Me.grbPrintReport.TabIndex = 3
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
        'btnPrintReport
        '
        Me.btnPrintReport.Enabled = False
        Me.btnPrintReport.Image = CType(resources.GetObject("btnPrintReport.Image"), System.Drawing.Image)
        Me.btnPrintReport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrintReport.Location = New System.Drawing.Point(270, 10)
        Me.btnPrintReport.Name = "btnPrintReport"
        Me.btnPrintReport.Size = New System.Drawing.Size(107, 38)
        Me.btnPrintReport.TabIndex = 2
        Me.btnPrintReport.Text = "พิมพ์"
        Me.btnPrintReport.UseVisualStyleBackColor = True
        '
        'cboPrint
        '
        Me.cboPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrint.Enabled = False
        Me.cboPrint.FormattingEnabled = True
        Me.cboPrint.Location = New System.Drawing.Point(99, 16)
        Me.cboPrint.Name = "cboPrint"
        Me.cboPrint.Size = New System.Drawing.Size(165, 21)
        Me.cboPrint.TabIndex = 1
        '
        'tabHeader
        '
        Me.tabHeader.Controls.Add(Me.TabPage1)
        Me.tabHeader.Controls.Add(Me.TabOrderReturn)
        Me.tabHeader.Controls.Add(Me.tabImportExport)
        Me.tabHeader.Location = New System.Drawing.Point(10, 3)
        Me.tabHeader.Name = "tabHeader"
        Me.tabHeader.SelectedIndex = 0
        Me.tabHeader.Size = New System.Drawing.Size(993, 251)
        Me.tabHeader.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtQtyPck)
        Me.TabPage1.Controls.Add(Me.lblQtyPck)
        Me.TabPage1.Controls.Add(Me.txtConsignee_ID)
        Me.TabPage1.Controls.Add(Me.btnConsignee)
        Me.TabPage1.Controls.Add(Me.txtConsignee_Name)
        Me.TabPage1.Controls.Add(Me.lbConsignee)
        Me.TabPage1.Controls.Add(Me.PnlNoConsignee)
        Me.TabPage1.Controls.Add(Me.lblCustomer)
        Me.TabPage1.Controls.Add(Me.txtCustomer_Id)
        Me.TabPage1.Controls.Add(Me.txtCustomer_Name)
        Me.TabPage1.Controls.Add(Me.btnSeachCustomer)
        Me.TabPage1.Controls.Add(Me.chkReceiveType)
        Me.TabPage1.Controls.Add(Me.lblType)
        Me.TabPage1.Controls.Add(Me.cboType)
        Me.TabPage1.Controls.Add(Me.txtRef_No3)
        Me.TabPage1.Controls.Add(Me.txtRef_No1)
        Me.TabPage1.Controls.Add(Me.txtRef_No2)
        Me.TabPage1.Controls.Add(Me.txtRef_No4)
        Me.TabPage1.Controls.Add(Me.lblRef_No1)
        Me.TabPage1.Controls.Add(Me.lblStr1)
        Me.TabPage1.Controls.Add(Me.lblOrder_Date)
        Me.TabPage1.Controls.Add(Me.lblLot_No)
        Me.TabPage1.Controls.Add(Me.lblASN_No)
        Me.TabPage1.Controls.Add(Me.lblRef_No3)
        Me.TabPage1.Controls.Add(Me.lblStr3)
        Me.TabPage1.Controls.Add(Me.txtInvoice_No)
        Me.TabPage1.Controls.Add(Me.lblRef_No2)
        Me.TabPage1.Controls.Add(Me.lblRef_No4)
        Me.TabPage1.Controls.Add(Me.lblInvoice_No)
        Me.TabPage1.Controls.Add(Me.lblStr2)
        Me.TabPage1.Controls.Add(Me.lblTime)
        Me.TabPage1.Controls.Add(Me.txtASN_No)
        Me.TabPage1.Controls.Add(Me.lblStr4)
        Me.TabPage1.Controls.Add(Me.lblDocumentType_Index)
        Me.TabPage1.Controls.Add(Me.txtOrder_No)
        Me.TabPage1.Controls.Add(Me.txtLot_No)
        Me.TabPage1.Controls.Add(Me.txtStr2)
        Me.TabPage1.Controls.Add(Me.txtStr1)
        Me.TabPage1.Controls.Add(Me.lblOrder_No)
        Me.TabPage1.Controls.Add(Me.txtStr3)
        Me.TabPage1.Controls.Add(Me.cboContact_Name)
        Me.TabPage1.Controls.Add(Me.txtTime)
        Me.TabPage1.Controls.Add(Me.lblContactName)
        Me.TabPage1.Controls.Add(Me.txtComment)
        Me.TabPage1.Controls.Add(Me.lblComment)
        Me.TabPage1.Controls.Add(Me.cboDocumentType)
        Me.TabPage1.Controls.Add(Me.dtOrder)
        Me.TabPage1.Controls.Add(Me.lblStr5)
        Me.TabPage1.Controls.Add(Me.txtStr4)
        Me.TabPage1.Controls.Add(Me.txtStr5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(985, 225)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ข้อมูลหลัก"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtQtyPck
        '
        Me.txtQtyPck.Location = New System.Drawing.Point(577, 157)
        Me.txtQtyPck.MaxLength = 100
        Me.txtQtyPck.Name = "txtQtyPck"
        Me.txtQtyPck.Size = New System.Drawing.Size(133, 20)
        Me.txtQtyPck.TabIndex = 34
        Me.txtQtyPck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblQtyPck
        '
        Me.lblQtyPck.AutoSize = True
        Me.lblQtyPck.Location = New System.Drawing.Point(500, 160)
        Me.lblQtyPck.Name = "lblQtyPck"
        Me.lblQtyPck.Size = New System.Drawing.Size(67, 13)
        Me.lblQtyPck.TabIndex = 33
        Me.lblQtyPck.Text = "จำนวนหีบห่อ"
        '
        'txtConsignee_ID
        '
        Me.txtConsignee_ID.Location = New System.Drawing.Point(119, 105)
        Me.txtConsignee_ID.Name = "txtConsignee_ID"
        Me.txtConsignee_ID.Size = New System.Drawing.Size(111, 20)
        Me.txtConsignee_ID.TabIndex = 17
        Me.txtConsignee_ID.TabStop = False
        '
        'btnConsignee
        '
        Me.btnConsignee.Location = New System.Drawing.Point(230, 104)
        Me.btnConsignee.Name = "btnConsignee"
        Me.btnConsignee.Size = New System.Drawing.Size(24, 23)
        Me.btnConsignee.TabIndex = 18
        Me.btnConsignee.TabStop = False
        Me.btnConsignee.Text = "..."
        Me.btnConsignee.UseVisualStyleBackColor = True
        '
        'txtConsignee_Name
        '
        Me.txtConsignee_Name.Location = New System.Drawing.Point(255, 105)
        Me.txtConsignee_Name.Name = "txtConsignee_Name"
        Me.txtConsignee_Name.Size = New System.Drawing.Size(220, 20)
        Me.txtConsignee_Name.TabIndex = 19
        Me.txtConsignee_Name.TabStop = False
        '
        'lbConsignee
        '
        Me.lbConsignee.Location = New System.Drawing.Point(22, 107)
        Me.lbConsignee.Name = "lbConsignee"
        Me.lbConsignee.Size = New System.Drawing.Size(95, 13)
        Me.lbConsignee.TabIndex = 16
        Me.lbConsignee.Text = "ผู้รับสินค้า"
        Me.lbConsignee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlNoConsignee
        '
        Me.PnlNoConsignee.Controls.Add(Me.lblSupplier_Index)
        Me.PnlNoConsignee.Controls.Add(Me.txtSupplier_Id)
        Me.PnlNoConsignee.Controls.Add(Me.txtSupplier_Name)
        Me.PnlNoConsignee.Controls.Add(Me.btnSeachSupplier)
        Me.PnlNoConsignee.Controls.Add(Me.lblDepartment)
        Me.PnlNoConsignee.Controls.Add(Me.txtDepartment_Id)
        Me.PnlNoConsignee.Controls.Add(Me.txtDepartment_Name)
        Me.PnlNoConsignee.Controls.Add(Me.btnSeachDepartment)
        Me.PnlNoConsignee.Controls.Add(Me.lblPO_No_Head)
        Me.PnlNoConsignee.Controls.Add(Me.lblApprovede_By)
        Me.PnlNoConsignee.Controls.Add(Me.txtPlanReceive)
        Me.PnlNoConsignee.Controls.Add(Me.txtApprovede_By)
        Me.PnlNoConsignee.Controls.Add(Me.txtChecker_Name)
        Me.PnlNoConsignee.Controls.Add(Me.btnPo_Item)
        Me.PnlNoConsignee.Controls.Add(Me.lblChecker_Name)
        Me.PnlNoConsignee.Controls.Add(Me.btnPopUp_PO)
        Me.PnlNoConsignee.Controls.Add(Me.cboPlanReceive)
        Me.PnlNoConsignee.Location = New System.Drawing.Point(1, 126)
        Me.PnlNoConsignee.Name = "PnlNoConsignee"
        Me.PnlNoConsignee.Size = New System.Drawing.Size(481, 95)
        Me.PnlNoConsignee.TabIndex = 20
        '
        'lblApprovede_By
        '
        Me.lblApprovede_By.Location = New System.Drawing.Point(271, 49)
        Me.lblApprovede_By.Name = "lblApprovede_By"
        Me.lblApprovede_By.Size = New System.Drawing.Size(75, 20)
        Me.lblApprovede_By.TabIndex = 10
        Me.lblApprovede_By.Text = "อนุมัติโดย"
        Me.lblApprovede_By.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtApprovede_By
        '
        Me.txtApprovede_By.Location = New System.Drawing.Point(352, 49)
        Me.txtApprovede_By.Name = "txtApprovede_By"
        Me.txtApprovede_By.Size = New System.Drawing.Size(122, 20)
        Me.txtApprovede_By.TabIndex = 11
        '
        'txtChecker_Name
        '
        Me.txtChecker_Name.Location = New System.Drawing.Point(118, 47)
        Me.txtChecker_Name.Name = "txtChecker_Name"
        Me.txtChecker_Name.Size = New System.Drawing.Size(112, 20)
        Me.txtChecker_Name.TabIndex = 9
        '
        'btnPo_Item
        '
        Me.btnPo_Item.Image = My.Resources.Resources.ดึงข้อมูล
        Me.btnPo_Item.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPo_Item.Location = New System.Drawing.Point(448, 70)
        Me.btnPo_Item.Name = "btnPo_Item"
        Me.btnPo_Item.Size = New System.Drawing.Size(26, 24)
        Me.btnPo_Item.TabIndex = 16
        Me.btnPo_Item.UseVisualStyleBackColor = False
        '
        'lblChecker_Name
        '
        Me.lblChecker_Name.Location = New System.Drawing.Point(5, 49)
        Me.lblChecker_Name.Name = "lblChecker_Name"
        Me.lblChecker_Name.Size = New System.Drawing.Size(111, 13)
        Me.lblChecker_Name.TabIndex = 8
        Me.lblChecker_Name.Text = "ผู้ตรวจ (Checker)"
        Me.lblChecker_Name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPlanReceive
        '
        Me.cboPlanReceive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPlanReceive.FormattingEnabled = True
        Me.cboPlanReceive.Items.AddRange(New Object() {"PO", "PACK", "ASN"})
        Me.cboPlanReceive.Location = New System.Drawing.Point(118, 70)
        Me.cboPlanReceive.Name = "cboPlanReceive"
        Me.cboPlanReceive.Size = New System.Drawing.Size(111, 21)
        Me.cboPlanReceive.TabIndex = 13
        '
        'chkReceiveType
        '
        Me.chkReceiveType.AutoSize = True
        Me.chkReceiveType.Location = New System.Drawing.Point(577, 205)
        Me.chkReceiveType.Name = "chkReceiveType"
        Me.chkReceiveType.Size = New System.Drawing.Size(175, 17)
        Me.chkReceiveType.TabIndex = 49
        Me.chkReceiveType.Text = "รับสินค้าเพื่อปรับ Stock ส่วนต่าง"
        Me.chkReceiveType.UseVisualStyleBackColor = True
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.Location = New System.Drawing.Point(729, 134)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(49, 13)
        Me.lblType.TabIndex = 45
        Me.lblType.Text = "Handling"
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"On Pallet", "Loose"})
        Me.cboType.Location = New System.Drawing.Point(784, 130)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(133, 21)
        Me.cboType.TabIndex = 46
        '
        'TabOrderReturn
        '
        Me.TabOrderReturn.Controls.Add(Me.Label25)
        Me.TabOrderReturn.Controls.Add(Me.btnSaleOrder)
        Me.TabOrderReturn.Controls.Add(Me.cboNOReceive)
        Me.TabOrderReturn.Controls.Add(Me.txtOrderReturn)
        Me.TabOrderReturn.Controls.Add(Me.btnCusOrderReturn)
        Me.TabOrderReturn.Controls.Add(Me.txtSaleOrderID)
        Me.TabOrderReturn.Controls.Add(Me.txtCusNameOrderReturn)
        Me.TabOrderReturn.Controls.Add(Me.lblDocument_NO)
        Me.TabOrderReturn.Controls.Add(Me.txtCusIDOrderReturn)
        Me.TabOrderReturn.Controls.Add(Me.txtSaleName)
        Me.TabOrderReturn.Controls.Add(Me.Label49)
        Me.TabOrderReturn.Controls.Add(Me.txtContine)
        Me.TabOrderReturn.Controls.Add(Me.Label48)
        Me.TabOrderReturn.Controls.Add(Me.btmConOrderReturn)
        Me.TabOrderReturn.Controls.Add(Me.txtSeal)
        Me.TabOrderReturn.Controls.Add(Me.txtConNameOrderReturn)
        Me.TabOrderReturn.Controls.Add(Me.txtDeIdOrderReturn)
        Me.TabOrderReturn.Controls.Add(Me.txtConIDOrderReturn)
        Me.TabOrderReturn.Controls.Add(Me.Label47)
        Me.TabOrderReturn.Controls.Add(Me.Label26)
        Me.TabOrderReturn.Controls.Add(Me.txtDeNameOrderReturn)
        Me.TabOrderReturn.Controls.Add(Me.Label27)
        Me.TabOrderReturn.Controls.Add(Me.dtOrderReturn)
        Me.TabOrderReturn.Controls.Add(Me.txtApprovede)
        Me.TabOrderReturn.Controls.Add(Me.btnDeOrderReturn)
        Me.TabOrderReturn.Controls.Add(Me.txtChecker)
        Me.TabOrderReturn.Controls.Add(Me.cboDocOrderReturn)
        Me.TabOrderReturn.Controls.Add(Me.Label28)
        Me.TabOrderReturn.Controls.Add(Me.Label46)
        Me.TabOrderReturn.Controls.Add(Me.Label29)
        Me.TabOrderReturn.Controls.Add(Me.txtRemarkReturn)
        Me.TabOrderReturn.Controls.Add(Me.cboHandling)
        Me.TabOrderReturn.Controls.Add(Me.Label45)
        Me.TabOrderReturn.Controls.Add(Me.txtWarehouse)
        Me.TabOrderReturn.Controls.Add(Me.txtOrderReturnTime)
        Me.TabOrderReturn.Controls.Add(Me.txtWithReturn)
        Me.TabOrderReturn.Controls.Add(Me.cboContact_NameReturn)
        Me.TabOrderReturn.Controls.Add(Me.txtCheckOrder)
        Me.TabOrderReturn.Controls.Add(Me.Label44)
        Me.TabOrderReturn.Controls.Add(Me.txtSaleManager)
        Me.TabOrderReturn.Controls.Add(Me.txtNotruck)
        Me.TabOrderReturn.Controls.Add(Me.Label30)
        Me.TabOrderReturn.Controls.Add(Me.txtTypeCon)
        Me.TabOrderReturn.Controls.Add(Me.Label31)
        Me.TabOrderReturn.Controls.Add(Me.txtLot)
        Me.TabOrderReturn.Controls.Add(Me.Label32)
        Me.TabOrderReturn.Controls.Add(Me.Label43)
        Me.TabOrderReturn.Controls.Add(Me.Label33)
        Me.TabOrderReturn.Controls.Add(Me.Label42)
        Me.TabOrderReturn.Controls.Add(Me.Label34)
        Me.TabOrderReturn.Controls.Add(Me.Label41)
        Me.TabOrderReturn.Controls.Add(Me.Label35)
        Me.TabOrderReturn.Controls.Add(Me.txtASN)
        Me.TabOrderReturn.Controls.Add(Me.txtInvoice)
        Me.TabOrderReturn.Controls.Add(Me.Label40)
        Me.TabOrderReturn.Controls.Add(Me.Label36)
        Me.TabOrderReturn.Controls.Add(Me.Label39)
        Me.TabOrderReturn.Controls.Add(Me.Label37)
        Me.TabOrderReturn.Controls.Add(Me.Label38)
        Me.TabOrderReturn.Controls.Add(Me.btnReceive)
        Me.TabOrderReturn.Location = New System.Drawing.Point(4, 22)
        Me.TabOrderReturn.Name = "TabOrderReturn"
        Me.TabOrderReturn.Padding = New System.Windows.Forms.Padding(3)
        Me.TabOrderReturn.Size = New System.Drawing.Size(985, 225)
        Me.TabOrderReturn.TabIndex = 2
        Me.TabOrderReturn.Text = "ข้อมูลหลัก"
        Me.TabOrderReturn.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(19, 140)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(95, 13)
        Me.Label25.TabIndex = 22
        Me.Label25.Text = "ผู้รับสินค้า"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSaleOrder
        '
        Me.btnSaleOrder.Location = New System.Drawing.Point(229, 11)
        Me.btnSaleOrder.Name = "btnSaleOrder"
        Me.btnSaleOrder.Size = New System.Drawing.Size(24, 22)
        Me.btnSaleOrder.TabIndex = 3
        Me.btnSaleOrder.Text = "..."
        Me.btnSaleOrder.UseVisualStyleBackColor = True
        '
        'cboNOReceive
        '
        Me.cboNOReceive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNOReceive.FormattingEnabled = True
        Me.cboNOReceive.Items.AddRange(New Object() {"PO", "PACK", "ASN"})
        Me.cboNOReceive.Location = New System.Drawing.Point(118, 11)
        Me.cboNOReceive.Name = "cboNOReceive"
        Me.cboNOReceive.Size = New System.Drawing.Size(111, 21)
        Me.cboNOReceive.TabIndex = 2
        '
        'txtOrderReturn
        '
        Me.txtOrderReturn.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtOrderReturn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtOrderReturn.ForeColor = System.Drawing.Color.Black
        Me.txtOrderReturn.Location = New System.Drawing.Point(118, 39)
        Me.txtOrderReturn.Name = "txtOrderReturn"
        Me.txtOrderReturn.Size = New System.Drawing.Size(133, 20)
        Me.txtOrderReturn.TabIndex = 7
        '
        'btnCusOrderReturn
        '
        Me.btnCusOrderReturn.Location = New System.Drawing.Point(229, 111)
        Me.btnCusOrderReturn.Name = "btnCusOrderReturn"
        Me.btnCusOrderReturn.Size = New System.Drawing.Size(24, 22)
        Me.btnCusOrderReturn.TabIndex = 20
        Me.btnCusOrderReturn.Text = "..."
        Me.btnCusOrderReturn.UseVisualStyleBackColor = True
        '
        'txtSaleOrderID
        '
        Me.txtSaleOrderID.Location = New System.Drawing.Point(254, 11)
        Me.txtSaleOrderID.MaxLength = 50
        Me.txtSaleOrderID.Name = "txtSaleOrderID"
        Me.txtSaleOrderID.Size = New System.Drawing.Size(188, 20)
        Me.txtSaleOrderID.TabIndex = 4
        '
        'txtCusNameOrderReturn
        '
        Me.txtCusNameOrderReturn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCusNameOrderReturn.Location = New System.Drawing.Point(254, 113)
        Me.txtCusNameOrderReturn.Name = "txtCusNameOrderReturn"
        Me.txtCusNameOrderReturn.Size = New System.Drawing.Size(220, 20)
        Me.txtCusNameOrderReturn.TabIndex = 21
        '
        'lblDocument_NO
        '
        Me.lblDocument_NO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDocument_NO.Location = New System.Drawing.Point(29, 11)
        Me.lblDocument_NO.Name = "lblDocument_NO"
        Me.lblDocument_NO.Size = New System.Drawing.Size(89, 19)
        Me.lblDocument_NO.TabIndex = 1
        Me.lblDocument_NO.Text = "เลขที่เอกสาร"
        Me.lblDocument_NO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCusIDOrderReturn
        '
        Me.txtCusIDOrderReturn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCusIDOrderReturn.Location = New System.Drawing.Point(118, 113)
        Me.txtCusIDOrderReturn.MaxLength = 100
        Me.txtCusIDOrderReturn.Name = "txtCusIDOrderReturn"
        Me.txtCusIDOrderReturn.Size = New System.Drawing.Size(111, 20)
        Me.txtCusIDOrderReturn.TabIndex = 19
        '
        'txtSaleName
        '
        Me.txtSaleName.Location = New System.Drawing.Point(606, 141)
        Me.txtSaleName.MaxLength = 50
        Me.txtSaleName.Name = "txtSaleName"
        Me.txtSaleName.Size = New System.Drawing.Size(138, 20)
        Me.txtSaleName.TabIndex = 44
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label49.Location = New System.Drawing.Point(9, 116)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(109, 15)
        Me.Label49.TabIndex = 18
        Me.Label49.Text = "เจ้าของสินค้า"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtContine
        '
        Me.txtContine.FormattingEnabled = True
        Me.txtContine.Items.AddRange(New Object() {"ออกใบลดหนี้ให้ลูกค้า", "จัดส่งสินค้าใหม่ไปเปลี่ยนให้ลูกค้า", "รับคืนสินค้าที่บกพร่องนี้เข้าคลังสินค้า", "อื่นๆ"})
        Me.txtContine.Location = New System.Drawing.Point(606, 116)
        Me.txtContine.Name = "txtContine"
        Me.txtContine.Size = New System.Drawing.Size(138, 21)
        Me.txtContine.TabIndex = 43
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(9, 160)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(109, 15)
        Me.Label48.TabIndex = 26
        Me.Label48.Text = "แผนก "
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btmConOrderReturn
        '
        Me.btmConOrderReturn.Location = New System.Drawing.Point(229, 134)
        Me.btmConOrderReturn.Name = "btmConOrderReturn"
        Me.btmConOrderReturn.Size = New System.Drawing.Size(24, 23)
        Me.btmConOrderReturn.TabIndex = 24
        Me.btmConOrderReturn.Text = "..."
        Me.btmConOrderReturn.UseVisualStyleBackColor = True
        '
        'txtSeal
        '
        Me.txtSeal.Location = New System.Drawing.Point(825, 63)
        Me.txtSeal.MaxLength = 100
        Me.txtSeal.Name = "txtSeal"
        Me.txtSeal.Size = New System.Drawing.Size(142, 20)
        Me.txtSeal.TabIndex = 51
        '
        'txtConNameOrderReturn
        '
        Me.txtConNameOrderReturn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtConNameOrderReturn.Location = New System.Drawing.Point(254, 135)
        Me.txtConNameOrderReturn.Name = "txtConNameOrderReturn"
        Me.txtConNameOrderReturn.ReadOnly = True
        Me.txtConNameOrderReturn.Size = New System.Drawing.Size(220, 20)
        Me.txtConNameOrderReturn.TabIndex = 25
        Me.txtConNameOrderReturn.TabStop = False
        '
        'txtDeIdOrderReturn
        '
        Me.txtDeIdOrderReturn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDeIdOrderReturn.Location = New System.Drawing.Point(118, 159)
        Me.txtDeIdOrderReturn.MaxLength = 100
        Me.txtDeIdOrderReturn.Name = "txtDeIdOrderReturn"
        Me.txtDeIdOrderReturn.Size = New System.Drawing.Size(111, 20)
        Me.txtDeIdOrderReturn.TabIndex = 27
        '
        'txtConIDOrderReturn
        '
        Me.txtConIDOrderReturn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtConIDOrderReturn.Location = New System.Drawing.Point(118, 136)
        Me.txtConIDOrderReturn.Name = "txtConIDOrderReturn"
        Me.txtConIDOrderReturn.ReadOnly = True
        Me.txtConIDOrderReturn.Size = New System.Drawing.Size(111, 20)
        Me.txtConIDOrderReturn.TabIndex = 23
        Me.txtConIDOrderReturn.TabStop = False
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(521, 142)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(79, 15)
        Me.Label47.TabIndex = 45
        Me.Label47.Text = "พนักงานขาย"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(0, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 23)
        Me.Label26.TabIndex = 0
        '
        'txtDeNameOrderReturn
        '
        Me.txtDeNameOrderReturn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDeNameOrderReturn.Location = New System.Drawing.Point(254, 159)
        Me.txtDeNameOrderReturn.Name = "txtDeNameOrderReturn"
        Me.txtDeNameOrderReturn.Size = New System.Drawing.Size(220, 20)
        Me.txtDeNameOrderReturn.TabIndex = 29
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(259, 182)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(54, 20)
        Me.Label27.TabIndex = 32
        Me.Label27.Text = "อนุมัติโดย"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtOrderReturn
        '
        Me.dtOrderReturn.CustomFormat = "dd/MM/yyy"
        Me.dtOrderReturn.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtOrderReturn.Location = New System.Drawing.Point(118, 64)
        Me.dtOrderReturn.Name = "dtOrderReturn"
        Me.dtOrderReturn.Size = New System.Drawing.Size(133, 20)
        Me.dtOrderReturn.TabIndex = 11
        '
        'txtApprovede
        '
        Me.txtApprovede.Location = New System.Drawing.Point(319, 183)
        Me.txtApprovede.Name = "txtApprovede"
        Me.txtApprovede.Size = New System.Drawing.Size(155, 20)
        Me.txtApprovede.TabIndex = 33
        '
        'btnDeOrderReturn
        '
        Me.btnDeOrderReturn.Location = New System.Drawing.Point(229, 157)
        Me.btnDeOrderReturn.Name = "btnDeOrderReturn"
        Me.btnDeOrderReturn.Size = New System.Drawing.Size(24, 22)
        Me.btnDeOrderReturn.TabIndex = 28
        Me.btnDeOrderReturn.Text = "..."
        Me.btnDeOrderReturn.UseVisualStyleBackColor = True
        '
        'txtChecker
        '
        Me.txtChecker.Location = New System.Drawing.Point(118, 183)
        Me.txtChecker.Name = "txtChecker"
        Me.txtChecker.Size = New System.Drawing.Size(135, 20)
        Me.txtChecker.TabIndex = 31
        '
        'cboDocOrderReturn
        '
        Me.cboDocOrderReturn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocOrderReturn.FormattingEnabled = True
        Me.cboDocOrderReturn.Location = New System.Drawing.Point(118, 88)
        Me.cboDocOrderReturn.Name = "cboDocOrderReturn"
        Me.cboDocOrderReturn.Size = New System.Drawing.Size(133, 21)
        Me.cboDocOrderReturn.TabIndex = 15
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(7, 184)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(111, 15)
        Me.Label28.TabIndex = 30
        Me.Label28.Text = "ผู้ตรวจ (Checker)"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(496, 164)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(104, 21)
        Me.Label46.TabIndex = 58
        Me.Label46.Text = "สาเหตุการคืนสินค้า"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(770, 141)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(49, 13)
        Me.Label29.TabIndex = 56
        Me.Label29.Text = "Handling"
        '
        'txtRemarkReturn
        '
        Me.txtRemarkReturn.Location = New System.Drawing.Point(606, 164)
        Me.txtRemarkReturn.MaxLength = 255
        Me.txtRemarkReturn.Multiline = True
        Me.txtRemarkReturn.Name = "txtRemarkReturn"
        Me.txtRemarkReturn.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRemarkReturn.Size = New System.Drawing.Size(361, 41)
        Me.txtRemarkReturn.TabIndex = 59
        '
        'cboHandling
        '
        Me.cboHandling.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHandling.FormattingEnabled = True
        Me.cboHandling.Items.AddRange(New Object() {"On Pallet", "Loose"})
        Me.cboHandling.Location = New System.Drawing.Point(825, 137)
        Me.cboHandling.Name = "cboHandling"
        Me.cboHandling.Size = New System.Drawing.Size(142, 21)
        Me.cboHandling.TabIndex = 57
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(267, 91)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(79, 21)
        Me.Label45.TabIndex = 16
        Me.Label45.Text = "ผู้ติดต่อ"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWarehouse
        '
        Me.txtWarehouse.Location = New System.Drawing.Point(606, 63)
        Me.txtWarehouse.MaxLength = 50
        Me.txtWarehouse.Name = "txtWarehouse"
        Me.txtWarehouse.Size = New System.Drawing.Size(138, 20)
        Me.txtWarehouse.TabIndex = 39
        '
        'txtOrderReturnTime
        '
        Me.txtOrderReturnTime.Location = New System.Drawing.Point(352, 64)
        Me.txtOrderReturnTime.MaxLength = 50
        Me.txtOrderReturnTime.Name = "txtOrderReturnTime"
        Me.txtOrderReturnTime.Size = New System.Drawing.Size(122, 20)
        Me.txtOrderReturnTime.TabIndex = 13
        '
        'txtWithReturn
        '
        Me.txtWithReturn.Location = New System.Drawing.Point(606, 14)
        Me.txtWithReturn.MaxLength = 50
        Me.txtWithReturn.Name = "txtWithReturn"
        Me.txtWithReturn.Size = New System.Drawing.Size(138, 20)
        Me.txtWithReturn.TabIndex = 35
        '
        'cboContact_NameReturn
        '
        Me.cboContact_NameReturn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboContact_NameReturn.FormattingEnabled = True
        Me.cboContact_NameReturn.Location = New System.Drawing.Point(352, 88)
        Me.cboContact_NameReturn.Name = "cboContact_NameReturn"
        Me.cboContact_NameReturn.Size = New System.Drawing.Size(122, 21)
        Me.cboContact_NameReturn.TabIndex = 17
        '
        'txtCheckOrder
        '
        Me.txtCheckOrder.Location = New System.Drawing.Point(606, 39)
        Me.txtCheckOrder.MaxLength = 50
        Me.txtCheckOrder.Name = "txtCheckOrder"
        Me.txtCheckOrder.Size = New System.Drawing.Size(138, 20)
        Me.txtCheckOrder.TabIndex = 37
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label44.Location = New System.Drawing.Point(9, 42)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(109, 13)
        Me.Label44.TabIndex = 6
        Me.Label44.Text = "เลขที่ใบรับคืนสินค้า "
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSaleManager
        '
        Me.txtSaleManager.Location = New System.Drawing.Point(606, 88)
        Me.txtSaleManager.MaxLength = 50
        Me.txtSaleManager.Name = "txtSaleManager"
        Me.txtSaleManager.Size = New System.Drawing.Size(138, 20)
        Me.txtSaleManager.TabIndex = 41
        '
        'txtNotruck
        '
        Me.txtNotruck.Location = New System.Drawing.Point(825, 10)
        Me.txtNotruck.MaxLength = 100
        Me.txtNotruck.Name = "txtNotruck"
        Me.txtNotruck.Size = New System.Drawing.Size(142, 20)
        Me.txtNotruck.TabIndex = 47
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(489, 11)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(111, 21)
        Me.Label30.TabIndex = 34
        Me.Label30.Text = "เลขที่ใบจ่ายสินค้า"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTypeCon
        '
        Me.txtTypeCon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtTypeCon.FormattingEnabled = True
        Me.txtTypeCon.Items.AddRange(New Object() {"20'", "40'", "40'HC", "45'"})
        Me.txtTypeCon.Location = New System.Drawing.Point(825, 36)
        Me.txtTypeCon.Name = "txtTypeCon"
        Me.txtTypeCon.Size = New System.Drawing.Size(142, 21)
        Me.txtTypeCon.TabIndex = 49
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(750, 10)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(69, 21)
        Me.Label31.TabIndex = 46
        Me.Label31.Text = "ทะเบียนรถ"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLot
        '
        Me.txtLot.Location = New System.Drawing.Point(352, 39)
        Me.txtLot.MaxLength = 50
        Me.txtLot.Name = "txtLot"
        Me.txtLot.Size = New System.Drawing.Size(122, 20)
        Me.txtLot.TabIndex = 9
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label32.Location = New System.Drawing.Point(9, 63)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(109, 21)
        Me.Label32.TabIndex = 10
        Me.Label32.Text = "วันที่รับคืนสินค้า"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label43.Location = New System.Drawing.Point(9, 88)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(109, 21)
        Me.Label43.TabIndex = 14
        Me.Label43.Text = "ประเภทการรับ "
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(267, 42)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(79, 21)
        Me.Label33.TabIndex = 8
        Me.Label33.Text = "เลขที่ Lot คลัง"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(750, 114)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(69, 19)
        Me.Label42.TabIndex = 54
        Me.Label42.Text = "เลขที่ ASN"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(480, 62)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(120, 21)
        Me.Label34.TabIndex = 38
        Me.Label34.Text = "หัวหน้าแผนกคลังสินค้า"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(761, 63)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(58, 21)
        Me.Label41.TabIndex = 50
        Me.Label41.Text = "เลขที่ Seal"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(483, 119)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(117, 18)
        Me.Label35.TabIndex = 42
        Me.Label35.Text = "สิ่งที่ต้องดำเนินการต่อไปนี้"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtASN
        '
        Me.txtASN.Location = New System.Drawing.Point(825, 113)
        Me.txtASN.MaxLength = 50
        Me.txtASN.Name = "txtASN"
        Me.txtASN.Size = New System.Drawing.Size(142, 20)
        Me.txtASN.TabIndex = 55
        '
        'txtInvoice
        '
        Me.txtInvoice.Location = New System.Drawing.Point(825, 89)
        Me.txtInvoice.MaxLength = 50
        Me.txtInvoice.Name = "txtInvoice"
        Me.txtInvoice.Size = New System.Drawing.Size(142, 20)
        Me.txtInvoice.TabIndex = 53
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(267, 68)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(79, 21)
        Me.Label40.TabIndex = 12
        Me.Label40.Text = "เวลา"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(483, 37)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(117, 21)
        Me.Label36.TabIndex = 36
        Me.Label36.Text = "พนักงานตรวจรับสินค้า"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(761, 36)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(58, 21)
        Me.Label39.TabIndex = 48
        Me.Label39.Text = "ประเภทตู้"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(514, 89)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(86, 17)
        Me.Label37.TabIndex = 40
        Me.Label37.Text = "ผู้จัดการฝ่ายขาย"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(750, 89)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(69, 21)
        Me.Label38.TabIndex = 52
        Me.Label38.Text = "เลขที่ Invoice"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnReceive
        '
        Me.btnReceive.Image = My.Resources.Resources.ดึงข้อมูล
        Me.btnReceive.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReceive.Location = New System.Drawing.Point(448, 11)
        Me.btnReceive.Name = "btnReceive"
        Me.btnReceive.Size = New System.Drawing.Size(26, 24)
        Me.btnReceive.TabIndex = 5
        Me.btnReceive.UseVisualStyleBackColor = False
        '
        'tabImportExport
        '
        Me.tabImportExport.Controls.Add(Me.gbImportInfo)
        Me.tabImportExport.Location = New System.Drawing.Point(4, 22)
        Me.tabImportExport.Name = "tabImportExport"
        Me.tabImportExport.Padding = New System.Windows.Forms.Padding(3)
        Me.tabImportExport.Size = New System.Drawing.Size(985, 225)
        Me.tabImportExport.TabIndex = 1
        Me.tabImportExport.Text = "ข้อมูลเพิ่มเติม"
        Me.tabImportExport.UseVisualStyleBackColor = True
        '
        'gbImportInfo
        '
        Me.gbImportInfo.Controls.Add(Me.txtTransport_by)
        Me.gbImportInfo.Controls.Add(Me.lblVehicleType)
        Me.gbImportInfo.Controls.Add(Me.btnSearch_Destination_Port)
        Me.gbImportInfo.Controls.Add(Me.lblDestination_Port)
        Me.gbImportInfo.Controls.Add(Me.dtpArrival_Date)
        Me.gbImportInfo.Controls.Add(Me.txtOrigin_Country)
        Me.gbImportInfo.Controls.Add(Me.txtDestination_Port)
        Me.gbImportInfo.Controls.Add(Me.btnSearch_Origin_Country)
        Me.gbImportInfo.Controls.Add(Me.lblOrigin_Country)
        Me.gbImportInfo.Controls.Add(Me.lbArrival_Date)
        Me.gbImportInfo.Controls.Add(Me.lbDeparture_Date)
        Me.gbImportInfo.Controls.Add(Me.dtpDeparture_Date)
        Me.gbImportInfo.Controls.Add(Me.txtVessel_Name)
        Me.gbImportInfo.Controls.Add(Me.txtFlight_No)
        Me.gbImportInfo.Controls.Add(Me.btnSearch_Destination_Country)
        Me.gbImportInfo.Controls.Add(Me.lblFlight_No)
        Me.gbImportInfo.Controls.Add(Me.btnSearch_Terminal)
        Me.gbImportInfo.Controls.Add(Me.txtOrigin_Port)
        Me.gbImportInfo.Controls.Add(Me.lblVessel_Name)
        Me.gbImportInfo.Controls.Add(Me.lblterminal)
        Me.gbImportInfo.Controls.Add(Me.lblOrigin_Port)
        Me.gbImportInfo.Controls.Add(Me.txtTerminal)
        Me.gbImportInfo.Controls.Add(Me.btnSearch_Origin_Port)
        Me.gbImportInfo.Controls.Add(Me.txtDestination_Country)
        Me.gbImportInfo.Controls.Add(Me.lblDestination_Country)
        Me.gbImportInfo.Location = New System.Drawing.Point(6, 6)
        Me.gbImportInfo.Name = "gbImportInfo"
        Me.gbImportInfo.Size = New System.Drawing.Size(466, 147)
        Me.gbImportInfo.TabIndex = 0
        Me.gbImportInfo.TabStop = False
        Me.gbImportInfo.Text = "รายละเอียดการนำเข้า"
        '
        'txtTransport_by
        '
        Me.txtTransport_by.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtTransport_by.FormattingEnabled = True
        Me.txtTransport_by.Items.AddRange(New Object() {"TRUCK", "PLANE", "SHIP", "RAIL", "Other"})
        Me.txtTransport_by.Location = New System.Drawing.Point(119, 20)
        Me.txtTransport_by.Name = "txtTransport_by"
        Me.txtTransport_by.Size = New System.Drawing.Size(112, 21)
        Me.txtTransport_by.TabIndex = 1
        '
        'lblVehicleType
        '
        Me.lblVehicleType.Location = New System.Drawing.Point(23, 23)
        Me.lblVehicleType.Name = "lblVehicleType"
        Me.lblVehicleType.Size = New System.Drawing.Size(90, 13)
        Me.lblVehicleType.TabIndex = 0
        Me.lblVehicleType.Text = "ประเภทพาหนะ"
        Me.lblVehicleType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSearch_Destination_Port
        '
        Me.btnSearch_Destination_Port.Location = New System.Drawing.Point(429, 69)
        Me.btnSearch_Destination_Port.Name = "btnSearch_Destination_Port"
        Me.btnSearch_Destination_Port.Size = New System.Drawing.Size(24, 23)
        Me.btnSearch_Destination_Port.TabIndex = 18
        Me.btnSearch_Destination_Port.TabStop = False
        Me.btnSearch_Destination_Port.Text = "..."
        Me.btnSearch_Destination_Port.UseVisualStyleBackColor = True
        '
        'lblDestination_Port
        '
        Me.lblDestination_Port.Location = New System.Drawing.Point(241, 66)
        Me.lblDestination_Port.Name = "lblDestination_Port"
        Me.lblDestination_Port.Size = New System.Drawing.Size(91, 17)
        Me.lblDestination_Port.TabIndex = 16
        Me.lblDestination_Port.Text = "Port ปลายทาง"
        Me.lblDestination_Port.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpArrival_Date
        '
        Me.dtpArrival_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpArrival_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpArrival_Date.Location = New System.Drawing.Point(119, 117)
        Me.dtpArrival_Date.Name = "dtpArrival_Date"
        Me.dtpArrival_Date.Size = New System.Drawing.Size(112, 20)
        Me.dtpArrival_Date.TabIndex = 9
        '
        'txtOrigin_Country
        '
        Me.txtOrigin_Country.Location = New System.Drawing.Point(338, 93)
        Me.txtOrigin_Country.Multiline = True
        Me.txtOrigin_Country.Name = "txtOrigin_Country"
        Me.txtOrigin_Country.Size = New System.Drawing.Size(86, 20)
        Me.txtOrigin_Country.TabIndex = 20
        Me.txtOrigin_Country.Text = "TH"
        '
        'txtDestination_Port
        '
        Me.txtDestination_Port.Location = New System.Drawing.Point(338, 69)
        Me.txtDestination_Port.Multiline = True
        Me.txtDestination_Port.Name = "txtDestination_Port"
        Me.txtDestination_Port.Size = New System.Drawing.Size(86, 20)
        Me.txtDestination_Port.TabIndex = 17
        '
        'btnSearch_Origin_Country
        '
        Me.btnSearch_Origin_Country.Location = New System.Drawing.Point(429, 93)
        Me.btnSearch_Origin_Country.Name = "btnSearch_Origin_Country"
        Me.btnSearch_Origin_Country.Size = New System.Drawing.Size(24, 23)
        Me.btnSearch_Origin_Country.TabIndex = 21
        Me.btnSearch_Origin_Country.TabStop = False
        Me.btnSearch_Origin_Country.Text = "..."
        Me.btnSearch_Origin_Country.UseVisualStyleBackColor = True
        '
        'lblOrigin_Country
        '
        Me.lblOrigin_Country.Location = New System.Drawing.Point(245, 94)
        Me.lblOrigin_Country.Name = "lblOrigin_Country"
        Me.lblOrigin_Country.Size = New System.Drawing.Size(87, 13)
        Me.lblOrigin_Country.TabIndex = 19
        Me.lblOrigin_Country.Text = "ประเทศต้นทาง"
        Me.lblOrigin_Country.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbArrival_Date
        '
        Me.lbArrival_Date.Location = New System.Drawing.Point(34, 118)
        Me.lbArrival_Date.Name = "lbArrival_Date"
        Me.lbArrival_Date.Size = New System.Drawing.Size(76, 13)
        Me.lbArrival_Date.TabIndex = 8
        Me.lbArrival_Date.Text = "Arrival Date"
        Me.lbArrival_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbDeparture_Date
        '
        Me.lbDeparture_Date.Location = New System.Drawing.Point(23, 94)
        Me.lbDeparture_Date.Name = "lbDeparture_Date"
        Me.lbDeparture_Date.Size = New System.Drawing.Size(87, 13)
        Me.lbDeparture_Date.TabIndex = 6
        Me.lbDeparture_Date.Text = "Departure Date"
        Me.lbDeparture_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpDeparture_Date
        '
        Me.dtpDeparture_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpDeparture_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDeparture_Date.Location = New System.Drawing.Point(119, 93)
        Me.dtpDeparture_Date.Name = "dtpDeparture_Date"

    End Sub

End Class
