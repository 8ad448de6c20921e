<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVehicle_Popup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVehicle_Popup))
        Me.grdVehicle = New System.Windows.Forms.DataGridView
        Me.grbSearch = New System.Windows.Forms.GroupBox
        Me.lblSearchfrom = New System.Windows.Forms.Label
        Me.cboSearchVehicle = New System.Windows.Forms.ComboBox
        Me.txtSearchKey = New System.Windows.Forms.TextBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.grbVehicle = New System.Windows.Forms.GroupBox
        Me.btn_select = New System.Windows.Forms.Button
        Me.PanelOrderItemButton = New System.Windows.Forms.Panel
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
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Driver = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Carrier_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_pallet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Carrier_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.grdVehicle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbSearch.SuspendLayout()
        Me.grbVehicle.SuspendLayout()
        Me.PanelOrderItemButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdVehicle
        '
        Me.grdVehicle.AllowUserToAddRows = False
        Me.grdVehicle.AllowUserToDeleteRows = False
        Me.grdVehicle.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdVehicle.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdVehicle.BackgroundColor = System.Drawing.Color.White
        Me.grdVehicle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdVehicle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Id, Me.Col_No, Me.col_Driver, Me.col_Carrier_desc, Me.Col_Type, Me.Col_weight, Me.Col_volume, Me.Col_pallet, Me.Col_date, Me.Col_Index, Me.col_Carrier_Index})
        Me.grdVehicle.Location = New System.Drawing.Point(6, 19)
        Me.grdVehicle.Name = "grdVehicle"
        Me.grdVehicle.ReadOnly = True
        Me.grdVehicle.RowHeadersVisible = False
        Me.grdVehicle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdVehicle.Size = New System.Drawing.Size(591, 375)
        Me.grdVehicle.TabIndex = 0
        '
        'grbSearch
        '
        Me.grbSearch.Controls.Add(Me.lblSearchfrom)
        Me.grbSearch.Controls.Add(Me.cboSearchVehicle)
        Me.grbSearch.Controls.Add(Me.txtSearchKey)
        Me.grbSearch.Controls.Add(Me.btnSearch)
        Me.grbSearch.Location = New System.Drawing.Point(12, 12)
        Me.grbSearch.Name = "grbSearch"
        Me.grbSearch.Size = New System.Drawing.Size(603, 53)
        Me.grbSearch.TabIndex = 5
        Me.grbSearch.TabStop = False
        Me.grbSearch.Text = "ค้นหา"
        '
        'lblSearchfrom
        '
        Me.lblSearchfrom.AutoSize = True
        Me.lblSearchfrom.Location = New System.Drawing.Point(6, 22)
        Me.lblSearchfrom.Name = "lblSearchfrom"
        Me.lblSearchfrom.Size = New System.Drawing.Size(43, 13)
        Me.lblSearchfrom.TabIndex = 3
        Me.lblSearchfrom.Text = "เงื่อนไข"
        '
        'cboSearchVehicle
        '
        Me.cboSearchVehicle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchVehicle.FormattingEnabled = True
        Me.cboSearchVehicle.Items.AddRange(New Object() {"หมายเลขรถ", "ทะเบียนรถ", "ประเภทรถ", "สังกัด"})
        Me.cboSearchVehicle.Location = New System.Drawing.Point(55, 19)
        Me.cboSearchVehicle.Name = "cboSearchVehicle"
        Me.cboSearchVehicle.Size = New System.Drawing.Size(113, 21)
        Me.cboSearchVehicle.TabIndex = 0
        '
        'txtSearchKey
        '
        Me.txtSearchKey.Location = New System.Drawing.Point(174, 20)
        Me.txtSearchKey.MaxLength = 100
        Me.txtSearchKey.Name = "txtSearchKey"
        Me.txtSearchKey.Size = New System.Drawing.Size(314, 20)
        Me.txtSearchKey.TabIndex = 1
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(494, 9)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(491, 7)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.ลบรายการ
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(321, 7)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 38)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btnUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdate.Location = New System.Drawing.Point(215, 7)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(100, 38)
        Me.btnUpdate.TabIndex = 2
        Me.btnUpdate.Text = "แก้ไข"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(109, 7)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 38)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "เพิ่ม"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'grbVehicle
        '
        Me.grbVehicle.Controls.Add(Me.PanelOrderItemButton)
        Me.grbVehicle.Controls.Add(Me.grdVehicle)
        Me.grbVehicle.Location = New System.Drawing.Point(12, 71)
        Me.grbVehicle.Name = "grbVehicle"
        Me.grbVehicle.Size = New System.Drawing.Size(603, 454)
        Me.grbVehicle.TabIndex = 7
        Me.grbVehicle.TabStop = False
        Me.grbVehicle.Text = "ข้อมูลทะเบียนรถ"
        '
        'btn_select
        '
        Me.btn_select.Image = CType(resources.GetObject("btn_select.Image"), System.Drawing.Image)
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(3, 7)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 8
        Me.btn_select.Text = "เลือก"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'PanelOrderItemButton
        '
        Me.PanelOrderItemButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelOrderItemButton.Controls.Add(Me.btn_select)
        Me.PanelOrderItemButton.Controls.Add(Me.btnExit)
        Me.PanelOrderItemButton.Controls.Add(Me.btnSave)
        Me.PanelOrderItemButton.Controls.Add(Me.btnDelete)
        Me.PanelOrderItemButton.Controls.Add(Me.btnUpdate)
        Me.PanelOrderItemButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOrderItemButton.Location = New System.Drawing.Point(3, 400)
        Me.PanelOrderItemButton.Name = "PanelOrderItemButton"
        Me.PanelOrderItemButton.Size = New System.Drawing.Size(597, 51)
        Me.PanelOrderItemButton.TabIndex = 101
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Vehicle_Id"
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "หมายเลขรถ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Vehicle_No"
        Me.DataGridViewTextBoxColumn2.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "ทะเบียนรถ"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "description"
        Me.DataGridViewTextBoxColumn3.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "ประเภทรถ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Driver_name"
        Me.DataGridViewTextBoxColumn4.FillWeight = 170.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "คนขับ"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 170
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Weight_Vehicle"
        Me.DataGridViewTextBoxColumn5.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "น้ำหนักบรรทุกสูงสุด"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 130
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Volume_Vehicle"
        Me.DataGridViewTextBoxColumn6.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "ปริมาตรบรรทุกสูงสุด"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "pallet_Vehicle"
        Me.DataGridViewTextBoxColumn7.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "พาเลทสูงสุด"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 120
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Vehicle_Date"
        Me.DataGridViewTextBoxColumn8.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "วันที่"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 140
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Vehicle_Index"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Index"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 140
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Vehicle_Index"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Index"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Carrier_Index"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Carrier_Index"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'Col_Id
        '
        Me.Col_Id.DataPropertyName = "Vehicle_Id"
        Me.Col_Id.Frozen = True
        Me.Col_Id.HeaderText = "หมายเลขรถ"
        Me.Col_Id.Name = "Col_Id"
        Me.Col_Id.ReadOnly = True
        '
        'Col_No
        '
        Me.Col_No.DataPropertyName = "Vehicle_No"
        Me.Col_No.FillWeight = 150.0!
        Me.Col_No.HeaderText = "ทะเบียนรถ"
        Me.Col_No.Name = "Col_No"
        Me.Col_No.ReadOnly = True
        Me.Col_No.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_No.Width = 150
        '
        'col_Driver
        '
        Me.col_Driver.DataPropertyName = "Driver_name"
        Me.col_Driver.FillWeight = 170.0!
        Me.col_Driver.HeaderText = "คนขับ"
        Me.col_Driver.Name = "col_Driver"
        Me.col_Driver.ReadOnly = True
        Me.col_Driver.Width = 150
        '
        'col_Carrier_desc
        '
        Me.col_Carrier_desc.DataPropertyName = "Carrier_desc"
        Me.col_Carrier_desc.HeaderText = "สังกัด"
        Me.col_Carrier_desc.Name = "col_Carrier_desc"
        Me.col_Carrier_desc.ReadOnly = True
        '
        'Col_Type
        '
        Me.Col_Type.DataPropertyName = "description"
        Me.Col_Type.FillWeight = 120.0!
        Me.Col_Type.HeaderText = "ประเภทรถ"
        Me.Col_Type.Name = "Col_Type"
        Me.Col_Type.ReadOnly = True
        Me.Col_Type.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Type.Width = 120
        '
        'Col_weight
        '
        Me.Col_weight.DataPropertyName = "Weight_Vehicle"
        Me.Col_weight.FillWeight = 130.0!
        Me.Col_weight.HeaderText = "น้ำหนักบรรทุกสูงสุด"
        Me.Col_weight.Name = "Col_weight"
        Me.Col_weight.ReadOnly = True
        Me.Col_weight.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_weight.Width = 130
        '
        'Col_volume
        '
        Me.Col_volume.DataPropertyName = "Volume_Vehicle"
        Me.Col_volume.FillWeight = 120.0!
        Me.Col_volume.HeaderText = "ปริมาตรบรรทุกสูงสุด"
        Me.Col_volume.Name = "Col_volume"
        Me.Col_volume.ReadOnly = True
        Me.Col_volume.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_volume.Width = 120
        '
        'Col_pallet
        '
        Me.Col_pallet.DataPropertyName = "pallet_Vehicle"
        Me.Col_pallet.FillWeight = 120.0!
        Me.Col_pallet.HeaderText = "พาเลทสูงสุด"
        Me.Col_pallet.Name = "Col_pallet"
        Me.Col_pallet.ReadOnly = True
        Me.Col_pallet.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_pallet.Width = 120
        '
        'Col_date
        '
        Me.Col_date.DataPropertyName = "Vehicle_Date"
        Me.Col_date.HeaderText = "วันที่"
        Me.Col_date.Name = "Col_date"
        Me.Col_date.ReadOnly = True
        Me.Col_date.Visible = False
        Me.Col_date.Width = 140
        '
        'Col_Index
        '
        Me.Col_Index.DataPropertyName = "Vehicle_Index"
        Me.Col_Index.HeaderText = "Index"
        Me.Col_Index.Name = "Col_Index"
        Me.Col_Index.ReadOnly = True
        Me.Col_Index.Visible = False
        '
        'col_Carrier_Index
        '
        Me.col_Carrier_Index.DataPropertyName = "Carrier_Index"
        Me.col_Carrier_Index.HeaderText = "Carrier_Index"
        Me.col_Carrier_Index.Name = "col_Carrier_Index"
        Me.col_Carrier_Index.ReadOnly = True
        Me.col_Carrier_Index.Visible = False
        '
        'frmVehicle_Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(627, 530)
        Me.Controls.Add(Me.grbVehicle)
        Me.Controls.Add(Me.grbSearch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVehicle_Popup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ทะเบียนรถ"
        CType(Me.grdVehicle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbSearch.ResumeLayout(False)
        Me.grbSearch.PerformLayout()
        Me.grbVehicle.ResumeLayout(False)
        Me.PanelOrderItemButton.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdVehicle As System.Windows.Forms.DataGridView
    Friend WithEvents grbSearch As System.Windows.Forms.GroupBox
    Friend WithEvents lblSearchfrom As System.Windows.Forms.Label
    Friend WithEvents cboSearchVehicle As System.Windows.Forms.ComboBox
    Friend WithEvents txtSearchKey As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents grbVehicle As System.Windows.Forms.GroupBox
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Driver As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Carrier_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_pallet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Carrier_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelOrderItemButton As System.Windows.Forms.Panel
End Class
