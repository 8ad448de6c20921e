' Saves production-order pallet tags and prints them for the current plan or for a SKU chosen
' without a plan. btn_Print_Click drives the flow. It validates when a plan is chosen, then
' AutoGenTag reads untagged order items through GetOrderItemNonTag, fills each one through
' SetTagItem from the row and the form's controls, numbers it and inserts the batch. The handler
' then prints through a report form or a label template, updates a per-terminal print counter and
' marks the tag as printed. Form fields carry state between these steps: _temp_TagIndex,
' _ProductionOrderTAG_No and _Pallet_No are written by AutoGenTag and read afterwards, and
' _chkNoProduciton switches no-plan mode on and off.
Imports WMS_STD_Master.W_Language
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_RENLARIA_ProductionOrder_Datalayer
Imports fc = WMS_STD_RENLARIA_ProductionOrder_Datalayer.config_TagNo

Imports WMS_STD_INB_Receive_Datalayer
Imports System.IO



Imports WMS_STD_CONFIGURATION.tb_Configuration

Partial Public Class frmPallet_Slip_OneByOne
    Inherits System.Windows.Forms.Form

#Region " Method   AutoGenTag "

    ''' <summary>
    ''' Builds one tag per row from GetOrderItemNonTag and writes all of them in one InsertData
    ''' call. The form fields _temp_TagIndex, _ProductionOrderTAG_No and _Pallet_No are overwritten
    ''' on each row, so after several rows only the last tag's values reach btn_Print_Click. With no
    ''' rows, an empty collection goes to InsertData and those fields keep their earlier values.
    ''' </summary>
    Private Sub AutoGenTag()
        Dim _list_tagOrderItemTAG As List(Of tb_ProductionOrderTAG) = New List(Of tb_ProductionOrderTAG)()

        Dim autonumber As Sy_AutoNumber = New Sy_AutoNumber
        Dim _Sy_Auto As Sy_AutoNumber = New Sy_AutoNumber
        Dim _tb_tag As tb_ProductionOrderTAG
        Try
            Dim dt As DataTable = Me.GetOrderItemNonTag

            For Each _itemdatarow As DataRow In dt.Rows
                Dim _ProductionOrderTAG As tb_ProductionOrderTAG = New tb_ProductionOrderTAG(tb_ProductionOrderTAG.enuOperation_Type.ADDNEW)
                _ProductionOrderTAG = SetTagItem(_itemdatarow, _ProductionOrderTAG)
                ' Each row takes a new system value for "ProductionOrderTAG_Index". It is stored
                ' both on the tag and in the form field that later receives the print status.
                _temp_TagIndex = autonumber.getSys_Value("ProductionOrderTAG_Index")
                _ProductionOrderTAG.ProductionOrderTAG_Index = _temp_TagIndex
                Dim yyyyMM_Generator As Sy_AutoyyyyMM_PrintPallet = New Sy_AutoyyyyMM_PrintPallet()

                ' CHECK_Exists selects the numbering. When it is true, the number comes from the
                ' year-month generator for the chosen document type and posting date; when it is
                ' false, genTag_No supplies it.
                If _ProductionOrderTAG.CHECK_Exists Then
                    _ProductionOrderTAG_No = yyyyMM_Generator.Auto_DocumentType_Number_NT(Me.cboDocumentType.SelectedValue, dtPostingDate.Value, "")
                Else
                    _ProductionOrderTAG_No = genTag_No()
                End If

                _ProductionOrderTAG.Pallet_Seq = yyyyMM_Generator.GenPallet_Seq(_ProductionOrder_Index)
                ' Pallet_Seq comes from the generator for the production order, and "0000#" pads
                ' it to at least five digits. For example, sequence 7 becomes "00007" and 123456
                ' stays "123456".
                _Pallet_No = Format(_ProductionOrderTAG.Pallet_Seq, "0000#")
                _ProductionOrderTAG.Pallet_No = _Pallet_No
                _ProductionOrderTAG.ProductionOrderTAG_No = _ProductionOrderTAG_No
                _ProductionOrderTAG.DocumentPlan_Index = _DocumentPlan_Index
                _ProductionOrderTAG.ERP_Location = cboERPLocation.SelectedValue
                _list_tagOrderItemTAG.Add(_ProductionOrderTAG)

            Next
            ' A separate carrier object holds every built tag in objItemCollection, and InsertData
            ' writes them after the loop. An exception inside the loop therefore reaches the Catch
            ' before any insert.
            _tb_tag = New tb_ProductionOrderTAG(tb_ProductionOrderTAG.enuOperation_Type.ADDNEW)
            _tb_tag.objItemCollection = _list_tagOrderItemTAG
            _tb_tag.InsertData()
            autonumber = Nothing
            _Sy_Auto = Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region "  SetTagItem  "

    ''' <summary>
    ''' Copies order and customer fields from the row, takes plant, machinery, shift, line, document
    ''' type, dates and batch from the form's controls, and returns the same object it received.
    ''' Later steps override some row values: Qty becomes _QtyBaseUnit and Qty_per_TAG is parsed
    ''' from the per-pallet text box.
    ''' </summary>
    Public Function SetTagItem(ByVal podrOrderItem As DataRow, ByVal poTagItem As tb_ProductionOrderTAG) As tb_ProductionOrderTAG
        Try
            Dim datarow As DataRow = podrOrderItem
            poTagItem.ProductionOrder_No = datarow("ProductionOrder_No").ToString
            poTagItem.ProductionOrder_Index = _ProductionOrder_Index
            poTagItem.ProductionOrder_Date = datarow("ProductionOrder_Date").ToString()
            ' The time is the clock time when the tag is filled, not a value from the row.
            poTagItem.ProductionOrder_Time = Now.ToString("HH:mm:ss")
            poTagItem.Customer_Index = datarow("Customer_Index").ToString

            poTagItem.Plant_Index = cboPlant.SelectedValue
            poTagItem.Machinery_Index = cboMachinery.SelectedValue
            poTagItem.Shift = cboShift3.SelectedValue
            poTagItem.ProductionLine_Index = cboLine.SelectedValue
            poTagItem.DocumentTypePrintPallet_Index = cboDocumentType.SelectedValue
            poTagItem.Mfg_Date = dtPostingDate.Value
            poTagItem.Exp_Date = dtExpireDate.Value
            poTagItem.Supplier_Index = ""
            If datarow("Sku_Index").ToString IsNot Nothing Then
                poTagItem.Sku_Index = datarow("Sku_Index").ToString
            Else
                poTagItem.Sku_Index = ""

            End If
            poTagItem.PLot = txtBatch.Text

            If datarow("ItemStatus_Index").ToString IsNot Nothing Then
                poTagItem.ItemStatus_Index = datarow("ItemStatus_Index").ToString
            Else
                poTagItem.ItemStatus_Index = ""
            End If

            If datarow("Package_Index").ToString IsNot Nothing Then
                poTagItem.Package_Index = datarow("Package_Index").ToString
            Else
                poTagItem.Package_Index = ""
            End If

            ' Every tag made here starts with zero unit weight, size -1 and Init status.
            poTagItem.Unit_Weight = 0.0
            poTagItem.Size_Index = -1
            poTagItem.TAG_Status = tb_ProductionOrderTAG.enuTAG_Status.Init
            If datarow("str1").ToString IsNot Nothing Then
                poTagItem.Ref_No1 = datarow("str1").ToString
            Else
                poTagItem.Ref_No1 = ""

            End If

            If datarow("str2").ToString IsNot Nothing Then
                poTagItem.Ref_No2 = datarow("str2").ToString
            Else
                poTagItem.Ref_No2 = ""

            End If
            ' An empty Qty_Product, Weight or Volume cell is stored as Nothing instead of being
            ' converted.
            If datarow("Qty_Product").ToString <> "" Then
                poTagItem.Qty = CDbl(datarow("Qty_Product").ToString)
            Else
                poTagItem.Qty = Nothing
            End If

            If datarow("Weight").ToString <> "" Then
                poTagItem.Weight = CDbl(datarow("Weight").ToString)
            Else
                poTagItem.Weight = Nothing
            End If
            If datarow("Volume").ToString <> "" Then
                poTagItem.Volume = CDbl(datarow("Volume").ToString)
            Else
                poTagItem.Volume = Nothing
            End If

            datarow = Nothing

            ' CDbl parses the per-pallet text, so "12" gives 12, while empty or non-numeric text
            ' throws to the caller.
            poTagItem.Qty_per_TAG = CDbl(txtQtyPerPallet.Text)
            poTagItem.Qty = _QtyBaseUnit
            ' The per-tag weight and volume copy whatever was set from the row above, including
            ' the empty-cell case.
            poTagItem.Weight_per_TAG = poTagItem.Weight
            poTagItem.Volume_per_TAG = poTagItem.Volume
            ' Ref_No3 is fixed at "1/1" for tags made here. Str1 stores the plant's display text,
            ' while Plant_Index above stores its value.
            poTagItem.Ref_No3 = "1/1"
            poTagItem.Ref_No5 = ""
            poTagItem.Str1 = cboPlant.Text

            Return poTagItem

        Catch ex As Exception
            Throw ex

        End Try

    End Function

