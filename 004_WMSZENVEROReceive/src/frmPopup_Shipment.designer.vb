<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopup_Shipment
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
        Me.btnSearch = New System.Windows.Forms.Button
        Me.cboCondition = New System.Windows.Forms.ComboBox
        Me.txtCondition = New System.Windows.Forms.TextBox
        Me.grdPopupList = New System.Windows.Forms.DataGridView
        Me.col_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_WorkOrder_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_NO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Supplier_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Invoice_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_MAWB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_HAWB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Consignee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ETA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ETD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Pol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Supplier_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Supplier_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_select = New System.Windows.Forms.Button
        Me.gbSearchCriteria.SuspendLayout()
        CType(Me.grdPopupList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbSearchCriteria
        '
        Me.gbSearchCriteria.Controls.Add(Me.btnSearch)
        Me.gbSearchCriteria.Controls.Add(Me.cboCondition)
        Me.gbSearchCriteria.Controls.Add(Me.txtCondition)
        Me.gbSearchCriteria.Location = New System.Drawing.Point(12, 323)
        Me.gbSearchCriteria.Name = "gbSearchCriteria"
        Me.gbSearchCriteria.Size = New System.Drawing.Size(416, 55)
        Me.gbSearchCriteria.TabIndex = 1
        Me.gbSearchCriteria.TabStop = False
        Me.gbSearchCriteria.Text = "ค้นหา"
        '
        'btnSearch
        '
        Me.btnSearch.Image = Global.WMS_ZENVERO_Receive.My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(330, 11)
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
        Me.cboCondition.Items.AddRange(New Object() {"เลขที่ใบ  Shipment", "ลูกค้า"})
        Me.cboCondition.Location = New System.Drawing.Point(7, 19)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(144, 21)
        Me.cboCondition.TabIndex = 0
        '
        'txtCondition
        '
        Me.txtCondition.Location = New System.Drawing.Point(157, 19)
        Me.txtCondition.Name = "txtCondition"
        Me.txtCondition.Size = New System.Drawing.Size(167, 20)
        Me.txtCondition.TabIndex = 1
        '
        'grdPopupList
        '
        Me.grdPopupList.AllowUserToAddRows = False
        Me.grdPopupList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.grdPopupList.BackgroundColor = System.Drawing.Color.White
        Me.grdPopupList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdPopupList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdPopupList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Index, Me.Col_WorkOrder_No, Me.col_NO, Me.col_Date, Me.Col_Customer_Name, Me.col_Supplier_Name, Me.Col_Invoice_No, Me.Col_MAWB, Me.Col_HAWB, Me.Col_Consignee, Me.Col_ETA, Me.Col_ETD, Me.Col_Pol, Me.Col_Customer_ID, Me.Col_Customer_Index, Me.col_Supplier_Index, Me.col_Supplier_ID})
        Me.grdPopupList.Location = New System.Drawing.Point(7, 3)
        Me.grdPopupList.Name = "grdPopupList"
        Me.grdPopupList.RowHeadersVisible = False
        Me.grdPopupList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPopupList.Size = New System.Drawing.Size(878, 314)
        Me.grdPopupList.TabIndex = 0
        '
        'col_Index
        '
        Me.col_Index.DataPropertyName = "Shipment_Index"
        Me.col_Index.HeaderText = "Shipment_Index"
        Me.col_Index.Name = "col_Index"
        Me.col_Index.Visible = False
        Me.col_Index.Width = 89
        '
        'Col_WorkOrder_No
        '
        Me.Col_WorkOrder_No.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_WorkOrder_No.DataPropertyName = "WorkOrder_No"
        Me.Col_WorkOrder_No.HeaderText = "เลขที่ WorkOrder"
        Me.Col_WorkOrder_No.Name = "Col_WorkOrder_No"
        Me.Col_WorkOrder_No.Width = 150
        '
        'col_NO
        '
        Me.col_NO.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col_NO.DataPropertyName = "Shipment_No"
        Me.col_NO.HeaderText = "เลขที่ Shipment"
        Me.col_NO.Name = "col_NO"
        Me.col_NO.ReadOnly = True
        Me.col_NO.Width = 120
        '
        'col_Date
        '
        Me.col_Date.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col_Date.DataPropertyName = "WorkOrder_Date"
        Me.col_Date.HeaderText = "วันที่  WorkOrder"
        Me.col_Date.Name = "col_Date"
        Me.col_Date.ReadOnly = True
        Me.col_Date.Width = 120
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
        'Col_Invoice_No
        '
        Me.Col_Invoice_No.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_Invoice_No.DataPropertyName = "Invoice_No"
        Me.Col_Invoice_No.HeaderText = "Invoice No"
        Me.Col_Invoice_No.Name = "Col_Invoice_No"
        Me.Col_Invoice_No.Width = 120
        '
        'Col_MAWB
        '
        Me.Col_MAWB.DataPropertyName = "Master_BL"
        Me.Col_MAWB.HeaderText = "MAWB"
        Me.Col_MAWB.Name = "Col_MAWB"
        Me.Col_MAWB.Width = 66
        '
        'Col_HAWB
        '
        Me.Col_HAWB.DataPropertyName = "House_BL"
        Me.Col_HAWB.HeaderText = "HAWB"
        Me.Col_HAWB.Name = "Col_HAWB"
        Me.Col_HAWB.Width = 65
        '
        'Col_Consignee
        '
        Me.Col_Consignee.DataPropertyName = "Company_Name"
        Me.Col_Consignee.HeaderText = "Consignee"
        Me.Col_Consignee.Name = "Col_Consignee"
        Me.Col_Consignee.Width = 82
        '
        'Col_ETA
        '
        Me.Col_ETA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_ETA.DataPropertyName = "ETA"
        Me.Col_ETA.HeaderText = "ETA"
        Me.Col_ETA.Name = "Col_ETA"
        '
        'Col_ETD
        '
        Me.Col_ETD.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_ETD.DataPropertyName = "ETD"
        Me.Col_ETD.HeaderText = "ETD"
        Me.Col_ETD.Name = "Col_ETD"
        '
        'Col_Pol
        '
        Me.Col_Pol.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_Pol.DataPropertyName = "POL"
        Me.Col_Pol.HeaderText = "POL"
        Me.Col_Pol.Name = "Col_Pol"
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
        'btn_cancel
        '
        Me.btn_cancel.Image = Global.WMS_ZENVERO_Receive.My.Resources.Resources.ลบรายการ
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(781, 334)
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
        Me.btn_select.Location = New System.Drawing.Point(434, 334)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 2
        Me.btn_select.Text = "เลือก"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'frmPopup_Shipment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(893, 390)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_select)
        Me.Controls.Add(Me.grdPopupList)
        Me.Controls.Add(Me.gbSearchCriteria)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPopup_Shipment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายการ Shipment"
        Me.gbSearchCriteria.ResumeLayout(False)
        Me.gbSearchCriteria.PerformLayout()
        CType(Me.grdPopupList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbSearchCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboCondition As System.Windows.Forms.ComboBox
    Friend WithEvents txtCondition As System.Windows.Forms.TextBox
    Friend WithEvents grdPopupList As System.Windows.Forms.DataGridView
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents col_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_WorkOrder_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_NO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Supplier_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Invoice_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_MAWB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_HAWB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Consignee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ETA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ETD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Pol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Supplier_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Supplier_ID As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
