' Loads per-installation settings into the deposit form. These cover feature switches, the default
' quantity, item status and customer, the auto-tag mode, the image path, order-reference targets
' and the order date. Each setter builds its own config_CustomSetting and reads one of three
' things: a boolean switch, the first row of its DataTable, or a free value through
' GetOther_Where. SET_USESYSTEM and SET_DEFAULTSYSTEM group most of these reads. The file also
' locks the form for viewing, binds the handling-type combo and fills an order row from a PO
' popup.
Imports VB = Microsoft.VisualBasic
Imports WMS_STD_Master
Imports WMS_STD_CONFIGURATION
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master_Datalayer.tb_Customer
Imports WMS_STD_Master.MsgLib
Imports WMS_STD_INB_Report.MSG
Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_Formula
Imports System.Threading

Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

#Region "Variable"
    Friend WithEvents btn_Serial_No As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColumnPO_Item As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PO_Number As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Plan_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Filled from the USE_REPORTPRINTOUT_BOND switch in SET_USESYSTEM; stays False until that
    ''' runs.
    ''' </summary>
    Private USE_REPORTPRINTOUT_BOND As Boolean
#End Region

#Region "Setting System Page Fucntion"
    ''' <summary>
    ''' Each flag takes the switch of the same name in SET_USESYSTEM, so all read False before that
    ''' call.
    ''' </summary>
    Private _USE_PUTAWAY_BY_TAG As Boolean
    Private _USE_Gen_SystemLOT As Boolean
    Private _USE_PACKING_NEW_PRODUCTION As Boolean
    Private _USE_RECEIVED_QTY As Boolean
    Private _USE_BLOCK_LOT As Boolean
    Private _USE_PUTAWAY_BTNCONFIRM As Boolean
    Private _USE_BRANCH_ID As Boolean
    ''' <summary>
    ''' Target names for auto-filled order references; they stay Nothing unless the matching
    ''' USE_AUTO_ORDER_REF switch is on.
    ''' </summary>
    Private _Auto_Fill_Ref1_To As String
    Private _Auto_Fill_Ref2_To As String


    ''' <summary>
    ''' Set by SetAUTO_GENTAG; NotGen when the AUTO_GENTAG key has no row.
    ''' </summary>
    Private _DEFAULT_AUTO_TAG As frmDeposit_WMS.enmGenTag_Type
    Private _DEFAULT_ImagePath As String

    Public Sub SET_USESYSTEM()
        Try
            Dim l_config As New WMS_STD_Formula.config_CustomSetting
            _USE_PUTAWAY_BY_TAG = l_config.getConfig_Key_USE("USE_PUTAWAY_BY_TAG")
            _USE_PUTAWAY_BTNCONFIRM = l_config.getConfig_Key_USE("USE_PUTAWAY_BTNCONFIRM")
            _USE_Gen_SystemLOT = l_config.getConfig_Key_USE("USE_Gen_SystemLOT")
            _USE_PACKING_NEW_PRODUCTION = l_config.getConfig_Key_USE("USE_PACKING_NEW_PRODUCTION")
            _USE_RECEIVED_QTY = l_config.getConfig_Key_USE("USE_RECEIVED_QTY")
            _USE_BLOCK_LOT = l_config.getConfig_Key_USE("USE_BLOCK_LOT")
            _USE_BRANCH_ID = l_config.getConfig_Key_USE("USE_BRANCH_ID")
            USE_REPORTPRINTOUT_BOND = l_config.getConfig_Key_USE("USE_REPORTPRINTOUT_BOND")
            ' When USE_SERIAL is off, the asset tab is removed from tbcOrder rather than hidden,
            ' so turning the switch on later does not bring the tab back on this form instance.
            If l_config.getConfig_Key_USE("USE_SERIAL") Then
                btn_Serial_No.Visible = True
            Else
                btn_Serial_No.Visible = False
                Me.tbcOrder.TabPages.Remove(tbpAsset)
            End If

        Catch ex As Exception
            ' Failures go back to the caller, which decides how to report them.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Runs the setters in this order; an exception in one skips the remaining ones because it
    ''' propagates straight out.
    ''' </summary>
    Public Sub SET_DEFAULTSYSTEM()
        Try
            SetDEFAULT_QTY()
            SetImage_Path()
            SetAUTO_GENTAG()
            SetAUTO_ORDER_REF1_TO()
            SetAUTO_ORDER_REF2_TO()

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' When the switch is off, the field is not touched and keeps any earlier value.
    ''' </summary>
    Public Sub SetAUTO_ORDER_REF1_TO()
        Dim l_config As New WMS_STD_Formula.config_CustomSetting
        If l_config.getConfig_Key_USE("USE_AUTO_ORDER_REF1") Then
            _Auto_Fill_Ref1_To = l_config.GetOther_Where("AUTO_ORDER_REF1_TO", "")
        End If
    End Sub
    Public Sub SetAUTO_ORDER_REF2_TO()
        Dim l_config As New WMS_STD_Formula.config_CustomSetting
        If l_config.getConfig_Key_USE("USE_AUTO_ORDER_REF2") Then
            _Auto_Fill_Ref2_To = l_config.GetOther_Where("AUTO_ORDER_REF2_TO", "")
        End If
    End Sub
    ''' <summary>
    ''' Leaves printing usable but disables every editing button shown here; errors are shown
    ''' through W_Language instead of being rethrown.
    ''' </summary>
    Public Sub ViewOnly()
        Try

            btnPrintReport.Enabled = True
            grbPrintReport.Enabled = True
            cboPrint.Enabled = True

            btnSave.Enabled = False
            btnDelete.Enabled = False
            btnCopy.Enabled = False
            btnClear.Enabled = False
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub


    Public Sub SETCUTOFF_TIME_OFFSET()
        Dim l_config As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Try
            Dim OffsetTime As Double = 0
            Dim l_CutoffOffset_string As String
            ' CUTOFF_TIME_OFFSET holds minutes, and the order date becomes now minus that. A value
            ' of "30" at 10:15 gives 09:45. An empty value leaves dtOrder unchanged, and a
            ' non-numeric one makes CType throw.
            l_CutoffOffset_string = l_config.GetOther_Where("CUTOFF_TIME_OFFSET", "")
            If l_CutoffOffset_string <> "" Then
                OffsetTime = CType(l_CutoffOffset_string, Double)
                dtOrder.Value = Now.AddMinutes(OffsetTime * -1)
            End If

        Catch ex As Exception
            Throw ex
        Finally

        End Try

    End Sub

    Public Sub SetAUTO_GENTAG()
        Dim l_config As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Try
            l_config.GetConfig_Value("AUTO_GENTAG", "")
            dt = l_config.DataTable
            If dt.Rows.Count > 0 Then
                ' The text is converted through the enum's numeric type, so "1" maps to the member
                ' with value 1; a non-numeric value throws.
                _DEFAULT_AUTO_TAG = CType(dt.Rows(0)("Config_Value").ToString, frmDeposit_WMS.enmGenTag_Type)
            Else
                _DEFAULT_AUTO_TAG = frmDeposit_WMS.enmGenTag_Type.NotGen
            End If

        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            l_config = Nothing
        End Try

    End Sub

    Public Sub SetDEFAULT_QTY()
        Dim l_config As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Try
            ' The key's return value is ignored here; the result is read from the DataTable the
            ' call fills.
            l_config.getConfig_Key_DEFUALT("DEFAULT_QTY")
            dt = l_config.DataTable
            If dt.Rows.Count > 0 Then
                Me.DEFAULT_QTY = CType(dt.Rows(0)("Config_Value").ToString, Double)
            Else
                Me.DEFAULT_QTY = 0
            End If

        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            l_config = Nothing
        End Try

    End Sub


    Public Sub SETDEFAULT_CUSTOMER_INDEX()
        Dim l_config As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Try
            ' Unlike the other setters, this uses the return value of getConfig_Key_DEFUALT
            ' directly as the customer index. It loads the customer only when that index is
            ' non-empty. Errors appear in a message box instead of being rethrown.
            _Customer_Index = l_config.getConfig_Key_DEFUALT("DEFAULT_CUSTOMER_INDEX")
            If _Customer_Index <> "" Then
                getCustomer()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            l_config = Nothing
        End Try

    End Sub



    Public Sub SetDEFAULT_ITEMSTATUS()
        Dim l_config As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Try
            l_config.getConfig_Key_DEFUALT("DEFAULT_ITEMSTATUS")
            dt = l_config.DataTable
            If dt.Rows.Count > 0 Then
                Me.DEFAULT_ITEMSTATUS = dt.Rows(0)("Config_Value").ToString
            Else
                ' Falls back to status 1 when no DEFAULT_ITEMSTATUS row exists.
                Me.DEFAULT_ITEMSTATUS = 1
            End If

        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            l_config = Nothing
        End Try

    End Sub


    Private Sub GetAsset(ByVal pOrder_Index As String)

    End Sub
    Public Sub SetImage_Path()
        Dim l_config As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Dim reader As New System.Configuration.AppSettingsReader
        Try
            Dim UseLocalPath As String
            ' AppSettingsReader.GetValue throws when the key is absent from the application config
            ' file.
            UseLocalPath = reader.GetValue("UseLocalPath", GetType(String))
            ' The string is compared numerically, so "0" takes the path from the application
            ' config file and any other number uses the DEFAULT_IMAGE_PATH_ORDER setting. A
            ' non-numeric value throws.
            If UseLocalPath = 0 Then
                _DEFAULT_ImagePath = reader.GetValue("IMAGE_PATH_ORDER", GetType(String))
            Else
                l_config.GetConfig_Value("DEFAULT_IMAGE_PATH_ORDER", "")
                dt = l_config.DataTable

                If dt.Rows.Count > 0 Then
                    _DEFAULT_ImagePath = dt.Rows(0)("Config_Value").ToString
                Else
                    _DEFAULT_ImagePath = ""
                End If

            End If


        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            l_config = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Treats hours 0 through 5, up to 05:59, as still belonging to the previous day while keeping
    ''' the clock time. For example, 03:00 on the 10th becomes 03:00 on the 9th.
    ''' </summary>
    Public Sub SetDate_Time()
        Dim DateToday As Date = DateTime.Now
        If (DateTime.Now.Hour >= 0 And DateTime.Now.Hour <= 5) Then
            DateToday = DateAdd(DateInterval.Day, -1, DateToday)
        End If
        dtOrder.Value = DateToday

    End Sub

    ''' <summary>
    ''' Binds every handling type to cboType, showing Description with HandlingType_Index as the
    ''' selected value. BeginUpdate and EndUpdate hold back redrawing while the source is swapped.
    ''' </summary>
    Private Sub getCboHandlingType()
        Dim i As Integer = 0
        Dim l_tb_HandlingType As New tb_HandlingType(tb_HandlingType.enuOperation_Type.Monitor)
        Dim dt As New DataTable
        Try
            l_tb_HandlingType.GetAllAsDataTable()
            dt = l_tb_HandlingType.DataTable
            cboType.BeginUpdate()
            With cboType
                .DisplayMember = "Description"
                .ValueMember = "HandlingType_Index"
                .DataSource = dt
            End With
            cboType.EndUpdate()

        Catch ex As Exception
            Throw ex
        Finally
            l_tb_HandlingType = Nothing
            dt = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Shows frmPo_popup modally for the SKU and PO number, then copies its PO number, total
    ''' quantity, weight, volume and PO index into row grdRow of grdOrderItem. Returns 1 when this
    ''' succeeds. Returns -10 on any exception, such as an out-of-range row or a missing column, so
    ''' callers must check the code.
    ''' </summary>
    Public Function Setting_PoBySku(ByVal sku_index As String, ByVal grdRow As Integer, ByVal PO_No As String) As Integer
        Try
            Dim frmPop As New frmPo_popup(sku_index, PO_No)
            frmPop.ShowDialog()
            If 1 = 1 Then
                grdOrderItem.Rows(grdRow).Cells("col_PO_Number").Value = frmPop.strPo_No
                ' The popup's total fills both the planned and the received quantity columns.
                grdOrderItem.Rows(grdRow).Cells("col_Plan_Qty").Value = frmPop.dbTotalQty
                grdOrderItem.Rows(grdRow).Cells("col_Qty").Value = frmPop.dbTotalQty
                grdOrderItem.Rows(grdRow).Cells("col_Weight").Value = frmPop.dblWeight
                grdOrderItem.Rows(grdRow).Cells("col_Volume").Value = frmPop.dblVolume
                grdOrderItem.Rows(grdRow).Cells("ColumnPO_Item").Value = frmPop.strPo_Index
                frmPop.Close()
            End If
            frmPop.Dispose()
            Return 1
        Catch ex As Exception
            Return -10
        End Try
    End Function

#End Region

End Class
