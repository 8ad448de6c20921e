<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainTransportFuelPriceGap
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
        Me.grdFuelPriceGap = New System.Windows.Forms.DataGridView
        Me.col_TransportFuelPriceGap_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Seq = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_StartPrice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_EndPrice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grpSearchCarrie.SuspendLayout()
        CType(Me.grdFuelPriceGap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.cboSearchCarrie.Items.AddRange(New Object() {"ราคาเริ่มต้น", "ราคาสิ้นสุด"})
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
        Me.btnDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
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
        DataGridViewCellStyle1.Format = "D"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn4.HeaderText = "วันที่เริ่มต้น"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "End_Date"
        DataGridViewCellStyle2.Format = "D"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle2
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
        'grdFuelPriceGap
        '
        Me.grdFuelPriceGap.AllowUserToAddRows = False
        Me.grdFuelPriceGap.AllowUserToDeleteRows = False
        Me.grdFuelPriceGap.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFuelPriceGap.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdFuelPriceGap.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdFuelPriceGap.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_TransportFuelPriceGap_Index, Me.col_Seq, Me.col_StartPrice, Me.col_EndPrice})
        Me.grdFuelPriceGap.Location = New System.Drawing.Point(7, 6)
        Me.grdFuelPriceGap.Name = "grdFuelPriceGap"
        Me.grdFuelPriceGap.ReadOnly = True
        Me.grdFuelPriceGap.Size = New System.Drawing.Size(435, 377)
        Me.grdFuelPriceGap.TabIndex = 4
        '
        'col_TransportFuelPriceGap_Index
        '
        Me.col_TransportFuelPriceGap_Index.DataPropertyName = "TransportFuelPriceGap_Index"
        Me.col_TransportFuelPriceGap_Index.HeaderText = "TransportFuelPriceGap_Index"
        Me.col_TransportFuelPriceGap_Index.Name = "col_TransportFuelPriceGap_Index"
        Me.col_TransportFuelPriceGap_Index.ReadOnly = True
        Me.col_TransportFuelPriceGap_Index.Visible = False
        '
        'col_Seq
        '
        Me.col_Seq.HeaderText = "ลำดับที่"
        Me.col_Seq.Name = "col_Seq"
        Me.col_Seq.ReadOnly = True
        Me.col_Seq.Width = 70
        '
        'col_StartPrice
        '
        Me.col_StartPrice.DataPropertyName = "Price_Start"
        Me.col_StartPrice.HeaderText = "ราคาเริ่มต้น"
        Me.col_StartPrice.Name = "col_StartPrice"
        Me.col_StartPrice.ReadOnly = True
        '
        'col_EndPrice
        '
        Me.col_EndPrice.DataPropertyName = "Price_End"
        Me.col_EndPrice.HeaderText = "ราคาสิ้นสุด"
        Me.col_EndPrice.Name = "col_EndPrice"
        Me.col_EndPrice.ReadOnly = True
        '
        'frmMainTransportFuelPriceGap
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
        Me.Controls.Add(Me.grdFuelPriceGap)
        Me.HelpButton = True
        Me.Name = "frmMainTransportFuelPriceGap"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ช่วงราคาน้ำมัน"
        Me.grpSearchCarrie.ResumeLayout(False)
        Me.grpSearchCarrie.PerformLayout()
        CType(Me.grdFuelPriceGap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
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
    Friend WithEvents grdFuelPriceGap As System.Windows.Forms.DataGridView
    Friend WithEvents col_TransportFuelPriceGap_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Seq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_StartPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_EndPrice As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
