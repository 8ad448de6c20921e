' Partial form class that declares the text columns used by the stock card grids and prepares the
' form when it loads. The Load handler fills the reference combo, then picks a show mode and a
' reference value. It switches the form and the grdTran, grdSumStock and grdOrder column captions
' to Thai and sets the application culture to en-GB. It then sets the month date pickers to the
' current month, fills the item status and product type combos, and applies the default customer.
' Every step runs inside one Try, so the first exception skips all later steps.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports WMS_SM_Formula

Partial Public Class frmStockCard_V2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid column fields. Because they are declared WithEvents, other parts of this partial class
    ''' can attach handlers to them with Handles clauses. Similar names such as Col_ProGroup,
    ''' Col_ProGroup1 and Col_ProGroup2 are separate fields, each with its own column object.
    ''' </summary>
    Friend WithEvents Lot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Des_From As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Des_To As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TagNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_pallteNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ProGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Coldate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDocumentType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Company_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Invoice_No_In As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref_No1_In As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref_No3_In As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref_No4_In As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Company_name_out As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref_No2_Out As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref_No3_Out As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref_No4_Out As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mfg_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Exp_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Receive_Location_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Barcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CustomerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LocationBalance_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tag_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Name_Th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Location_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPallNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColOrderNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Order_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Order_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Plot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemStatus_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColQtyBegin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty_Bal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_NetWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_Bal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_Bal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MfgDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSupplier As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColReceive_Location_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCompany_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Name_Eng As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ProGroup1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Barcode1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColOrder_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSKU_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColOrder_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColOrder_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref_No1_Receive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColLot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColExp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMfg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPalletNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPalletName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPalletQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ProGroup2 As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Function"

#Region "Form"

    ''' <summary>
    ''' Runs once when the form loads. Combos are filled before values are selected in them, and the
    ''' culture is set before the date strings are built, so the order of these steps matters.
    ''' </summary>
    Private Sub frmStockCard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            GetReference(108)

            ' SelectedValue only takes effect when the combo already holds an item with that
            ' value, so these selections come after the GetReference call.
            cbShowMode.SelectedIndex = 3
            cboReference.SelectedValue = "-11"

            Dim clsLang As New W_Language(W_Language.enmLanguage.Thai)
            ' With AutoGenerateColumns off, grdTran will not add extra columns from a bound data
            ' source. It shows only the columns it already has, which the caption switch below
            ' then relabels.
            grdTran.AutoGenerateColumns = False
            clsLang.SwitchLanguage(Me)
            clsLang.SW_Language_Column(Me, grdTran)
            clsLang.SW_Language_Column(Me, grdSumStock)
            clsLang.SW_Language_Column(Me, grdOrder)
            ' Only the local reference is dropped. No Dispose is called on the language object.
            clsLang = Nothing
            ' String-to-Date assignments use the current culture, and en-GB reads strings as
            ' day/month/year. Changing this after the next two lines would let the same strings
            ' parse differently or fail.
            Application.CurrentCulture = New System.Globalization.CultureInfo("en-GB")
            ' The start date is built as the string "1/<month>/<year>" and converted implicitly to
            ' a Date under the en-GB culture set above.
            dtpFromDate_M.Value = 1 & "/" & Now.Month & "/" & Now.Year
            ' DaysInMonth gives the last day of the current month, so the range covers the whole
            ' month. For February in a leap year it returns 29, which produces "29/2/<year>".
            dtpToDate_M.Value = System.DateTime.DaysInMonth(System.DateTime.Now.Year, System.DateTime.Now.Month) & "/" & Now.Month & "/" & Now.Year

            getItemStatus_To_ComboBox()

            getProductType_To_ComboBox()
            ' Runs after the two combo loaders, so the status box starts with empty text whatever
            ' those calls displayed.
            cboItemStatus.Text = ""

            ' Applied last, after the reference, date and combo setup above.
            SetDEFAULT_CUSTOMER_INDEX()

        Catch ex As Exception
            ' The error message is shown through W_MSG_Error and the form stays open. Any setup
            ' steps after the failing one are left undone.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region
#End Region
End Class
