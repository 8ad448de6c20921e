' Shows and manages the tags of one order: the caller sets Order_Index before showing the form,
' and every query here is scoped by it. Load binds the status combo, fills the order header, loads
' the tag grid, reads the auto-tag mode and binds the report list, in that order. getTAG is the
' common refresh that runs after each dialog or action, and it also sets button state that
' getOrder may already have locked. Tags can be added, edited or cancelled, built automatically
' from untagged order items, or printed as labels, stickers or reports. Label printing opens one
' btFormat in btnPrintTagIn, and setTagBarcode fills and prints it once for each checked row.
Imports WMS_SM_Formula.W_Language
Imports WMS_SM_BasicData
Imports VB = Microsoft.VisualBasic

Imports System.Runtime.InteropServices
Imports CaltaZo.tb_ItemDefect
Imports BarTender
Imports WMS_SM_Formula
Imports System.Drawing.Printing

Imports GarteMex

Public Class frmTag_Main
    '****************************************************
#Region "Member"
    ''' <summary>
    ''' Read once from the app config when the form is built; used only when the USE_DEFAULT_PRINTER
    ''' setting is on.
    ''' </summary>
    Private _Printer_Barcode_Name As String = System.Configuration.ConfigurationSettings.AppSettings("Printer_Barcode_Name")

    ''' <summary>
    ''' Name of the view that label data is read from; SetDEFAULT_ViewTagBarcode reloads it before
    ''' each label lookup.
    ''' </summary>
    Private DEFAULT_ViewTagBarcode As String = ""
    ''' <summary>
    ''' btApp and btFormat live only for one run of btnPrintTagIn; setTagBarcode writes into
    ''' btFormat, so the format must be opened first.
    ''' </summary>
    Private btApp As BarTender.ApplicationClass
    Private btFormat As BarTender.Format
    Private _Order_Index As String
    Private _Tag_Index As String

    ''' <summary>
    ''' Set from config by SetAUTO_GENTAG at load; AutoGenTag uses it to choose how order items are
    ''' split into tags.
    ''' </summary>
    Private _DEFAULT_AUTO_TAG As enmGenTag_Type
    Public Enum enmGenTag_Type
        NotGen = 0
        NormalGen = 1
        GenPerQty = 2
    End Enum

    Private Const HWND_BROADCAST As Long = &HFFFF&
    Private Const WM_WININICHANGE As Long = &H1A
    ''' <summary>
    ''' Writes the Device entry of the [windows] profile section, which is how SetDefaultPrinter and
    ''' btnPrintTagIn change the system default printer.
    ''' </summary>
    Private Declare Function WriteProfileString Lib "kernel32" Alias "WriteProfileStringA" (ByVal lpszSection As String, ByVal lpszKeyName As String, ByVal lpszString As String) As Long
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Long, ByVal wMsg As Long, ByVal wParam As Long, ByVal lparam As String) As Long

#End Region
    '****************************************************
#Region "Property"
    ''' <summary>
    ''' btnCancel overwrites this for each tag it deletes, so after a cancel it holds the index of
    ''' the last deleted tag.
    ''' </summary>
    Public Property Tag_Index() As String
        Get
            Return _Tag_Index
        End Get
        Set(ByVal value As String)
            _Tag_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Must be set before the form is shown: Load calls getOrder and getTAG, and both use it.
    ''' </summary>
    Public Property Order_Index() As String
        Get
            Return _Order_Index
        End Get
        Set(ByVal value As String)
            _Order_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Load calls SetAUTO_GENTAG, which overwrites any value set here before the form is shown.
    ''' </summary>
    Public Property DEFAULT_AUTO_TAG() As enmGenTag_Type
        Get
            Return _DEFAULT_AUTO_TAG
        End Get
        Set(ByVal value As enmGenTag_Type)
            _DEFAULT_AUTO_TAG = value
        End Set
    End Property
#End Region
    '****************************************************
