Partial Class frmInvoice
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Friend WithEvents CmdResetStatus As System.Windows.Forms.Button
    Friend WithEvents txtStr10 As System.Windows.Forms.TextBox
    Friend WithEvents lblStr10 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents grdStorageCharge As System.Windows.Forms.DataGridView
    Friend WithEvents add_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Charge_Value As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_StorageDay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_StorageGroupDay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Charge_Storage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OverFlow_Rental_Unit_Charge_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Storage_Charge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OverFlow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Qty_OverFlow_BF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Qty_OverFlow_IN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Qty_OverFlow_OUT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Qty_OverFlow_BAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Qty_OverFlow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_OverFlow_BF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_OverFlow_IN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_OverFlow_OUT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_OverFlow_BAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_OverFlow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_OverFlow_BF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_OverFlow_IN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_OverFlow_OUT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_OverFlow_BAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_OverFlow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RT_OverFlow_BF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RT_OverFlow_IN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RT_OverFlow_OUT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RT_OverFlow_BAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RT_OverFlow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_OverFlow_BF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_OverFlow_IN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_OverFlow_OUT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_OverFlow_BAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_OverFlow As System.Windows.Forms.DataGridViewTextBoxColumn

#End Region

End Class
