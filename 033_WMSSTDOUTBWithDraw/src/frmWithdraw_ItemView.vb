' Shows one withdraw document with its item rows and lets the user edit and save header fields
' plus each row's references, pallet, note, weight and volume. The constructor stores the document
' index, and Load then runs these steps in order: apply the status, hide fields listed in the
' field configs, fill the document-type and driver lists, fill the grid, fill the header, and sum
' the totals. The header comes after the lists and the grid, so its stored values can be selected
' in the combos and its reference boxes can copy into the first grid row. Save writes the header
' first, then each grid row, and totals are recomputed after every cell edit.
Imports WMS_STD_Master

Public Class frmWithdraw_ItemView

#Region "Properties"
    ''' <summary>
    ''' Key of the withdraw document shown here. The header query, the item query and the save all
    ''' use it, and quotes are doubled wherever it is placed in a SQL filter.
    ''' </summary>
    Dim Withdraw_Index As String = "" '--สำหรับเก็บค่า ตัวแปร
    ''' <summary>
    ''' Must be set before the form loads, because only the Load handler reads it. Only the value 2
    ''' changes anything there.
    ''' </summary>
    Private _WithdrawStatus As Integer = 0 '--(0 = Insert,1 = Update, 2 = View, 3 = Design)
#End Region

#Region "New"
    ''' <summary>
    ''' The index is stored before InitializeComponent, and no data is read here; all loading waits
    ''' for the Load event.
    ''' </summary>
    Sub New(ByVal Withdraw_Index As String)
        Me.Withdraw_Index = Withdraw_Index

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

#End Region

#Region "Function"
    Public Property WithdrawStatus() As Integer
        Get
            Return Me._WithdrawStatus
        End Get
        Set(ByVal Value As Integer)
            Me._WithdrawStatus = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting this after load does not refresh the form. A later Get_grdView call also appends
    ''' rows rather than replacing them.
    ''' </summary>
    Property SetWithdraw_Index() As String
        Get
            Return Me.Withdraw_Index
        End Get
        Set(ByVal Value As String)
            Me.Withdraw_Index = Value
        End Set
    End Property
#End Region