#Region "Method"
    ''' <summary>
    ''' The order of calls matters: getProcessStatus binds cboDocumentStatus before getTAG reads its
    ''' SelectedValue, and getOrder may disable buttons before getTAG copies btnNewTAG's state to
    ''' Edit.
    ''' </summary>
    Private Sub frmTag_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objLanguage As New W_Language(CType(0, W_Language.enmLanguage))
        objLanguage.SwitchLanguage(Me)
        objLanguage.SW_Language_Column(Me, grdTag)

        ' Only the columns defined in the designer are shown, and the cell names used below
        ' ("col_TAG_NO", "chkSelect" and so on) refer to those columns.
        grdTag.AutoGenerateColumns = False

        ' The date filter starts at yesterday; dateEnd keeps its designer value.
        dtpDate.Value = Microsoft.VisualBasic.DateAndTime.Now.AddDays(-1)
        getProcessStatus()
        getOrder()
        getTAG()
        SetAUTO_GENTAG()

        getReportName(101)
    End Sub
    ''' <summary>
    ''' dtpDate's visibility is the switch getTAG uses to add the date range, and this handler also
    ''' shows or hides the end-date controls to match the radio's state.
    ''' </summary>
    Private Sub rdbOrder_Date_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbOrder_Date.CheckedChanged
        dtpDate.Visible = True
        txtKeySearch.Visible = False
        txtKeySearch.Text = ""

        If rdbOrder_Date.Checked = True Then
            lb_to.Visible = True
            dateEnd.Visible = True
        Else
            lb_to.Visible = False
            dateEnd.Visible = False

        End If
    End Sub
    ''' <summary>
    ''' Each key-search radio hides the date picker so getTAG drops the date range, and it clears
    ''' the key so an old term is not applied to the new field.
    ''' </summary>
    Private Sub rdbTag_No_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbTag_No.CheckedChanged
        dtpDate.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub
    Private Sub rdbCustomer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbProduct.CheckedChanged
        dtpDate.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""

    End Sub
    Private Sub rdbSupplier_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbSupplier.CheckedChanged
        dtpDate.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub
    Private Sub rdbDepartment_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbCustomer.CheckedChanged, rdbOrder_No.CheckedChanged, rdb_Sku.CheckedChanged
        dtpDate.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""


    End Sub
    ''' <summary>
    ''' The grid is refreshed after the dialog closes, whatever the dialog did.
    ''' </summary>
    Private Sub btnNewOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewTAG.Click
        Dim frm As New frmTag_Add
        Try
            frm.objStatus = frmTag_Add.enuOperation_Type.ADDNEW
            frm.Order_Index = _Order_Index
            frm.ShowDialog()
            getTAG()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The dialog edits the tag named in the current row; on an empty grid no dialog opens but the
    ''' grid is still refreshed.
    ''' </summary>
    Private Sub btnEditOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditTAG.Click
        Dim frm As New frmTag_Add
        Try
            If grdTag.Rows.Count <> 0 Then
                frm.objStatus = frmTag_Add.enuOperation_Type.UPDATE
                frm.Order_Index = _Order_Index
                frm.TagNO = grdTag.Rows(grdTag.CurrentRow.Index).Cells("Col_TAG_NO").Value.ToString()
                frm.Size = New System.Drawing.Size(526, 455)
                frm.ShowDialog()
            End If
            getTAG()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_MSG_Error(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Only rows that are both checked and at TAG_Status 1 are deleted; other checked rows are
    ''' skipped without a message. The grid is refreshed whether or not the user confirms.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            If grdTag.Rows.Count = 0 Then
                W_MSG_Error_ByIndex(76)
                Exit Sub
            End If
            If grdTag.Rows.Count > 0 Then
                If W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                    Dim drTagItems() As System.Data.DataRow
                    Dim dtTagItems As New DataTable
                    ' The grid is bound to the DataTable from getTAG, so the chkSelect values set
                    ' in the grid are the ones filtered here.
                    dtTagItems = CType(grdTag.DataSource, DataTable)
                    dtTagItems.AcceptChanges()
                    ' Filter expression on the bound table: for example, two checked rows at
                    ' status 1 and one at status 2 give two rows.
                    drTagItems = dtTagItems.Select("chkSelect=1 and TAG_Status in(1)", "chkSelect")
                    Dim objTagItem As New tb_TAG(tb_TAG.enuOperation_Type.DELETE)
                    For Each dr As DataRow In drTagItems
                        Tag_Index = dr("TAG_Index").ToString()
                        objTagItem.DeleteAllTagForOrderItem(Tag_Index)
                    Next

                End If

                getTAG()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ReportTAG.Click
        Dim Frm As New frmReportTAG
        Frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The putaway dialog takes its order index from the current row, not from _Order_Index.
    ''' </summary>
    Private Sub btnSaveTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveTag.Click
        If grdTag.Rows.Count = 0 Then
            Exit Sub
        End If
        Try
            Dim frm As New frmPutawayWithTAG
            frm.Order_Index = grdTag.Rows(grdTag.CurrentRow.Index).Cells("col_Order_Index").Value.ToString()
            frm.ShowDialog()
            getTAG()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        getTAG()
    End Sub

    ''' <summary>
    ''' Sets every row's chkSelect cell; btnCancel, btnPrintTagIn and btnPrint_StickerTag read these
    ''' marks.
    ''' </summary>
    Private Sub ChkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAll.CheckedChanged
        Try
            If grdTag.Rows.Count = 0 Then Exit Sub
            For i As Integer = 0 To grdTag.Rows.Count - 1
                If ChkAll.Checked = True Then
                    grdTag.Rows(i).Cells("chkSelect").Value = True
                Else
                    grdTag.Rows(i).Cells("chkSelect").Value = False
                End If
            Next
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnAutoGenTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoGenTag.Click
        Try
            AutoGenTag()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Save and Cancel are enabled only when the current row's order status is 1 or 4, and a tag
    ''' status of -1 or 2 then turns Cancel back off. Example: order status 4 with tag status 2
    ''' gives Save on and Cancel off. If there is no current row, the error is shown.
    ''' </summary>
    Private Sub grdTag_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdTag.SelectionChanged
        Try
            Dim intOrderStatus As Object = grdTag.CurrentRow.Cells("col_OrderStatus").Value
            If intOrderStatus = 1 OrElse intOrderStatus = 4 Then
                btnSaveTag.Enabled = True
                btnCancel.Enabled = True
            Else
                btnSaveTag.Enabled = False
                btnCancel.Enabled = False
            End If
            Dim intTagStatus As Object = grdTag.CurrentRow.Cells("col_TAG_Status").Value
            If intTagStatus = -1 OrElse intTagStatus = 2 Then
                btnCancel.Enabled = False
            ElseIf intOrderStatus = 1 OrElse intOrderStatus = 4 Then
                btnCancel.Enabled = True
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a string of " AND ..." clauses, passes it to getView_Tag_Header, binds the result and
    ''' then styles the rows. Single quotes in the inputs are doubled: an order index of A1 with
    ''' tag-number key T'1 gives " AND Order_Index = 'A1' AND Tag_No = 'T''1'". Errors go to the
    ''' caller.
    ''' </summary>
    Private Sub getTAG()

        Dim objTAG As New tb_TAG(tb_TAG.enuOperation_Type.SEARCH)
        Dim dt As New DataTable

        Dim whereSQL As String = ""
        Try

            ' Len of Nothing is 0, so with no order index set, the order clause is left out.
            If Len(_Order_Index) > 0 Then whereSQL += " AND Order_Index = '" & _Order_Index.Replace("'", "''") & "'"
            ' The order-date radio has no branch here because choosing it shows the date picker,
            ' and the date range below applies instead.
            If txtKeySearch.Text.Trim() <> "" Then
                If rdbTag_No.Checked = True Then
                    whereSQL += " AND Tag_No = '" & txtKeySearch.Text.Replace("'", "''") & "'"
                ElseIf rdbCustomer.Checked = True Then
                    If txtKeySearch.Text <> "" Then
                        whereSQL += " AND Customer_Name LIKE '" & txtKeySearch.Text.Replace("'", "''").Trim & "%'"

                    End If
                ElseIf rdbSupplier.Checked = True Then
                    whereSQL += " AND Supplier_Name Like '" & txtKeySearch.Text.Replace("'", "''").Trim & "%'"
                ElseIf rdbProduct.Checked = True Then
                    whereSQL += " AND str1 LIKE '" & txtKeySearch.Text.Replace("'", "''").Trim & "%'"
                ElseIf rdb_Sku.Checked = True Then
                    whereSQL += " AND SKU_ID LIKE '" & txtKeySearch.Text.Replace("'", "''").Trim & "%'"
                ElseIf rdbOrder_No.Checked = True Then
                    whereSQL += " AND Order_No LIKE '" & txtKeySearch.Text.Replace("'", "''").Trim & "%'"
                End If
            End If

            ' The start is padded to 00:00:00 and the end to 23:59:59, so both whole days are
            ' included. The invariant culture keeps the slashes and digits as written, whatever
            ' the machine's locale.
            If dtpDate.Visible = True Then
                whereSQL += " AND Order_Date BETWEEN '" & dtpDate.Value.ToString("yyyy/MM/dd 00:00:00 ", System.Globalization.CultureInfo.InvariantCulture) & "' AND '" & dateEnd.Value.ToString("yyyy/MM/dd 23:59:59", System.Globalization.CultureInfo.InvariantCulture) & "'"
            End If

            ' A status value of 0 adds no status clause, so every status is listed; any other
            ' value is appended without quotes.
            Select Case cboDocumentStatus.SelectedValue
                Case 0
                    whereSQL += " "
                Case Else
                    whereSQL += " AND TAG_Status=" & cboDocumentStatus.SelectedValue
            End Select

            ' This clause is added on every search, whatever other filters are set.
            whereSQL += " AND Tag_Process_Id = 1 "

            objTAG.getView_Tag_Header(whereSQL)
            dt = objTAG.DataTable

            grdTag.Refresh()
            ' The loop below runs after binding so it can colour cells: Print_Status "1" marks the
            ' tag number green, and tag status -1, 2 or 4 colours the status and location cells
            ' pink, green or yellow.
            grdTag.DataSource = dt
            Dim intTag_Status As Integer
            For i As Integer = 0 To grdTag.Rows.Count - 1
                Dim dr As DataGridViewRow
                dr = grdTag.Rows(i)
                If Convert.ToString(dr.Cells("Col_Print_Status").Value) = "1" Then
                    dr.Cells("col_TAG_NO").Style.BackColor = Color.LightGreen
                End If

                intTag_Status = CType(dr.Cells("col_Tag_Status").Value, Integer)
                Select Case intTag_Status
                    Case -1
                        dr.Cells("col_Status").Style.BackColor = Color.Pink
                        dr.Cells("col_Location_Alias").Style.BackColor = Color.Pink
                    Case 2
                        dr.Cells("col_Status").Style.BackColor = Color.LightGreen
                        dr.Cells("col_Location_Alias").Style.BackColor = Color.LightGreen
                    Case 4
                        dr.Cells("col_Status").Style.BackColor = Color.LightYellow
                        dr.Cells("col_Location_Alias").Style.BackColor = Color.LightYellow
                End Select
                ' Weight and volume are rewritten as text with two decimals, for example 12.5
                ' becomes "12.50".
                dr.Cells("col_weight").Value = CDbl(grdTag.Rows(i).Cells("col_weight").Value).ToString("#0.00")
                dr.Cells("col_volume").Value = CDbl(grdTag.Rows(i).Cells("col_volume").Value).ToString("#0.00")
                dr = Nothing
            Next

            ' The label shows the same count as both the found total and the shown total.
            If dt.Rows.Count > 0 Then
                lbCountRows.Text = "พบจำนวน " & dt.Rows.Count & " รายการ แสดง " & dt.Rows.Count & " รายการ"

                ' Only the first row's order Status is checked. This code only disables the
                ' buttons and never re-enables them, so once locked they stay locked while the
                ' form is open.
                If dt.Rows(0).Item("Status").ToString() = "2" Then
                    btnNewTAG.Enabled = False
                    btnAutoGenTag.Enabled = False
                End If
            Else
                lbCountRows.Text = "ไม่พบรายการ"
            End If
            txtTAGCount.Text = dt.Rows.Count
            ' Edit stays locked with add, which order status 2 locks (here or in getOrder).
            btnEditTAG.Enabled = btnNewTAG.Enabled

            ' Clears the default selection on the first row after binding.
            If grdTag.Rows.Count > 0 Then
                grdTag.Rows(0).Selected = False
            End If

        Catch ex As Exception
            Throw ex
        Finally
            objTAG = Nothing
            dt = Nothing

        End Try
    End Sub

    ''' <summary>
    ''' Fills the header boxes from the first row of the order lookup. If no row comes back, the row
    ''' access throws, and the error goes to the caller.
    ''' </summary>
    Private Sub getOrder()
        Dim objOrder As New OrderTransaction(OrderTransaction.enuOperation_Type.SEARCH)
        Dim dt As New DataTable

        Try
            objOrder.getOrderHeader(_Order_Index)
            dt = objOrder.DataTable

            txtOrderNo.Text = dt.Rows(0).Item("Order_No").ToString()
            txtOrderDate.Text = VB.Format(dt.Rows(0).Item("Order_Date"), "dd/MM/yyyy").ToString()
            txtCustomer.Text = dt.Rows(0).Item("Customer_Name").ToString()
            txtSupplier.Text = dt.Rows(0).Item("Supplier_Name").ToString()

            ' The string Status is compared to the number 2 by VB's implicit conversion; at 2
            ' every button that changes tags is disabled.
            If dt.Rows(0).Item("Status").ToString() = 2 Then
                btnNewTAG.Enabled = False
                btnEditTAG.Enabled = False
                btnCancel.Enabled = False
                btnAutoGenTag.Enabled = False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns the current order's items that have no tag yet; AutoGenTag uses it as the source of
    ''' new tags.
    ''' </summary>
    Private Function GetOrderItemNonTag() As DataTable
        Dim oTagItem As New tb_TAG(tb_TAG.enuOperation_Type.SEARCH)
        Try
            oTagItem.getOrderItemNonTag(_Order_Index)
            Dim dt As DataTable = oTagItem.GetDataTable
            Return dt
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Binds the status filter combo; its Status values are used unquoted in getTAG's TAG_Status
    ''' clause.
    ''' </summary>
    Private Sub getProcessStatus()
        Dim objTag As New tb_TAG(tb_TAG.enuOperation_Type.SEARCH)
        Dim dt As New DataTable

        Try
            objTag.getProcessStatus()
            dt = objTag.DataTable

            With cboDocumentStatus
                .DisplayMember = "Description"
                .ValueMember = "Status"
                .DataSource = dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objTag = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' The AUTO_GENTAG config text is converted to the enum implicitly, so "1" gives NormalGen and
    ''' "2" gives GenPerQty. If there is no config row, the mode is NotGen.
    ''' </summary>
    Public Sub SetAUTO_GENTAG()

        Dim objregister As New config_CustomSetting
        Dim dt As New DataTable
        Try
            objregister.GetConfig_Value("AUTO_GENTAG", "")
            dt = objregister.DataTable

            If dt.Rows.Count > 0 Then
                _DEFAULT_AUTO_TAG = dt.Rows(0)("Config_Value").ToString()
            Else
                _DEFAULT_AUTO_TAG = enmGenTag_Type.NotGen
            End If


        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            objregister = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Writes "name,driver,port" to the Device entry. Called here with empty driver and port, it
    ''' writes for example "LabelPrinter,,".
    ''' </summary>
    Private Sub SetDefaultPrinter(ByVal PrinterName As String, ByVal DriverName As String, ByVal PrinterPort As String)
        Dim strWinIni As String
        Dim strSection, strKeyname As String
        strWinIni = (PrinterName & "," & DriverName & "," & PrinterPort)
        strSection = "windows"
        strKeyname = "Device"
        WriteProfileString(strSection, strKeyname, strWinIni)
    End Sub
    ''' <summary>
    ''' Returns the label template path from config, relative to the app folder. On a failure the
    ''' error is shown and "" is returned.
    ''' </summary>
    Private Function GetItemBarcode_TemplateFile()

        Dim objCustomSetting As New config_CustomSetting
        Dim dt As New DataTable
        Dim ret = ""
        Try
            objCustomSetting.GetConfig_Value("ITEM_BARCODE_TEMPLATE", "")
            dt = objCustomSetting.DataTable


            If dt.Rows.Count > 0 Then
                ret = dt.Rows(0)("Config_Value").ToString()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        Finally
            dt = Nothing
            objCustomSetting = Nothing

        End Try
        Return ret

    End Function
    ' for default printer
    Private WithEvents docToPrint As New System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' Draws a fixed 35-point Arial string at (10,10) on each page printed from the docToPrint
    ''' field, which is the document given to PrintDialog1.
    ''' </summary>
    Private Sub document_PrintPage(ByVal sender As Object, _
ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
Handles docToPrint.PrintPage

        Dim str As String
        Dim ft As System.Drawing.Font

        str = "In document_PrintPage method."
        ft = New System.Drawing.Font("Arial", 35, FontStyle.Regular)

        ' Print string on page.
        e.Graphics.DrawString(str, ft, Brushes.Black, 10, 10)
    End Sub


    ''' <summary>
    ''' First picks a printer, either from the configured default or through the print dialog. It
    ''' then opens the BarTender template once and, for each checked row, prints a label, records
    ''' the print status and turns the tag cell green. Finally it closes the format and quits
    ''' BarTender. Cancelling the dialog ends the handler before anything is opened.
    ''' </summary>
    Private Sub btnPrintTagIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintTagIn.Click
        Try
            ' for default printer
            Dim docToPrint As New System.Drawing.Printing.PrintDocument
            ' Declare new default printer.
            Dim oldDefaultPrintname = docToPrint.PrinterSettings.PrinterName
            ' Assign the new default printer
            Dim str As String
            Dim count = PrinterSettings.InstalledPrinters.Count

            Dim objTagItem As New tb_TAG(tb_TAG.enuOperation_Type.UPDATE)
            Dim _config_setting As New config_CustomSetting

            ' When this setting is on, the dialog is skipped and the configured barcode printer
            ' becomes the system default.
            If _config_setting.getConfig_Key_USE("USE_DEFAULT_PRINTER") = True Then
                SetDefaultPrinter(_Printer_Barcode_Name, "", "")
            Else

                Me.PrintDialog1.AllowSomePages = True

                ' Show the help button.
                Me.PrintDialog1.ShowHelp = True

                ' Set the Document property to the PrintDocument for 
                ' which the PrintPage Event has been handled. To display the
                ' dialog, either this property or the PrinterSettings property 
                ' must be set 
                Me.PrintDialog1.Document = Me.docToPrint

                Dim result As DialogResult = Me.PrintDialog1.ShowDialog()

                If (result = DialogResult.OK) Then

                    ' Builds the same "name,," shape as SetDefaultPrinter, so the chosen printer
                    ' becomes the default that BarTender prints to.
                    str = Me.PrintDialog1.Document.PrinterSettings.PrinterName & "," & "," & ""
                    Dim strSection, strKeyname As String
                    strSection = "windows"
                    strKeyname = "Device"
                    WriteProfileString(strSection, strKeyname, str)
                Else
                    Exit Sub
                End If
            End If
            ' With an empty grid, the method returns after the printer has already been switched.
            If grdTag.Rows.Count <= 0 Then Return
            Dim TNo As String = ""

            TNo = GetItemBarcode_TemplateFile()

            Dim path As String
            ' The config value is appended directly to the app base directory, so it must be a
            ' relative file name.
            path = System.AppDomain.CurrentDomain.BaseDirectory & TNo

            btApp = New BarTender.ApplicationClass
            btFormat = btApp.Formats.Open(path, False, "")

            Dim Qty As Integer = Me.grdTag.Rows.Count
            Dim Store As String = ""
            Dim chkSelectBoolen As Boolean = False
            For i As Integer = 0 To Me.grdTag.Rows.Count - 1
                ' Unchecked cells hold Nothing or False, and both fail this test.
                If Me.grdTag.Rows(i).Cells("chkSelect").Value = True Then
                    setTagBarcode(grdTag.Rows(i).Cells("col_TAG_NO").Value.ToString)
                    chkSelectBoolen = True
                    ' The print status is recorded right after setTagBarcode returns, so getTAG
                    ' shows the row green next time.
                    objTagItem.UpdatePrintStatus(Me.grdTag.Rows(i).Cells("col_TAG_Index").Value.ToString())
                    grdTag.Rows(i).Cells("col_TAG_NO").Style.BackColor = Color.LightGreen
                End If


            Next

            If Not chkSelectBoolen Then
                W_MSG_Information("กรุณาเลือกรายการที่จะพิมพ์ BarCode")
                Exit Sub
            End If
            ' The format is saved on close, and the application is then quit without saving.
            btFormat.Close(BarTender.BtSaveOptions.btSaveChanges)
            btApp.DBtApplication_Quit(BarTender.BtSaveOptions.btDoNotSaveChanges)
            btApp = Nothing
            btFormat = Nothing
        Catch ex As Exception
            ' Quitting here keeps a BarTender instance from staying open after an error.
            If btApp IsNot Nothing Then btApp.DBtApplication_Quit(BarTender.BtSaveOptions.btDoNotSaveChanges) : btApp = Nothing
            W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Each config_TagBarcode row maps one named label substring to one or two columns of the
    ''' configured view's row for this tag. The filled format is printed once per call. If there are
    ''' no mapping rows or no view row, the tag is not printed, but the caller still records it as
    ''' printed. Errors go to the caller.
    ''' </summary>
    Private Sub setTagBarcode(ByVal PTag_No As String)
        Try

            Dim objConfigTagLable As New config_TagBarcode
            Dim objTAG As New tb_TAG(tb_TAG.enuOperation_Type.SEARCH)
            Dim LableName As String = ""
            Dim Feild1 As String = ""
            Dim Feild2 As String = ""
            objConfigTagLable.GetAllAsDataTable()

            Dim dtTagBarcode As DataTable
            dtTagBarcode = objConfigTagLable.GetDataTable
            If dtTagBarcode.Rows.Count = 0 Then Exit Sub

            SetDEFAULT_ViewTagBarcode()
            ' Reloads the view name on each call, so a config change takes effect on the next
            ' label.
            objTAG.getConfig_View(DEFAULT_ViewTagBarcode, PTag_No)
            Dim dtTag As DataTable = objTAG.GetDataTable

            If dtTag.Rows.Count = 0 Then Exit Sub
            Dim obj As Format = Me.btFormat
            For i As Integer = 0 To dtTagBarcode.Rows.Count - 1
                LableName = dtTagBarcode.Rows(i).Item("Lable_Name").ToString()
                Feild1 = dtTagBarcode.Rows(i).Item("Field_Name1").ToString()
                Feild2 = dtTagBarcode.Rows(i).Item("Field_Name2").ToString()
                ' Weight is formatted as "##,##0.00 KGS.", so 1234.5 becomes "1,234.50 KGS.". A
                ' zero, negative or non-numeric weight prints " - KGS.".
                Select Case Feild1
                    Case "Weight"
                        If IsNumeric(dtTag.Rows(0)(Feild1).ToString()) Then
                            If CDbl(dtTag.Rows(0)(Feild1).ToString()) > 0 Then
                                obj.SetNamedSubStringValue(LableName, CDbl(dtTag.Rows(0)(Feild1)).ToString("##,##0.00") + " KGS.")
                            Else
                                obj.SetNamedSubStringValue(LableName, " - KGS.")
                            End If

                        Else
                            obj.SetNamedSubStringValue(LableName, " - KGS.")
                        End If

                    Case Else
                        ' With a second field configured, the two values are joined by one space,
                        ' for example "A12" and "B" give "A12 B".
                        If Feild2 <> "" Then
                            obj.SetNamedSubStringValue(LableName, dtTag.Rows(0)(Feild1).ToString() + " " + dtTag.Rows(0)(Feild2).ToString())
                        Else
                            obj.SetNamedSubStringValue(LableName, dtTag.Rows(0)(Feild1).ToString())
                        End If
                End Select
            Next

            obj.PrintOut(False, False)

            obj = Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Loads the name of the view used for label data. When there is no config row, the number 0 is
    ''' stored, which becomes the string "0".
    ''' </summary>
    Public Sub SetDEFAULT_ViewTagBarcode()
        Dim objregister As New config_CustomSetting
        Dim dt As New DataTable
        Try
            objregister.GetConfig_Value("DEFAULT_VIEW_TAGBARCODE", "")
            dt = objregister.DataTable

            If dt.Rows.Count > 0 Then
                DEFAULT_ViewTagBarcode = dt.Rows(0)("Config_Value").ToString()
            Else
                DEFAULT_ViewTagBarcode = 0
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            objregister = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' For each checked row, adds the quoted TAG_Index to an IN list, for example 'T1','T2'. It
    ''' also makes barcode images of the tag number and of the Col_Order_No value and stores them as
    ''' bytes in dtbarcode, in grid order. The report receives both the IN filter and the image
    ''' table.
    ''' </summary>
    Private Sub btnPrint_StickerTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint_StickerTag.Click
        Try
            Dim objReport As New config_Report
            Dim whereSQL As String = ""
            Dim val As String
            Dim dtbarcode As New DataTable
            Dim ReportForm As New frmReportJobOrder
            dtbarcode.Columns.Add("pic", GetType(Byte()))
            dtbarcode.Columns.Add("picOrder", GetType(Byte()))
            Dim Order_Index As String

            For i As Integer = 0 To grdTag.Rows.Count - 1
                If grdTag.Rows(i).Cells("chkSelect").Value = True Then
                    val = grdTag.Rows(i).Cells("Col_Tag_No").Value
                    Order_Index = grdTag.Rows(i).Cells("Col_Order_No").Value

                    If whereSQL <> "" Then
                        whereSQL += ","
                    End If
                    whereSQL += "'" & grdTag.Rows(i).Cells("col_TAG_Index").Value.ToString().Replace("'", "''") & "'"

                    Dim objBC As New WMS_OP_Barcode.Barcode
                    ' The lines below read "<value>.bmp" from the startup folder, so GenBarcode
                    ' has to have left those files there.
                    objBC.GenBarcode(val)
                    objBC.GenBarcode(Order_Index)
                    Dim dr As DataRow
                    dr = dtbarcode.NewRow
                    dr("pic") = WMS_SM_Formula.W_Function.ConvertFileToByte(System.Windows.Forms.Application.StartupPath & "\" & val & ".bmp")
                    dr("picOrder") = WMS_SM_Formula.W_Function.ConvertFileToByte(System.Windows.Forms.Application.StartupPath & "\" & Order_Index & ".bmp")
                    dtbarcode.Rows.Add(dr)
                End If
            Next

            ' No checked rows means no images and no IN list, so the method stops before building
            ' the report.
            If dtbarcode.Rows.Count = 0 Then
                W_MSG_Information("กรุณาเลือกรายการที่จะพิมพ์ Sticker")
                Exit Sub
            End If

            ReportForm.CrystalReportViewer1.ReportSource = objReport.GetReportInfo("TagStickerPrintOut", "AND TAG_Index in (" & whereSQL & ")", dtbarcode)
            ReportForm.ShowDialog()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

#Region "Auto Gen TAG"
    ''' <summary>
    ''' Builds one tb_TAG per untagged order item (NormalGen) or one per unit (GenPerQty), takes a
    ''' new TAG_Index and TAG_No for each, and inserts them all with one InsertData call after the
    ''' loop. Under NotGen no Case matches, so the collection passed to InsertData is empty. Errors
    ''' go to the caller.
    ''' </summary>
    Private Sub AutoGenTag()
        Try
            ' Gen Tag สำหรับ Order_Item ที่ยังไม่เคย Gen
            Dim oTag As tb_TAG
            Dim oItemCollection As New List(Of tb_TAG)
            Dim strTAGIndex As New WMS_SM_Formula.Sy_AutoNumber
            Dim strTAGNo As New WMS_SM_Formula.Sy_AutoNumber

            Dim dtOrderItem As DataTable = GetOrderItemNonTag()
            If dtOrderItem.Rows.Count = 0 Then
                W_MSG_Information(" ไม่พบรายการ สร้าง TAG")
                Exit Sub
            End If

            For Each Item As Data.DataRow In dtOrderItem.Rows
                Select Case _DEFAULT_AUTO_TAG
                    Case enmGenTag_Type.NormalGen
                        'Group 1 tag / order_item
                        oTag = New tb_TAG(tb_TAG.enuOperation_Type.ADDNEW)
                        oTag = SetTagItem(Item, oTag)
                        oTag.TAG_Index = strTAGIndex.getSys_Value("TAG_Index")
                        oTag.TAG_No = strTAGNo.getSys_Value("TAG_NO")
                        oItemCollection.Add(oTag)
                    Case enmGenTag_Type.GenPerQty
                        'Group 1 tag/qty
                        For intCount As Integer = 1 To Item("Qty").ToString()
                            oTag = New tb_TAG(tb_TAG.enuOperation_Type.ADDNEW)
                            oTag = SetTagItem(Item, oTag)
                            With oTag
                                .TAG_Index = strTAGIndex.getSys_Value("TAG_Index")
                                .TAG_No = strTAGNo.getSys_Value("TAG_NO")
                                .Qty_per_TAG = 1
                                ' After SetTagItem, .Qty still holds the whole item quantity, so
                                ' for Qty 3 and Weight 30 each tag gets a weight of 10 and Ref_No3
                                ' values of "1/3", "2/3" and "3/3".
                                .Weight_per_TAG = .Weight / .Qty
                                .Volume_per_TAG = .Volume / .Qty
                                .Ref_No3 = intCount & "/" & .Qty
                            End With
                            oItemCollection.Add(oTag)
                        Next
                End Select
            Next

            Dim oAddNewMulti As New tb_TAG(tb_TAG.enuOperation_Type.ADDNEW)
            oAddNewMulti.objItemCollection = oItemCollection
            oAddNewMulti.InsertData()
            strTAGIndex = Nothing
            strTAGNo = Nothing


            getTAG()
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Copies one order-item row onto a tag. In VB a string compared with Nothing is compared with
    ''' "", so empty or DBNull values take the Else branch and become "" or 0. The per-tag values
    ''' default to the whole item, with Ref_No3 "1/1"; AutoGenTag overrides them for GenPerQty.
    ''' </summary>
    Public Function SetTagItem(ByVal podrOrderItem As System.Data.DataRow, ByVal poTagItem As tb_TAG) As tb_TAG
        Try
            With podrOrderItem
                poTagItem.Order_No = .Item("Order_No").ToString()
                ' The order index comes from the form's field, not from the row.
                poTagItem.Order_Index = _Order_Index
                poTagItem.Order_Date = .Item("Order_Date").ToString()
                poTagItem.Order_Time = .Item("Order_Time").ToString()
                poTagItem.Customer_Index = .Item("Customer_Index").ToString()
                If .Item("Supplier_Index").ToString() <> Nothing Then
                    poTagItem.Supplier_Index = .Item("Supplier_Index").ToString()
                Else
                    poTagItem.Supplier_Index = ""
                End If

                If .Item("OrderItem_Index").ToString() <> Nothing Then
                    poTagItem.OrderItem_Index = .Item("OrderItem_Index").ToString()
                Else
                    poTagItem.OrderItem_Index = ""
                End If
                poTagItem.OrderItemLocation_Index = ""

                If .Item("Sku_Index").ToString() <> Nothing Then
                    poTagItem.Sku_Index = .Item("Sku_Index").ToString()
                Else
                    poTagItem.Sku_Index = ""
                End If

                If .Item("PLot").ToString() <> Nothing Then
                    poTagItem.PLot = .Item("PLot").ToString()
                Else
                    poTagItem.PLot = ""
                End If

                If .Item("ItemStatus_Index").ToString() <> Nothing Then
                    poTagItem.ItemStatus_Index = .Item("ItemStatus_Index").ToString()
                Else
                    poTagItem.ItemStatus_Index = ""
                End If

                If .Item("Package_Index").ToString() <> Nothing Then
                    poTagItem.Package_Index = .Item("Package_Index").ToString()
                Else
                    poTagItem.Package_Index = ""
                End If

                poTagItem.Unit_Weight = 0
                poTagItem.Size_Index = -1
                If .Item("PalletType_Index").ToString() <> Nothing Then
                    ' Pallet_No is filled from the row's PalletType_Index column.
                    poTagItem.Pallet_No = .Item("PalletType_Index").ToString()
                Else
                    poTagItem.Pallet_No = ""
                End If
                poTagItem.TAG_Status = 0
                If .Item("str1").ToString() <> Nothing Then
                    poTagItem.Ref_No1 = .Item("str1").ToString()
                Else
                    poTagItem.Ref_No1 = ""
                End If
                If .Item("str2").ToString() <> Nothing Then
                    poTagItem.Ref_No2 = .Item("str2").ToString()
                Else
                    poTagItem.Ref_No2 = ""
                End If
                If .Item("Qty").ToString() <> Nothing Then
                    poTagItem.Qty = CDbl(.Item("Qty").ToString())
                Else
                    poTagItem.Qty = 0
                End If
                If .Item("Weight").ToString() <> Nothing Then
                    poTagItem.Weight = CDbl(.Item("Weight").ToString())
                Else
                    poTagItem.Weight = 0
                End If
                If .Item("Volume").ToString() <> Nothing Then
                    poTagItem.Volume = CDbl(.Item("Volume").ToString())
                Else
                    poTagItem.Volume = 0
                End If
            End With

            With poTagItem
                .Qty_per_TAG = .Qty
                .Weight_per_TAG = .Weight
                .Volume_per_TAG = .Volume
                .Ref_No3 = "1/1"
            End With
            Return poTagItem
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

    ''' <summary>
    ''' A double-click runs the same edit flow as the Edit button.
    ''' </summary>
    Private Sub grdTag_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdTag.CellDoubleClick
        Call btnEditOrder_Click(sender, e)
    End Sub
#Region "Print Report"
    ''' <summary>
    ''' Binds the print combo to the report names for the given process id; Load passes 101.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)
        Dim obj As New config_Report
        Dim dt As New DataTable
        Try
            obj.GetListReportName(Process_Id)
            dt = obj.DataTable


            With cbPrint
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = dt
            End With


        Catch ex As Exception
            Throw ex
        Finally
            obj = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Opens the report selected in cbPrint, filtered to the current row's TAG_Index with quotes
    ''' doubled. Errors while building the report appear in a plain message box. An error reading
    ''' the selected value is caught by the outer handler and shown through W_MSG_Error.
    ''' </summary>
    Private Sub btn_Print_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Print.Click
        Try
            Dim objReport As New config_Report
            Dim reportName = cbPrint.SelectedValue.ToString()


            Try
                Dim ReportForm As New frmReportJobOrder
                ReportForm.CrystalReportViewer1.ReportSource = objReport.GetReportInfo(reportName, "AND TAG_Index = '" & grdTag.CurrentRow.Cells("col_TAG_Index").Value.ToString().Replace("'", "''") & "'")
                ReportForm.ShowDialog()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
            End Try
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#End Region
End Class
