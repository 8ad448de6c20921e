<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExcel_Calc_Location_By_Customer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExcel_Calc_Location_By_Customer))
        Me.btnExport = New System.Windows.Forms.Button()
        Me.lblExportState = New System.Windows.Forms.Label()
        Me.grbCondition = New System.Windows.Forms.GroupBox()
        Me.libResult = New System.Windows.Forms.ListBox()
        Me.btnCustomer = New System.Windows.Forms.Button()
        Me.txtCustomer = New System.Windows.Forms.TextBox()
        Me.chkCustomer = New System.Windows.Forms.CheckBox()
        Me.prbExport = New System.Windows.Forms.ProgressBar()
        Me.locExport = New MRG.Controls.UI.LoadingCircle()
        Me.grbPeriod = New System.Windows.Forms.GroupBox()
        Me.lblBetweenDate = New System.Windows.Forms.Label()
        Me.dtpDate_E = New System.Windows.Forms.DateTimePicker()
        Me.dtpDate_S = New System.Windows.Forms.DateTimePicker()
        Me.dtpMonth = New System.Windows.Forms.DateTimePicker()
        Me.radDate = New System.Windows.Forms.RadioButton()
        Me.radThisMonth = New System.Windows.Forms.RadioButton()
        Me.radMonth = New System.Windows.Forms.RadioButton()
        Me.grbCondition.SuspendLayout()
        Me.grbPeriod.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExport
        '
        resources.ApplyResources(Me.btnExport, "btnExport")
        Me.btnExport.Name = "btnExport"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'lblExportState
        '
        resources.ApplyResources(Me.lblExportState, "lblExportState")
        Me.lblExportState.BackColor = System.Drawing.Color.Transparent
        Me.lblExportState.Name = "lblExportState"
        '
        'grbCondition
        '
        Me.grbCondition.Controls.Add(Me.btnCustomer)
        Me.grbCondition.Controls.Add(Me.txtCustomer)
        Me.grbCondition.Controls.Add(Me.chkCustomer)
        resources.ApplyResources(Me.grbCondition, "grbCondition")
        Me.grbCondition.Name = "grbCondition"
        Me.grbCondition.TabStop = False
        '
        'libResult
        '
        Me.libResult.FormattingEnabled = True
        resources.ApplyResources(Me.libResult, "libResult")
        Me.libResult.Name = "libResult"
        '
        'btnCustomer
        '
        resources.ApplyResources(Me.btnCustomer, "btnCustomer")
        Me.btnCustomer.Name = "btnCustomer"
        Me.btnCustomer.UseVisualStyleBackColor = True
        '
        'txtCustomer
        '
        Me.txtCustomer.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.txtCustomer, "txtCustomer")
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.ReadOnly = True
        Me.txtCustomer.TabStop = False
        '
        'chkCustomer
        '
        resources.ApplyResources(Me.chkCustomer, "chkCustomer")
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'prbExport
        '
        resources.ApplyResources(Me.prbExport, "prbExport")
        Me.prbExport.Name = "prbExport"
        Me.prbExport.Tag = ""
        '
        'locExport
        '
        Me.locExport.Active = True
        Me.locExport.BackColor = System.Drawing.Color.Transparent
        Me.locExport.Color = System.Drawing.SystemColors.Highlight
        Me.locExport.InnerCircleRadius = 5
        resources.ApplyResources(Me.locExport, "locExport")
        Me.locExport.Name = "locExport"
        Me.locExport.NumberSpoke = 12
        Me.locExport.OuterCircleRadius = 11
        Me.locExport.RotationSpeed = 100
        Me.locExport.SpokeThickness = 2
        Me.locExport.StylePreset = MRG.Controls.UI.LoadingCircle.StylePresets.MacOSX
        '
        'grbPeriod
        '
        Me.grbPeriod.Controls.Add(Me.lblBetweenDate)
        Me.grbPeriod.Controls.Add(Me.dtpDate_E)
        Me.grbPeriod.Controls.Add(Me.dtpDate_S)
        Me.grbPeriod.Controls.Add(Me.dtpMonth)
        Me.grbPeriod.Controls.Add(Me.radDate)
        Me.grbPeriod.Controls.Add(Me.radThisMonth)
        Me.grbPeriod.Controls.Add(Me.radMonth)
        resources.ApplyResources(Me.grbPeriod, "grbPeriod")
        Me.grbPeriod.Name = "grbPeriod"
        Me.grbPeriod.TabStop = False
        '
        'lblBetweenDate
        '
        resources.ApplyResources(Me.lblBetweenDate, "lblBetweenDate")
        Me.lblBetweenDate.Name = "lblBetweenDate"
        '
        'dtpDate_E
        '
        resources.ApplyResources(Me.dtpDate_E, "dtpDate_E")
        Me.dtpDate_E.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate_E.Name = "dtpDate_E"
        '
        'dtpDate_S
        '
        resources.ApplyResources(Me.dtpDate_S, "dtpDate_S")
        Me.dtpDate_S.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate_S.Name = "dtpDate_S"
        '
        'dtpMonth
        '
        resources.ApplyResources(Me.dtpMonth, "dtpMonth")
        Me.dtpMonth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMonth.Name = "dtpMonth"
        Me.dtpMonth.ShowUpDown = True
        '
        'radDate
        '
        resources.ApplyResources(Me.radDate, "radDate")
        Me.radDate.Name = "radDate"
        Me.radDate.UseVisualStyleBackColor = True
        '
        'radThisMonth
        '
        resources.ApplyResources(Me.radThisMonth, "radThisMonth")
        Me.radThisMonth.Checked = True
        Me.radThisMonth.Name = "radThisMonth"
        Me.radThisMonth.TabStop = True
        Me.radThisMonth.UseVisualStyleBackColor = True
        '
        'radMonth
        '
        resources.ApplyResources(Me.radMonth, "radMonth")
        Me.radMonth.Name = "radMonth"
        Me.radMonth.UseVisualStyleBackColor = True
        '
        'frmExcel_Calc_Location_By_Customer
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.libResult)
        Me.Controls.Add(Me.grbPeriod)
        Me.Controls.Add(Me.grbCondition)
        Me.Controls.Add(Me.lblExportState)
        Me.Controls.Add(Me.locExport)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.prbExport)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExcel_Calc_Location_By_Customer"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.grbCondition.ResumeLayout(False)
        Me.grbCondition.PerformLayout()
        Me.grbPeriod.ResumeLayout(False)
        Me.grbPeriod.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents lblExportState As System.Windows.Forms.Label
    Friend WithEvents grbCondition As System.Windows.Forms.GroupBox
    Friend WithEvents prbExport As System.Windows.Forms.ProgressBar
    Friend WithEvents libResult As System.Windows.Forms.ListBox
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents btnCustomer As System.Windows.Forms.Button
    Friend WithEvents txtCustomer As System.Windows.Forms.TextBox
    Friend WithEvents locExport As MRG.Controls.UI.LoadingCircle
    Friend WithEvents grbPeriod As System.Windows.Forms.GroupBox
    Friend WithEvents lblBetweenDate As System.Windows.Forms.Label
    Friend WithEvents dtpDate_E As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDate_S As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpMonth As System.Windows.Forms.DateTimePicker
    Friend WithEvents radDate As System.Windows.Forms.RadioButton
    Friend WithEvents radThisMonth As System.Windows.Forms.RadioButton
    Friend WithEvents radMonth As System.Windows.Forms.RadioButton
End Class
