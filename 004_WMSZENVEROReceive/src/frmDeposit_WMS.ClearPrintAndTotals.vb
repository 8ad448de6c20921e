' Holds the deposit receiving form's row copy, clear, print, close and total logic, working on the
' order item grid and the pallet grid. objStatus selects the path: in ADDNEW a clear fetches a
' fresh order index, while in VIEW it reloads the stored order. Closing in ADDNEW rolls back plan
' rows still marked in process. The item status column is filled per row from the selected
' document type, and the totals boxes are recomputed from the grid cells whenever Get_SumData is
' called.
Option Explicit On
Imports WMS_SM_Formula
Imports CaltaZo
Imports GarteMex
Imports WMS_OP_Barcode
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid column whose cell values Get_SumData adds into the net weight total.
    ''' </summary>
    Friend WithEvents col_Net_Weight As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Field"
#End Region

#Region "Declare Variable"
    ''' <summary>
    ''' Chooses the branch taken by btnClear_Click and by the plan rollback in FormClosing; only
    ''' ADDNEW and VIEW are acted on here.
    ''' </summary>
    Private objStatus As enuOperation_Type
#End Region

    ''' <summary>
    ''' Duplicates the current row into a newly added row and returns 1; any exception is rethrown
    ''' after Counter is put back to 0.
    ''' </summary>
    Public Function RowCopy_OrderItem(ByVal grd As DataGridView) As Integer
        Try
            Dim RowIndex As Integer
            Dim i As Integer
            Dim Cnt As Integer
            Dim SKU_Index As String
            Dim Package_Level As String

            RowIndex = grd.CurrentRow.Index
            Cnt = 0
            i = 0
            ' Counter stays at -9 while the copy runs and is set back to 0 on both success and
            ' failure.
            Counter = -9

            grd.Rows.Add()

            SKU_Index = CStr(grd.Rows(RowIndex).Cells("col_SKU_Index").Value)

            Package_Level = ""
            If Not grd.Rows(RowIndex).Cells("col_Plan_Package").Tag Is Nothing Then
                Package_Level = grd.Rows(RowIndex).Cells("col_Plan_Package").Tag.ToString
            Else
                Package_Level = ""
            End If

            ' The code treats Count - 2 as the row just added, which holds while the grid keeps
            ' its trailing new-row placeholder after Rows.Add.
            getSKU_Package(SKU_Index, Package_Level, grd.Rows.Count - 2)
            get_Package(grd.Rows.Count - 2, SKU_Index)

            ' The two copy loops run after the package lookups, so any cell value or tag those
            ' calls set on the new row is replaced by the source row's.
            For i = 0 To grd.Columns.Count - 1
                grd.Rows(grd.Rows.Count - 2).Cells(i).Value = grd.Rows(RowIndex).Cells(i).Value
            Next

            For i = 0 To grd.Columns.Count - 1
                grd.Rows(grd.Rows.Count - 2).Cells(i).Tag = grd.Rows(RowIndex).Cells(i).Tag
            Next
            grd.Rows(grd.Rows.Count - 2).Cells("cbo_Receive_Package").Tag = grd.Rows(RowIndex).Cells("cbo_Receive_Package").Tag
            ' Blanking the order item index leaves the copy without the source row's index.
            grd.Rows(grd.Rows.Count - 2).Cells("col_OrderItem_Index").Value = ""

            getgrdHandlingType(grd.Rows.Count - 2)

            Counter = 0

            Return 1
        Catch ex As Exception
            Counter = 0
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Returns 1 when at least one USE_AUTO_REFERENCE setting row matches the extra Config_Value =
    ''' 1 filter, and 0 when none matches.
    ''' </summary>
    Public Function SetAUTO_REFERENCE() As Integer

        Dim Config As New config_CustomSetting
        Dim DT As New DataTable

        Try

            Config.GetConfig_Value("USE_AUTO_REFERENCE", " AND Config_Value = 1 ")

            DT = Config.DataTable

            Dim IsAuto As Integer = 0

            If DT.Rows.Count > 0 Then
                IsAuto = 1
            Else
                IsAuto = 0
            End If

            Return IsAuto
        Catch ex As Exception
            Throw ex
        Finally
            DT = Nothing
            Config = Nothing
        End Try

    End Function


#Region "Clear Event"
    ''' <summary>
    ''' Resets defaults and the grid before branching, so a VIEW reload starts from an empty grid
    ''' rather than adding onto old rows.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Dim objRunAlphabet As Sy_Temp_AutoNumber
        Try
            SetDEFAULT_QTY()
            SetDEFAULT_CUSTOMER_INDEX()

            getDocumentType(1)

            grdOrderItem.Rows.Clear()
            btnDelete.Enabled = True
            btnSave.Enabled = True
            txtOrder_No.Text = ""

            Config_Order()
            Config_OrderItem()
            getPalletType()

            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    objRunAlphabet = New Sy_Temp_AutoNumber()
                    ' Only ADDNEW asks the auto number table for a new Order_Index; VIEW keeps the
                    ' existing _order_index and reloads that order.
                    _order_index = objRunAlphabet.getSys_Value("Order_Index")
                    objRunAlphabet = Nothing
                Case enuOperation_Type.VIEW
                    txtOrder_No.ReadOnly = True
                    getOrderHeader(_order_index)
                    getOrderItemDetail(_order_index)
            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region


