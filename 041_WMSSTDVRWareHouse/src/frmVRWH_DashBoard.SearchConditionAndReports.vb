' Builds the filter text for the dashboard's stock searches and opens the report forms listed in
' lsvReport. SetCondition_forSearch reads the search panel's check boxes, combos and date pickers,
' together with the form fields _WareHouse_Index and _Room_Index, and joins them into AND clauses
' that Load_Grd receives. SetDEFAULT_CUSTOMER_INDEX pre-fills the customer filter, so later
' searches include a customer clause. The refresh button reruns the grid with the current filter
' and then reloads the warehouse list.
Imports WMS_STD_Master
Imports WMS_STD_Master.StringConvert
Imports CrystalDecisions.CrystalReports.Engine
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports C1.Win.C1Chart


Partial Public Class frmVRWH_DashBoard
    Inherits System.Windows.Forms.Form

    Public Enum Layout_Type
        Lock = 1
        Door = 2
        Floor = 3
        SideWork = 4
        Room = 5
        Image = 6
    End Enum
#Region "Function"
    ''' <summary>
    ''' Each clause starts with AND, so the result must be appended after an existing condition. The
    ''' warehouse and room clauses are added every time and come from the form fields, not the
    ''' combos, so they hold the values last stored by a room pick or a shape click.
    ''' </summary>
    Function SetCondition_forSearch() As String
        Try
            Dim _Return As String = ""
            If chkCustomer.Checked = True Then
                _Return &= " AND (Customer_Index ='" & txtCustomerID.Tag & "') "
            End If

            ' A selected value of "-11" adds no clause. The item status combo and the two
            ' free-text filters below use the same check.
            If cboProductType.SelectedValue <> "-11" Then
                _Return &= " AND (ProductType_Index ='" & cboProductType.SelectedValue & "') "
            End If

            If cboItemStatus.SelectedValue <> "-11" Then
                _Return &= " AND (ItemStatus_Index ='" & cboItemStatus.SelectedValue & "') "
            End If


            _Return &= " AND (Warehouse_Index ='" & _WareHouse_Index & "') "

            _Return &= " AND (Room_Index ='" & _Room_Index & "') "

            If chkMfgDate.Checked = True Then
                ' Both ends are formatted as yyyy/MM/dd and BETWEEN includes both, so the same day
                ' in both pickers keeps only that day.
                _Return &= " AND (Mfg_Date between '" & Me.dtpFromDate_M.Value.ToString("yyyy/MM/dd") & "' AND '" & Me.dtpToDate_M.Value.ToString("yyyy/MM/dd") & "')"
            End If
            If chkExpDate.Checked = True Then
                _Return &= " AND (Exp_Date between '" & Me.dtpFromDate_Ex.Value.ToString("yyyy/MM/dd") & "' AND '" & Me.dtpToDate_Ex.Value.ToString("yyyy/MM/dd") & "')"
            End If
            If chkSku.Checked Then
                ' Single quotes in the SKU are doubled so the typed text stays inside one string
                ' literal.
                _Return &= " AND (Sku_Id ='" & txtSKUID.Text.Replace("'", "''") & "') "
            End If
            If chkOther1.Checked = True Then
                If cboOther1.SelectedValue <> "-11" Then
                    ' The combo value is used as the column name, and the text gets a trailing %
                    ' for a prefix match, so typing AB gives LIKE 'AB%'. Quotes in the text become
                    ' spaces here, not doubled quotes.
                    _Return &= " And " & Me.cboOther1.SelectedValue.ToString & " like '" & Me.txtOther1.Text.Trim.Replace("'", " ") & "%' "
                End If
            End If

            If chkReference.Checked = True Then
                If cboReference.SelectedValue <> "-11" Then
                    _Return &= " And " & Me.cboReference.SelectedValue.ToString & " like '" & Me.txtReference.Text.Trim.Replace("'", " ") & "%' "
                End If
            End If


            Return _Return
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Only the first row of the configured default is used. With no rows the customer filter is
    ''' left as it was. Errors go to a message box and are not thrown.
    ''' </summary>
    Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim config As New config_CustomSetting
        Dim datatable As New DataTable
        Try
            config.GetDEFAULT_CUSTOMER_INDEX()
            datatable = config.DataTable
            If datatable.Rows.Count > 0 Then
                Me.chkCustomer.Checked = True
                Me.txtCustomerID.Tag = datatable.Rows(0)("Customer_Index").ToString
                Me.txtCustomerID.Text = datatable.Rows(0)("Customer_Id").ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            datatable = Nothing
            config = Nothing
        End Try
    End Sub
#End Region

    Private Sub lsvReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvReport.Click
        Try
            ' FRM starts as a plain Object and its calls are late bound. A Tag that matches no
            ' case leaves it a plain Object, so the Dispose step below is skipped.
            Dim FRM As New Object
            ' With no item selected, Item(0) throws and the message goes to W_MSG_Error.
            Select Case lsvReport.SelectedItems.Item(0).Tag
                Case "frmPurchaseOrderSummay"
                    FRM = New frmPurchaseOrderSummay_VR
                    FRM.ShowDialog()
                Case "frmSaleOrderSummay"
                    FRM = New frmSaleOrderSummay_VR
                    FRM.ShowDialog()
                Case "frmOrderSummary"
                    FRM = New frmOrderSummary_VR
                    FRM.ShowDialog()
                Case "frmWithdrawSummary"
                    FRM = New frmWithdrawSummary_VR
                    FRM.ShowDialog()
                Case "frmInOutDailyBalance"
                    FRM = New frmInOutDailyBalance_VR
                    FRM.ShowDialog()
                Case "frmSpaceUtilization"
                    FRM = New frmSpaceUtilization_VR
                    FRM.ShowDialog()
                Case "frmStockAgingAnalysis"
                    FRM = New frmStockAgingAnalysis_VR
                    FRM.ShowDialog()

            End Select
            If TypeOf FRM Is IDisposable Then DirectCast(FRM, IDisposable).Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub lblSeach_Click(sender As System.Object, e As System.EventArgs) Handles lblSeach.Click
        Try
            Me.pnlSeach.Visible = Not Me.pnlSeach.Visible
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnREFRESH_Click(sender As System.Object, e As System.EventArgs) Handles btnREFRESH.Click
        ' The grid is reloaded with the current filter before the warehouse list is reloaded.
        Load_Grd(SetCondition_forSearch)
        LoadWarehouse()
    End Sub

End Class
