' Partial form code that fills lookup combo boxes and saves a stock adjust document made up of a
' header and its selected grid lines. A constructor records the operation mode in objStatus, and
' in update mode it also records the existing Adjust_Index. SetDEFAULT_CUSTOMER_INDEX supplies the
' customer that SaveData later writes into the header, and the getX methods bind cboItemStatus,
' cbPrint and cbLock. SaveData reads the form controls and the checked rows of grdAdjustItem. It
' passes them to AdjustTransaction_Update in add or update mode and keeps the returned index,
' which the form uses as the success flag.
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_RENLARIA_Adjust_Datalayer
Imports WMS_STD_RENLARIA_Report
Imports WMS_STD_OUTB_WithDraw_Datalayer

Partial Public Class frmAdjust_Update
    Inherits System.Windows.Forms.Form

    Private TempSQL As String = ""
    ''' <summary>
    ''' SaveData sets this to the header it built, so other form code can read the last saved header
    ''' values.
    ''' </summary>
    Private objHeaderAdjust As New tb_Adjust
 
    ''' <summary>
    ''' Empty means no saved document yet. It is set by the update constructor or by a successful
    ''' save, and it is sent to AdjustTransaction_Update as the header's Adjust_Index.
    ''' </summary>
    Private _Adjust_Index As String = ""

    ''' <summary>
    ''' SaveData copies this into the header's Count_Amount on every save.
    ''' </summary>
    Private _Count_Amount As Integer = 0
    Private _Status As Integer = 0
    Private _CustomerID As String = ""
    Private _CustomerName As String = ""
    ''' <summary>
    ''' Filled only by SetDEFAULT_CUSTOMER_INDEX and written into the header's Customer_Index by
    ''' SaveData, so it stays empty unless that method ran and found a row.
    ''' </summary>
    Private _Customer_Index As String = ""

    Public Property Adjust_Index() As String
        Get
            Return _Adjust_Index
        End Get
        Set(ByVal value As String)
            _Adjust_Index = value
        End Set
    End Property


    Public Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal value As Integer)
            _Status = value
        End Set
    End Property

    Public Property CustomerID() As String
        Get
            Return _CustomerID
        End Get
        Set(ByVal value As String)
            _CustomerID = value
        End Set
    End Property

    Public Property CustomerName() As String
        Get
            Return _CustomerName
        End Get
        Set(ByVal value As String)
            _CustomerName = value
        End Set
    End Property


    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        InitializeComponent()
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Only UPDATE mode keeps the passed index. In any other mode _Adjust_Index stays empty, and
    ''' SaveData's ADD path then asks AdjustTransaction_Update to create the document.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Adjust_Index As String)
        InitializeComponent()
        objStatus = Operation_Type
        Select Case objStatus
            Case enuOperation_Type.UPDATE
                _Adjust_Index = Adjust_Index
                Me.Adjust_Index = _Adjust_Index
        End Select
    End Sub
    ''' <summary>
    ''' Loads the configured default customer and copies the first returned row into the index, id
    ''' and name fields. With no rows the three values keep what they held before, which starts as
    ''' empty strings.
    ''' </summary>
    Public Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim objConfig_CustomSetting As New config_CustomSetting
        Dim objDataTable As New DataTable
        Try
            objConfig_CustomSetting.GetDEFAULT_CUSTOMER_INDEX()
            objDataTable = objConfig_CustomSetting.DataTable
            If objDataTable.Rows.Count > 0 Then
                _Customer_Index = objDataTable.Rows(0)("Customer_Index").ToString
                Me.CustomerID = objDataTable.Rows(0)("Customer_Id").ToString
                Me.CustomerName = objDataTable.Rows(0)("Customer_Name").ToString
            End If
        Catch ex As Exception
            Throw ex
        Finally
            objDataTable = Nothing
            objConfig_CustomSetting = Nothing
        End Try
    End Sub
    Private Sub getSKU_Description()
        Try
        Catch ex As Exception
            Throw ex
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Binds cboItemStatus to the item statuses from ms_ItemStatus in CHECKSTOCKLIST mode. It
    ''' appends one extra row whose ItemStatus_Index is "-11" and makes that row the initial
    ''' selection.
    ''' </summary>
    Private Sub getItemStatus()
        Dim objItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.CHECKSTOCKLIST)
        Dim objDataTable As New DataTable
        Try
            objItemStatus.getItemStatus()
            objDataTable = objItemStatus.DataTable
            ' The array order follows the DataTable's columns: the first column is left Nothing,
            ' the second receives the value "-11" and the third receives the display text, so the
            ' added row lines up with ValueMember and DisplayMember below.
            Dim newRow As String() = New String() {Nothing, "-11", "แสดงทุกรายการ"}
            objDataTable.Rows.Add(newRow)
            With cboItemStatus
                .DisplayMember = "ItemStatus"
                .ValueMember = "ItemStatus_Index"
                .DataSource = objDataTable
                .SelectedValue = "-11"
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objItemStatus = Nothing
            objDataTable = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds cbPrint to the report list for the given process, showing Description and returning
    ''' Report_Name as the selected value.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)

        Dim objReportName As New config_Report
        Dim objDataTable As New DataTable
        Try
            '-- Get Report,
            objReportName.GetListReportName(Process_Id)
            '-- Set Data Table
            objDataTable = objReportName.DataTable
            With cbPrint 'With Print
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = objDataTable
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objReportName = Nothing
            objDataTable = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds cbLock to the lock values returned by Search_Lock, using the same lock column for
    ''' display and value.
    ''' </summary>
    Private Sub getLock()
        Dim objLock As New ms_Location(ms_Location.enuOperation_Type.SEARCH)
        Dim objDatatable As New DataTable
        Try
            objLock.Search_Lock("")
            objDatatable = objLock.DataTable
            With cbLock
                .DisplayMember = "lock"
                .ValueMember = "lock"
                .DataSource = objDatatable
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objLock = Nothing
            objDatatable = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Builds the header from the form controls and one tb_AdjustItemLocation per checked grid row,
    ''' then saves them together through AdjustTransaction_Update. Any exception, including one from
    ''' a conversion below, is shown through W_Language.W_MSG_Error and nothing further runs.
    ''' </summary>
    Private Sub SaveData()
        Dim objAdjust As New tb_Adjust
        Dim objAdjustItemLocation As New tb_AdjustItemLocation
        Dim objList As New List(Of tb_AdjustItemLocation)
        Dim ms_Lock_Select As New ms_Location(ms_Location.enuOperation_Type.SEARCH)


        Try
            With objAdjust
                .Count_Amount = _Count_Amount
                .Adjust_Index = _Adjust_Index
                .Adjust_No = txtAdjust_No.Text
                .Adjust_Date = dtpAdjust_Date.Value
                .Adjust_Time = txtTimes.Text
                .Customer_Index = _Customer_Index
                .Ref_No1 = txtRef_No1.Text
                .Str1 = txtStr1.Text
                .Str2 = txtStr2.Text
                ' The group-SKU check box is stored as the text "CHECKED" or an empty string in
                ' the header's Str5.
                If chkGroupSKU.Checked = True Then
                    .Str5 = "CHECKED"
                Else
                    .Str5 = ""
                End If
                .Comment = txtComment.Text
                ' If the document type combo has no selection, SelectedValue is Nothing and
                ' ToString throws, so the save stops in the Catch block.
                .DocumentType_Index = cboDocumentType.SelectedValue.ToString
            End With
            Me.objHeaderAdjust = objAdjust
            Dim i As Integer = 0

            For i = 0 To grdAdjustItem.Rows.Count - 1
                ms_Lock_Select = New ms_Location(ms_Location.enuOperation_Type.SEARCH)
                With grdAdjustItem
                    ' Only rows whose chkSelect value converts to 1 become lines. An empty cell
                    ' converts to 0 and the row is skipped.
                    If CInt(grdAdjustItem.Rows(i).Cells("chkSelect").Value) = 1 Then
                        objAdjustItemLocation = New tb_AdjustItemLocation
                        With .Rows(i)
                            objAdjustItemLocation.Adjust_Index = objAdjust.Adjust_Index
                            ' A blank or Nothing index compares equal to "" here. The row then
                            ' takes a new number from Sy_AutoNumber, and that number is written
                            ' back into the grid cell, so saving the same grid again reuses it
                            ' instead of drawing another.
                            If .Cells("AdjustItemLocation_Index").Value = "" Then
                                Dim Sy_AutoNumber As New Sy_AutoNumber
                                .Cells("AdjustItemLocation_Index").Value = Sy_AutoNumber.getSys_Value("AdjustItemLocation_Index")
                                objAdjustItemLocation.AdjustItemLocation_Index = CStr(.Cells("AdjustItemLocation_Index").Value)
                                Sy_AutoNumber = Nothing
                            Else
                                objAdjustItemLocation.AdjustItemLocation_Index = .Cells("AdjustItemLocation_Index").Value.ToString
                            End If
                            ' Tag_No, LocationBalance_Index and Location_Index are left unassigned
                            ' when their cell is Nothing. The cells after these fall back to an
                            ' empty string or 0.
                            If Not .Cells("Tag_No").Value Is Nothing Then
                                objAdjustItemLocation.Tag_No = .Cells("Tag_No").Value.ToString
                            End If

                            If Not .Cells("LocationBalance_Index").Value Is Nothing Then
                                objAdjustItemLocation.LocationBalance_Index = .Cells("LocationBalance_Index").Value.ToString
                            End If


                            If Not .Cells("Location_Index").Value Is Nothing Then
                                objAdjustItemLocation.Location_Index = .Cells("Location_Index").Value.ToString
                            End If

                            If Not .Cells("Sku_Index").Value Is Nothing Then
                                objAdjustItemLocation.Sku_Index = .Cells("Sku_Index").Value.ToString
                            Else
                                objAdjustItemLocation.Sku_Index = ""
                            End If

                            If Not grdAdjustItem.Rows(i).Cells("ItemStatus_Index").Value Is Nothing Then
                                objAdjustItemLocation.ItemStatus_Index = .Cells("ItemStatus_Index").Value.ToString
                            Else
                                objAdjustItemLocation.ItemStatus_Index = ""
                            End If
                            If Not grdAdjustItem.Rows(i).Cells("Order_Index").Value Is Nothing Then
                                objAdjustItemLocation.Order_Index = .Cells("Order_Index").Value.ToString
                            Else
                                objAdjustItemLocation.Order_Index = ""
                            End If
                            If Not grdAdjustItem.Rows(i).Cells("Plot").Value Is Nothing Then
                                objAdjustItemLocation.Plot = .Cells("Plot").Value.ToString
                            Else
                                objAdjustItemLocation.Plot = ""
                            End If
                            If Not grdAdjustItem.Rows(i).Cells("Serial_No").Value Is Nothing Then
                                objAdjustItemLocation.Serial_No = .Cells("Serial_No").Value.ToString
                            Else
                                objAdjustItemLocation.Serial_No = ""
                            End If
                            If Not grdAdjustItem.Rows(i).Cells("Qty_Bal").Value Is Nothing Then
                                ' Val reads the leading number of the cell text, so "12.5" gives
                                ' 12.5 and text with no leading digits gives 0. The same applies
                                ' to Weight_Bal and Volume_Bal.
                                objAdjustItemLocation.Qty_Bal = Val(.Cells("Qty_Bal").Value.ToString)
                            Else
                                objAdjustItemLocation.Qty_Bal = 0
                            End If
                            If Not grdAdjustItem.Rows(i).Cells("Weight_Bal").Value Is Nothing Then
                                objAdjustItemLocation.Weight_Bal = Val(.Cells("Weight_Bal").Value.ToString)
                            Else
                                objAdjustItemLocation.Weight_Bal = 0
                            End If
                            If Not grdAdjustItem.Rows(i).Cells("Volume_Bal").Value Is Nothing Then
                                objAdjustItemLocation.Volume_Bal = Val(.Cells("Volume_Bal").Value.ToString)
                            Else
                                objAdjustItemLocation.Volume_Bal = 0
                            End If

                            ' The grid's current action id is stored as the line's Old_Action_Id.
                            ' CInt throws on non-numeric text, which sends the whole save to the
                            ' Catch block.
                            If Not grdAdjustItem.Rows(i).Cells("Col_Action_Id").Value Is Nothing Then
                                objAdjustItemLocation.Old_Action_Id = CInt(grdAdjustItem.Rows(i).Cells("Col_Action_Id").Value)
                            Else
                                objAdjustItemLocation.Old_Action_Id = 0
                            End If
                            ' Every saved line starts with all three count rounds at zero for
                            ' quantity, weight and volume, whatever the grid holds.
                            objAdjustItemLocation.Qty_1st_Count = 0
                            objAdjustItemLocation.Qty_2nd_Count = 0
                            objAdjustItemLocation.Qty_3rd_Count = 0
                            objAdjustItemLocation.Weight_1st_Count = 0
                            objAdjustItemLocation.Weight_2nd_Count = 0
                            objAdjustItemLocation.Weight_3rd_Count = 0
                            objAdjustItemLocation.Volume_1st_Count = 0
                            objAdjustItemLocation.Volume_2nd_Count = 0
                            objAdjustItemLocation.Volume_3rd_Count = 0
                            If Not grdAdjustItem.Rows(i).Cells("ItemComment").Value Is Nothing Then
                                objAdjustItemLocation.ItemComment = .Cells("ItemComment").Value.ToString
                            Else
                                objAdjustItemLocation.ItemComment = ""
                            End If

                            If Not grdAdjustItem.Rows(i).Cells("clReference1").Value Is Nothing Then
                                objAdjustItemLocation.Str1 = .Cells("clReference1").Value.ToString
                            Else
                                objAdjustItemLocation.Str1 = ""
                            End If
                            If Not grdAdjustItem.Rows(i).Cells("clReference2").Value Is Nothing Then
                                objAdjustItemLocation.Str2 = .Cells("clReference2").Value.ToString
                            Else
                                objAdjustItemLocation.Str2 = ""
                            End If
                            ' Adjust amounts are also zeroed, so a save never carries a computed
                            ' adjustment from the grid.
                            objAdjustItemLocation.Adjust_Qty = 0
                            objAdjustItemLocation.Adjust_Weight = 0
                            objAdjustItemLocation.Adjust_Volume = 0
                            ' The dates are copied only when IsDate accepts the cell value.
                            ' Otherwise the line's date fields keep whatever tb_AdjustItemLocation
                            ' starts with.
                            If IsDate(grdAdjustItem.Rows(i).Cells("Mfg_date").Value) = True Then
                                objAdjustItemLocation.Mfg_date = CDate(grdAdjustItem.Rows(i).Cells("Mfg_date").Value.ToString)
                            End If
                            If IsDate(grdAdjustItem.Rows(i).Cells("Exp_date").Value) = True Then
                                objAdjustItemLocation.Exp_date = CDate(grdAdjustItem.Rows(i).Cells("Exp_date").Value.ToString)
                            End If
                        End With
                        objList.Add(objAdjustItemLocation)
                    End If
                End With
            Next
            ' objStatus picks ADD_ADJUST or UPDATE_ADJUST, and either way the header and the full
            ' list of checked lines are saved in one call. For any other mode no save runs, and
            ' the check below sees the existing _Adjust_Index.
            Select Case objStatus
                Case enuOperation_Type.ADD
                    Dim AdjustTransaction_Update As New AdjustTransaction_Update(AdjustTransaction_Update.enuOperation_Type.ADD_ADJUST, objAdjust, objList)
                    _Adjust_Index = AdjustTransaction_Update.SaveData
                    AdjustTransaction_Update = Nothing
                Case enuOperation_Type.UPDATE
                    Dim AdjustTransaction_Update As New AdjustTransaction_Update(AdjustTransaction_Update.enuOperation_Type.UPDATE_ADJUST, objAdjust, objList)
                    _Adjust_Index = AdjustTransaction_Update.SaveData
                    AdjustTransaction_Update = Nothing
            End Select

            ' A non-empty returned index counts as success. It is stored and the save button and
            ' search group are disabled, which stops a second save from this form. An empty index
            ' shows the error box instead.
            If _Adjust_Index <> "" Then
                Me.Adjust_Index = _Adjust_Index
                btnSave.Enabled = False
                grbSearch.Enabled = False
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "ผลการบันทึกข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("ไม่สามารถบันทึกข้อมูลได้", "ผลการบันทีกข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally
            ' Disposes the header and the most recently built line object, then clears the list
            ' reference and forces a garbage collection.
            objAdjust.Dispose()
            objAdjustItemLocation.Dispose()
            objList = Nothing
            GC.Collect()

        End Try
    End Sub
End Class
