<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_FromStore_Location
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
        Dim ucFromStore_Class1 As ucFromStore_Class = New ucFromStore_Class
        Me.UcFromStore1 = New WMS_STD_REPORT_Design.ucFromStore
        Me.UcLocation1 = New WMS_STD_REPORT_Design.ucLocation
        Me.SuspendLayout()
        '
        'UcFromStore1
        '
        Me.UcFromStore1.Location = New System.Drawing.Point(0, 0)
        Me.UcFromStore1.Name = "UcFromStore1"
        Me.UcFromStore1.Size = New System.Drawing.Size(712, 27)
        Me.UcFromStore1.TabIndex = 0
        ucFromStore_Class1.Room_Desc = ""
        ucFromStore_Class1.Room_Index = ""
        ucFromStore_Class1.Warehouse_Desc = ""
        ucFromStore_Class1.Warehouse_Index = ""
        Me.UcFromStore1.ucFromStore_Object = ucFromStore_Class1
        '
        'UcLocation1
        '
        Me.UcLocation1.Location = New System.Drawing.Point(0, 26)
        Me.UcLocation1.Name = "UcLocation1"
        Me.UcLocation1.Size = New System.Drawing.Size(290, 27)
        Me.UcLocation1.TabIndex = 1
        '
        'uc_FromStore_Location
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UcLocation1)
        Me.Controls.Add(Me.UcFromStore1)
        Me.Name = "uc_FromStore_Location"
        Me.Size = New System.Drawing.Size(734, 52)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents UcFromStore1 As WMS_STD_REPORT_Design.ucFromStore
    Public WithEvents UcLocation1 As WMS_STD_REPORT_Design.ucLocation

End Class
