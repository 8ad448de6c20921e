<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucTimeInterval
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.gbTimeInterval = New System.Windows.Forms.GroupBox()
        Me.txtMonthSelected = New System.Windows.Forms.TextBox()
        Me.lblMonthUnit2 = New System.Windows.Forms.Label()
        Me.chkIncludeNewOrder = New System.Windows.Forms.CheckBox()
        Me.lblMonthUnit = New System.Windows.Forms.Label()
        Me.cboMonthNoMove = New System.Windows.Forms.ComboBox()
        Me.lblTimeInterval = New System.Windows.Forms.Label()
        Me.gbTimeInterval.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbTimeInterval
        '
        Me.gbTimeInterval.Controls.Add(Me.txtMonthSelected)
        Me.gbTimeInterval.Controls.Add(Me.lblMonthUnit2)
        Me.gbTimeInterval.Controls.Add(Me.chkIncludeNewOrder)
        Me.gbTimeInterval.Controls.Add(Me.lblMonthUnit)
        Me.gbTimeInterval.Controls.Add(Me.cboMonthNoMove)
        Me.gbTimeInterval.Controls.Add(Me.lblTimeInterval)
        Me.gbTimeInterval.Location = New System.Drawing.Point(0, 0)
        Me.gbTimeInterval.Name = "gbTimeInterval"
        Me.gbTimeInterval.Size = New System.Drawing.Size(399, 82)
        Me.gbTimeInterval.TabIndex = 2
        Me.gbTimeInterval.TabStop = False
        Me.gbTimeInterval.Text = "ข้อกำหนดการแสดงผล"
        '
        'txtMonthSelected
        '
        Me.txtMonthSelected.Enabled = False
        Me.txtMonthSelected.Location = New System.Drawing.Point(187, 48)
        Me.txtMonthSelected.Name = "txtMonthSelected"
        Me.txtMonthSelected.ReadOnly = True
        Me.txtMonthSelected.Size = New System.Drawing.Size(66, 20)
        Me.txtMonthSelected.TabIndex = 4
        Me.txtMonthSelected.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMonthUnit2
        '
        Me.lblMonthUnit2.AutoSize = True
        Me.lblMonthUnit2.Location = New System.Drawing.Point(266, 51)
        Me.lblMonthUnit2.Name = "lblMonthUnit2"
        Me.lblMonthUnit2.Size = New System.Drawing.Size(33, 13)
        Me.lblMonthUnit2.TabIndex = 5
        Me.lblMonthUnit2.Text = "เดือน"
        '
        'chkIncludeNewOrder
        '
        Me.chkIncludeNewOrder.AutoSize = True
        Me.chkIncludeNewOrder.Location = New System.Drawing.Point(33, 49)
        Me.chkIncludeNewOrder.Name = "chkIncludeNewOrder"
        Me.chkIncludeNewOrder.Size = New System.Drawing.Size(127, 17)
        Me.chkIncludeNewOrder.TabIndex = 3
        Me.chkIncludeNewOrder.Text = "รวมสินค้าที่เข้าภายใน"
        Me.chkIncludeNewOrder.UseVisualStyleBackColor = True
        '
        'lblMonthUnit
        '
        Me.lblMonthUnit.AutoSize = True
        Me.lblMonthUnit.Location = New System.Drawing.Point(266, 24)
        Me.lblMonthUnit.Name = "lblMonthUnit"
        Me.lblMonthUnit.Size = New System.Drawing.Size(33, 13)
        Me.lblMonthUnit.TabIndex = 2
        Me.lblMonthUnit.Text = "เดือน"
        '
        'cboMonthNoMove
        '
        Me.cboMonthNoMove.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonthNoMove.FormattingEnabled = True
        Me.cboMonthNoMove.Items.AddRange(New Object() {"1", "2", "3", "6", "9", "12", "18", "24", "30", "36", "42", "48", "54", "60"})
        Me.cboMonthNoMove.Location = New System.Drawing.Point(187, 22)
        Me.cboMonthNoMove.Name = "cboMonthNoMove"
        Me.cboMonthNoMove.Size = New System.Drawing.Size(66, 21)
        Me.cboMonthNoMove.TabIndex = 1
        '
        'lblTimeInterval
        '
        Me.lblTimeInterval.AutoSize = True
        Me.lblTimeInterval.Location = New System.Drawing.Point(30, 25)
        Me.lblTimeInterval.Name = "lblTimeInterval"
        Me.lblTimeInterval.Size = New System.Drawing.Size(150, 13)
        Me.lblTimeInterval.TabIndex = 0
        Me.lblTimeInterval.Text = "แสดงสินค้าที่ไม่เคลื่อนไหวเกิน"
        '
        'ucTimeInterval
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gbTimeInterval)
        Me.Name = "ucTimeInterval"
        Me.Size = New System.Drawing.Size(408, 89)
        Me.gbTimeInterval.ResumeLayout(False)
        Me.gbTimeInterval.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents gbTimeInterval As System.Windows.Forms.GroupBox
    Public WithEvents txtMonthSelected As System.Windows.Forms.TextBox
    Public WithEvents lblMonthUnit2 As System.Windows.Forms.Label
    Public WithEvents chkIncludeNewOrder As System.Windows.Forms.CheckBox
    Public WithEvents lblMonthUnit As System.Windows.Forms.Label
    Public WithEvents cboMonthNoMove As System.Windows.Forms.ComboBox
    Public WithEvents lblTimeInterval As System.Windows.Forms.Label

End Class
