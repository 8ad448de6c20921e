' Lists the items of one withdrawal grouped by SKU, each row showing its lots, and prints the
' ticked rows either as a Crystal report or as BarTender tag labels. Withdraw_Index must be set
' before the form loads, since Load queries the grouped rows with it and binds them to the grid
' after adding a lot column and a tick column. The print button copies the ticked rows into the
' DataTable property. For the BarTender path it then picks a printer and opens one label template
' into the shared btApp and btFormat fields. setTagBarcode fills and prints that open format once
' per ticked tag-out number, so the template must be opened before the loop and closed after it.
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports WMS_STD_OUTB_WithDraw_Datalayer
Imports WMS_STD_INB_Receive_Datalayer

Imports System.IO
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Public Class frmWithDrawItemGroup_Sku

#Region "Function Declare "

    'Win API  for Autho set Default Printer
    Private Declare Function WriteProfileString Lib "kernel32" Alias "WriteProfileStringA" (ByVal lpszSection As String, ByVal lpszKeyName As String, ByVal lpszString As String) As Long
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Long, ByVal wMsg As Long, ByVal wParam As Long, ByVal lparam As String) As Long
    Private Const HWND_BROADCAST As Long = &HFFFF
    Private Const WM_WININICHANGE As Long = &H1A
    ''' <summary>
    ''' ชื่อเครื่องพิมพ์ Barcode
    ''' </summary>
    ''' <remarks>ใช้ Config ชื่อเครื่องพิมพ์ Barcode ใน Key => Printer_Barcode_Name</remarks>
    Dim _Printer_Barcode_Name As String = System.Configuration.ConfigurationSettings.AppSettings("Printer_Barcode_Name")
    Dim DEFAULT_ViewTagBarcode As String = ""
    Dim btApp As BarTender.ApplicationClass
    Dim btFormat As BarTender.Format

    ''' <summary>
    ''' An empty value falls back to _Defalut_ConfigPrint when printing.
    ''' </summary>
    Public _ConfigPrint As String = ""
    Public _Defalut_ConfigPrint As String = "BARTENDER"
#End Region

#Region "Public Property"
    Private _Withdraw_index As String
    Public Property Withdraw_Index() As String
        Get
            Return _Withdraw_index
        End Get
        Set(ByVal value As String)
            _Withdraw_index = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the ticked rows after the print button is clicked, with the same columns as the grid's
    ''' table.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
#End Region

