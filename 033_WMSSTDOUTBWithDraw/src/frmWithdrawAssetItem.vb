' Partial Windows Forms class that declares a file-open dialog, a save button and a set of
' data-grid columns, mostly text columns plus one combo-box column. On load, the form limits the
' dialog to image file types. Any exception during that setup is caught and passed to the shared
' language-message error routine.
Imports System.Data.SqlClient
Imports WMS_STD_Formula.W_Formula
Imports WMS_STD_Formula.W_Module.enmLanguage
Imports BarTender
Imports CrystalDecisions.CrystalReports.Engine
Imports WMS_STD_OUTB_Report.W_OUTB_Report
Imports WMS_STD_OUTB_WithDraw.W_OUTB_WithDraw_Data
Imports WMS_STD_OUTB.W_OUTB_Data
Imports WMS_STD_Master.W_Warehouse
Imports WMS_STD_Master.W_Language
Imports WMS_STD_CONFIGURATION.W_STD_CONFIGURATION_Data
Imports WMS_STD_Master.W_Locaion_Set
Partial Public Class frmWithdrawAssetItem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its Filter is assigned in the Load handler, so the dialog offers only image types plus a
    ''' combined image entry.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Columns are declared WithEvents so that handlers in this class can bind to them through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents col_2Flo4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_2Flo5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbo_HandlingType2 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Col_Withdraw_Package_Qty2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Withdraw_Package2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Package_IndexWithdraw2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Weight2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Volume2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ItemQty2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Item_Package_Index2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Qty_sku2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Package_index_sku2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Package_sku2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Item_Status2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ItemStatus_Index2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Mfg_Date2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ExpDate2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Pallet_Qty2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Pallet_Type2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Withdraw_Index2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_WithDrawItem_Index2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_NewItem2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ItemDefinition_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Comment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DocumentPlan_No2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DocumentPlan_Index2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DocumentPlanItem_Index2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Plan_Process2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSave As System.Windows.Forms.Button

    ''' <summary>
    ''' Runs once, when the form first loads, before it is shown to the user.
    ''' </summary>
    Private Sub frmWithdrawAssetItem_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Dim objLanguage As New WMS_STD_Master.W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
            ' The filter is a list of description|pattern pairs joined by "|", giving five
            ' choices. For example, "Png files (*.png)|*.png" is the fourth pair. The last pair
            ' lists several patterns separated by ";" so that all five extensions show at once.
            ' The dialog's default FilterIndex of 1 selects the first pair, Bmp.
            OpenFileDialog1.Filter = _
           "Bmp files (*.bmp)|*.bmp|" & _
           "Gif files (*.gif)|*.gif|" & _
           "Jpeg files (*.jpg;*.jpeg)|*.jpg;*.jpeg|" & _
           "Png files (*.png)|*.png|" & _
           "All graphic files (*.bmp;*.gif;*.jpg;*.jpeg;*.png)|" & _
           "*.bmp;*.gif;*.jpg;*.jpeg;*.png"
        Catch ex As Exception
            ' Showing the message here keeps a setup failure from escaping the Load event, so the
            ' form still opens without the filter.
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
    End Sub
End Class
