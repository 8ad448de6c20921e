<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItemDummy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmItemDummy))
        Me.grdOrderItem = New System.Windows.Forms.DataGridView
        Me.colOrder_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colQtyPkg = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPkg = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colOrderItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colWeight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colVolume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.grdOrderItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdOrderItem
        '
        Me.grdOrderItem.AllowUserToAddRows = False
        Me.grdOrderItem.AllowUserToDeleteRows = False
        Me.grdOrderItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOrderItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colOrder_No, Me.colSku_Id, Me.colQtyPkg, Me.colPkg, Me.colOrderItem_Index, Me.colSku_Index, Me.colWeight, Me.colVolume})
        Me.grdOrderItem.Location = New System.Drawing.Point(12, 12)
        Me.grdOrderItem.Name = "grdOrderItem"
        Me.grdOrderItem.ReadOnly = True
        Me.grdOrderItem.Size = New System.Drawing.Size(505, 352)
        Me.grdOrderItem.TabIndex = 0
        '
        'colOrder_No
        '
        Me.colOrder_No.HeaderText = "เลขที่ใบรับ"
        Me.colOrder_No.Name = "colOrder_No"
        Me.colOrder_No.ReadOnly = True
        '
        'colSku_Id
        '
        Me.colSku_Id.HeaderText = "รหัส SKU"
        Me.colSku_Id.Name = "colSku_Id"
        Me.colSku_Id.ReadOnly = True
        '
        'colQtyPkg
        '
        Me.colQtyPkg.HeaderText = "จำนวนหีบห่อ"
        Me.colQtyPkg.Name = "colQtyPkg"
        Me.colQtyPkg.ReadOnly = True
        '
        'colPkg
        '
        Me.colPkg.HeaderText = "หีบห่อ"
        Me.colPkg.Name = "colPkg"
        Me.colPkg.ReadOnly = True
        '
        'colOrderItem_Index
        '
        Me.colOrderItem_Index.HeaderText = "OrderItem_Index"
        Me.colOrderItem_Index.Name = "colOrderItem_Index"
        Me.colOrderItem_Index.ReadOnly = True
        Me.colOrderItem_Index.Visible = False
        '
        'colSku_Index
        '
        Me.colSku_Index.HeaderText = "Sku_Index"
        Me.colSku_Index.Name = "colSku_Index"
        Me.colSku_Index.ReadOnly = True
        Me.colSku_Index.Visible = False
        '
        'colWeight
        '
        Me.colWeight.HeaderText = "Weight"
        Me.colWeight.Name = "colWeight"
        Me.colWeight.ReadOnly = True
        Me.colWeight.Visible = False
        '
        'colVolume
        '
        Me.colVolume.HeaderText = "Volume"
        Me.colVolume.Name = "colVolume"
        Me.colVolume.ReadOnly = True
        Me.colVolume.Visible = False
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(410, 381)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 381)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "แก้ไข       "
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "เลขที่ใบรับ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "จำนวนหีบห่อ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "หีบห่อ"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "OrderItem_Index"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Sku_Index"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'frmItemDummy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(529, 431)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.grdOrderItem)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmItemDummy"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายการสินค้าชนิด Dummy"
        CType(Me.grdOrderItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdOrderItem As System.Windows.Forms.DataGridView
    Friend WithEvents colOrder_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colQtyPkg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPkg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOrderItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents colSku_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVolume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
