<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportTAG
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
        Me.btnPrintTAG = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.pnLeftmenu = New System.Windows.Forms.Panel
        Me.gbCondition = New System.Windows.Forms.GroupBox
        Me.chbSkuID = New System.Windows.Forms.CheckBox
        Me.chbProductName = New System.Windows.Forms.CheckBox
        Me.chbLotNO = New System.Windows.Forms.CheckBox
        Me.chbCus = New System.Windows.Forms.CheckBox
        Me.chbOrderNO = New System.Windows.Forms.CheckBox
        Me.chbDate = New System.Windows.Forms.CheckBox
        Me.chbTAG = New System.Windows.Forms.CheckBox
        Me.btnCustomer = New System.Windows.Forms.Button
        Me.txtCustomer = New System.Windows.Forms.TextBox
        Me.btnProduct = New System.Windows.Forms.Button
        Me.txtLot_NO_End = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtProduct = New System.Windows.Forms.TextBox
        Me.txtLot_NO = New System.Windows.Forms.TextBox
        Me.btnSku = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtSku = New System.Windows.Forms.TextBox
        Me.btnOrderNoEnd = New System.Windows.Forms.Button
        Me.btnOrderNo = New System.Windows.Forms.Button
        Me.txtOrder_NO_End = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtOrder_NO = New System.Windows.Forms.TextBox
        Me.btnTag_Popup_End = New System.Windows.Forms.Button
        Me.btnTag_Popup = New System.Windows.Forms.Button
        Me.txtTAG_Index_end = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtTAG_Index_to = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lb_to = New System.Windows.Forms.Label
        Me.dateEnd = New System.Windows.Forms.DateTimePicker
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.pnLeftmenu.SuspendLayout()
        Me.gbCondition.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnPrintTAG
        '
        Me.btnPrintTAG.Image = My.Resources.Resources.print
        Me.btnPrintTAG.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.btnPrintTAG.Location = New System.Drawing.Point(299, 229)
        Me.btnPrintTAG.Name = "btnPrintTAG"
        Me.btnPrintTAG.Size = New System.Drawing.Size(107, 38)
        Me.btnPrintTAG.TabIndex = 0
        Me.btnPrintTAG.Text = "       รายงาน TAG"
        Me.btnPrintTAG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrintTAG.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(412, 229)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'pnLeftmenu
        '
        Me.pnLeftmenu.BackColor = System.Drawing.SystemColors.Control
        Me.pnLeftmenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnLeftmenu.Controls.Add(Me.gbCondition)
        Me.pnLeftmenu.Location = New System.Drawing.Point(12, 12)
        Me.pnLeftmenu.Name = "pnLeftmenu"
        Me.pnLeftmenu.Size = New System.Drawing.Size(500, 211)
        Me.pnLeftmenu.TabIndex = 66
        '
        'gbCondition
        '
        Me.gbCondition.Controls.Add(Me.chbSkuID)
        Me.gbCondition.Controls.Add(Me.chbProductName)
        Me.gbCondition.Controls.Add(Me.chbLotNO)
        Me.gbCondition.Controls.Add(Me.chbCus)
        Me.gbCondition.Controls.Add(Me.chbOrderNO)
        Me.gbCondition.Controls.Add(Me.chbDate)
        Me.gbCondition.Controls.Add(Me.chbTAG)
        Me.gbCondition.Controls.Add(Me.btnCustomer)
        Me.gbCondition.Controls.Add(Me.txtCustomer)
        Me.gbCondition.Controls.Add(Me.btnProduct)
        Me.gbCondition.Controls.Add(Me.txtLot_NO_End)
        Me.gbCondition.Controls.Add(Me.Label8)
        Me.gbCondition.Controls.Add(Me.txtProduct)
        Me.gbCondition.Controls.Add(Me.txtLot_NO)
        Me.gbCondition.Controls.Add(Me.btnSku)
        Me.gbCondition.Controls.Add(Me.Label7)
        Me.gbCondition.Controls.Add(Me.txtSku)
        Me.gbCondition.Controls.Add(Me.btnOrderNoEnd)
        Me.gbCondition.Controls.Add(Me.btnOrderNo)
        Me.gbCondition.Controls.Add(Me.txtOrder_NO_End)
        Me.gbCondition.Controls.Add(Me.Label4)
        Me.gbCondition.Controls.Add(Me.Label5)
        Me.gbCondition.Controls.Add(Me.txtOrder_NO)
        Me.gbCondition.Controls.Add(Me.btnTag_Popup_End)
        Me.gbCondition.Controls.Add(Me.btnTag_Popup)
        Me.gbCondition.Controls.Add(Me.txtTAG_Index_end)
        Me.gbCondition.Controls.Add(Me.Label2)
        Me.gbCondition.Controls.Add(Me.Label1)
        Me.gbCondition.Controls.Add(Me.txtTAG_Index_to)
        Me.gbCondition.Controls.Add(Me.Label3)
        Me.gbCondition.Controls.Add(Me.lb_to)
        Me.gbCondition.Controls.Add(Me.dateEnd)
        Me.gbCondition.Controls.Add(Me.dtpDate)
        Me.gbCondition.Location = New System.Drawing.Point(7, 2)
        Me.gbCondition.Name = "gbCondition"
        Me.gbCondition.Size = New System.Drawing.Size(488, 206)
        Me.gbCondition.TabIndex = 0
        Me.gbCondition.TabStop = False
        Me.gbCondition.Text = "พิมพ์รายงานใบ TAG"
        '
        'chbSkuID
        '
        Me.chbSkuID.AutoSize = True
        Me.chbSkuID.Location = New System.Drawing.Point(18, 170)
        Me.chbSkuID.Name = "chbSkuID"
        Me.chbSkuID.Size = New System.Drawing.Size(71, 17)
        Me.chbSkuID.TabIndex = 72
        Me.chbSkuID.Tag = "7"
        Me.chbSkuID.Text = "รหัสสินค้า"
        Me.chbSkuID.UseVisualStyleBackColor = True
        '
        'chbProductName
        '
        Me.chbProductName.AutoSize = True
        Me.chbProductName.Location = New System.Drawing.Point(18, 144)
        Me.chbProductName.Name = "chbProductName"
        Me.chbProductName.Size = New System.Drawing.Size(65, 17)
        Me.chbProductName.TabIndex = 71
        Me.chbProductName.Tag = "6"
        Me.chbProductName.Text = "ชื่อสินค้า"
        Me.chbProductName.UseVisualStyleBackColor = True
        '
        'chbLotNO
        '
        Me.chbLotNO.AutoSize = True
        Me.chbLotNO.Location = New System.Drawing.Point(18, 118)
        Me.chbLotNO.Name = "chbLotNO"
        Me.chbLotNO.Size = New System.Drawing.Size(61, 17)
        Me.chbLotNO.TabIndex = 70
        Me.chbLotNO.Tag = "5"
        Me.chbLotNO.Text = "Lot No."
        Me.chbLotNO.UseVisualStyleBackColor = True
        '
        'chbCus
        '
        Me.chbCus.AutoSize = True
        Me.chbCus.Location = New System.Drawing.Point(18, 92)
        Me.chbCus.Name = "chbCus"
        Me.chbCus.Size = New System.Drawing.Size(64, 17)
        Me.chbCus.TabIndex = 69
        Me.chbCus.Tag = "4"
        Me.chbCus.Text = "ชื่อลูกค้า"
        Me.chbCus.UseVisualStyleBackColor = True
        '
        'chbOrderNO
        '
        Me.chbOrderNO.AutoSize = True
        Me.chbOrderNO.Location = New System.Drawing.Point(18, 66)
        Me.chbOrderNO.Name = "chbOrderNO"
        Me.chbOrderNO.Size = New System.Drawing.Size(82, 17)
        Me.chbOrderNO.TabIndex = 68
        Me.chbOrderNO.Tag = "3"
        Me.chbOrderNO.Text = "เลขที่รับฝาก"
        Me.chbOrderNO.UseVisualStyleBackColor = True
        '
        'chbDate
        '
        Me.chbDate.AutoSize = True
        Me.chbDate.Location = New System.Drawing.Point(18, 41)
        Me.chbDate.Name = "chbDate"
        Me.chbDate.Size = New System.Drawing.Size(86, 17)
        Me.chbDate.TabIndex = 67
        Me.chbDate.Tag = "2"
        Me.chbDate.Text = "วันที่รับสินค้า"
        Me.chbDate.UseVisualStyleBackColor = True
        '
        'chbTAG
        '
        Me.chbTAG.AutoSize = True
        Me.chbTAG.Location = New System.Drawing.Point(18, 14)
        Me.chbTAG.Name = "chbTAG"
        Me.chbTAG.Size = New System.Drawing.Size(72, 17)
        Me.chbTAG.TabIndex = 67
        Me.chbTAG.Tag = "1"
        Me.chbTAG.Text = "เลขที่แทก"
        Me.chbTAG.UseVisualStyleBackColor = True
        '
        'btnCustomer
        '
        Me.btnCustomer.Location = New System.Drawing.Point(442, 88)
        Me.btnCustomer.Name = "btnCustomer"
        Me.btnCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnCustomer.TabIndex = 15
        Me.btnCustomer.Text = "..."
        Me.btnCustomer.UseVisualStyleBackColor = True
        '
        'txtCustomer
        '
        Me.txtCustomer.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer.Location = New System.Drawing.Point(114, 90)
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.ReadOnly = True
        Me.txtCustomer.Size = New System.Drawing.Size(322, 20)
        Me.txtCustomer.TabIndex = 14
        '
        'btnProduct
        '
        Me.btnProduct.Location = New System.Drawing.Point(442, 140)
        Me.btnProduct.Name = "btnProduct"
        Me.btnProduct.Size = New System.Drawing.Size(24, 23)
        Me.btnProduct.TabIndex = 23
        Me.btnProduct.Text = "..."
        Me.btnProduct.UseVisualStyleBackColor = True
        '
        'txtLot_NO_End
        '
        Me.txtLot_NO_End.Location = New System.Drawing.Point(336, 116)
        Me.txtLot_NO_End.Name = "txtLot_NO_End"
        Me.txtLot_NO_End.Size = New System.Drawing.Size(100, 20)
        Me.txtLot_NO_End.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(275, 119)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 13)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Lot No."
        '
        'txtProduct
        '
        Me.txtProduct.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtProduct.Location = New System.Drawing.Point(114, 142)
        Me.txtProduct.Name = "txtProduct"
        Me.txtProduct.ReadOnly = True
        Me.txtProduct.Size = New System.Drawing.Size(322, 20)
        Me.txtProduct.TabIndex = 22
        '
        'txtLot_NO
        '
        Me.txtLot_NO.Location = New System.Drawing.Point(114, 116)
        Me.txtLot_NO.Name = "txtLot_NO"
        Me.txtLot_NO.Size = New System.Drawing.Size(100, 20)
        Me.txtLot_NO.TabIndex = 17
        '
        'btnSku
        '
        Me.btnSku.Location = New System.Drawing.Point(442, 166)
        Me.btnSku.Name = "btnSku"
        Me.btnSku.Size = New System.Drawing.Size(24, 23)
        Me.btnSku.TabIndex = 28
        Me.btnSku.Text = "..."
        Me.btnSku.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(250, 119)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 13)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "ถึง"
        '
        'txtSku
        '
        Me.txtSku.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSku.Location = New System.Drawing.Point(114, 168)
        Me.txtSku.Name = "txtSku"
        Me.txtSku.ReadOnly = True
        Me.txtSku.Size = New System.Drawing.Size(322, 20)
        Me.txtSku.TabIndex = 27
        '
        'btnOrderNoEnd
        '
        Me.btnOrderNoEnd.Location = New System.Drawing.Point(442, 62)
        Me.btnOrderNoEnd.Name = "btnOrderNoEnd"
        Me.btnOrderNoEnd.Size = New System.Drawing.Size(24, 23)
        Me.btnOrderNoEnd.TabIndex = 12
        Me.btnOrderNoEnd.Text = "..."
        Me.btnOrderNoEnd.UseVisualStyleBackColor = True
        '
        'btnOrderNo
        '
        Me.btnOrderNo.Location = New System.Drawing.Point(220, 62)
        Me.btnOrderNo.Name = "btnOrderNo"
        Me.btnOrderNo.Size = New System.Drawing.Size(24, 23)
        Me.btnOrderNo.TabIndex = 10
        Me.btnOrderNo.Text = "..."
        Me.btnOrderNo.UseVisualStyleBackColor = True
        '
        'txtOrder_NO_End
        '
        Me.txtOrder_NO_End.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOrder_NO_End.Location = New System.Drawing.Point(336, 64)
        Me.txtOrder_NO_End.Name = "txtOrder_NO_End"
        Me.txtOrder_NO_End.ReadOnly = True
        Me.txtOrder_NO_End.Size = New System.Drawing.Size(100, 20)
        Me.txtOrder_NO_End.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(275, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "เลขที่รับฝาก"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(250, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "ถึง"
        '
        'txtOrder_NO
        '
        Me.txtOrder_NO.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOrder_NO.Location = New System.Drawing.Point(114, 64)
        Me.txtOrder_NO.Name = "txtOrder_NO"
        Me.txtOrder_NO.ReadOnly = True
        Me.txtOrder_NO.Size = New System.Drawing.Size(100, 20)
        Me.txtOrder_NO.TabIndex = 9
        '
        'btnTag_Popup_End
        '
        Me.btnTag_Popup_End.Location = New System.Drawing.Point(442, 10)
        Me.btnTag_Popup_End.Name = "btnTag_Popup_End"
        Me.btnTag_Popup_End.Size = New System.Drawing.Size(24, 23)
        Me.btnTag_Popup_End.TabIndex = 4
        Me.btnTag_Popup_End.Text = "..."
        Me.btnTag_Popup_End.UseVisualStyleBackColor = True
        '
        'btnTag_Popup
        '
        Me.btnTag_Popup.Location = New System.Drawing.Point(220, 10)
        Me.btnTag_Popup.Name = "btnTag_Popup"
        Me.btnTag_Popup.Size = New System.Drawing.Size(24, 23)
        Me.btnTag_Popup.TabIndex = 2
        Me.btnTag_Popup.Text = "..."
        Me.btnTag_Popup.UseVisualStyleBackColor = True
        '
        'txtTAG_Index_end
        '
        Me.txtTAG_Index_end.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTAG_Index_end.Location = New System.Drawing.Point(336, 12)
        Me.txtTAG_Index_end.Name = "txtTAG_Index_end"
        Me.txtTAG_Index_end.ReadOnly = True
        Me.txtTAG_Index_end.Size = New System.Drawing.Size(100, 20)
        Me.txtTAG_Index_end.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(274, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "เลขที่ TAG"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(250, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "ถึง"
        '
        'txtTAG_Index_to
        '
        Me.txtTAG_Index_to.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTAG_Index_to.Location = New System.Drawing.Point(114, 12)
        Me.txtTAG_Index_to.Name = "txtTAG_Index_to"
        Me.txtTAG_Index_to.ReadOnly = True
        Me.txtTAG_Index_to.Size = New System.Drawing.Size(100, 20)
        Me.txtTAG_Index_to.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(275, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "วันที่"
        '
        'lb_to
        '
        Me.lb_to.AutoSize = True
        Me.lb_to.Location = New System.Drawing.Point(250, 43)
        Me.lb_to.Name = "lb_to"
        Me.lb_to.Size = New System.Drawing.Size(19, 13)
        Me.lb_to.TabIndex = 14
        Me.lb_to.Text = "ถึง"
        '
        'dateEnd
        '
        Me.dateEnd.CustomFormat = "dd/MM/yyy"
        Me.dateEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dateEnd.Location = New System.Drawing.Point(336, 38)
        Me.dateEnd.Name = "dateEnd"
        Me.dateEnd.Size = New System.Drawing.Size(100, 20)
        Me.dateEnd.TabIndex = 7
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(114, 38)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpDate.TabIndex = 6
        '
        'frmReportTAG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(519, 274)
        Me.Controls.Add(Me.pnLeftmenu)
        Me.Controls.Add(Me.btnPrintTAG)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReportTAG"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "พิมพ์รายงาน TAG"
        Me.pnLeftmenu.ResumeLayout(False)
        Me.gbCondition.ResumeLayout(False)
        Me.gbCondition.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnPrintTAG As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents pnLeftmenu As System.Windows.Forms.Panel
    Friend WithEvents gbCondition As System.Windows.Forms.GroupBox
    Friend WithEvents lb_to As System.Windows.Forms.Label
    Friend WithEvents dateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtTAG_Index_end As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTAG_Index_to As System.Windows.Forms.TextBox
    Friend WithEvents btnTag_Popup_End As System.Windows.Forms.Button
    Friend WithEvents btnTag_Popup As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnCustomer As System.Windows.Forms.Button
    Friend WithEvents txtCustomer As System.Windows.Forms.TextBox
    Friend WithEvents btnProduct As System.Windows.Forms.Button
    Friend WithEvents txtLot_NO_End As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtProduct As System.Windows.Forms.TextBox
    Friend WithEvents txtLot_NO As System.Windows.Forms.TextBox
    Friend WithEvents btnSku As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSku As System.Windows.Forms.TextBox
    Friend WithEvents btnOrderNoEnd As System.Windows.Forms.Button
    Friend WithEvents btnOrderNo As System.Windows.Forms.Button
    Friend WithEvents txtOrder_NO_End As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtOrder_NO As System.Windows.Forms.TextBox
    Friend WithEvents chbTAG As System.Windows.Forms.CheckBox
    Friend WithEvents chbSkuID As System.Windows.Forms.CheckBox
    Friend WithEvents chbProductName As System.Windows.Forms.CheckBox
    Friend WithEvents chbLotNO As System.Windows.Forms.CheckBox
    Friend WithEvents chbCus As System.Windows.Forms.CheckBox
    Friend WithEvents chbOrderNO As System.Windows.Forms.CheckBox
    Friend WithEvents chbDate As System.Windows.Forms.CheckBox
End Class
