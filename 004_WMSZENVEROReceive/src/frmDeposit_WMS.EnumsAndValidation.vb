' Handles the pick buttons of a deposit (receive) form and checks its header controls and grid
' rows against rule tables. Each pick handler opens a modal popup, reads the chosen index from it
' after ShowDialog returns, and writes that index into a control's Tag and the ID or name into its
' Text. _CustomerIndex is state shared across handlers: the customer and ASN pickers set it, and
' btnConsignee_Click refuses to open until it holds a value. SetValidate_Control takes a mode,
' either "SetFont" to restyle the labels of listed fields or "SetValidate" to stop at the first
' empty listed control. SetValidate_DataGridColumn applies the rules flagged IsRequired = 1 to
' grid cells.
Imports CaltaZo
Imports WMS_SM_VR_WareHouse
Imports WMS_SM_Formula.W_Language
Imports WMS_SM_Formula.W_Module
Imports WMS_SM_Formula.W_DateTime
Imports WMS_SM_Formula.W_Check_DateTime
Imports WMS_SM_Formula.W_Image
Imports WMS_SM_Formula.W_SM_DataBase

Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These two labels are the ones SetValidate_Control restyles, and whose text it puts in its
    ''' messages, for the ApprovedBy_Name and Checker_Name rules.
    ''' </summary>
    Friend WithEvents lblApprovede_By As System.Windows.Forms.Label
    Friend WithEvents lblChecker_Name As System.Windows.Forms.Label
    ''' <summary>
    ''' The container whose AutoScroll btn_swap_Click switches on and off along with the preview
    ''' image's size mode.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

#Region " DECLARE variables and objects"
    ''' <summary>
    ''' AllGen and GenOne are aliases, not new values: AllGen equals NormalGen (1) and GenOne equals
    ''' GenPerQty (2), so a Select Case on this type cannot tell each pair apart.
    ''' </summary>
    Enum enmGenTag_Type
        NotGen = 0
        NormalGen = 1
        GenPerQty = 2
        AllGen = NormalGen
        GenOne = GenPerQty
    End Enum

    ''' <summary>
    ''' Members take implicit values counting from 0, so ADDNEW is 0, UPDATE is 1, and so on up to
    ''' VIEW at 6.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        CANCEL
        NULL
        VIEW
    End Enum

    ' The names the form's load gives the two opening states.
    Enum OrderStatus
        ''' <summary>
        ''' Both members take their values from enuOperation_Type (AddNew = 0, Edit = 1), so a value
        ''' can be cast between the two enums without remapping.
        ''' </summary>
        AddNew = enuOperation_Type.ADDNEW
        Edit = enuOperation_Type.UPDATE
    End Enum

    ''' <summary>
    ''' Both start as empty strings rather than Nothing, so comparing them with "" works before
    ''' anything assigns them.
    ''' </summary>
    Private _LocationID As String = ""
    Private _OrderItem_Id As String = ""
    ''' <summary>
    ''' Rule tables for the header controls and each grid; each stays Nothing until something
    ''' assigns it.
    ''' </summary>
    Private _odtValidate_Control As DataTable
    Private _odtValidate_grdOrderItem As DataTable
    Private _odtValidate_grdPallet As DataTable
    Private _odtValidate_grdSerial As DataTable
    Private _odtValidate_grdOrderImage As DataTable
    Private _odtValidate_grdOrderTruckIn As DataTable