#Region "Function Report"
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try

            ' If the grid was never bound there is nothing to print, so the form just closes.
            If (grdWithDrawItemGroup_Sku.DataSource Is Nothing) Then
                Me.Close()
                Exit Sub
            End If

            ' Committing the pending cell edit first makes a tick box changed just before the
            ' click count in the Select below.
            grdWithDrawItemGroup_Sku.EndEdit()
            CType(grdWithDrawItemGroup_Sku.DataSource, DataTable).AcceptChanges()


            Dim mDataTable As New DataTable

            mDataTable = CType(grdWithDrawItemGroup_Sku.DataSource, DataTable)

            Dim drr2 As DataRow()
            drr2 = mDataTable.Select("chkSelect = 1", "chkSelect")


            If drr2.Length = 0 Then
                Call W_Language.W_MSG_Information_ByIndex(300032)
                Exit Sub
            End If

            ' Clone copies only the columns, so the ticked rows are added one by one through
            ' ItemArray.
            _dataTable = mDataTable.Clone
            For Each r In drr2
                _dataTable.Rows.Add(r.ItemArray)
            Next

            If _ConfigPrint = "" Then 'v1.2.3.'v.1.2.3.57
                _ConfigPrint = _Defalut_ConfigPrint
            End If

            ' Only CRYTALREPORT leaves here. BARTENDER and any other value fall through to the
            ' label printing below.
            Select Case _ConfigPrint
                Case "CRYTALREPORT"
                    '---Crystal report---

                    Dim frmReport As New frmReportWithdraw
                    frmReport._dtTag_PrintOut = _dataTable
                    frmReport.Report_Id = 1
                    frmReport.Show()
                    Exit Sub


                Case "BARTENDER"
                    '--Bartender--

            End Select


            '---------------component barcode------------------
            Dim _docToPrint As New PrintDocument
            Dim doInTray = _docToPrint.PrinterSettings.PrinterName
            Dim NumPrint As Integer
            '-----Print Barcode ไปที่ Printer Barcode------------

            NumPrint = PrinterSettings.InstalledPrinters.Count

            '-----Find Printer Name------------
            With New config_CustomSetting

                ' With the setting on, the configured barcode printer becomes the Windows default
                ' device with empty driver and port. Otherwise the user picks a printer, and
                ' cancelling the dialog ends the click with nothing printed.
                If .getConfig_Key_USE("USE_DEFAULT_PRINTER") = True Then
                    SetDefaultPrinter(_Printer_Barcode_Name, "", "")
                Else
                    PrintDialog1.AllowSomePages = True

                    '--show the help button
                    PrintDialog1.ShowHelp = True

                    '** if browsers also wants to set sub-properties,charges
                    PrintDialog1.Document = docToPrint

                    Dim result As DialogResult = PrintDialog1.ShowDialog

                    If (result = DialogResult.OK) Then

                        Dim lpPrinterName As String = ""
                        ' The two trailing commas give the same name,driver,port form that
                        ' SetDefaultPrinter builds, with the driver and port left empty.
                        lpPrinterName = PrintDialog1.Document.PrinterSettings.PrinterName + ",,"

                        WriteProfileString("windows", "Device", lpPrinterName)

                    Else
                        Exit Sub
                    End If

                End If

            End With

            If grdWithDrawItemGroup_Sku.Rows.Count <= 0 Then
                Exit Sub
            End If

            Dim btCommand As String

            btCommand = ""
            ' The template path comes from configuration and is taken relative to the application
            ' folder. The same value is also the key used to look up the template's field mapping.
            btCommand = GetItemBarcode_TemplateFile()

            Dim FileName As String = System.AppDomain.CurrentDomain.BaseDirectory & btCommand

            btApp = New BarTender.ApplicationClass
            ' btFormat is shared with setTagBarcode, which writes into this open format and prints
            ' it.
            btFormat = btApp.Formats.Open(FileName, False, "")

            Dim j As Integer = grdWithDrawItemGroup_Sku.Rows.Count
            Dim NumRowCheck As Integer
            Dim intNumPrint As Integer
            Dim i As Integer
            Dim TagOut As String = ""
            Dim SelectTageOut As Boolean = False
            ' The loop reads tick boxes from the grid rows, not from _dataTable, and prints one
            ' label for each ticked row's tag-out number.
            For i = 0 To grdWithDrawItemGroup_Sku.Rows.Count - 1
                If grdWithDrawItemGroup_Sku.Rows(i).Cells("chkSelect").Value = True Then

                    setTagBarcode(grdWithDrawItemGroup_Sku.Rows(i).Cells("Col_TagOutNo").Value.ToString(), btCommand)

                    SelectTageOut = True

                End If
            Next

            If SelectTageOut = False Then
                W_Language.W_MSG_Information("กรุณาเลือกรายการที่จะพิมพ์ BarCode")
                Exit Sub
            End If

            ' Both fields are set to Nothing after a normal close, so the Finally block does not
            ' quit BarTender a second time.
            btFormat.Close(BarTender.BtSaveOptions.btDoNotSaveChanges)
            btApp.DBtApplication_Quit(BarTender.BtSaveOptions.btSaveChanges)
            btApp = Nothing
            btFormat = Nothing

        Catch ex As Exception
            If btApp IsNot Nothing Then btApp.DBtApplication_Quit(BarTender.BtSaveOptions.btDoNotSaveChanges) : btApp = Nothing
            W_Language.W_MSG_Error(ex.Message)
        Finally
            ' This also covers the early exits taken after BarTender was started, so the
            ' application is closed on every path out of the method.
            If btApp IsNot Nothing Then
                Try
                    If btFormat IsNot Nothing Then btFormat.Close(BarTender.BtSaveOptions.btDoNotSaveChanges)
                Finally
                    btApp.DBtApplication_Quit(BarTender.BtSaveOptions.btDoNotSaveChanges)
                    btApp = Nothing
                    btFormat = Nothing
                End Try
            End If
        End Try
    End Sub