#Region "เตรียมข้อมูล ใบเบิกรับ"
    ''' <summary>
    ''' Each step below depends on the one before it, as described in the class summary. Any
    ''' exception that escapes a step ends the remaining steps and shows one error message.
    ''' </summary>
    Private Sub frmWithdraw_ItemView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            '' check withdraw status
            Select Case WithdrawStatus
                ' Status 2 disables saving. The lines after this block disable printing, Button1
                ' and Button2 for every status; only a save enables them again.
                Case Is = 2
                    Me.btnSave.Enabled = False
                    Me.btn_Print.Enabled = False
                    Me.Button1.Enabled = False
            End Select
            '-- Print Button
            Me.btn_Print.Enabled = False
            Me.Button2.Enabled = False
            Me.Button1.Enabled = False

            '-- set ชื่อ Title
            Me.config_Withdraw()
            Me.config_WithdrawItem()

            ' Process id 2 selects the document types for this process. The list must be bound
            ' before Load_frmEdit sets cboDocumentType.SelectedValue.
            Call getDocumentType(2)
            Call Get_grdView()
            Call SetDriver()
            ' This runs after Get_grdView on purpose. Setting txtRef_No1 and txtRef_No2 raises
            ' their TextChanged handlers, which copy the header references into the first grid row
            ' and overwrite what the item view returned for that row.
            Call Load_frmEdit()
            Call Get_SumData() '--sum qty
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "Method "
    ''' <summary>
    ''' Reads the header row for Withdraw_Index and copies its columns into the controls. Only row 0
    ''' is used. When no row matches, Rows(0) throws and the Load handler reports the error.
    ''' </summary>
    Public Sub Load_frmEdit()
        Dim dt As DataTable

        Dim WithdrawIndex As String

        WithdrawIndex = Me.Withdraw_Index
        Dim Withdraw As New WMS_STD_OUTB_WithDraw_Datalayer.tb_Withdraw
        Withdraw.SearchData_Click(" Withdraw_Index = '" & Replace(WithdrawIndex, "'", "''") & "'")

        dt = Withdraw.DataTable

        With dt.Rows(0)

            txtWithdraw_No.Text = .Item("Withdraw_No").ToString()
            txtCustomer_Id.Text = .Item("Customer_Id").ToString()
            ' The Tag keeps the Customer_Id value. Save_CdbWithdraw writes it back as
            ' Customer_Index, so this Tag must not be left empty.
            txtCustomer_Id.Tag = .Item("Customer_Id").ToString()
            txtCustomer_Name.Text = .Item("Title").ToString() & " " & .Item("Customer_Name").ToString()
            txtComment.Text = .Item("Comment").ToString()
            dtpWithdraw_Date.Text = .Item("Withdraw_Date").ToString()
            dtpRound.Text = .Item("Round").ToString()
            ' The round text lives in column str10, and cbSent below uses str6. Save writes both
            ' back to those same fields.
            txtRound.Text = .Item("str10").ToString()
            dtpTimeOutStore.Text = .Item("Leave_Time").ToString()
            dtpTimeInStore.Text = .Item("Return_Time").ToString()
            dtpTimeInFactory.Text = .Item("Factory_In").ToString()
            dtplbTimeOutFactory.Text = .Item("Factory_Out").ToString()
            cboDocumentType.SelectedValue = .Item("DocumentType_Index").ToString()
            ' This rebinds the shipping list for the customer, so it must come before
            ' cbAddressShipping.SelectedValue is set on the next line.
            Call SetCustomerShipping(.Item("Customer_Id").ToString)
            cbAddressShipping.SelectedValue = .Item("Customer_Shipping_Index").ToString()
            cbDriver.SelectedValue = .Item("Driver_Index").ToString()
            txtRef_No1.Text = .Item("Ref_No1").ToString()
            txtRef_No2.Text = .Item("Ref_No2").ToString()
            txtRef_No3.Text = .Item("Ref_No3").ToString()
            txtStr1.Text = .Item("Str1").ToString()
            txtStr2.Text = .Item("Str2").ToString()
            txtStr3.Text = .Item("Str3").ToString()
            txtStr4.Text = .Item("Str4").ToString()
            txtStr5.Text = .Item("Str5").ToString()
            cbSent.Text = .Item("str6").ToString()
            txtSONUmber.Text = .Item("SO_No").ToString()
            txtInvoice_No.Text = .Item("Invoice_No").ToString()


        End With


    End Sub
    ''' <summary>
    ''' Clears the shipping combo and binds it to the customer's shipping addresses. It shows
    ''' Company_Name and uses Customer_Shipping_Index as the value. When there are no rows, the
    ''' combo stays empty, SelectedValue is Nothing, and the save writes an empty index. Errors
    ''' appear in a message box and are not passed to the caller.
    ''' </summary>
    Sub SetCustomerShipping(ByVal Customer As String)

        Dim ShipAddress = New WMS_STD_Master_Datalayer.ms_Customer_Shipping(WMS_STD_Master_Datalayer.ms_Customer_Shipping.enuOperation_Type.ReadMaster)
        Dim Value As DataRow
        Dim dt = New DataTable
        Dim i As Integer
        Try
            ShipAddress.SelectEditData_Click(Customer)
            dt = ShipAddress.DataTable

            cbAddressShipping.DataSource = Nothing
            cbAddressShipping.Items.Clear()

            If dt.Rows.Count > 0 Then
                i = 0

                ' Every pass sets the same binding again, so the result is the same as binding
                ' once.
                For Each Value In dt.Rows

                    cbAddressShipping.DataSource = dt
                    cbAddressShipping.DisplayMember = "Company_Name"
                    cbAddressShipping.ValueMember = "Customer_Shipping_Index"
                    i = i + 1
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Clearing these locals only drops the references; the combo still holds the table as
            ' its DataSource.
            dt = Nothing
            ShipAddress = Nothing
        End Try

    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the header through Save_CdbWithdraw, then checks and updates each grid row in order.
    ''' An empty Reference 1 or Reference 2 stops the loop at that row and selects it. By that point
    ''' the header and all earlier rows have already been written.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim Number As Integer
        Dim Data As WMS_STD_OUTB_WithDraw_Datalayer.tb_WithdrawItem = New WMS_STD_OUTB_WithDraw_Datalayer.tb_WithdrawItem
        Dim Value As Boolean = True
        Dim Volume As Double
        Dim NetWeight As Double
        Dim Qty As Double

        ' Save_CdbWithdraw returns 1 once Update_Withdraw has run. An exception from it leaves
        ' this handler before any row is touched.
        If Me.Save_CdbWithdraw = 0 Then Exit Sub

        Number = 0

        For Number = 0 To grdWithdraw_item.Rows.Count - 1
            Dim sWithdrawItem_Index As String = Me.grdWithdraw_item.Rows(Number).Cells("clWithdrawItem_Index").Value
            Dim sPallet_No As String
            ' The item reference is always sent as an empty string.
            Dim sItemRef As String = ""
            Dim sReference As String = ""
            Dim sReferent2 As String = ""
            Dim sNote As String
            Dim sMessage As String

            '--check Reference 1 ต้องมีค่า
            If (Me.grdWithdraw_item.Rows(Number).Cells("clReference").Value = "") Then
                sMessage = W_Language.GetMessage_Data("400019")
                ' The message number 400019 gets "1" or "2" appended to show which reference is
                ' missing.
                sMessage = sMessage & "1"
                W_Language.W_MSG_Error(sMessage)
                Me.grdWithdraw_item.Rows(Number).Selected = True
                Exit Sub
            Else
                sReference = Me.grdWithdraw_item.Rows(Number).Cells("clReference").Value
            End If

            '--check Reference 2 ต้องมีค่า
            If (Me.grdWithdraw_item.Rows(Number).Cells("clReferent2").Value = "") Then
                W_Language.W_MSG_Error(W_Language.GetMessage_Data("400019") & "2")
                Me.grdWithdraw_item.Rows(Number).Selected = True
                Exit Sub
            Else
                sReferent2 = Me.grdWithdraw_item.Rows(Number).Cells("clReferent2").Value
            End If


            sPallet_No = Me.grdWithdraw_item.Rows(Number).Cells("clPallet_No").Value
            sNote = Me.grdWithdraw_item.Rows(Number).Cells("colNote").Value
            ' Cell text is converted to Double implicitly, so text that is not numeric raises an
            ' exception that this handler does not catch.
            Qty = Me.grdWithdraw_item.Rows(Number).Cells("clQty").Value
            NetWeight = Me.grdWithdraw_item.Rows(Number).Cells("clWeight").Value
            Volume = Me.grdWithdraw_item.Rows(Number).Cells("clVolume").Value

            ' The update call sits on the left of AndAlso, so every row is still updated after a
            ' failure. For example, results True, False, True leave Value False from the second
            ' row on, and the third row is still written.
            Value = Data.UpdateData_Click(sWithdrawItem_Index, sItemRef, sReference, sReferent2, sPallet_No, sNote, NetWeight, Volume) AndAlso Value
        Next

        If Value = True Then
            W_Language.W_MSG_Information_ByIndex(1)
        Else
            W_Language.W_MSG_Information_ByIndex(2)
        End If
        ' Whether or not every row succeeded, saving is then disabled and print, Button1 and
        ' Button2 are enabled.
        btnSave.Enabled = False
        btn_Print.Enabled = True
        Me.Button1.Enabled = True
        Me.Button2.Enabled = True
    End Sub

    ''' <summary>
    ''' Adds one grid row per item row in VIEW_WithDraw_Item for this document. Every value,
    ''' including quantity, weight and volume, is stored as text. Rows(i) refers to the row just
    ''' added only when the grid starts empty.
    ''' </summary>
    Public Sub Get_grdView()
        Dim c As WMS_STD_Formula.SQLCommands = New WMS_STD_Formula.SQLCommands
        Dim dt As New DataTable
        Dim sSql As String = ""
        Dim i As Integer

        sSql = " select * from VIEW_WithDraw_Item "
        sSql &= "   where Withdraw_Index ='" & Replace(Me.Withdraw_Index, "'", "''") & "' "

        c.SQLComand(sSql)
        dt = c.DataTable

        If dt.Rows.Count > 0 Then
            i = 0

            For i = 0 To dt.Rows.Count - 1
                With Me.grdWithdraw_item
                    .Rows.Add()

                    .Rows(i).Cells("clWithdrawItem_Index").Value = dt.Rows(i)("WithdrawItem_Index").ToString
                    .Rows(i).Cells("clSku_Index").Value = dt.Rows(i)("Sku_Index").ToString
                    .Rows(i).Cells("clSku_ID").Value = dt.Rows(i)("Sku_Id").ToString
                    .Rows(i).Cells("clSku_Des").Value = dt.Rows(i)("sku_Des").ToString
                    .Rows(i).Cells("clDefinition").Value = dt.Rows(i)("ItemDefinition_Name_th").ToString
                    ' The Tag holds the definition index and the Value holds its Thai name. The
                    ' definition popup in CellClick replaces both.
                    .Rows(i).Cells("clDefinition").Tag = dt.Rows(i)("ItemDefinition_Index").ToString

                    ' Str5 feeds the note, Str1 Reference 1 and Str2 Reference 2. The save writes
                    ' the edited values back for each row.
                    .Rows(i).Cells("colNote").Value = dt.Rows(i)("Str5").ToString
                    .Rows(i).Cells("clReference").Value = dt.Rows(i)("Str1").ToString
                    .Rows(i).Cells("clReferent2").Value = dt.Rows(i)("Str2").ToString
                    .Rows(i).Cells("clQty").Value = dt.Rows(i)("Total_Qty").ToString
                    .Rows(i).Cells("clWeight").Value = dt.Rows(i)("Weight").ToString
                    .Rows(i).Cells("clVolume").Value = dt.Rows(i)("Volume").ToString
                    .Rows(i).Cells("clPlot").Value = dt.Rows(i)("PLot").ToString
                    .Rows(i).Cells("clPallet_No").Value = dt.Rows(i)("Pallet_No").ToString
                    .Rows(i).Cells("clMfgDate").Value = dt.Rows(i)("Mfg_Date").ToString
                    .Rows(i).Cells("clExpDate").Value = dt.Rows(i)("Exp_Date").ToString
                End With

            Next

        End If
    End Sub
    ''' <summary>
    ''' Binds document types for the given process. DisplayMember and ValueMember are set before
    ''' DataSource so the binding uses them at once. Errors are rethrown to the Load handler, unlike
    ''' the other loaders here.
    ''' </summary>
    Private Sub getDocumentType(ByVal Process_Id As Integer)
        Dim c = New WMS_STD_Master_Datalayer.ms_DocumentType(WMS_STD_Master_Datalayer.ms_DocumentType.enuOperation_Type.ReadMaster)
        Dim dt = New DataTable

        Try
            c.getDocumentType(Process_Id)
            dt = c.DataTable

            With cboDocumentType
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            c = Nothing
            dt = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Binds the driver combo to every row in ms_driver plus one added row. Errors appear in a
    ''' message box.
    ''' </summary>
    Sub SetDriver()

        Dim Commands = New WMS_STD_Formula.SQLCommands
        Dim Value As DataRow
        Dim dt As New DataTable
        Dim sql As String
        Dim Number As Integer
        Dim arrDriver(1) As String

        Try
            sql = " select * from ms_driver"

            Commands.SQLComand(sql)
            dt = Commands.DataTable
            arrDriver(0) = "-1"
            arrDriver(1) = "ไม่ระบุ"
            ' Rows.Add with an array fills columns by position, so "-1" and the label go into the
            ' first two columns of the ms_driver result. Because a row is always added, the count
            ' test below is always true.
            dt.Rows.Add(arrDriver)

            If dt.Rows.Count > 0 Then
                Number = 0
                For Each Value In dt.Rows

                    cbDriver.DataSource = dt
                    cbDriver.DisplayMember = "Driver_name"
                    cbDriver.ValueMember = "Driver_Index"
                    Number = Number + 1
                Next

            End If
            ' The added row is last, so Count - 2 selects the last driver from the query. For
            ' example, 3 drivers plus the added row give Count 4 and index 2. With no drivers,
            ' Count 1 gives index -1, meaning nothing is selected. Load_frmEdit then replaces this
            ' with the stored driver.
            cbDriver.SelectedIndex = cbDriver.Items.Count - 2

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            Commands = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Copies the header controls into a tb_Withdraw object and calls Update_Withdraw. It returns 1
    ''' when that call finishes; any exception is rethrown to btnSave_Click.
    ''' </summary>
    Function Save_CdbWithdraw() As Integer
        Dim WithdrawData = New WMS_STD_OUTB_WithDraw_Datalayer.tb_Withdraw
        Try
            With WithdrawData
                .Withdraw_Index = Withdraw_Index
                .Withdraw_Date = dtpWithdraw_Date.Value
                .Withdraw_No = txtWithdraw_No.Text
                .Contact_Name = cboContact_Name.Text
                ' ToString on a Tag that is Nothing throws, unlike the department Tag below, which
                ' falls back to an empty string.
                .Customer_Index = txtCustomer_Id.Tag.ToString()
                If (txtDepartment_Id.Tag Is Nothing) Then
                    .Department_Index = ""
                Else
                    .Department_Index = txtDepartment_Id.Tag.ToString

                End If

                .Ref_No1 = txtRef_No1.Text
                .Ref_No2 = txtRef_No2.Text
                .Ref_No3 = txtRef_No3.Text
                ' Ref_No4 and Ref_No5 have no controls on this form and are always saved as empty
                ' strings.
                .Ref_No4 = ""
                .Ref_No5 = ""
                .Str1 = txtStr1.Text
                .Str2 = txtStr2.Text
                .Str3 = txtStr3.Text
                .Str4 = txtStr4.Text
                .Str5 = txtStr5.Text
                .DocumentType_Index = cboDocumentType.SelectedValue
                .Comment = txtComment.Text
                .SO_No = txtSONUmber.Text
                .Invoice_No = txtInvoice_No.Text
                If (cbAddressShipping.SelectedValue Is Nothing) Then
                    .Customer_Shipping_Index = ""
                Else
                    .Customer_Shipping_Index = cbAddressShipping.SelectedValue.ToString
                End If

                ' The added "-1" row is the value for none chosen; with no entry selected, an empty
                ' index is saved.
                .Driver_Index = Convert.ToString(cbDriver.SelectedValue)
                ' Round is saved from the date picker, while the round text goes to Str10.
                .Round = dtpRound.Value
                .Str10 = txtRound.Text
                .Str6 = cbSent.Text
                .Leave_Time = dtpTimeOutStore.Value
                .Factory_In = dtpTimeInFactory.Value
                .Factory_Out = dtplbTimeOutFactory.Value
                .Return_Time = dtpTimeInStore.Value
                .Update_Withdraw()

            End With


        Catch ex As Exception
            Throw ex
        End Try
        Return 1


    End Function
