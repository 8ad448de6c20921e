<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainTransportFuelPriceCalendar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.grdTransportFuelPriceCalendar = New System.Windows.Forms.DataGridView
        Me.col_TransportFuelPriceCalendar_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Seq = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Setup_Year = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_StartDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_EndDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_FuelPrice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grpSearchCarrie = New System.Windows.Forms.GroupBox
        Me.lblSearchfrom = New System.Windows.Forms.Label
        Me.btnSearch = New System.Windows.Forms.Button
        Me.cboSearchCarrie = New System.Windows.Forms.ComboBox
        Me.txtSearchKey = New System.Windows.Forms.TextBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.grdTransportFuelPriceCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSearchCarrie.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdTransportFuelPriceCalendar
        '
        Me.grdTransportFuelPriceCalendar.AllowUserToAddRows = False
        Me.grdTransportFuelPriceCalendar.AllowUserToDeleteRows = False
        Me.grdTransportFuelPriceCalendar.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdTransportFuelPriceCalendar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdTransportFuelPriceCalendar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTransportFuelPriceCalendar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_TransportFuelPriceCalendar_Index, Me.col_Seq, Me.col_Setup_Year, Me.col_StartDate, Me.col_EndDate, Me.col_FuelPrice})
        Me.grdTransportFuelPriceCalendar.Location = New System.Drawing.Point(7, 6)
        Me.grdTransportFuelPriceCalendar.Name = "grdTransportFuelPriceCalendar"
        Me.grdTransportFuelPriceCalendar.Size = New System.Drawing.Size(435, 377)
        Me.grdTransportFuelPriceCalendar.TabIndex = 4
        '
        'col_TransportFuelPriceCalendar_Index
        '
        Me.col_TransportFuelPriceCalendar_Index.DataPropertyName = "TransportFuelPriceCalendar_Index"
        Me.col_TransportFuelPriceCalendar_Index.HeaderText = "TransportFuelPriceCalendar_Index"
        Me.col_TransportFuelPriceCalendar_Index.Name = "col_TransportFuelPriceCalendar_Index"
        Me.col_TransportFuelPriceCalendar_Index.Visible = False
        '
        'col_Seq
        '
        Me.col_Seq.HeaderText = "ลำดับที่"
        Me.col_Seq.Name = "col_Seq"
        Me.col_Seq.Width = 70
        '
        'col_Setup_Year
        '
        Me.col_Setup_Year.DataPropertyName = "Setup_Year"
        Me.col_Setup_Year.HeaderText = "ปี"
        Me.col_Setup_Year.Name = "col_Setup_Year"
        '
        'col_StartDate
        '
        Me.col_StartDate.DataPropertyName = "Start_Date"
        DataGridViewCellStyle2.Format = "D"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.col_StartDate.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_StartDate.HeaderText = "วันที่เริ่มต้น"
        Me.col_StartDate.Name = "col_StartDate"
        Me.col_StartDate.Width = 120
        '
        'col_EndDate
        '
        Me.col_EndDate.DataPropertyName = "End_Date"
        DataGridViewCellStyle3.Format = "D"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.col_EndDate.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_EndDate.HeaderText = "วันที่สิ้นสุด"
        Me.col_EndDate.Name = "col_EndDate"
        Me.col_EndDate.Width = 120
        '
        'col_FuelPrice
        '
        Me.col_FuelPrice.DataPropertyName = "Fuel_Price"
        Me.col_FuelPrice.HeaderText = "ราคาน้ำมัน(บาท/ลิตร)"
        Me.col_FuelPrice.Name = "col_FuelPrice"
        Me.col_FuelPrice.Width = 200
        '
        'grpSearchCarrie
        '
        Me.grpSearchCarrie.Controls.Add(Me.lblSearchfrom)
        Me.grpSearchCarrie.Controls.Add(Me.btnSearch)
        Me.grpSearchCarrie.Controls.Add(Me.cboSearchCarrie)
        Me.grpSearchCarrie.Controls.Add(Me.txtSearchKey)
        Me.grpSearchCarrie.Location = New System.Drawing.Point(4, 389)
        Me.grpSearchCarrie.Name = "grpSearchCarrie"
        Me.grpSearchCarrie.Size = New System.Drawing.Size(440, 53)
        Me.grpSearchCarrie.TabIndex = 5
        Me.grpSearchCarrie.TabStop = False
        Me.grpSearchCarrie.Text = "ค้นหา"
        '
        'lblSearchfrom
        '
        Me.lblSearchfrom.AutoSize = True
        Me.lblSearchfrom.Location = New System.Drawing.Point(6, 24)
        Me.lblSearchfrom.Name = "lblSearchfrom"
        Me.lblSearchfrom.Size = New System.Drawing.Size(43, 13)
        Me.lblSearchfrom.TabIndex = 3
        Me.lblSearchfrom.Text = "เงื่อนไข"
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(330, 11)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboSearchCarrie
        '
        Me.cboSearchCarrie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchCarrie.FormattingEnabled = True
        Me.cboSearchCarrie.Items.AddRange(New Object() {"ปี"})
        Me.cboSearchCarrie.Location = New System.Drawing.Point(55, 20)
        Me.cboSearchCarrie.Name = "cboSearchCarrie"
        Me.cboSearchCarrie.Size = New System.Drawing.Size(113, 21)
        Me.cboSearchCarrie.TabIndex = 0
        '
        'txtSearchKey
        '
        Me.txtSearchKey.Location = New System.Drawing.Point(174, 20)
        Me.txtSearchKey.Name = "txtSearchKey"
        Me.txtSearchKey.Size = New System.Drawing.Size(150, 20)
        Me.txtSearchKey.TabIndex = 1
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(344, 448)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.ลบรายการ
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(217, 448)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 38)
        Me.btnDelete.TabIndex = 8
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btnUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdate.Location = New System.Drawing.Point(111, 448)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(100, 38)
        Me.btnUpdate.TabIndex = 7
        Me.btnUpdate.Text = "แก้ไข"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(5, 448)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 38)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "เพิ่ม"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "TransportFuelPriceCalendar_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "TransportFuelPriceCalendar_Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "ลำดับที่"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Setup_Year"
        Me.DataGridViewTextBoxColumn3.HeaderText = "ปี"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Start_Date"
        DataGridViewCellStyle4.Format = "D"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn4.HeaderText = "วันที่เริ่มต้น"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "End_Date"
        DataGridViewCellStyle5.Format = "D"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn5.HeaderText = "วันที่สิ้นสุด"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 120
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Fuel_Price"
        Me.DataGridViewTextBoxColumn6.HeaderText = "ราคาน้ำมัน(บาท/ลิตร)"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 200
        '
        'frmMainTransportFuelPriceCalendar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 493)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.grpSearchCarrie)
        Me.Controls.Add(Me.grdTransportFuelPriceCalendar)
        Me.Name = "frmMainTransportFuelPriceCalendar"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ราคาน้ำมันตามช่วงวันที่"
        CType(Me.grdTransportFuelPriceCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSearchCarrie.ResumeLayout(False)
        Me.grpSearchCarrie.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdTransportFuelPriceCalendar As System.Windows.Forms.DataGridView
    Friend WithEvents col_TransportFuelPriceCalendar_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Seq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Setup_Year As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_StartDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_EndDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_FuelPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grpSearchCarrie As System.Windows.Forms.GroupBox
    Friend WithEvents lblSearchfrom As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboSearchCarrie As System.Windows.Forms.ComboBox
    Friend WithEvents txtSearchKey As System.Windows.Forms.TextBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
