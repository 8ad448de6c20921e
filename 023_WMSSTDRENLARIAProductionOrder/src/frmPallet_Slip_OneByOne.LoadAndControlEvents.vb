' Loads and drives the pallet-slip form. On load it fills the lookup combos (document type, plant,
' shift, ERP location, item status), applies default indexes and shows or hides the print button
' according to chkQc. For an UPDATE operation it also pulls the production order's existing slip
' data and recomputes tag quantities. Choosing a plant fills the production-line combo, and
' choosing a line fills the machinery combo, each with a "-11" placeholder row at the top. Edits
' to the per-pallet quantity refresh the package ratio through ratioPackage before recalculating.
' Closing the form kills each running process named bartend.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_RENLARIA_ProductionOrder_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_CONFIGURATION
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmPallet_Slip_OneByOne
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Operation mode read from objStatus in the Load handler, where only ADDNEW and UPDATE have
    ''' branches and only UPDATE loads existing data.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        SEARCH
        CANCEL
        NULL
    End Enum

    Private Sub frmPallet_Slip_OneByOne_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        txtTAGNo.Enabled = False
        txtPalletNo.Enabled = False
        Try
            GetDocumentType(1)
            GetPlant()
            GetShift()
            Config_PopupDocRef()
            '------------------default----------------
            SetDEFAULT_CUSTOMER_INDEX()
            SetDEFAULT_NOT_PO_INDEX()
            SetDEFAULT_ITEMSTATUS_INDEX()
            '----------------------------------------
            cboShift3.SelectedIndex = 0
            GetERP_Locaiton("")
            GetItemStatus()

            ' chkQc sets print-button visibility: a value of 3 hides it and any other value shows
            ' it. The SKU search button is hidden in every case.
            Select Case chkQc
                Case 1
                    btn_Print.Visible = True
                    btnSeachSKU.Visible = False
                Case 3
                    btn_Print.Visible = False
                    btnSeachSKU.Visible = False
                Case Else
                    btn_Print.Visible = True
                    btnSeachSKU.Visible = False
            End Select


            Select Case objStatus
                Case enuOperation_Type.ADDNEW

                Case enuOperation_Type.UPDATE

                    ' In UPDATE the order matters. The slip data is loaded first, then the report
                    ' list for process 203, then the package combos for _SKU_index. The combos
                    ' must be filled before cboPackageCtn.Text is set below, because selecting by
                    ' text needs the list items to be present.
                    getPalletSlipData(_ProductionOrder_Index)
                    getReportName(203)
                    CalQTYTAG()

                    GetPackage_Sku()
                    getPackageCtn(_SKU_index)

                    '=======
                    Select Case chkQc
                        ' When chkQc is 1, the quantity per pallet is forced to 1 and the carton
                        ' package copies the base package's text. Otherwise the carton package is
                        ' selected by the text "CTN".
                        Case 1
                            txtQtyPerPallet.Text = 1
                            cboPackageCtn.Text = cboPackage.Text
                        Case Else
                            cboPackageCtn.Text = "CTN"

                    End Select
                    ' Reading SelectedValue after setting Text picks up the index of the item
                    ' matched by that text. The package ratio is refreshed before CalQTYTAG_Load
                    ' runs.
                    _RatioPackage_index = cboPackageCtn.SelectedValue
                    ratioPackage(_RatioPackage_index)
                    CalQTYTAG_Load()
            End Select

            btn_Print.Focus()
            ' _Frist_Opent is cleared only when every load step succeeds. If any step throws, the
            ' error is shown and the flag keeps its previous value.
            _Frist_Opent = False
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Binds cboPrint to the reports for the given process id, showing Description and using
    ''' Report_Name as the value. Errors are rethrown, and on the load path the Load handler
    ''' displays them.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)
        Dim configReport As New config_Report
        Dim tmpTable As New DataTable
        Try
            configReport.GetListReportName((Process_Id))
            tmpTable = configReport.DataTable


            With cboPrint
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = tmpTable

            End With
        Catch ex As Exception
            Throw ex

        Finally
            configReport = Nothing
            tmpTable = Nothing
        End Try

    End Sub


    ''' <summary>
    ''' Reads the USE_IS_GARRATO_RM setting into _IS_GARRATO_RM and relabels the date and temp
    ''' labels. When the setting is on, the shift combo and its label are hidden. Any exception
    ''' leaves the labels unchanged.
    ''' </summary>
    Public Sub CheckIS_RM()
        Try
            Dim objConfig As New WMS_STD_Formula.config_CustomSetting
            _IS_GARRATO_RM = objConfig.getConfig_Key_USE("USE_IS_GARRATO_RM")
            If _IS_GARRATO_RM = True Then
                lblPostingDate.Text = "วันรับของ :"
                lblTemp.Text = "Container No :"
                cboShift3.Visible = False
                lblShift.Visible = False
            Else
                lblPostingDate.Text = "วันผลิต :"
                lblTemp.Text = "WNY/TDI Pallet# :"
                cboShift3.Visible = True
                lblShift.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Locks the header group, plant, order date, document reference and document type. Save,
    ''' posting date and expiry date stay editable.
    ''' </summary>
    Public Sub ControlEnable()
        groupBox1.Enabled = False
        btnSave.Enabled = True
        cboPlant.Enabled = False
        If chkQc = 7 Then

        Else


        End If
        dtpOrderDate.Enabled = False
        dtPostingDate.Enabled = True
        dtExpireDate.Enabled = True
        btnDocRef.Enabled = False
        cboDocumentType.Enabled = False
    End Sub