#End Region

#Region "Event การเลือก"
    ''' <summary>
    ''' Chooses the action from the current cell's column name. Only the definition button column
    ''' opens the modal definition popup for process 2. After the popup closes, its index and
    ''' description are copied into the clicked row's Tag and Value.
    ''' </summary>
    Private Sub grdWithdraw_item_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdWithdraw_item.CellClick
        Dim sColumnName As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name


        Select Case sColumnName
            ''Definition IndexS
            Case "clbtnDefinition"
                Dim fItemDefinition_Popup = New WMS_STD_Master.frmDefinition_Popup
                fItemDefinition_Popup.Proces_id = 2
                fItemDefinition_Popup.ShowDialog()
                grdWithdraw_item.Rows(e.RowIndex).Cells("clDefinition").Tag = fItemDefinition_Popup.ItemDefinition_Index
                grdWithdraw_item.Rows(e.RowIndex).Cells("clDefinition").Value = fItemDefinition_Popup.ItemDefinition_Description
                fItemDefinition_Popup.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Each Field_Name in the header field config hides the matching label, box and search button.
    ''' Names not listed in the cases are ignored. Errors appear in a message box, and loading goes
    ''' on with the fields still visible.
    ''' </summary>
    Private Sub config_Withdraw()
        Dim Value As DataRow
        Dim Number As Integer
        Dim WithdrawData As WMS_STD_OUTB_WithDraw_Datalayer.tb_Withdraw = New WMS_STD_OUTB_WithDraw_Datalayer.tb_Withdraw
        Dim dt As New DataTable
        Dim Field_Name As String

        Try
            dt = WithdrawData.getFieldConfig
            If dt.Rows.Count > 0 Then
                Number = 0

                For Each Value In dt.Rows
                    Field_Name = Trim(Value("Field_Name")).ToString()
                    Select Case Field_Name
                        Case Is = "Ref_No1"
                            lblRef_No1.Visible = False
                            txtRef_No1.Visible = False
                        Case Is = "Ref_No2"
                            lblRef_No2.Visible = False
                            txtRef_No2.Visible = False
                        Case Is = "Customer_Index"
                            txtCustomer_Id.Visible = False
                            btnSeachCustomer.Visible = False
                            txtCustomer_Name.Visible = False
                        Case Is = "Department_Index"
                            txtDepartment_Id.Visible = False
                            btnSeachDepartment.Visible = False
                            txtDepartment_Name.Visible = False
                        Case Is = "Supplier_Index"
                            Me.Label2.Visible = False
                            Me.cboContact_Name.Visible = False

                    End Select
                    Number = Number + 1
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            WithdrawData = Nothing
            dt = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Does the same for grid columns, using the item field config. A listed name hides its column
    ''' or columns, and errors appear in a message box without stopping the load.
    ''' </summary>
    Private Sub config_WithdrawItem()
        Dim Value As DataRow
        Dim WithdrawItemData As WMS_STD_OUTB_WithDraw_Datalayer.tb_WithdrawItem = New WMS_STD_OUTB_WithDraw_Datalayer.tb_WithdrawItem
        Dim dt As New DataTable
        Dim Field_Name As String

        Try
            dt = WithdrawItemData.getFieldConfig
            If dt.Rows.Count > 0 Then

                For Each Value In dt.Rows
                    Field_Name = Trim(Value("Field_Name")).ToString()
                    Select Case Field_Name
                        Case Is = "Exp_date"
                            Me.grdWithdraw_item.Columns("clMfgDate").Visible = False
                            Me.grdWithdraw_item.Columns("clExpDate").Visible = False
                        Case Is = "PLot"
                            Me.grdWithdraw_item.Columns("clPlot").Visible = False
                        Case Is = "ItemDifinition_Index"
                            Me.grdWithdraw_item.Columns("ItemDifinition_Index").Visible = False
                            Me.grdWithdraw_item.Columns("btnItemDefinition").Visible = False
                        Case Is = "ItemStatus_Index"
                            Me.grdWithdraw_item.Columns("ItemStatus_Index").Visible = False
                            Me.grdWithdraw_item.Columns("btnItemStatus").Visible = False
                        Case Is = "Ref1"
                            Me.grdWithdraw_item.Columns("clReference").Visible = False
                        Case Is = "Ref2"
                            Me.grdWithdraw_item.Columns("clReferent2").Visible = False
                        Case Is = "ItemRef"
                            Me.grdWithdraw_item.Columns("clItemRef").Visible = False
                    End Select

                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            WithdrawItemData = Nothing
            dt = Nothing
        End Try
    End Sub
