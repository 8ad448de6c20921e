' Lets the user search borrow transactions for one customer and pick a record, which the caller
' then reads back through the public properties. On load, every filter input is disabled. Each
' checkbox's CheckedChanged handler turns its own inputs on or off, and the lookup buttons open
' modal popups that store the chosen index in a text box Tag. Search turns the checked filters
' into a WHERE fragment for BorrowTransaction.GetDataBorrow and binds the returned table to the
' grid. Select or a double-click runs Submit, which copies the current row into the backing
' fields, and then closes the form. Set Customer_Index before showing the form, because every
' search and the SKU lookup use it.
Imports WMS_STD_TMM_BorrowReturn_Datalayer
Imports WMS_STD_Master
Public Class frmBorrow_Popup

    Private _sku_Index As String = ""
    Public Property Sku_Index() As String
        Get
            Return _sku_Index
        End Get
        Set(ByVal value As String)
            _sku_Index = value
        End Set
    End Property

    Private _sku_ID As String = ""
    Public Property Sku_ID() As String
        Get
            Return _sku_ID
        End Get
        Set(ByVal value As String)
            _sku_ID = value
        End Set
    End Property

    Private _sku_Des As String = ""
    Public Property Sku_Des() As String
        Get
            Return _sku_Des
        End Get
        Set(ByVal value As String)
            _sku_Des = value
        End Set
    End Property

    ''' <summary>
    ''' This backing field and the ones below it (except Customer_Index) are filled by Submit from
    ''' the selected grid row; until then the String fields hold Nothing.
    ''' </summary>
    Private _BorrowLocation_Index As String
    Public Property BorrowLocation_Index() As String
        Get
            Return _BorrowLocation_Index
        End Get
        Set(ByVal value As String)
            _BorrowLocation_Index = value
        End Set
    End Property


    ''' <summary>
    ''' Supplied by the caller rather than by Submit; it scopes every search and is passed to the
    ''' product lookup.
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
    ''' Submit stores 0 when the cell is DBNull, so a caller cannot tell a null remaining quantity
    ''' from a real zero.
    ''' </summary>
    Private _Remain_Qty As Double
    Public Property Remain_Qty() As Double
        Get
            Return _Remain_Qty
        End Get
        Set(ByVal value As Double)
            _Remain_Qty = value
        End Set
    End Property

    Private _Borrow_Index As String
    Public Property Borrow_Index() As String
        Get
            Return _Borrow_Index
        End Get
        Set(ByVal value As String)
            _Borrow_Index = value
        End Set
    End Property

    Private _Borrow_No As String
    Public Property Borrow_No() As String
        Get
            Return _Borrow_No
        End Get
        Set(ByVal value As String)
            _Borrow_No = value
        End Set
    End Property

    ''' <summary>
    ''' Being a value type, this holds the Date default until Submit copies a row.
    ''' </summary>
    Private _Borrow_Date As Date
    Public Property Borrow_Date() As Date
        Get
            Return _Borrow_Date
        End Get
        Set(ByVal value As Date)
            _Borrow_Date = value
        End Set
    End Property

    Private _Comment As String
    Public Property Comment() As String
        Get
            Return _Comment
        End Get
        Set(ByVal value As String)
            _Comment = value
        End Set
    End Property


    Private _Borrow_Name As String
    Public Property Borrow_Name() As String
        Get
            Return _Borrow_Name
        End Get
        Set(ByVal value As String)
            _Borrow_Name = value
        End Set
    End Property

    Private _Department_name As String
    Public Property Department_name() As String
        Get
            Return _Department_name
        End Get
        Set(ByVal value As String)
            _Department_name = value
        End Set
    End Property

    Private _Department_Index As String
    Public Property Department_Index() As String
        Get
            Return _Department_Index
        End Get
        Set(ByVal value As String)
            _Department_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Turning off AutoGenerateColumns keeps only the designer columns, which Submit reads by names
    ''' such as col_Borrow_Index. Every input starts disabled to match its unchecked checkbox.
    ''' </summary>
    Private Sub frmBorrow_Popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            grdBorrowList.AutoGenerateColumns = False

            btnSeachSKU.Enabled = False
            txtSKU_ID.Enabled = False

            txtEmployeeName.Enabled = False
            btnSeachEmployee.Enabled = False

            ' Only the button is disabled; the department is set solely through the lookup, so its
            ' text boxes are never toggled.
            btnSeachDepartment.Enabled = False

            cboStartDate.Enabled = False
            cboEndDate.Enabled = False
            txtComment.Enabled = False

            txtBorrow_No.Enabled = False


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the popup is dismissed, so Department_index is read after the user's
    ''' choice. An empty index clears the Tag and both text boxes.
    ''' </summary>
    Private Sub btnSeachDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachDepartment.Click
        Dim f As New frmDepartment_Popup
        f.ShowDialog()

        Dim index As String = ""
        index = f.Department_index

        If index <> "" Then
            txtDepartment_Id.Tag = index
            ' getDepartment reloads the department by the index just put in the Tag and fills its
            ' ID and name.
            getDepartment()
        Else
            txtDepartment_Id.Tag = ""
            txtDepartment_Id.Text = ""
            txtDepartment_Name.Text = ""
        End If

        f.Close()

    End Sub
    ''' <summary>
    ''' Looks up the department whose index is in txtDepartment_Id.Tag and copies index, ID and
    ''' description from the first returned row. If no row comes back, all three are cleared, so the
    ''' Tag never keeps an index whose name is not shown. Exceptions are rethrown to the click
    ''' handler.
    ''' </summary>
    Private Sub getDepartment()
        Dim poPOP_Department As New WMS_STD_Master_Datalayer.ms_Department(WMS_STD_Master_Datalayer.ms_Department.enuOperation_Type.DataGridView)
        Dim podtDepartment As New DataTable
        Try

            poPOP_Department.getPopup_Department("Department_Index", txtDepartment_Id.Tag.ToString)
            podtDepartment = poPOP_Department.DataTable
            If podtDepartment.Rows.Count > 0 Then
                txtDepartment_Id.Tag = podtDepartment.Rows(0)("Department_Index").ToString
                txtDepartment_Id.Text = podtDepartment.Rows(0)("Department_Id").ToString
                txtDepartment_Name.Text = podtDepartment.Rows(0)("Description").ToString
            Else
                txtDepartment_Id.Tag = ""
                txtDepartment_Id.Text = ""
                txtDepartment_Name.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            poPOP_Department = Nothing
            podtDepartment = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the SKU and department lookups, the result is copied without checking for an empty
    ''' index. The search reads only the Text, not the Tag.
    ''' </summary>
    Private Sub btnSeachEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachEmployee.Click
        Try
            Dim f As New frmEmployee_Popup
            f.ShowDialog()
            txtEmployeeName.Tag = f.Employee_Index
            txtEmployeeName.Text = f.Employee_name
            f.Close()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' GetDataBorrow rethrows, so any failure there ends up as an information message here.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            GetDataBorrow()


        Catch ex As Exception
            W_Language.W_MSG_Information(ex.Message.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Builds the filter as a string of clauses that each start with " AND ", so the fragment only
    ''' works when appended after an existing condition. The customer clause is always present; each
    ''' other clause is added only while its checkbox is checked, regardless of what the disabled
    ''' inputs still hold.
    ''' </summary>
    Private Sub GetDataBorrow()
        Dim strWhere As String = ""
        Dim strwhere_01 As String = ""
        Dim poBorrow_Return As New BorrowTransaction
        Dim podtBorrow As DataTable

        Dim pc_Format_CsEndDate_Out As String
        Dim pc_Format_CsBeginDate_Out As String

        Dim poCsEndDate_Out As Date

        Try

            strWhere = strWhere & " AND tb_Borrow.Customer_Index = '" & EscapeLiteral(Customer_Index) & "'"

            If chktSKU.Checked = True Then
                ' The Tag is only set by the SKU lookup. If the box is checked with no lookup
                ' done, EscapeLiteral turns the Nothing Tag into an empty string, and the clause
                ' matches Sku_Index = ''.
                strWhere = strWhere & " AND tb_BorrowLocation.Sku_Index = '" & EscapeLiteral(txtSKU_ID.Tag) & "'"
            End If
            If chkBorrowName.Checked = True Then
                ' Prefix match on the typed name: typing "Som" yields Like 'Som%'. Doubling quotes
                ' keeps a name containing an apostrophe inside the literal.
                strWhere = strWhere & " AND tb_Borrow.Borrow_Name Like '" & txtEmployeeName.Text.Replace("'", "''") & "%'"
            End If
            If chkDepartment.Checked = True Then
                strWhere = strWhere & " AND tb_Borrow.Department_Index = '" & EscapeLiteral(txtDepartment_Id.Tag) & "'"
            End If
            ' Both bounds are formatted month-first even when the date filter is off; they are
            ' used only inside the ChkBorrowDate branch.
            pc_Format_CsBeginDate_Out = Format(cboStartDate.Value, "MM/dd/yyyy").ToString
            poCsEndDate_Out = cboEndDate.Value

            ' The upper bound is the day after the chosen end date, used with a strict less-than,
            ' so the whole end day is included. Choosing the 5th gives "< the 6th", and a borrow
            ' at 17:30 on the 5th still matches. The format drops any time part of the picker
            ' value.
            pc_Format_CsEndDate_Out = Format(poCsEndDate_Out.AddDays(1), "MM/dd/yyyy").ToString

            If ChkBorrowDate.Checked = True Then

                strWhere = strWhere & " AND ((tb_Borrow.Borrow_Date >= '" & pc_Format_CsBeginDate_Out & "')" & _
                                     " AND (tb_Borrow.Borrow_Date < '" & pc_Format_CsEndDate_Out & "'))"

            End If


            If chkBorrowNO.Checked = True Then
                ' Borrow number and comment, below, are exact matches, unlike the name's prefix
                ' match.
                strWhere = strWhere & " AND tb_Borrow.Borrow_No = '" & txtBorrow_No.Text.Replace("'", "''") & "'"
            End If

            If chkComment.Checked = True Then
                strWhere = strWhere & " AND tb_Borrow.Comment = '" & txtComment.Text.Replace("'", "''") & "'"
            End If

            strwhere_01 = strWhere

            poBorrow_Return.GetDataBorrow(strwhere_01)
            podtBorrow = poBorrow_Return.GetDataTable
            ' The table is bound even when empty, so results from an earlier search are cleared
            ' from the grid.
            grdBorrowList.DataSource = podtBorrow

            If podtBorrow.Rows.Count = 0 Then

                ' Tells the user the search found no rows.
                W_Language.W_MSG_Information("ไม่พบรายการค้างส่ง กรุณาป้อนข้อมูลใหม่อีกครั้ง")
            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value stays inside a quoted SQL literal, so ab'c becomes
    ''' ab''c. Convert.ToString maps Nothing to an empty string, which covers Tags that were never
    ''' set.
    ''' </summary>
    Private Function EscapeLiteral(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Try
            ' Close is reached only when Submit completes without throwing.
            Call Submit()

            ' Errors here are shown in a message, whereas a failure in the double-click path
            ' propagates.
            Me.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Closes right after Submit; on an empty grid Submit assigns nothing, and the caller sees the
    ''' properties' previous values.
    ''' </summary>
    Private Sub grdBorrowList_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdBorrowList.CellDoubleClick
        Call Submit()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Copies the grid's current row into the backing fields. Text columns that may be DBNull
    ''' become "" and Remain_Qty becomes 0. Borrow_Index, Borrow_No and Borrow_Date are copied
    ''' without a null check and rely on implicit conversion from the cell's Object value.
    ''' </summary>
    Private Sub Submit()
        Try


            ' With no rows, nothing is assigned, yet both callers still close the form.
            If grdBorrowList.Rows.Count > 0 Then

                _Borrow_Index = grdBorrowList.Rows(grdBorrowList.CurrentRow.Index).Cells("col_Borrow_Index").Value
                _Borrow_No = grdBorrowList.Rows(grdBorrowList.CurrentRow.Index).Cells("col_Borrow_No").Value
                _Borrow_Date = grdBorrowList.Rows(grdBorrowList.CurrentRow.Index).Cells("col_Borrow_Date").Value

                If IsDBNull(grdBorrowList.Rows(grdBorrowList.CurrentRow.Index).Cells("col_Comment").Value) = True Then
                    _Comment = ""
                Else
                    _Comment = grdBorrowList.Rows(grdBorrowList.CurrentRow.Index).Cells("col_Comment").Value
                End If

                If IsDBNull(grdBorrowList.Rows(grdBorrowList.CurrentRow.Index).Cells("col_Department_name").Value) = True Then
                    _Department_name = ""
                Else
                    _Department_name = grdBorrowList.Rows(grdBorrowList.CurrentRow.Index).Cells("col_Department_name").Value
                End If

                If IsDBNull(grdBorrowList.Rows(grdBorrowList.CurrentRow.Index).Cells("col_BorrowLocation_Index").Value) = True Then
                    _BorrowLocation_Index = ""
                Else
                    _BorrowLocation_Index = grdBorrowList.Rows(grdBorrowList.CurrentRow.Index).Cells("col_BorrowLocation_Index").Value
                End If

                If IsDBNull(grdBorrowList.Rows(grdBorrowList.CurrentRow.Index).Cells("Col_Remain_Qty").Value) = True Then
                    _Remain_Qty = 0
                Else
                    _Remain_Qty = grdBorrowList.Rows(grdBorrowList.CurrentRow.Index).Cells("Col_Remain_Qty").Value
                End If


                If IsDBNull(grdBorrowList.Rows(grdBorrowList.CurrentRow.Index).Cells("col_Borrow_Name").Value) = True Then
                    _Borrow_Name = ""
                Else
                    _Borrow_Name = grdBorrowList.Rows(grdBorrowList.CurrentRow.Index).Cells("col_Borrow_Name").Value
                End If

                If IsDBNull(grdBorrowList.Rows(grdBorrowList.CurrentRow.Index).Cells("col_Department_Index").Value) = True Then
                    _Department_Index = ""
                Else
                    _Department_Index = grdBorrowList.Rows(grdBorrowList.CurrentRow.Index).Cells("col_Department_Index").Value
                End If

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The product popup is created with Customer_Index, tying the SKU lookup to the same customer
    ''' as the search. An empty Sku_Index from the popup clears the SKU fields.
    ''' </summary>
    Private Sub btnSeachSKU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachSKU.Click
        Dim f As New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.DataGridView, Customer_Index)
        f.ShowDialog()
        If f.Sku_Index <> "" Then
            txtSKU_ID.Tag = f.Sku_Index
            txtSKU_ID.Text = f.Sku_ID
            txtSKU_Name.Text = f.Sku_Des_th
        Else
            txtSKU_ID.Tag = ""
            txtSKU_ID.Text = ""
            txtSKU_Name.Text = ""
        End If
        f.Close()
    End Sub

    ''' <summary>
    ''' These checkbox handlers only enable or disable inputs. Entered values are kept but ignored
    ''' by GetDataBorrow while the box is unchecked.
    ''' </summary>
    Private Sub chktSKU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chktSKU.CheckedChanged
        Try
            If chktSKU.Checked = True Then

                btnSeachSKU.Enabled = True
                txtSKU_ID.Enabled = True

            Else

                btnSeachSKU.Enabled = False
                txtSKU_ID.Enabled = False

            End If

        Catch ex As Exception
            Throw ex

        End Try
    End Sub


    Private Sub chkBorrowName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBorrowName.CheckedChanged
        Try
            If chkBorrowName.Checked = True Then

                txtEmployeeName.Enabled = True
                btnSeachEmployee.Enabled = True

            Else

                txtEmployeeName.Enabled = False
                btnSeachEmployee.Enabled = False

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Only the lookup button is toggled, because the department text boxes are filled by the
    ''' lookup alone.
    ''' </summary>
    Private Sub chkDepartment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDepartment.CheckedChanged
        Try
            If chkDepartment.Checked = True Then
                btnSeachDepartment.Enabled = True

            Else

                btnSeachDepartment.Enabled = False

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Both pickers are toggled together, since the date filter always applies a start and an end
    ''' bound.
    ''' </summary>
    Private Sub ChkBorrowDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBorrowDate.CheckedChanged

        Try
            If ChkBorrowDate.Checked = True Then
                cboStartDate.Enabled = True
                cboEndDate.Enabled = True

            Else

                cboStartDate.Enabled = False
                cboEndDate.Enabled = False

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Enables the comment box that GetDataBorrow matches exactly against tb_Borrow.Comment.
    ''' </summary>
    Private Sub chkComment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkComment.CheckedChanged
        Try
            If chkComment.Checked = True Then
                txtComment.Enabled = True

            Else

                txtComment.Enabled = False

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Enables the borrow number box, whose text becomes an exact-match clause on
    ''' tb_Borrow.Borrow_No.
    ''' </summary>
    Private Sub chkBorrowNO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBorrowNO.CheckedChanged
        Try
            If chkBorrowNO.Checked = True Then
                txtBorrow_No.Enabled = True

            Else

                txtBorrow_No.Enabled = False

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
