' Collects report filters (customer, item status and a set of product types) and passes them as a
' condition string to a report viewer. On load, the product-type grid and the two combo boxes are
' filled from master lookup objects. On OK, ConditionQuery reads the current state of the controls
' and builds AND clauses, and the viewer opens modally with that string. A select-all checkbox
' ticks or clears every grid row.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Imports System.Data.SqlClient

Public Class frmInventoryByProductGroup


    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' AutoGenerateColumns is turned off before binding, so the grid shows only its designer
    ''' columns, which ConditionQuery reads by name. GetItemStatus shows its own errors, so only
    ''' failures from the other two loaders reach this handler.
    ''' </summary>
    Private Sub frmInventoryByProductGroup_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try

            grdProducttype_Type.AutoGenerateColumns = False
            GetProductType() 'ข้อมูล ประเภทสินค้า 
            GetCustomers()
            GetItemStatus()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The condition is built when the button is clicked, so the viewer sees whatever filters are
    ''' set at that moment. The viewer opens modally with an empty Document_Index.
    ''' </summary>
    Private Sub OK_Click(sender As System.Object, e As System.EventArgs) Handles OK.Click
        Try
            Dim _frm As New frmReportViewerMain_Graph
            _frm.Report_Name = "rptInventoryByProductGroup"
            _frm.Document_Index = ""
            _frm.ConditionQuery = ConditionQuery()
            _frm.ShowDialog()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns either an empty string or a string of clauses that each start with " AND", ready to
    ''' append to an existing WHERE. Every value has its single quotes doubled before it is wrapped
    ''' in quotes. For example, customer C1 with product types P1 and P2 ticked gives " AND
    ''' ms_Customer.Customer_Index = 'C1' AND ms_Product.ProductType_Index IN ( 'P1' ,'P2')".
    ''' </summary>
    Private Function ConditionQuery() As String
        Try
            Dim _str As String = String.Empty
            Dim _strPD_index As String = ""  'For CheckBox 
            Dim _strPD As String = ""  'For CheckBox 
            Dim _IsHavingPD As Boolean = False
            Dim _strPlus As String = String.Empty
            If Me.chkCustomer.Checked Then 'ลูกค้า
                _str &= " AND ms_Customer.Customer_Index = '" & Replace(Convert.ToString(cbCustomer.SelectedValue), "'", "''") & "'"
            End If

            If Me.chkItemStatus.Checked Then 'สถานะ
                _str &= " AND ms_ItemStatus.ItemStatus_Index = '" & Replace(Convert.ToString(cboItemStatus.SelectedValue), "'", "''") & "'"
            End If

            ' If no row is ticked, no product-type clause is added, so the report covers all
            ' product types rather than none.
            If grdProducttype_Type.RowCount > 0 Then 'ประเภทสินค้า
                For i As Integer = 0 To grdProducttype_Type.RowCount - 1
                    If grdProducttype_Type.Rows(i).Cells("col_chkSelect").Value = True Then
                        _IsHavingPD = True
                        ' The first selected value is added without a leading comma and later
                        ' values are added with one, so the IN list stays valid.
                        If _strPD = "" Then
                            _strPD &= " " & "'" & Replace(Convert.ToString(grdProducttype_Type.Rows(i).Cells("col_Product_index").Value), "'", "''") & "'"
                        Else
                            _strPD &= " " & "," & "'" & Replace(Convert.ToString(grdProducttype_Type.Rows(i).Cells("col_Product_index").Value), "'", "''") & "'"
                        End If
                    End If
                Next

                If _IsHavingPD = False Then
                    _strPlus = ""
                Else
                    _strPlus &= " AND ms_Product.ProductType_Index IN (" & _strPD & ")"
                End If
            End If
            _str &= _strPlus
            Return _str
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub GetProductType()   ' ดึงข้อมูลประเภทสิ้นค้ามาแสดง
        Dim _clsmsProductType As New ms_ProductType(ms_ProductType.enuOperation_Type.Select)
        Dim _dt As New DataTable
        Try
            _clsmsProductType.SearchData_Click("", "")
            _dt = _clsmsProductType.DataTable
            grdProducttype_Type.DataSource = _dt
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' If the lookup returns no rows, the combo is left unbound and empty. Errors are shown here in
    ''' a message box and are not passed up to the Load handler.
    ''' </summary>
    Private Sub GetItemStatus()
        Dim _clsItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Select)
        Dim _dt As New DataTable
        Try
            cboItemStatus.Items.Clear()
            _clsItemStatus.SearchData_Click("", "")
            _dt = _clsItemStatus.DataTable
            If _dt.Rows.Count > 0 Then
                cboItemStatus.DataSource = _dt
                cboItemStatus.DisplayMember = "Description"
                cboItemStatus.ValueMember = "ItemStatus_Index"
            Else
                cboItemStatus.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            _dt = Nothing
            _clsItemStatus = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Works like GetItemStatus, except that errors are rethrown so the Load handler reports them.
    ''' </summary>
    Private Sub GetCustomers()
        Dim cls As New ms_Customer(ms_Customer.enuOperation_Type.Select)
        Dim _dt As New DataTable
        Try
            cbCustomer.Items.Clear()
            cls.SearchData_Click("", "")
            _dt = cls.DataTable
            If _dt.Rows.Count > 0 Then
                cbCustomer.DataSource = _dt
                cbCustomer.DisplayMember = "Customer_Name"
                cbCustomer.ValueMember = "Customer_Index"
            Else
                cbCustomer.Refresh()
            End If
        Catch ex As Exception
            Throw ex
        Finally
            _dt = Nothing
            cls = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Sets every row's select cell to the checkbox's new state, so both ticking and clearing it
    ''' overwrite any rows the user picked by hand.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Try
            If grdProducttype_Type.Rows.Count = 0 Then Exit Sub
            For i As Integer = 0 To grdProducttype_Type.Rows.Count - 1 'สร้าง loop ในการ tick ครบทุกบรรทัด ตามจำนวนบรรทัด
                If CheckBox1.Checked = True Then
                    grdProducttype_Type.Rows(i).Cells("col_chkSelect").Value = True
                Else
                    grdProducttype_Type.Rows(i).Cells("col_chkSelect").Value = False
                End If
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
