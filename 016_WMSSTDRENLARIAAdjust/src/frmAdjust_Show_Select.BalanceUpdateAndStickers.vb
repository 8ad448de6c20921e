' Adjusts one counted stock line. grdAdjustItem_CellClick loads the selected row into fields such
' as TAG_NO, SKU_INDEX, TOTAL_QTY and ADJITEM_INDEX, and sets objAdjustType. btnOK_Click then
' validates the line, raises _CheckUpdateBalance and calls Updatebalance. Updatebalance either
' creates a new tag through InsertORDER or builds and confirms a withdrawal, and then marks the
' counted line. Changing the package recomputes RATIO and TOTAL_QTY, which the new-line insert
' uses. The BarTender region fills the named label fields of btFormat from template config rows
' and a tag view row, then prints.
Imports WMS_STD_Master
Imports WMS_STD_Master.W_Language


Imports WMS_STD_Formula
Imports WMS_STD_Formula.MultiDB
Imports WMS_STD_Formula.Collection_Utility

Imports WMS_STD_Master.Doc_Running

Imports WMS_STD_RENLARIA_Adjust_Datalayer


Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_OUTB_WithDraw_Datalayer
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_CONFIGURATION

Imports BarTender
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing


Partial Public Class frmAdjust_Show_Select
    Inherits System.Windows.Forms.Form

#Region "Member"

    'PrintDocument

#End Region

#Region "Propergy"
    ''' <summary>
    ''' grdAdjustItem_CellClick picks the value. CreateNewTag is for an untagged row that has both
    ''' SKU and package. CreateNewTagNewLine is for book below count, and GetWithdraw for book above
    ''' count. NoTransaction matches no Case in Updatebalance, so that call returns False and writes
    ''' nothing.
    ''' </summary>
    Enum enuOperation_Type

        'Type1 - Bypass
        CreateNewTag
        CreateNewTagNewLine
        GetWithdraw
        NoTransaction
    End Enum
#End Region

