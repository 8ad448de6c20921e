<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransportPOD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTransportPOD))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCalendarColumn1 = New WMS_STD_OUTB_Transport.DataGridViewCalendarColumn()
        Me.DataGridViewCalendarColumn2 = New WMS_STD_OUTB_Transport.DataGridViewCalendarColumn()
        Me.DataGridViewCalendarColumn3 = New WMS_STD_OUTB_Transport.DataGridViewCalendarColumn()
        Me.DataGridViewCalendarColumn4 = New WMS_STD_OUTB_Transport.DataGridViewCalendarColumn()
        Me.DataGridViewCalendarColumn5 = New WMS_STD_OUTB_Transport.DataGridViewCalendarColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tbpPOD = New System.Windows.Forms.TabPage()
        Me.btnConfrim = New System.Windows.Forms.Button()
        Me.btnProblam = New System.Windows.Forms.Button()
        Me.chkProblam = New System.Windows.Forms.CheckBox()
        Me.mskTime_DocReturnedToOwner = New System.Windows.Forms.MaskedTextBox()
        Me.lblTime_DocReturnedToOwner = New System.Windows.Forms.Label()
        Me.mskTime_DocReturnedToSource = New System.Windows.Forms.MaskedTextBox()
        Me.lblTime_DocReturnedToSource = New System.Windows.Forms.Label()
        Me.mskTime_DocReturnedToDC = New System.Windows.Forms.MaskedTextBox()
        Me.lblTime_DocReturnedToDC = New System.Windows.Forms.Label()
        Me.mskTime_DeliveryToDestination = New System.Windows.Forms.MaskedTextBox()
        Me.lblTime_DeliveryToDestination = New System.Windows.Forms.Label()
        Me.cboStatusManifest = New System.Windows.Forms.ComboBox()
        Me.lblSOTransportStatus = New System.Windows.Forms.Label()
        Me.lblSalesOrder = New System.Windows.Forms.Label()
        Me.txtSaleOrder_NoSeach = New System.Windows.Forms.TextBox()
        Me.grdSoView_Check = New System.Windows.Forms.DataGridView()
        Me.col_SalesOreder_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_System_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SalesOrder_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TransportManifestItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TransportManifest_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SalesOrder_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Trip_Sequence = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Vehicle_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CustomerShipping_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CustomerShippingLocation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cboSalesOrder_Status = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.col_Time_DeliveryToDestination = New WMS_STD_Master.DataGridViewMaskedEditColumn()
        Me.col_Time_DocReturnedToDC = New WMS_STD_Master.DataGridViewMaskedEditColumn()
        Me.col_Time_DocReturnedToSource = New WMS_STD_Master.DataGridViewMaskedEditColumn()
        Me.col_Time_DocConfirmedByOwner = New WMS_STD_Master.DataGridViewMaskedEditColumn()
        Me.col_Time_DocReturnedToOwner = New WMS_STD_Master.DataGridViewMaskedEditColumn()
        Me.col_Mile_AtDestination = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Weight_Shipped = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Volume_Shipped = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Qty_Shipped = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_chkResult = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.btnDetail = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.col_Remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TransportManifestNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TransportManifest_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbpSO = New System.Windows.Forms.TabPage()
        Me.grdItem_ToLoad = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SO_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SODocumentType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SO_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Expected_Delivery_Date = New WMS_STD_OUTB_Transport.DataGridViewCalendarColumn()
        Me.col_Time_ExpectedDocPickup = New WMS_STD_OUTB_Transport.DataGridViewCalendarColumn()
        Me.col_Time_ExpectedDeliveryToDestination_Remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Status_Manifest = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DistributionCenter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Postcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Route = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SubRoute = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Invoice_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Reference_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Add_by = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mskTime_DocConfirmedByOwner = New System.Windows.Forms.MaskedTextBox()
        Me.lblTime_DocConfirmedByOwner = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.tbpPOD.SuspendLayout()
        CType(Me.grdSoView_Check, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpSO.SuspendLayout()
        CType(Me.grdItem_ToLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(5, 560)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 310
        Me.btnSave.Text = "บันทึก/แก้ไข"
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
        Me.btnDelete.Location = New System.Drawing.Point(118, 560)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(107, 38)
        Me.btnDelete.TabIndex = 313
        Me.btnDelete.Text = "       ลบรายการ"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "TransportManifest_Index"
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
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "TransportManifest_Date"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn5.HeaderText = "วันที่ส่ง"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Trip_Sequence"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn6.HeaderText = "รอบ"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 40
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Vehicle_No"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn7.HeaderText = "ทะเบียนรถ"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Customer_Shipping"
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn8.HeaderText = "ผู้รับ"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 90
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Shipping_Location_Name"
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn9.HeaderText = "ปลายทาง"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewCalendarColumn1
        '
        Me.DataGridViewCalendarColumn1.DataPropertyName = "Time_DeliveryToDestination"
        DataGridViewCellStyle24.NullValue = "11/11/9999 00:00:00"
        Me.DataGridViewCalendarColumn1.DefaultCellStyle = DataGridViewCellStyle24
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
        DataGridViewCellStyle25.Format = "G"
        Me.DataGridViewCalendarColumn3.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewCalendarColumn3.HeaderText = "เวลาคืนเอกสารต้นทาง"
        Me.DataGridViewCalendarColumn3.Name = "DataGridViewCalendarColumn3"
        Me.DataGridViewCalendarColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCalendarColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCalendarColumn3.Width = 150
        '
        'DataGridViewCalendarColumn4
        '
        Me.DataGridViewCalendarColumn4.DataPropertyName = "Time_DocReturnedToOwner"
        DataGridViewCellStyle32.Format = "G"
        Me.DataGridViewCalendarColumn4.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewCalendarColumn4.HeaderText = "เวลาเอกสารที่ลูกค้าจริง"
        Me.DataGridViewCalendarColumn4.Name = "DataGridViewCalendarColumn4"
        Me.DataGridViewCalendarColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCalendarColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCalendarColumn4.Width = 150
        '
        'DataGridViewCalendarColumn5
        '
        Me.DataGridViewCalendarColumn5.DataPropertyName = "Time_DocConfirmedByOwner"
        DataGridViewCellStyle33.Format = "G"
        Me.DataGridViewCalendarColumn5.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewCalendarColumn5.HeaderText = "เวลาลูกได้รับเอกสารแล้ว"
        Me.DataGridViewCalendarColumn5.Name = "DataGridViewCalendarColumn5"
        Me.DataGridViewCalendarColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCalendarColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCalendarColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Time_DeliveryToDestination"
        Me.DataGridViewTextBoxColumn10.HeaderText = "เวลาถึง"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 90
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
        DataGridViewCellStyle2.Format = "G"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn12.HeaderText = "เวลาคืนเอกสารต้นทาง"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 105
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Time_DocReturnedToOwner"
        DataGridViewCellStyle3.Format = "G"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn13.HeaderText = "เวลาเอกสารที่ลูกค้าจริง"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 85
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Time_DocConfirmedByOwner"
        DataGridViewCellStyle4.Format = "G"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn14.HeaderText = "เวลาลูกได้รับเอกสารแล้ว"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 120
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Mile_AtDestination"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn15.HeaderText = "ไมล์ปลายทาง"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 105
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Weight_Shipped"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn16.HeaderText = "นน. บิล"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 70
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Volume_Shipped"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn17.HeaderText = "ปริมาตรบิล"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 85
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Qty_Shipped"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn18.HeaderText = "จน.ตามบิล"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 85
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Comment_ManifestItem"
        Me.DataGridViewTextBoxColumn19.HeaderText = "หมายเหตุ"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 120
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Status"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn20.HeaderText = "สถานะบิล"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 80
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "SalesOrder_Date"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn21.HeaderText = "วันที่บิล"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Width = 75
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "TransportManifest_No"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn22.HeaderText = "เลขที่ใบคุมรถ"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Customer_Name"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn23.HeaderText = "ลูกค้า/เจ้าของงาน"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Width = 120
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
        Me.tbpPOD.Controls.Add(Me.btnConfrim)
        Me.tbpPOD.Controls.Add(Me.btnProblam)
        Me.tbpPOD.Controls.Add(Me.chkProblam)
        Me.tbpPOD.Controls.Add(Me.mskTime_DocReturnedToOwner)
        Me.tbpPOD.Controls.Add(Me.lblTime_DocReturnedToOwner)
        Me.tbpPOD.Controls.Add(Me.mskTime_DocReturnedToSource)
        Me.tbpPOD.Controls.Add(Me.lblTime_DocReturnedToSource)
        Me.tbpPOD.Controls.Add(Me.mskTime_DocReturnedToDC)
        Me.tbpPOD.Controls.Add(Me.lblTime_DocReturnedToDC)
        Me.tbpPOD.Controls.Add(Me.mskTime_DeliveryToDestination)
        Me.tbpPOD.Controls.Add(Me.lblTime_DeliveryToDestination)
        Me.tbpPOD.Controls.Add(Me.cboStatusManifest)
        Me.tbpPOD.Controls.Add(Me.lblSOTransportStatus)
        Me.tbpPOD.Controls.Add(Me.lblSalesOrder)
        Me.tbpPOD.Controls.Add(Me.txtSaleOrder_NoSeach)
        Me.tbpPOD.Controls.Add(Me.grdSoView_Check)
        Me.tbpPOD.Location = New System.Drawing.Point(4, 22)
        Me.tbpPOD.Name = "tbpPOD"
        Me.tbpPOD.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpPOD.Size = New System.Drawing.Size(964, 525)
        Me.tbpPOD.TabIndex = 0
        Me.tbpPOD.Text = "บันทึกผลบิล"
        Me.tbpPOD.UseVisualStyleBackColor = True
        '
        'btnConfrim
        '
        Me.btnConfrim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnConfrim.Image = My.Resources.Resources.เลือกรายการ
        Me.btnConfrim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfrim.Location = New System.Drawing.Point(718, 6)
        Me.btnConfrim.Name = "btnConfrim"
        Me.btnConfrim.Size = New System.Drawing.Size(100, 38)
        Me.btnConfrim.TabIndex = 9
        Me.btnConfrim.Text = "ตกลง"
        Me.btnConfrim.UseVisualStyleBackColor = True
        '
        'btnProblam
        '
        Me.btnProblam.Location = New System.Drawing.Point(900, 14)
        Me.btnProblam.Name = "btnProblam"
        Me.btnProblam.Size = New System.Drawing.Size(53, 29)
        Me.btnProblam.TabIndex = 8
        Me.btnProblam.Text = "ระบุ ..."
        Me.btnProblam.UseVisualStyleBackColor = True
        '
        'chkProblam
        '
        Me.chkProblam.AutoSize = True
        Me.chkProblam.Location = New System.Drawing.Point(840, 22)
        Me.chkProblam.Name = "chkProblam"
        Me.chkProblam.Size = New System.Drawing.Size(54, 17)
        Me.chkProblam.TabIndex = 7
        Me.chkProblam.Text = "ปัญหา"
        Me.chkProblam.UseVisualStyleBackColor = True
        '
        'mskTime_DocReturnedToOwner
        '
        Me.mskTime_DocReturnedToOwner.Location = New System.Drawing.Point(477, 23)
        Me.mskTime_DocReturnedToOwner.Mask = "00/00/0000 90:00"
        Me.mskTime_DocReturnedToOwner.Name = "mskTime_DocReturnedToOwner"
        Me.mskTime_DocReturnedToOwner.Size = New System.Drawing.Size(103, 20)
        Me.mskTime_DocReturnedToOwner.TabIndex = 6
        Me.mskTime_DocReturnedToOwner.ValidatingType = GetType(Date)
        '
        'lblTime_DocReturnedToOwner
        '
        Me.lblTime_DocReturnedToOwner.AutoSize = True
        Me.lblTime_DocReturnedToOwner.Location = New System.Drawing.Point(474, 7)
        Me.lblTime_DocReturnedToOwner.Name = "lblTime_DocReturnedToOwner"
        Me.lblTime_DocReturnedToOwner.Size = New System.Drawing.Size(116, 13)
        Me.lblTime_DocReturnedToOwner.TabIndex = 101
        Me.lblTime_DocReturnedToOwner.Text = "วันที่/เวลาคืนบิลเจ้าของ"
        '
        'mskTime_DocReturnedToSource
        '
        Me.mskTime_DocReturnedToSource.Location = New System.Drawing.Point(352, 23)
        Me.mskTime_DocReturnedToSource.Mask = "00/00/0000 90:00"
        Me.mskTime_DocReturnedToSource.Name = "mskTime_DocReturnedToSource"
        Me.mskTime_DocReturnedToSource.Size = New System.Drawing.Size(103, 20)
        Me.mskTime_DocReturnedToSource.TabIndex = 4
        Me.mskTime_DocReturnedToSource.ValidatingType = GetType(Date)
        '
        'lblTime_DocReturnedToSource
        '
        Me.lblTime_DocReturnedToSource.AutoSize = True
        Me.lblTime_DocReturnedToSource.Location = New System.Drawing.Point(349, 7)
        Me.lblTime_DocReturnedToSource.Name = "lblTime_DocReturnedToSource"
        Me.lblTime_DocReturnedToSource.Size = New System.Drawing.Size(115, 13)
        Me.lblTime_DocReturnedToSource.TabIndex = 99
        Me.lblTime_DocReturnedToSource.Text = "วันที่/เวลาคืนบิลต้นทาง"
        '
        'mskTime_DocReturnedToDC
        '
        Me.mskTime_DocReturnedToDC.Location = New System.Drawing.Point(237, 23)
        Me.mskTime_DocReturnedToDC.Mask = "00/00/0000 90:00"
        Me.mskTime_DocReturnedToDC.Name = "mskTime_DocReturnedToDC"
        Me.mskTime_DocReturnedToDC.Size = New System.Drawing.Size(103, 20)
        Me.mskTime_DocReturnedToDC.TabIndex = 3
        Me.mskTime_DocReturnedToDC.ValidatingType = GetType(Date)
        '
        'lblTime_DocReturnedToDC
        '
        Me.lblTime_DocReturnedToDC.AutoSize = True
        Me.lblTime_DocReturnedToDC.Location = New System.Drawing.Point(234, 7)
        Me.lblTime_DocReturnedToDC.Name = "lblTime_DocReturnedToDC"
        Me.lblTime_DocReturnedToDC.Size = New System.Drawing.Size(106, 13)
        Me.lblTime_DocReturnedToDC.TabIndex = 97
        Me.lblTime_DocReturnedToDC.Text = "วันที่/เวลาคืนบิลศูนย์"
        '
        'mskTime_DeliveryToDestination
        '
        Me.mskTime_DeliveryToDestination.Location = New System.Drawing.Point(119, 23)
        Me.mskTime_DeliveryToDestination.Mask = "00/00/0000 90:00"
        Me.mskTime_DeliveryToDestination.Name = "mskTime_DeliveryToDestination"
        Me.mskTime_DeliveryToDestination.Size = New System.Drawing.Size(103, 20)
        Me.mskTime_DeliveryToDestination.TabIndex = 2
        Me.mskTime_DeliveryToDestination.ValidatingType = GetType(Date)
        '
        'lblTime_DeliveryToDestination
        '
        Me.lblTime_DeliveryToDestination.AutoSize = True
        Me.lblTime_DeliveryToDestination.Location = New System.Drawing.Point(116, 7)
        Me.lblTime_DeliveryToDestination.Name = "lblTime_DeliveryToDestination"
        Me.lblTime_DeliveryToDestination.Size = New System.Drawing.Size(106, 13)
        Me.lblTime_DeliveryToDestination.TabIndex = 95
        Me.lblTime_DeliveryToDestination.Text = "วันที่/เวลาถึงจุดหมาย"
        '
        'cboStatusManifest
        '
        Me.cboStatusManifest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatusManifest.FormattingEnabled = True
        Me.cboStatusManifest.Location = New System.Drawing.Point(595, 22)
        Me.cboStatusManifest.Name = "cboStatusManifest"
        Me.cboStatusManifest.Size = New System.Drawing.Size(117, 21)
        Me.cboStatusManifest.TabIndex = 1
        '
        'lblSOTransportStatus
        '
        Me.lblSOTransportStatus.AutoSize = True
        Me.lblSOTransportStatus.Location = New System.Drawing.Point(592, 7)
        Me.lblSOTransportStatus.Name = "lblSOTransportStatus"
        Me.lblSOTransportStatus.Size = New System.Drawing.Size(51, 13)
        Me.lblSOTransportStatus.TabIndex = 93
        Me.lblSOTransportStatus.Text = "สถานะบิล"
        '
        'lblSalesOrder
        '
        Me.lblSalesOrder.AutoSize = True
        Me.lblSalesOrder.Location = New System.Drawing.Point(7, 6)
        Me.lblSalesOrder.Name = "lblSalesOrder"
        Me.lblSalesOrder.Size = New System.Drawing.Size(91, 13)
        Me.lblSalesOrder.TabIndex = 91
        Me.lblSalesOrder.Text = "เลขที่บิล/ใบสั่งขาย"
        '
        'txtSaleOrder_NoSeach
        '
        Me.txtSaleOrder_NoSeach.AcceptsTab = True
        Me.txtSaleOrder_NoSeach.Location = New System.Drawing.Point(10, 22)
        Me.txtSaleOrder_NoSeach.Name = "txtSaleOrder_NoSeach"
        Me.txtSaleOrder_NoSeach.Size = New System.Drawing.Size(103, 20)
        Me.txtSaleOrder_NoSeach.TabIndex = 0
        '
        'grdSoView_Check
        '
        Me.grdSoView_Check.AllowUserToAddRows = False
        Me.grdSoView_Check.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdSoView_Check.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.grdSoView_Check.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSoView_Check.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_SalesOreder_No, Me.col_System_Index, Me.col_SalesOrder_Index, Me.col_TransportManifestItem_Index, Me.col_TransportManifest_Index, Me.col_SalesOrder_Date, Me.col_Trip_Sequence, Me.col_Vehicle_No, Me.col_CustomerShipping_Name, Me.col_CustomerShippingLocation, Me.cboSalesOrder_Status, Me.col_Time_DeliveryToDestination, Me.col_Time_DocReturnedToDC, Me.col_Time_DocReturnedToSource, Me.col_Time_DocConfirmedByOwner, Me.col_Time_DocReturnedToOwner, Me.col_Mile_AtDestination, Me.col_Weight_Shipped, Me.col_Volume_Shipped, Me.col_Qty_Shipped, Me.col_chkResult, Me.btnDetail, Me.col_Remark, Me.col_Status, Me.col_TransportManifestNo, Me.col_TransportManifest_Date, Me.col_Customer_Name})
        Me.grdSoView_Check.Location = New System.Drawing.Point(3, 55)
        Me.grdSoView_Check.MultiSelect = False
        Me.grdSoView_Check.Name = "grdSoView_Check"
        Me.grdSoView_Check.RowHeadersWidth = 25
        Me.grdSoView_Check.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdSoView_Check.Size = New System.Drawing.Size(958, 465)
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
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_SalesOrder_Date.DefaultCellStyle = DataGridViewCellStyle14
        Me.col_SalesOrder_Date.HeaderText = "วันที่บิล"
        Me.col_SalesOrder_Date.Name = "col_SalesOrder_Date"
        Me.col_SalesOrder_Date.ReadOnly = True
        Me.col_SalesOrder_Date.Width = 75
        '
        'col_Trip_Sequence
        '
        Me.col_Trip_Sequence.DataPropertyName = "SalesOrderTrip_No"
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Trip_Sequence.DefaultCellStyle = DataGridViewCellStyle15
        Me.col_Trip_Sequence.HeaderText = "รอบ"
        Me.col_Trip_Sequence.Name = "col_Trip_Sequence"
        Me.col_Trip_Sequence.ReadOnly = True
        Me.col_Trip_Sequence.Width = 40
        '
        'col_Vehicle_No
        '
        Me.col_Vehicle_No.DataPropertyName = "Vehicle_License_No"
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Vehicle_No.DefaultCellStyle = DataGridViewCellStyle16
        Me.col_Vehicle_No.HeaderText = "ทะเบียนรถ"
        Me.col_Vehicle_No.Name = "col_Vehicle_No"
        Me.col_Vehicle_No.ReadOnly = True
        Me.col_Vehicle_No.Visible = False
        '
        'col_CustomerShipping_Name
        '
        Me.col_CustomerShipping_Name.DataPropertyName = "Customer_Shipping"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_CustomerShipping_Name.DefaultCellStyle = DataGridViewCellStyle17
        Me.col_CustomerShipping_Name.HeaderText = "ผู้รับ/ร้านค้า"
        Me.col_CustomerShipping_Name.Name = "col_CustomerShipping_Name"
        Me.col_CustomerShipping_Name.ReadOnly = True
        Me.col_CustomerShipping_Name.Width = 90
        '
        'col_CustomerShippingLocation
        '
        Me.col_CustomerShippingLocation.DataPropertyName = "Shipping_Location_Name"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_CustomerShippingLocation.DefaultCellStyle = DataGridViewCellStyle18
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
        DataGridViewCellStyle19.Format = "g"
        Me.col_Time_DocReturnedToDC.DefaultCellStyle = DataGridViewCellStyle19
        Me.col_Time_DocReturnedToDC.HeaderText = "วันที่คืนบิลศูนย์"
        Me.col_Time_DocReturnedToDC.Mask = ""
        Me.col_Time_DocReturnedToDC.Name = "col_Time_DocReturnedToDC"
        Me.col_Time_DocReturnedToDC.PromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.col_Time_DocReturnedToDC.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Time_DocReturnedToDC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_Time_DocReturnedToDC.ValidatingType = GetType(String)
        Me.col_Time_DocReturnedToDC.Width = 150
        '
        'col_Time_DocReturnedToSource
        '
        Me.col_Time_DocReturnedToSource.DataPropertyName = "Time_DocReturnedToSource"
        DataGridViewCellStyle26.Format = "g"
        Me.col_Time_DocReturnedToSource.DefaultCellStyle = DataGridViewCellStyle26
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
        DataGridViewCellStyle27.Format = "g"
        Me.col_Time_DocConfirmedByOwner.DefaultCellStyle = DataGridViewCellStyle27
        Me.col_Time_DocConfirmedByOwner.HeaderText = "เวลาลูกได้รับเอกสารแล้ว"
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
        DataGridViewCellStyle28.Format = "g"
        Me.col_Time_DocReturnedToOwner.DefaultCellStyle = DataGridViewCellStyle28
        Me.col_Time_DocReturnedToOwner.HeaderText = "วันที่คืนบิลเจ้าของงาน"
        Me.col_Time_DocReturnedToOwner.Mask = ""
        Me.col_Time_DocReturnedToOwner.Name = "col_Time_DocReturnedToOwner"
        Me.col_Time_DocReturnedToOwner.PromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.col_Time_DocReturnedToOwner.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Time_DocReturnedToOwner.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_Time_DocReturnedToOwner.ValidatingType = GetType(String)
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
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Status.DefaultCellStyle = DataGridViewCellStyle29
        Me.col_Status.HeaderText = "สถานะบิล"
        Me.col_Status.Name = "col_Status"
        Me.col_Status.ReadOnly = True
        Me.col_Status.Visible = False
        Me.col_Status.Width = 80
        '
        'col_TransportManifestNo
        '
        Me.col_TransportManifestNo.DataPropertyName = "TransportManifest_No"
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_TransportManifestNo.DefaultCellStyle = DataGridViewCellStyle30
        Me.col_TransportManifestNo.HeaderText = "เลขที่ใบคุมรถ"
        Me.col_TransportManifestNo.Name = "col_TransportManifestNo"
        Me.col_TransportManifestNo.ReadOnly = True
        '
        'col_TransportManifest_Date
        '
        Me.col_TransportManifest_Date.DataPropertyName = "TransportManifest_Date"
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_TransportManifest_Date.DefaultCellStyle = DataGridViewCellStyle31
        Me.col_TransportManifest_Date.HeaderText = "วันที่ใบคุมรถ"
        Me.col_TransportManifest_Date.Name = "col_TransportManifest_Date"
        Me.col_TransportManifest_Date.ReadOnly = True
        '
        'col_Customer_Name
        '
        Me.col_Customer_Name.DataPropertyName = "Customer_Name"
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Customer_Name.DefaultCellStyle = DataGridViewCellStyle34
        Me.col_Customer_Name.HeaderText = "ลูกค้า/เจ้าของงาน"
        Me.col_Customer_Name.Name = "col_Customer_Name"
        Me.col_Customer_Name.ReadOnly = True
        Me.col_Customer_Name.Width = 120
        '
        'tbpSO
        '
        Me.tbpSO.Controls.Add(Me.grdItem_ToLoad)
        Me.tbpSO.Location = New System.Drawing.Point(4, 22)
        Me.tbpSO.Name = "tbpSO"
        Me.tbpSO.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpSO.Size = New System.Drawing.Size(964, 525)
        Me.tbpSO.TabIndex = 1
        Me.tbpSO.Text = "รายการบิลที่ยังไม่บันทึกผล"
        Me.tbpSO.UseVisualStyleBackColor = True
        '
        'grdItem_ToLoad
        '
        Me.grdItem_ToLoad.AllowUserToAddRows = False
        Me.grdItem_ToLoad.AllowUserToDeleteRows = False
        Me.grdItem_ToLoad.AllowUserToOrderColumns = True
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdItem_ToLoad.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle35
        Me.grdItem_ToLoad.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdItem_ToLoad.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.grdItem_ToLoad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdItem_ToLoad.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn24, Me.col_SO_No, Me.col_SODocumentType, Me.col_SO_Date, Me.col_Expected_Delivery_Date, Me.col_Time_ExpectedDocPickup, Me.col_Time_ExpectedDeliveryToDestination_Remark, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.col_Status_Manifest, Me.col_Qty, Me.col_Weight, Me.col_Volume, Me.col_DistributionCenter, Me.col_Postcode, Me.col_Route, Me.col_SubRoute, Me.col_Invoice_No, Me.col_Reference_No, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn29, Me.col_Add_by})
        Me.grdItem_ToLoad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdItem_ToLoad.Location = New System.Drawing.Point(3, 3)
        Me.grdItem_ToLoad.Name = "grdItem_ToLoad"
        Me.grdItem_ToLoad.RowHeadersWidth = 25
        Me.grdItem_ToLoad.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdItem_ToLoad.Size = New System.Drawing.Size(958, 519)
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
        DataGridViewCellStyle37.NullValue = Nothing
        Me.col_Expected_Delivery_Date.DefaultCellStyle = DataGridViewCellStyle37
        Me.col_Expected_Delivery_Date.HeaderText = "กำหนดส่ง"
        Me.col_Expected_Delivery_Date.Name = "col_Expected_Delivery_Date"
        Me.col_Expected_Delivery_Date.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Expected_Delivery_Date.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_Expected_Delivery_Date.Width = 150
        '
        'col_Time_ExpectedDocPickup
        '
        Me.col_Time_ExpectedDocPickup.DataPropertyName = "Time_ExpectedDocPickup"
        Me.col_Time_ExpectedDocPickup.HeaderText = "วันที่รับเอกสาร"
        Me.col_Time_ExpectedDocPickup.Name = "col_Time_ExpectedDocPickup"
        Me.col_Time_ExpectedDocPickup.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Time_ExpectedDocPickup.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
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
        '
        'col_Add_by
        '
        Me.col_Add_by.DataPropertyName = "Add_by"
        Me.col_Add_by.HeaderText = "ผู้ออกเอกสาร"
        Me.col_Add_by.Name = "col_Add_by"
        Me.col_Add_by.ReadOnly = True
        Me.col_Add_by.Width = 150
        '
        'mskTime_DocConfirmedByOwner
        '
        Me.mskTime_DocConfirmedByOwner.Location = New System.Drawing.Point(537, 576)
        Me.mskTime_DocConfirmedByOwner.Mask = "00/00/0000 90:00"
        Me.mskTime_DocConfirmedByOwner.Name = "mskTime_DocConfirmedByOwner"
        Me.mskTime_DocConfirmedByOwner.Size = New System.Drawing.Size(103, 20)
        Me.mskTime_DocConfirmedByOwner.TabIndex = 5
        Me.mskTime_DocConfirmedByOwner.ValidatingType = GetType(Date)
        Me.mskTime_DocConfirmedByOwner.Visible = False
        '
        'lblTime_DocConfirmedByOwner
        '
        Me.lblTime_DocConfirmedByOwner.AutoSize = True
        Me.lblTime_DocConfirmedByOwner.Location = New System.Drawing.Point(534, 560)
        Me.lblTime_DocConfirmedByOwner.Name = "lblTime_DocConfirmedByOwner"
        Me.lblTime_DocConfirmedByOwner.Size = New System.Drawing.Size(123, 13)
        Me.lblTime_DocConfirmedByOwner.TabIndex = 313
        Me.lblTime_DocConfirmedByOwner.Text = "เวลาลูกได้รับเอกสารแล้ว"
        Me.lblTime_DocConfirmedByOwner.Visible = False
        '
        'frmTransportPOD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(980, 609)
        Me.Controls.Add(Me.mskTime_DocConfirmedByOwner)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblTime_DocConfirmedByOwner)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Name = "frmTransportPOD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "บันทึกข้อมูลผลการจัดส่ง"
        Me.TabControl1.ResumeLayout(False)
        Me.tbpPOD.ResumeLayout(False)
        Me.tbpPOD.PerformLayout()
        CType(Me.grdSoView_Check, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpSO.ResumeLayout(False)
        CType(Me.grdItem_ToLoad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCalendarColumn1 As WMS_STD_OUTB_Transport.DataGridViewCalendarColumn
    Friend WithEvents DataGridViewCalendarColumn2 As WMS_STD_OUTB_Transport.DataGridViewCalendarColumn
    Friend WithEvents DataGridViewCalendarColumn3 As WMS_STD_OUTB_Transport.DataGridViewCalendarColumn
    Friend WithEvents DataGridViewCalendarColumn4 As WMS_STD_OUTB_Transport.DataGridViewCalendarColumn
    Friend WithEvents DataGridViewCalendarColumn5 As WMS_STD_OUTB_Transport.DataGridViewCalendarColumn
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tbpPOD As System.Windows.Forms.TabPage
    Friend WithEvents grdSoView_Check As System.Windows.Forms.DataGridView
    Friend WithEvents tbpSO As System.Windows.Forms.TabPage
    Friend WithEvents grdItem_ToLoad As System.Windows.Forms.DataGridView
    Friend WithEvents lblSalesOrder As System.Windows.Forms.Label
    Friend WithEvents txtSaleOrder_NoSeach As System.Windows.Forms.TextBox
    Friend WithEvents cboStatusManifest As System.Windows.Forms.ComboBox
    Friend WithEvents lblSOTransportStatus As System.Windows.Forms.Label
    Friend WithEvents mskTime_DeliveryToDestination As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblTime_DeliveryToDestination As System.Windows.Forms.Label
    Friend WithEvents mskTime_DocReturnedToSource As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblTime_DocReturnedToSource As System.Windows.Forms.Label
    Friend WithEvents mskTime_DocReturnedToDC As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblTime_DocReturnedToDC As System.Windows.Forms.Label
    Friend WithEvents mskTime_DocReturnedToOwner As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblTime_DocReturnedToOwner As System.Windows.Forms.Label
    Friend WithEvents btnProblam As System.Windows.Forms.Button
    Friend WithEvents chkProblam As System.Windows.Forms.CheckBox
    Friend WithEvents btnConfrim As System.Windows.Forms.Button
    Friend WithEvents mskTime_DocConfirmedByOwner As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblTime_DocConfirmedByOwner As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SO_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SODocumentType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SO_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Expected_Delivery_Date As WMS_STD_OUTB_Transport.DataGridViewCalendarColumn
    Friend WithEvents col_Time_ExpectedDocPickup As WMS_STD_OUTB_Transport.DataGridViewCalendarColumn
    Friend WithEvents col_Time_ExpectedDeliveryToDestination_Remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Status_Manifest As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DistributionCenter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Postcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Route As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SubRoute As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Invoice_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Reference_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Add_by As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SalesOreder_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_System_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SalesOrder_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportManifestItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportManifest_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SalesOrder_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Trip_Sequence As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Vehicle_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CustomerShipping_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CustomerShippingLocation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboSalesOrder_Status As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents col_Time_DeliveryToDestination As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents col_Time_DocReturnedToDC As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents col_Time_DocReturnedToSource As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents col_Time_DocConfirmedByOwner As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents col_Time_DocReturnedToOwner As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents col_Mile_AtDestination As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Weight_Shipped As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Volume_Shipped As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Qty_Shipped As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_chkResult As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btnDetail As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents col_Remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportManifestNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportManifest_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
