' Runs a Windows Forms screen for one movement document. On load it switches the texts to Thai
' and, for a new document, shows a temporary movement index. Items come in through a search
' dialog, whose selected table becomes the grid's data source. Saving copies the header fields
' into objHeaderMovement, builds one tb_MovementItemLocation per grid row with location and
' item-status names turned into indexes, and hands both to MovementTransaction.SaveMovement. A
' non-empty result is written back to lblMovement_Index and locks editing, and printing then
' filters a report by that index.
Imports GarteMex
Imports WMS_SM_Formula
Public Class frmMovement_TAG

    ''' <summary>
    ''' Header object that DefineValue_To_MovementHeader fills right before SaveMovement; one
    ''' instance is kept for the form's lifetime.
    ''' </summary>
    Dim objHeaderMovement As New tb_Movement
    ''' <summary>
    ''' In btnSave each row overwrites this with a newly generated index, so after the loop it holds
    ''' the last row's value, which the property then returns.
    ''' </summary>
    Dim _MovementItemLocation_Index As String
    ''' <summary>
    ''' As a field it starts at ADDNEW, the enum's first (zero) member, so the Load handler's ADDNEW
    ''' branch runs unless it is set before the form loads.
    ''' </summary>
    Private objStatus As enuOperation_Type
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        CANCEL
        NULL
    End Enum
    Public Property MovementItemLocation_Index() As String
        Get
            Return _MovementItemLocation_Index
        End Get
        Set(ByVal value As String)
            _MovementItemLocation_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Fills the grid from the table that MovementTransaction returns for the index in
    ''' lblMovement_Index. Rows are cleared first so a reload replaces rather than appends. For Sku
    ''' and item status, the index goes in the cell Tag and readable text in Value. Errors are
    ''' rethrown to the caller.
    ''' </summary>
    Private Sub getMovementItemLocation(ByVal Movement_Index As String)
        Dim objtrans As New MovementTransaction
        Dim dt As New DataTable
        Try
            objtrans.getMovementItemLocation(lblMovement_Index.Text)
            dt = objtrans.DataTable
            grdMovementItemLocation.Rows.Clear()
            grdMovementItemLocation.Refresh()
            With grdMovementItemLocation
                For intRow As Integer = 0 To dt.Rows.Count - 1
                    .Rows.Add()
                    .Rows(intRow).Cells("MovementItemLocation_Index").Value = (dt.Rows(intRow)("MovementItemLocation_Index").ToString)
                    .Rows(intRow).Cells("Tag_No").Value = (dt.Rows(intRow)("Tag_No").ToString)
                    .Rows(intRow).Cells("From_Location").Value = (dt.Rows(intRow)("From_Location").ToString)
                    .Rows(intRow).Cells("To_Location").Value = (dt.Rows(intRow)("To_Location").ToString)
                    .Rows(intRow).Cells("Sku_Index").Tag = (dt.Rows(intRow)("Sku_Index").ToString)
                    .Rows(intRow).Cells("Sku_Index").Value = (dt.Rows(intRow)("Sku_Id").ToString)
                    .Rows(intRow).Cells("Sku_Description").Value = (dt.Rows(intRow)("Sku_Description").ToString)
                    .Rows(intRow).Cells("Product_Name_th").Value = (dt.Rows(intRow)("Product_Name_th").ToString)

                    ' Val then Format gives grouped two-decimal text, e.g. "1234.5" becomes
                    ' "1,234.50"; an empty value gives Val 0 and "0.00".
                    .Rows(intRow).Cells("Total_Qty").Value = Format(Val((dt.Rows(intRow)("Total_Qty").ToString)), "#,##0.00").ToString
                    .Rows(intRow).Cells("Sku_Package").Value = (dt.Rows(intRow)("Sku_Package").ToString)
                    .Rows(intRow).Cells("Weight").Value = Format(Val(dt.Rows(intRow)("Weight").ToString), "#,##0.00").ToString
                    .Rows(intRow).Cells("Volume").Value = Format(Val(dt.Rows(intRow)("Volume").ToString), "#,##0.00").ToString

                    .Rows(intRow).Cells("Plot").Value = (dt.Rows(intRow)("PLot").ToString)

                    .Rows(intRow).Cells("ItemStatus_Index").Tag = (dt.Rows(intRow)("ItemStatus_Index").ToString)
                    .Rows(intRow).Cells("ItemStatus_Index").Value = (dt.Rows(intRow)("ItemStatus_Description").ToString)
                    .Rows(intRow).Cells("Customer_Name").Value = (dt.Rows(intRow)("Customer_Name").ToString)
                    .Rows(intRow).Cells("Col_index").Value = dt.Rows(intRow)("Customer_Index").ToString
                    .Rows(intRow).Cells("Serial_No").Value = dt.Rows(intRow)("Serial_No").ToString
                Next
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objtrans = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Customer_Index comes from the first grid row, so at least one row must exist; btnSave checks
    ''' this before calling here.
    ''' </summary>
    Private Sub DefineValue_To_MovementHeader()
        With objHeaderMovement
            .Movement_Index = lblMovement_Index.Text
            .Movement_No = txtMovement_No.Text
            .Movement_Date = dtpMovement_Date.Value
            .Customer_Index = grdMovementItemLocation.Rows(0).Cells("Col_index").Value
            .Ref_No1 = txtRef_No1.Text
            .Str1 = txtStr1.Text
            .Str2 = txtStr2.Text
            .Times = txtTimes.Text
            .Comment = txtComment.Text

        End With

    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The search dialog is modal and gets the current movement index, so the grid is rebound only
    ''' after it closes.
    ''' </summary>
    Private Sub btnAddItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddItem.Click
        Dim objFrm As New frmMovement_Search
        objFrm.WP_Movement_Index = lblMovement_Index.Text
        objFrm.ShowDialog()
        ' Assigning DataSource replaces whatever the grid showed before with the dialog's selected
        ' rows.
        grdMovementItemLocation.DataSource = objFrm.WP_odtSelectedData
    End Sub

    ''' <summary>
    ''' AutoGenerateColumns is off so a bound table fills only the columns already defined on the
    ''' grid.
    ''' </summary>
    Private Sub frmMovement_TAG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objLang As New W_Language(W_Language.enmLanguage.Thai)
        objLang.SwitchLanguage(Me)
        objLang.SW_Language_Column(Me, grdMovementItemLocation)
        grdMovementItemLocation.AutoGenerateColumns = False
        Dim objAutoNumber As Sy_Temp_AutoNumber
        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                btnPrint.Enabled = False
                objAutoNumber = New Sy_Temp_AutoNumber
                ' A new document gets a temporary index from Sy_Temp_AutoNumber; after a
                ' successful save it is replaced by the value SaveMovement returns.
                lblMovement_Index.Text = objAutoNumber.getSys_Value("Movement_Index")
                objAutoNumber = Nothing
        End Select
    End Sub
    Private Sub getMoveItemDetail(ByVal Movement_Index As String)

    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' Stops with an information message when there are no rows, which also keeps the header's
        ' Rows(0) read valid.
        If grdMovementItemLocation.Rows.Count < 1 Then
            MessageBox.Show("ไม่มีรายการที่ต้องการบันทึก", "กรุณาตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim objtrans As New MovementTransaction
        Dim msg As String = ""
        ' The lookup objects are created once and reused for every row's name-to-index conversion.
        Dim objLocation As New ms_Location(ms_Location.enuOperation_Type.SEARCH)
        Dim objItemstatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.SEARCH)
        ' Array upper bound is Count - 1, so element i matches grid row i.
        Dim obj_mvl(grdMovementItemLocation.Rows.Count - 1) As tb_MovementItemLocation

        Try
            DefineValue_To_MovementHeader()
            For intRow As Integer = 0 To grdMovementItemLocation.Rows.Count - 1
                Dim objAutoNumber As Sy_AutoNumber
                obj_mvl(intRow) = New tb_MovementItemLocation
                With obj_mvl(intRow)
                    objAutoNumber = New Sy_AutoNumber
                    ' Each row gets its own MovementItemLocation_Index from Sy_AutoNumber before
                    ' its fields are filled.
                    _MovementItemLocation_Index = objAutoNumber.getSys_Value("MovementItemLocation_Index")
                    objAutoNumber = Nothing


                    ' The grid holds location names, and these calls turn them into the indexes
                    ' stored on the item.
                    Dim str_From_Locat_index As String = objLocation.getLocation_Index(grdMovementItemLocation.Rows(intRow).Cells("From_Location").Value)
                    Dim str_To_Locat_index As String = objLocation.getLocation_Index(grdMovementItemLocation.Rows(intRow).Cells("To_Location").Value)

                    .MovementItemLocation_Index = _MovementItemLocation_Index
                    .Movement_Index = lblMovement_Index.Text
                    .Sku_Index = grdMovementItemLocation.Rows(intRow).Cells("Columnsku").Value
                    .Order_Index = grdMovementItemLocation.Rows(intRow).Cells("colprderindex").Value
                    .ItemStatus_Index = objItemstatus.getItemStatus_Index(grdMovementItemLocation.Rows(intRow).Cells("ItemStatus_Index").Value)
                    .Lot_No = Convert.ToString(grdMovementItemLocation.Rows(intRow).Cells("lotno").Value)
                    .Plot = Convert.ToString(grdMovementItemLocation.Rows(intRow).Cells("Plot").Value)
                    .Serial_No = Convert.ToString(grdMovementItemLocation.Rows(intRow).Cells("servil").Value)
                    .Tag_No = grdMovementItemLocation.Rows(intRow).Cells("Tag_No").Value
                    .Total_Qty = Val(grdMovementItemLocation.Rows(intRow).Cells("Move_Total_Qty").Value)
                    ' A DBNull or zero weight is stored as "0.00"; otherwise it is formatted with
                    ' grouping, e.g. 2500 becomes "2,500.00".
                    If IsDBNull(grdMovementItemLocation.Rows(intRow).Cells("Move_Weight").Value) OrElse Val(grdMovementItemLocation.Rows(intRow).Cells("Move_Weight").Value) = 0 Then
                        .Weight = "0.00"
                    Else
                        .Weight = Format(CDbl(grdMovementItemLocation.Rows(intRow).Cells("Move_Weight").Value), "#,##0.00")
                    End If
                    If IsDBNull(grdMovementItemLocation.Rows(intRow).Cells("Move_Volume").Value) OrElse Val(grdMovementItemLocation.Rows(intRow).Cells("Move_Volume").Value) = 0 Then
                        .Volume = "0.00"
                    Else
                        .Volume = Format(CDbl(grdMovementItemLocation.Rows(intRow).Cells("Move_Volume").Value), "#,##0.00")
                    End If
                    ' A missing pallet type becomes an empty string and a missing pallet quantity
                    ' becomes 0, so neither is left as DBNull or Nothing.
                    If grdMovementItemLocation.Rows(intRow).Cells("Move_with_PalletType_Index").Value Is Nothing OrElse IsDBNull(grdMovementItemLocation.Rows(intRow).Cells("Move_with_PalletType_Index").Value) Then
                        .PalletType_Index = ""
                    Else
                        .PalletType_Index = grdMovementItemLocation.Rows(intRow).Cells("Move_with_PalletType_Index").Value
                    End If
                    If grdMovementItemLocation.Rows(intRow).Cells("Move_with_Pallet_Qty").Value Is Nothing OrElse IsDBNull(grdMovementItemLocation.Rows(intRow).Cells("Move_with_Pallet_Qty").Value) Then
                        .Pallet_Qty = 0
                    Else
                        .Pallet_Qty = Val(grdMovementItemLocation.Rows(intRow).Cells("Move_with_Pallet_Qty").Value)
                    End If
                    .From_Location_Index = str_From_Locat_index
                    .To_Location_Index = str_To_Locat_index
                    ' Reference cells that were never filled are Nothing, so they are stored as
                    ' empty strings rather than calling ToString on Nothing.
                    If grdMovementItemLocation.Rows(intRow).Cells("clReference1").Value Is Nothing Then
                        .Str1 = ""
                    Else
                        .Str1 = grdMovementItemLocation.Rows(intRow).Cells("clReference1").Value.ToString
                    End If
                    If grdMovementItemLocation.Rows(intRow).Cells("clReference2").Value Is Nothing Then
                        .Str2 = ""
                    Else
                        .Str2 = grdMovementItemLocation.Rows(intRow).Cells("clReference2").Value.ToString
                    End If

                End With
            Next
            ' The header and all item rows are passed together in one call; a non-empty string
            ' back means success.
            msg = objtrans.SaveMovement(objHeaderMovement, obj_mvl)
            If msg <> "" Then
                lblMovement_Index.Text = msg
                btnAddItem.Enabled = False
                btnDeleteItem.Enabled = False
                btnSave.Enabled = False
                btnPrint.Enabled = True
                MessageBox.Show("บันทึกข้อมูลเรียบร้อยแล้ว", "ผลการบันทึกข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("ไม่สามารถบันทึกข้อมูลได้", "ผลการบันทีกข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            ' Any failure in the lookups or the save is shown as a message, and the grid stays as
            ' it was so the user can retry.
            MessageBox.Show(ex.Message)
        Finally
            objtrans = Nothing
        End Try
    End Sub



    Private Sub btnDeleteItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteItem.Click

        If grdMovementItemLocation.Rows.Count < 1 Then
            MessageBox.Show("ไม่มีรายการที่ต้องการลบ", "กรุณาตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Try
            If MessageBox.Show("คุณต้องการลบรายการใช่หรือไม่ ", "ยืนยันการลบข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                ' Only the current row is removed, and only after the user confirms; if no row is
                ' current, the exception is caught and shown.
                grdMovementItemLocation.Rows.RemoveAt(grdMovementItemLocation.CurrentRow.Index)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try

    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click

        Dim objReport As New config_Report
        Try
            Dim frm = New frmReportViewerMain
            ' Single quotes in the index are doubled so the value stays inside the quoted literal
            ' of the filter passed to GetReportInfo.
            frm.CrystalReportViewer1.ReportSource = objReport.GetReportInfo("MOV_PrintOut", "And Movement_Index ='" & Replace(lblMovement_Index.Text, "'", "''") & "'")
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
        End Try
    End Sub

End Class