#End Region

#Region "Event กาiledit"
    Private Sub txtRef_No1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRef_No1.TextChanged
        Dim i As Integer
        i = 0
        ' Only the first item row is touched, and only when the grid holds at least one row.
        If grdWithdraw_item.Rows.Count > 0 Then grdWithdraw_item.Rows(i).Cells("clReference").Value = Me.txtRef_No1.Text
    End Sub
    ''' <summary>
    ''' Mirrors Reference 2 into the first grid row in the same way that Reference 1 is mirrored.
    ''' </summary>
    Private Sub txtRef_No2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRef_No2.TextChanged
        Dim i As Integer
        i = 0
        If grdWithdraw_item.Rows.Count > 0 Then grdWithdraw_item.Rows(i).Cells("clReferent2").Value = Me.txtRef_No2.Text
    End Sub

#End Region

#Region "Sum Data"
    ''' <summary>
    ''' Quantity is shown with two decimals, and weight and volume with four.
    ''' </summary>
    Public Sub Get_SumData()
        Try
            '-- qty
            Me.txtSumQty.Text = Cal_Sum("clQty").ToString("0.00")
            '-- NetWeight Cal_Sum
            Me.txtSumNet_Wt.Text = Cal_Sum("clWeight").ToString("0.0000")
            '-- volume Cal_Sum
            Me.txtVolume.Text = Cal_Sum("clVolume").ToString("0.0000")

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds Val of each row's cell in the named column. Val reads only the leading number, with '.'
    ''' as the decimal point. For example, "2", "3.5kg" and "" add up to 5.5.
    ''' </summary>
    Public Function Cal_Sum(ByVal grdColumn As String) As Double
        Dim Number As Integer
        Dim Result As Double = 0

        Number = 0

        For Number = 0 To grdWithdraw_item.Rows.Count - 1
            Result += Val((grdWithdraw_item.Rows(Number).Cells(grdColumn).Value))
        Next
        Return Result
    End Function
#End Region

    Private Sub cboDocumentType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDocumentType.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Totals are recomputed after an edit in any column, not only the numeric ones.
    ''' </summary>
    Private Sub grdWithdraw_item_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdWithdraw_item.CellEndEdit
        Try
            Call Get_SumData()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
