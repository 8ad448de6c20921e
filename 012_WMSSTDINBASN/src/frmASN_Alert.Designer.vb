<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmASN_Alert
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmASN_Alert))
        Me.grdASNAlert = New System.Windows.Forms.DataGridView
        Me.ColNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_DocumentType_Des = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Customer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Supplier = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.co_ASN_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Expected_Delivery_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnExit = New System.Windows.Forms.Button
        CType(Me.grdASNAlert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdASNAlert
        '
        Me.grdASNAlert.AllowUserToAddRows = False
        Me.grdASNAlert.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdASNAlert.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdASNAlert.BackgroundColor = System.Drawing.Color.White
        Me.grdASNAlert.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdASNAlert.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColNo, Me.col_DocumentType_Des, Me.col_Customer, Me.col_Supplier, Me.co_ASN_Date, Me.col_Expected_Delivery_Date, Me.Col_Status})
        Me.grdASNAlert.Location = New System.Drawing.Point(12, 12)
        Me.grdASNAlert.MultiSelect = False
        Me.grdASNAlert.Name = "grdASNAlert"
        Me.grdASNAlert.ReadOnly = True
        Me.grdASNAlert.RowHeadersVisible = False
        Me.grdASNAlert.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdASNAlert.Size = New System.Drawing.Size(469, 300)
        Me.grdASNAlert.TabIndex = 29
        '
        'ColNo
        '
        Me.ColNo.DataPropertyName = "AdvanceShipNotice_No"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColNo.DefaultCellStyle = DataGridViewCellStyle2
        Me.ColNo.HeaderText = "เลขที่ใบแจ้งรับสินค้า"
        Me.ColNo.Name = "ColNo"
        Me.ColNo.ReadOnly = True
        Me.ColNo.Width = 150
        '
        'col_DocumentType_Des
        '
        Me.col_DocumentType_Des.DataPropertyName = "DocumentType_Des"
        Me.col_DocumentType_Des.HeaderText = "ประเภทเอกสาร"
        Me.col_DocumentType_Des.Name = "col_DocumentType_Des"
        Me.col_DocumentType_Des.ReadOnly = True
        Me.col_DocumentType_Des.Visible = False
        '
        'col_Customer
        '
        Me.col_Customer.DataPropertyName = "Customer_Name"
        Me.col_Customer.HeaderText = "ลูกค้า"
        Me.col_Customer.Name = "col_Customer"
        Me.col_Customer.ReadOnly = True
        '
        'col_Supplier
        '
        Me.col_Supplier.DataPropertyName = "Supplier_Name"
        Me.col_Supplier.HeaderText = "ผู้จำหน่าย"
        Me.col_Supplier.Name = "col_Supplier"
        Me.col_Supplier.ReadOnly = True
        '
        'co_ASN_Date
        '
        Me.co_ASN_Date.DataPropertyName = "AdvanceShipNotice_Date"
        Me.co_ASN_Date.HeaderText = "วันที่รับเอกสาร"
        Me.co_ASN_Date.Name = "co_ASN_Date"
        Me.co_ASN_Date.ReadOnly = True
        '
        'col_Expected_Delivery_Date
        '
        Me.col_Expected_Delivery_Date.DataPropertyName = "Expected_Delivery_Date"
        Me.col_Expected_Delivery_Date.HeaderText = "วันที่กำหนดส่ง"
        Me.col_Expected_Delivery_Date.Name = "col_Expected_Delivery_Date"
        Me.col_Expected_Delivery_Date.ReadOnly = True
        '
        'Col_Status
        '
        Me.Col_Status.DataPropertyName = "ProcessStatus_Des"
        Me.Col_Status.HeaderText = "สถานะ"
        Me.Col_Status.Name = "Col_Status"
        Me.Col_Status.ReadOnly = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(374, 318)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 30
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frmASN_Alert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 366)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grdASNAlert)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmASN_Alert"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ระบบเตือนใบแจ้งรับสินค้า"
        CType(Me.grdASNAlert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdASNAlert As System.Windows.Forms.DataGridView
    Friend WithEvents ColNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DocumentType_Des As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Supplier As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents co_ASN_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Expected_Delivery_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