#End Region

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmWithDrawItemGroup_Sku_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim oLang As New W_Language(W_Module.enmLanguage.Thai)
            oLang.SwitchLanguage(Me, -10)
            oLang.SW_Language_Column(Me, grdWithDrawItemGroup_Sku, -10)

            ' With auto-generation off, the grid shows only its designed columns.
            grdWithDrawItemGroup_Sku.AutoGenerateColumns = False

            Dim dataAccess As New tb_WithdrawItemLocation
            Dim mDataTable As New DataTable

            dataAccess.selectGroupBy_Sku(_Withdraw_index)
            mDataTable = dataAccess.GetDataTable


            setDataSoucreWWithDrawItemGroup_Sku(mDataTable)


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub setDataSoucreWWithDrawItemGroup_Sku(ByVal dtWithDrawItemLocation As DataTable)
        Try

            Dim j As Integer = 0
            Dim strWithDraw_index As String = ""
            Dim strSku_Index As String = ""

            ' Neither column comes from the query. Plot holds the lot list and chkSelect the tick
            ' box that printing reads.
            dtWithDrawItemLocation.Columns.Add(New DataColumn("Plot", GetType(String)))
            dtWithDrawItemLocation.Columns.Add(New DataColumn("chkSelect", GetType(Boolean)))

            ' Rows are filled and bound only while the grid is still empty.
            If grdWithDrawItemGroup_Sku.RowCount = 0 Then

                For Each dr As DataRow In dtWithDrawItemLocation.Rows

                    strWithDraw_index = dr("WithDraw_Index").ToString
                    strSku_Index = dr("Sku_Index").ToString

                    ' Each grouped row costs one more query to build its lot list.
                    dr("Plot") = fnLotOrder_WithDraw(strWithDraw_index, strSku_Index)
                    dr("chkSelect") = False

                Next
                grdWithDrawItemGroup_Sku.DataSource = dtWithDrawItemLocation

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Joins the Plot values of the SKU's location rows with commas. A comma is added only after
    ''' text has started and never after the last row. Rows L1, L2 give "L1,L2", and a blank first
    ''' row followed by B gives "B". A blank row after text still adds a comma, so A, blank, B gives
    ''' "A,,B".
    ''' </summary>
    Public Function fnLotOrder_WithDraw(ByVal strWithdraw_index As String, ByVal strSku_Index As String) As String
        Try
            Dim strPlote As String = ""

            Dim dataAccess As New tb_WithdrawItemLocation
            Dim dt As New DataTable
            dataAccess.selectLocationBalance_WithDrawItemLocation(strWithdraw_index, strSku_Index)
            dt = dataAccess.GetDataTable
            Dim y As Integer = 0
            For Each drr As DataRow In dt.Rows
                strPlote += drr("Plot").ToString
                If strPlote <> "" Then
                    If (y <> (dt.Rows.Count - 1)) Then

                        strPlote += ","

                    End If
                End If
                y += 1
            Next

            Return strPlote

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Sets every grid row's tick box to match the check-all box.
    ''' </summary>
    Private Sub cbkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbkAll.CheckedChanged
        '--Check All----
        Dim strSelect As Boolean
        If cbkAll.Checked = True Then
            strSelect = True
        Else
            strSelect = False
        End If

        For i = 0 To grdWithDrawItemGroup_Sku.Rows.Count - 1
            grdWithDrawItemGroup_Sku.Rows(i).Cells("chkSelect").Value = strSelect
        Next
    End Sub

    ''' <summary>
    ''' Writes "name,driver,port" to the Device key of the [windows] profile section, which is where
    ''' Windows keeps the default printer.
    ''' </summary>
    Private Sub SetDefaultPrinter(ByVal PrinterName As String, ByVal DriverName As String, ByVal PrinterPort As String)

        Dim lpPrinterName As String
        lpPrinterName = PrinterName + "," + DriverName + "," + PrinterPort
        WriteProfileString("windows", "Device", lpPrinterName)

    End Sub

    ''' <summary>
    ''' v.1.2.3.0
    ''' ดึงเส้นทางของ BarCode Template 
    ''' </summary>
    ''' <remarks></remarks>
    Private Function GetItemBarcode_TemplateFile()
        ' Returns the Config_Value of the first TAGOUT_BARCODE_TEMPLATE setting row, or an empty
        ' string when there is none.
        Dim configCustomSetting As New config_CustomSetting
        Dim dt As New DataTable
        Dim strPath As String = ""

        Try

            'Keep File Nameใน Config Value
            configCustomSetting.GetConfig_Value("TAGOUT_BARCODE_TEMPLATE", "")
            dt = configCustomSetting.DataTable

            If dt.Rows.Count > 0 Then

                strPath = dt.Rows(0).Item("Config_Value").ToString
            End If

        Catch ex As Exception
            Throw
        Finally
            dt = Nothing
            configCustomSetting = Nothing
        End Try

        Return strPath

    End Function

    ''' <summary>
    ''' Prints one label for a tag-out number into the format already open in btFormat. It returns
    ''' without printing when the template has no field mapping or the view has no row for the tag.
    ''' Only the first data row is used.
    ''' </summary>
    Private Sub setTagBarcode(ByVal PTagOut_No As String, ByVal FileName As String)

        Try


            Dim accessDataTAGConfig As New config_TagBarcode
            Dim accessTag As New tb_TAG(tb_TAG.enuOperation_Type.All)
            Dim dataTAGConfigTable As DataTable
            Dim dataTAGItemTable As DataTable
            Dim strLable_Name As String = ""
            Dim strField_Name_1 As String = ""
            Dim strField_Name_2 As String = ""

            accessDataTAGConfig.GetAllAsDataTable_Template(FileName)
            dataTAGConfigTable = accessDataTAGConfig.GetDataTable

            If dataTAGConfigTable.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim accessTAGItemData As New tb_WithdrawItemLocation
            ' The view name is read from configuration again on every call.
            SetDEFAULT_ViewTagBarcode()
            accessTAGItemData.get_View(DEFAULT_ViewTagBarcode, PTagOut_No)
            dataTAGItemTable = accessTAGItemData.GetDataTable

            If dataTAGItemTable.Rows.Count = 0 Then
                Exit Sub
            End If

            'v1.2.3.57.  bug  กรณีที่ Config Barcode ไม่ตรงกับ Field ใน Template
            With btFormat

                For intIndex As Integer = 0 To dataTAGConfigTable.Rows.Count - 1

                    strLable_Name = dataTAGConfigTable.Rows(intIndex)("Lable_Name").ToString
                    strField_Name_1 = dataTAGConfigTable.Rows(intIndex)("Field_Name1").ToString
                    strField_Name_2 = dataTAGConfigTable.Rows(intIndex)("Field_Name2").ToString

                    ' Weight is formatted as a quantity, so 1234.5 becomes "1,234.50 KGS.", while
                    ' zero, negative or non-numeric weights print " - KGS.". Any other label takes
                    ' Field_Name1's value, followed by a space and Field_Name2's value when a
                    ' second field is named.
                    Select Case strField_Name_1
                        Case "Weight"
                            If IsNumeric(dataTAGItemTable.Rows(0)(strField_Name_1).ToString) Then
                                If CDbl(dataTAGItemTable.Rows(0)(strField_Name_1).ToString) > 0 Then
                                    .SetNamedSubStringValue(strLable_Name, CDbl(dataTAGItemTable.Rows(0)(strField_Name_1)).ToString("##,##0.00") & " KGS.")
                                Else
                                    .SetNamedSubStringValue(strLable_Name, " - KGS.")
                                End If
                            Else
                                .SetNamedSubStringValue(strLable_Name, " - KGS.")
                            End If
                        Case Else
                            If strField_Name_2 <> "" Then
                                .SetNamedSubStringValue(strLable_Name,
                                                         dataTAGItemTable.Rows(0)(strField_Name_1).ToString & " " &
                                                         dataTAGItemTable.Rows(0)(strField_Name_2).ToString)

                            Else
                                .SetNamedSubStringValue(strLable_Name, dataTAGItemTable.Rows(0)(strField_Name_1).ToString)
                            End If

                    End Select

                Next

                ' PrintOut sends the label straight away, once for each call of this method.
                .PrintOut(False, False)
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Loads the view name that setTagBarcode reads tag data from, using the first
    ''' DEFAULT_VIEW_TAGOUT setting row.
    ''' </summary>
    Public Sub SetDEFAULT_ViewTagBarcode()
        Dim configCustomSetting As New config_CustomSetting
        Dim dt As New DataTable
        Try

            configCustomSetting.GetConfig_Value("DEFAULT_VIEW_TAGOUT", "")
            dt = configCustomSetting.DataTable

            If dt.Rows.Count > 0 Then
                DEFAULT_ViewTagBarcode = dt.Rows(0).Item("Config_Value").ToString
            Else
                DEFAULT_ViewTagBarcode = 0
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            configCustomSetting = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' This document is only handed to the print dialog, which uses it to know the selected printer
    ''' settings.
    ''' </summary>
    Private WithEvents docToPrint As New Printing.PrintDocument

    ''' <summary>
    ''' Draws a fixed line of text at the page's top-left whenever docToPrint itself is printed.
    ''' </summary>
    Private Sub document_PrintPage(ByVal sender As Object, _
      ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
      Handles docToPrint.PrintPage

        Dim strText As String = "In document_PrintPage method."

        Dim font As New Font("Arial", 35, FontStyle.Regular)

        e.Graphics.DrawString(strText, font, _
          Brushes.Black, 10, 10)
    End Sub
End Class