#End Region

#Region " Method   GetOrderItemNonTag "

    ''' <summary>
    ''' Loads order items for the current _DocumentPlan_Index through the data layer and returns the
    ''' table that the data object holds. Errors propagate to AutoGenTag.
    ''' </summary>
    Private Function GetOrderItemNonTag() As DataTable

        Dim podrData As tb_ProductionOrderTAG = New tb_ProductionOrderTAG(tb_ProductionOrderTAG.enuOperation_Type.GETDATA)
        Try

            podrData.getOrderItemNonTag(_DocumentPlan_Index)
            Return podrData.GetDataTable
        Catch ex As Exception
            Throw ex
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Allows printing only while the produced quantity exceeds the received quantity and one
    ''' scaled pallet fits in the remainder. If no row comes back, both totals stay 0, the remainder
    ''' is 0 and printing is refused. Each refusal shows its own message and returns False.
    ''' </summary>
    Private Function CheckPrintQTYReceive() As Boolean
        Try
            Dim Qty_Receive As Double = 0.0
            Dim QTY_Product As Double = 0.0
            Dim Qty_Remain As Double = 0.0
            Dim tb_TAG As tb_ProductionOrderTAG = New tb_ProductionOrderTAG(tb_ProductionOrderTAG.enuOperation_Type.GETDATA)
            Dim dtTab As DataTable = New DataTable
            dtTab = tb_TAG.GetData_Product_Receive(_ProductionOrder_Index)
            If dtTab.Rows.Count > 0 Then
                Dim drow As DataRow
                drow = dtTab.Rows.Item(0)
                ' Only the first row is read. A DBNull in either column makes CDbl throw, and the
                ' Catch then returns False.
                QTY_Product = CDbl(drow("QTY_Product"))
                Qty_Receive = CDbl(drow("Qty_Receive"))
                drow = Nothing
            End If
            Qty_Remain = QTY_Product - Qty_Receive

            Select Case Qty_Remain
                Case Is = 0
                    W_MSG_Information("ไม่สามารถปริ้นได้ รายการปริ้นครบจำนวน")
                    Return False
                Case Is < 0
                    W_MSG_Information("ไม่สามารถปริ้นได้ รายการผิดพลาด")
                    Return False
                Case Else
                    ' The per-pallet quantity is scaled by _RatioQty first. With 5 per pallet and
                    ' a ratio of 6, 30 is more than 20 remaining, so printing is refused.
                    ' Non-numeric text throws, and the Catch shows the error and returns False.
                    If Me.txtQtyPerPallet.Text * _RatioQty > Qty_Remain Then

                        ' The maximum shown is the remainder divided by _RatioQty. For example, 20
                        ' remaining with a ratio of 6 shows about 3.33.
                        W_MSG_Information(" จำนวนสูงสุด/Pallet = " & (Qty_Remain / _RatioQty))
                        Return False

                    End If

            End Select

            Return True

        Catch ex As Exception
            W_MSG_Error(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Runs the save-and-print flow in stages. In no-plan mode (_chkNoProduciton = 1) it skips
    ''' ChkValidate and CheckPrintQTYReceive, and later skips CalQTYTAG and convertBaseUnit.
    ''' chkProcessStage and msg record how far the flow got, so the Catch can report the stage and
    ''' the last step passed.
    ''' </summary>
    Private Sub btn_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Print.Click
        Dim tb_tag As tb_ProductionOrderTAG = New tb_ProductionOrderTAG(tb_ProductionOrderTAG.enuOperation_Type.GETDATA)
        Dim chkStatus As String = ""
        Dim chk As Integer
        Try
            Label8.Text = ".."
            ' Selecting the default plan forces no-plan mode, even when the SKU search did not set
            ' it.
            If _DocumentPlan_Index = _DefaultDocumentPlan_Index Then
                _chkNoProduciton = 1
            End If
            Select Case _chkNoProduciton
                Case 1
                Case Else
                    chkProcessStage = 1

                    msg = "เริ่มการ chk ค้างรับ และ ปรับยอดค้างรับ"
                    If Me.ChkValidate = False Then
                        Return

                    End If
                    If Me.CheckPrintQTYReceive = False Then
                        Return
                    End If

                    chkProcessStage = 2
                    msg = "ผ่าน การChk ค้างรับ และปรับยอด และ เริ่ม SAVE ORDER&ITEM"
            End Select

            chk = 1
            chkProcessStage = 4
            If Me.objStatus = enuOperation_Type.ADDNEW Then
                CalTotalQty()
            Else
                CalTotalQty()
            End If

            _PalletNo = ""

            If _PalletNo = "Error" Then
                Return
            End If
            msg = "ผ่าน การ GEN TAG แล้ว เริ่มGEN Pallet seq"
            txtPalletNo.Text = txtPalletNoS.Text

            msg = "ผ่าน การ GEN PALLET Seq และ มีการ อัพค่า Running  แล้ว  เริ่ม SAVE TAG"
            ' Tags are saved before any printing begins, and a later failure or a cancelled dialog
            ' does not undo the save.
            Me.AutoGenTag()
            txtTAGNo.Text = _ProductionOrderTAG_No
            txtPalletNo.Text = _Pallet_No

            ' Stays disabled while printing runs, and is enabled again when the click handler
            ' ends.
            btn_Print.Enabled = False
            chkProcessStage = 6
            msg = "ผ่าน การ บันทึกลง Tb_TAG แล้ว เริ่ม SAVE Log"

            ' Refreshes the pallet slip data for the production order now that the tags are saved.
            getPalletSlipData_Update(_ProductionOrder_Index)

            Select Case _chkNoProduciton
                Case 1
                Case Else

                    chkProcessStage = 5
                    msg = "ผ่าน การ บันทึกลง LOG File แล้ว  เริ่มการ Print PalletSlip"
            End Select

            ' When chkQc is 3, the progress display, printing, counter and print-status update are
            ' all skipped, and only the tag save above takes effect.
            If chkQc <> 3 Then
                Me.Panel1.Visible = True

                Me.ProgressBar1.Visible = True

                ' The loop takes about 1.5 seconds, 150 steps of 10 ms each, and DoEvents keeps
                ' the form painting meanwhile. The empty Catch ignores values above the progress
                ' bar's Maximum.
                For i As Byte = 1 To 150
                    Try
                        Me.ProgressBar1.Value = i
                    Catch ex As Exception

                    End Try
                    Threading.Thread.Sleep(10)
                    Application.DoEvents()
                Next
                Me.Label6.Text = " Printing... "
                Dim PrintCheck As Boolean = False

                Dim Transaction As ProductionOrderTransaction_TAG = New ProductionOrderTransaction_TAG(ProductionOrderTransaction_TAG.enuOperation_Type.GETDATA)

                ' When the "USE_PRINT_TAG_CRYTAL" config value is 0, printing goes through the
                ' report form, filtered by tag number with single quotes doubled inside the SQL
                ' text. Any other value prints through the label template below.
                If Transaction.GetConfig_Key("USE_PRINT_TAG_CRYTAL") = 0 Then
                    Dim _frm As frmPalletSlip = New frmPalletSlip

                    _frm.Report_Id = "PALLET_TAG"
                    _frm.StrWhere = "And ProductionOrderTAG_No = '" & Replace(txtTAGNo.Text, "'", "''") & "'"
                    _frm.ShowDialog()

                Else

                    Dim doc As System.Drawing.Printing.PrintDocument = New System.Drawing.Printing.PrintDocument
                    Dim defPrinter As Object = doc.PrinterSettings.PrinterName

                    Dim i As Integer
                    Dim PrinterCount As Integer
                    PrinterCount = System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count
                    Dim tb_tag18 As tb_TAG = New tb_TAG(tb_TAG.enuOperation_Type.UPDATE)

                    Dim configSetting As config_CustomSetting = New config_CustomSetting
                    ' With "USE_DEFAULT_PRINTER" on, the barcode printer is set without asking.
                    ' Otherwise the user picks a printer, and its name is written as "name,," to
                    ' the Device entry of the windows section.
                    If configSetting.getConfig_Key_USE("USE_DEFAULT_PRINTER") Then
                        SetDefaultPrinter(_Printer_Barcode_Name, "", "")
                    Else

                        PrintDialog1.AllowSomePages = True

                        ' Show the help button.
                        PrintDialog1.ShowHelp = True

                        ' Set the Document property to the PrintDocument for 
                        ' which the PrintPage Event has been handled. To display the
                        ' dialog, either this property or the PrinterSettings property 
                        ' must be set 
                        PrintDialog1.Document = docToPrint

                        Dim DialogResult As DialogResult = PrintDialog1.ShowDialog()
                        If DialogResult = DialogResult.OK Then
                            Dim strdocDeviceData As String

                            strdocDeviceData = PrintDialog1.Document.PrinterSettings.PrinterName & ",,"

                            WriteProfileString("windows", "Device", strdocDeviceData)
                        Else
                            ' Cancelling returns with the tag saved and the print status left
                            ' unset.
                            Return
                        End If
                    End If
                    Dim strBarFileName As String = ""

                    ' The template name is appended directly to the application base directory,
                    ' with no separator added between them.
                    strBarFileName = GetItemBarcode_TemplateFile()

                    Dim FileName As String = AppDomain.CurrentDomain.BaseDirectory & strBarFileName

                    btApp = New BarTender.ApplicationClass()



                    btFormat = btApp.Formats.Open(FileName, False, "")

                    Dim message As String = ""


                    ' setTagBarcode works on the format just opened in btFormat, for the tag
                    ' number shown on the form. The format is then closed with changes saved, and
                    ' the application quits without saving.
                    setTagBarcode(txtTAGNo.Text, strBarFileName)


                    btFormat.Close(BarTender.BtSaveOptions.btSaveChanges)

                    btApp.DBtApplication_Quit(BarTender.BtSaveOptions.btDoNotSaveChanges)
                    btApp = Nothing
                    btFormat = Nothing

                End If

                chkProcessStage = 6

                msg = "ผ่าน การ Print PalletSlip แล้ว เริ่มUpdate จำนวนปริ้น"

                'Update Autonumber PalletSlipTAG
                Dim tb_tagTag2 As tb_ProductionOrderTAG = New tb_ProductionOrderTAG(tb_ProductionOrderTAG.enuOperation_Type.GETDATA)

                Dim TerminalIP As String = W_Module.WV_Host_Ip

                ' CounterSlip returns the "COUNTER_PALLETSLIP_PRINT" count for this terminal's IP.
                ' From 950 onward a notice appears, and _chkCounter keeps it to once until that
                ' flag is reset.
                Dim strNumSlip As String = tb_tagTag2.CounterSlip("COUNTER_PALLETSLIP_PRINT", TerminalIP)
                Me.Label17.Text = strNumSlip
                If Val(strNumSlip) >= 950 Then
                    If _chkCounter = 0 Then
                        MsgBox("เตรียมเปลี่ยน Sticker")
                        _chkCounter = 1
                    End If
                End If
                Me.ProgressBar1.Visible = False
                Me.Panel1.Visible = False
                Me.btn_Print.Enabled = True
                PrintCheck = True
                If PrintCheck = False Then

                    W_MSG_Information("กรุณาเลือกรายการที่จะพิมพ์ BarCode")
                    Return

                End If
                ' The print status is set for the index that AutoGenTag stored, and the field is
                ' then cleared so that index is not reused.
                Dim tb_TAGUpdate As tb_ProductionOrderTAG = New tb_ProductionOrderTAG(tb_ProductionOrderTAG.enuOperation_Type.UPDATE)
                ' Update unloadTAG flag print = 1
                tb_TAGUpdate.UpdatePrintStatus(_temp_TagIndex, 1)
                _temp_TagIndex = ""
                chkProcessStage = 7

                msg = "ผ่าน การบันทึกRE Print แล้ว"

                Me.btn_Print.Focus()
            End If

            Select Case _chkNoProduciton
                Case 1
                Case Else

                    ' In plan mode, the pallet count and the base-unit values are recomputed after
                    ' printing.
                    Me.CalQTYTAG()

                    Me.convertBaseUnit()
                    msg = "หลังRefesh"

            End Select

        Catch ex As Exception
            ' If the label application was started, it is quit before the error messages are
            ' shown.
            If btApp IsNot Nothing Then btApp.DBtApplication_Quit(BarTender.BtSaveOptions.btDoNotSaveChanges) : btApp = Nothing


            ' Stages 1 to 7 all show the same message, built from the stage number and the last
            ' msg. Stage 0 and any other value show only the error text that follows.
            Select Case chkProcessStage

                Case 1
                    MsgBox("ปัญหาช่วงที่ " & chkProcessStage & " หลังจาก " & msg)
                Case 2
                    MsgBox("ปัญหาช่วงที่ " & chkProcessStage & " หลังจาก " & msg)

                Case 3
                    MsgBox("ปัญหาช่วงที่ " & chkProcessStage & " หลังจาก " & msg)
                Case 4
                    MsgBox("ปัญหาช่วงที่ " & chkProcessStage & " หลังจาก " & msg)
                Case 5
                    MsgBox("ปัญหาช่วงที่ " & chkProcessStage & " หลังจาก " & msg)
                Case 6
                    MsgBox("ปัญหาช่วงที่ " & chkProcessStage & " หลังจาก " & msg)
                Case 7
                    MsgBox("ปัญหาช่วงที่ " & chkProcessStage & " หลังจาก " & msg)


            End Select
            W_MSG_Error(ex.Message)
        Finally
            btn_Print.Enabled = True
        End Try
        ' An early Return skips this reset, so chkProcessStage keeps its last value until the next
        ' click sets it again.
        chkProcessStage = 0
    End Sub
    ''' <summary>
    ''' The pallet count is the ceiling of _Remain_Qty divided by _QtyBaseUnit, and a base unit of
    ''' zero or less is first stored as 1. For example, 25 remaining at 10 per pallet gives 3.
    ''' </summary>
    Public Sub CalQTYTAG()
        If _QtyBaseUnit <= 0 Then
            _QtyBaseUnit = 1
        End If


        txtCountPallet.Text = Math.Ceiling(_Remain_Qty / (_QtyBaseUnit))
    End Sub

    ''' <summary>
    ''' Uses the same ceiling formula, but divides by txtQtyBaseUnit's text converted implicitly,
    ''' with no guard; non-numeric text throws.
    ''' </summary>
    Public Sub CalQTYTAG_Load()
        txtCountPallet.Text = Math.Ceiling(_Remain_Qty / (txtQtyBaseUnit.Text))
    End Sub

    ''' <summary>
    ''' Opens a SKU picker for the current customer. A chosen SKU switches the form to no-plan mode
    ''' with plan number "NONE", the default plan index and an empty plan item, then loads the
    ''' per-pallet quantity, the package data and the CTN ratio.
    ''' </summary>
    Private Sub btnSeachSKU_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSeachSKU.Click
        Try

            Dim frm As New frmPopup_Product_Update(frmPopup_Product_Update.enuOperation_Type.ADDNEW, _CustomerIndex)
            frm.Customer_Index = _CustomerIndex
            frm.ShowDialog()
            ' The popup's Sku_Index, Sku_ID and description are read after the popup has been
            ' closed.
            frm.Close()
            ' This branch runs for any Sku_Index that is not Nothing or empty. Nothing or an
            ' empty index reaches the Else, which clears the SKU and leaves no-plan mode.
            If frm.Sku_Index IsNot Nothing AndAlso frm.Sku_Index <> "" Then
                _SKU_index = frm.Sku_Index
                txtSKU_ID.Tag = frm.Sku_Index
                txtSKU_ID.Text = frm.Sku_ID
                txtSku_Name.Text = frm._Sku_Des_th
                _DocumentPlan_No = "NONE"
                _DocumentPlan_Index = _DefaultDocumentPlan_Index
                _DocumentPlanItem_Index = ""
                '-------เช็คว่าไม่เลือกปลน----------

                _chkNoProduciton = 1

                txtQtyPerPallet.Text = frm.Qty_Per_Pallet
                Me.GetPackage_Sku()

                ' An empty or "0" per-pallet quantity resets both the per-pallet box and the total
                ' box to 0.
                If txtQtyPerPallet.Text.Trim = "" Or txtQtyPerPallet.Text.Trim = "0" Then
                    txtQtyPerPallet.Text = 0
                    txtTotalQty2.Text = 0

                End If
                getPackageCtn(_SKU_index)
                ' Setting the text to "CTN" selects the matching package entry, and its
                ' SelectedValue becomes the ratio package passed to ratioPackage.
                cboPackageCtn.Text = "CTN"
                _RatioPackage_index = cboPackageCtn.SelectedValue
                ratioPackage(_RatioPackage_index)
            Else
                _SKU_index = ""
                txtSKU_ID.Tag = ""
                txtSKU_ID.Text = ""
                txtSku_Name.Text = ""
                _chkNoProduciton = 0

            End If

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns whatever unit index getDataWHUnit finds for the SKU, and errors propagate to the
    ''' caller.
    ''' </summary>
    Public Function getWHUnit(ByVal strSku_Index As String) As String
        Dim strWHUnit_Index As String = ""
        Try
            Dim tbsq As tb_ProductionOrderTAG = New tb_ProductionOrderTAG(tb_ProductionOrderTAG.enuOperation_Type.GETDATA)
            strWHUnit_Index = tbsq.getDataWHUnit(strSku_Index)

            Return strWHUnit_Index
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Compares slices of the SKU id with configured texts and returns the ItemStatus_Index of the
    ''' first match. It returns "" for an empty SKU, for no config rows or when nothing matches.
    ''' ReadLoc is the offset and ReadNum the length; ReadType 0 counts from the start, and any
    ''' other value counts from the end.
    ''' </summary>
    Public Function getconfig_ItemstatusBytext(ByVal strSku_Id As String) As String
        Dim tbsq As tb_ProductionOrderTAG = New tb_ProductionOrderTAG(tb_ProductionOrderTAG.enuOperation_Type.GETDATA)
        Dim dt As DataTable = New DataTable
        Dim strItemStatus_Index As String = ""
        Try
            If strSku_Id = "" Then Return strItemStatus_Index
            Dim chkReadLoc As Integer = 0
            Dim chkReadNum As Integer = 0
            Dim chkReadType As Integer = 0
            Dim chkTextType As String = ""
            Dim chkSubText As String = ""
            dt = tbsq.getConfig_Text_Itemstatus
            If dt.Rows.Count > 0 Then
                Dim intChkLengthSku_ID As Integer = strSku_Id.Length
                For i = 0 To dt.Rows.Count - 1
                    chkReadLoc = dt.Rows(i)("ReadLoc")
                    chkReadNum = dt.Rows(i)("ReadNum")
                    chkTextType = dt.Rows(i)("TextType").ToString
                    ' A config row whose slice runs past the end of the SKU is skipped, and later
                    ' config rows are still tried.
                    If (chkReadLoc + chkReadNum) > intChkLengthSku_ID Then
                        Continue For
                    End If
                    If dt.Rows(i)("ReadType") = 0 Then
                        chkSubText = strSku_Id.Substring(chkReadLoc, chkReadNum)
                        ' The comparison ignores case because both sides are upper-cased.
                        If chkTextType.ToUpper = chkSubText.ToUpper Then
                            strItemStatus_Index = dt.Rows(i)("ItemStatus_Index").ToString
                            Return strItemStatus_Index

                        End If
                    Else
                        ' For example, with SKU "ABCDEFG" (length 7), ReadLoc 1 and ReadNum 2, the
                        ' start is 7 - 1 - 2 = 4, which gives "EF". Read from the start instead,
                        ' the same settings give "BC".
                        chkSubText = strSku_Id.Substring(intChkLengthSku_ID - chkReadLoc - chkReadNum, chkReadNum)
                        If chkTextType.ToUpper = chkSubText.ToUpper Then
                            strItemStatus_Index = dt.Rows(i)("ItemStatus_Index").ToString
                            Return strItemStatus_Index
                        End If

                    End If

                Next
            Else
                Return strItemStatus_Index

            End If
            Return strItemStatus_Index
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' Loads the chosen document into the text boxes, then works out the package ratio, the
    ''' per-pallet quantity and the pallet count in that order. getPackageCtn uses _SKU_index as it
    ''' stands after LoadDocumentToTxT has run.
    ''' </summary>
    Private Sub btnDocRef_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDocRef.Click
        Try
            LoadDocumentToTxT()
            getPackageCtn(_SKU_index)
            cboPackageCtn.Text = "CTN"
            _RatioPackage_index = cboPackageCtn.SelectedValue
            ratioPackage(_RatioPackage_index)
            convertPerPallet()
            CalQTYTAG()
            txtQtyPerPallet.Text = txtQtyPerPallet.Text
            btn_Print.Focus()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form without saving or printing anything.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Binds cboItemStatus to the item-status table, showing "ItemStatus" and keeping
    ''' "ItemStatus_Index" as the value. Both members are set before DataSource, so the binding is
    ''' made with the right columns.
    ''' </summary>
    Public Sub GetItemStatus()
        Dim ItemStatus As ms_ItemStatus = New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.GETDATA)
        Dim dt As DataTable = New DataTable
        Try


            ItemStatus.getItemStatus()
            dt = ItemStatus.DataTable

            With cboItemStatus
                .DisplayMember = "ItemStatus"
                .ValueMember = "ItemStatus_Index"
                .DataSource = dt

            End With

        Catch ex As Exception
            Throw ex
        Finally
            ' Clearing the locals drops only these references, and the combo keeps the table as
            ' its DataSource.
            ItemStatus = Nothing
            dt = Nothing
        End Try

    End Sub
End Class
