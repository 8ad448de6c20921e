' Runs a search screen for FR documents. The checked filter boxes and their inputs become a string
' of SQL conditions, InventoryFR fetches the matching rows into a DataTable bound to the grid, and
' the selected row opens frmFR_Detail. mHaveData is set after each fetch and drives the detail
' button, the count label and the pink shading of void rows. mLockUI is a guard shared by every
' handler except exit: each one checks it, sets it, and clears it in Finally, so events raised
' while another handler runs are ignored. On load, InitProperty runs first and ClearUI runs
' second.
Imports System.Text

Public Class frmFR

    ''' <summary>
    ''' Re-entrancy guard. While it is True, handlers raised from code do nothing, such as the
    ''' CheckedChanged handlers fired by ClearUI during Clear.
    ''' </summary>
    Private mLockUI As Boolean
    ''' <summary>
    ''' True only when the last search returned at least one row. ClearData resets it.
    ''' </summary>
    Private mHaveData As Boolean
    Private mData As DataTable
    Private mService As InventoryFR
    Private mSkuService As WMS_STD_Master_Datalayer.ms_SKU
    ''' <summary>
    ''' Created once in InitProperty and passed unchanged to every ListInventoryFR call made by this
    ''' form instance.
    ''' </summary>
    Private mGuID As String

#Region " Init Data "

    ''' <summary>
    ''' Appends one AND fragment for each checked filter, fetches and binds the result, then
    ''' refreshes the button, label and colours. Returns whether any rows came back, which btnSearch
    ''' uses to decide on its not-found message.
    ''' </summary>
    Private Function ListInventoryFR() As Boolean
        Try
            Dim sBuilder As New StringBuilder()

            If chkDateFR.Checked Then
                ' PostgreSQL date filter. A zero-length period at FR_Date is tested against the
                ' range from the From day to the day after the To day. Both strings are cast to
                ' DATE, so their time parts are dropped. A To of day D becomes midnight of D+1, so
                ' rows stamped at any time on D still match.
                sBuilder.Append(String.Format(" AND ( ""FR_Date"" , ""FR_Date"" ) OVERLAPS ('{0}'::DATE ,'{1}'::DATE + INTERVAL '1DAY' ) ", _
                                                calDateFR_From.Value.ToString("yyyy-MM-dd 00:00:00"), _
                                                calDateFR_To.Value.ToString("yyyy-MM-dd 23:59:59")))
            End If

            ' The status value comes from the fixed combo table (DR, CO or VO) and is inserted as
            ' is.
            If chkStatusFR.Checked Then sBuilder.Append(String.Format(" AND ""FR_Status"" = '{0}' ", cboStatusFR.SelectedValue))
            ' Document, SO and lot filters match as substrings. Single quotes are doubled so the
            ' typed text stays inside the SQL literal.
            If chkDocFR.Checked Then sBuilder.Append(String.Format(" AND ""FR_No"" LIKE '%{0}%' ", txtDocFR.Text.Trim().Replace("'", "''")))
            If chkDocSO.Checked Then sBuilder.Append(String.Format(" AND ""SO_No"" LIKE '%{0}%' ", txtDocSO.Text.Trim().Replace("'", "''")))
            ' SKU matches exactly. It uses the untrimmed typed text, not the index kept in
            ' txtSkuID.Tag.
            If chkSku.Checked Then sBuilder.Append(String.Format(" AND ""Sku_ID"" = '{0}' ", txtSkuID.Text.Replace("'", "''")))
            If chkLot.Checked Then sBuilder.Append(String.Format(" AND ""Lot_No"" LIKE '%{0}%' ", txtLot.Text.Trim().Replace("'", "''")))

            ' The pending-WMS box is passed as its own argument, not as part of the condition
            ' string.
            mData = mService.ListInventoryFR(mGuID, sBuilder.ToString(), chkPendingWMS.Checked)
            grdData.DataSource = mData
            ' A Nothing result and an empty table both count as no data.
            mHaveData = (Not mData Is Nothing AndAlso mData.Rows.Count > 0)
            SetButton()
            SetLabelSum()
            SetBackgroundColor()

            Return mHaveData

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub InitProperty()
        Try
            mGuID = Guid.NewGuid.ToString()
            mHaveData = False
            mData = New DataTable()
            mService = New InventoryFR()
            mSkuService = New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.Search)

            ' Display is the text shown in the combo. Value, the two-letter code, is what the
            ' status filter compares against FR_Status.
            Dim StatusTable As New DataTable
            With StatusTable
                .Columns.Add("Display")
                .Columns.Add("Value")
                .Rows.Add("DR (Draft)", "DR")
                .Rows.Add("CO (Complete)", "CO")
                .Rows.Add("VO (Void)", "VO")
            End With

            With cboStatusFR
                .DisplayMember = "Display"
                .ValueMember = "Value"
                .DataSource = StatusTable
            End With

            ' Columns come from the designer. Lookups by name such as FR_Status, FR_No, SO_No and
            ' FR_Date depend on those column names.
            grdData.AutoGenerateColumns = False
            grdData.SelectionMode = DataGridViewSelectionMode.CellSelect

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub ClearData()
        Try
            ' Rows are cleared in place on the table still bound to the grid, so the grid empties
            ' without rebinding. This is skipped when there is nothing to clear.
            If mHaveData Then mData.Rows.Clear()

            mHaveData = False
            SetButton()
            SetLabelSum()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Restores the defaults: the date filter is on with today to today, pending WMS is checked,
    ''' and every other filter is off and empty. Enabled states and text are set here directly
    ''' because, when called from btnClear, mLockUI blocks the CheckedChanged handlers that would
    ''' otherwise do it.
    ''' </summary>
    Private Sub ClearUI()
        Try
            chkDateFR.Checked = True
            calDateFR_From.Enabled = True
            calDateFR_From.Value = Date.Now
            calDateFR_To.Enabled = True
            calDateFR_To.Value = Date.Now
            chkStatusFR.Checked = False
            cboStatusFR.Enabled = False
            cboStatusFR.SelectedIndex = -1
            chkDocFR.Checked = False
            txtDocFR.Enabled = False
            txtDocFR.Clear()
            chkDocSO.Checked = False
            txtDocSO.Enabled = False
            txtDocSO.Clear()
            chkSku.Checked = False
            txtSkuID.Enabled = False
            btnSku.Enabled = False
            txtSkuID.Tag = String.Empty
            txtSkuID.Clear()
            txtSkuName.Clear()
            chkLot.Checked = False
            txtLot.Enabled = False
            txtLot.Clear()
            chkPendingWMS.Checked = True
            ClearData()
            SetLabelSum()
            SetButton()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region " SetUI "

    Private Sub SetButton()
        Try
            btnDetail.Enabled = mHaveData
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub SetLabelSum()
        Try
            Dim Sum As String = String.Empty

            If mHaveData Then
                ' Shows the row count of mData when rows exist, otherwise a no-rows message.
                Sum = "รวม : " & mData.Rows.Count & " รายการ"
            Else
                Sum = "ไม่พบรายการ"
            End If

            lblSum.Text = Sum
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Only rows whose trimmed FR_Status equals VO get a pink background. Other rows are left as
    ''' they are.
    ''' </summary>
    Private Sub SetBackgroundColor()
        Try
            If Not mHaveData Then Exit Sub

            Dim value As Object
            For i As Integer = 0 To grdData.Rows.Count - 1
                value = grdData.Rows(i).Cells("FR_Status").Value
                If Not value Is Nothing AndAlso value.ToString.Trim.Equals("VO") Then
                    grdData.Rows(i).DefaultCellStyle.BackColor = Color.Pink
                End If
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region " Validate "

