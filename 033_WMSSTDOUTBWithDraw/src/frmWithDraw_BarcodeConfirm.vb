' Lets a user confirm a withdrawal by scanning barcodes against its item list before the data
' layer commits it. Load fills the grid from the data layer for the set withdraw index. Each Enter
' in the barcode box adds the entered quantity to the checked quantity of every matching row and
' stamps it with a rising scan order. The grid's DataTable is the shared state: both the scan
' handler and Confirm read it. Confirm runs only once checked and required quantities match in
' total.
Imports WMS_STD_Master
Imports WMS_STD_Formula.Message_Class
Imports WMS_STD_OUTB_WithDraw_Datalayer
Imports WMS_STD_Formula


Public Class frmWithDraw_BarcodeConfirm

    Private _dataTable As New DataTable
    Private _WithDraw_Index As String = ""
    ''' <summary>
    ''' Running scan counter written into each matched row's Row column, so a higher value means a
    ''' more recent scan.
    ''' </summary>
    Private intCurrent_Row As Integer = 0
    Private _WithDraw_No As String = ""

#Region " Property "
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Must be set before the form is shown, since Load passes it to the data layer to fetch the
    ''' items.
    ''' </summary>
    Public Property WithDraw_Index() As String
        Get
            Return _WithDraw_Index
        End Get
        Set(ByVal value As String)
            _WithDraw_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Only displayed in the header text box; the lookups use WithDraw_Index instead.
    ''' </summary>
    Public Property WithDraw_No() As String
        Get
            Return _WithDraw_No
        End Get
        Set(ByVal value As String)
            _WithDraw_No = value
        End Set
    End Property

#End Region

    Private Sub frmWithDraw_Plan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim LW_Text As New W_Language
            LW_Text.SW_Language_Column(Me, grdWithDrawItem_Barcode, enuOption.BackOffice)
            LW_Text.SwitchLanguage(Me, enuOption.BackOffice)

            ' Keeps only the designer columns, so names such as col_chkTotal_Qty used when
            ' highlighting stay valid.
            grdWithDrawItem_Barcode.AutoGenerateColumns = False
            txtWithDraw_no.Text = _WithDraw_No
            getWithDrawItem()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub getWithDrawItem()
        Try
            ' The same object first loads the barcode rows and then hands over its table, so the
            ' two calls must stay in this order.
            Dim dbWithdraw As New WithdrawTransaction(WithdrawTransaction.enuOperation_Type.chkBarCode_WithDraw)

            dbWithdraw.chkWithDraw_Barcode(_WithDraw_Index)

            grdWithDrawItem_Barcode.DataSource = dbWithdraw.GetDataTable
        Catch ex As Exception
            ' Rethrown to the caller, such as Load, which shows the message.
            Throw ex
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub GetRowSelected()
        Try
            If grdWithDrawItem_Barcode.DataSource IsNot Nothing Then
                Dim dt As New DataTable
                dt = DirectCast(grdWithDrawItem_Barcode.DataSource, DataTable)

                ' Rows with Total_Qty of zero are left out of both sums; equal sums mean
                ' everything is already scanned, so the scan is refused before any lookup.
                Dim TotalQty As Double = dt.Compute("SUM(Total_Qty)", "Total_Qty <> 0")
                Dim CurrentTotalQty As Double = dt.Compute("SUM(chkTotal_Qty)", "Total_Qty <> 0")
                If TotalQty = CurrentTotalQty Then
                    txtBarcode_No.Text = ""
                    W_Language.W_MSG_Information_ByIndex("300048")
                    Return
                End If

                Dim objResult As DataRow()
                ' Single quotes are doubled so a quote in the scanned text cannot break the filter
                ' expression.
                objResult = dt.Select("Barcode1='" & txtBarcode_No.Text.Replace("'", "''") & "'")
                If objResult.Length = 0 Then
                    W_Language.W_MSG_Information_ByIndex("300040")
                    txtBarcode_No.Text = ""
                    Return
                End If

                ' Every row with this barcode gets the quantity. All rows are checked first, and the
                ' scan is refused without changes if any row is full or would overflow.
                For Each dr As DataRow In objResult
                    If Val(dr("chkTotal_Qty").ToString) = Val(dr("Total_Qty").ToString) Then
                        txtBarcode_No.Text = ""
                        W_Language.W_MSG_Information_ByIndex("300047")
                        Return
                    End If

                    ' Example: required 10, already checked 8, quantity 3 gives 11 > 10, so the
                    ' scan is refused.
                    If Val(dr("chkTotal_Qty").ToString) + Val(txtQty.Text) > Val(dr("Total_Qty").ToString) Then
                        W_Language.W_MSG_Information_ByIndex("300042")
                        txtBarcode_No.Text = ""
                        Return
                    End If

                Next

                For Each dr As DataRow In objResult
                    ' Val turns an empty quantity box into 0, so the row gains nothing but still
                    ' gets a new scan order.
                    dr("chkTotal_Qty") += Val(txtQty.Text)

                    intCurrent_Row += 1
                    dr("Row") = intCurrent_Row

                Next

                ' Checked again after adding, so the completion message appears on the scan that
                ' fills the last row.
                TotalQty = dt.Compute("SUM(Total_Qty)", "Total_Qty <> 0")
                CurrentTotalQty = dt.Compute("SUM(chkTotal_Qty)", "Total_Qty <> 0")
                If TotalQty = CurrentTotalQty Then
                    txtBarcode_No.Text = ""
                    W_Language.W_MSG_Information_ByIndex("300048")
                    Return
                End If
                ' Sorting by Row descending puts the rows from the latest scan first, so row 0 is
                ' the one just updated and gets the highlight.
                dt.DefaultView.Sort = "Row DESC"
                Me.grdWithDrawItem_Barcode.Rows(0).Cells("col_chkTotal_Qty").Style.BackColor = Color.OrangeRed
                Me.grdWithDrawItem_Barcode.ClearSelection()
                Me.grdWithDrawItem_Barcode.Rows(0).Cells("col_chkTotal_Qty").Selected = False

                txtBarcode_No.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub txtQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress
        Try
            ' The helper's result becomes Handled, so a True return suppresses the keystroke.
            e.Handled = CurrencyTextBox.CurrencyOnly(txtQty, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtBarcode_No_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBarcode_No.KeyDown
        Try
            ' Only Enter triggers the match, so a scanner that ends each code with Enter applies
            ' one scan per read.
            If e.KeyCode = Keys.Enter Then
                GetRowSelected()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        Try


            If grdWithDrawItem_Barcode.RowCount <= 0 Then
                Exit Sub
            End If

            Dim dt As New DataTable
            dt = DirectCast(grdWithDrawItem_Barcode.DataSource, DataTable)

            Dim TotalQty As Double = dt.Compute("SUM(Total_Qty)", "Total_Qty <> 0")
            Dim CurrentTotalQty As Double = dt.Compute("SUM(chkTotal_Qty)", "Total_Qty <> 0")
            ' Blocks confirmation until every required quantity has been scanned in total.
            If Not TotalQty = CurrentTotalQty Then
                W_Language.W_MSG_Information_ByIndex("300049")
                Exit Sub
            End If

            If MessageBox.Show(W_Language.GetMessage_Data(100043), W_Language.GetMessage_Data(100044), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Dim dbPlan As New WithdrawTransaction(WithdrawTransaction.enuOperation_Type.chkBarCode_WithDraw)

            ' On success the button is disabled so the same withdrawal is not confirmed twice from
            ' this form.
            If dbPlan.Withdraw_Confirm(_WithDraw_Index) Then
                W_Language.W_MSG_Information_ByIndex(1)
                btnConfirm.Enabled = False
            Else
                W_Language.W_MSG_Information_ByIndex(2)
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        Finally
        End Try
    End Sub

    Private Sub grdWithDrawItem_Barcode_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grdWithDrawItem_Barcode.CellClick
        Try
            If e.RowIndex <= -1 Then Exit Sub
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


End Class