#End Region
#Region "Event"
    ''' <summary>
    ''' Lets the user pick the customer for a return order and loads that customer's contact and
    ''' return data.
    ''' </summary>
    Private Sub btnCusOrderReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCusOrderReturn.Click
        Try
            Dim frmCustmer As New frmCustmer_Popup
            frmCustmer.ShowDialog()

            Dim Customer_Index As String = ""

            Customer_Index = frmCustmer.Customer_Index

            ' An empty index means the popup closed without a choice; the handler leaves here,
            ' before frmCustmer.Close.
            If Customer_Index = "" Then Exit Sub

            ' getCustomerContact is called before the Tag and _CustomerIndex are set, so it gets
            ' the index only through its argument.
            Call getCustomerContact(Customer_Index)


            If Customer_Index <> "" Then
                txtCusIDOrderReturn.Tag = Customer_Index
                _CustomerIndex = Customer_Index ' the receipt's customer, which the save and the line lookups read
                Call getCustomerReturn()
            Else
                txtCusIDOrderReturn.Tag = ""
                txtCusIDOrderReturn.Text = ""
                txtCusNameOrderReturn.Text = ""
            End If

            frmCustmer.Close()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the consignee picker for the return-order customer and fills the consignee ID, name
    ''' and Tag from the choice.
    ''' </summary>
    Private Sub btmConOrderReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmConOrderReturn.Click
        ' แก้ด่วน 19/12/2005
        Try
            ' The Tag is an Object; with VB comparison Nothing = "" is True, so the first test
            ' already catches a missing Tag, and Or evaluates both sides anyway.
            If txtCusIDOrderReturn.Tag = "" Or txtCusIDOrderReturn.Tag Is Nothing Then
                WMS_SM_Formula.W_Language.W_MSG_Information_ByIndex(8)
                Exit Sub
            End If

            Dim frmConsignee As New frmConsignee_Popup

            ' The popup gets the customer through this property before ShowDialog, so it has to be
            ' set first.
            frmConsignee.Customer_Index = txtCusIDOrderReturn.Tag 'Value of txtCusOrderReturn_ID is index

            frmConsignee.ShowDialog()

            Dim Con_Index As String = ""

            Con_Index = frmConsignee.Consignee_Index

            If Con_Index = "" Then Exit Sub


            If Con_Index <> "" Then
                txtConIDOrderReturn.Tag = Con_Index
                txtConNameOrderReturn.Text = frmConsignee.Consignee_Name
                txtConIDOrderReturn.Text = frmConsignee.Consignee_ID
            End If

            frmConsignee.Close()
        Catch ex As Exception
            ' Unlike the other handlers here, which show the error with W_MSG_Error, this one
            ' rethrows it to the caller.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Picks the plan document for the receipt, and the popup used depends on the receive type
    ''' selected in cboNOReceive.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaleOrder.Click
        Try
            Dim ReceiveType As Object = cboNOReceive.SelectedValue

            ' SelectedValue is an Object, so this comparison is late-bound; value 9 opens the PO
            ' picker, 7 the packing picker and 16 the ASN picker.
            If ReceiveType = 9 Then
                Dim frmPO As New frmPopUp_PO
                frmPO.ShowDialog()

                Dim strPo_No As String = ""

                strPo_No = frmPO.Po_No

                If strPo_No <> "" Then
                    txtPlanReceive.Text = strPo_No
                    txtPlanReceive.Tag = frmPO.Po_Index
                    Call getPO_PopUp()
                Else
                    txtPlanReceive.Text = ""
                    txtPlanReceive.Tag = ""
                End If

                frmPO.Close()
            ElseIf ReceiveType = 7 Then

                Dim frmPacking As New frmPackingBom_Popup

                frmPacking.ShowDialog()

                ' With no choice, the plan Tag and Text are cleared, so an earlier plan does not
                ' stay linked to the receipt.
                If frmPacking.Packing_Index <> "" Then
                    txtPlanReceive.Tag = frmPacking.Packing_Index
                    txtPlanReceive.Text = frmPacking.Packing_ID
                Else
                    txtPlanReceive.Tag = ""
                    txtPlanReceive.Text = ""
                End If

                frmPacking.Close()

            ElseIf ReceiveType = 16 Then

                Dim frmAsn As New frmPopUp_ASN

                frmAsn.ShowDialog()

                ' An ASN choice also sets the customer and supplier: ID and name go into the
                ' customer text boxes and the index into _CustomerIndex.
                If frmAsn.ASN_Index <> "" Then
                    txtPlanReceive.Tag = frmAsn.ASN_Index
                    txtPlanReceive.Text = frmAsn.ASN_No
                    txtCustomer_Id.Text = frmAsn.Customer_ID
                    _CustomerIndex = frmAsn.Customer_Index

                    txtCustomer_Name.Text = frmAsn.Customer_Name

                    _CustomerIndex = frmAsn.Customer_Index
                    ' _CustomerIndex already holds the ASN's customer when getCustomer runs.
                    Call getCustomer()

                    ' The supplier index goes into txtSupplier_Id.Tag before getSupplier is
                    ' called; only the Tag is set here, not the Text.
                    txtSupplier_Id.Tag = frmAsn.Supplier_Index

                    Call getSupplier()
                Else
                    txtPlanReceive.Tag = ""
                    txtPlanReceive.Text = ""
                End If

                frmAsn.Close()

            ElseIf ReceiveType = 10 Then

            End If

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the consignee picker for the receipt's customer and writes the choice into the
    ''' consignee text boxes.
    ''' </summary>
    Private Sub btnConsignee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsignee.Click
        Try
            ' _CustomerIndex is set by btnCusOrderReturn_Click or by the ASN branch of
            ' Button5_Click; without a value, message 8 is shown and no popup opens.
            If _CustomerIndex = "" Or _CustomerIndex Is Nothing Then
                W_MSG_Information_ByIndex(8)
                Exit Sub
            End If

            Dim frmConsignee As New frmConsignee_Popup

            frmConsignee.Customer_Index = _CustomerIndex

            frmConsignee.ShowDialog()

            Dim Consignee_Index As String = ""

            Consignee_Index = frmConsignee.Consignee_Index


            ' With no choice, the earlier consignee values stay in place.
            If Consignee_Index <> "" Then
                txtConsignee_ID.Tag = Consignee_Index
                txtConsignee_Name.Text = frmConsignee.Consignee_Name
                txtConsignee_ID.Text = frmConsignee.Consignee_ID
            End If

            frmConsignee.Close()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "Public Functions"
    ''' <summary>
    ''' Checks every grid row against the rules flagged IsRequired = 1: a row fails when its cell in
    ''' Column_Name equals the rule's Description, so Description holds the value a row must not
    ''' keep. The result is True when no rule matches.
    ''' </summary>
    Public Function SetValidate_DataGridColumn(ByVal podtValidate As DataTable, _
                                          ByVal pGridName As DataGridView) As Boolean
        Try
            SetValidate_DataGridColumn = True

            Dim drarr() As DataRow, strColumn As String = ""
            ' With no required rules, the result is True at once and no row is read.
            drarr = podtValidate.Select("IsRequired = 1 ")

            If drarr.Length = 0 Then
                SetValidate_DataGridColumn = True
                Exit Function
            End If

            Dim dr As DataRow, IsResult As Boolean, lang As String
            Dim i As Integer, tem_number As Double

            ' The loop stops at Count - 2, so the grid's final row is never checked; in a grid
            ' that allows adding rows, that row is the blank new row.
            For i = 0 To pGridName.Rows.Count - 2

                For Each dr In drarr
                    strColumn = dr("Column_Name").ToString()

                    lang = dr("Description").ToString()
                    ' A numeric Description makes the check numeric. For example, Description "0"
                    ' and a cell holding 0 give 0 = 0, so the row fails. A non-numeric Description
                    ' such as "-" is compared as text against the cell value.
                    IsResult = IsNumeric(lang)
                    If IsResult = False Then
                        If pGridName.Rows(i).Cells(strColumn).Value = lang Then
                            ' Only Thai and English have a message case. Under any other current
                            ' language, no message is shown and no False is returned, so checking
                            ' goes on.
                            Select Case WV_Language.Current_Language
                                Case W_Language.enmLanguage.Thai
                                    W_MSG_Information(dr("Msg_Th").ToString)
                                    Return False
                                Case W_Language.enmLanguage.Eng
                                    W_MSG_Information(dr("Msg_En").ToString)
                                    Return False
                            End Select

                        End If
                    ElseIf IsResult = True Then
                        ' The cell value is converted to Double; a cell that cannot be converted,
                        ' such as DBNull or text, throws, and the Catch rethrows it to the caller.
                        tem_number = pGridName.Rows(i).Cells(strColumn).Value
                        If tem_number = lang Then
                            Select Case WV_Language.Current_Language
                                Case W_Language.enmLanguage.Thai
                                    W_MSG_Information(dr("Msg_Th").ToString)
                                    Return False
                                Case W_Language.enmLanguage.Eng
                                    W_MSG_Information(dr("Msg_En").ToString)
                                    Return False
                            End Select
                        End If
                    End If
                Next
            Next
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reads rule rows by Field_Name. In "SetFont" mode, each listed field's label gets
    ''' lblOrder_No's font. In "SetValidate" mode, it returns False at the first listed control
    ''' whose Text is empty, in the table's row order. Any other mode string changes nothing and
    ''' returns True.
    ''' </summary>
    Public Function SetValidate_Control(ByVal podtValidate As DataTable, _
                                      ByVal pstrTypeCheck As String) As Boolean
        Try
            ' A Nothing table leaves through Exit Function before the function value is set, so
            ' the result is False, the Boolean default.
            If podtValidate Is Nothing Then Exit Function

            Dim intIndex As Integer, strFieldData As String

            For intIndex = 0 To podtValidate.Rows.Count - 1

                Select Case pstrTypeCheck
                    Case "SetFont"

                        Select Case podtValidate.Rows(intIndex)("Field_Name").ToString
                            Case "USE_QtyPck"
                                ' Copying lblOrder_No's font gives each listed field's label the
                                ' same look as the order-number label.
                                lblQtyPck.Font = lblOrder_No.Font
                            Case "Ref_No1"
                                lblRef_No1.Font = lblOrder_No.Font
                            Case "Ref_No2"
                                lblRef_No2.Font = lblOrder_No.Font
                            Case "Ref_No3"
                                lblRef_No3.Font = lblOrder_No.Font
                            Case "Ref_No4"
                                lblRef_No4.Font = lblOrder_No.Font
                            Case "Ref_No5"
                                lblRef_No5.Font = lblOrder_No.Font
                            Case "Str1"
                                lblStr1.Font = lblOrder_No.Font
                            Case "Str2"
                                lblStr2.Font = lblOrder_No.Font
                            Case "Str3"
                                lblStr3.Font = lblOrder_No.Font
                            Case "Str4"
                                lblStr4.Font = lblOrder_No.Font
                            Case "Str5"
                                lblStr5.Font = lblOrder_No.Font
                            Case "ASN_No"
                                lblASN_No.Font = lblOrder_No.Font
                            Case "Invoice_No"
                                lblInvoice_No.Font = lblOrder_No.Font
                            Case "Handling_Type"
                                lblType.Font = lblOrder_No.Font
                            Case "ApprovedBy_Name"
                                lblApprovede_By.Font = lblOrder_No.Font
                            Case "Checker_Name"
                                lblChecker_Name.Font = lblOrder_No.Font
                            Case "Supplier_Index"
                                lblSupplier_Index.Font = lblOrder_No.Font
                            Case "Department_Index"
                                lblDepartment.Font = lblOrder_No.Font
                            ' VB Select Case does not fall through, so these three empty cases do
                            ' nothing for their fields, and they do not reach the Consignee_Index
                            ' case below.
                            Case "ReceiveType"
                            Case "Control_PlanReceive"
                            Case "btnBarcode"
                            Case "Consignee_Index"
                                lbConsignee.Font = lblOrder_No.Font
                        End Select
                    Case "SetValidate"

                        ' For each field, the message adds the label's current text to a fixed
                        ' prefix, so renaming a label also changes the message.
                        strFieldData = podtValidate.Rows(intIndex)("Field_Name").ToString

                        Select Case strFieldData
                            Case "USE_QtyPck"
                                If txtQtyPck.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lblQtyPck.Text)
                                    Return False
                                End If
                            Case "Ref_No1"
                                If txtRef_No1.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lblRef_No1.Text)
                                    Return False
                                End If
                            Case "Ref_No2"
                                If txtRef_No2.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lblRef_No2.Text)
                                    ' The function value was never set, so Exit Function here
                                    ' returns False, just like the Return False of the other
                                    ' cases.
                                    Exit Function
                                End If
                            Case "Ref_No3"
                                If txtRef_No3.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lblRef_No3.Text)
                                    Return False
                                End If
                            Case "Ref_No4"
                                If txtRef_No4.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lblRef_No4.Text)
                                    Return False
                                End If
                            Case "Ref_No5"
                                If txtRef_No5.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lblRef_No5.Text)
                                    Return False
                                End If
                            Case "Str1"
                                If txtStr1.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lblStr1.Text)
                                    Return False
                                End If
                            Case "Str2"
                                If txtStr2.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lblStr2.Text)
                                    Return False
                                End If
                            Case "Str3"
                                If txtStr3.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lblStr3.Text)
                                    Return False
                                End If
                            Case "Str4"
                                If txtStr4.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lblStr4.Text)
                                    Return False
                                End If
                            Case "Str5"
                                If txtStr5.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lblStr5.Text)
                                    Return False
                                End If
                            Case "ASN_No"
                                If txtASN_No.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lblASN_No.Text)
                                    Return False
                                End If
                            Case "Invoice_No"
                                If txtInvoice_No.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lblInvoice_No.Text)
                                    Return False
                                End If
                            Case "Handling_Type"
                                ' Handling_Type is checked through the combo's Text, so a typed
                                ' value counts as filled even if no item is selected.
                                If cboType.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lblType.Text)
                                    Return False
                                End If
                            Case "ApprovedBy_Name"
                                If txtApprovede_By.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lblApprovede_By.Text)
                                    Return False
                                End If
                            Case "Checker_Name"
                                If txtChecker_Name.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lblChecker_Name.Text)
                                    Return False
                                End If
                            Case "Supplier_Index"
                                ' Supplier_Index is checked on the text box's Text, not its Tag,
                                ' so a Tag set by the ASN pick alone does not satisfy this rule.
                                If txtSupplier_Id.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lblSupplier_Index.Text)
                                    Return False
                                End If
                            Case "Department_Index"
                                If txtDepartment_Id.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lblDepartment.Text)
                                    Return False
                                End If
                            Case "ReceiveType"
                            Case "Control_PlanReceive"
                            Case "btnBarcode"
                            Case "Consignee_Index"
                                If txtConsignee_ID.Text = "" Then
                                    W_MSG_Information("กรุณาป้อน " & lbConsignee.Text)
                                    Return False
                                End If
                        End Select
                End Select
            Next

            ' Reached when no listed control is empty, and always in "SetFont" mode.
            Return True

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Switches the preview between a stretched fixed view and a full-size view with scrolling.
    ''' Other size modes are left unchanged.
    ''' </summary>
    Private Sub btn_swap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' The box is reset to 627 by 264 first, so StretchImage fits the image to that area;
            ' under AutoSize the box then resizes to the image, and Panel1 scrolls over it.
            Me.imgPreview.Size = New Size(627, 264)

            If Me.imgPreview.SizeMode = PictureBoxSizeMode.AutoSize Then
                Me.Panel1.AutoScroll = False
                Me.imgPreview.SizeMode = PictureBoxSizeMode.StretchImage
            ElseIf Me.imgPreview.SizeMode = PictureBoxSizeMode.StretchImage Then
                Me.Panel1.AutoScroll = True
                Me.imgPreview.SizeMode = PictureBoxSizeMode.AutoSize
            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Sub grdOrderItem_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub
#End Region

End Class