#Region "Method"

    ''' <summary>
    ''' Returns True only when the chosen case's confirmation is answered Yes and its data call
    ''' reports success. When _CheckUpdateBalance is False, no branch runs and the function ends
    ''' with the Boolean default, False.
    ''' </summary>
    Function Updatebalance() As Boolean
        Try
            Dim B As Boolean = False
            ' Only btnOK_Click sets this flag to True, right before the call. CellClick and Cancel
            ' reset it, so the balance is never adjusted from anywhere else.
            If _CheckUpdateBalance = True Then
                Select Case objAdjustType
                    ' Untagged line: a new tag is made for the adjusted quantity, and the counted
                    ' line itself is pointed at that tag.
                    Case enuOperation_Type.CreateNewTag  'Dectype1

                        ' Answering No leaves B False, so nothing is written and btnOK_Click does
                        ' not reload the grid.
                        If W_Language.W_MSG_Confirm("คุณต้องการสร้าง Pallet Slip ใหม่ ใช่หรือไม่ ") = Windows.Forms.DialogResult.Yes Then

                            Dim SQL As String = ""

                            Dim oAdj As New Adjust_Support()
                            ' On success, InsertORDER leaves the new tag number in oAdj.TAG_NO,
                            ' which the update below reads. The quantity is passed as the raw
                            ' txtQtyAdj text.
                            Dim bComplete As Boolean = oAdj.InsertORDER(cboERPLocation.Text, cboItemStatus.SelectedValue, txtQtyAdj.Text, cboPackage.SelectedValue, SKU_INDEX, PLOT, LOCATION_INDEX)
                            If bComplete = True Then
                                ' Each successful path in this method writes Str3 '2' to the
                                ' counted line. Here it also replaces the line's tag_no with the
                                ' new tag.
                                SQL = " Update tb_AdjustItemLocation  set Str3 = '2',tag_no = '" & oAdj.TAG_NO & "'" & _
                                      " where AdjustItemLocation_Index  = '" & ADJITEM_INDEX & "' "
                                oAdj.ExecuteData(SQL)

                                B = True
                            End If

                        End If

                    ' Count above book: the surplus is received under a new tag. The original line
                    ' is marked, and a copy of it is added that carries the new tag and order.
                    Case enuOperation_Type.CreateNewTagNewLine ' _DesignType2 _DesignType3

                        If W_Language.W_MSG_Confirm("คุณต้องการสร้าง Pallet Slip ใหม่ ใช่หรือไม่ ") = Windows.Forms.DialogResult.Yes Then

                            Dim SQL As String = ""
                            Dim oAdj As New Adjust_Support()


                            Dim oRun As New Sy_AutoNumber()
                            Dim strKey As String = ""
                            ' The new line's key comes from the running number for
                            ' AdjustItemLocation_Index.
                            strKey = oRun.getSys_Value("AdjustItemLocation_Index")

                            Dim bComplete As Boolean = oAdj.InsertORDER(cboERPLocation.Text, cboItemStatus.SelectedValue, txtQtyAdj.Text, cboPackage.SelectedValue, SKU_INDEX, PLOT, LOCATION_INDEX)
                            If bComplete = True Then
                                ' Unlike CreateNewTag, the original line keeps its own tag, and
                                ' only Str3 changes.
                                SQL = " Update tb_AdjustItemLocation  set Str3 = '2' " & _
                                      " where AdjustItemLocation_Index  = '" & ADJITEM_INDEX & "' "
                                oAdj.ExecuteData(SQL)

                                ' Insert new line
                                SQL = " INSERT INTO [tb_AdjustItemLocation]"
                                ' INSERT ... SELECT copies the original row column for column,
                                ' with a few values replaced: the new key, the new tag, the new
                                ' Order_Index and the combo's item status. Qty_Bal and
                                ' Qty_1st_Count are both set to TOTAL_QTY. The Str3 update runs
                                ' first, so the copied line also carries Str3 '2'.
                                SQL &= "       ([AdjustItemLocation_Index]"
                                SQL &= "     ,[Adjust_Index]"
                                SQL &= "     ,[Tag_No]"
                                SQL &= "     ,[Location_Index]"
                                SQL &= "     ,[Order_Index]"
                                SQL &= "     ,[Sku_Index]"
                                SQL &= "     ,[Lot_No]"
                                SQL &= "     ,[Plot]"
                                SQL &= "     ,[ItemStatus_Index]"
                                SQL &= "     ,[Serial_No]"
                                SQL &= "     ,[ItemComment]"
                                SQL &= "     ,[Str1]"
                                SQL &= "     ,[Str2]"
                                SQL &= "     ,[Str3]"
                                SQL &= "     ,[Str4]"
                                SQL &= "     ,[Str5]"
                                SQL &= "     ,[Status]"
                                SQL &= "     ,[Qty_Bal]"
                                SQL &= "     ,[Weight_Bal]"
                                SQL &= "     ,[Volume_Bal]"
                                SQL &= "     ,[Qty_1st_Count]"
                                SQL &= "     ,[Qty_2nd_Count]"
                                SQL &= "     ,[Qty_3rd_Count]"
                                SQL &= "     ,[Weight_1st_Count]"
                                SQL &= "     ,[Weight_2nd_Count]"
                                SQL &= "     ,[Weight_3rd_Count]"
                                SQL &= "     ,[Volume_1st_Count]"
                                SQL &= "     ,[Volume_2nd_Count]"
                                SQL &= "     ,[Volume_3rd_Count]"
                                SQL &= "     ,[Adjust_Qty]"
                                SQL &= "     ,[Adjust_Weight]"
                                SQL &= "     ,[Adjust_Volume]"
                                SQL &= "     ,[Flo1]"
                                SQL &= "     ,[Flo2]"
                                SQL &= "     ,[Flo3]"
                                SQL &= "     ,[Flo4]"
                                SQL &= "     ,[Flo5]"
                                SQL &= "     ,[add_by]"
                                SQL &= "     ,[add_date]"
                                SQL &= "     ,[add_branch]"
                                SQL &= "     ,[update_by]"
                                SQL &= "     ,[update_date]"
                                SQL &= "     ,[update_branch]"
                                SQL &= "     ,[LocationBalance_Index]"
                                SQL &= "     ,[Mfg_Date]"
                                SQL &= "     ,[Exp_Date]"
                                SQL &= "     ,[NewItem]"
                                SQL &= "     ,[Old_Action_Id]"
                                SQL &= "     ,[Flag_Expot]"
                                SQL &= "     ,[Adjust_TimeStamp]"
                                SQL &= "     ,[Adjust_User])"
                                SQL &= " Select "
                                SQL &= "     '" & strKey & "'"
                                SQL &= "     ,[Adjust_Index]"
                                SQL &= "     ,'" & oAdj.TAG_NO & "'"
                                SQL &= "     ,[Location_Index]"
                                SQL &= "     ,'" & oAdj.Order_Index & "'"
                                SQL &= "     ,[Sku_Index]"
                                SQL &= "     ,[Lot_No]"
                                SQL &= "     ,[Plot]"
                                SQL &= "     ,'" & cboItemStatus.SelectedValue & "'"
                                SQL &= "     ,[Serial_No]"
                                SQL &= "     ,[ItemComment]"
                                SQL &= "     ,[Str1]"
                                SQL &= "     ,[Str2]"
                                SQL &= "     ,[Str3]"
                                SQL &= "     ,[Str4]"
                                SQL &= "     ,[Str5]"
                                SQL &= "     ,[Status]"
                                ' TOTAL_QTY is QtyAdj from the grid, with RATIO 1, unless the
                                ' package combo was changed. After a change it is txtQtyAdj times
                                ' the package ratio, for example 3 times 12 gives 36. Editing the
                                ' text alone does not change it.
                                SQL &= "     ," & TOTAL_QTY
                                SQL &= "     ,[Weight_Bal]"
                                SQL &= "     ,[Volume_Bal]"
                                SQL &= "     ," & TOTAL_QTY
                                SQL &= "     ,[Qty_2nd_Count]"
                                SQL &= "     ,[Qty_3rd_Count]"
                                SQL &= "     ,[Weight_1st_Count]"
                                SQL &= "     ,[Weight_2nd_Count]"
                                SQL &= "     ,[Weight_3rd_Count]"
                                SQL &= "     ,[Volume_1st_Count]"
                                SQL &= "     ,[Volume_2nd_Count]"
                                SQL &= "     ,[Volume_3rd_Count]"
                                SQL &= "     ,[Adjust_Qty]"
                                SQL &= "     ,[Adjust_Weight]"
                                SQL &= "     ,[Adjust_Volume]"
                                SQL &= "     ,[Flo1]"
                                SQL &= "     ,[Flo2]"
                                SQL &= "     ,[Flo3]"
                                SQL &= "     ,[Flo4]"
                                SQL &= "     ,[Flo5]"
                                SQL &= "     ,[add_by]"
                                SQL &= "     ,[add_date]"
                                SQL &= "     ,[add_branch]"
                                SQL &= "     ,[update_by]"
                                SQL &= "     ,[update_date]"
                                SQL &= "     ,[update_branch]"
                                SQL &= "     ,[LocationBalance_Index]"
                                SQL &= "     ,[Mfg_Date]"
                                SQL &= "     ,[Exp_Date]"
                                SQL &= "     ,[NewItem]"
                                SQL &= "     ,[Old_Action_Id]"
                                SQL &= "     ,[Flag_Expot]"
                                SQL &= "     ,[Adjust_TimeStamp]"
                                SQL &= "     ,[Adjust_User]"
                                SQL &= "   from [tb_AdjustItemLocation]"
                                SQL &= "   Where [AdjustItemLocation_Index] = '" & ADJITEM_INDEX & "'"
                                oAdj.ExecuteData(SQL)
                                B = True

                            End If
                        End If

                    ' Count below book: a picking list for the shortfall is generated and then
                    ' confirmed at once as a withdrawal.
                    Case enuOperation_Type.GetWithdraw

                        If W_Language.W_MSG_Confirm("คุณต้องการปรับยอด ใช่หรือไม่ ") = Windows.Forms.DialogResult.Yes Then

                            Dim SQL As String = ""
                            Dim oAdj As New Adjust_Support()

                            Dim oWithDraw As New WithdrawTransaction(WithdrawTransaction.enuOperation_Type.GetWithdrawShortPick)

                            ' CDbl throws when txtQtyAdj is not a number. Updatebalance and
                            ' btnOK_Click both rethrow that error.
                            Dim bComplete As Boolean = oAdj.GenPickingList(TAG_NO, SKU_INDEX, PLOT, cboItemStatus.SelectedValue _
                                                                            , cboPackage.SelectedValue, CDbl(txtQtyAdj.Text), TOTAL_QTY, RATIO, ERP_Location)
                            If bComplete = True Then
                                ' The confirm uses the withdrawal index that GenPickingList left
                                ' in oAdj.WTH_Index. It must therefore follow a successful
                                ' GenPickingList on the same oAdj.
                                oWithDraw.Withdraw_Confirm(oAdj.WTH_Index)

                                SQL = " Update tb_AdjustItemLocation  set Str3 = '2'" & _
                                      " where AdjustItemLocation_Index  = '" & ADJITEM_INDEX & "' "
                                oAdj.ExecuteData(SQL)

                                B = True

                            End If

                        End If

                End Select

                ' B stays False for NoTransaction and for any No answer or failed data call.
                Return B

            End If
        Catch Ex As Exception
            Throw Ex
        End Try
    End Function

#End Region

#Region "Control Event"

    ' AfterConfirm Very Important
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The steps run in a fixed order: validate, raise the flag, update, then reload. The
        ' Finally hides the panel on every path, including a failed validation and a No answer.
        Try
            Dim B As Boolean

            B = ValidateUpdateData()
            If B = False Then Exit Sub

            _CheckUpdateBalance = True
            ' Updatebalance does nothing unless the flag above is True.
            B = Updatebalance()
            ' On success, getAdjustItemDetail reloads the grid for _adjust_index so the marked
            ' line and any new line show up. On failure the grid is left as it was.
            If B = True Then
                ' Next Action Good Settings
                getAdjustItemDetail(_adjust_index)
            Else
                ' Next Action No !!!! ( Cancel )
            End If

        Catch Ex As Exception
            Throw Ex
        Finally
            pnl.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Cancel writes nothing. It lowers the flag and hides the panel.
    ''' </summary>
    Private Sub btnCancle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancle.Click
        Try
            _CheckUpdateBalance = False
        Catch Ex As Exception
            Throw Ex
        Finally
            pnl.Visible = False

        End Try
    End Sub

    Private Sub cboPackage_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPackage.SelectionChangeCommitted

        Try
            '*********** Instance Class *************
            Dim oAdj As New Adjust_Support

            ' The ratio comes from getRatioPackage for the current SKU and the chosen package.
            RATIO = oAdj.getRatioPackage(SKU_INDEX, cboPackage.SelectedValue)

            ' txtQtyAdj.Text is converted implicitly. For example, 5 with a ratio of 12 gives 60.
            ' Empty or non-numeric text throws, and the handler rethrows the error.
            TOTAL_QTY = txtQtyAdj.Text * RATIO

        Catch Ex As Exception
            Throw Ex
        End Try

    End Sub