#End Region

#Region " Form Event "

    Private Sub frmFR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            InitProperty()
            ClearUI()
        Catch ex As Exception
            ' Load errors are shown as a message and the form still opens.
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Each validation failure exits inside Try, so Finally still releases the lock.
        If mLockUI Then
            Exit Sub
        End If
        mLockUI = True

        Try

            If chkDateFR.Checked Then
                If calDateFR_From.Value > calDateFR_To.Value Then
                    WMS_STD_Master.W_Language.W_MSG_Information("ข้อมูล วันที่ FR จาก จะต้องไม่มากกว่า วันที่ FR ถึง")
                    calDateFR_From.Focus()
                    Exit Sub
                End If
            End If

            If chkStatusFR.Checked Then
                ' A checked status box with no selection blocks the search. Toggling the box
                ' always clears the selection.
                If cboStatusFR.SelectedIndex < 0 Then
                    WMS_STD_Master.W_Language.W_MSG_Information(String.Format("กรุณาระบุข้อมูล {0}", chkStatusFR.Text))
                    cboStatusFR.Focus()
                    Exit Sub
                End If
            End If

            If chkSku.Checked Then
                If String.IsNullOrEmpty(txtSkuID.Text) Then
                    WMS_STD_Master.W_Language.W_MSG_Information(String.Format("กรุณาระบุข้อมูล {0}", chkSku.Text))
                    txtSkuID.Focus()
                    Exit Sub
                End If

                ' Tag holds the Sku_Index, which only the product popup sets. An ID typed without
                ' choosing it in the popup leaves Tag empty and blocks the search.
                If String.IsNullOrEmpty(CStr(txtSkuID.Tag)) Then
                    WMS_STD_Master.W_Language.W_MSG_Information(String.Format("กรุณายืนยันข้อมูล {0}", chkSku.Text))
                    txtSkuID.Focus()
                    Exit Sub
                End If
            End If

            '----------------- Search
            If Not ListInventoryFR() Then
                WMS_STD_Master.W_Language.W_MSG_Information("ไม่พบข้อมูลที่ระบุ")
                btnSearch.Focus()
                Exit Sub
            End If

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        Finally
            mLockUI = False
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        If mLockUI Then
            Exit Sub
        End If
        mLockUI = True

        Try

            ' mLockUI is already set here, so the CheckedChanged handlers do not react while
            ' ClearUI changes the boxes.
            ClearUI()

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        Finally
            mLockUI = False
        End Try

    End Sub

    Private Sub chkDateFR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDateFR.CheckedChanged

        If mLockUI Then
            Exit Sub
        End If

        mLockUI = True

        Try

            ' Both pickers reset to today on every toggle, whether the box is turned on or off.
            calDateFR_From.Enabled = chkDateFR.Checked
            calDateFR_From.Value = Date.Now
            calDateFR_To.Enabled = chkDateFR.Checked
            calDateFR_To.Value = Date.Now

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        Finally
            mLockUI = False
        End Try

    End Sub

    Private Sub chkStatusFR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStatusFR.CheckedChanged

        If mLockUI Then
            Exit Sub
        End If

        mLockUI = True

        Try

            cboStatusFR.Enabled = chkStatusFR.Checked
            cboStatusFR.SelectedIndex = -1

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        Finally
            mLockUI = False
        End Try

    End Sub

    Private Sub chkDocFR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDocFR.CheckedChanged

        If mLockUI Then
            Exit Sub
        End If

        mLockUI = True

        Try

            txtDocFR.Enabled = chkDocFR.Checked
            txtDocFR.Clear()

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        Finally
            mLockUI = False
        End Try

    End Sub

    Private Sub chkDocSO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDocSO.CheckedChanged

        If mLockUI Then
            Exit Sub
        End If

        mLockUI = True

        Try
            txtDocSO.Enabled = chkDocSO.Checked
            txtDocSO.Clear()

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        Finally
            mLockUI = False
        End Try

    End Sub

    Private Sub chkSku_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSku.CheckedChanged

        If mLockUI Then
            Exit Sub
        End If

        mLockUI = True

        Try

            txtSkuID.Enabled = chkSku.Checked
            btnSku.Enabled = chkSku.Checked
            ' Any toggle drops the confirmed SKU, so it must be picked again through btnSku before
            ' a SKU search passes validation.
            txtSkuID.Tag = String.Empty
            txtSkuID.Clear()
            txtSkuName.Clear()

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        Finally
            mLockUI = False
        End Try

    End Sub

    Private Sub btnSku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSku.Click

        If mLockUI Then
            Exit Sub
        End If
        mLockUI = True

        Try
            ' Opens the product popup modally in search mode with an empty starting filter.
            Dim frm As New WMS_STD_Master.frmProduct_Popup(WMS_STD_Master.frmProduct_Popup.enuOperation_Type.Search, String.Empty)
            With frm
                .ShowDialog()

                ' An empty Sku_Index after the dialog closes means nothing was chosen, and the
                ' current SKU fields are kept.
                If Not String.IsNullOrEmpty(.Sku_Index) Then
                    txtSkuID.Tag = .Sku_Index
                    txtSkuID.Text = .Sku_ID
                    txtSkuName.Text = .Sku_Des_th

                End If

            End With
            frm.Dispose()

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        Finally
            mLockUI = False
        End Try

    End Sub

    Private Sub chkLot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLot.CheckedChanged

        If mLockUI Then
            Exit Sub
        End If

        mLockUI = True

        Try

            txtLot.Enabled = chkLot.Checked
            txtLot.Clear()

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        Finally
            mLockUI = False
        End Try
    End Sub

    Private Sub chkPendingWMS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPendingWMS.CheckedChanged

        If mLockUI Then
            Exit Sub
        End If
        mLockUI = True

        Try

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        Finally
            mLockUI = False
        End Try
    End Sub

    Private Sub btnDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetail.Click
        Dim dtFR As DateTime

        If mLockUI Then
            Exit Sub
        End If
        mLockUI = True

        Try
            ' Without data or a current row there is nothing to open. Finally still clears the
            ' lock.
            If Not mHaveData OrElse grdData.CurrentRow Is Nothing Then
                Exit Sub
            End If

            Dim FR_No As String = String.Empty
            ' Values are read by column name from the current row. A cell that is Nothing leaves
            ' its variable at its empty default.
            Dim obj As Object = grdData.Rows(grdData.CurrentRow.Index).Cells("FR_No").Value
            If Not obj Is Nothing Then FR_No = obj.ToString()

            Dim SO_No As String = String.Empty
            obj = grdData.Rows(grdData.CurrentRow.Index).Cells("SO_No").Value
            If Not obj Is Nothing Then SO_No = obj.ToString()

            obj = grdData.Rows(grdData.CurrentRow.Index).Cells("FR_Date").Value
            ' dtFR keeps DateTime's default when the cell is Nothing. Text that Date.Parse cannot
            ' read throws, and the catch below shows it as an error.
            If Not obj Is Nothing Then dtFR = Date.Parse(obj.ToString())

            Dim Status As String = String.Empty
            obj = grdData.Rows(grdData.CurrentRow.Index).Cells("FR_Status").Value
            If Not obj Is Nothing Then Status = obj.ToString()

            ' The detail form is modal, so mLockUI stays set and other handlers are ignored until
            ' it closes.
            Dim frmDetails As New frmFR_Detail
            With frmDetails
                .DocFR = FR_No
                .DocSO = SO_No
                .DateFR = dtFR
                .StatusFR = Status
                .ShowDialog()
            End With
            frmDetails.Dispose()

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        Finally
            mLockUI = False
        End Try
    End Sub

    ''' <summary>
    ''' Exit does not check mLockUI.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

#End Region

#Region " Grid Event "

    ''' <summary>
    ''' Sorting reorders the bound rows, so the void shading is applied again afterwards.
    ''' </summary>
    Private Sub grdData_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdData.Sorted

        If mLockUI Then
            Exit Sub
        End If
        mLockUI = True

        Try
            SetBackgroundColor()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        Finally
            mLockUI = False
        End Try

    End Sub

#End Region

End Class
