Partial Class frmTransportSO_POD
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTransportSO_POD))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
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
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tbpPOD = New System.Windows.Forms.TabPage
        Me.pnlTransportManifest = New System.Windows.Forms.Panel
        Me.txtheader = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnEditManifest = New System.Windows.Forms.Button
        Me.lblTransportManifest_No = New System.Windows.Forms.Label
        Me.txtTransportManifest_No = New System.Windows.Forms.TextBox
        Me.dtpTime_DocReturnedToSource = New System.Windows.Forms.DateTimePicker
        Me.lblSOTransportStatus = New System.Windows.Forms.Label
        Me.dtpTime_DeliveryToDestination = New System.Windows.Forms.DateTimePicker
        Me.cboStatusManifest = New System.Windows.Forms.ComboBox
        Me.lblSalesOrder = New System.Windows.Forms.Label
        Me.txtSalesOrder_No = New System.Windows.Forms.TextBox
        Me.btnProblam = New System.Windows.Forms.Button
        Me.lblTime_DeliveryToDestination = New System.Windows.Forms.Label
        Me.chkProblam = New System.Windows.Forms.CheckBox
        Me.lblTime_DocReturnedToSource = New System.Windows.Forms.Label
        Me.btnConfrim = New System.Windows.Forms.Button
        Me.btnVisible = New System.Windows.Forms.Button
        Me.grdSoView_Check = New System.Windows.Forms.DataGridView
        Me.col_SalesOreder_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_System_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SalesOrder_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TransportManifestItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TransportManifest_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SalesOrder_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Trip_Sequence = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Vehicle_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_CustomerShipping_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_CustomerShippingLocation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cboSalesOrder_Status = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.col_Time_DeliveryToDestination = New Global.WMS_STD_Master.DataGridViewMaskedEditColumn
        Me.col_Time_DocReturnedToDC = New Global.WMS_STD_Master.DataGridViewMaskedEditColumn
        Me.col_Time_DocReturnedToSource = New Global.WMS_STD_Master.DataGridViewMaskedEditColumn
        Me.col_Time_DocConfirmedByOwner = New Global.WMS_STD_Master.DataGridViewMaskedEditColumn
        Me.col_Time_DocReturnedToOwner = New Global.WMS_STD_Master.DataGridViewMaskedEditColumn
        Me.col_Mile_AtDestination = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Weight_Shipped = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Volume_Shipped = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Qty_Shipped = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_chkResult = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.btnDetail = New System.Windows.Forms.DataGridViewButtonColumn
        Me.col_Remark = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TransportManifestNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TransportManifest_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tbpSO = New System.Windows.Forms.TabPage
        Me.btnShowPOD_Pending = New System.Windows.Forms.Button
        Me.grdItem_ToLoad = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SO_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SODocumentType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SO_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Expected_Delivery_Date = New Global.WMS_STD_Master.DataGridViewMaskedEditColumn
        Me.col_Time_ExpectedDocPickup = New Global.WMS_STD_Master.DataGridViewMaskedEditColumn
        Me.col_Time_ExpectedDeliveryToDestination_Remark = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Status_Manifest = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_DistributionCenter = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Postcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Route = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SubRoute = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Invoice_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Reference_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Add_by = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.dtpTime_DocReturnedToOwner = New System.Windows.Forms.DateTimePicker
        Me.dtpTime_DocConfirmedByOwner = New System.Windows.Forms.DateTimePicker
        Me.lblTime_DocReturnedToOwner = New System.Windows.Forms.Label
        Me.lblTime_DocReturnedToDC = New System.Windows.Forms.Label
        Me.dtpTime_DocReturnedToDC = New System.Windows.Forms.DateTimePicker
        Me.lblTime_DocConfirmedByOwner = New System.Windows.Forms.Label
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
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
        Me.DataGridViewMaskedEditColumn1 = New Global.WMS_STD_Master.DataGridViewMaskedEditColumn
        Me.DataGridViewMaskedEditColumn2 = New Global.WMS_STD_Master.DataGridViewMaskedEditColumn
        Me.DataGridViewMaskedEditColumn3 = New Global.WMS_STD_Master.DataGridViewMaskedEditColumn
        Me.DataGridViewMaskedEditColumn4 = New Global.WMS_STD_Master.DataGridViewMaskedEditColumn
        Me.DataGridViewMaskedEditColumn5 = New Global.WMS_STD_Master.DataGridViewMaskedEditColumn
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
        Me.DataGridViewMaskedEditColumn6 = New Global.WMS_STD_Master.DataGridViewMaskedEditColumn
        Me.DataGridViewMaskedEditColumn7 = New Global.WMS_STD_Master.DataGridViewMaskedEditColumn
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
        Me.DataGridViewCalendarColumn1 = New Global.WMS_STD_OUTB_Transport.DataGridViewCalendarColumn
        Me.DataGridViewCalendarColumn2 = New Global.WMS_STD_OUTB_Transport.DataGridViewCalendarColumn
        Me.DataGridViewCalendarColumn3 = New Global.WMS_STD_OUTB_Transport.DataGridViewCalendarColumn
        Me.DataGridViewCalendarColumn4 = New Global.WMS_STD_OUTB_Transport.DataGridViewCalendarColumn
        Me.DataGridViewCalendarColumn5 = New Global.WMS_STD_OUTB_Transport.DataGridViewCalendarColumn
        Me.TabControl1.SuspendLayout()
        Me.tbpPOD.SuspendLayout()
        Me.pnlTransportManifest.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.grdSoView_Check, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpSO.SuspendLayout()
        CType(Me.grdItem_ToLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 558)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 310
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(858, 559)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(110, 38)
        Me.btnExit.TabIndex = 311
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.ลบรายการ
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(328, 560)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(107, 38)
        Me.btnDelete.TabIndex = 313
        Me.btnDelete.Text = "       ลบรายการ"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tbpPOD)
        Me.TabControl1.Controls.Add(Me.tbpSO)
        Me.TabControl1.Location = New System.Drawing.Point(5, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(972, 551)
        Me.TabControl1.TabIndex = 16
        '
        'tbpPOD
        '
        Me.tbpPOD.Controls.Add(Me.pnlTransportManifest)
        Me.tbpPOD.Controls.Add(Me.grdSoView_Check)
        Me.tbpPOD.Location = New System.Drawing.Point(4, 22)
        Me.tbpPOD.Name = "tbpPOD"
        Me.tbpPOD.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpPOD.Size = New System.Drawing.Size(964, 525)
        Me.tbpPOD.TabIndex = 0
        Me.tbpPOD.Text = "บันทึกผลบิล"
        Me.tbpPOD.UseVisualStyleBackColor = True
        '
        'pnlTransportManifest
        '
        Me.pnlTransportManifest.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlTransportManifest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTransportManifest.Controls.Add(Me.txtheader)
        Me.pnlTransportManifest.Controls.Add(Me.GroupBox6)
        Me.pnlTransportManifest.Controls.Add(Me.btnConfrim)
        Me.pnlTransportManifest.Controls.Add(Me.btnVisible)
        Me.pnlTransportManifest.Location = New System.Drawing.Point(218, 46)
        Me.pnlTransportManifest.Name = "pnlTransportManifest"
        Me.pnlTransportManifest.Size = New System.Drawing.Size(588, 345)
        Me.pnlTransportManifest.TabIndex = 255
        Me.pnlTransportManifest.Visible = False
        '
        'txtheader
        '
        Me.txtheader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtheader.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtheader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtheader.ForeColor = System.Drawing.Color.White
        Me.txtheader.Location = New System.Drawing.Point(3, 3)
        Me.txtheader.Name = "txtheader"
        Me.txtheader.Size = New System.Drawing.Size(580, 21)
        Me.txtheader.TabIndex = 26
        Me.txtheader.Text = "บันทึกผลและเวลาการจัดส่ง"
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.btnEditManifest)
        Me.GroupBox6.Controls.Add(Me.lblTransportManifest_No)
        Me.GroupBox6.Controls.Add(Me.txtTransportManifest_No)
        Me.GroupBox6.Controls.Add(Me.dtpTime_DocReturnedToSource)
        Me.GroupBox6.Controls.Add(Me.lblSOTransportStatus)
        Me.GroupBox6.Controls.Add(Me.dtpTime_DeliveryToDestination)
        Me.GroupBox6.Controls.Add(Me.cboStatusManifest)
        Me.GroupBox6.Controls.Add(Me.lblSalesOrder)
        Me.GroupBox6.Controls.Add(Me.txtSalesOrder_No)
        Me.GroupBox6.Controls.Add(Me.btnProblam)
        Me.GroupBox6.Controls.Add(Me.lblTime_DeliveryToDestination)
        Me.GroupBox6.Controls.Add(Me.chkProblam)
        Me.GroupBox6.Controls.Add(Me.lblTime_DocReturnedToSource)
        Me.GroupBox6.Location = New System.Drawing.Point(7, 25)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(573, 258)
        Me.GroupBox6.TabIndex = 27
        Me.GroupBox6.TabStop = False
        '
        'btnEditManifest
        '
        Me.btnEditManifest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnEditManifest.Image = CType(resources.GetObject("btnEditManifest.Image"), System.Drawing.Image)
        Me.btnEditManifest.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditManifest.Location = New System.Drawing.Point(429, 52)
        Me.btnEditManifest.Name = "btnEditManifest"
        Me.btnEditManifest.Size = New System.Drawing.Size(107, 38)
        Me.btnEditManifest.TabIndex = 315
        Me.btnEditManifest.Text = "แก้ไขใบคุม"
        Me.btnEditManifest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEditManifest.UseVisualStyleBackColor = True
        '
        'lblTransportManifest_No
        '
        Me.lblTransportManifest_No.AutoSize = True
        Me.lblTransportManifest_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblTransportManifest_No.Location = New System.Drawing.Point(81, 57)
        Me.lblTransportManifest_No.Name = "lblTransportManifest_No"
        Me.lblTransportManifest_No.Size = New System.Drawing.Size(115, 24)
        Me.lblTransportManifest_No.TabIndex = 314
        Me.lblTransportManifest_No.Text = "เลขที่ใบคุมรถ"
        '
        'txtTransportManifest_No
        '
        Me.txtTransportManifest_No.AcceptsTab = True
        Me.txtTransportManifest_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTransportManifest_No.Location = New System.Drawing.Point(202, 54)
        Me.txtTransportManifest_No.Name = "txtTransportManifest_No"
        Me.txtTransportManifest_No.ReadOnly = True
        Me.txtTransportManifest_No.Size = New System.Drawing.Size(222, 29)
        Me.txtTransportManifest_No.TabIndex = 313
        Me.txtTransportManifest_No.Text = "00010101"
        '
        'dtpTime_DocReturnedToSource
        '
        Me.dtpTime_DocReturnedToSource.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpTime_DocReturnedToSource.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpTime_DocReturnedToSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpTime_DocReturnedToSource.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTime_DocReturnedToSource.Location = New System.Drawing.Point(202, 123)
        Me.dtpTime_DocReturnedToSource.Name = "dtpTime_DocReturnedToSource"
        Me.dtpTime_DocReturnedToSource.ShowCheckBox = True
        Me.dtpTime_DocReturnedToSource.Size = New System.Drawing.Size(222, 29)
        Me.dtpTime_DocReturnedToSource.TabIndex = 3
        '
        'lblSOTransportStatus
        '
        Me.lblSOTransportStatus.AutoSize = True
        Me.lblSOTransportStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSOTransportStatus.Location = New System.Drawing.Point(59, 206)
        Me.lblSOTransportStatus.Name = "lblSOTransportStatus"
        Me.lblSOTransportStatus.Size = New System.Drawing.Size(133, 24)
        Me.lblSOTransportStatus.TabIndex = 93
        Me.lblSOTransportStatus.Text = "กำหนดสถานะบิล"
        '
        'dtpTime_DeliveryToDestination
        '
        Me.dtpTime_DeliveryToDestination.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpTime_DeliveryToDestination.Checked = False
        Me.dtpTime_DeliveryToDestination.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpTime_DeliveryToDestination.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dtpTime_DeliveryToDestination.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTime_DeliveryToDestination.Location = New System.Drawing.Point(202, 89)
        Me.dtpTime_DeliveryToDestination.Name = "dtpTime_DeliveryToDestination"
        Me.dtpTime_DeliveryToDestination.ShowCheckBox = True
        Me.dtpTime_DeliveryToDestination.Size = New System.Drawing.Size(222, 29)
        Me.dtpTime_DeliveryToDestination.TabIndex = 1
        '
        'cboStatusManifest
        '
        Me.cboStatusManifest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatusManifest.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.cboStatusManifest.FormattingEnabled = True
        Me.cboStatusManifest.Location = New System.Drawing.Point(202, 202)
        Me.cboStatusManifest.Name = "cboStatusManifest"
        Me.cboStatusManifest.Size = New System.Drawing.Size(222, 28)
        Me.cboStatusManifest.TabIndex = 5
        '
        'lblSalesOrder
        '
        Me.lblSalesOrder.AutoSize = True
        Me.lblSalesOrder.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblSalesOrder.Location = New System.Drawing.Point(48, 22)
        Me.lblSalesOrder.Name = "lblSalesOrder"
        Me.lblSalesOrder.Size = New System.Drawing.Size(148, 24)
        Me.lblSalesOrder.TabIndex = 91
        Me.lblSalesOrder.Text = "เลขที่บิล/ใบสั่งขาย"
        '
        'txtSalesOrder_No
        '
        Me.txtSalesOrder_No.AcceptsTab = True
        Me.txtSalesOrder_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSalesOrder_No.Location = New System.Drawing.Point(202, 19)
        Me.txtSalesOrder_No.Name = "txtSalesOrder_No"
        Me.txtSalesOrder_No.Size = New System.Drawing.Size(222, 29)
        Me.txtSalesOrder_No.TabIndex = 0
        Me.txtSalesOrder_No.Text = "00010101"
        '
        'btnProblam
        '
        Me.btnProblam.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnProblam.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProblam.Location = New System.Drawing.Point(202, 158)
        Me.btnProblam.Name = "btnProblam"
        Me.btnProblam.Size = New System.Drawing.Size(100, 38)
        Me.btnProblam.TabIndex = 7
        Me.btnProblam.Text = "ระบุปัญหา"
        Me.btnProblam.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnProblam.UseVisualStyleBackColor = True
        '
        'lblTime_DeliveryToDestination
        '
        Me.lblTime_DeliveryToDestination.AutoSize = True
        Me.lblTime_DeliveryToDestination.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTime_DeliveryToDestination.Location = New System.Drawing.Point(40, 91)
        Me.lblTime_DeliveryToDestination.Name = "lblTime_DeliveryToDestination"
        Me.lblTime_DeliveryToDestination.Size = New System.Drawing.Size(156, 24)
        Me.lblTime_DeliveryToDestination.TabIndex = 95
        Me.lblTime_DeliveryToDestination.Text = "วันที่/เวลาถึงจุดหมาย"
        '
        'chkProblam
        '
        Me.chkProblam.AutoSize = True
        Me.chkProblam.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.chkProblam.Location = New System.Drawing.Point(109, 163)
        Me.chkProblam.Name = "chkProblam"
        Me.chkProblam.Size = New System.Drawing.Size(85, 28)
        Me.chkProblam.TabIndex = 6
        Me.chkProblam.Text = "มีปัญหา"
        Me.chkProblam.UseVisualStyleBackColor = True
        '
        'lblTime_DocReturnedToSource
        '
        Me.lblTime_DocReturnedToSource.AutoSize = True
        Me.lblTime_DocReturnedToSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTime_DocReturnedToSource.Location = New System.Drawing.Point(74, 124)
        Me.lblTime_DocReturnedToSource.Name = "lblTime_DocReturnedToSource"
        Me.lblTime_DocReturnedToSource.Size = New System.Drawing.Size(122, 24)
        Me.lblTime_DocReturnedToSource.TabIndex = 99
        Me.lblTime_DocReturnedToSource.Text = "วันที่/เวลาคืนบิล"
        '
        'btnConfrim
        '
        Me.btnConfrim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnConfrim.Image = My.Resources.Resources.Save
        Me.btnConfrim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfrim.Location = New System.Drawing.Point(23, 289)
        Me.btnConfrim.Name = "btnConfrim"
        Me.btnConfrim.Size = New System.Drawing.Size(100, 38)
        Me.btnConfrim.TabIndex = 8
        Me.btnConfrim.Text = "บันทึก"
        Me.btnConfrim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfrim.UseVisualStyleBackColor = True
        '
        'btnVisible
        '
        Me.btnVisible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnVisible.Image = CType(resources.GetObject("btnVisible.Image"), System.Drawing.Image)
        Me.btnVisible.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVisible.Location = New System.Drawing.Point(458, 289)
        Me.btnVisible.Name = "btnVisible"
        Me.btnVisible.Size = New System.Drawing.Size(110, 38)
        Me.btnVisible.TabIndex = 9
        Me.btnVisible.Text = "ออก"
        Me.btnVisible.UseVisualStyleBackColor = True
        '
        'grdSoView_Check
        '
        Me.grdSoView_Check.AllowUserToAddRows = False
        Me.grdSoView_Check.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdSoView_Check.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.grdSoView_Check.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSoView_Check.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_SalesOreder_No, Me.col_System_Index, Me.col_SalesOrder_Index, Me.col_TransportManifestItem_Index, Me.col_TransportManifest_Index, Me.col_SalesOrder_Date, Me.col_Trip_Sequence, Me.col_Vehicle_No, Me.col_CustomerShipping_Name, Me.col_CustomerShippingLocation, Me.cboSalesOrder_Status, Me.col_Time_DeliveryToDestination, Me.col_Time_DocReturnedToDC, Me.col_Time_DocReturnedToSource, Me.col_Time_DocConfirmedByOwner, Me.col_Time_DocReturnedToOwner, Me.col_Mile_AtDestination, Me.col_Weight_Shipped, Me.col_Volume_Shipped, Me.col_Qty_Shipped, Me.col_chkResult, Me.btnDetail, Me.col_Remark, Me.col_Status, Me.col_TransportManifestNo, Me.col_TransportManifest_Date, Me.col_Customer_Name})
        Me.grdSoView_Check.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSoView_Check.Location = New System.Drawing.Point(3, 3)
        Me.grdSoView_Check.MultiSelect = False
        Me.grdSoView_Check.Name = "grdSoView_Check"
        Me.grdSoView_Check.RowHeadersWidth = 25
        Me.grdSoView_Check.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdSoView_Check.Size = New System.Drawing.Size(958, 519)
        Me.grdSoView_Check.TabIndex = 10
        '
        'col_SalesOreder_No
        '
        Me.col_SalesOreder_No.DataPropertyName = "SalesOrder_No"
        Me.col_SalesOreder_No.Frozen = True
        Me.col_SalesOreder_No.HeaderText = "เลขที่บิล"
        Me.col_SalesOreder_No.Name = "col_SalesOreder_No"
        '
        'col_System_Index
        '
        Me.col_System_Index.DataPropertyName = "TransportManifest_Index"
        Me.col_System_Index.HeaderText = "รหัสระบบ "
        Me.col_System_Index.Name = "col_System_Index"
        Me.col_System_Index.Visible = False
        Me.col_System_Index.Width = 110
        '
        'col_SalesOrder_Index
        '
        Me.col_SalesOrder_Index.DataPropertyName = "SalesOrder_Index"
        Me.col_SalesOrder_Index.HeaderText = "SalesOrder_Index"
        Me.col_SalesOrder_Index.Name = "col_SalesOrder_Index"
        Me.col_SalesOrder_Index.Visible = False
        '
        'col_TransportManifestItem_Index
        '
        Me.col_TransportManifestItem_Index.DataPropertyName = "TransportManifestItem_Index"
        Me.col_TransportManifestItem_Index.HeaderText = "TransportManifestItem_Index"
        Me.col_TransportManifestItem_Index.Name = "col_TransportManifestItem_Index"
        Me.col_TransportManifestItem_Index.Visible = False
        '
        'col_TransportManifest_Index
        '
        Me.col_TransportManifest_Index.DataPropertyName = "TransportManifest_Index"
        Me.col_TransportManifest_Index.HeaderText = "TransportManifest_Index"
        Me.col_TransportManifest_Index.Name = "col_TransportManifest_Index"
        Me.col_TransportManifest_Index.Visible = False
        '
        'col_SalesOrder_Date
        '
        Me.col_SalesOrder_Date.DataPropertyName = "SalesOrder_Date"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_SalesOrder_Date.DefaultCellStyle = DataGridViewCellStyle9
        Me.col_SalesOrder_Date.HeaderText = "วันที่บิล"
        Me.col_SalesOrder_Date.Name = "col_SalesOrder_Date"
        Me.col_SalesOrder_Date.ReadOnly = True
        Me.col_SalesOrder_Date.Width = 75
        '
        'col_Trip_Sequence
        '
        Me.col_Trip_Sequence.DataPropertyName = "SalesOrderTrip_No"
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Trip_Sequence.DefaultCellStyle = DataGridViewCellStyle16
        Me.col_Trip_Sequence.HeaderText = "รอบ"
        Me.col_Trip_Sequence.Name = "col_Trip_Sequence"
        Me.col_Trip_Sequence.ReadOnly = True
        Me.col_Trip_Sequence.Width = 40
        '
        'col_Vehicle_No
        '
        Me.col_Vehicle_No.DataPropertyName = "Vehicle_License_No"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Vehicle_No.DefaultCellStyle = DataGridViewCellStyle17
        Me.col_Vehicle_No.HeaderText = "ทะเบียนรถ"
        Me.col_Vehicle_No.Name = "col_Vehicle_No"
        Me.col_Vehicle_No.ReadOnly = True
        Me.col_Vehicle_No.Visible = False
        '
        'col_CustomerShipping_Name
        '
        Me.col_CustomerShipping_Name.DataPropertyName = "Customer_Shipping"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_CustomerShipping_Name.DefaultCellStyle = DataGridViewCellStyle18
        Me.col_CustomerShipping_Name.HeaderText = "ผู้รับ/ร้านค้า"
        Me.col_CustomerShipping_Name.Name = "col_CustomerShipping_Name"
        Me.col_CustomerShipping_Name.ReadOnly = True
        Me.col_CustomerShipping_Name.Width = 90
        '
        'col_CustomerShippingLocation
        '
        Me.col_CustomerShippingLocation.DataPropertyName = "Shipping_Location_Name"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_CustomerShippingLocation.DefaultCellStyle = DataGridViewCellStyle19
        Me.col_CustomerShippingLocation.HeaderText = "ปลายทาง"
        Me.col_CustomerShippingLocation.Name = "col_CustomerShippingLocation"
        Me.col_CustomerShippingLocation.ReadOnly = True
        '
        'cboSalesOrder_Status
        '
        Me.cboSalesOrder_Status.DataPropertyName = "Status_Manifest"
        Me.cboSalesOrder_Status.HeaderText = "สถานะการจัดส่ง"
        Me.cboSalesOrder_Status.Name = "cboSalesOrder_Status"
        Me.cboSalesOrder_Status.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cboSalesOrder_Status.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cboSalesOrder_Status.Width = 150
        '
        'col_Time_DeliveryToDestination
        '
        Me.col_Time_DeliveryToDestination.DataPropertyName = "Time_DeliveryToDestination"
        Me.col_Time_DeliveryToDestination.HeaderText = "วันที่ถึงจุดหมาย"
        Me.col_Time_DeliveryToDestination.Mask = ""
        Me.col_Time_DeliveryToDestination.Name = "col_Time_DeliveryToDestination"
        Me.col_Time_DeliveryToDestination.PromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.col_Time_DeliveryToDestination.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Time_DeliveryToDestination.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_Time_DeliveryToDestination.ValidatingType = GetType(String)
        Me.col_Time_DeliveryToDestination.Width = 150
        '
        'col_Time_DocReturnedToDC
        '
        Me.col_Time_DocReturnedToDC.DataPropertyName = "Time_DocReturnedToDC"
        DataGridViewCellStyle20.Format = "g"
        Me.col_Time_DocReturnedToDC.DefaultCellStyle = DataGridViewCellStyle20
        Me.col_Time_DocReturnedToDC.HeaderText = "วันที่คืนบิลศูนย์"
        Me.col_Time_DocReturnedToDC.Mask = ""
        Me.col_Time_DocReturnedToDC.Name = "col_Time_DocReturnedToDC"
        Me.col_Time_DocReturnedToDC.PromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.col_Time_DocReturnedToDC.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Time_DocReturnedToDC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_Time_DocReturnedToDC.ValidatingType = GetType(String)
        Me.col_Time_DocReturnedToDC.Visible = False
        Me.col_Time_DocReturnedToDC.Width = 150
        '
        'col_Time_DocReturnedToSource
        '
        Me.col_Time_DocReturnedToSource.DataPropertyName = "Time_DocReturnedToSource"
        DataGridViewCellStyle21.Format = "g"
        Me.col_Time_DocReturnedToSource.DefaultCellStyle = DataGridViewCellStyle21
        Me.col_Time_DocReturnedToSource.HeaderText = "วันที่คืนบิลต้นทาง"
        Me.col_Time_DocReturnedToSource.Mask = ""
        Me.col_Time_DocReturnedToSource.Name = "col_Time_DocReturnedToSource"
        Me.col_Time_DocReturnedToSource.PromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.col_Time_DocReturnedToSource.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Time_DocReturnedToSource.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_Time_DocReturnedToSource.ValidatingType = GetType(String)
        Me.col_Time_DocReturnedToSource.Width = 150
        '
        'col_Time_DocConfirmedByOwner
        '
        Me.col_Time_DocConfirmedByOwner.DataPropertyName = "Time_DocConfirmedByOwner"
        DataGridViewCellStyle22.Format = "g"
        Me.col_Time_DocConfirmedByOwner.DefaultCellStyle = DataGridViewCellStyle22
        Me.col_Time_DocConfirmedByOwner.HeaderText = "เวลาลูกค้าได้รับเอกสารแล้ว"
        Me.col_Time_DocConfirmedByOwner.Mask = ""
        Me.col_Time_DocConfirmedByOwner.Name = "col_Time_DocConfirmedByOwner"
        Me.col_Time_DocConfirmedByOwner.PromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.col_Time_DocConfirmedByOwner.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Time_DocConfirmedByOwner.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_Time_DocConfirmedByOwner.ValidatingType = GetType(String)
        Me.col_Time_DocConfirmedByOwner.Visible = False
        Me.col_Time_DocConfirmedByOwner.Width = 150
        '
        'col_Time_DocReturnedToOwner
        '
        Me.col_Time_DocReturnedToOwner.DataPropertyName = "Time_DocReturnedToOwner"
        DataGridViewCellStyle10.Format = "g"
        Me.col_Time_DocReturnedToOwner.DefaultCellStyle = DataGridViewCellStyle10
        Me.col_Time_DocReturnedToOwner.HeaderText = "วันที่คืนบิลเจ้าของงาน"
        Me.col_Time_DocReturnedToOwner.Mask = ""
        Me.col_Time_DocReturnedToOwner.Name = "col_Time_DocReturnedToOwner"
        Me.col_Time_DocReturnedToOwner.PromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.col_Time_DocReturnedToOwner.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Time_DocReturnedToOwner.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_Time_DocReturnedToOwner.ValidatingType = GetType(String)
        Me.col_Time_DocReturnedToOwner.Visible = False
        Me.col_Time_DocReturnedToOwner.Width = 150
        '
        'col_Mile_AtDestination
        '
        Me.col_Mile_AtDestination.DataPropertyName = "Mile_AtDestination"
        Me.col_Mile_AtDestination.HeaderText = "ไมล์ปลายทาง"
        Me.col_Mile_AtDestination.Name = "col_Mile_AtDestination"
        Me.col_Mile_AtDestination.Width = 105
        '
        'col_Weight_Shipped
        '
        Me.col_Weight_Shipped.DataPropertyName = "Weight_Shipped"
        Me.col_Weight_Shipped.HeaderText = "นน. บิล"
        Me.col_Weight_Shipped.Name = "col_Weight_Shipped"
        Me.col_Weight_Shipped.Visible = False
        Me.col_Weight_Shipped.Width = 70
        '
        'col_Volume_Shipped
        '
        Me.col_Volume_Shipped.DataPropertyName = "Volume_Shipped"
        Me.col_Volume_Shipped.HeaderText = "ปริมาตรบิล"
        Me.col_Volume_Shipped.Name = "col_Volume_Shipped"
        Me.col_Volume_Shipped.Visible = False
        Me.col_Volume_Shipped.Width = 85
        '
        'col_Qty_Shipped
        '
        Me.col_Qty_Shipped.DataPropertyName = "Qty_Shipped"
        Me.col_Qty_Shipped.HeaderText = "จน.ตามบิล"
        Me.col_Qty_Shipped.Name = "col_Qty_Shipped"
        Me.col_Qty_Shipped.Visible = False
        Me.col_Qty_Shipped.Width = 85
        '
        'col_chkResult
        '
        Me.col_chkResult.DataPropertyName = "chk_Problem"
        Me.col_chkResult.HeaderText = "ปัญหา"
        Me.col_chkResult.Name = "col_chkResult"
        Me.col_chkResult.Width = 38
        '
        'btnDetail
        '
        Me.btnDetail.HeaderText = "เพิ่ม..."
        Me.btnDetail.Name = "btnDetail"
        Me.btnDetail.Text = "..."
        Me.btnDetail.Width = 35
        '
        'col_Remark
        '
        Me.col_Remark.DataPropertyName = "Comment_ManifestItem"
        Me.col_Remark.HeaderText = "หมายเหตุ"
        Me.col_Remark.Name = "col_Remark"
        Me.col_Remark.Width = 120
        '
        'col_Status
        '
        Me.col_Status.DataPropertyName = "Status_Manifest_Desc"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Status.DefaultCellStyle = DataGridViewCellStyle11
        Me.col_Status.HeaderText = "สถานะบิล"
        Me.col_Status.Name = "col_Status"
        Me.col_Status.ReadOnly = True
        Me.col_Status.Visible = False
        Me.col_Status.Width = 80
        '
        'col_TransportManifestNo
        '
        Me.col_TransportManifestNo.DataPropertyName = "TransportManifest_No"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_TransportManifestNo.DefaultCellStyle = DataGridViewCellStyle12
        Me.col_TransportManifestNo.HeaderText = "เลขที่ใบคุมรถ"
        Me.col_TransportManifestNo.Name = "col_TransportManifestNo"
        Me.col_TransportManifestNo.ReadOnly = True
        '
        'col_TransportManifest_Date
        '
        Me.col_TransportManifest_Date.DataPropertyName = "TransportManifest_Date"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_TransportManifest_Date.DefaultCellStyle = DataGridViewCellStyle13
        Me.col_TransportManifest_Date.HeaderText = "วันที่ใบคุมรถ"
        Me.col_TransportManifest_Date.Name = "col_TransportManifest_Date"
        Me.col_TransportManifest_Date.ReadOnly = True
        '
        'col_Customer_Name
        '
        Me.col_Customer_Name.DataPropertyName = "Customer_Name"
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Customer_Name.DefaultCellStyle = DataGridViewCellStyle14
        Me.col_Customer_Name.HeaderText = "ลูกค้า/เจ้าของงาน"
        Me.col_Customer_Name.Name = "col_Customer_Name"
        Me.col_Customer_Name.ReadOnly = True
        Me.col_Customer_Name.Width = 120
        '
        'tbpSO
        '
        Me.tbpSO.Controls.Add(Me.btnShowPOD_Pending)
        Me.tbpSO.Controls.Add(Me.grdItem_ToLoad)
        Me.tbpSO.Location = New System.Drawing.Point(4, 22)
        Me.tbpSO.Name = "tbpSO"
        Me.tbpSO.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpSO.Size = New System.Drawing.Size(964, 525)
        Me.tbpSO.TabIndex = 1
        Me.tbpSO.Text = "รายการบิลที่ยังไม่บันทึกผล"
        Me.tbpSO.UseVisualStyleBackColor = True
        '
        'btnShowPOD_Pending
        '
        Me.btnShowPOD_Pending.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnShowPOD_Pending.Image = My.Resources.Resources.ค้นหา
        Me.btnShowPOD_Pending.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnShowPOD_Pending.Location = New System.Drawing.Point(6, 481)
        Me.btnShowPOD_Pending.Name = "btnShowPOD_Pending"
        Me.btnShowPOD_Pending.Size = New System.Drawing.Size(182, 41)
        Me.btnShowPOD_Pending.TabIndex = 312
        Me.btnShowPOD_Pending.Text = "แสดงบิลที่ยังไม่บันทึกผล"
        Me.btnShowPOD_Pending.UseVisualStyleBackColor = True
        '
        'grdItem_ToLoad
        '
        Me.grdItem_ToLoad.AllowUserToAddRows = False
        Me.grdItem_ToLoad.AllowUserToDeleteRows = False
        Me.grdItem_ToLoad.AllowUserToOrderColumns = True
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdItem_ToLoad.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle15
        Me.grdItem_ToLoad.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdItem_ToLoad.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.grdItem_ToLoad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdItem_ToLoad.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn24, Me.col_SO_No, Me.col_SODocumentType, Me.col_SO_Date, Me.col_Expected_Delivery_Date, Me.col_Time_ExpectedDocPickup, Me.col_Time_ExpectedDeliveryToDestination_Remark, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.col_Status_Manifest, Me.col_Qty, Me.col_Weight, Me.col_Volume, Me.col_DistributionCenter, Me.col_Postcode, Me.col_Route, Me.col_SubRoute, Me.col_Invoice_No, Me.col_Reference_No, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn29, Me.col_Add_by})
        Me.grdItem_ToLoad.Location = New System.Drawing.Point(3, 3)
        Me.grdItem_ToLoad.Name = "grdItem_ToLoad"
        Me.grdItem_ToLoad.RowHeadersWidth = 25
        Me.grdItem_ToLoad.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdItem_ToLoad.Size = New System.Drawing.Size(958, 472)
        Me.grdItem_ToLoad.TabIndex = 16
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "SalesOrder_Index"
        Me.DataGridViewTextBoxColumn24.HeaderText = "รหัสระบบ "
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 110
        '
        'col_SO_No
        '
        Me.col_SO_No.DataPropertyName = "SalesOrder_No"
        Me.col_SO_No.HeaderText = "เลขที่บิล"
        Me.col_SO_No.Name = "col_SO_No"
        Me.col_SO_No.ReadOnly = True
        '
        'col_SODocumentType
        '
        Me.col_SODocumentType.DataPropertyName = "DocumentType"
        Me.col_SODocumentType.HeaderText = "ประเภทเอกสาร"
        Me.col_SODocumentType.Name = "col_SODocumentType"
        Me.col_SODocumentType.ReadOnly = True
        Me.col_SODocumentType.Width = 110
        '
        'col_SO_Date
        '
        Me.col_SO_Date.DataPropertyName = "SalesOrder_Date"
        Me.col_SO_Date.HeaderText = "วันที่บิล"
        Me.col_SO_Date.Name = "col_SO_Date"
        Me.col_SO_Date.ReadOnly = True
        Me.col_SO_Date.Width = 95
        '
        'col_Expected_Delivery_Date
        '
        Me.col_Expected_Delivery_Date.DataPropertyName = "Expected_Delivery_Date"
        Me.col_Expected_Delivery_Date.HeaderText = "กำหนดส่ง"
        Me.col_Expected_Delivery_Date.Mask = ""
        Me.col_Expected_Delivery_Date.Name = "col_Expected_Delivery_Date"
        Me.col_Expected_Delivery_Date.PromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.col_Expected_Delivery_Date.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Expected_Delivery_Date.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_Expected_Delivery_Date.ValidatingType = GetType(String)
        Me.col_Expected_Delivery_Date.Width = 150
        '
        'col_Time_ExpectedDocPickup
        '
        Me.col_Time_ExpectedDocPickup.DataPropertyName = "Time_ExpectedDocPickup"
        Me.col_Time_ExpectedDocPickup.HeaderText = "วันที่รับเอกสาร"
        Me.col_Time_ExpectedDocPickup.Mask = ""
        Me.col_Time_ExpectedDocPickup.Name = "col_Time_ExpectedDocPickup"
        Me.col_Time_ExpectedDocPickup.PromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.col_Time_ExpectedDocPickup.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Time_ExpectedDocPickup.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_Time_ExpectedDocPickup.ValidatingType = GetType(String)
        Me.col_Time_ExpectedDocPickup.Width = 150
        '
        'col_Time_ExpectedDeliveryToDestination_Remark
        '
        Me.col_Time_ExpectedDeliveryToDestination_Remark.DataPropertyName = "Time_ExpectedDeliveryToDestination_Remark"
        Me.col_Time_ExpectedDeliveryToDestination_Remark.HeaderText = "หมายเหตุกำหนดส่ง"
        Me.col_Time_ExpectedDeliveryToDestination_Remark.Name = "col_Time_ExpectedDeliveryToDestination_Remark"
        Me.col_Time_ExpectedDeliveryToDestination_Remark.Visible = False
        Me.col_Time_ExpectedDeliveryToDestination_Remark.Width = 120
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Company_Name"
        Me.DataGridViewTextBoxColumn26.HeaderText = "ผู้รับ/ร้านค้า"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Shipping_Location_Name"
        Me.DataGridViewTextBoxColumn27.HeaderText = "ปลายทาง"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Status_So"
        Me.DataGridViewTextBoxColumn28.HeaderText = "สถานะบิล"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'col_Status_Manifest
        '
        Me.col_Status_Manifest.DataPropertyName = "Status_Manifest_Desc"
        Me.col_Status_Manifest.HeaderText = "สถานะขนส่ง"
        Me.col_Status_Manifest.Name = "col_Status_Manifest"
        '
        'col_Qty
        '
        Me.col_Qty.DataPropertyName = "Qty"
        Me.col_Qty.HeaderText = "จน.ชิ้น"
        Me.col_Qty.Name = "col_Qty"
        Me.col_Qty.ReadOnly = True
        Me.col_Qty.Width = 70
        '
        'col_Weight
        '
        Me.col_Weight.DataPropertyName = "Weight"
        Me.col_Weight.HeaderText = "น้ำหนัก"
        Me.col_Weight.Name = "col_Weight"
        Me.col_Weight.ReadOnly = True
        Me.col_Weight.Width = 50
        '
        'col_Volume
        '
        Me.col_Volume.DataPropertyName = "Volume"
        Me.col_Volume.HeaderText = "ปริมาตร"
        Me.col_Volume.Name = "col_Volume"
        Me.col_Volume.ReadOnly = True
        Me.col_Volume.Width = 50
        '
        'col_DistributionCenter
        '
        Me.col_DistributionCenter.DataPropertyName = "DistributionCenter"
        Me.col_DistributionCenter.HeaderText = "ศูนย์กระจาย"
        Me.col_DistributionCenter.Name = "col_DistributionCenter"
        Me.col_DistributionCenter.ReadOnly = True
        '
        'col_Postcode
        '
        Me.col_Postcode.DataPropertyName = "Postcode"
        Me.col_Postcode.HeaderText = "รหัสไปรษณีย์"
        Me.col_Postcode.Name = "col_Postcode"
        Me.col_Postcode.ReadOnly = True
        '
        'col_Route
        '
        Me.col_Route.DataPropertyName = "Route"
        Me.col_Route.HeaderText = "เส้นทางหลัก"
        Me.col_Route.Name = "col_Route"
        Me.col_Route.ReadOnly = True
        '
        'col_SubRoute
        '
        Me.col_SubRoute.DataPropertyName = "SubRoute"
        Me.col_SubRoute.HeaderText = "เส้นทางย่อย"
        Me.col_SubRoute.Name = "col_SubRoute"
        Me.col_SubRoute.ReadOnly = True
        '
        'col_Invoice_No
        '
        Me.col_Invoice_No.DataPropertyName = "str1"
        Me.col_Invoice_No.HeaderText = "Invoice"
        Me.col_Invoice_No.Name = "col_Invoice_No"
        Me.col_Invoice_No.ReadOnly = True
        Me.col_Invoice_No.Width = 80
        '
        'col_Reference_No
        '
        Me.col_Reference_No.HeaderText = "เอกสารอ้างอิง"
        Me.col_Reference_No.Name = "col_Reference_No"
        Me.col_Reference_No.ReadOnly = True
        Me.col_Reference_No.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Customer_Name"
        Me.DataGridViewTextBoxColumn25.HeaderText = "ลูกค้า/เจ้าของงาน"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Width = 120
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "Remark"
        Me.DataGridViewTextBoxColumn29.HeaderText = "หมายเหตุ"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 70
        '
        'col_Add_by
        '
        Me.col_Add_by.DataPropertyName = "Add_by"
        Me.col_Add_by.HeaderText = "ผู้ออกเอกสาร"
        Me.col_Add_by.Name = "col_Add_by"
        Me.col_Add_by.ReadOnly = True
        Me.col_Add_by.Width = 150
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dtpTime_DocReturnedToOwner)
        Me.GroupBox1.Controls.Add(Me.dtpTime_DocConfirmedByOwner)
        Me.GroupBox1.Controls.Add(Me.lblTime_DocReturnedToOwner)
        Me.GroupBox1.Controls.Add(Me.lblTime_DocReturnedToDC)
        Me.GroupBox1.Controls.Add(Me.dtpTime_DocReturnedToDC)
        Me.GroupBox1.Controls.Add(Me.lblTime_DocConfirmedByOwner)
        Me.GroupBox1.Location = New System.Drawing.Point(534, 560)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(237, 38)
        Me.GroupBox1.TabIndex = 316
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ซ่อน"
        Me.GroupBox1.Visible = False
        '
        'dtpTime_DocReturnedToOwner
        '
        Me.dtpTime_DocReturnedToOwner.Checked = False
        Me.dtpTime_DocReturnedToOwner.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpTime_DocReturnedToOwner.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTime_DocReturnedToOwner.Location = New System.Drawing.Point(101, 19)
        Me.dtpTime_DocReturnedToOwner.Name = "dtpTime_DocReturnedToOwner"
        Me.dtpTime_DocReturnedToOwner.ShowCheckBox = True
        Me.dtpTime_DocReturnedToOwner.Size = New System.Drawing.Size(191, 20)
        Me.dtpTime_DocReturnedToOwner.TabIndex = 4
        '
        'dtpTime_DocConfirmedByOwner
        '
        Me.dtpTime_DocConfirmedByOwner.Checked = False
        Me.dtpTime_DocConfirmedByOwner.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpTime_DocConfirmedByOwner.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTime_DocConfirmedByOwner.Location = New System.Drawing.Point(101, 98)
        Me.dtpTime_DocConfirmedByOwner.Name = "dtpTime_DocConfirmedByOwner"
        Me.dtpTime_DocConfirmedByOwner.ShowCheckBox = True
        Me.dtpTime_DocConfirmedByOwner.Size = New System.Drawing.Size(191, 20)
        Me.dtpTime_DocConfirmedByOwner.TabIndex = 315
        '
        'lblTime_DocReturnedToOwner
        '
        Me.lblTime_DocReturnedToOwner.AutoSize = True
        Me.lblTime_DocReturnedToOwner.Location = New System.Drawing.Point(-21, 25)
        Me.lblTime_DocReturnedToOwner.Name = "lblTime_DocReturnedToOwner"
        Me.lblTime_DocReturnedToOwner.Size = New System.Drawing.Size(116, 13)
        Me.lblTime_DocReturnedToOwner.TabIndex = 101
        Me.lblTime_DocReturnedToOwner.Text = "วันที่/เวลาคืนบิลเจ้าของ"
        '
        'lblTime_DocReturnedToDC
        '
        Me.lblTime_DocReturnedToDC.AutoSize = True
        Me.lblTime_DocReturnedToDC.Location = New System.Drawing.Point(-11, 75)
        Me.lblTime_DocReturnedToDC.Name = "lblTime_DocReturnedToDC"
        Me.lblTime_DocReturnedToDC.Size = New System.Drawing.Size(106, 13)
        Me.lblTime_DocReturnedToDC.TabIndex = 97
        Me.lblTime_DocReturnedToDC.Text = "วันที่/เวลาคืนบิลศูนย์"
        '
        'dtpTime_DocReturnedToDC
        '
        Me.dtpTime_DocReturnedToDC.Checked = False
        Me.dtpTime_DocReturnedToDC.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpTime_DocReturnedToDC.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTime_DocReturnedToDC.Location = New System.Drawing.Point(101, 71)
        Me.dtpTime_DocReturnedToDC.Name = "dtpTime_DocReturnedToDC"
        Me.dtpTime_DocReturnedToDC.ShowCheckBox = True
        Me.dtpTime_DocReturnedToDC.Size = New System.Drawing.Size(191, 20)
        Me.dtpTime_DocReturnedToDC.TabIndex = 2
        '
        'lblTime_DocConfirmedByOwner
        '
        Me.lblTime_DocConfirmedByOwner.AutoSize = True
        Me.lblTime_DocConfirmedByOwner.Location = New System.Drawing.Point(-28, 104)
        Me.lblTime_DocConfirmedByOwner.Name = "lblTime_DocConfirmedByOwner"
        Me.lblTime_DocConfirmedByOwner.Size = New System.Drawing.Size(123, 13)
        Me.lblTime_DocConfirmedByOwner.TabIndex = 313
        Me.lblTime_DocConfirmedByOwner.Text = "เวลาลูกได้รับเอกสารแล้ว"
        Me.lblTime_DocConfirmedByOwner.Visible = False
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnAdd.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(125, 559)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(100, 38)
        Me.btnAdd.TabIndex = 314
        Me.btnAdd.Text = "เพิ่มรายการ"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnEdit.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(227, 560)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(100, 38)
        Me.btnEdit.TabIndex = 315
        Me.btnEdit.Text = "แก้ไข"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "TransportManifest_Index"
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสระบบ "
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 110
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "SalesOrder_Index"
        Me.DataGridViewTextBoxColumn2.HeaderText = "SalesOrder_Index"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 110
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "TransportManifestItem_Index"
        Me.DataGridViewTextBoxColumn3.HeaderText = "TransportManifestItem_Index"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "SalesOrder_No"
        Me.DataGridViewTextBoxColumn4.HeaderText = "เลขที่ใบสั่งขาย"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "TransportManifest_Date"
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn5.HeaderText = "วันที่ส่ง"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Trip_Sequence"
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn6.HeaderText = "รอบ"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 40
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Vehicle_No"
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn7.HeaderText = "ทะเบียนรถ"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 40
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Customer_Shipping"
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn8.HeaderText = "ผู้รับ"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 90
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Shipping_Location_Name"
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn9.HeaderText = "ปลายทาง"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 90
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Time_DeliveryToDestination"
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn10.HeaderText = "เวลาถึง"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 90
        '
        'DataGridViewMaskedEditColumn1
        '
        Me.DataGridViewMaskedEditColumn1.DataPropertyName = "Time_DeliveryToDestination"
        Me.DataGridViewMaskedEditColumn1.HeaderText = "วันที่ถึงจุดหมาย"
        Me.DataGridViewMaskedEditColumn1.Mask = ""
        Me.DataGridViewMaskedEditColumn1.Name = "DataGridViewMaskedEditColumn1"
        Me.DataGridViewMaskedEditColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.DataGridViewMaskedEditColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewMaskedEditColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewMaskedEditColumn1.ValidatingType = GetType(String)
        Me.DataGridViewMaskedEditColumn1.Width = 150
        '
        'DataGridViewMaskedEditColumn2
        '
        Me.DataGridViewMaskedEditColumn2.DataPropertyName = "Time_DocReturnedToDC"
        DataGridViewCellStyle30.Format = "g"
        Me.DataGridViewMaskedEditColumn2.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewMaskedEditColumn2.HeaderText = "วันที่คืนบิลศูนย์"
        Me.DataGridViewMaskedEditColumn2.Mask = ""
        Me.DataGridViewMaskedEditColumn2.Name = "DataGridViewMaskedEditColumn2"
        Me.DataGridViewMaskedEditColumn2.PromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.DataGridViewMaskedEditColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewMaskedEditColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewMaskedEditColumn2.ValidatingType = GetType(String)
        Me.DataGridViewMaskedEditColumn2.Width = 150
        '
        'DataGridViewMaskedEditColumn3
        '
        Me.DataGridViewMaskedEditColumn3.DataPropertyName = "Time_DocReturnedToSource"
        DataGridViewCellStyle1.Format = "g"
        Me.DataGridViewMaskedEditColumn3.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewMaskedEditColumn3.HeaderText = "วันที่คืนบิลต้นทาง"
        Me.DataGridViewMaskedEditColumn3.Mask = ""
        Me.DataGridViewMaskedEditColumn3.Name = "DataGridViewMaskedEditColumn3"
        Me.DataGridViewMaskedEditColumn3.PromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.DataGridViewMaskedEditColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewMaskedEditColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewMaskedEditColumn3.ValidatingType = GetType(String)
        Me.DataGridViewMaskedEditColumn3.Width = 150
        '
        'DataGridViewMaskedEditColumn4
        '
        Me.DataGridViewMaskedEditColumn4.DataPropertyName = "Time_DocConfirmedByOwner"
        DataGridViewCellStyle2.Format = "g"
        Me.DataGridViewMaskedEditColumn4.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewMaskedEditColumn4.HeaderText = "เวลาลูกได้รับเอกสารแล้ว"
        Me.DataGridViewMaskedEditColumn4.Mask = ""
        Me.DataGridViewMaskedEditColumn4.Name = "DataGridViewMaskedEditColumn4"
        Me.DataGridViewMaskedEditColumn4.PromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.DataGridViewMaskedEditColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewMaskedEditColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewMaskedEditColumn4.ValidatingType = GetType(String)
        Me.DataGridViewMaskedEditColumn4.Width = 150
        '
        'DataGridViewMaskedEditColumn5
        '
        Me.DataGridViewMaskedEditColumn5.DataPropertyName = "Time_DocReturnedToOwner"
        DataGridViewCellStyle3.Format = "g"
        Me.DataGridViewMaskedEditColumn5.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewMaskedEditColumn5.HeaderText = "วันที่คืนบิลเจ้าของงาน"
        Me.DataGridViewMaskedEditColumn5.Mask = ""
        Me.DataGridViewMaskedEditColumn5.Name = "DataGridViewMaskedEditColumn5"
        Me.DataGridViewMaskedEditColumn5.PromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.DataGridViewMaskedEditColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewMaskedEditColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewMaskedEditColumn5.ValidatingType = GetType(String)
        Me.DataGridViewMaskedEditColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Time_DocReturnedToDC"
        Me.DataGridViewTextBoxColumn11.HeaderText = "เวลาคืนบิล DC"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 70
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Time_DocReturnedToSource"
        DataGridViewCellStyle4.Format = "G"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn12.HeaderText = "เวลาคืนเอกสารต้นทาง"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 105
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Time_DocReturnedToOwner"
        DataGridViewCellStyle5.Format = "G"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn13.HeaderText = "เวลาเอกสารที่ลูกค้าจริง"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 85
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Time_DocConfirmedByOwner"
        DataGridViewCellStyle6.Format = "G"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn14.HeaderText = "เวลาลูกได้รับเอกสารแล้ว"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 120
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Mile_AtDestination"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn15.HeaderText = "ไมล์ปลายทาง"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 105
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Weight_Shipped"
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn16.HeaderText = "นน. บิล"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 70
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Volume_Shipped"
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn17.HeaderText = "ปริมาตรบิล"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 85
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Qty_Shipped"
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn18.HeaderText = "จน.ตามบิล"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 85
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Comment_ManifestItem"
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn19.HeaderText = "หมายเหตุ"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 120
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Status"
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn20.HeaderText = "สถานะบิล"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 80
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "SalesOrder_Date"
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn21.HeaderText = "วันที่บิล"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 75
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "TransportManifest_No"
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn22.HeaderText = "เลขที่ใบคุมรถ"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 110
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Customer_Name"
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn23.HeaderText = "ลูกค้า/เจ้าของงาน"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Width = 120
        '
        'DataGridViewMaskedEditColumn6
        '
        Me.DataGridViewMaskedEditColumn6.DataPropertyName = "Expected_Delivery_Date"
        Me.DataGridViewMaskedEditColumn6.HeaderText = "กำหนดส่ง"
        Me.DataGridViewMaskedEditColumn6.Mask = ""
        Me.DataGridViewMaskedEditColumn6.Name = "DataGridViewMaskedEditColumn6"
        Me.DataGridViewMaskedEditColumn6.PromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.DataGridViewMaskedEditColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewMaskedEditColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewMaskedEditColumn6.ValidatingType = GetType(String)
        Me.DataGridViewMaskedEditColumn6.Width = 150
        '
        'DataGridViewMaskedEditColumn7
        '
        Me.DataGridViewMaskedEditColumn7.DataPropertyName = "Time_ExpectedDocPickup"
        Me.DataGridViewMaskedEditColumn7.HeaderText = "วันที่รับเอกสาร"
        Me.DataGridViewMaskedEditColumn7.Mask = ""
        Me.DataGridViewMaskedEditColumn7.Name = "DataGridViewMaskedEditColumn7"
        Me.DataGridViewMaskedEditColumn7.PromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.DataGridViewMaskedEditColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewMaskedEditColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewMaskedEditColumn7.ValidatingType = GetType(String)
        Me.DataGridViewMaskedEditColumn7.Width = 150
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "Weight"
        Me.DataGridViewTextBoxColumn30.HeaderText = "น้ำหนัก"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Width = 50
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "Volume"
        Me.DataGridViewTextBoxColumn31.HeaderText = "ปริมาตร"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Width = 50
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "DistributionCenter"
        Me.DataGridViewTextBoxColumn32.HeaderText = "ศูนย์กระจาย"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "Postcode"
        Me.DataGridViewTextBoxColumn33.HeaderText = "รหัสไปรษณีย์"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "Route"
        Me.DataGridViewTextBoxColumn34.HeaderText = "เส้นทางหลัก"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "SubRoute"
        Me.DataGridViewTextBoxColumn35.HeaderText = "เส้นทางย่อย"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "str1"
        Me.DataGridViewTextBoxColumn36.HeaderText = "Invoice"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Width = 80
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "เอกสารอ้างอิง"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Visible = False
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "Customer_Name"
        Me.DataGridViewTextBoxColumn38.HeaderText = "ลูกค้า/เจ้าของงาน"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Width = 120
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "Remark"
        Me.DataGridViewTextBoxColumn39.HeaderText = "หมายเหตุ"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "Add_by"
        Me.DataGridViewTextBoxColumn40.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Width = 150
        '
        'DataGridViewCalendarColumn1
        '
        Me.DataGridViewCalendarColumn1.DataPropertyName = "Time_DeliveryToDestination"
        DataGridViewCellStyle39.NullValue = "11/11/9999 00:00:00"
        Me.DataGridViewCalendarColumn1.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewCalendarColumn1.HeaderText = "เวลาถึง"
        Me.DataGridViewCalendarColumn1.Name = "DataGridViewCalendarColumn1"
        Me.DataGridViewCalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCalendarColumn1.Width = 150
        '
        'DataGridViewCalendarColumn2
        '
        Me.DataGridViewCalendarColumn2.DataPropertyName = "Time_DocReturnedToDC"
        Me.DataGridViewCalendarColumn2.HeaderText = "เวลาคืนบิล DC"
        Me.DataGridViewCalendarColumn2.Name = "DataGridViewCalendarColumn2"
        Me.DataGridViewCalendarColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCalendarColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCalendarColumn2.Width = 150
        '
        'DataGridViewCalendarColumn3
        '
        Me.DataGridViewCalendarColumn3.DataPropertyName = "Time_DocReturnedToSource"
        DataGridViewCellStyle40.Format = "G"
        Me.DataGridViewCalendarColumn3.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewCalendarColumn3.HeaderText = "เวลาคืนเอกสารต้นทาง"
        Me.DataGridViewCalendarColumn3.Name = "DataGridViewCalendarColumn3"
        Me.DataGridViewCalendarColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCalendarColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCalendarColumn3.Width = 150
        '
        'DataGridViewCalendarColumn4
        '
        Me.DataGridViewCalendarColumn4.DataPropertyName = "Time_DocReturnedToOwner"
        DataGridViewCellStyle41.Format = "G"
        Me.DataGridViewCalendarColumn4.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewCalendarColumn4.HeaderText = "เวลาเอกสารที่ลูกค้าจริง"
        Me.DataGridViewCalendarColumn4.Name = "DataGridViewCalendarColumn4"
        Me.DataGridViewCalendarColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCalendarColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCalendarColumn4.Width = 150
        '
        'DataGridViewCalendarColumn5
        '
        Me.DataGridViewCalendarColumn5.DataPropertyName = "Time_DocConfirmedByOwner"
        DataGridViewCellStyle42.Format = "G"
        Me.DataGridViewCalendarColumn5.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewCalendarColumn5.HeaderText = "เวลาลูกได้รับเอกสารแล้ว"
        Me.DataGridViewCalendarColumn5.Name = "DataGridViewCalendarColumn5"
        Me.DataGridViewCalendarColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCalendarColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCalendarColumn5.Width = 150
        '
        'frmTransportSO_POD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(980, 609)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.KeyPreview = True
        Me.Name = "frmTransportSO_POD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "บันทึกข้อมูลผลการจัดส่ง"
        Me.TabControl1.ResumeLayout(False)
        Me.tbpPOD.ResumeLayout(False)
        Me.pnlTransportManifest.ResumeLayout(False)
        Me.pnlTransportManifest.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.grdSoView_Check, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpSO.ResumeLayout(False)
        CType(Me.grdItem_ToLoad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