#Region "getDocumentType_Itemstatus"
    ''' <summary>
    ''' Fills the item status column with the statuses allowed for the chosen document type, then
    ''' sets a default on the given row. With ReceiveType 2 the list comes from the return document
    ''' combo; otherwise it comes from the main combo.
    ''' </summary>
    Public Sub getDocumentType_Itemstatus(ByVal RowIndex As Integer)
        Dim objDataDocument As New ms_DocumentType_ItemStatus(ms_DocumentType_ItemStatus.enuOperation_Type.None)
        Dim objDocType As New ms_DocumentType(ms_DocumentType.enuOperation_Type.None)
        Try
            Dim dt As DataTable
            Dim dt_Data As DataTable

            If Me.ReceiveType = 2 Then
                objDataDocument.SearchDocumentType("", "", Me.cboDocOrderReturn.SelectedValue)
            Else
                objDataDocument.SearchDocumentType("", "", Me.cboDocumentType.SelectedValue)
            End If

            dt_Data = New DataTable
            dt_Data = objDataDocument.DataTable

            ' With no allowed statuses the method shows a message and leaves the row's status
            ' unchanged.
            If dt_Data.Rows.Count = 0 Then
                W_Language.W_MSG_Information("ไม่มีการกำหนดสถานะสินค้าในการรับ ประเภทการรับนี้ ")
                Exit Sub
            End If
            With cbo_ItemStatus
                .DisplayMember = "ItemStatusDes"
                .ValueMember = "ItemStatus_Index"
                .DataSource = dt_Data
            End With

            ' The default is read from the main document type combo whatever ReceiveType is. If
            ' that type's ItemStatus_Index is empty, or the type is not found, the first allowed
            ' status is used instead.
            objDocType.SearchDocumentType(Me.cboDocumentType.SelectedValue)

            dt = New DataTable
            dt = objDocType.DataTable

            If dt.Rows.Count > 0 Then

                If dt.Rows(0)("ItemStatus_Index").ToString <> "" Then
                    grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Value = dt.Rows(0)("ItemStatus_Index").ToString
                Else
                    grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Value = dt_Data.Rows(0)("ItemStatus_Index").ToString
                End If

            Else
                grdOrderItem.Rows(RowIndex).Cells("cbo_ItemStatus").Value = dt_Data.Rows(0)("ItemStatus_Index").ToString
            End If

        Catch ex As Exception
            Throw ex
        Finally
            objDataDocument = Nothing
        End Try

    End Sub
#End Region

#Region "Event Grid Pallet"
    Private Sub grdPallet_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPallet.CellValueChanged
        Dim i As Integer = e.RowIndex
        Try
            If grdPallet.Rows.Count > 0 Then
                ' i is the edited pallet row, so that row is compared. Clearing the cell
                ' raises this event again.
                If grdPallet.Rows(i).Cells("col_UsePallet").Value > grdPallet.Rows(i).Cells("col_Palletqty").Value Then
                    ' Shown when the used count is greater than the pallet quantity in the same
                    ' row; the cell is then blanked.
                    MessageBox.Show("ขออภัยค่ะ จำนวนที่ใช้มีจำนวนมากกว่าจำนวนพาเลทคงเหลือ", "การตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    grdPallet.Rows(i).Cells("col_UsePallet").Value = ""
                End If
            Else
                Exit Sub
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Opens the report form modally for the current order with report id 1, passing company
    ''' details from the first branch row.
    ''' </summary>
    Private Sub btn_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Print.Click
        Try

            Dim frm As frmReportJobOrder
            Dim objCompany As New ml_Branch
            Dim m_Company As New DataTable
            frm = New frmReportJobOrder
            frm.Icon = Me.Icon
            frm.Report_Id = 1

            objCompany.SearchData_Click()

            m_Company = objCompany.GetDataTable

            ' With no branch row the report form is opened with none of the company fields set.
            If m_Company.Rows.Count > 0 Then
                frm.Company_Name = m_Company.Rows(0)("Company_Name").ToString
                frm.Address = m_Company.Rows(0)("Address").ToString
                frm.Postcode = m_Company.Rows(0)("Postcode").ToString
                frm.Tel = m_Company.Rows(0)("Tel").ToString
                frm.Fax = m_Company.Rows(0)("Fax").ToString
                frm.Mobile = m_Company.Rows(0)("Mobile").ToString
                frm.Email = m_Company.Rows(0)("Email").ToString
                frm.District = m_Company.Rows(0)("District").ToString
                frm.Province = m_Company.Rows(0)("Province").ToString
                frm.Image_LoGo = m_Company.Rows(0)("Image_Path").ToString
            End If

            frm.Document_Index = _order_index
            frm.ShowDialog()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub cboDocumentType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDocumentType.SelectionChangeCommitted
        Dim Cnt As Integer
        Try
            ' Stops at Count - 2 so the trailing new-row placeholder is not given a status. Every
            ' call also rebinds the status column's data source.
            For Cnt = 0 To grdOrderItem.Rows.Count - 2
                getDocumentType_Itemstatus(Cnt)
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clean-up on close. Asset balance rows for the order are deleted when the first grid row has
    ''' no order item index. In ADDNEW, plan rows left in process are set back to DOWNMODE.
    ''' </summary>
    Private Sub frmDeposit_WMS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim objBalance As New tb_AssetLocationBalance
        Try

            If grdOrderItem.Rows(0).Cells("col_OrderItem_Index").Value Is Nothing Then
                ' Single quotes in the order index are doubled because the value is built directly
                ' into the WHERE text.
                objBalance.DeleteAsset(" WHERE Order_Index = '" & Replace(_order_index, "'", "''") & "'")
            End If

            If Me.objStatus = enuOperation_Type.ADDNEW Then
                Dim ObjPlanPO As New ml_Receive_PO
                Dim objPlanAsn As New ml_Receive_ASN
                Dim objPlanShipment As New ml_Receive_Shipment
                Dim dt As New DataTable
                Dim I As Integer
                Dim DocumentPlanNo As String
                Dim PlanProcess As Object
                For I = 0 To Me.grdOrderItem.Rows.Count - 1
                    DocumentPlanNo = ""
                    If Not Me.grdOrderItem.Rows(I).Cells("col_DocumentPlan_No").Value Is Nothing Then
                        DocumentPlanNo = Me.grdOrderItem.Rows(I).Cells("col_DocumentPlan_No").Value
                    End If

                    PlanProcess = Me.grdOrderItem.Rows(I).Cells("col_Plan_Process").Value
                    ' PlanProcess is an Object compared late bound against three enums, so the
                    ' first ElseIf whose value matches wins. A PO Success row is skipped before
                    ' the ASN and shipment checks are reached.
                    If PlanProcess = ml_Receive_Plan_PO.enuPlanStatus.PROCESS Then
                        ObjPlanPO.UpdatePOItem(DocumentPlanNo, ml_Receive_Plan_PO.enuPlanStatus.DOWNMODE)
                    ElseIf PlanProcess = ml_Receive_Plan_PO.enuPlanStatus.Success Then
                        Continue For
                    ElseIf PlanProcess = ml_Receive_Plan_ASN.enuPlanStatusASN.Process Then
                        objPlanAsn.UpdateStatusReceive(DocumentPlanNo, ml_Receive_Plan_ASN.enuPlanStatusASN.DOWNMODE)
                    ElseIf PlanProcess = ml_Receive_Plan_Shipment.enuPlanStatusShipMent.Process Then
                        objPlanShipment.UpdateStatusReceive(DocumentPlanNo, ml_Receive_Plan_Shipment.enuPlanStatusShipMent.DOWNMODE)
                    End If
                Next
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        Finally
            ' Set in Finally so the form always closes, even when the clean-up fails.
            e.Cancel = False
        End Try
    End Sub


    ''' <summary>
    ''' Adds six columns over every grid row, skipping cells whose value is Nothing, such as those
    ''' in the placeholder row. It writes formatted totals to the summary boxes. For example,
    ''' quantities 2 and 3.4 sum to 5.4, and the "0" format shows 5.
    ''' </summary>
    Public Sub Get_SumData()
        Dim i As Integer
        Try
            Dim sum_Qty As Double = 0
            Dim Sum_Weight As Double = 0
            Dim Sum_Volume As Double = 0
            Dim Sum_ItemQty As Double = 0
            Dim Sum_ItemPrice As Double = 0
            Dim Sum_Net_Weight As Double = 0
            i = 0
            For i = 0 To Me.grdOrderItem.Rows.Count - 1
                With Me.grdOrderItem.Rows(i)
                    If Not .Cells("col_Qty").Value Is Nothing Then
                        sum_Qty += .Cells("col_Qty").Value
                    End If

                    If Not .Cells("col_Weight").Value Is Nothing Then
                        Sum_Weight += .Cells("col_Weight").Value
                    End If

                    If Not .Cells("col_Volume").Value Is Nothing Then
                        Sum_Volume += .Cells("col_Volume").Value
                    End If

                    If Not .Cells("col_Item_Qty").Value Is Nothing Then
                        Sum_ItemQty += .Cells("col_Item_Qty").Value
                    End If

                    If Not .Cells("col_ItemPrice").Value Is Nothing Then
                        Sum_ItemPrice += .Cells("col_ItemPrice").Value
                    End If

                    If Not .Cells("col_Net_Weight").Value Is Nothing Then
                        Sum_Net_Weight += .Cells("col_Net_Weight").Value
                    End If
                End With

            Next

            Me.txtSumQty.Text = Format(sum_Qty, "0")
            Me.txtSumNet_Wt.Text = Format(Sum_Net_Weight, "#,##0.0000")
            Me.txtSumVolume.Text = Format(Sum_Volume, "#,##0.0000")
            ' The package box shows the item quantity total and the rate box shows the item price
            ' total. For example, weights 1.5 and 0.25 give 1.7500 in the gross weight box.
            Me.txtPackage.Text = Format(Sum_ItemQty, "#,##0.00")
            Me.txtRate.Text = Format(Sum_ItemPrice, "#,##0.00")
            Me.txtSumGrs_Wt.Text = Format(Sum_Weight, "#,##0.0000")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
