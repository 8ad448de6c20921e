<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopUp_Order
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
        Me.gbSearchCriteria = New System.Windows.Forms.GroupBox
        Me.dtEndDate = New System.Windows.Forms.DateTimePicker
        Me.CheckOrder_Date = New System.Windows.Forms.CheckBox
        Me.dtStartDate = New System.Windows.Forms.DateTimePicker
        Me.btnSearch = New System.Windows.Forms.Button
        Me.lblToDate = New System.Windows.Forms.Label
        Me.cboCondition = New System.Windows.Forms.ComboBox
        Me.txtCondition = New System.Windows.Forms.TextBox
        Me.grdPopupList = New System.Windows.Forms.DataGridView
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_select = New System.Windows.Forms.Button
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
        Me.col_Order_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Order_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Order_NO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Supplier_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Supplier_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Supplier_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Ref_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.gbSearchCriteria.SuspendLayout()
        CType(Me.grdPopupList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbSearchCriteria
        '
        Me.gbSearchCriteria.Controls.Add(Me.Label1)
        Me.gbSearchCriteria.Controls.Add(Me.dtEndDate)
        Me.gbSearchCriteria.Controls.Add(Me.CheckOrder_Date)
        Me.gbSearchCriteria.Controls.Add(Me.dtStartDate)
        Me.gbSearchCriteria.Controls.Add(Me.btnSearch)
        Me.gbSearchCriteria.Controls.Add(Me.lblToDate)
        Me.gbSearchCriteria.Controls.Add(Me.cboCondition)
        Me.gbSearchCriteria.Controls.Add(Me.txtCondition)
        Me.gbSearchCriteria.Location = New System.Drawing.Point(12, 12)
        Me.gbSearchCriteria.Name = "gbSearchCriteria"
        Me.gbSearchCriteria.Size = New System.Drawing.Size(457, 89)
        Me.gbSearchCriteria.TabIndex = 0
        Me.gbSearchCriteria.TabStop = False
        Me.gbSearchCriteria.Text = "ค้นหา"
        '
        'dtEndDate
        '
        Me.dtEndDate.CustomFormat = "dd/MM/yyyy"
        Me.dtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtEndDate.Location = New System.Drawing.Point(208, 46)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.Size = New System.Drawing.Size(121, 20)
        Me.dtEndDate.TabIndex = 6
        '
        'CheckOrder_Date
        '
        Me.CheckOrder_Date.AutoSize = True
        Me.CheckOrder_Date.Location = New System.Drawing.Point(9, 49)
        Me.CheckOrder_Date.Name = "CheckOrder_Date"
        Me.CheckOrder_Date.Size = New System.Drawing.Size(60, 17)
        Me.CheckOrder_Date.TabIndex = 3
        Me.CheckOrder_Date.Text = "วันที่รับ"
        Me.CheckOrder_Date.UseVisualStyleBackColor = True
        '
        'dtStartDate
        '
        Me.dtStartDate.CustomFormat = "dd/MM/yyyy"
        Me.dtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtStartDate.Location = New System.Drawing.Point(75, 46)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Size = New System.Drawing.Size(112, 20)
        Me.dtStartDate.TabIndex = 4
        '
        'btnSearch
        '
        Me.btnSearch.Image = Global.WMS_ZENVERO_Receive.My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(353, 19)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(98, 38)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(188, 50)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(19, 13)
        Me.lblToDate.TabIndex = 5
        Me.lblToDate.Text = "ถึง"
        '
        'cboCondition
        '
        Me.cboCondition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCondition.FormattingEnabled = True
        Me.cboCondition.Items.AddRange(New Object() {"เลขที่ใบรับ", "เลขที่อ้างอิง"})
        Me.cboCondition.Location = New System.Drawing.Point(75, 19)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(112, 21)
        Me.cboCondition.TabIndex = 0
        '
        'txtCondition
        '
        Me.txtCondition.Location = New System.Drawing.Point(193, 19)
        Me.txtCondition.Name = "txtCondition"
        Me.txtCondition.Size = New System.Drawing.Size(136, 20)
        Me.txtCondition.TabIndex = 1
        '
        'grdPopupList
        '
        Me.grdPopupList.AllowUserToAddRows = False
        Me.grdPopupList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.grdPopupList.BackgroundColor = System.Drawing.Color.White
        Me.grdPopupList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdPopupList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdPopupList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Order_Date, Me.col_Order_Index, Me.col_Order_NO, Me.Col_Customer_ID, Me.Col_Customer_Index, Me.Col_Customer_Name, Me.col_Supplier_Name, Me.col_Supplier_Index, Me.col_Supplier_ID, Me.Col_Ref_No})
        Me.grdPopupList.Location = New System.Drawing.Point(12, 107)
        Me.grdPopupList.Name = "grdPopupList"
        Me.grdPopupList.RowHeadersVisible = False
        Me.grdPopupList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPopupList.Size = New System.Drawing.Size(456, 280)
        Me.grdPopupList.TabIndex = 1
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = Global.WMS_ZENVERO_Receive.My.Resources.Resources.ลบรายการ
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(369, 391)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 3
        Me.btn_cancel.Text = "ยกเลิก"
        Me.btn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_select
        '
        Me.btn_select.Image = Global.WMS_ZENVERO_Receive.My.Resources.Resources.เลือกรายการ___เลือก
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(12, 391)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 2
        Me.btn_select.Text = "เลือก"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Order_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Order_Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 71
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Order_No"
        Me.DataGridViewTextBoxColumn2.HeaderText = "เลขที่ใบรับ"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Customer_ID"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Customer_ID"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 93
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Customer_Index"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Customer_Index"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 108
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Customer_Name"
        Me.DataGridViewTextBoxColumn5.HeaderText = "ลูกค้า"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 108
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Supplier_Name"
        Me.DataGridViewTextBoxColumn6.HeaderText = "ผู้จัดจำหน่าย"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Company_Name"
        Me.DataGridViewTextBoxColumn7.HeaderText = "ผู้รับ"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Supplier_Index"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Supplier_Index"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 102
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Supplier_ID"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Supplier_ID"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 87
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Order_Date"
        Me.DataGridViewTextBoxColumn10.HeaderText = "วันที่รับสินค้า"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 120
        '
        'col_Order_Date
        '
        Me.col_Order_Date.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col_Order_Date.DataPropertyName = "Order_Date"
        Me.col_Order_Date.HeaderText = "วันที่รับสินค้า"
        Me.col_Order_Date.Name = "col_Order_Date"
        Me.col_Order_Date.ReadOnly = True
        Me.col_Order_Date.Width = 120
        '
        'col_Order_Index
        '
        Me.col_Order_Index.DataPropertyName = "Order_Index"
        Me.col_Order_Index.HeaderText = "Order_Index"
        Me.col_Order_Index.Name = "col_Order_Index"
        Me.col_Order_Index.Visible = False
        Me.col_Order_Index.Width = 90
        '
        'col_Order_NO
        '
        Me.col_Order_NO.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col_Order_NO.DataPropertyName = "Order_No"
        Me.col_Order_NO.HeaderText = "เลขที่ใบรับ"
        Me.col_Order_NO.Name = "col_Order_NO"
        Me.col_Order_NO.ReadOnly = True
        Me.col_Order_NO.Width = 120
        '
        'Col_Customer_ID
        '
        Me.Col_Customer_ID.DataPropertyName = "Customer_ID"
        Me.Col_Customer_ID.HeaderText = "Customer_ID"
        Me.Col_Customer_ID.Name = "Col_Customer_ID"
        Me.Col_Customer_ID.Visible = False
        Me.Col_Customer_ID.Width = 93
        '
        'Col_Customer_Index
        '
        Me.Col_Customer_Index.DataPropertyName = "Customer_Index"
        Me.Col_Customer_Index.HeaderText = "Customer_Index"
        Me.Col_Customer_Index.Name = "Col_Customer_Index"
        Me.Col_Customer_Index.Visible = False
        Me.Col_Customer_Index.Width = 108
        '
        'Col_Customer_Name
        '
        Me.Col_Customer_Name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_Customer_Name.DataPropertyName = "Customer_Name"
        Me.Col_Customer_Name.HeaderText = "ลูกค้า"
        Me.Col_Customer_Name.Name = "Col_Customer_Name"
        '
        'col_Supplier_Name
        '
        Me.col_Supplier_Name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col_Supplier_Name.DataPropertyName = "Supplier_Name"
        Me.col_Supplier_Name.HeaderText = "ผู้จัดจำหน่าย"
        Me.col_Supplier_Name.Name = "col_Supplier_Name"
        Me.col_Supplier_Name.ReadOnly = True
        '
        'col_Supplier_Index
        '
        Me.col_Supplier_Index.DataPropertyName = "Supplier_Index"
        Me.col_Supplier_Index.HeaderText = "Supplier_Index"
        Me.col_Supplier_Index.Name = "col_Supplier_Index"
        Me.col_Supplier_Index.Visible = False
        Me.col_Supplier_Index.Width = 102
        '
        'col_Supplier_ID
        '
        Me.col_Supplier_ID.DataPropertyName = "Supplier_ID"
        Me.col_Supplier_ID.HeaderText = "Supplier_ID"
        Me.col_Supplier_ID.Name = "col_Supplier_ID"
        Me.col_Supplier_ID.Visible = False
        Me.col_Supplier_ID.Width = 87
        '
        'Col_Ref_No
        '
        Me.Col_Ref_No.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_Ref_No.DataPropertyName = "Ref_No1"
        Me.Col_Ref_No.HeaderText = "อ้างอิง"
        Me.Col_Ref_No.Name = "Col_Ref_No"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Remark"
        Me.DataGridViewTextBoxColumn11.HeaderText = "อ้างอิง"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "เลขที่เอกสาร"
        '
        'frmPopUp_Order
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 435)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_select)
        Me.Controls.Add(Me.gbSearchCriteria)
        Me.Controls.Add(Me.grdPopupList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPopUp_Order"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายการรับสินค้า"
        Me.gbSearchCriteria.ResumeLayout(False)
        Me.gbSearchCriteria.PerformLayout()
        CType(Me.grdPopupList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents gbSearchCriteria As System.Windows.Forms.GroupBox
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
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckOrder_Date As System.Windows.Forms.CheckBox
    Friend WithEvents dtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents col_Order_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Order_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Order_NO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Supplier_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Supplier_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Supplier_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Ref_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