#End Region

#Region "BarTender"
    ''' <summary>
    ''' Each row of the template config maps a BarTender named label to one or two fields of the tag
    ''' view row for PTag_No. Printing happens once, after all labels are set. The method returns
    ''' silently if either query finds no rows.
    ''' </summary>
    Private Sub setTagBarcode(ByVal PTag_No As String, ByVal template As String)
        Dim DTxs As New config_TagBarcode

        Dim objTag_No As New tb_TAG(tb_TAG.enuOperation_Type.gettb_TAGbyTag_No)

        Dim DT As DataTable
        Dim DTx As DataTable
        Dim Lable_Name As String = ""
        Dim Field_Name1 As String = ""
        Dim Field_Name2 As String = ""

        Try
            DTxs.GetAllAsDataTable_Template(template)
            DT = DTxs.GetDataTable

            'Check template name
            If DT.Rows.Count = 0 Then
                Exit Sub
            End If


            'ค้นหา DEFAULT_VIEW_TAGBARCODE
            SetDEFAULT_ViewTagBarcode()

            objTag_No.getConfig_View(DEFAULT_ViewTagBarcode, PTag_No)
            DTx = objTag_No.GetDataTable

            If DTx.Rows.Count = 0 Then
                Exit Sub
            End If

            'Start Print Sticker
            With btFormat
                Dim iCnt As Integer
                ' Only the first tag row, DTx.Rows(0), feeds the labels.
                For iCnt = 0 To DT.Rows.Count - 1
                    Lable_Name = DT.Rows(iCnt)("Lable_Name").ToString
                    Field_Name1 = DT.Rows(iCnt)("Field_Name1").ToString
                    Field_Name2 = DT.Rows(iCnt)("Field_Name2").ToString

                    Select Case Field_Name1
                        ' Weight is formatted with thousands separators and two decimals, so
                        ' 1234.5 prints as "1,234.50 KGS.". A value that is zero, negative or not
                        ' numeric prints as " - KGS.".
                        Case "Weight"
                            If IsNumeric(DTx.Rows(0)(Field_Name1).ToString) Then
                                If DTx.Rows(0)(Field_Name1).ToString > 0 Then
                                    .SetNamedSubStringValue(Lable_Name, CDbl(DTx.Rows(0)(Field_Name1)).ToString("##,##0.00") & " KGS.")
                                Else
                                    .SetNamedSubStringValue(Lable_Name, " - KGS.")
                                End If
                            Else
                                .SetNamedSubStringValue(Lable_Name, " - KGS.")
                            End If
                        Case Else
                            ' With a second field name, the label shows both values joined by one
                            ' space.
                            If Field_Name2 <> "" Then
                                .SetNamedSubStringValue(Lable_Name, DTx.Rows(0)(Field_Name1) & " " & DTx.Rows(0)(Field_Name2))
                            Else
                                .SetNamedSubStringValue(Lable_Name, DTx.Rows(0)(Field_Name1))
                            End If

                    End Select

                Next

                .PrintOut(False, False)

            End With
        Catch Ex As Exception
            Throw Ex
        End Try
    End Sub

    ''' <summary>
    ''' Reads the DEFAULT_VIEW_TAGBARCODE setting into DEFAULT_ViewTagBarcode. When the setting has
    ''' no row, 0 is used instead.
    ''' </summary>
    Public Sub SetDEFAULT_ViewTagBarcode()
        Dim oConfig As New config_CustomSetting
        Dim DT As New DataTable
        Try
            oConfig.GetConfig_Value("DEFAULT_VIEW_TAGBARCODE", "")
            DT = oConfig.DataTable

            If DT.Rows.Count > 0 Then
                DEFAULT_ViewTagBarcode = DT.Rows(0)("Config_Value").ToString
            Else
                DEFAULT_ViewTagBarcode = 0
            End If
        Catch Ex As Exception
            Throw Ex
        Finally
            DT = Nothing
            oConfig = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Each page of docToPrint gets the same fixed text, drawn at 10,10 in 35-point Arial.
    ''' </summary>
    Private Sub document_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles docToPrint.PrintPage
        ' This event is fired for every page you send to the current printer
        ' Change the X and Y parameters to print at a different location on the paper
        ' You can use the Width and Height properties of the Graphics shown below to determine the bounds of the area you can print on

        Dim printText As String = "In document_PrintPage method."
        Using printFont As New Font("Arial", 35, FontStyle.Regular)
            e.Graphics.DrawString(printText, printFont, Brushes.Black, 10, 10)
        End Using

    End Sub
    ''' <summary>
    ''' Joins the three values as "name,driver,port" and writes them with WriteProfileString as the
    ''' Device entry of the windows section.
    ''' </summary>
    Private Sub SetDefaultPrinter(ByVal PrinterName As String, ByVal DriverName As String, ByVal PrinterPort As String)

        '@PrinterName means Printer of Windows
        '@DriverPrinterName means Botm_yyyymmddhhmmss
        '@PrinterPort means LPT1,LPT2,USBxxx wtc

        Dim strDefaultPrinter As String
        strDefaultPrinter = PrinterName & "," & DriverName & "," & PrinterPort
        WriteProfileString("windows", "Device", strDefaultPrinter)

    End Sub
    ''' <summary>
    ''' Returns the ITEM_BARCODE_TEMPLATE setting, or an empty string when no row exists. An error
    ''' is shown as a message and not rethrown, so the caller then also gets an empty string.
    ''' </summary>
    Private Function GetItemBarcode_TemplateFile()
        Dim oConfig As New config_CustomSetting
        Dim DT As New DataTable
        Dim ItemBarcodeTemplate As String = ""
        Try
            oConfig.GetConfig_Value("ITEM_BARCODE_TEMPLATE", "")
            DT = oConfig.DataTable

            If DT.Rows.Count > 0 Then
                ItemBarcodeTemplate = DT.Rows(0)("Config_Value").ToString
            End If

        Catch Ex As Exception
            W_Language.W_MSG_Error(Ex.Message)
        Finally
            DT = Nothing
            oConfig = Nothing
        End Try
        Return ItemBarcodeTemplate
    End Function

#End Region

    'btnPrintSticker
    Private Sub btnPrintSticker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintSticker.Click

    End Sub

End Class