#Region "HeadOfTag"

    Private Sub cboPlant_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboPlant.SelectedIndexChanged
        Try
            GetLineFilterBy_Plant(cboPlant.SelectedValue)
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub GetLineFilterBy_Plant(pIndex As String)
        Try
            Dim ms_Production As New ms_ProductionLine(ms_ProductionLine.enuOperation_Type.SEARCH)
            Dim dt As New DataTable
            ' Single quotes in the plant index are doubled before it is placed inside the quoted
            ' filter literal, so A'1 becomes A''1.
            ms_Production.getAllProductionLine(" AND Plant_Index = '" & Replace(pIndex, "'", "''") & "'")
            dt = ms_Production.GetDataTable
            Dim tmpRow As DataRow
            ' A placeholder row with index "-11" is inserted at position 0, so the combo offers it
            ' even when no lines match the plant.
            tmpRow = dt.NewRow
            tmpRow("ProductionLine_Index") = "-11"
            tmpRow("Description") = "ไม่ระบุ"
            dt.Rows.InsertAt(tmpRow, 0)
            With cboLine
                .ValueMember = "ProductionLine_Index"
                .DisplayMember = "Description"
                ' DataSource is set after the member names. Binding the list can raise cboLine's
                ' SelectedIndexChanged, which cascades into the machinery lookup.
                .DataSource = dt
            End With
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

    Private Sub txtTotalPallet_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTotalPallet.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Pressing Enter here and leaving the box (below) both run the same two
                ' recalculations in the same order.
                CalTotalPallet()
                CalTotalQty()
            End If

        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    Private Sub txtTotalPallet_Leave(sender As Object, e As System.EventArgs) Handles txtTotalPallet.Leave
        Try

            CalTotalPallet()
            CalTotalQty()
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnsaveG_Click(sender As System.Object, e As System.EventArgs) Handles btnsaveG.Click
        Try
            ' Document reference, batch and SKU are checked in that order. The first empty one
            ' stops the save with a message and gets focus. The header group is locked only when
            ' all three are filled.
            If txtDocument.Text = "" Then
                W_MSG_Error("กรุณาระบุเอกสารอ้างอิง")
                txtDocument.Focus()
                Exit Sub
            End If
            If txtBatch.Text = "" Then
                W_MSG_Error("กรุณาระบุเลขที่ Batch")
                txtBatch.Focus()
                Exit Sub
            End If
            If txtSKU_ID.Text = "" Then
                W_MSG_Error("กรุณาระบุสินค้า")
                txtSKU_ID.Focus()
                Exit Sub
            End If
            groupBox1.Enabled = False
            btn_Print.Focus()
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    Private Sub txtSKU_ID_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtSKU_ID.KeyPress

    End Sub

    Private Sub dtPostingDate_ValueChanged(sender As Object, e As System.EventArgs) Handles dtPostingDate.ValueChanged, dtpOrderDate.ValueChanged
        Try
            Dim datenow As Date = Nothing

            ' This handler fires for both posting-date and order-date changes, but expiry is
            ' always derived from the posting date. Days are added first, then months, then years.
            ' Adding a month to the 31st of a 30-day month lands on the 30th, because AddMonths
            ' clamps to the month's last day.
            datenow = dtPostingDate.Value.AddDays(expD).AddMonths(expM).AddYears(expY)
            dtExpireDate.Text = datenow


        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtBatch_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBatch.KeyDown

    End Sub

    Private Sub txtBatch_TextChanged(sender As Object, e As System.EventArgs) Handles txtBatch.TextChanged

    End Sub

    Private Sub cboPackageCtn_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboPackageCtn.SelectedIndexChanged
        ' The ratio is recomputed whenever the carton package changes. A zero _RatioQty is shown
        ' as 0.
        _RatioPackage_index = cboPackageCtn.SelectedValue
        ratioPackage(_RatioPackage_index)

        If _RatioQty <> 0 Then
            lblratioPackage.Text = _RatioQty

        Else

            lblratioPackage.Text = 0

        End If
    End Sub

    Private Sub txtQtyPerPallet_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtQtyPerPallet.KeyDown
        Try

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub cboShift3_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboShift3.SelectedIndexChanged
        If cboShift3.SelectedIndex = 0 Then
            Exit Sub
        ElseIf cboShift3.SelectedIndex = 1 Then

        End If
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        groupBox1.Enabled = True
    End Sub

    Private Sub txtNumPrint_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub txtQtyPerPallet_TextChanged(sender As Object, e As System.EventArgs) Handles txtQtyPerPallet.TextChanged
        Try
            ' Empty text is ignored, so clearing the box does not trigger a recalculation.
            If Len(txtQtyPerPallet.Text) < 1 Then
                Exit Sub
            End If
            If IsNumeric(txtQtyPerPallet.Text) Then
                If Val(txtQtyPerPallet.Text) < 0 Then
                    ' Negative values are reset to 0. Assigning Text here re-enters this handler
                    ' with "0".
                    txtQtyPerPallet.Text = 0
                End If

                _RatioPackage_index = cboPackageCtn.SelectedValue
                ratioPackage(_RatioPackage_index)
                If _Remain_Qty <= 0 Then

                Else
                    ' txtQtyBaseUnit is rewritten only when pallet qty × ratio exceeds
                    ' _Remain_Qty. For example, remaining 100, 5 per pallet and ratio 24 give 120,
                    ' which is more than 100, so 120 is written. When the remaining quantity is
                    ' zero or below, nothing is written.
                    If _Remain_Qty < CDbl(txtQtyPerPallet.Text) * _RatioQty Then
                        txtQtyBaseUnit.Text = Val(txtQtyPerPallet.Text) * _RatioQty
                        _QtyBaseUnit = txtQtyBaseUnit.Text
                    End If

                End If

                ' _Qty_Per_Pallet is stored before CalQTYTAG, which runs for every numeric entry.
                _Qty_Per_Pallet = txtQtyPerPallet.Text
                CalQTYTAG()

            Else
                If txtQtyPerPallet.Text = "" Then

                Else
                    ' Non-numeric text is replaced by 0, which re-raises this event with a valid
                    ' number, and then a warning is shown.
                    txtQtyPerPallet.Text = 0
                    MsgBox(" โปรดใส่จำนวนที่เป็นตัวเลข !! ")


                End If
                Exit Sub

            End If

        Catch ex As Exception
            Throw ex

        End Try
    End Sub

    Private Sub GroupBox3_Enter(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub cboDocumentType_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboDocumentType.SelectedIndexChanged
        Try

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub txtRemain_TextChanged(sender As Object, e As System.EventArgs) Handles txtRemain.TextChanged
        Try

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub frmPallet_Slip_OneByOne_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            Dim objArrayProcesses() As System.Diagnostics.Process
            Dim objArrayItem As System.Diagnostics.Process

            ' Return an array containing all instances of the specific process 
            objArrayProcesses = _
                System.Diagnostics.Process.GetProcessesByName("bartend")

            ' GetProcessesByName matches by process name without its extension. Each match is
            ' killed in turn, and an exception from any kill ends the loop and is rethrown.
            For Each objArrayItem In objArrayProcesses
                objArrayItem.Kill()
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub cboLine_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboLine.SelectedIndexChanged
        Try
            GetMachinery_FilterBy_ProductionLine(cboLine.SelectedValue)
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub GetMachinery_FilterBy_ProductionLine(pIndex As String)
        Try
            Dim ms_Machinery As New ProductionOrderTransaction
            Dim dt As New DataTable
            ' Follows the same pattern as the line lookup: machinery rows for the chosen line,
            ' plus a "-11" placeholder inserted at the top.
            ms_Machinery.SearchData_Machinery_FilterBy_ProductionLine(pIndex)
            dt = ms_Machinery.GetDataTable
            Dim tmpRow As DataRow
            tmpRow = dt.NewRow
            tmpRow("Machinery_Index") = "-11"
            tmpRow("Description") = "ไม่ระบุ"
            dt.Rows.InsertAt(tmpRow, 0)
            With cboMachinery
                .ValueMember = "Machinery_Index"
                .DisplayMember = "Description"
                .DataSource = dt
            End With
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub


End Class
