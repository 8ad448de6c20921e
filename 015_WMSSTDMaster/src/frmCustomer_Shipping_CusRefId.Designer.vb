<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomer_Shipping_CusRefId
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle
        Me.grdCustomer_Shipping_CusRefId = New System.Windows.Forms.DataGridView
        Me.grbSeach = New System.Windows.Forms.GroupBox
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.btnSearchCustomer = New System.Windows.Forms.Button
        Me.lblSupplier = New System.Windows.Forms.Label
        Me.lblConsignee = New System.Windows.Forms.Label
        Me.btnConsignee = New System.Windows.Forms.Button
        Me.txtConsignee_Name = New System.Windows.Forms.TextBox
        Me.txtConsignee_Id = New System.Windows.Forms.TextBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btn_select = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_RefId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Customer_Shipping_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Customer_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Customer_Shipping_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Customer_Shipping_CusRefId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Customer_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Customer_Shipping_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.grdCustomer_Shipping_CusRefId, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbSeach.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdCustomer_Shipping_CusRefId
        '
        Me.grdCustomer_Shipping_CusRefId.AllowUserToAddRows = False
        Me.grdCustomer_Shipping_CusRefId.AllowUserToOrderColumns = True
        Me.grdCustomer_Shipping_CusRefId.AllowUserToResizeRows = False
        Me.grdCustomer_Shipping_CusRefId.BackgroundColor = System.Drawing.Color.White
        Me.grdCustomer_Shipping_CusRefId.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_RefId, Me.col_Customer_Shipping_Id, Me.col_Customer_Id, Me.col_Customer_Shipping_Name, Me.col_Customer_Name, Me.col_Customer_Shipping_CusRefId, Me.col_Customer_Index, Me.col_Customer_Shipping_Index})
        Me.grdCustomer_Shipping_CusRefId.Location = New System.Drawing.Point(12, 87)
        Me.grdCustomer_Shipping_CusRefId.Name = "grdCustomer_Shipping_CusRefId"
        Me.grdCustomer_Shipping_CusRefId.RowHeadersWidth = 25
        Me.grdCustomer_Shipping_CusRefId.Size = New System.Drawing.Size(654, 343)
        Me.grdCustomer_Shipping_CusRefId.TabIndex = 1
        '
        'grbSeach
        '
        Me.grbSeach.Controls.Add(Me.txtCustomer_Id)
        Me.grbSeach.Controls.Add(Me.txtCustomer_Name)
        Me.grbSeach.Controls.Add(Me.btnSearchCustomer)
        Me.grbSeach.Controls.Add(Me.lblSupplier)
        Me.grbSeach.Controls.Add(Me.lblConsignee)
        Me.grbSeach.Controls.Add(Me.btnConsignee)
        Me.grbSeach.Controls.Add(Me.txtConsignee_Name)
        Me.grbSeach.Controls.Add(Me.txtConsignee_Id)
        Me.grbSeach.Controls.Add(Me.btnSearch)
        Me.grbSeach.Location = New System.Drawing.Point(12, 5)
        Me.grbSeach.Name = "grbSeach"
        Me.grbSeach.Size = New System.Drawing.Size(654, 76)
        Me.grbSeach.TabIndex = 0
        Me.grbSeach.TabStop = False
        Me.grbSeach.Text = "ค้นหา"
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Id.Location = New System.Drawing.Point(125, 19)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(106, 20)
        Me.txtCustomer_Id.TabIndex = 1
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Name.Location = New System.Drawing.Point(263, 20)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(219, 20)
        Me.txtCustomer_Name.TabIndex = 3
        '
        'btnSearchCustomer
        '
        Me.btnSearchCustomer.Location = New System.Drawing.Point(234, 17)
        Me.btnSearchCustomer.Name = "btnSearchCustomer"
        Me.btnSearchCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSearchCustomer.TabIndex = 2
        Me.btnSearchCustomer.Text = "..."
        Me.btnSearchCustomer.UseVisualStyleBackColor = True
        '
        'lblSupplier
        '
        Me.lblSupplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSupplier.Location = New System.Drawing.Point(18, 23)
        Me.lblSupplier.Name = "lblSupplier"
        Me.lblSupplier.Size = New System.Drawing.Size(104, 13)
        Me.lblSupplier.TabIndex = 0
        Me.lblSupplier.Text = "ลูกค้า/เจ้าของงาน"
        Me.lblSupplier.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblConsignee
        '
        Me.lblConsignee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblConsignee.Location = New System.Drawing.Point(22, 48)
        Me.lblConsignee.Name = "lblConsignee"
        Me.lblConsignee.Size = New System.Drawing.Size(87, 13)
        Me.lblConsignee.TabIndex = 4
        Me.lblConsignee.Text = "ร้านค้า"
        Me.lblConsignee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnConsignee
        '
        Me.btnConsignee.Location = New System.Drawing.Point(233, 43)
        Me.btnConsignee.Name = "btnConsignee"
        Me.btnConsignee.Size = New System.Drawing.Size(24, 23)
        Me.btnConsignee.TabIndex = 6
        Me.btnConsignee.Text = "..."
        Me.btnConsignee.UseVisualStyleBackColor = True
        '
        'txtConsignee_Name
        '
        Me.txtConsignee_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtConsignee_Name.Location = New System.Drawing.Point(263, 44)
        Me.txtConsignee_Name.Name = "txtConsignee_Name"
        Me.txtConsignee_Name.ReadOnly = True
        Me.txtConsignee_Name.Size = New System.Drawing.Size(219, 20)
        Me.txtConsignee_Name.TabIndex = 7
        '
        'txtConsignee_Id
        '
        Me.txtConsignee_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtConsignee_Id.Location = New System.Drawing.Point(125, 44)
        Me.txtConsignee_Id.Name = "txtConsignee_Id"
        Me.txtConsignee_Id.ReadOnly = True
        Me.txtConsignee_Id.Size = New System.Drawing.Size(106, 20)
        Me.txtConsignee_Id.TabIndex = 5
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(554, 26)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(94, 38)
        Me.btnSearch.TabIndex = 8
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btn_select
        '
        Me.btn_select.Image = My.Resources.Resources.Save
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(12, 436)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 2
        Me.btn_select.Text = "บันทึก"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = My.Resources.Resources.ลบรายการ
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(566, 436)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 3
        Me.btn_cancel.Text = "ออก"
        Me.btn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "RefId"
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสระบบ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Str3"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัสผู้จำหน่าย"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Company_Name"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn3.HeaderText = "ชื่อจำหน่าย"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Customer_Id"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.HeaderText = "Discuont_Value"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 107
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Customer_Name"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn5.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Customer_Shipping_CusRefId"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Customer_Shipping_CusRefId"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 173
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Customer_Index"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Customer_Index"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 108
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Customer_Shipping_Index"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Customer_Shipping_Index"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 155
        '
        'col_RefId
        '
        Me.col_RefId.DataPropertyName = "RefId"
        Me.col_RefId.HeaderText = "รหัสอ้างอิงลูกค้า"
        Me.col_RefId.Name = "col_RefId"
        '
        'col_Customer_Shipping_Id
        '
        Me.col_Customer_Shipping_Id.DataPropertyName = "Customer_Shipping_Id"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Customer_Shipping_Id.DefaultCellStyle = DataGridViewCellStyle5
        Me.col_Customer_Shipping_Id.HeaderText = "รหัสร้านค้าเดิม"
        Me.col_Customer_Shipping_Id.Name = "col_Customer_Shipping_Id"
        Me.col_Customer_Shipping_Id.ReadOnly = True
        '
        'col_Customer_Id
        '
        Me.col_Customer_Id.DataPropertyName = "Customer_Id"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Customer_Id.DefaultCellStyle = DataGridViewCellStyle6
        Me.col_Customer_Id.HeaderText = "รหัสลูกค้า"
        Me.col_Customer_Id.Name = "col_Customer_Id"
        Me.col_Customer_Id.ReadOnly = True
        '
        'col_Customer_Shipping_Name
        '
        Me.col_Customer_Shipping_Name.DataPropertyName = "Customer_Shipping_Name"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Customer_Shipping_Name.DefaultCellStyle = DataGridViewCellStyle7
        Me.col_Customer_Shipping_Name.HeaderText = "ชื่อร้านค้า"
        Me.col_Customer_Shipping_Name.Name = "col_Customer_Shipping_Name"
        Me.col_Customer_Shipping_Name.ReadOnly = True
        Me.col_Customer_Shipping_Name.Width = 150
        '
        'col_Customer_Name
        '
        Me.col_Customer_Name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Customer_Name.DataPropertyName = "Customer_Name"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Customer_Name.DefaultCellStyle = DataGridViewCellStyle8
        Me.col_Customer_Name.HeaderText = "ชื่อลูกค้า"
        Me.col_Customer_Name.Name = "col_Customer_Name"
        Me.col_Customer_Name.ReadOnly = True
        '
        'col_Customer_Shipping_CusRefId
        '
        Me.col_Customer_Shipping_CusRefId.DataPropertyName = "Customer_Shipping_CusRefId"
        Me.col_Customer_Shipping_CusRefId.HeaderText = "Customer_Shipping_CusRefId"
        Me.col_Customer_Shipping_CusRefId.Name = "col_Customer_Shipping_CusRefId"
        Me.col_Customer_Shipping_CusRefId.Visible = False
        Me.col_Customer_Shipping_CusRefId.Width = 173
        '
        'col_Customer_Index
        '
        Me.col_Customer_Index.DataPropertyName = "Customer_Index"
        Me.col_Customer_Index.HeaderText = "Customer_Index"
        Me.col_Customer_Index.Name = "col_Customer_Index"
        Me.col_Customer_Index.Visible = False
        Me.col_Customer_Index.Width = 108
        '
        'col_Customer_Shipping_Index
        '
        Me.col_Customer_Shipping_Index.DataPropertyName = "Customer_Shipping_Index"
        Me.col_Customer_Shipping_Index.HeaderText = "Customer_Shipping_Index"
        Me.col_Customer_Shipping_Index.Name = "col_Customer_Shipping_Index"
        Me.col_Customer_Shipping_Index.Visible = False
        Me.col_Customer_Shipping_Index.Width = 155
        '
        'frmCustomer_Shipping_CusRefId
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(678, 486)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_select)
        Me.Controls.Add(Me.grbSeach)
        Me.Controls.Add(Me.grdCustomer_Shipping_CusRefId)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomer_Shipping_CusRefId"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รหัสร้านค้าตามลูกค้า"
        CType(Me.grdCustomer_Shipping_CusRefId, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbSeach.ResumeLayout(False)
        Me.grbSeach.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdCustomer_Shipping_CusRefId As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grbSeach As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents btnSearchCustomer As System.Windows.Forms.Button
    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents lblConsignee As System.Windows.Forms.Label
    Friend WithEvents btnConsignee As System.Windows.Forms.Button
    Friend WithEvents txtConsignee_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtConsignee_Id As System.Windows.Forms.TextBox
    Friend WithEvents col_RefId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_Shipping_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_Shipping_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_Shipping_CusRefId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_Shipping_Index As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
