<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSalesOrder_Popup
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
        Me.gbSearchCondition = New System.Windows.Forms.GroupBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.cboCondition = New System.Windows.Forms.ComboBox()
        Me.txtCondition = New System.Windows.Forms.TextBox()
        Me.grdPopupList = New System.Windows.Forms.DataGridView()
        Me.col_SalesOrder_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SalesOrder_NO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Supplier_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Customer_Shipping = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbSearchCondition.SuspendLayout()
        CType(Me.grdPopupList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbSearchCondition
        '
        Me.gbSearchCondition.Controls.Add(Me.btnSearch)
        Me.gbSearchCondition.Controls.Add(Me.cboCondition)
        Me.gbSearchCondition.Controls.Add(Me.txtCondition)
        Me.gbSearchCondition.Location = New System.Drawing.Point(12, 6)
        Me.gbSearchCondition.Name = "gbSearchCondition"
        Me.gbSearchCondition.Size = New System.Drawing.Size(389, 53)
        Me.gbSearchCondition.TabIndex = 0
        Me.gbSearchCondition.TabStop = False
        Me.gbSearchCondition.Text = "ค้นหา"
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา1
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(303, 11)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(80, 38)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboCondition
        '
        Me.cboCondition.FormattingEnabled = True
        Me.cboCondition.Items.AddRange(New Object() {"เลขที่ใบขาย", "ผู้จัดจำหน่าย", "ผู้รับสินค้า"})
        Me.cboCondition.Location = New System.Drawing.Point(7, 19)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(144, 21)
        Me.cboCondition.TabIndex = 0
        '
        'txtCondition
        '
        Me.txtCondition.Location = New System.Drawing.Point(157, 19)
        Me.txtCondition.Name = "txtCondition"
        Me.txtCondition.Size = New System.Drawing.Size(133, 20)
        Me.txtCondition.TabIndex = 1
        '
        'grdPopupList
        '
        Me.grdPopupList.AllowUserToAddRows = False
        Me.grdPopupList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.grdPopupList.BackgroundColor = System.Drawing.Color.White
        Me.grdPopupList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdPopupList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdPopupList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_SalesOrder_Index, Me.col_SalesOrder_NO, Me.col_Supplier_Name, Me.col_Customer_Shipping, Me.col_Date, Me.Col_Remark})
        Me.grdPopupList.Location = New System.Drawing.Point(12, 65)
        Me.grdPopupList.Name = "grdPopupList"
        Me.grdPopupList.RowHeadersVisible = False
        Me.grdPopupList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPopupList.Size = New System.Drawing.Size(389, 322)
        Me.grdPopupList.TabIndex = 1
        '
        'col_SalesOrder_Index
        '
        Me.col_SalesOrder_Index.DataPropertyName = "SalesOrder_Index"
        Me.col_SalesOrder_Index.HeaderText = "So_Index"
        Me.col_SalesOrder_Index.Name = "col_SalesOrder_Index"
        Me.col_SalesOrder_Index.Visible = False
        Me.col_SalesOrder_Index.Width = 58
        '
        'col_SalesOrder_NO
        '
        Me.col_SalesOrder_NO.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col_SalesOrder_NO.DataPropertyName = "SalesOrder_No"
        Me.col_SalesOrder_NO.HeaderText = "เลขที่ใบสั่งขาย"
        Me.col_SalesOrder_NO.Name = "col_SalesOrder_NO"
        Me.col_SalesOrder_NO.ReadOnly = True
        Me.col_SalesOrder_NO.Width = 120
        '
        'col_Supplier_Name
        '
        Me.col_Supplier_Name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col_Supplier_Name.DataPropertyName = "SupName"
        Me.col_Supplier_Name.FillWeight = 120.0!
        Me.col_Supplier_Name.HeaderText = "ผู้ขาย"
        Me.col_Supplier_Name.Name = "col_Supplier_Name"
        Me.col_Supplier_Name.ReadOnly = True
        Me.col_Supplier_Name.Visible = False
        Me.col_Supplier_Name.Width = 120
        '
        'col_Customer_Shipping
        '
        Me.col_Customer_Shipping.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col_Customer_Shipping.DataPropertyName = "Company_Name"
        Me.col_Customer_Shipping.FillWeight = 150.0!
        Me.col_Customer_Shipping.HeaderText = "ผู้รับสินค้า"
        Me.col_Customer_Shipping.Name = "col_Customer_Shipping"
        Me.col_Customer_Shipping.ReadOnly = True
        Me.col_Customer_Shipping.Width = 150
        '
        'col_Date
        '
        Me.col_Date.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col_Date.DataPropertyName = "SalesOrder_Date"
        Me.col_Date.HeaderText = "วันที่ใบสั่งขาย"
        Me.col_Date.Name = "col_Date"
        Me.col_Date.ReadOnly = True
        Me.col_Date.Width = 120
        '
        'Col_Remark
        '
        Me.Col_Remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_Remark.DataPropertyName = "Remark"
        Me.Col_Remark.HeaderText = "หมายเหตุ"
        Me.Col_Remark.Name = "Col_Remark"
        Me.Col_Remark.ReadOnly = True
        '
        'btnCancel
        '
        Me.btnCancel.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(302, 391)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 38)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "ยกเลิก"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSelect
        '
        Me.btnSelect.Image = My.Resources.Resources.เลือกรายการเลือก
        Me.btnSelect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelect.Location = New System.Drawing.Point(12, 391)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(100, 38)
        Me.btnSelect.TabIndex = 2
        Me.btnSelect.Text = "เลือก"
        Me.btnSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "SaleOrder_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "So_Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 58
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "SaleOrder_No"
        Me.DataGridViewTextBoxColumn2.HeaderText = "เลขที่ใบขาย"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "SupName"
        Me.DataGridViewTextBoxColumn3.HeaderText = "ผู้จัดจำหน่าย"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Company_Name"
        Me.DataGridViewTextBoxColumn4.HeaderText = "ลูกค้า"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 57
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "SaleOrder_Date"
        Me.DataGridViewTextBoxColumn5.HeaderText = "วันที่ขาย"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 120
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Remark"
        Me.DataGridViewTextBoxColumn6.HeaderText = "อ้างอิง"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'frmSalesOrder_Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(414, 435)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.gbSearchCondition)
        Me.Controls.Add(Me.grdPopupList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSalesOrder_Popup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายการขายสินค้า"
        Me.gbSearchCondition.ResumeLayout(False)
        Me.gbSearchCondition.PerformLayout()
        CType(Me.grdPopupList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents gbSearchCondition As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboCondition As System.Windows.Forms.ComboBox
    Friend WithEvents txtCondition As System.Windows.Forms.TextBox
    Friend WithEvents grdPopupList As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SalesOrder_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SalesOrder_NO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Supplier_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_Shipping As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Remark As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
