' Drives the proof-of-delivery panel of the transport form. A sales order number is typed in or
' picked from the grid, and the panel sets delivery and document-return times, a problem flag and
' a status. Confirm reloads that order's delivery rows, stamps the panel values onto them, and
' puts them in the check grid in place of any older rows for the same order. Edit fills the panel
' from the current grid row through setPnlPod, which also stores the manifest and item indexes in
' form-level fields. The problem and manifest dialogs read those fields, so they get whatever the
' last setPnlPod or ClearPnlPod left.
Imports WMS_STD_Master
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_OUTB_Transport_Datalayer

Partial Public Class frmTransportSO_POD
    Inherits System.Windows.Forms.Form

#Region "-LoadData POD -"
    Private Sub btnConfrim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfrim.Click
        Try
            ' An empty order number stops here before any query runs.
            If txtSalesOrder_No.Text.Trim = "" Then
                W_Language.W_MSG_Information_ByIndex(13)
                Exit Sub
            End If

            Dim dtResule As New DataTable
            Dim dl_TransportManifest As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.Preview)
            ' The order number goes into the filter text with each single quote doubled, so O'1
            ' becomes O''1 inside the quoted literal; the result is read from the data layer's
            ' DataTable property.
            dl_TransportManifest.getTransportManifest_DeliveryRrsult(" AND SalesOrder_No = '" & txtSalesOrder_No.Text.Trim.Replace("'", "''") & "'", "5", "")
            dtResule = dl_TransportManifest.DataTable
            ' Only checked pickers overwrite their column, so an unchecked picker leaves the
            ' loaded value as it is; the problem flag and status are written on every row.
            For Each drRow As DataRow In dtResule.Rows
                If dtpTime_DeliveryToDestination.Checked Then
                    drRow("Time_DeliveryToDestination") = dtpTime_DeliveryToDestination.Value
                End If

                If dtpTime_DocReturnedToSource.Checked Then
                    ' A sales order dated after the chosen return time stops the whole confirm;
                    ' the grid has not been touched yet, so rows already stamped in this loop
                    ' never reach it.
                    If drRow("SalesOrder_Date") > dtpTime_DocReturnedToSource.Value Then
                        W_Language.W_MSG_Information("วันที่คืนบิลต้องมากกว่า หรือ เท่ากับวันที่ DO")
                        Exit Sub
                    End If
                    drRow("Time_DocReturnedToSource") = dtpTime_DocReturnedToSource.Value
                End If

                If dtpTime_DocReturnedToDC.Checked Then
                    drRow("Time_DocReturnedToDC") = dtpTime_DocReturnedToDC.Value
                End If

                If dtpTime_DocReturnedToOwner.Checked Then
                    drRow("Time_DocReturnedToOwner") = dtpTime_DocReturnedToOwner.Value
                End If

                If dtpTime_DocConfirmedByOwner.Checked Then
                    drRow("Time_DocConfirmedByOwner") = dtpTime_DocConfirmedByOwner.Value
                End If

                drRow("chk_Problem") = chkProblam.Checked
                drRow("Status_Manifest") = cboStatusManifest.SelectedValue
            Next

            ' An empty grid simply takes the new table; otherwise the old rows for this order are
            ' dropped and the rest are merged in, so the order shows once with fresh values.
            If grdSoView_Check.RowCount = 0 Then
                grdSoView_Check.DataSource = dtResule
            Else
                Dim dt As New DataTable
                Dim drRow() As DataRow
                ' Committing first leaves every grid row Unchanged before the rows for this order
                ' are picked out and removed.
                CType(grdSoView_Check.DataSource, DataTable).AcceptChanges()
                dt = CType(grdSoView_Check.DataSource, DataTable)
                drRow = dt.Select("SalesOrder_No = '" & txtSalesOrder_No.Text.Trim.Replace("'", "''") & "'")
                ' Every grid row with this sales order number is removed before the
                ' refreshed rows are merged in.
                For Each drOld As DataRow In drRow
                    dt.Rows.Remove(drOld)
                Next

                ' Merge brings the remaining grid rows into dtResule, which then replaces the grid
                ' source; the AcceptChanges that follows marks all of them Unchanged.
                dtResule.Merge(dt)
                grdSoView_Check.DataSource = dtResule
                CType(grdSoView_Check.DataSource, DataTable).AcceptChanges()
            End If

            ' Clearing also empties the order number and the stored indexes, so the next confirm
            ' starts from a blank panel.
            Call ClearPnlPod()
            txtSalesOrder_No.Focus()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the masked text only when it holds something other than slashes and colons and
    ''' parses as a date; an empty box or one reading just "::" gives Nothing, and so does
    ''' unparseable text.
    ''' </summary>
    Private Function getMskTime(ByVal mskTextBox As MaskedTextBox) As String
        Try
            Dim lbl As New Label
            Dim txtName As String = ""
            txtName = mskTextBox.Name.ToString.Replace("msk", "")
            Dim ctlFind() As Control
            ctlFind = Me.Controls.Find("lbl" & txtName, True)
            If ctlFind.Length <> 0 Then lbl = ctlFind(0)

            Dim txtValue As String = mskTextBox.Text.Replace("/", "").Trim
            Dim txtCheckName As String = lbl.Text

            If txtValue <> "" And txtValue <> ":" And txtValue <> "::" Then
                If IsDate(mskTextBox.Text) = False Then Return Nothing
            Else
                Return Nothing
            End If
            Return mskTextBox.Text
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' CDate parses the text by the current culture, and the result is re-formatted as
    ''' day/month/year, with 24-hour hours and minutes added when _IsUSE_TRANSPORT_DATETIME is set;
    ''' text that does not parse raises an error that goes to the caller.
    ''' </summary>
    Private Function DataGridFormateDate(ByVal strDate As String) As String
        Try
            Dim txtDateTime As String = ""
            If _IsUSE_TRANSPORT_DATETIME = False Then
                txtDateTime = CDate(strDate).ToString("dd/MM/yyyy")
            Else
                txtDateTime = CDate(strDate).ToString("dd/MM/yyyy HH:mm")
            End If

            Return txtDateTime
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Sub chkProblam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProblam.CheckedChanged
        Try
            ' Setting Checked in code, as btnProblam_Click and setPnlPod do, also fires this
            ' handler, so the problem button always follows the flag.
            btnProblam.Enabled = chkProblam.Checked
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnProblam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProblam.Click
        Try
            ' The dialog works on the indexes kept from the last setPnlPod; after ClearPnlPod they
            ' are empty strings.
            Dim frmProb As New frmTransportProblem(frmTransportProblem.WithDraw_Mode.ADD)
            frmProb.TransportManifest_Index = _TransportManifest_Index
            frmProb.TransportManifestItem_Index = _TransportManifestItem_Index
            frmProb.IsSubManifest = _IsSubManifest
            frmProb.Status_Manifest = CInt(cboStatusManifest.SelectedValue)
            frmProb.ShowDialog()
            ' The checkbox takes the dialog's result, and the dialog's chosen status is copied
            ' back only when a problem is flagged.
            chkProblam.Checked = frmProb.Problem_Status
            If chkProblam.Checked = True Then cboStatusManifest.SelectedValue = frmProb.cboStatusManifest.SelectedValue
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisible.Click
        Try
            ' Hiding the panel keeps its field values until the next clear or load.
            pnlTransportManifest.Visible = False
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnAddPod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Call ClearPnlPod()
            pnlTransportManifest.Visible = True
            txtSalesOrder_No.Focus()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try
            If grdSoView_Check.RowCount = 0 Then
                Exit Sub
            End If

            Call ClearPnlPod()
            ' The current row's item index is the lookup key and is matched as a quoted string in
            ' the filter.
            _TransportManifestItem_Index = grdSoView_Check.CurrentRow.Cells("col_TransportManifestItem_Index").Value

            CType(grdSoView_Check.DataSource, DataTable).AcceptChanges()
            Dim drRow() As DataRow = CType(grdSoView_Check.DataSource, DataTable).Select("TransportManifestItem_Index='" & _TransportManifestItem_Index & "'")
            ' With no match the panel stays hidden and cleared.
            If drRow.Length = 0 Then
                Exit Sub
            End If

            Call setPnlPod(drRow(0))
            pnlTransportManifest.Visible = True

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Resets every picker to unchecked, the problem flag to off, the status to "5" and the stored
    ''' indexes to empty strings, then focuses the order box.
    ''' </summary>
    Public Sub ClearPnlPod()
        dtpTime_DeliveryToDestination.Checked = False
        dtpTime_DocReturnedToDC.Checked = False
        dtpTime_DocReturnedToOwner.Checked = False
        dtpTime_DocReturnedToSource.Checked = False
        dtpTime_DocConfirmedByOwner.Checked = False
        chkProblam.Checked = False
        cboStatusManifest.SelectedValue = "5"
        _TransportManifest_Index = ""
        _TransportManifestItem_Index = ""
        txtTransportManifest_No.Text = ""
        txtSalesOrder_No.Text = ""
        txtSalesOrder_No.Focus()
    End Sub
    ''' <summary>
    ''' Empty columns are skipped, so a picker keeps its current value for them; each non-empty
    ''' value goes through DataGridFormateDate before being set as the picker text. Only the
    ''' document-returned-to-source picker is also marked checked here.
    ''' </summary>
    Public Sub setPnlPod(ByVal drRow As DataRow)
        Try
            If drRow("Time_DeliveryToDestination").ToString <> "" Then
                dtpTime_DeliveryToDestination.Text = DataGridFormateDate(drRow("Time_DeliveryToDestination").ToString)
            End If
            If drRow("Time_DocReturnedToDC").ToString <> "" Then
                dtpTime_DocReturnedToDC.Text = DataGridFormateDate(drRow("Time_DocReturnedToDC").ToString)
            End If
            If drRow("Time_DocReturnedToOwner").ToString <> "" Then
                dtpTime_DocReturnedToOwner.Text = DataGridFormateDate(drRow("Time_DocReturnedToOwner").ToString)
            End If

            If drRow("Time_DocReturnedToSource").ToString <> "" Then
                dtpTime_DocReturnedToSource.Text = DataGridFormateDate(drRow("Time_DocReturnedToSource").ToString)
                dtpTime_DocReturnedToSource.Checked = True
            End If
            If drRow("Time_DocConfirmedByOwner").ToString <> "" Then
                dtpTime_DocConfirmedByOwner.Text = DataGridFormateDate(drRow("Time_DocConfirmedByOwner").ToString)
            End If

            _TransportManifestItem_Index = drRow("TransportManifestItem_Index").ToString
            _TransportManifest_Index = drRow("TransportManifest_Index").ToString
            txtTransportManifest_No.Text = drRow("TransportManifest_No").ToString
            txtSalesOrder_No.Text = drRow("SalesOrder_No").ToString
            ' chk_Problem must hold a value convertible to Boolean; a DBNull here raises an error
            ' that goes to the caller.
            chkProblam.Checked = drRow("chk_Problem")
            _IsSubManifest = drRow("IsSubManifest").ToString

            cboStatusManifest.SelectedValue = 5
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub btnEditManifest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditManifest.Click
        Try
            ' Opens the manifest editor modally on the manifest kept by setPnlPod; the panel is
            ' not refreshed afterwards.
            Dim frm As New frmTransportManifest(frmTransportManifest.Manifest_Mode.EDIT)
            frm.TransportManifest_Index = _TransportManifest_Index
            frm.IsSubManifest = _IsSubManifest
            frm.ShowDialog()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnShowPOD_Pending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowPOD_Pending.Click
        Try
            ' Passes an empty filter to LoadgrdItem_NoResult.
            Call LoadgrdItem_NoResult("")
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "-SuperVisor Key-"
    Private Sub frmTransportSO_POD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Ctrl+Shift+C opens the configuration window only when the USE_WINDOWNS_CONFIG key is
            ' enabled.
            If (e.Control And e.Shift And e.KeyCode = Keys.C) Then
                Dim objConfig As New WMS_STD_Formula.config_CustomSetting
                If objConfig.getConfig_Key_USE("USE_WINDOWNS_CONFIG") = True Then
                    '-Setting Window  - ใช้ร่วมกับระบบอื่น
                    Dim frm As New WMS_STD_CONFIGURATION.frmConfigTransport
                    frm.ShowDialog()
                    ' After the window closes, the form and grid column captions are applied again
                    ' in Thai with the value 24.
                    Dim w_MSG As New W_Language(enmLanguage.Thai)
                    w_MSG.SwitchLanguage(Me, 24)
                    w_MSG.SW_Language_Column(Me, grdSoView_Check, 24)
                    w_MSG.SW_Language_Column(Me, grdSoView_Check, 24)
                    w_MSG = Nothing
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

End Class
