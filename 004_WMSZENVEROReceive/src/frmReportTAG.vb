' Collects optional filters for a tag report, turns the checked ones into an SQL condition string,
' and passes it to frmTAG_Report. On load the form sets the culture, switches its captions to Thai
' and disables every filter input through SetControl. Each filter group (tag range, date range,
' order range, customer, lot range, product name, SKU) stays disabled until its checkbox is
' clicked, and unchecking disables it again and clears its text boxes. Lookup buttons open modal
' popups and copy the chosen value into the matching text box. Every clause begins with AND, so
' the resulting string continues an existing condition rather than forming a full WHERE clause.
Imports WMS_SM_Formula

Public Class frmReportTAG
    ''' <summary>
    ''' Holds the Tag number (1 to 7) of the filter checkbox last clicked. It is set in both
    ''' branches of Item_CheckedChanged, except when the tag checkbox is unchecked, which leaves it
    ''' unchanged.
    ''' </summary>
    Private _Item_Status As Integer
    Public Property Item_Status() As Integer
        Get
            Return _Item_Status
        End Get
        Set(ByVal value As Integer)
            _Item_Status = value
        End Set
    End Property
    ''' <summary>
    ''' Rebuilt from an empty string on every print click, so conditions from an earlier print never
    ''' carry over.
    ''' </summary>
    Private _strWhere As String
    Public Property StrWhere() As String
        Get
            Return _strWhere
        End Get
        Set(ByVal value As String)
            _strWhere = value
        End Set
    End Property
    ''' <summary>
    ''' Set only by the customer popup, and used by the print filter instead of the visible customer
    ''' name. Unchecking the customer box clears txtCustomer but keeps this value.
    ''' </summary>
    Private _Customer_Index As String
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Last value picked in either tag popup, so it reflects whichever of the start or end buttons
    ''' was used most recently.
    ''' </summary>
    Private _TAG_Index As String
    Public Property TAG_Index() As String
        Get
            Return _TAG_Index
        End Get
        Set(ByVal value As String)
            _TAG_Index = value
        End Set
    End Property

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub

    Private Sub btnTag_Popup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTag_Popup.Click
        Dim frm_Tag_Popup As New frmTAG_Popup
        Try
            frm_Tag_Popup.ShowDialog()
            ' An empty TagIndex means the popup closed without a choice, so the text box keeps its
            ' current value.
            If frm_Tag_Popup.TagIndex <> "" Then
                TAG_Index = frm_Tag_Popup.TagIndex.ToString.Trim
                txtTAG_Index_to.Text = TAG_Index

            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as the start-tag lookup, but the result goes into the end box of the tag range.
    ''' </summary>
    Private Sub btnTag_Popup_End_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTag_Popup_End.Click
        Dim frm_Tag_Popup As New frmTAG_Popup
        Try
            frm_Tag_Popup.ShowDialog()
            If frm_Tag_Popup.TagIndex <> "" Then
                TAG_Index = frm_Tag_Popup.TagIndex.ToString.Trim
                txtTAG_Index_end.Text = TAG_Index
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves all seven filter checkboxes and branches on the checkbox's Tag string.
    ''' For example, clicking chbOrderNO (Tag "3") while it is checked enables both order boxes and
    ''' both order buttons and sets Item_Status to 3. A checkbox whose Tag matches no case changes
    ''' nothing.
    ''' </summary>
    Private Sub Item_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbTAG.Click, chbSkuID.Click, chbProductName.Click, chbOrderNO.Click, chbLotNO.Click, chbDate.Click, chbCus.Click
        Dim chk As New CheckBox
        chk = sender
        Dim strText As String = chk.Text.ToString
        Select Case chk.Tag
            Case "1"
                If chbTAG.Checked Then
                    txtTAG_Index_to.Enabled = True
                    txtTAG_Index_end.Enabled = True
                    btnTag_Popup.Enabled = True
                    btnTag_Popup_End.Enabled = True
                    Item_Status = 1

                Else
                    txtTAG_Index_to.Enabled = False
                    txtTAG_Index_end.Enabled = False
                    btnTag_Popup.Enabled = False
                    btnTag_Popup_End.Enabled = False
                    txtTAG_Index_to.Text = ""
                    txtTAG_Index_end.Text = ""
                End If
            Case "2"
                ' The date pickers are only enabled or disabled, never cleared, because a
                ' DateTimePicker always holds a value.
                If chbDate.Checked Then
                    dtpDate.Enabled = True
                    dateEnd.Enabled = True
                    Item_Status = 2

                Else
                    dtpDate.Enabled = False
                    dateEnd.Enabled = False
                    Item_Status = 2

                End If
            Case "3"
                If chbOrderNO.Checked Then
                    btnOrderNo.Enabled = True
                    btnOrderNoEnd.Enabled = True
                    txtOrder_NO.Enabled = True
                    txtOrder_NO_End.Enabled = True
                    Item_Status = 3

                Else
                    btnOrderNo.Enabled = False
                    btnOrderNoEnd.Enabled = False
                    txtOrder_NO.Enabled = False
                    txtOrder_NO_End.Enabled = False
                    txtOrder_NO.Text = ""
                    txtOrder_NO_End.Text = ""
                    Item_Status = 3

                End If
            Case "4"
                If chbCus.Checked Then
                    btnCustomer.Enabled = True
                    txtCustomer.Enabled = True
                    Item_Status = 4

                Else
                    btnCustomer.Enabled = False
                    txtCustomer.Enabled = False
                    txtCustomer.Text = ""
                    Item_Status = 4

                End If


            Case "5"
                If chbLotNO.Checked Then
                    txtLot_NO.Enabled = True
                    txtLot_NO_End.Enabled = True
                    Item_Status = 5

                Else
                    txtLot_NO.Text = ""
                    txtLot_NO_End.Text = ""
                    txtLot_NO.Enabled = False
                    txtLot_NO_End.Enabled = False
                    Item_Status = 5

                End If
            Case "6"
                If chbProductName.Checked Then
                    txtProduct.Enabled = True
                    btnProduct.Enabled = True
                    Item_Status = 6

                Else
                    txtProduct.Text = ""
                    txtProduct.Enabled = False
                    btnProduct.Enabled = False
                    Item_Status = 6

                End If
            Case "7"
                If chbSkuID.Checked Then
                    btnSku.Enabled = True
                    txtSku.Enabled = True
                    Item_Status = 7

                Else
                    btnSku.Enabled = False
                    txtSku.Enabled = False
                    txtSku.Text = ""
                    Item_Status = 7

                End If
        End Select

    End Sub
    ''' <summary>
    ''' Puts every filter input into the disabled state. Load calls it so that no input is usable
    ''' until its checkbox is clicked.
    ''' </summary>
    Public Sub SetControl()
        txtTAG_Index_to.Enabled = False
        txtTAG_Index_end.Enabled = False
        btnTag_Popup.Enabled = False
        btnTag_Popup_End.Enabled = False
        dtpDate.Enabled = False
        dateEnd.Enabled = False
        btnOrderNo.Enabled = False
        btnOrderNoEnd.Enabled = False
        txtOrder_NO.Enabled = False
        txtOrder_NO_End.Enabled = False
        btnCustomer.Enabled = False
        txtCustomer.Enabled = False
        txtLot_NO.Enabled = False
        txtLot_NO_End.Enabled = False
        txtProduct.Enabled = False
        btnProduct.Enabled = False
        btnSku.Enabled = False
        txtSku.Enabled = False
    End Sub

    Private Sub frmReportTAG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Fixes the culture, so the "/" in the "yyyy/MM/dd" formats used by the date filter
            ' comes out as a slash whatever the machine's regional settings are.
            Application.CurrentCulture = New System.Globalization.CultureInfo("en-GB")
            ' Replaces the form's control captions with their Thai text before the controls are
            ' disabled.
            Dim c As New WMS_SM_Formula.W_Language(WMS_SM_Formula.W_Language.enmLanguage.Thai)
            c.SwitchLanguage(Me)
            SetControl()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub
    Private Sub btnPrintTAG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintTAG.Click
        Dim frmTagReport As New frmTAG_Report
        Try
            ' Only checked filters add a clause, so with nothing checked the report receives an
            ' empty string.
            StrWhere = ""
            If chbTAG.Checked Then
                ' Doubling single quotes keeps typed text inside the SQL literal, so O'Neil
                ' becomes 'O''Neil'. BETWEEN includes both ends and compares the values as text.
                StrWhere = StrWhere & " and tag_no BETWEEN '" & txtTAG_Index_to.Text.Replace("'", "''").Trim & "' AND '" & txtTAG_Index_end.Text.Replace("'", "''").Trim & "'"
            End If
            If chbDate.Checked = True Then
                ' The start is pinned to 00:00:00 and the end to 23:59:59, so orders at any time
                ' on the end day still fall in the range.
                StrWhere = StrWhere & " AND Order_Date BETWEEN '" & dtpDate.Value.ToString("yyyy/MM/dd 00:00:00 ") & "' AND '" & dateEnd.Value.ToString("yyyy/MM/dd 23:59:59") & "'"
            End If
            If chbOrderNO.Checked Then
                StrWhere = StrWhere & " and Order_NO BETWEEN '" & txtOrder_NO.Text.Replace("'", "''").Trim & "' AND '" & txtOrder_NO_End.Text.Replace("'", "''").Trim & "'"
            End If
            If chbCus.Checked Then
                ' Concatenating with "" turns a Nothing Customer_Index into an empty string, so
                ' Replace does not throw when no customer was picked.
                StrWhere = StrWhere & " AND Customer_Index = '" & ("" & Customer_Index).Replace("'", "''").Trim & "'"
            End If
            If chbLotNO.Checked Then
                StrWhere = StrWhere & " and PLOT BETWEEN '" & txtLot_NO.Text.Replace("'", "''").Trim & "' AND '" & txtLot_NO_End.Text.Replace("'", "''").Trim & "'"
            End If

            If chbProductName.Checked Then
                ' The trailing % makes this a prefix match, so typing ABC matches any str1
                ' beginning with ABC.
                StrWhere = StrWhere & " AND str1 LIKE '" & txtProduct.Text.Replace("'", "''").Trim & "%'"
            End If
            If chbSkuID.Checked = True Then
                ' Prefix match on SKU_ID, built the same way as the product-name clause.
                StrWhere = StrWhere & " AND SKU_ID LIKE '" & txtSku.Text.Replace("'", "''").Trim & "%'"
            End If
            StrWhere = StrWhere & ""
            ' The finished string is handed to the report form, which is shown modally.
            frmTagReport.StringWhere = StrWhere
            frmTagReport.ShowDialog()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub

    Private Sub btnOrderNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrderNo.Click
        Dim frm_Order_Popup As New frmOrder_PopUP
        Try
            frm_Order_Popup.ShowDialog()
            ' The popup's Order_Index decides whether a choice was made, but the box receives
            ' Order_Number, because the print filter compares Order_NO.
            If frm_Order_Popup.Order_Index <> "" Then
                txtOrder_NO.Text = frm_Order_Popup.Order_Number.ToString.Trim
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub

    Private Sub btnOrderNoEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrderNoEnd.Click
        Dim frm_Order_Popup As New frmOrder_PopUP
        Try
            frm_Order_Popup.ShowDialog()
            If frm_Order_Popup.Order_Index <> "" Then
                ' Fills the end of the order range, using the same rule as the start button.
                txtOrder_NO_End.Text = frm_Order_Popup.Order_Number.ToString.Trim
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub

    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer.Click
        Dim frmCutomer As New WMS_STD_Master.frmCustmer_Popup()
        Try
            frmCutomer.ShowDialog()
            ' The name is shown to the user, while the index is kept for the print filter, which
            ' matches on Customer_Index.
            If frmCutomer.customerName <> "" Then
                txtCustomer.Text = frmCutomer.customerName.ToString.Trim
                Customer_Index = frmCutomer.Customer_Index.ToString.Trim
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the tag popup and writes the pick into the start tag box, the same steps as
    ''' btnTag_Popup_Click.
    ''' </summary>
    Private Sub btnLot_NO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm_Tag_Popup As New frmTAG_Popup
        Try
            frm_Tag_Popup.ShowDialog()
            If frm_Tag_Popup.TagIndex <> "" Then
                TAG_Index = frm_Tag_Popup.TagIndex.ToString.Trim
                txtTAG_Index_to.Text = TAG_Index
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as the handler above, also writing into the start tag box.
    ''' </summary>
    Private Sub btnLot_NO_End_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm_Tag_Popup As New frmTAG_Popup
        Try
            frm_Tag_Popup.ShowDialog()
            If frm_Tag_Popup.TagIndex <> "" Then
                TAG_Index = frm_Tag_Popup.TagIndex.ToString.Trim
                txtTAG_Index_to.Text = TAG_Index
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub
    Private Sub btnProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProduct.Click
        ' The product popup returns only an SKU index, so the SKU record is loaded by index to
        ' read its str1 column, which the print filter matches with LIKE.
        Dim objSKU As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.ByIndex)
        Dim dtb As New DataTable
        Dim frm_order_popup As New frmOrderTag_Popup
        Try
            frm_order_popup.ShowDialog()
            If frm_order_popup.Sku_Index <> "" Then
                objSKU.SearchData_ByIndex(frm_order_popup.Sku_Index)
                dtb = objSKU.GetDataTable
                ' Takes the first row of the lookup. If the lookup returns no rows, this throws,
                ' and the Catch shows the error.
                txtProduct.Text = dtb.Rows(0)("str1").ToString
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub
    Private Sub btnSku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSku.Click
        Dim frm_order_popup As New frmOrderTag_Popup
        Try
            frm_order_popup.ShowDialog()
            If frm_order_popup.Sku_Index <> "" Then
                ' Uses the same popup as the product lookup, but copies Sku_ID directly, because
                ' the SKU filter matches on that column.
                txtSku.Text = frm_order_popup.Sku_ID.ToString.Trim
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub
End Class
