<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPackingBom_Popup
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_select = New System.Windows.Forms.Button()
        Me.gbSearchCriteria = New System.Windows.Forms.GroupBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.cboCondition = New System.Windows.Forms.ComboBox()
        Me.txtCondition = New System.Windows.Forms.TextBox()
        Me.grdPackingBom_Item = New System.Windows.Forms.DataGridView()
        Me.col_PackingBom_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_PackingBom_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_PackingBom_Item = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Name_Th = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Name_eng = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_QtyRemain = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Qty_Receive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_PackingBom_ItemPkg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbSearchCriteria.SuspendLayout()
        CType(Me.grdPackingBom_Item, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = My.Resources.Resources.ออกจากระบบ
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(301, 393)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 3
        Me.btn_cancel.Text = "ออก"
        Me.btn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_select
        '
        Me.btn_select.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(12, 391)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 2
        Me.btn_select.Text = "เลือก"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'gbSearchCriteria
        '
        Me.gbSearchCriteria.Controls.Add(Me.btnSearch)
        Me.gbSearchCriteria.Controls.Add(Me.cboCondition)
        Me.gbSearchCriteria.Controls.Add(Me.txtCondition)
        Me.gbSearchCriteria.Location = New System.Drawing.Point(12, 6)
        Me.gbSearchCriteria.Name = "gbSearchCriteria"
        Me.gbSearchCriteria.Size = New System.Drawing.Size(389, 53)
        Me.gbSearchCriteria.TabIndex = 0
        Me.gbSearchCriteria.TabStop = False
        Me.gbSearchCriteria.Text = "ค้นหา"
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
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
        Me.cboCondition.Items.AddRange(New Object() {"เลขใบประกอบ", "รายการที่ประกอบ", "ชื่อไทย", "ชื่ออังกฤษ", "ปริมาณ", "หน่วย"})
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
        'grdPackingBom_Item
        '
        Me.grdPackingBom_Item.AllowUserToAddRows = False
        Me.grdPackingBom_Item.AllowUserToDeleteRows = False
        Me.grdPackingBom_Item.AllowUserToOrderColumns = True
        Me.grdPackingBom_Item.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.grdPackingBom_Item.BackgroundColor = System.Drawing.Color.White
        Me.grdPackingBom_Item.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdPackingBom_Item.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_PackingBom_Index, Me.col_PackingBom_ID, Me.col_PackingBom_Item, Me.Col_Name_Th, Me.col_Name_eng, Me.col_Qty, Me.col_Weight, Me.col_Volume, Me.col_QtyRemain, Me.col_Qty_Receive, Me.col_PackingBom_ItemPkg})
        Me.grdPackingBom_Item.Location = New System.Drawing.Point(12, 65)
        Me.grdPackingBom_Item.Name = "grdPackingBom_Item"
        Me.grdPackingBom_Item.ReadOnly = True
        Me.grdPackingBom_Item.RowHeadersVisible = False
        Me.grdPackingBom_Item.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPackingBom_Item.Size = New System.Drawing.Size(389, 322)
        Me.grdPackingBom_Item.TabIndex = 1
        '
        'col_PackingBom_Index
        '
        Me.col_PackingBom_Index.HeaderText = "PackingBom_Index"
        Me.col_PackingBom_Index.Name = "col_PackingBom_Index"
        Me.col_PackingBom_Index.ReadOnly = True
        Me.col_PackingBom_Index.Visible = False
        Me.col_PackingBom_Index.Width = 124
        '
        'col_PackingBom_ID
        '
        Me.col_PackingBom_ID.HeaderText = "เลขใบประกอบ"
        Me.col_PackingBom_ID.Name = "col_PackingBom_ID"
        Me.col_PackingBom_ID.ReadOnly = True
        '
        'col_PackingBom_Item
        '
        Me.col_PackingBom_Item.HeaderText = "รายการที่ประกอบ"
        Me.col_PackingBom_Item.Name = "col_PackingBom_Item"
        Me.col_PackingBom_Item.ReadOnly = True
        Me.col_PackingBom_Item.Width = 113
        '
        'Col_Name_Th
        '
        Me.Col_Name_Th.HeaderText = "ชื่อภาษาไทย"
        Me.Col_Name_Th.Name = "Col_Name_Th"
        Me.Col_Name_Th.ReadOnly = True
        Me.Col_Name_Th.Width = 90
        '
        'col_Name_eng
        '
        Me.col_Name_eng.HeaderText = "ชื่อภาษาอังกฤษ"
        Me.col_Name_eng.Name = "col_Name_eng"
        Me.col_Name_eng.ReadOnly = True
        Me.col_Name_eng.Width = 103
        '
        'col_Qty
        '
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = "0"
        Me.col_Qty.DefaultCellStyle = DataGridViewCellStyle1
        Me.col_Qty.HeaderText = "ปริมาณ"
        Me.col_Qty.Name = "col_Qty"
        Me.col_Qty.ReadOnly = True
        Me.col_Qty.Width = 66
        '
        'col_Weight
        '
        Me.col_Weight.HeaderText = "น้ำหนัก"
        Me.col_Weight.Name = "col_Weight"
        Me.col_Weight.ReadOnly = True
        Me.col_Weight.Width = 67
        '
        'col_Volume
        '
        Me.col_Volume.HeaderText = "ปริมาตร"
        Me.col_Volume.Name = "col_Volume"
        Me.col_Volume.ReadOnly = True
        Me.col_Volume.Width = 70
        '
        'col_QtyRemain
        '
        Me.col_QtyRemain.HeaderText = "จำนวน"
        Me.col_QtyRemain.Name = "col_QtyRemain"
        Me.col_QtyRemain.ReadOnly = True
        Me.col_QtyRemain.Width = 65
        '
        'col_Qty_Receive
        '
        Me.col_Qty_Receive.HeaderText = "จำนวนที่รับ"
        Me.col_Qty_Receive.Name = "col_Qty_Receive"
        Me.col_Qty_Receive.ReadOnly = True
        Me.col_Qty_Receive.Width = 85
        '
        'col_PackingBom_ItemPkg
        '
        DataGridViewCellStyle2.NullValue = "-"
        Me.col_PackingBom_ItemPkg.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_PackingBom_ItemPkg.HeaderText = "หน่วย"
        Me.col_PackingBom_ItemPkg.Name = "col_PackingBom_ItemPkg"
        Me.col_PackingBom_ItemPkg.ReadOnly = True
        Me.col_PackingBom_ItemPkg.Width = 60
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "PackingBom_Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 105
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn2.HeaderText = "เลขใบประกอบ"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 130
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn3.HeaderText = "รายการที่ประกอบ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 145
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.HeaderText = "ปริมาณ"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 45
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.NullValue = "-"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn5.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 65
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn6.HeaderText = "ปริมาณ"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 66
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "น้ำหนัก"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 67
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "ปริมาตร"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 70
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "ปริมาณ(คงเหลือ)"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 108
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle6.NullValue = "-"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn10.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 60
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle7.NullValue = "-"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn11.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 60
        '
        'frmPackingBom_Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(412, 440)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_select)
        Me.Controls.Add(Me.gbSearchCriteria)
        Me.Controls.Add(Me.grdPackingBom_Item)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPackingBom_Popup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายการใบประกอบสินค้า"
        Me.gbSearchCriteria.ResumeLayout(False)
        Me.gbSearchCriteria.PerformLayout()
        CType(Me.grdPackingBom_Item, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents gbSearchCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboCondition As System.Windows.Forms.ComboBox
    Friend WithEvents txtCondition As System.Windows.Forms.TextBox
    Friend WithEvents grdPackingBom_Item As System.Windows.Forms.DataGridView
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
    Friend WithEvents col_PackingBom_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PackingBom_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PackingBom_Item As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Name_Th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Name_eng As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_QtyRemain As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Qty_Receive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PackingBom_ItemPkg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
