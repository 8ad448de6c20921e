<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUnLocationReserve_V2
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
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.txtSONO = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.grdList = New System.Windows.Forms.DataGridView()
        Me.txtLotNo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnPopup_SKU = New System.Windows.Forms.Button()
        Me.txtSKU_Name = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Col_Chk = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Col_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SO_NO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Lot_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SKU_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Type_Pallet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Amount_Reserv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Clear = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(709, 269)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(97, 38)
        Me.btnExit.TabIndex = 56
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 269)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(97, 38)
        Me.btnSave.TabIndex = 55
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'txtSONO
        '
        Me.txtSONO.Location = New System.Drawing.Point(71, 11)
        Me.txtSONO.Name = "txtSONO"
        Me.txtSONO.Size = New System.Drawing.Size(170, 20)
        Me.txtSONO.TabIndex = 59
        Me.txtSONO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(26, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 13)
        Me.Label9.TabIndex = 58
        Me.Label9.Text = "SO_No"
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.ค้นหา
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(301, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(91, 45)
        Me.Button1.TabIndex = 60
        Me.Button1.Text = "ค้นหา"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'grdList
        '
        Me.grdList.AllowUserToAddRows = False
        Me.grdList.AllowUserToDeleteRows = False
        Me.grdList.AllowUserToResizeRows = False
        Me.grdList.BackgroundColor = System.Drawing.Color.White
        Me.grdList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Chk, Me.Col_Index, Me.Col_SO_NO, Me.Col_Lot_No, Me.Col_SKU_NAME, Me.Col_Type_Pallet, Me.Col_Amount_Reserv, Me.Col_Clear})
        Me.grdList.Location = New System.Drawing.Point(12, 89)
        Me.grdList.Name = "grdList"
        Me.grdList.RowHeadersVisible = False
        Me.grdList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdList.Size = New System.Drawing.Size(794, 172)
        Me.grdList.TabIndex = 5
        '
        'txtLotNo
        '
        Me.txtLotNo.Location = New System.Drawing.Point(71, 37)
        Me.txtLotNo.Name = "txtLotNo"
        Me.txtLotNo.Size = New System.Drawing.Size(170, 20)
        Me.txtLotNo.TabIndex = 62
        Me.txtLotNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 13)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Lot_No"
        '
        'btnPopup_SKU
        '
        Me.btnPopup_SKU.Location = New System.Drawing.Point(247, 63)
        Me.btnPopup_SKU.Name = "btnPopup_SKU"
        Me.btnPopup_SKU.Size = New System.Drawing.Size(31, 20)
        Me.btnPopup_SKU.TabIndex = 65
        Me.btnPopup_SKU.Text = "..."
        Me.btnPopup_SKU.UseVisualStyleBackColor = True
        '
        'txtSKU_Name
        '
        Me.txtSKU_Name.Location = New System.Drawing.Point(71, 63)
        Me.txtSKU_Name.MaxLength = 50
        Me.txtSKU_Name.Name = "txtSKU_Name"
        Me.txtSKU_Name.Size = New System.Drawing.Size(170, 20)
        Me.txtSKU_Name.TabIndex = 64
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(32, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "สินค้า"
        '
        'Col_Chk
        '
        Me.Col_Chk.DataPropertyName = "chk"
        Me.Col_Chk.HeaderText = ""
        Me.Col_Chk.Name = "Col_Chk"
        Me.Col_Chk.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Col_Chk.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Col_Chk.Width = 30
        '
        'Col_Index
        '
        Me.Col_Index.DataPropertyName = "LocationReserv_Index"
        Me.Col_Index.HeaderText = "Running_Index"
        Me.Col_Index.Name = "Col_Index"
        Me.Col_Index.Visible = False
        '
        'Col_SO_NO
        '
        Me.Col_SO_NO.DataPropertyName = "SO_NO"
        Me.Col_SO_NO.HeaderText = "SO_NO"
        Me.Col_SO_NO.Name = "Col_SO_NO"
        Me.Col_SO_NO.ReadOnly = True
        Me.Col_SO_NO.Width = 150
        '
        'Col_Lot_No
        '
        Me.Col_Lot_No.DataPropertyName = "Lot_No"
        Me.Col_Lot_No.HeaderText = "Lot_No"
        Me.Col_Lot_No.Name = "Col_Lot_No"
        Me.Col_Lot_No.ReadOnly = True
        Me.Col_Lot_No.Width = 150
        '
        'Col_SKU_NAME
        '
        Me.Col_SKU_NAME.DataPropertyName = "SKU_NAME"
        Me.Col_SKU_NAME.HeaderText = "ชื่อสินค้า"
        Me.Col_SKU_NAME.Name = "Col_SKU_NAME"
        Me.Col_SKU_NAME.ReadOnly = True
        Me.Col_SKU_NAME.Width = 200
        '
        'Col_Type_Pallet
        '
        Me.Col_Type_Pallet.DataPropertyName = "Type_Pallet"
        Me.Col_Type_Pallet.HeaderText = "ชนิดพาเลท"
        Me.Col_Type_Pallet.Name = "Col_Type_Pallet"
        Me.Col_Type_Pallet.ReadOnly = True
        '
        'Col_Amount_Reserv
        '
        Me.Col_Amount_Reserv.DataPropertyName = "Amount_Reserv"
        Me.Col_Amount_Reserv.HeaderText = "จำนวนจอง"
        Me.Col_Amount_Reserv.Name = "Col_Amount_Reserv"
        Me.Col_Amount_Reserv.ReadOnly = True
        Me.Col_Amount_Reserv.Width = 60
        '
        'Col_Clear
        '
        Me.Col_Clear.DataPropertyName = "QtyClear"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Clear.DefaultCellStyle = DataGridViewCellStyle1
        Me.Col_Clear.HeaderText = "จำนวนคืนค่าจอง"
        Me.Col_Clear.Name = "Col_Clear"
        '
        'frmUnLocationReserve_V2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(817, 319)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnPopup_SKU)
        Me.Controls.Add(Me.txtSKU_Name)
        Me.Controls.Add(Me.txtLotNo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtSONO)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.grdList)
        Me.Name = "frmUnLocationReserve_V2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "คืนค่าจอง"
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtSONO As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents grdList As System.Windows.Forms.DataGridView
    Friend WithEvents txtLotNo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnPopup_SKU As System.Windows.Forms.Button
    Friend WithEvents txtSKU_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Col_Chk As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SO_NO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Lot_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SKU_NAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Type_Pallet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Amount_Reserv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Clear As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
