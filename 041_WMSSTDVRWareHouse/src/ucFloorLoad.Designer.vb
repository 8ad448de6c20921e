<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucFloorLoad
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.rtsPic = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblSKUID = New System.Windows.Forms.Label()
        Me.lbLOT = New System.Windows.Forms.Label()
        Me.lblSKU = New System.Windows.Forms.Label()
        Me.lblPTYPE = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.rtsPic})
        Me.ShapeContainer1.Size = New System.Drawing.Size(316, 68)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'rtsPic
        '
        Me.rtsPic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.rtsPic.BorderStyle = System.Drawing.Drawing2D.DashStyle.Custom
        Me.rtsPic.Location = New System.Drawing.Point(3, 3)
        Me.rtsPic.Name = "RectangleShape1"
        Me.rtsPic.Size = New System.Drawing.Size(46, 61)
        '
        'lblSKUID
        '
        Me.lblSKUID.AutoSize = True
        Me.lblSKUID.Location = New System.Drawing.Point(60, 3)
        Me.lblSKUID.Name = "lblSKUID"
        Me.lblSKUID.Size = New System.Drawing.Size(57, 13)
        Me.lblSKUID.TabIndex = 1
        Me.lblSKUID.Text = "รหัส SKU :"
        '
        'lbLOT
        '
        Me.lbLOT.AutoSize = True
        Me.lbLOT.Location = New System.Drawing.Point(60, 42)
        Me.lbLOT.Name = "lbLOT"
        Me.lbLOT.Size = New System.Drawing.Size(32, 13)
        Me.lbLOT.TabIndex = 3
        Me.lbLOT.Text = "ล็อต :"
        '
        'lblSKU
        '
        Me.lblSKU.AutoSize = True
        Me.lblSKU.Location = New System.Drawing.Point(60, 16)
        Me.lblSKU.Name = "lblSKU"
        Me.lblSKU.Size = New System.Drawing.Size(52, 13)
        Me.lblSKU.TabIndex = 4
        Me.lblSKU.Text = "ชื่อสินค้า :"
        '
        'lblPTYPE
        '
        Me.lblPTYPE.AutoSize = True
        Me.lblPTYPE.Location = New System.Drawing.Point(60, 29)
        Me.lblPTYPE.Name = "lblPTYPE"
        Me.lblPTYPE.Size = New System.Drawing.Size(61, 13)
        Me.lblPTYPE.TabIndex = 5
        Me.lblPTYPE.Text = "ชนิดสินค้า :"
        '
        'ucFloorLoad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.lblPTYPE)
        Me.Controls.Add(Me.lblSKU)
        Me.Controls.Add(Me.lbLOT)
        Me.Controls.Add(Me.lblSKUID)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "ucFloorLoad"
        Me.Size = New System.Drawing.Size(316, 68)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents rtsPic As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents lblSKUID As System.Windows.Forms.Label
    Public WithEvents lbLOT As System.Windows.Forms.Label
    Public WithEvents lblSKU As System.Windows.Forms.Label
    Public WithEvents lblPTYPE As System.Windows.Forms.Label

End Class
