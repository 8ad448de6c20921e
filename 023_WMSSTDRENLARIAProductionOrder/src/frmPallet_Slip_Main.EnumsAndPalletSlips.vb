' Manages the pallet tags of a production order. It fills suggested putaway locations into the tag
' grid, prints one tag's barcode through a BarTender template and then marks that tag as printed,
' and opens the one-by-one pallet slip form in normal or QC mode before reloading the order. It
' also builds a report filter from the checked tags. The tag grid grdProductionOrderTAG is the
' shared state: GetTAG loads it, SetGridColor recolors tag numbers after reloads and header
' clicks, and scanner input or F2 set the checkbox selection that the report filter reads.
' PrintSticker must open btApp and btFormat before setTagBarcode writes to btFormat, and it
' releases both afterwards.
Imports WMS_STD_Master

Partial Public Class frmPallet_Slip_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Create and Detail are aliases, so Create equals ADDNEW (0) and Detail equals UPDATE (1), and
    ''' either name compares equal to its partner.
    ''' </summary>
    Public Enum enuOperation_Type As Integer
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        CANCEL
        NULL
        Create = ADDNEW
        Detail = UPDATE
    End Enum
    ''' <summary>
    ''' Auto_TAG_IN shares value 1 with NormalGen and Auto_TAG_IN_SumQty shares value 2 with
    ''' GenPerQty; NotGen is 0.
    ''' </summary>
    Public Enum enmGenTag_Type As Integer
        NotGen
        NormalGen
        GenPerQty
        Auto_TAG_IN = NormalGen
        Auto_TAG_IN_SumQty = GenPerQty
    End Enum
    ' Status of the production order a tag belongs to (0 plan, 1 submitted); its tags can be cancelled
    ' only then.
    Public Enum enuProductionOrderTAG_OrderStatus As Integer
        Prepared = 0
        Assigned = 1
    End Enum
    ''' <summary>
    ''' Reloads the tags with GetTAG first so the grid's DataTable is current. It then asks the
    ''' putaway object for one location per tag row and writes the answer into the row's
    ''' Suggest_Location column. The grid's DataSource must be a DataTable containing every column
    ''' read here, or the cast or a column lookup throws, and errors go to the caller.
    ''' </summary>
    Public Sub Suggest_Location()
        Try
            Dim objTag_Putaway As New GarteMex.PutAway_Pallet(GarteMex.PutAway_Pallet.enuOperation_Type.SEACH)
            GetTAG()
            Dim dt As New DataTable
            Dim dr As DataRow
            dt = CType(Me.grdProductionOrderTAG.DataSource, DataTable)

            For Each dr In dt.Rows
                ' Only the tag's own fields vary per call; the trailing arguments are the same
                ' fixed zeros, False and empty string for every row.
                dr("Suggest_Location") = objTag_Putaway.AutoPutAway_SingleLocation(dr("ProductionOrderTAG_No"), dr("Customer_Index"), dr("ProductType_Index"), dr("DocumentType_Index"), dr("ItemStatus_Index"), dr("Plot"), dr("QTY_Per_Tag"), 0, 0, False, "")
            Next
            Me.grdProductionOrderTAG.DataSource = dt

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btntest_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Suggest_Location()
    End Sub

    ''' <summary>
    ''' Prints the barcode label for the tag number pstrSN and then records its print status. The
    ''' template path is the application base directory joined with the file name from
    ''' GetItemBarcode_TemplateFile.
    ''' </summary>
    Public Sub PrintSticker(ByVal pstrSN As String)
        'Check Online Printer
        Try
            Dim objPrint As New System.Drawing.Printing.PrintDocument
            Dim strDefaultName As String
            strDefaultName = objPrint.PrinterSettings.PrinterName
            Dim cntPrint As Integer
            cntPrint = objPrint.PrinterSettings.InstalledPrinters.Count()
            Dim objConfig As New WMS_STD_Formula.config_CustomSetting
            ' When the USE_DEFAULT_PRINTER setting is on, the barcode printer becomes the default
            ' printer before BarTender prints.
            If objConfig.getConfig_Key_USE("USE_DEFAULT_PRINTER") Then
                SetDefaultPrinter(_Printer_Barcode_Name, "", "")
            End If
            'Getting Tag Printing Templates
            Dim templateFile As String = ""
            Dim strFullPath As String
            templateFile = Me.GetItemBarcode_TemplateFile
            strFullPath = System.AppDomain.CurrentDomain.BaseDirectory & templateFile

            Me.btApp = New BarTender.ApplicationClass
            Me.btFormat = Me.btApp.Formats.Open(strFullPath, False, "")
            'Send Printing Tag Barcode If Stock
            Call setTagBarcode(pstrSN, templateFile)

            ' The format is closed without saving and BarTender is quit. The references are
            ' cleared so that the catch block will not try to quit an instance that is already
            ' gone if the status update below fails.
            Me.btFormat.Close(BarTender.BtSaveOptions.btDoNotSaveChanges)
            Me.btApp.DBtApplication_Quit(BarTender.BtSaveOptions.btSaveChanges)
            Me.btApp = Nothing
            Me.btFormat = Nothing
            ' Runs after any return from setTagBarcode that does not throw, including its early
            ' exits when no template mapping or no tag view row is found.
            Dim objTagDB As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG.enuOperation_Type.UPDATE)
            objTagDB.UpdatePrintTagStatus(pstrSN)
        Catch ex As Exception
            ' On any failure a still-open BarTender instance is quit without saving and released
            ' before the error is rethrown.
            If btApp IsNot Nothing Then btApp.DBtApplication_Quit(BarTender.BtSaveOptions.btDoNotSaveChanges) : btApp = Nothing
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Fills the named substrings of the open btFormat and prints once. Each config row for the
    ''' template maps a label name to Field_Name1 and an optional Field_Name2. The values come from
    ''' the first row of the configured tag view for this tag number. If there are no mapping rows
    ''' or no view row, nothing is set or printed.
    ''' </summary>
    Private Sub setTagBarcode(ByVal PProductionOrderTAG_No As String, ByVal template As String)
        Try
            Dim objconfig As New WMS_STD_INB_Receive_Datalayer.config_TagBarcode
            Dim objTag As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG.enuOperation_Type.SEARCH)
            Dim strLable_Name As String = ""
            Dim strFielde_Name1 As String = ""
            Dim strFielde_Name2 As String = ""
            objconfig.GetAllAsDataTable_Template(template)
            Dim dt As DataTable = objconfig.GetDataTable
            If dt.Rows.Count = 0 Then
                Exit Sub
            End If

            ' Must run before getConfig_View because it sets the view name that the query reads.
            SetDEFAULT_ViewTagBarcode()

            objTag.getConfig_View(DEFAULT_ViewTagBarcode, PProductionOrderTAG_No)

            Dim dtTagView As DataTable = objTag.DataTable
            If dtTagView.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim btFrmtObj As BarTender.Format = Me.btFormat
            With btFrmtObj
                For i As Integer = 0 To dt.Rows.Count - 1
                    strLable_Name = dt.Rows(i)("Lable_Name").ToString
                    strFielde_Name1 = dt.Rows(i)("Field_Name1").ToString
                    strFielde_Name2 = dt.Rows(i)("Field_Name2").ToString
                    ' Weight gets special formatting. A positive number such as 1234.5 prints as
                    ' "1,234.50 KGS.", while zero, a negative value or a non-numeric value prints
                    ' " - KGS.".
                    Select Case strFielde_Name1
                        Case "Weight"
                            If IsNumeric(dtTagView.Rows(0)(strFielde_Name1).ToString) = True Then
                                If dtTagView.Rows(0)(strFielde_Name1).ToString > 0 Then
                                    .SetNamedSubStringValue(strLable_Name, CDbl(dtTagView.Rows(0)(strFielde_Name1)).ToString("##,##0.00") & " KGS.")
                                Else
                                    .SetNamedSubStringValue(strLable_Name, " - KGS.")
                                End If
                            Else
                                .SetNamedSubStringValue(strLable_Name, " - KGS.")
                            End If
                        Case Else
                            ' With a second field, both values are joined by one space, e.g. "A"
                            ' and "B" become "A B".
                            If strFielde_Name2 <> "" Then
                                .SetNamedSubStringValue(strLable_Name, dtTagView.Rows(0)(strFielde_Name1) & " " & dtTagView.Rows(0)(strFielde_Name2))
                            Else
                                .SetNamedSubStringValue(strLable_Name, dtTagView.Rows(0)(strFielde_Name1))
                            End If
                    End Select

                Next

                ' Printing happens once, after every mapped label has been set.
                .PrintOut(False, False)
            End With
            btFrmtObj = Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Reads DEFAULT_VIEW_TAGBARCODE from custom settings and uses the first row's Config_Value.
    ''' With no row it falls back to CInt(enmGenTag_Type.NotGen), which is 0.
    ''' </summary>
    Public Sub SetDEFAULT_ViewTagBarcode()
        Dim objCon As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable

        Try
            objCon.GetConfig_Value("DEFAULT_VIEW_TAGBARCODE", "")
            dt = objCon.DataTable
            If dt.Rows.Count > 0 Then
                DEFAULT_ViewTagBarcode = dt.Rows(0)("Config_Value").ToString
            Else
                DEFAULT_ViewTagBarcode = CInt(enmGenTag_Type.NotGen)
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            objCon = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' The child form is opened in ADDNEW mode when this order has no index yet, and in UPDATE mode
    ''' otherwise. After the dialog closes, the index is read back because the child may have
    ''' created the order. This form then switches to UPDATE and reloads the order number, the tags
    ''' and the colors.
    ''' </summary>
    Private Sub btnprint_pallet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint_pallet.Click
        Dim frm As New frmPallet_Slip_OneByOne(frmPallet_Slip_OneByOne.enuOperation_Type.ADDNEW)
        Try

            If ProductionOrder_Index = "" Then
                frm.objStatus = frmPallet_Slip_OneByOne.enuOperation_Type.ADDNEW
            Else
                frm.objStatus = frmPallet_Slip_OneByOne.enuOperation_Type.UPDATE
            End If
            frm.ProductionOrder_Index = ProductionOrder_Index
            frm.ProductionOrder_No = txtProductionOrder_No.Text
            frm.ShowDialog()
            ProductionOrder_Index = frm.ProductionOrder_Index
            objStatus = enuOperation_Type.UPDATE
            GetProductionOrder_No()
            GetTAG()
            SetGridColor()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnPalletQC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPalletQC.Click
        ' Follows the same flow as the pallet button but sets chkQc to 1 before the child form
        ' opens.
        Dim frm As New frmPallet_Slip_OneByOne(frmPallet_Slip_OneByOne.enuOperation_Type.ADDNEW)
        Try

            If ProductionOrder_Index = "" Then
                frm.objStatus = frmPallet_Slip_OneByOne.enuOperation_Type.ADDNEW
            Else
                frm.objStatus = frmPallet_Slip_OneByOne.enuOperation_Type.UPDATE
            End If
            frm.ProductionOrder_Index = ProductionOrder_Index
            frm.ProductionOrder_No = txtProductionOrder_No.Text
            frm.chkQc = 1
            frm.ShowDialog()
            ProductionOrder_Index = frm.ProductionOrder_Index
            objStatus = enuOperation_Type.UPDATE
            GetProductionOrder_No()
            GetTAG()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub btnResetPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResetPrint.Click
        Try
            Dim objtag As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG.enuOperation_Type.SEARCH)
            Dim host_ip As String = ""
            ' Asks the user to confirm clearing the Pallet Slip print count. The counter is reset
            ' by its name and by this machine's host IP.
            If W_Language.W_MSG_Confirm("คุณต้องการเคลียการนับจำนวนการพิมพ์  Pallet Slip หรือไม่") = Windows.Forms.DialogResult.Yes Then
                host_ip = WMS_STD_Formula.W_Module.WV_Host_Ip
                Dim result_msg As String = ""
                result_msg = objtag.ResetConterPrint("COUNTER_PALLETSLIP_PRINT", host_ip, "")

                ' Only the exact string "OK" counts as success; any other result shows the error
                ' message.
                If result_msg = "OK" Then
                    MsgBox("ล้างการนับจำนวนปริ้นแล้ว")
                Else
                    MsgBox("เกิดข้อผิดพลาด")
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub gbCondition_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbCondition.Enter

    End Sub

    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
    End Sub
    ''' <summary>
    ''' Colors the tag number cell by status. Printed tags (Col_Print_Status 1) turn LightGreen
    ''' first. TAG status -1 (Pink) or 2 (GreenYellow) is applied afterwards and overrides it, so a
    ''' printed tag with status 2 ends up GreenYellow.
    ''' </summary>
    Public Sub SetGridColor()
        If grdProductionOrderTAG.Rows.Count < 1 Then
            Exit Sub
        End If
        Dim value As Object
        For i As Integer = 0 To grdProductionOrderTAG.Rows.Count - 1
            value = grdProductionOrderTAG.Rows(i).Cells("Col_Print_Status").Value
            If value = 1 Then
                grdProductionOrderTAG.Rows(i).Cells("col_TAG_NO").Style.BackColor = Drawing.Color.LightGreen
            End If
            value = grdProductionOrderTAG.Rows(i).Cells("Col_TAG_Status").Value
            If value = -1 Then
                grdProductionOrderTAG.Rows(i).Cells("col_TAG_NO").Style.BackColor = Drawing.Color.Pink
            ElseIf value = 2 Then
                grdProductionOrderTAG.Rows(i).Cells("col_TAG_NO").Style.BackColor = Drawing.Color.GreenYellow
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reapplies the tag colors whenever a column header is clicked.
    ''' </summary>
    Private Sub grdTag_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grdProductionOrderTAG.ColumnHeaderMouseClick
        SetGridColor()
    End Sub

    'Print Tag form grid
    Private Sub btn_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Print.Click
        Try
            ' Opens the PALLET_TAG report filtered to the checked tags, and returns without
            ' opening it when none are checked.
            Dim _frmPalletSlip As New frmPalletSlip
            _frmPalletSlip.Report_Id = "PALLET_TAG"
            _frmPalletSlip.StrWhere = SetStringWhere()
            If _frmPalletSlip.StrWhere = "" Then
                Exit Sub
            End If

            _frmPalletSlip.ShowDialog()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds an IN filter from the checked rows' tag indexes, doubling any single quote inside
    ''' them. For example, checked indexes 10 and 12 give " And ProductionOrderTAG_Index in
    ''' ('10','12')". When nothing is checked, iCount stays 0 and an empty string is returned, which
    ''' the caller treats as "nothing to print".
    ''' </summary>
    Private Function SetStringWhere() As String
        Try
            Dim StrWhere As String = ""
            Dim Chk As Boolean = False
            Dim iCount As Integer = 0

            StrWhere = " And ProductionOrderTAG_Index in ("
            For i As Integer = 0 To grdProductionOrderTAG.Rows.Count - 1
                Chk = grdProductionOrderTAG.Rows(i).Cells("chkSelect").Value
                If Chk = True Then
                    If iCount = 0 Then
                        StrWhere += "'" & grdProductionOrderTAG.Rows(i).Cells("col_TAG_Index").Value.ToString.Replace("'", "''") & "'"
                        iCount = 1
                    Else
                        StrWhere += ",'" & grdProductionOrderTAG.Rows(i).Cells("col_TAG_Index").Value.ToString.Replace("'", "''") & "'"
                    End If

                Else

                End If
            Next
            StrWhere += ")"
            If iCount = 0 Then
                Return ""
            Else
                Return StrWhere
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Line search mode shows only the line combo box and clears any typed key text.
    ''' </summary>
    Private Sub rdbLine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbLine.CheckedChanged
        dtpDate.Visible = False
        txtKeySearch.Visible = False
        cboMachinery.Visible = False
        cboPlant.Visible = False
        cboShift.Visible = False
        cboLine.Visible = True

        txtKeySearch.Text = ""
    End Sub

    ''' <summary>
    ''' On Enter, checks every row whose tag number equals the trimmed scan text; rows are never
    ''' unchecked, and duplicate tag numbers are all checked. The box is then cleared and refocused
    ''' for the next scan.
    ''' </summary>
    Private Sub txtBarcodeForSelect_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBarcodeForSelect.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    With grdProductionOrderTAG
                        For i As Integer = 0 To .Rows.Count - 1
                            If .Rows(i).Cells("col_TAG_NO").Value = txtBarcodeForSelect.Text.Trim Then
                                .Rows(i).Cells("chkSelect").Value = True
                            Else

                            End If
                        Next
                    End With
                    txtBarcodeForSelect.Text = ""
                    txtBarcodeForSelect.Focus()

            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' F1 jumps to the scan box with its text selected. F2 selects the first tag cell and flips
    ''' ChkAll, and does nothing when the grid is empty.
    ''' </summary>
    Private Sub frmPallet_Slip_Main_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F1
                    txtBarcodeForSelect.Focus()
                    txtBarcodeForSelect.SelectAll()
                Case Keys.F2
                    If grdProductionOrderTAG.Rows.Count = 0 Then
                        Exit Sub
                    End If
                    grdProductionOrderTAG.Rows(0).Cells("col_TAG_NO").Selected = True
                    If ChkAll.Checked = True Then
                        ChkAll.Checked = False
                    Else
                        ChkAll.Checked = True
                    End If
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
