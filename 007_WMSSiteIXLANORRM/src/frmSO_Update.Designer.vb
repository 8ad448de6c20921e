<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSO_Update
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblSO_No = New System.Windows.Forms.Label()
        Me.txtSO_No = New System.Windows.Forms.TextBox()
        Me.lblSO_Date = New System.Windows.Forms.Label()
        Me.dtpSO_Date = New System.Windows.Forms.DateTimePicker()
        Me.lblDocumentType = New System.Windows.Forms.Label()
        Me.cboDocumentType = New System.Windows.Forms.ComboBox()
        Me.lblCustomer = New System.Windows.Forms.Label()
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox()
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox()
        Me.btnSearchCustomer = New System.Windows.Forms.Button()
        Me.lblRemark = New System.Windows.Forms.Label()
        Me.txtRemark = New System.Windows.Forms.TextBox()
        Me.grdSOItem = New System.Windows.Forms.DataGridView()
        Me.Col_SOItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SKU_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Btn_GetSKU = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Col_Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_UOM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        CType(Me.grdSOItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSO_No
        '
        Me.lblSO_No.Location = New System.Drawing.Point(12, 15)
        Me.lblSO_No.Name = "lblSO_No"
        Me.lblSO_No.Size = New System.Drawing.Size(90, 20)
        Me.lblSO_No.Text = "เลขที่ใบสั่งขาย"
        '
        'txtSO_No
        '
        Me.txtSO_No.Location = New System.Drawing.Point(105, 12)
        Me.txtSO_No.Name = "txtSO_No"
        Me.txtSO_No.Size = New System.Drawing.Size(150, 20)
        '
        'lblSO_Date
        '
        Me.lblSO_Date.Location = New System.Drawing.Point(275, 15)
        Me.lblSO_Date.Name = "lblSO_Date"
        Me.lblSO_Date.Size = New System.Drawing.Size(60, 20)
        Me.lblSO_Date.Text = "วันที่"
        '
        'dtpSO_Date
        '
        Me.dtpSO_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSO_Date.Location = New System.Drawing.Point(340, 12)
        Me.dtpSO_Date.Name = "dtpSO_Date"
        Me.dtpSO_Date.Size = New System.Drawing.Size(120, 20)
        '
        'lblDocumentType
        '
        Me.lblDocumentType.Location = New System.Drawing.Point(480, 15)
        Me.lblDocumentType.Name = "lblDocumentType"
        Me.lblDocumentType.Size = New System.Drawing.Size(80, 20)
        Me.lblDocumentType.Text = "ประเภทเอกสาร"
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.Location = New System.Drawing.Point(565, 12)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(180, 21)
        '
        'lblCustomer
        '
        Me.lblCustomer.Location = New System.Drawing.Point(12, 45)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(90, 20)
        Me.lblCustomer.Text = "ลูกค้า"
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.Location = New System.Drawing.Point(105, 42)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(120, 20)
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.Location = New System.Drawing.Point(230, 42)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(230, 20)
        '
        'btnSearchCustomer
        '
        Me.btnSearchCustomer.Location = New System.Drawing.Point(465, 41)
        Me.btnSearchCustomer.Name = "btnSearchCustomer"
        Me.btnSearchCustomer.Size = New System.Drawing.Size(30, 22)
        Me.btnSearchCustomer.Text = "..."
        '
        'lblRemark
        '
        Me.lblRemark.Location = New System.Drawing.Point(12, 75)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(90, 20)
        Me.lblRemark.Text = "หมายเหตุ"
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(105, 72)
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Size = New System.Drawing.Size(640, 20)
        '
        'grdSOItem
        '
        Me.grdSOItem.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdSOItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_SOItem_Index, Me.Col_SKU_ID, Me.Col_Btn_GetSKU, Me.Col_Description, Me.Col_Qty, Me.Col_UOM})
        Me.grdSOItem.Location = New System.Drawing.Point(12, 105)
        Me.grdSOItem.Name = "grdSOItem"
        Me.grdSOItem.Size = New System.Drawing.Size(733, 300)
        '
        'Col_SOItem_Index
        '
        Me.Col_SOItem_Index.HeaderText = "SalesOrderItem_Index"
        Me.Col_SOItem_Index.Name = "Col_SOItem_Index"
        Me.Col_SOItem_Index.Visible = False
        '
        'Col_SKU_ID
        '
        Me.Col_SKU_ID.HeaderText = "รหัสสินค้า"
        Me.Col_SKU_ID.Name = "Col_SKU_ID"
        Me.Col_SKU_ID.Width = 130
        '
        'Col_Btn_GetSKU
        '
        Me.Col_Btn_GetSKU.HeaderText = ""
        Me.Col_Btn_GetSKU.Name = "Col_Btn_GetSKU"
        Me.Col_Btn_GetSKU.Text = "..."
        Me.Col_Btn_GetSKU.UseColumnTextForButtonValue = True
        Me.Col_Btn_GetSKU.Width = 30
        '
        'Col_Description
        '
        Me.Col_Description.HeaderText = "รายละเอียด"
        Me.Col_Description.Name = "Col_Description"
        Me.Col_Description.ReadOnly = True
        Me.Col_Description.Width = 300
        '
        'Col_Qty
        '
        Me.Col_Qty.HeaderText = "จำนวน"
        Me.Col_Qty.Name = "Col_Qty"
        Me.Col_Qty.Width = 100
        '
        'Col_UOM
        '
        Me.Col_UOM.HeaderText = "หน่วย"
        Me.Col_UOM.Name = "Col_UOM"
        Me.Col_UOM.ReadOnly = True
        Me.Col_UOM.Width = 100
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(565, 415)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 30)
        Me.btnSave.Text = "Save"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(660, 415)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(85, 30)
        Me.btnExit.Text = "Exit"
        '
        'frmSO_Update
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(757, 457)
        Me.Controls.Add(Me.lblSO_No)
        Me.Controls.Add(Me.txtSO_No)
        Me.Controls.Add(Me.lblSO_Date)
        Me.Controls.Add(Me.dtpSO_Date)
        Me.Controls.Add(Me.lblDocumentType)
        Me.Controls.Add(Me.cboDocumentType)
        Me.Controls.Add(Me.lblCustomer)
        Me.Controls.Add(Me.txtCustomer_Id)
        Me.Controls.Add(Me.txtCustomer_Name)
        Me.Controls.Add(Me.btnSearchCustomer)
        Me.Controls.Add(Me.lblRemark)
        Me.Controls.Add(Me.txtRemark)
        Me.Controls.Add(Me.grdSOItem)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Name = "frmSO_Update"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ใบสั่งขาย"
        CType(Me.grdSOItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSO_No As System.Windows.Forms.Label
    Friend WithEvents txtSO_No As System.Windows.Forms.TextBox
    Friend WithEvents lblSO_Date As System.Windows.Forms.Label
    Friend WithEvents dtpSO_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDocumentType As System.Windows.Forms.Label
    Friend WithEvents cboDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents btnSearchCustomer As System.Windows.Forms.Button
    Friend WithEvents lblRemark As System.Windows.Forms.Label
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents grdSOItem As System.Windows.Forms.DataGridView
    Friend WithEvents Col_SOItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SKU_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Btn_GetSKU As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Col_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_UOM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
