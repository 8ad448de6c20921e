<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucTruck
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
        Me.RectangleShape_Percent_Weight = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape_Area = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape_Percent_Volume = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape_Truck = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblTruck_No = New System.Windows.Forms.Label()
        Me.lblType = New System.Windows.Forms.Label()
        Me.lblPercent_Weight = New System.Windows.Forms.Label()
        Me.lblPercent_Volume = New System.Windows.Forms.Label()
        Me.lblVolume_Total = New System.Windows.Forms.Label()
        Me.lblWeight_Remain = New System.Windows.Forms.Label()
        Me.lblVolume_Remain = New System.Windows.Forms.Label()
        Me.lblWeight_Total = New System.Windows.Forms.Label()
        Me.lblBill_Total = New System.Windows.Forms.Label()
        Me.lblDriver_Name = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape_Percent_Weight, Me.RectangleShape_Area, Me.RectangleShape_Percent_Volume, Me.RectangleShape_Truck})
        Me.ShapeContainer1.Size = New System.Drawing.Size(197, 204)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape_Percent_Weight
        '
        Me.RectangleShape_Percent_Weight.Enabled = False
        Me.RectangleShape_Percent_Weight.FillColor = System.Drawing.Color.Red
        Me.RectangleShape_Percent_Weight.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Percent40
        Me.RectangleShape_Percent_Weight.Location = New System.Drawing.Point(59, 4)
        Me.RectangleShape_Percent_Weight.Name = "RectangleShape_Percent_Weight"
        Me.RectangleShape_Percent_Weight.Size = New System.Drawing.Size(1, 23)
        '
        'RectangleShape_Area
        '
        Me.RectangleShape_Area.Location = New System.Drawing.Point(2, 0)
        Me.RectangleShape_Area.Name = "RectangleShape_Area"
        Me.RectangleShape_Area.SelectionColor = System.Drawing.Color.Red
        Me.RectangleShape_Area.Size = New System.Drawing.Size(192, 201)
        '
        'RectangleShape_Percent_Volume
        '
        Me.RectangleShape_Percent_Volume.Enabled = False
        Me.RectangleShape_Percent_Volume.FillColor = System.Drawing.Color.Yellow
        Me.RectangleShape_Percent_Volume.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Percent40
        Me.RectangleShape_Percent_Volume.Location = New System.Drawing.Point(59, 26)
        Me.RectangleShape_Percent_Volume.Name = "RectangleShape2"
        Me.RectangleShape_Percent_Volume.Size = New System.Drawing.Size(1, 23)
        '
        'RectangleShape_Truck
        '
        Me.RectangleShape_Truck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RectangleShape_Truck.BorderStyle = System.Drawing.Drawing2D.DashStyle.Custom
        Me.RectangleShape_Truck.Location = New System.Drawing.Point(4, 4)
        Me.RectangleShape_Truck.Name = "RectangleShape_Truck"
        Me.RectangleShape_Truck.Size = New System.Drawing.Size(169, 62)
        '
        'lblTruck_No
        '
        Me.lblTruck_No.AutoSize = True
        Me.lblTruck_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTruck_No.Location = New System.Drawing.Point(3, 69)
        Me.lblTruck_No.Name = "lblTruck_No"
        Me.lblTruck_No.Size = New System.Drawing.Size(27, 13)
        Me.lblTruck_No.TabIndex = 1
        Me.lblTruck_No.Text = "กท:"
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblType.Location = New System.Drawing.Point(91, 69)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(54, 13)
        Me.lblType.TabIndex = 6
        Me.lblType.Text = "ประเภท:"
        '
        'lblPercent_Weight
        '
        Me.lblPercent_Weight.AutoSize = True
        Me.lblPercent_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPercent_Weight.Location = New System.Drawing.Point(90, 9)
        Me.lblPercent_Weight.Name = "lblPercent_Weight"
        Me.lblPercent_Weight.Size = New System.Drawing.Size(33, 13)
        Me.lblPercent_Weight.TabIndex = 7
        Me.lblPercent_Weight.Text = "%wt:"
        '
        'lblPercent_Volume
        '
        Me.lblPercent_Volume.AutoSize = True
        Me.lblPercent_Volume.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPercent_Volume.Location = New System.Drawing.Point(91, 30)
        Me.lblPercent_Volume.Name = "lblPercent_Volume"
        Me.lblPercent_Volume.Size = New System.Drawing.Size(37, 13)
        Me.lblPercent_Volume.TabIndex = 8
        Me.lblPercent_Volume.Text = "%vol:"
        '
        'lblVolume_Total
        '
        Me.lblVolume_Total.AutoSize = True
        Me.lblVolume_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVolume_Total.Location = New System.Drawing.Point(12, 164)
        Me.lblVolume_Total.Name = "lblVolume_Total"
        Me.lblVolume_Total.Size = New System.Drawing.Size(68, 13)
        Me.lblVolume_Total.TabIndex = 9
        Me.lblVolume_Total.Text = "ปร.บรรทุก:"
        '
        'lblWeight_Remain
        '
        Me.lblWeight_Remain.AutoSize = True
        Me.lblWeight_Remain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblWeight_Remain.Location = New System.Drawing.Point(5, 146)
        Me.lblWeight_Remain.Name = "lblWeight_Remain"
        Me.lblWeight_Remain.Size = New System.Drawing.Size(75, 13)
        Me.lblWeight_Remain.TabIndex = 10
        Me.lblWeight_Remain.Text = "นน.คงเหลือ:"
        '
        'lblVolume_Remain
        '
        Me.lblVolume_Remain.AutoSize = True
        Me.lblVolume_Remain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVolume_Remain.Location = New System.Drawing.Point(8, 183)
        Me.lblVolume_Remain.Name = "lblVolume_Remain"
        Me.lblVolume_Remain.Size = New System.Drawing.Size(72, 13)
        Me.lblVolume_Remain.TabIndex = 11
        Me.lblVolume_Remain.Text = "ปร.คงเหลือ:"
        '
        'lblWeight_Total
        '
        Me.lblWeight_Total.AutoSize = True
        Me.lblWeight_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblWeight_Total.Location = New System.Drawing.Point(9, 127)
        Me.lblWeight_Total.Name = "lblWeight_Total"
        Me.lblWeight_Total.Size = New System.Drawing.Size(71, 13)
        Me.lblWeight_Total.TabIndex = 9
        Me.lblWeight_Total.Text = "นน.บรรทุก:"
        '
        'lblBill_Total
        '
        Me.lblBill_Total.AutoSize = True
        Me.lblBill_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblBill_Total.Location = New System.Drawing.Point(34, 108)
        Me.lblBill_Total.Name = "lblBill_Total"
        Me.lblBill_Total.Size = New System.Drawing.Size(46, 13)
        Me.lblBill_Total.TabIndex = 9
        Me.lblBill_Total.Text = "จน.บิล:"
        '
        'lblDriver_Name
        '
        Me.lblDriver_Name.AutoSize = True
        Me.lblDriver_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDriver_Name.Location = New System.Drawing.Point(22, 89)
        Me.lblDriver_Name.Name = "lblDriver_Name"
        Me.lblDriver_Name.Size = New System.Drawing.Size(58, 13)
        Me.lblDriver_Name.TabIndex = 9
        Me.lblDriver_Name.Text = "ชื่อคนขับ:"
        '
        'ucTruck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblDriver_Name)
        Me.Controls.Add(Me.lblBill_Total)
        Me.Controls.Add(Me.lblWeight_Total)
        Me.Controls.Add(Me.lblVolume_Remain)
        Me.Controls.Add(Me.lblWeight_Remain)
        Me.Controls.Add(Me.lblVolume_Total)
        Me.Controls.Add(Me.lblPercent_Volume)
        Me.Controls.Add(Me.lblPercent_Weight)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.lblTruck_No)
        Me.Name = "ucTruck"
        Me.Size = New System.Drawing.Size(197, 204)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape_Truck As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape_Percent_Volume As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblTruck_No As System.Windows.Forms.Label
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents lblPercent_Weight As System.Windows.Forms.Label
    Friend WithEvents lblPercent_Volume As System.Windows.Forms.Label
    Friend WithEvents RectangleShape_Area As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape_Percent_Weight As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblVolume_Total As System.Windows.Forms.Label
    Friend WithEvents lblWeight_Remain As System.Windows.Forms.Label
    Friend WithEvents lblVolume_Remain As System.Windows.Forms.Label
    Friend WithEvents lblWeight_Total As System.Windows.Forms.Label
    Friend WithEvents lblBill_Total As System.Windows.Forms.Label
    Friend WithEvents lblDriver_Name As System.Windows.Forms.Label
End Class
