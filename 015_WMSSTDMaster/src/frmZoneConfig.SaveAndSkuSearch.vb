' Stores a zone's links to customers, document types, product types, item statuses, packages or
' SKUs, and runs the SKU selection part of the zone screen. Save first calls DeleteAll for the
' chosen table and the form's Zone_Index. It then inserts one row per entry through a late-bound
' data-layer object, stamping each with the current user, branch and time. The SKU shift buttons
' move rows between grdSku_L and grdSku_R and then call chkAll("SKU"). The customer button stores
' a customer index in txtCustomer_Id.Tag, which the search button combines with a SKU id prefix to
' filter the SKUs that GetSku_Config loads for Zone_Index into the left grid.
Partial Public Class frmZoneConfig
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' pTableName must be one of the six names in the Select Case blocks. Any error is rethrown to
    ''' the caller rather than shown here.
    ''' </summary>
    Public Function Save(ByVal podt As DataTable, ByVal pTableName As String, ByVal isAll As Boolean) As Boolean
        Try
            Dim tmpObject As New Object
            Dim tb_Zone_Customer As New WMS_STD_Master_Datalayer.tb_Zone_Customer
            Dim dt1 As New DataTable
            Dim rownew As DataRow
            ' With isAll, the rows in podt are ignored. dt1 takes podt's columns through Clone and
            ' gets a single row whose index column is "-1", so exactly one link row is inserted
            ' below.
            If isAll = True Then
                dt1 = podt.Clone
                rownew = dt1.NewRow
                Select Case pTableName
                    Case "tb_Zone_Customer"
                        rownew("Customer_Index") = "-1"
                        tb_Zone_Customer.DeleteAll("tb_Zone_Customer", "Customer_Index", "-1", Zone_Index)
                    Case "tb_Zone_DocumentType"
                        rownew("DocumentType_index") = "-1"
                        tb_Zone_Customer.DeleteAll("tb_Zone_DocumentType", "DocumentType_index", "-1", Zone_Index)
                    Case "tb_Zone_ProductType"
                        rownew("ProductType_Index") = "-1"
                        tb_Zone_Customer.DeleteAll("tb_Zone_ProductType", "ProductType_Index", "-1", Zone_Index)
                    Case "tb_Zone_ItemStatus"
                        rownew("ItemStatus_Index") = "-1"
                        tb_Zone_Customer.DeleteAll("tb_Zone_ItemStatus", "ItemStatus_Index", "-1", Zone_Index)
                    Case "tb_Zone_Package"
                        rownew("Package_Index") = "-1"
                        tb_Zone_Customer.DeleteAll("tb_Zone_Package", "Package_Index", "-1", Zone_Index)
                    Case "tb_Zone_SKU"
                        rownew("Sku_Index") = "-1"
                        tb_Zone_Customer.DeleteAll("tb_Zone_SKU", "Sku_Index", "-1", Zone_Index)
                End Select


                dt1.Rows.Add(rownew)
            Else

                ' Each case first calls DeleteAll with the "-1" key, then calls it again with
                ' empty column and value. dt1 is still the empty DataTable created above at that
                ' point, so the Rows.Count = 0 test is true and the second call runs every time.
                Select Case pTableName
                    Case "tb_Zone_Customer"
                        tb_Zone_Customer.DeleteAll("tb_Zone_Customer", "Customer_Index", "-1", Zone_Index)
                        If Not dt1 Is Nothing Then
                            If dt1.Rows.Count = 0 Then
                                tb_Zone_Customer.DeleteAll("tb_Zone_Customer", "", "", Zone_Index)
                            End If
                        End If
                    Case "tb_Zone_DocumentType"
                        tb_Zone_Customer.DeleteAll("tb_Zone_DocumentType", "DocumentType_index", "-1", Zone_Index)
                        If Not dt1 Is Nothing Then
                            If dt1.Rows.Count = 0 Then
                                tb_Zone_Customer.DeleteAll("tb_Zone_DocumentType", "", "", Zone_Index)
                            End If
                        End If
                    Case "tb_Zone_ProductType"
                        tb_Zone_Customer.DeleteAll("tb_Zone_ProductType", "ProductType_Index", "-1", Zone_Index)
                        If Not dt1 Is Nothing Then
                            If dt1.Rows.Count = 0 Then
                                tb_Zone_Customer.DeleteAll("tb_Zone_ProductType", "", "", Zone_Index)
                            End If
                        End If
                    Case "tb_Zone_ItemStatus"
                        tb_Zone_Customer.DeleteAll("tb_Zone_ItemStatus", "ItemStatus_Index", "-1", Zone_Index)
                        If Not dt1 Is Nothing Then
                            If dt1.Rows.Count = 0 Then
                                tb_Zone_Customer.DeleteAll("tb_Zone_ItemStatus", "", "", Zone_Index)
                            End If
                        End If
                    Case "tb_Zone_Package"
                        tb_Zone_Customer.DeleteAll("tb_Zone_Package", "Package_Index", "-1", Zone_Index)
                        If Not dt1 Is Nothing Then
                            If dt1.Rows.Count = 0 Then
                                tb_Zone_Customer.DeleteAll("tb_Zone_Package", "", "", Zone_Index)
                            End If
                        End If
                    Case "tb_Zone_SKU"
                        tb_Zone_Customer.DeleteAll("tb_Zone_SKU", "Sku_Index", "-1", Zone_Index)
                        If Not dt1 Is Nothing Then
                            If dt1.Rows.Count = 0 Then
                                tb_Zone_Customer.DeleteAll("tb_Zone_SKU", "", "", Zone_Index)
                            End If
                        End If
                End Select
                ' Copy is taken only after the deletes, so the loop below inserts exactly the rows
                ' passed in podt.
                dt1 = podt.Copy
            End If


            ' Each loop pass fills one data-layer object and inserts it. An empty podt when isAll
            ' is False inserts nothing, leaving only the effect of the DeleteAll calls.
            For IntR As Integer = 0 To dt1.Rows.Count - 1


                Select Case pTableName
                    Case "tb_Zone_Customer"
                        ' The object is created only on the first row and then reused. Every later
                        ' row overwrites its index fields and calls Insert again, so one instance
                        ' produces one insert per row.
                        If IntR = 0 Then tmpObject = New WMS_STD_Master_Datalayer.tb_Zone_Customer
                        ' The zone-link key is reset to "" before each Insert. A value left over
                        ' from the previous row's insert is therefore not carried into the next
                        ' one.
                        tmpObject.Zone_Customer_Index = ""
                        tmpObject.Customer_Index = dt1.Rows(IntR).Item("Customer_Index").ToString
                    Case "tb_Zone_DocumentType"
                        If IntR = 0 Then tmpObject = New WMS_STD_Master_Datalayer.tb_Zone_DocumentType
                        tmpObject.Zone_DocumentType_index = ""
                        tmpObject.DocumentType_index = dt1.Rows(IntR).Item("DocumentType_index").ToString
                    Case "tb_Zone_ProductType"
                        If IntR = 0 Then tmpObject = New WMS_STD_Master_Datalayer.tb_Zone_ProductType
                        tmpObject.Zone_ProductType_Index = ""
                        tmpObject.ProductType_Index = dt1.Rows(IntR).Item("ProductType_Index").ToString
                    Case "tb_Zone_ItemStatus"
                        If IntR = 0 Then tmpObject = New WMS_STD_Master_Datalayer.tb_Zone_ItemStatus
                        tmpObject.Zone_ItemStatus_Index = ""
                        tmpObject.ItemStatus_Index = dt1.Rows(IntR).Item("ItemStatus_Index").ToString
                    Case "tb_Zone_Package"
                        If IntR = 0 Then tmpObject = New WMS_STD_Master_Datalayer.tb_Zone_Package
                        tmpObject.Zone_Package_Index = ""
                        tmpObject.Package_Index = dt1.Rows(IntR).Item("Package_Index").ToString
                    Case "tb_Zone_SKU"
                        If IntR = 0 Then tmpObject = New WMS_STD_Master_Datalayer.tb_Zone_SKU
                        tmpObject.Zone_SKU_Index = ""
                        tmpObject.Sku_Index = dt1.Rows(IntR).Item("Sku_Index").ToString
                    Case Else
                End Select
                ' tmpObject is declared As Object, so these members are bound at run time against
                ' whichever data-layer type the case above created.
                With tmpObject
                    .Zone_Index = Zone_Index
                    .add_by = WMS_STD_Formula.W_Module.WV_UserName
                    ' add_date and update_date each read Date.Now separately, so the two stamps
                    ' can differ by a few ticks.
                    .add_date = Date.Now
                    .add_branch = WMS_STD_Formula.W_Module.WV_Branch_ID
                    .update_by = WMS_STD_Formula.W_Module.WV_UserName
                    .update_date = Date.Now
                    .update_branch = WMS_STD_Formula.W_Module.WV_Branch_ID
                    .Insert()
                End With
            Next
        Catch ex As Exception

            Throw ex
        End Try


    End Function

    Private Sub btnSkuShiftAll_R_Click(sender As System.Object, e As System.EventArgs) Handles btnSkuShiftAll_R.Click
        Try
            ' The right-hand SKU buttons pass grdSku_R's source first and grdSku_L's second. The
            ' left-hand buttons pass them in the reverse order.
            MoveByAll(grdSku_R.DataSource, grdSku_L.DataSource)
            chkAll("SKU")
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try

    End Sub

    Private Sub btnSkuShift_R_Click(sender As System.Object, e As System.EventArgs) Handles btnSkuShift_R.Click
        Try
            ' This guard ensures CurrentRow.Index is read only when the left grid has rows.
            If grdSku_L.Rows.Count <= 0 Then Exit Sub
            MoveBySelected(grdSku_R.DataSource, grdSku_L.DataSource, grdSku_L.CurrentRow.Index)
            chkAll("SKU")
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnSkuShiftAll_L_Click(sender As System.Object, e As System.EventArgs) Handles btnSkuShiftAll_L.Click
        Try
            ' Here chkAll runs before the move, while the other three SKU buttons call it after
            ' moving.
            chkAll("SKU")
            MoveByAll(grdSku_L.DataSource, grdSku_R.DataSource)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try

    End Sub

    Private Sub btnSkuShift_L_Click(sender As System.Object, e As System.EventArgs) Handles btnSkuShift_L.Click
        Try
            If grdSku_R.Rows.Count <= 0 Then Exit Sub
            MoveBySelected(grdSku_L.DataSource, grdSku_R.DataSource, grdSku_R.CurrentRow.Index)
            chkAll("SKU")
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnCustomer_Click(sender As System.Object, e As System.EventArgs) Handles btnCustomer.Click
        Try
            Dim frm1 As New frmCustmer_Popup
            ' The popup is modal, so Customer_Index is read only after the user has closed it.
            frm1.ShowDialog()
            If Not frm1.Customer_Index = "" Then
                txtCustomer_Id.Tag = frm1.Customer_Index
                getCustomer()
            Else
                txtCustomer_Id.Text = ""
                txtCustomer_Id.Tag = ""
            End If

            ' Forms shown with ShowDialog are not disposed when closed, so Dispose is called
            ' explicitly.
            frm1.Close()
            frm1.Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        Try
            Dim dt As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.SELECT_BY_Condtion)
            ' str collects zero or more " AND ..." clauses for GetSku_Config. When both inputs are
            ' empty, it stays "" and no extra filter is sent.
            Dim str As String = ""

            If Not String.IsNullOrEmpty(txtCustomer_Id.Tag) Then
                ' Single quotes are doubled before the value is placed in the literal. For
                ' example, a Tag of "C'1" becomes Customer_Index ='C''1'.
                str &= " AND Customer_Index ='" & txtCustomer_Id.Tag.ToString.Replace("'", "''") & "'"
            End If
            If Not String.IsNullOrEmpty(txtSeachSkuId.Text.Trim) Then
                ' This is a prefix match. The emptiness test trims the text, but the untrimmed
                ' text is used, so " AB" yields Sku_Id like ' AB%'.
                str &= " AND Sku_Id like '" & txtSeachSkuId.Text.Replace("'", "''") & "%'"
            End If

            dt.GetSku_Config(Zone_Index, str)
            ' The left grid's source is replaced by each search, so any rows previously shifted
            ' into it are no longer shown.
            grdSku_L.DataSource = dt.DataTable()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
