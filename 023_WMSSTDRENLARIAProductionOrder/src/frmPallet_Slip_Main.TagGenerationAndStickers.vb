' Handles the tag and sticker side of the production-order pallet slip form: creating tag records
' for order items, printing barcode labels through BarTender or Crystal, and swapping the search
' filter controls. Every print path starts from rows whose chkSelect cell is checked in
' grdProductionOrderTAG. For those rows, Check_Print records reprints before any label goes out.
' Printing then either drives a BarTender template, or shows a report viewer fed with barcode
' bitmaps. Afterwards GetTAG reloads the grid so print statuses and colours reflect the database.
' The BarTender paths share the form fields btApp and btFormat, so a print run opens them and has
' to quit and clear them at the end.
Imports WMS_STD_Master

Partial Public Class frmPallet_Slip_Main
    Inherits System.Windows.Forms.Form

#Region "Print Pallet Slip"

    ''' <summary>
    ''' Prints BarTender labels for the checked tag rows and marks each one printed in the
    ''' production-order tag table. The printer is chosen first, before the grid is checked for
    ''' rows.
    ''' </summary>
    Private Sub btnPrintTagIn_Click(sender As System.Object, e As System.EventArgs)
        Try

            'Print Check Reprint
            Dim objPrintDocument As New System.Drawing.Printing.PrintDocument
            'get printer setting from PC
            Dim strPrinter_Name = objPrintDocument.PrinterSettings.PrinterName
            Dim lngPrinter_Count As Integer = System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count

            ' PreLoadFacility mode is used here only for calling UpdatePrintStatus, not for
            ' inserting.
            Dim ostbTAG As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG.enuOperation_Type.PreLoadFacility)
            Dim objCF As New WMS_STD_Formula.config_CustomSetting
            ' With USE_DEFAULT_PRINTER on, the configured barcode printer is set as default with
            ' no dialog. Otherwise the user picks a printer, and cancelling the dialog ends the
            ' method before BarTender is started.
            If objCF.getConfig_Key_USE("USE_DEFAULT_PRINTER") = True Then
                Call SetDefaultPrinter(_Printer_Barcode_Name, "", "")
            Else
                PrintDialog1.AllowSomePages = True
                PrintDialog1.ShowHelp = True

                PrintDialog1.Document = docToPrint


                Dim result As DialogResult = PrintDialog1.ShowDialog
                If result = DialogResult.OK Then
                    ' The Windows Device entry has the form name,driver,port, so appending two
                    ' commas writes only the printer name and leaves driver and port empty.
                    Dim _NewDefaultPrinter As String = PrintDialog1.Document.PrinterSettings.PrinterName + ",,"
                    WriteProfileString("windows", "Device", _NewDefaultPrinter)
                Else
                    Exit Sub
                End If
            End If
            If grdProductionOrderTAG.Rows.Count <= 0 Then
                Exit Sub
            End If
            Dim printFile As String = ""
            ' The template path is the application base directory joined with the file name
            ' returned by GetItemBarcode_TemplateFile. The same file name is also passed to
            ' setTagBarcode for each row.
            printFile = GetItemBarcode_TemplateFile()
            Dim printFormat As String = System.AppDomain.CurrentDomain.BaseDirectory + printFile

            btApp = New BarTender.Application

            btFormat = btApp.Formats.Open(printFormat, False, "")

            Dim RowXX As Integer = grdProductionOrderTAG.Rows.Count

            Dim LotNo As String = ""

            'CHECK Choose
            Dim flgCheck As Boolean = False

            ' For each checked row, the label is set up from col_TAG_NO and the print status is
            ' set to 1 using col_TAG_Index. The TAG cell then turns light green, so the grid shows
            ' what was sent even before GetTAG reloads it.
            For i As Integer = 0 To grdProductionOrderTAG.Rows.Count - 1
                If grdProductionOrderTAG.Rows(i).Cells("chkSelect").Value = True Then
                    '1.set TAG Barcode
                    setTagBarcode(grdProductionOrderTAG.Rows(i).Cells("col_TAG_NO").Value.ToString, printFile)
                    flgCheck = True
                    '2.update TAG Print Status 
                    ostbTAG.UpdatePrintStatus(grdProductionOrderTAG.Rows(i).Cells("col_TAG_Index").Value.ToString, 1, "")
                    '3.Change color
                    grdProductionOrderTAG.Rows(i).Cells("col_TAG_NO").Style.BackColor = Color.LightGreen
                End If
            Next
            ' flgCheck stays False only when no row was checked; in that case an information
            ' message is shown and the method returns.
            If flgCheck = False Then
                Call W_Language.W_MSG_Information("กรุณาเลือกรายการที่จะพิมพ์ BarCode")
                Exit Sub
            End If

            ' The format is closed with its changes saved, and the BarTender application is quit
            ' without saving. Both shared fields are then set to Nothing so the next print run
            ' starts a fresh instance.
            btFormat.Close(BarTender.BtSaveOptions.btSaveChanges)
            btApp.DBtApplication_Quit(BarTender.BtSaveOptions.btDoNotSaveChanges)
            btApp = Nothing
            btFormat = Nothing
        Catch ex As Exception
            ' On any error, a running BarTender instance is quit and released before the message
            ' is shown, so no hidden instance is left holding the template.
            If btApp IsNot Nothing Then btApp.DBtApplication_Quit(BarTender.BtSaveOptions.btDoNotSaveChanges) : btApp = Nothing
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a Crystal sticker report for the checked rows. For each one it supplies a tag barcode
    ''' image and an order barcode image. It also builds an IN-list of their tag indexes, which
    ''' becomes the report's row filter.
    ''' </summary>
    Private Sub btnPrint_StickerTag_Click(sender As System.Object, e As System.EventArgs)
        Try
            Dim oCon As New WMS_STD_Master.config_Report
            Dim strListTAG As String = ""
            Dim dtbImageDB As New DataTable
            Dim frm As New WMS_STD_RENLARIA_Report.frmReportViewerMain
            dtbImageDB.Columns.Add("pic", GetType(Byte()))    'รูปสินค้า 
            dtbImageDB.Columns.Add("picOrder", GetType(Byte()))
            For i As Integer = 0 To grdProductionOrderTAG.Rows.Count - 1
                If grdProductionOrderTAG.Rows(i).Cells("chkSelect").Value = True Then
                    Dim TagNo As String = grdProductionOrderTAG.Rows(i).Cells("col_TAG_NO").Value
                    Dim OrderNo As String = grdProductionOrderTAG.Rows(i).Cells("Col_Order_No").Value
                    If strListTAG <> "" Then strListTAG &= ","
                    ' Each index is wrapped in single quotes, and any quote inside it is doubled.
                    ' For example, indexes A and B'C give 'A','B''C'.
                    strListTAG &= "'" & grdProductionOrderTAG.Rows(i).Cells("col_TAG_Index").Value.ToString.Replace("'", "''") & "'"

                    ' GenBarcode is called once for the tag number and once for the order number.
                    ' The next lines read the bitmaps back from StartupPath\<value>.bmp, so each
                    ' image must exist under that name by then.
                    Dim bmp As New Barcode
                    bmp.GenBarcode(TagNo)
                    bmp.GenBarcode(OrderNo)

                    Dim drP As DataRow = dtbImageDB.NewRow
                    ' Image rows are added in grid order, one per checked tag, and the report
                    ' receives them alongside its filtered data.
                    drP("pic") = W_Function.ConvertFileToByte(Application.StartupPath & "\" & TagNo & ".bmp")
                    drP("picOrder") = W_Function.ConvertFileToByte(Application.StartupPath & "\" & OrderNo & ".bmp")
                    dtbImageDB.Rows.Add(drP)
                End If
            Next
            ' With no checked rows the image table stays empty, so a message is shown and no
            ' report is opened.
            If dtbImageDB.Rows.Count = 0 Then
                W_Language.W_MSG_Information("กรุณาเลือกรายการที่จะพิมพ์ Sticker")
                Exit Sub
            End If
            ' The filter text is appended to the TagStickerPrintOut report query, so only the
            ' listed ProductionOrderTAG_Index values appear.
            frm.CrystalReportViewer1.ReportSource = oCon.GetReportInfo("TagStickerPrintOut", "AND ProductionOrderTAG_Index in (" & strListTAG & ")", dtbImageDB)
            frm.ShowDialog()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Creates tag records for order items that have no tags yet, inserts them all in a single
    ''' InsertData call, and then reloads the grid through GetTAG. The _DEFAULT_AUTO_TAG setting
    ''' decides whether each item gets one tag or one tag per unit.
    ''' </summary>
    Private Sub AutoGenTag()
        '---------------DataLayer-------------
        '-----Gen TAG---------
        Dim olstObjTag As New List(Of WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG)
        '------Auto Number-------
        Dim nmTagIndex As New WMS_STD_Formula.Sy_AutoNumber
        Dim nmTagNo As New WMS_STD_Formula.Sy_AutoNumber
        Try
            '----Set GridItem
            Dim dtbOrder As DataTable = GetOrderItemNonTag()
            If dtbOrder.Rows.Count = 0 Then
                Call W_Language.W_MSG_Information(" ไม่พบรายการ สร้าง TAG")
                Exit Sub
            End If

            ' A _DEFAULT_AUTO_TAG value other than the two handled cases adds nothing, and
            ' InsertData then receives an empty collection.
            For Each drOrderItem As DataRow In dtbOrder.Rows
                Select Case _DEFAULT_AUTO_TAG
                    ' One tag per order item. It carries the whole quantity, weight and volume as
                    ' filled in by SetTagItem, with Ref_No3 left at 1/1.
                    Case enmGenTag_Type.Auto_TAG_IN
                        'Type1(Generate TAG and QTY TAG = 1)
                        Dim obj As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG.enuOperation_Type.Normal_Insert)
                        obj = SetTagItem(drOrderItem, obj)
                        obj.ProductionOrderTAG_Index = nmTagIndex.getSys_Value("ProductionOrderTAG_Index")
                        obj.ProductionOrderTAG_No = nmTagNo.getSys_Value("ProductionOrderTAG_No")
                        olstObjTag.Add(obj)
                    ' One tag per unit. For example, Qty 3 with Weight 30 and Volume 6 gives three
                    ' tags, each with Qty_per_TAG 1, Weight_per_TAG 10, Volume_per_TAG 2, and
                    ' Ref_No3 values 1/3, 2/3 and 3/3.
                    Case enmGenTag_Type.Auto_TAG_IN_SumQty
                        'Type2(Generate TAG แยก QTY TAG = 1)
                        Dim Qty As Integer = drOrderItem("Qty").ToString
                        For i As Integer = 1 To Qty
                            Dim obj As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG.enuOperation_Type.Normal_Insert)
                            obj = SetTagItem(drOrderItem, obj)
                            With obj
                                .ProductionOrderTAG_Index = nmTagIndex.getSys_Value("ProductionOrderTAG_Index")
                                .ProductionOrderTAG_No = nmTagNo.getSys_Value("ProductionOrderTAG_No")
                                .Qty_per_TAG = 1
                                ' Per-tag weight and volume come from the totals that SetTagItem
                                ' stored in Weight, Volume and Qty.
                                .Weight_per_TAG = .Weight / .Qty
                                .Volume_per_TAG = .Volume / .Qty
                                'TotalTAG 
                                .Ref_No3 = CStr(i) & "/" & CStr(.Qty)
                            End With
                            olstObjTag.Add(obj)
                        Next
                End Select
            Next

            ' A separate instance carries the whole list in objItemCollection, so every generated
            ' tag is written by one InsertData call.
            Dim ostbTagNew As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG.enuOperation_Type.Normal_Insert)
            ostbTagNew.objItemCollection = olstObjTag
            ostbTagNew.InsertData()
            nmTagIndex = Nothing : nmTagNo = Nothing

            Call GetTAG()

        Catch ex As Exception
            ' Errors are passed up to the caller, which is responsible for showing them.
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Fills the given tag object from one order-item row and returns that same object. The current
    ''' form's _ProductionOrder_Index and the current time are used in place of values from the row.
    ''' Per-tag values default to the full totals with Ref_No3 1/1, and AutoGenTag overrides them
    ''' when it splits a tag by unit.
    ''' </summary>
    Function SetTagItem(ByVal podrOrderItem As DataRow, ByVal poTagItem As WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG) As WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG
        Try
            With podrOrderItem
                Dim dr As DataRow = podrOrderItem
                poTagItem.ProductionOrder_No = dr("Order_No").ToString
                ' The order index comes from the form field, not from the row, so every tag built
                ' in a single run belongs to the order currently open on the form.
                poTagItem.ProductionOrder_Index = _ProductionOrder_Index
                poTagItem.ProductionOrder_Date = dr("ProductionOrder_Date").ToString
                poTagItem.ProductionOrder_Time = Now.ToString("HH:mm:ss")
                poTagItem.Customer_Index = dr("Customer_Index").ToString

                If dr("Supplier_Index").ToString IsNot Nothing = True Then
                    poTagItem.Supplier_Index = dr("Supplier_Index").ToString
                Else
                    poTagItem.Supplier_Index = ""
                End If

                If dr("Sku_Index").ToString IsNot Nothing = True Then
                    poTagItem.Sku_Index = dr("Sku_Index").ToString
                Else
                    poTagItem.Sku_Index = ""
                End If

                If dr("PLot").ToString IsNot Nothing = True Then
                    poTagItem.PLot = dr("PLot").ToString
                Else
                    poTagItem.PLot = ""
                End If

                If dr("ItemStatus_Index").ToString IsNot Nothing = True Then
                    poTagItem.ItemStatus_Index = dr("ItemStatus_Index").ToString
                Else
                    poTagItem.ItemStatus_Index = ""
                End If

                If dr("Package_Index").ToString IsNot Nothing = True Then
                    poTagItem.Package_Index = dr("Package_Index").ToString
                Else
                    poTagItem.Package_Index = ""
                End If
                ' Unit weight is fixed at 0, size at -1 and TAG_Status at 0 for every new tag,
                ' whatever the row holds.
                poTagItem.Unit_Weight = 0
                poTagItem.Size_Index = -1

                If dr("PalletType_Index").ToString IsNot Nothing = True Then
                    ' The pallet number is taken from the row's PalletType_Index column.
                    poTagItem.Pallet_No = dr("PalletType_Index").ToString
                Else
                    poTagItem.Pallet_No = ""
                End If
                poTagItem.TAG_Status = 0

                If dr("str1").ToString IsNot Nothing = True Then
                    poTagItem.Ref_No1 = dr("str1").ToString
                Else
                    poTagItem.Ref_No1 = ""
                End If

                If dr("str2").ToString IsNot Nothing = True Then
                    poTagItem.Ref_No2 = dr("str2").ToString
                Else
                    poTagItem.Ref_No2 = ""
                End If

                ' Quantity, weight and volume become 0 when their text is empty. Otherwise CDbl
                ' parses the text, and a non-numeric value throws, which reaches the caller.
                If dr("Qty").ToString <> "" Then
                    poTagItem.Qty = CDbl(dr("Qty").ToString)
                Else
                    poTagItem.Qty = 0
                End If

                If dr("Weight").ToString <> "" Then
                    poTagItem.Weight = CDbl(dr("Weight").ToString)
                Else
                    poTagItem.Weight = 0
                End If

                If dr("Volume").ToString <> "" Then
                    poTagItem.Volume = CDbl(dr("Volume").ToString)
                Else
                    poTagItem.Volume = 0
                End If
            End With
            ' The per-tag values copy the totals, so a tag created for a whole order item holds
            ' its full amount.
            poTagItem.Qty_per_TAG = poTagItem.Qty
            poTagItem.Weight_per_TAG = poTagItem.Weight
            poTagItem.Volume_per_TAG = poTagItem.Volume
            'TotalTAG 1/1
            poTagItem.Ref_No3 = "1/1"
            Return poTagItem
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Double-clicking a tag cell runs the same edit action as the edit-order button, passing along
    ''' the grid's sender and event arguments.
    ''' </summary>
    Private Sub grdTag_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdProductionOrderTAG.CellDoubleClick
        Try
            btnEditOrder_Click(sender, e)
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Loads the report names for the given process id into cbPrint, showing Description and
    ''' returning Report_Name as the selected value.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)
        Dim oCon As New WMS_STD_Master.config_Report
        Dim dtb As New DataTable
        Try
            oCon.GetListReportName(Process_Id)
            dtb = oCon.DataTable
            With cbPrint
                ' The display and value members are set before DataSource, so the combo uses them
                ' as soon as it is bound.
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = dtb
            End With
        Catch ex As Exception
            Throw ex
        Finally
            oCon = Nothing
            dtb = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as btnPrintTagIn_Click, but status is updated through the receive data layer's
    ''' tb_TAG and the tag number is read from col_TAG_NO.
    ''' </summary>
    Private Sub PrintSticker()
        Try
            'Print Check Reprint
            Dim objPrintDocument As New System.Drawing.Printing.PrintDocument
            'get printer setting from PC
            Dim strPrinter_Name = objPrintDocument.PrinterSettings.PrinterName
            Dim lngPrinter_Count As Integer = System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count

            ' This handle comes from the receive data layer, not the production-order layer, and
            ' its UpdatePrintStatus call takes only the tag index.
            Dim ostbTAG As New WMS_STD_INB_Receive_Datalayer.tb_TAG(WMS_STD_INB_Receive_Datalayer.tb_TAG.enuOperation_Type.PreLoadFacility)
            Dim objCF As New WMS_STD_Formula.config_CustomSetting
            If objCF.getConfig_Key_USE("USE_DEFAULT_PRINTER") = True Then
                Call SetDefaultPrinter(_Printer_Barcode_Name, "", "")
            Else
                PrintDialog1.AllowSomePages = True
                PrintDialog1.ShowHelp = True

                PrintDialog1.Document = docToPrint

                Dim result As DialogResult = PrintDialog1.ShowDialog
                If result = DialogResult.OK Then
                    Dim _NewDefaultPrinter As String = PrintDialog1.Document.PrinterSettings.PrinterName + ",,"
                    WriteProfileString("windows", "Device", _NewDefaultPrinter)
                Else
                    Exit Sub
                End If
            End If
            If grdProductionOrderTAG.Rows.Count <= 0 Then
                Exit Sub
            End If
            Dim printFile As String = ""

            printFile = GetItemBarcode_TemplateFile()
            Dim printFormat As String = System.AppDomain.CurrentDomain.BaseDirectory + printFile
            btApp = New BarTender.Application

            btFormat = btApp.Formats.Open(printFormat, False, "")

            Dim RowXX As Integer = grdProductionOrderTAG.Rows.Count

            Dim LotNo As String = ""

            'CHECK Choose
            Dim flgCheck As Boolean = False

            For i As Integer = 0 To grdProductionOrderTAG.Rows.Count - 1
                If grdProductionOrderTAG.Rows(i).Cells("chkSelect").Value = True Then
                    '1.set TAG Barcode
                    setTagBarcode(grdProductionOrderTAG.Rows(i).Cells("col_TAG_NO").Value.ToString, printFile)

                    flgCheck = True
                    '2.update TAG Print Status
                    ostbTAG.UpdatePrintStatus(grdProductionOrderTAG.Rows(i).Cells("col_TAG_Index").Value.ToString)
                    '3.Change color
                    grdProductionOrderTAG.Rows(i).Cells("col_TAG_NO").Style.BackColor = Color.LightGreen
                End If
            Next
            If flgCheck = False Then
                Call W_Language.W_MSG_Information("กรุณาเลือกรายการที่จะพิมพ์ BarCode")
                Exit Sub
            End If

            btFormat.Close(BarTender.BtSaveOptions.btSaveChanges)
            btApp.DBtApplication_Quit(BarTender.BtSaveOptions.btDoNotSaveChanges)
            btApp = Nothing
            btFormat = Nothing
        Catch ex As Exception
            If btApp IsNot Nothing Then btApp.DBtApplication_Quit(BarTender.BtSaveOptions.btDoNotSaveChanges) : btApp = Nothing
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs PrintSticker only when at least one bound row has chkSelect set and Check_Print returns
    ''' True.
    ''' </summary>
    Private Sub btnBarcodesticker_Click(sender As System.Object, e As System.EventArgs)
        Try
            If grdProductionOrderTAG.RowCount = 0 Then
                Exit Sub
            End If
            ' The grid's DataSource must be a DataTable with a chkSelect column, because the
            ' selection count is taken from that table rather than from the grid cells.
            If CType(grdProductionOrderTAG.DataSource, DataTable).Select("chkSelect = 1").Length > 0 Then
                If Check_Print() = True Then
                    PrintSticker()
                End If
            End If

        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
            Exit Sub
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Only reloads the tag grid through GetTAG and shows any error.
    ''' </summary>
    Private Sub btnCloseProject_Click(sender As System.Object, e As System.EventArgs)
        Try
            Call GetTAG()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub PrintPallet_Slip()
        Try


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the checked rows for printing. It returns False only if the user leaves the reprint
    ''' remark empty. Otherwise it logs one reprint record per already-printed checked row, marks
    ''' each of those rows as a copy, and turns every checked row green.
    ''' </summary>
    Private Function Check_Print() As Boolean
        Try
            '.1.Check Select Grid
            '.2.Check PrintStatus of TAG
            '.3.Check reprint (Msg Box)
            '.4.Update reprint
            'CHECK Choose
            Dim flgCheck As Boolean = False
            ' This handle is used only for calling UpdatePrintStatus on rows that are being
            ' reprinted.
            Dim objOrder As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG.enuOperation_Type.PreLoadFacility)
            Dim ConfirmReprint As String = ""
            ' Col_Print_Status is compared numerically with 1, so a status text that is not
            ' numeric throws, and the exception reaches the caller.
            For i As Integer = 0 To grdProductionOrderTAG.Rows.Count - 1
                '.1.Check Select Grid
                If grdProductionOrderTAG.Rows(i).Cells("chkSelect").Value = True Then
                    'สถานะพิมพ์
                    If grdProductionOrderTAG.Rows(i).Cells("Col_Print_Status").Value.ToString = 1 Then
                        'Confirm_Reprint 1 Time
                        If flgCheck = False Then

                            ' The remark popup opens only for the first already-printed row. Later
                            ' reprinted rows reuse that remark, so one confirmation covers the
                            ' whole batch.
                            Dim frmPopUp As New frmPopUp_Reprint_PalletSlip
                            frmPopUp.ShowDialog()

                            ' An empty remark cancels the run before any other reprint record is
                            ' written. Checked rows looked at earlier, none of which were printed
                            ' yet, have only had their colour changed.
                            If frmPopUp.Remark = "" Then
                                Return False
                            End If
                            ConfirmReprint = frmPopUp.Remark
                            flgCheck = True
                        End If

                        ' Each reprinted row gets its own RePrint_Index from the auto number. The
                        ' record stores the order index, the order number, the shared remark and
                        ' the tag number in Str1.
                        Dim obj As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_RePrint
                        Dim nmRePrintIndex As New WMS_STD_Formula.Sy_AutoNumber
                        obj.RePrint_Index = nmRePrintIndex.getSys_Value("RePrint_Index")
                        obj.Document_Index = grdProductionOrderTAG.Rows(i).Cells("col_ProductionOrder_Index").Value.ToString
                        obj.Document_No = grdProductionOrderTAG.Rows(i).Cells("col_Order_No").Value.ToString
                        obj.Remark = ConfirmReprint
                        obj.Str1 = grdProductionOrderTAG.Rows(i).Cells("col_ProductionOrderTAG_No").Value.ToString
                        ' After the reprint is logged, the status is set to 1 again with the COPY(
                        ' ) text, so the label can be marked as a copy.
                        obj.SaveREPRINT(obj.RePrint_Index, obj.Document_Index, obj.Document_No, obj.Remark, obj.Str1)

                        'Reprint TAG
                        objOrder.UpdatePrintStatus(grdProductionOrderTAG.Rows(i).Cells("col_ProductionOrderTAG_Index").Value.ToString, 1, "COPY(      )")
                    End If
                    'Change color
                    grdProductionOrderTAG.Rows(i).Cells("col_TAG_NO").Style.BackColor = Color.LightGreen
                End If
            Next
            ' True means printing can go ahead, either because no checked row had been printed
            ' before or because a remark was given.
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds a job-order object keyed by the current production order. The same index is used as
    ''' both JobOrder_Index and Order_Index, the date is set to now, and the number and text fields
    ''' are empty. With no As clause, the function returns it typed as Object.
    ''' </summary>
    Function setObjJobOrder()
        Try

            Dim objtb_JobOrder As New WMS_STD_INB_Receive_Datalayer.tb_JobOrder

            objtb_JobOrder.JobOrder_Index = _ProductionOrder_Index

            objtb_JobOrder.JobOrder_Date = Date.Now
            objtb_JobOrder.JobOrder_No = ""
            objtb_JobOrder.Order_Index = _ProductionOrder_Index
            objtb_JobOrder.Str1 = ""
            objtb_JobOrder.Str2 = ""
            objtb_JobOrder.Str3 = ""
            objtb_JobOrder.Str4 = ""
            objtb_JobOrder.Str5 = ""

            Return objtb_JobOrder
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Batch search uses the free-text box, so that box is shown and cleared, and every combo and
    ''' the date picker are hidden.
    ''' </summary>
    Private Sub rdbBatch_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdbBatch.CheckedChanged
        dtpDate.Visible = False
        txtKeySearch.Visible = True
        cboMachinery.Visible = False
        cboPlant.Visible = False
        cboLine.Visible = False
        cboShift.Visible = False
        txtKeySearch.Text = ""
    End Sub

    ''' <summary>
    ''' Shift search shows only the shift combo, and it clears the hidden text box so no earlier
    ''' batch key is left behind.
    ''' </summary>
    Private Sub rdbShift_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdbShift.CheckedChanged
        dtpDate.Visible = False
        txtKeySearch.Visible = False
        cboShift.Visible = True
        cboMachinery.Visible = False
        cboPlant.Visible = False
        cboLine.Visible = False
        txtKeySearch.Text = ""
    End Sub

    ''' <summary>
    ''' Plant search shows only the plant combo and clears the text box.
    ''' </summary>
    Private Sub rdbPlant_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdbPlant.CheckedChanged
        dtpDate.Visible = False
        txtKeySearch.Visible = False
        cboPlant.Visible = True
        cboShift.Visible = False
        cboMachinery.Visible = False
        cboLine.Visible = False
        txtKeySearch.Text = ""
    End Sub

    ''' <summary>
    ''' This handler is attached to rdbMachinery and shows only the machinery combo.
    ''' </summary>
    Private Sub rdbProductLine_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdbMachinery.CheckedChanged
        dtpDate.Visible = False
        txtKeySearch.Visible = False
        cboMachinery.Visible = True
        cboPlant.Visible = False
        cboShift.Visible = False
        cboLine.Visible = False
        txtKeySearch.Text = ""
    End Sub

    ''' <summary>
    ''' After Check_Print allows it, each checked row is printed either through the Crystal barcode
    ''' form or through PrintSticker(TagNo). The grid is then reloaded. In BarTender mode, any
    ''' bartend processes are also ended and a new instance is started.
    ''' </summary>
    Private Sub btnPrintSticker_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintSticker.Click
        Try
            If grdProductionOrderTAG.RowCount = 0 Then
                Exit Sub
            End If
            ' Nothing is printed unless the bound DataTable has at least one row with chkSelect
            ' set.
            If CType(grdProductionOrderTAG.DataSource, DataTable).Select("chkSelect = 1").Length > 0 Then
                Dim TagNo As String = ""
                If Check_Print() = True Then
                    For i As Integer = 0 To grdProductionOrderTAG.Rows.Count - 1
                        ' TagNo is read for every row, but it is used only when that row is
                        ' checked.
                        TagNo = grdProductionOrderTAG.Rows(i).Cells("col_TAG_NO").Value
                        If grdProductionOrderTAG.Rows(i).Cells("chkSelect").Value = True Then
                            Dim objCF As New WMS_STD_Formula.config_CustomSetting
                            ' With USE_PRINT_TAG_CRYTAL on, each checked tag opens its own modal
                            ' PALLET_TAG_BarcodeCrystal form, one after another.
                            If objCF.getConfig_Key_USE("USE_PRINT_TAG_CRYTAL") = True Then
                                Dim frm As New frmPalletSlip_Barcode
                                frm.TagNo = TagNo
                                frm.Report_Name = "PALLET_TAG_BarcodeCrystal"
                                frm.ShowDialog()
                            Else
                                PrintSticker(TagNo)
                            End If
                        End If

                    Next
                End If
            End If
            ' GetTAG runs whenever the grid had rows, even if nothing was selected or Check_Print
            ' returned False.
            Call GetTAG()
            Dim objCF_ As New WMS_STD_Formula.config_CustomSetting
            If objCF_.getConfig_Key_USE("USE_PRINT_TAG_CRYTAL") = False Then
                Dim procs() As Process
                ' GetProcessesByName takes the process name without .exe. Every running bartend
                ' process on the machine is killed, not only the one this form started.
                procs = Process.GetProcessesByName("bartend")
                For Each proc As Process In procs
                    proc.Kill()
                Next proc
                ' btApp then holds a new BarTender instance for later print runs.
                btApp = New BarTender.Application
            End If

        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        Finally
        End Try
    End Sub

    Private Sub btnEdit_Package_Click(sender As System.Object, e As System.EventArgs)
        Try
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the tag grid through GetTAG, but only when the grid already has rows.
    ''' </summary>
    Private Sub btnSaveTag_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveTag.Click
        If grdProductionOrderTAG.Rows.Count = 0 Then
            Exit Sub
        End If
        Try
            Call GetTAG()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the TAG number of the current row to LoadSKUItem. It reads CurrentRow rather than the
    ''' clicked row index, and errors are shown in a plain MessageBox.
    ''' </summary>
    Private Sub grdTag_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdProductionOrderTAG.CellClick
        Dim strTAG As String
        Try
            If grdProductionOrderTAG.Rows.Count > 0 Then
                ' The Index check is nested under the row count, so CurrentRow is read only when
                ' the grid has rows.
                If grdProductionOrderTAG.CurrentRow.Index >= 0 Then
                    strTAG = grdProductionOrderTAG.CurrentRow.Cells("col_TAG_NO").Value.ToString
                    LoadSKUItem(strTAG)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Sub LoadSKUItem(ByVal pstrProductionOrderTAG_No As String)
    End Sub


End Class
