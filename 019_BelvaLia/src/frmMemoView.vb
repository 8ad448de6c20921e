' Lists memo documents in a grid and lets the user add, edit, confirm or cancel them. Filters come
' from document number, reference, customer or date range, plus status, document type, zero amount
' and service charge or charge group. Load translates the form and fills the status, report,
' document type and service charge combos. GET_MemoView then turns the controls into a SQL
' condition fragment, passes it with a row limit to MemoTransaction, binds the result, colours the
' status cells and calls ManageButtom to set the buttons. txtKeySearch.Tag holds the chosen
' customer index and is shared by the memo search and both service charge lookups; every data
' change and every activation of the form reloads the grid.
Imports BelvaLia_Datalayer
Imports WMS_STD_Master.W_Language
Public Class frmMemoView

    ''' <summary>
    ''' Order matters here: getProcessStatus must run before GET_MemoView, which returns early while
    ''' cboDocumentStatus has no selected value, and SET_DEFAULT_CUSTOMER_BYUSER must run before
    ''' getCboServiceCharge so the customer Tag is already set when the charge list is looked up.
    ''' </summary>
    Private Sub frmTEST_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GroupBox1.Visible = False
        Dim W_Lang As New WMS_STD_Master.W_Language
        ' The same 201 is passed to getReportName, getDocumentType and again to both language
        ' calls in frmMemoView_KeyDown.
        W_Lang.SwitchLanguage(Me, 201)
        'send language Datagrid column
        W_Lang.SW_Language_Column(Me, grdMemoItem, 201)
        W_Lang = Nothing

        ' *** set Data to display
        grdMemoItem.AutoGenerateColumns = False

        Try
            'set process status to combobox
            getProcessStatus()
            'get report name
            getReportName(201)
            'set DocumentType to combobox
            getDocumentType(201)
            '-- set Customer default by User  
            SET_DEFAULT_CUSTOMER_BYUSER()
            getCboServiceCharge()
            GET_MemoView(False)
        Catch ex As Exception
            ' Any failing step is shown as a message instead of being rethrown, so the form still
            ' opens with whatever combos were filled before the failure.
            W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the current user's default customer and stores it only in txtKeySearch.Tag, leaving
    ''' the text empty; the customer filters in GET_MemoView need non-empty text, so the Tag first
    ''' affects the service charge and charge group lookups.
    ''' </summary>
    Public Sub SET_DEFAULT_CUSTOMER_BYUSER()
        Try
            Dim ObjUser As New WMS_STD_Master_Datalayer.config_UserByCustomer(WMS_STD_Master_Datalayer.config_UserByCustomer.enuOperation_Type.SEARCH)
            'get default customer of the user
            ObjUser.GetCustomerDefault(WMS_STD_Formula.W_Module.WV_User_Index)
            Dim strCustomer_DefaultID As String = ObjUser.ScalarOutput
            ' An empty result leaves any existing Tag unchanged.
            If strCustomer_DefaultID <> "" Then
                'set Default Customer in txtCustomer
                txtKeySearch.Tag = strCustomer_DefaultID
            End If
        Catch ex As Exception
            ' Rethrown to the caller, which is frmTEST_Load, where the message is shown.
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Binds document types for the given process with DocumentType_Index as value. No placeholder
    ''' row is added, so binding selects the first type and GET_MemoView filters on it whenever the
    ''' list is not empty.
    ''' </summary>
    Private Sub getDocumentType(ByVal Process_Id As Integer)
        Dim objDoc As New WMS_STD_Master_Datalayer.ms_DocumentType(WMS_STD_Master_Datalayer.ms_DocumentType.enuOperation_Type.SEARCH)
        Dim WDA As New DataTable
        Try
            objDoc.getDocumentType(Process_Id)
            WDA = objDoc.DataTable
            With cboDocumentType
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = WDA
            End With
        Catch ex As Exception
            Throw ex
        Finally
            ' Clearing these locals only drops this method's references; the combo keeps the
            ' DataTable as its DataSource.
            objDoc = Nothing
            WDA = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads the memo statuses and puts a row with Status "0" in front. "0" is the value
    ''' GET_MemoView checks to skip the exact status match and apply the ChkActive rule instead.
    ''' </summary>
    Private Sub getProcessStatus()
        'set Data to combo Process List View
        Dim objProcessStatus As New tb_MemoHeader
        Dim WDA As New DataTable
        Dim NewRow As DataRow
        cboDocumentStatus.BeginUpdate()
        Try
            objProcessStatus.getProcessStatus()
            WDA = objProcessStatus.DataTable
            'add all row no 0
            NewRow = WDA.NewRow()
            'Bind data to NewRow
            NewRow.Item("Status") = "0"
            ' Only the Status value of this row matters to the query; the Description is display
            ' text.
            NewRow.Item("Description") = "--- เลือกทั้งหมด ---"
            'Insert NewRow to DataRow Collection
            WDA.Rows.InsertAt(NewRow, 0)
            'Finally bind to dataset to Combobox
            With cboDocumentStatus
                .DisplayMember = "Description"
                .ValueMember = "Status"
                .DataSource = WDA
            End With
            cboDocumentStatus.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            objProcessStatus = Nothing
            WDA = Nothing
        End Try
        ' Giving the combo a selection makes SelectedValue non-Nothing, which GET_MemoView
        ' requires before it queries; this line is reached only if the try block did not throw.
        cboDocumentStatus.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Fills cboPrint with the report list for the process, using Report_Name as the value.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)
        Dim objReport As New WMS_STD_Master.config_Report
        Dim WDA As New DataTable
        Try
            objReport.GetListReportName(Process_Id)
            WDA = objReport.DataTable
            With cboPrint
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = WDA
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objReport = Nothing
            WDA = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Builds strWhere as a chain of " AND ..." fragments for MemoTransaction.GET_MemoView. With
    ''' boolChargeFilter True, the key search, date, status and document type parts are skipped, and
    ''' only the customer, zero amount, service charge and charge group parts apply; that is the
    ''' path used when a charge selection is committed.
    ''' </summary>
    Private Sub GET_MemoView(Optional ByVal boolChargeFilter As Boolean = False)
        Dim obj As New MemoTransaction(MemoTransaction.enuOperation_Type.SEARCH)
        Dim WDA As New DataTable
        Dim strWhere As String = ""
        Dim strWhere2 As String = ""
        Try
            ' Returns without querying while the status combo has no selection, for example before
            ' getProcessStatus has bound it.
            If cboDocumentStatus.SelectedValue Is Nothing Then Return

            If boolChargeFilter = False Then
                If radNo.Checked = True Then
                    'กรณีการหาตามเลขที่เอกสาร
                    If txtKeySearch.Text <> "" Then
                        ' Single quotes are doubled so the text stays one SQL literal, e.g. O'Neil
                        ' becomes 'O''Neil'.
                        strWhere = " AND Memo_Id ='" & Replace(txtKeySearch.Text, "'", "''") & "'"
                    End If
                ElseIf radStr1.Checked = True Then
                    'กรณีการหาตามเลขที่เอกสารอ้างอิง
                    If txtKeySearch.Text <> "" Then
                        strWhere = " AND Str1 ='" & Replace(txtKeySearch.Text, "'", "''") & "'"
                    End If
                ElseIf radCusName.Checked = True Then
                    If txtKeySearch.Text <> "" Then
                        ' A Tag set by the popup or by the default customer lookup matches that
                        ' customer index exactly; with no Tag the typed text is matched as a name
                        ' prefix through LIKE 'text%'.
                        If txtKeySearch.Tag Is Nothing Then
                            'กรณีการหาตามชื่อลูกค้า
                            strWhere = " AND VIEW_Memo_View.Customer_Name Like '" & Replace(txtKeySearch.Text, "'", "''") & "%' "
                        Else
                            strWhere = " AND VIEW_Memo_View.customer_Index = '" & Replace(CStr(txtKeySearch.Tag), "'", "''") & "' "
                        End If
                    End If
                End If

                ' Date mode assigns strWhere instead of appending to it, replacing anything set
                ' above.
                If radDate.Checked = True Then
                    Dim strdd As Integer = dtpBegindate.Value.Day
                    Dim strmm As Integer = dtpBegindate.Value.Month
                    Dim stryyyy As Integer = dtpBegindate.Value.Year
                    ' Years above 2500 are reduced by 543, e.g. 2567 becomes 2024; this adjusted
                    ' year feeds only the same-day DatePart branch, while the range branch formats
                    ' the picker values directly.
                    If stryyyy > 2500 Then
                        stryyyy = stryyyy - 543
                    End If
                    ' Month-first text is placed inside quoted literals, so the database must read
                    ' it as month/day/year.
                    Dim FrInv_date As String = Format(dtpBegindate.Value, "MM/dd/yyyy").ToString
                    Dim ToInv_date As String = Format(dtpEndDate.Value, "MM/dd/yyyy").ToString
                    ' The two pickers are compared by their displayed text. If they are equal, the
                    ' filter matches that one day by year, month and day parts; otherwise BETWEEN
                    ' runs from 00:00:00 on the start date to 23:59:59 on the end date, so 01/05
                    ' to 01/07 covers three whole days.
                    If dtpBegindate.Text.Trim = dtpEndDate.Text.Trim Then
                        strWhere = " DatePart(yyyy,Memo_Date)=" & stryyyy & _
                        "  AND  DatePart(MM,Memo_Date)=" & strmm & _
                        "  AND  DatePart(dd,Memo_Date)=" & strdd & "  "
                    Else
                        strWhere = "  Memo_Date between '" & FrInv_date & " 00:00:00 ' and  '" & ToInv_date & " 23:59:59'"
                    End If
                    If ChkActive.Checked = True And cboDocumentStatus.SelectedValue = 0 Then
                        strWhere = " AND ( " & strWhere
                    Else
                        strWhere = " AND  " & strWhere
                    End If
                End If


                'Document Status
                If cboDocumentStatus.SelectedValue = "0" Then
                    If ChkActive.Checked = False Then
                        strWhere = strWhere & ""
                    End If
                    ' Without a date range, ChkActive simply excludes status ids -1, 2 and 4 from
                    ' the list.
                    If ChkActive.Checked = True Then
                        If radDate.Checked = True Then
                            strWhere = strWhere & " OR VIEW_Memo_View.Status_id Not in (-1, 2,4))"
                        Else
                            strWhere = strWhere & " AND VIEW_Memo_View.Status_id Not in (-1, 2,4)"
                        End If
                    End If
                Else
                    ' Any other status value restricts the list to exactly that Status_id.
                    strWhere = strWhere & " AND VIEW_Memo_View.Status_id= '" & cboDocumentStatus.SelectedValue & "'"
                End If

                'DocumentType
                If cboDocumentType.SelectedValue Is Nothing Then
                    strWhere = strWhere & ""
                Else

                    ' Appended whenever a type is selected, which is usual because the type combo
                    ' has no "all" row.
                    strWhere = strWhere & " AND DocumentType_Index = '" & cboDocumentType.SelectedValue & "'"
                End If


            Else

            End If

            'Customer
            If radCusName.Checked = True Then
                If txtKeySearch.Text <> "" Then
                    If txtKeySearch.Tag Is Nothing Then
                        'กรณีการหาตามชื่อลูกค้า
                        strWhere = strWhere & " AND VIEW_Memo_View.Customer_Name Like '" & Replace(txtKeySearch.Text, "'", "''") & "%' "
                    Else
                        strWhere = strWhere & " AND VIEW_Memo_View.customer_Index = '" & Replace(CStr(txtKeySearch.Tag), "'", "''") & "' "
                    End If
                End If
            End If

            ' Keeps only memos whose Total_Amount is zero.
            If ChkAmount.Checked Then
                strWhere = strWhere & " AND VIEW_Memo_View.Total_Amount = 0 "
            End If

            If chkStorageCharge.Checked Then
                If cboServiceCharge.SelectedValue IsNot Nothing Then
                    ' A memo is listed when at least one of its tb_MemoItem rows uses the selected
                    ' service charge; if both this and the group filter are on, both subqueries
                    ' must match.
                    strWhere = strWhere & " AND (Memo_Index In (select Memo_Index from tb_MemoItem WHERE ServiceCharge_Index = '" & cboServiceCharge.SelectedValue & "'))"
                End If
            End If

            If chkServiceChargeGroup.Checked Then
                If cboServiceChargeGroup.SelectedValue IsNot Nothing Then
                    strWhere = strWhere & " AND (Memo_Index In (select Memo_Index from tb_MemoItem WHERE ServiceChargeGroup_Index = '" & cboServiceChargeGroup.SelectedValue & "'))"
                End If
            End If

            ' The row limit comes from txttopView through Val, which yields 0 for empty or
            ' non-numeric text.
            obj.GET_MemoView(strWhere, Val(txttopView.Text))
            WDA = obj.DataTable
            ' Marks the loaded rows as unchanged; btnConfirm_Click calls AcceptChanges again
            ' before selecting ticked rows.
            WDA.AcceptChanges()
            grdMemoItem.DataSource = WDA
            grdMemoItem.Update()
            '-----------------------------------------------------------
            'Add Color Status
            '0	Status_id	-1	รอดำเนิน สินค้ายังไม่ผ่านการรับ (ตอน pickup)
            '1	Status_id	2	ยกเลิกเอกสารฝาก
            '2	Status_id	4	ฝากคืนสำเร็จ
            '3	Status_id	1	เอกสารฝากรอยืนยัน
            '4	Status_id	3	ยืนยันเอกสารฝาก
            '5	Status_id	5	ฝากคืนไม่สำเร็จ
            Dim intI As Integer
            ' Only the Col_Document_No cell is coloured, based on the status id: -1 pink, 2 light
            ' green, 3 light yellow, 4 light blue; status 1 and any other value keep the default
            ' colour.
            For intI = 0 To grdMemoItem.Rows.Count - 1
                With grdMemoItem
                    Select Case CInt(grdMemoItem.Rows(intI).Cells("Col_statusId").Value)
                        Case -1
                            .Rows(intI).Cells("Col_Document_No").Style.BackColor = Color.Pink
                        Case 1
                        Case 2
                            .Rows(intI).Cells("Col_Document_No").Style.BackColor = Color.LightGreen
                        Case 3
                            .Rows(intI).Cells("Col_Document_No").Style.BackColor = Color.LightYellow
                        Case 4
                            .Rows(intI).Cells("Col_Document_No").Style.BackColor = Color.LightBlue
                    End Select
                End With
            Next

            ' Clears the highlight on the first row, but CurrentRow is unchanged, so ManageButtom
            ' below still reads that row's status.
            If grdMemoItem.Rows.Count > 0 Then grdMemoItem.Rows(0).Selected = False
            ' ManageButtom immediately recalculates this from the current row.
            btnEdit.Enabled = True
            'set Bottom
            ManageButtom()

        Catch ex As Exception
            Throw ex
        Finally
            obj = Nothing
            WDA = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' SaveType 0 and an empty DocumentPlan_Index open frmMemoMain for a new memo; the dialog is
    ''' modal, so the reload runs only after it closes.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        'add new
        Try
            Dim FrmNewSearch As New frmMemoMain
            FrmNewSearch.SaveType = 0
            FrmNewSearch.DocumentPlan_Index = ""
            FrmNewSearch.ShowDialog()
            GET_MemoView()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' SaveType 1 opens the memo whose index is in the current row's Col_System_Index cell; the row
    ''' count test keeps CurrentRow from being read on an empty grid.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try
            If grdMemoItem.Rows.Count > 0 Then
                Dim FrmNewSearch As New frmMemoMain
                FrmNewSearch.SaveType = 1
                FrmNewSearch.Memo_Index = grdMemoItem.CurrentRow.Cells("Col_System_Index").Value.ToString
                FrmNewSearch.ShowDialog()
                GET_MemoView()
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The cell arguments are ignored, so the current row is opened whichever cell was
    ''' double-clicked.
    ''' </summary>
    Private Sub grdMemoItem_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdMemoItem.CellDoubleClick
        'click view edit
        btnEdit_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Switches to document number search. The Tag is left as it is, so a customer index chosen
    ''' earlier still applies if the user returns to customer mode.
    ''' </summary>
    Private Sub radNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNo.CheckedChanged
        Try
            dtpBegindate.Visible = False
            dtpEndDate.Visible = False
            lblto.Visible = False
            txtKeySearch.Visible = True
            txtKeySearch.Text = ""
            ChkActive.Checked = False
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Date mode turns ChkActive on, which gives the combined date-or-active condition in
    ''' GET_MemoView while the status is "all".
    ''' </summary>
    Private Sub radDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDate.CheckedChanged
        Try
            dtpBegindate.Visible = True
            dtpEndDate.Visible = True
            txtKeySearch.Visible = False
            txtKeySearch.Text = ""
            lblto.Visible = True
            ChkActive.Checked = True
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck, so the popup button hides again when another
    ''' search mode is chosen.
    ''' </summary>
    Private Sub radCusName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radCusName.CheckedChanged
        Try
            dtpBegindate.Visible = False
            dtpEndDate.Visible = False
            lblto.Visible = False
            txtKeySearch.Visible = True
            txtKeySearch.Text = ""
            ChkActive.Checked = False
            btnPop_Search.Visible = radCusName.Checked
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            GET_MemoView(False)
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub cboDocumentStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDocumentStatus.SelectedIndexChanged
        Try
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Confirmation runs in stages, and each stage stops at the first problem: at least one row
    ''' must be ticked; every ticked row must have status 1; each ticked memo must have items. Only
    ''' then does the user confirm, and every ticked memo is set to status 3.
    ''' </summary>
    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        Try
            If grdMemoItem.Rows.Count <= 0 Then Exit Sub

            Dim objRow() As DataRow
            Dim drr As DataRow
            Dim drr2 As DataRow

            ' Ends any edit still open on a row so that Select reads the current chkSelect values.
            CType(grdMemoItem.DataSource, DataTable).AcceptChanges()
            objRow = CType(grdMemoItem.DataSource, DataTable).Select("chkSelect=1")
            If objRow.Length = 0 Then
                W_MSG_Information("กรุณาเลือกรายการ")
                Exit Sub
            End If

            objRow = CType(grdMemoItem.DataSource, DataTable).Select("chkSelect=1 and Status_Id not in (1)")
            For Each drr In objRow
                ' Only the first ticked row that is not in status 1 is reported before the method
                ' exits.
                W_MSG_Information("รายการ : " & drr("Memo_Id").ToString & "ไม่สามารถยืนยันรายการได้")
                Exit Sub
            Next
            '1
            Dim obj As New MemoTransaction(MemoTransaction.enuOperation_Type.SEARCH)
            Dim WDA As New DataTable
            objRow = CType(grdMemoItem.DataSource, DataTable).Select("chkSelect=1 and Status_Id in (1)")
            For Each drr In objRow
                ' Only whether item rows come back is used; their content is not read.
                obj.GET_MemoItem(" Where Memo_Index ='" & drr("Memo_Index").ToString & "'")
                WDA = obj.DataTable

                If WDA.Rows.Count = 0 Then
                    W_MSG_Information("ใบรายการเลขที่ " & drr("Memo_Id").ToString & Chr(13) & "ไม่สามารถยืนยันรายการได้ ไม่พบรายการสินค้า ")
                    Exit Sub
                End If
            Next
            '2 

            Dim strMemoNo As String = ""
            For Each drr2 In objRow
                ' Builds a space-separated list of memo ids for the prompt, e.g. "M001 M002".
                strMemoNo = strMemoNo & drr2("Memo_Id").ToString & " "
            Next
            If W_MSG_Confirm("ท่านต้องการยืนยันเอกสารเลขที่ " & strMemoNo.Trim & " ใช่หรือไม่ ") = Windows.Forms.DialogResult.Yes Then
                If objRow.Length > 0 Then
                    Dim boolUpdateOk As Boolean = True
                    For Each drr2 In objRow
                        ' A failed update does not stop the loop; the remaining memos are still
                        ' updated and one summary message is shown.
                        If obj.UDATE_STATUS(drr2("Memo_Index").ToString, 3) = False Then boolUpdateOk = False
                    Next
                    If boolUpdateOk Then
                        W_MSG_Information("ยืนยันรายการเรียบร้อยแล้ว")
                    Else
                        W_MSG_Information("ไม่สามารถยืนยันรายการได้ ระบบทำงานผิดพลาด")
                    End If
                    GET_MemoView()
                End If
                obj = Nothing
                WDA = Nothing
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Works on the grid's current row, not on the ticked rows, and sets that memo to status -1.
    ''' The grid is reloaded whether or not the update succeeds.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If grdMemoItem.Rows.Count <= 0 Then Exit Sub

        Dim obj As New MemoTransaction(MemoTransaction.enuOperation_Type.SEARCH)
        Try
            If W_MSG_Confirm("ท่านต้องการยกเลิกใบMemoเลขที่ " & grdMemoItem.CurrentRow.Cells("Col_Document_No").Value & " ใช่หรือไม่ ") = Windows.Forms.DialogResult.Yes Then
                If obj.UDATE_STATUS(grdMemoItem.CurrentRow.Cells("Col_System_Index").Value, -1) = True Then 'ยกเลิกเอกสาร
                    W_MSG_Information("ยกเลิกรายการเรียบร้อยแล้ว")
                    GET_MemoView()
                Else
                    W_MSG_Information("ไม่สามารถยกเลิกรายการได้ ระบบทำงานผิดพลาด")
                    GET_MemoView()
                End If
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' ManageButtom is also called from SelectionChanged, so keyboard moves refresh the buttons
    ''' too.
    ''' </summary>
    Private Sub grdMemoItem_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdMemoItem.CellClick
        Try
            ManageButtom()
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Edit, confirm and cancel start disabled and are enabled by the current row's status. Status
    ''' 1 enables all three; 3 enables edit and cancel; 0 enables none of them; any other status
    ''' enables only edit. With no current row all three stay off; btnAdd is never disabled here.
    ''' </summary>
    Private Sub ManageButtom()
        Try
            btnEdit.Enabled = False
            btnConfirm.Enabled = False
            btnCancel.Enabled = False

            If grdMemoItem.CurrentRow IsNot Nothing Then
                Select Case grdMemoItem.CurrentRow.Cells("Col_StatusId").Value
                    Case 0
                        btnAdd.Enabled = True
                    Case 1 'Documnent wait for Save Confirm 
                        btnAdd.Enabled = True
                        btnEdit.Enabled = True
                        btnConfirm.Enabled = True
                        btnCancel.Enabled = True
                    Case 3
                        btnAdd.Enabled = True
                        btnCancel.Enabled = True
                        btnEdit.Enabled = True
                    Case Else
                        btnAdd.Enabled = True
                        btnEdit.Enabled = True
                End Select
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmServiceCharge As New frmServiceCharge_Config
        frmServiceCharge.ShowDialog()
    End Sub

    ''' <summary>
    ''' Enter in the key box runs the same search as the Search button.
    ''' </summary>
    Private Sub txtKeySearch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKeySearch.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                btnSearch_Click(sender, e)
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub grdMemoItem_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMemoItem.SelectionChanged
        Try
            ManageButtom()
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A chosen customer puts its name in the text box and its index in Tag. Cancelling clears
    ''' both, so a typed customer search falls back to matching the name prefix.
    ''' </summary>
    Private Sub btnPop_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPop_Search.Click
        Try
            If radCusName.Checked = True Then
                Dim frmPopup As New WMS_STD_Master.frmCustmer_Popup
                frmPopup.ShowDialog()
                Dim boolCheck As String = ""
                boolCheck = frmPopup.Customer_Index
                ' Unchecking the charge filter raises chkStorageCharge_CheckedChanged when it was
                ' checked, which disables the charge combo and queries once more before the query
                ' below.
                chkStorageCharge.Checked = False
                If boolCheck <> "" Then
                    txtKeySearch.Text = frmPopup.customerName
                    txtKeySearch.Tag = frmPopup.Customer_Index
                    GET_MemoView()
                Else
                    txtKeySearch.Text = ""
                    txtKeySearch.Tag = Nothing
                    GET_MemoView()
                End If
                ' The service charge list is rebuilt for the new Tag after the grid reload.
                getCboServiceCharge()
                frmPopup.Close()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Both counts in the label are the same grid row count, e.g. 12 rows shows 12 found and 12
    ''' shown. It runs from RowsAdded and RowsRemoved, so every rebind updates it.
    ''' </summary>
    Public Sub SetnumRows()
        Dim intrecordCount As Integer
        intrecordCount = 0
        intrecordCount = grdMemoItem.Rows.Count

        If intrecordCount > 0 Then
            lbCountRows.Text = "พบจำนวน " & CStr(intrecordCount) & " รายการ แสดง " & CStr(intrecordCount) & " รายการ"
        Else
            lbCountRows.Text = "ไม่พบรายการ"
        End If
    End Sub

    Private Sub grdMemoItem_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grdMemoItem.RowsAdded
        SetnumRows()
    End Sub

    Private Sub grdMemoItem_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles grdMemoItem.RowsRemoved
        SetnumRows()
    End Sub

    ''' <summary>
    ''' Sets the Col_Chk cell of every grid row to match this checkbox, ticking or clearing all of
    ''' them.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Dim I As Integer
        Try
            For I = 0 To grdMemoItem.RowCount - 1
                grdMemoItem.Rows(I).Cells("Col_Chk").Value = chkSelectAll.Checked
            Next
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Switches to reference number search (Str1), with the same control changes as document number
    ''' mode.
    ''' </summary>
    Private Sub radStr1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radStr1.CheckedChanged
        Try
            dtpBegindate.Visible = False
            dtpEndDate.Visible = False
            lblto.Visible = False
            txtKeySearch.Visible = True
            txtKeySearch.Text = ""
            ChkActive.Checked = False
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Set only when the query in frmMemoView_Activated fails, and cleared by the next activation.
    ''' </summary>
    Private boolSkipActivated As Boolean = False

    Private Sub cboDocumentType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDocumentType.SelectedIndexChanged
        Try
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every activation, including the return from the edit dialog, so the list is fetched
    ''' again each time focus comes back, except the return from its own error box.
    ''' </summary>
    Private Sub frmMemoView_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If boolSkipActivated Then
            boolSkipActivated = False
            Return
        End If
        Try
            GET_MemoView()
        Catch ex As Exception
            ' Set before the message is shown, because closing the message box reactivates the
            ' form; that one activation then skips the query instead of raising the same error
            ' again.
            boolSkipActivated = True
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A non-empty Tag loads only the service charges from SearchServiceCharge_Used for that
    ''' customer; otherwise SearchData_Click with empty arguments loads the full list. Binding
    ''' raises cboServiceCharge_SelectedIndexChanged, which refreshes the group list.
    ''' </summary>
    Private Sub getCboServiceCharge()
        'กรองตามเงื่อนไข
        Dim obj As New svar_Service_Charge(svar_Service_Charge.enuOperation_Type.SEARCH)
        Dim WDA As New DataTable
        Try
            If radCusName.Checked = True Or Len(String.IsNullOrEmpty(txtKeySearch.Tag)) > 0 Then
                If Not String.IsNullOrEmpty(txtKeySearch.Tag) Then
                    obj.SearchServiceCharge_Used(txtKeySearch.Tag)
                Else
                    obj.SearchData_Click("", "")
                End If
            Else
                obj.SearchData_Click("", "")
            End If
            WDA = obj.DataTable
            With cboServiceCharge
                .BeginUpdate()
                .DisplayMember = "Description"
                .ValueMember = "ServiceCharge_Index"
                .DataSource = WDA
                .EndUpdate()
            End With

        Catch ex As Exception
            Throw ex
        Finally
            obj = Nothing
            WDA = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The group list depends on both the customer in Tag and the selected service charge, and the
    ''' extra clause limits it to active groups.
    ''' </summary>
    Public Sub getCboServiceChargeGroup()
        Try
            'กรองตามเงื่อนไข
            Dim objSCG As New svar_ServiceChargeGroup
            objSCG.SearchData_Click(txtKeySearch.Tag, cboServiceCharge.SelectedValue, " AND IsActiveGroup = 1 ")
            With cboServiceChargeGroup
                .DisplayMember = "Description"
                .ValueMember = "ServiceChargeGroup_Index"
                .DataSource = objSCG.DataTable
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub cboServiceCharge_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboServiceCharge.SelectedIndexChanged
        Try
            ' SelectedIndexChanged also fires during binding in getCboServiceCharge, so an empty
            ' selection is skipped here.
            If cboServiceCharge.SelectedValue Is Nothing Then Return
            getCboServiceChargeGroup()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' SelectionChangeCommitted is raised only by a user choice, not by binding. A checked charge
    ''' filter queries with charge-only filters; otherwise the full filters are used.
    ''' </summary>
    Private Sub cboServiceCharge_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboServiceCharge.SelectionChangeCommitted
        Try
            If cboServiceCharge.SelectedValue Is Nothing Then Return

            If chkStorageCharge.Checked = True Then
                GET_MemoView(True)
            Else
                GET_MemoView()
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub cboServiceChargeGroup_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboServiceChargeGroup.SelectionChangeCommitted
        Try
            If cboServiceChargeGroup.SelectedValue Is Nothing Then Return
            ' The group choice re-queries only while its filter is checked.
            If chkServiceChargeGroup.Checked = True Then
                GET_MemoView(True)
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Calls the two combo handlers directly: first the group list is refreshed for the current
    ''' charge, then the grid is queried. Unchecking runs GET_MemoView with the full filters, which
    ''' no longer include the charge condition.
    ''' </summary>
    Private Sub chkStorageCharge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStorageCharge.CheckedChanged
        cboServiceCharge.Enabled = chkStorageCharge.Checked

        cboServiceCharge_SelectedIndexChanged(sender, e)

        cboServiceCharge_SelectionChangeCommitted(sender, e)
    End Sub

    ''' <summary>
    ''' Unchecking only disables the group combo, because the called handler queries only while the
    ''' box is checked; the grid keeps its rows until the next query.
    ''' </summary>
    Private Sub chkServiceChargeGroup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkServiceChargeGroup.CheckedChanged
        cboServiceChargeGroup.Enabled = chkServiceChargeGroup.Checked

        cboServiceChargeGroup_SelectionChangeCommitted(sender, e)

    End Sub

    Private Sub txttopView_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttopView.KeyPress
        Try
            '-- Only Number Key Press 
            e.Handled = WMS_STD_Master.CurrencyTextBox.CurrencyOnly(txttopView, e.KeyChar, False)
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmMemoView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Ctrl+Shift+C opens the billing memo configuration only when the USE_WINDOWNS_CONFIG
            ' key is enabled. Afterwards the same language calls as in frmTEST_Load are applied
            ' again to the form and the grid columns.
            If e.Control = True AndAlso e.Shift = True AndAlso e.KeyCode = Windows.Forms.Keys.C Then
                '-- check Use Windows Config
                Dim objSetting As New WMS_STD_Formula.config_CustomSetting
                If objSetting.getConfig_Key_USE("USE_WINDOWNS_CONFIG") = True Then
                    Dim frmconfig As New WMS_STD_CONFIGURATION.frmConfigBillingMemo
                    frmconfig.ShowDialog()
                    'send language text to Winform
                    Dim W_Lang As New WMS_STD_Master.W_Language
                    W_Lang.SwitchLanguage(Me, 201)
                    'send language Datagrid column
                    W_Lang.SW_Language_Column(Me, grdMemoItem, 201)
                    W_Lang = Nothing
                End If

            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
