' Supports a receiving/deposit form with operation-mode, tag-generation and receive-process enums,
' plus handlers for the keyboard shortcut, the edit button and the tag buttons. Ctrl+Shift+C can
' switch the form and both grids to the TH_lang language and then rerun the load handler. The
' shared _order_index field, exposed through Order_Index, is what the tag and product-list dialogs
' receive. objStatus decides whether the order header is reloaded once the tag dialog closes.
Imports WMS_STD_Master.W_Language
Imports WMS_STD_Formula.W_Communication
Imports WMS_STD_Formula.W_Date_New
Imports System.Data.SqlClient
Imports WMS_STD_Formula.W_SubUnit_NEW
Imports WMS_STD_Master
Imports WMS_STD_INB_Receive_Datalayer
Imports System.Data
Imports WMS_STD_Master_Datalayer.FileMgn

Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the tables that SW_Language_Column returns for each grid; only the shortcut handler in
    ''' this file assigns them.
    ''' </summary>
    Private _odtValidate_grdOrderItem As DataTable
    Private _odtValidate_grdOrderTruckIn As DataTable

    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        CANCEL
        [NULL]
        ''' <summary>
        ''' INSERT has the same value as ADDNEW, so a check for either matches both.
        ''' </summary>
        INSERT = ADDNEW
    End Enum
    Private objStatus As enuOperation_Type


    Public Enum enmGenTag_Type
        NotGen = 0
        NormalGen = 1
        GenPerQty = 2
        ''' <summary>
        ''' These are aliases: Gen_Auto_TAG equals 1 like NormalGen, and Gen_Auto_TAG_by_Qty equals
        ''' 2 like GenPerQty.
        ''' </summary>
        Gen_Auto_TAG = NormalGen
        Gen_Auto_TAG_by_Qty = GenPerQty
    End Enum

    Public Enum Receive_Process_Enum
        None = -9
        PO = 9
        Packing = 7
        ASN = 16
    End Enum

    Private Sub frmDeposit_WMS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.Control AndAlso e.Shift AndAlso e.KeyCode = Keys.C Then

                Dim oConfig As New WMS_STD_Formula.config_CustomSetting
                ' The language switch runs only when the USE_WINDOWNS_CONFIG setting is on;
                ' otherwise the shortcut has no effect.
                If oConfig.getConfig_Key_USE("USE_WINDOWNS_CONFIG") Then
                    Dim oLan As New WMS_STD_Master.W_Language()
                    oLan.SwitchLanguage(Me, WMS_STD_Master.W_Language.enmLang.TH_lang)
                    oLan.SW_Language_Column(Me, grdOrderItem, WMS_STD_Master.W_Language.enmLang.TH_lang)
                    oLan.SW_Language_Column(Me, grdOrderTruckIn, WMS_STD_Master.W_Language.enmLang.TH_lang)
                    _odtValidate_grdOrderItem = oLan.SW_Language_Column(Me, grdOrderItem, WMS_STD_Master.W_Language.enmLang.TH_lang)
                    _odtValidate_grdOrderTruckIn = oLan.SW_Language_Column(Me, grdOrderTruckIn, WMS_STD_Master.W_Language.enmLang.TH_lang)
                    ' The load handler is rerun so the form is rebuilt under the new language; the
                    ' key arguments are passed on as plain EventArgs.
                    frmDeposit_WMS_Load(sender, e)
                End If
            End If

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try
            ' Entering edit mode turns on saving, deleting, copying, picture and truck-in buttons,
            ' and turns off printing, tagging and clearing.
            btnSave.Enabled = True
            cboPrint.Enabled = False
            btnPrintReport.Enabled = False
            btnTag.Enabled = False
            btnClear.Enabled = False


            btnEdit.Enabled = False
            btnDelete.Enabled = True
            btnCopy.Enabled = True
            btnAddPic.Enabled = True
            btnRemovePic.Enabled = True

            btnAdd_TruckIn.Enabled = True
            btnEdit_TruckIn.Enabled = True
            btnDelete_TruckIn.Enabled = True

            ' Grid cells open for editing on a keystroke or F2.
            grdOrderItem.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Property Order_Index() As String
        Get
            Return _order_index
        End Get
        Set(ByVal value As String)
            _order_index = value
        End Set
    End Property

    ''' <summary>
    ''' Both the tag button and the store-in button run this handler.
    ''' </summary>
    Private Sub btnTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTag.Click, btnStoreIn.Click
        Dim USE_tag As Boolean = True
        Try
            ' When putaway by tag is off, the product list opens in SEARCH mode for the current
            ' order; when it is on, the tag form opens.
            If _USE_PUTAWAY_BY_TAG = False Then
                Dim obj As New frmJobOrderProductList(frmJobOrderProductList.enuOperation_Type.SEARCH, _order_index)
                obj.ShowDialog()
            ElseIf _USE_PUTAWAY_BY_TAG = USE_tag Then
                Dim oFrm As New frmTag_Main_V3
                oFrm.Icon = Me.Icon
                oFrm.Order_Index = _order_index
                oFrm.ShowDialog()

                ' In UPDATE mode the order number is locked and the header is reloaded, so the
                ' form reflects changes made in the dialog.
                If objStatus = enuOperation_Type.UPDATE Then
                    txtOrder_No.ReadOnly = True
                    getOrderHeader(_order_index)
                End If

            End If


        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
