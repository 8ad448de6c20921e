' Lets the user pick memo headers for one customer and hands back the item details of the chosen
' memos. The caller sets Customer_Index, and optionally dtMemo, before showing the form, then
' reads DataTable and dtMemo after it closes. On load it fills the reference combo, loads the grid
' and fills the service charge combo, in that order. Selecting a service charge refills the group
' combo. Search reruns the grid query, and Confirm replaces both result tables before closing.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports BelvaLia_Datalayer

Public Class frmSelectMemo

    ''' <summary>
    ''' Customer_Index scopes every memo and service charge query on this form.
    ''' </summary>
    Private _Memo_Index As String
    Private _Customer_Index As String
    ''' <summary>
    ''' Memos already chosen by the caller: LoadMemo hides them from the grid, and Confirm
    ''' overwrites this with the headers just selected.
    ''' </summary>
    Private _dtMemo As DataTable
    ''' <summary>
    ''' Starts as an empty table, so after Cancel the DataTable property returns an empty table
    ''' unless the caller replaced it.
    ''' </summary>
    Private _datatable As New DataTable

#Region "Properties"
    Public Property Memo_Index() As String
        Get
            Return _Memo_Index
        End Get
        Set(ByVal Value As String)
            _Memo_Index = Value
        End Set
    End Property
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property
    Public Property dtMemo() As DataTable
        Get
            Return _dtMemo
        End Get
        Set(ByVal Value As DataTable)
            _dtMemo = Value
        End Set
    End Property
    Public Property DataTable() As DataTable
        Get
            Return _datatable
        End Get
        Set(ByVal Value As DataTable)
            _datatable = Value
        End Set
    End Property
#End Region

#Region "Form Event"

    Private Sub frmSelectMemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            grdSelectMemo.AutoGenerateColumns = False
            ' Runs before LoadMemo so the reference combo is bound first. The service charge
            ' combos are still empty during the first LoadMemo, so their filters add nothing on
            ' that pass.
            GetReference_Other(201)
            LoadMemo()
            getCboServiceCharge()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub getCboServiceCharge()
        Dim objServiceCharge As New svar_Service_Charge(svar_Service_Charge.enuOperation_Type.Operator_List)
        Dim dt As New DataTable
        Try
            objServiceCharge.SearchServiceCharge_Used(_Customer_Index)
            dt = objServiceCharge.DataTable

            cboServiceCharge.BeginUpdate()
            With cboServiceCharge
                .DisplayMember = "Description"
                .ValueMember = "ServiceCharge_Index"
                .DataSource = dt
            End With
            cboServiceCharge.EndUpdate()

        Catch ex As Exception
            Throw ex
        Finally
            objServiceCharge = Nothing
            dt = Nothing
        End Try
    End Sub
    Public Sub getCboServiceChargeGroup()
        Try
            Dim objServiceChargeGroup As New svar_ServiceChargeGroup
            ' Lists only active groups that belong to the currently selected service charge.
            objServiceChargeGroup.SearchData_Click(_Customer_Index, cboServiceCharge.SelectedValue, " AND IsActiveGroup = 1 ")
            With cboServiceChargeGroup
                .DisplayMember = "Description"
                .ValueMember = "ServiceChargeGroup_Index"
                .DataSource = objServiceChargeGroup.DataTable
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub GetReference_Other(ByVal intProcess_Id As Integer)
        Dim objDocumentType As New ms_DocumentType(ms_DocumentType.enuOperation_Type.Operator_List)
        Dim dt As New DataTable
        Try
            objDocumentType.getReference_Order(intProcess_Id)
            dt = objDocumentType.DataTable
            ' Puts a "Show All" row at the top whose value "-11" makes LoadMemo skip the
            ' reference-field filter.
            Dim newrow As DataRow = dt.NewRow
            newrow.Item("ValueMember") = "-11"
            newrow.Item("Description_th") = "แสดงทุกรายการ"
            newrow.Item("Description_en") = "Show All"
            dt.Rows.InsertAt(newrow, 0)
            ' For any other language the DisplayMember is not set here.
            Select Case WMS_STD_Formula.W_Module.WV_Language.Current_Language
                Case WMS_STD_Formula.W_Module.enmLanguage.Thai
                    cboOther1.DisplayMember = "Description_th"

                Case WMS_STD_Formula.W_Module.enmLanguage.English
                    cboOther1.DisplayMember = "Description_en"
            End Select
            ' Each ValueMember is used by LoadMemo as a column name in the LIKE filter, not as a
            ' literal value.
            cboOther1.ValueMember = "ValueMember"
            cboOther1.DataSource = dt

        Catch ex As Exception
            Throw ex
        Finally
            objDocumentType = Nothing
            dt = Nothing
        End Try
    End Sub
    Private Sub LoadMemo()
        Try


            With New tb_MemoHeader
                Dim dt As New DataTable
                Dim sqlSearch As String = ""
                ' The end date carries 23:59:00, so memos from the whole last day up to that
                ' minute are included.
                sqlSearch &= "  And Memo_Date between '" & dtpBegindate.Value.ToString("yyyy/MM/dd") & "' and  '" & dtpEndDate.Value.ToString("yyyy/MM/dd 23:59:00") & "'"
                sqlSearch &= "   And Customer_Index  ='" & _Customer_Index & "'"
                If chkOther1.Checked = True Then
                    If txtOther1.Text.Trim <> "" Then
                        ' Example: with a reference column selected and "AB" typed, the filter
                        ' becomes "And <column> like 'AB%'"; single quotes typed by the user
                        ' become spaces.
                        If cboOther1.SelectedValue <> "-11" Then
                            sqlSearch &= " And " & cboOther1.SelectedValue.ToString & " like '" & txtOther1.Text.Trim.Replace("'", " ") & "%' "
                        End If
                    End If
                End If
                If chkStorageCharge.Checked = True Then
                    If Not cboServiceCharge.SelectedValue Is Nothing Then
                        ' Keeps only memos that have at least one item with the selected service
                        ' charge.
                        sqlSearch &= " AND (Memo_Index In (select Memo_Index from tb_MemoItem WHERE ServiceCharge_Index = '" & cboServiceCharge.SelectedValue & "'))"
                    End If
                End If
                If chkServiceChargeGroup.Checked = True Then
                    If Not cboServiceChargeGroup.SelectedValue Is Nothing Then
                        sqlSearch &= " AND (Memo_Index In (select Memo_Index from tb_MemoItem WHERE ServiceChargeGroup_Index = '" & cboServiceChargeGroup.SelectedValue & "'))"

                    End If
                End If
                .Get_Memo(sqlSearch)
                dt = .DataTable

                ' For each memo in _dtMemo, removes the first matching grid row. If _dtMemo holds
                ' M1 and the query returns M1 and M2, only M2 is shown.
                If Not _dtMemo Is Nothing Then
                    For j As Integer = 0 To _dtMemo.Rows.Count - 1
                        For i As Integer = 0 To dt.Rows.Count - 1
                            If dt.Rows(i).Item("Memo_Index") = _dtMemo.Rows(j).Item("Memo_Index") Then
                                dt.Rows.RemoveAt(i)
                                Exit For
                            End If
                        Next
                    Next
                End If


                grdSelectMemo.DataSource = dt
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        Try

            Dim sqlsearch As String = ""
            Dim sqlsearch2 As String = ""

            Dim cntchk As Integer = 0
            Dim dr() As DataRow
            If grdSelectMemo.Rows.Count < 1 Then
                Exit Sub
            End If

            ' Marks all rows unchanged before the checked rows are picked by the chkSelect filter
            ' below.
            CType(grdSelectMemo.DataSource, DataTable).AcceptChanges()

            Dim dt As New DataTable
            dt = grdSelectMemo.DataSource
            Dim cnt As Integer = 0
            ' The chkSelect column has to come from the Get_Memo result, because Select fails if
            ' it is missing.
            dr = dt.Select("chkSelect = 1")
            For Each item As DataRow In dr
                If item.Item("chkSelect") Then
                    If cnt = 0 Then
                        sqlsearch &= " Memo_Index IN( "
                    End If
                    ' Each checked memo adds "'id',". With A and B checked, after the comma trim
                    ' and close this gives " Memo_Index IN( 'A','B' )".
                    sqlsearch &= "'" & item.Item("Memo_Index").ToString & "',"
                    cntchk = cntchk + 1
                    cnt = cnt + 1

                End If
            Next
            ' Returning here leaves the form open and both result tables unchanged when nothing is
            ' checked.
            If cntchk = 0 Then
                Exit Sub
            End If
            sqlsearch = sqlsearch.Remove(sqlsearch.Length - 1, 1)

            sqlsearch &= " )"

            With New tb_MemoHeader
                Dim dt2 As New DataTable
                .Get_Memo(" And " & sqlsearch)
                ' The header rows of the selected memos replace the caller's excluded list, so
                ' they are hidden on the next open if passed back.
                _dtMemo = .DataTable
                If chkStorageCharge.Checked = True Then
                    If Not cboServiceCharge.SelectedValue Is Nothing Then
                        ' The item detail is narrowed to the service charge only if the user
                        ' confirms. Declining still returns every item of the selected memos.
                        If W_Language.W_MSG_Confirm("คุณต้องการรายละเอียดเฉพาะรายการ " & vbCr & chkStorageCharge.Text & " : " & cboServiceCharge.Text) = Windows.Forms.DialogResult.Yes Then
                            sqlsearch &= " AND  (ServiceCharge_Index = '" & cboServiceCharge.SelectedValue & "')"
                        End If
                    End If
                End If
                If chkServiceChargeGroup.Checked = True Then
                    If Not cboServiceChargeGroup.SelectedValue Is Nothing Then
                        If W_Language.W_MSG_Confirm("คุณต้องการรายละเอียดเฉพาะรายการ " & vbCr & chkServiceChargeGroup.Text & " : " & cboServiceChargeGroup.Text) = Windows.Forms.DialogResult.Yes Then

                            ' This confirmation is separate from the one above, so both filters
                            ' can apply together.
                            sqlsearch &= " AND  (ServiceChargeGroup_Index = '" & cboServiceChargeGroup.SelectedValue & "')"
                        End If
                    End If
                End If
                'tb_Memo_Item อยู่กับ tb_Memo_Header เหมือนกัน แค่ check hed_Status ก่อนดึง Item
                sqlsearch &= " AND Status_Id in (3)"

                .Get_MemoItemDetail(" Where  " & sqlsearch)
                dt2 = .DataTable
                ' The caller reads these item rows through the DataTable property after the form
                ' closes.
                _datatable = dt2

                Me.Close()

            End With

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnCancle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancle.Click
        Me.Close()
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Try

            If grdSelectMemo.RowCount = 0 Then
                Exit Sub
            End If
            For count As Integer = 0 To grdSelectMemo.RowCount - 1

                ' Sets the Col_chk cell on every grid row to match the select-all box.
                grdSelectMemo.Rows(count).Cells("Col_chk").Value = chkSelectAll.Checked

            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            LoadMemo()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub cboServiceCharge_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboServiceCharge.SelectedIndexChanged
        Try
            ' SelectedValue can be Nothing while the combo has no bound items. In that case the
            ' group combo is left as it is.
            If cboServiceCharge.SelectedValue Is Nothing Then
                Exit Sub
            End If
            getCboServiceChargeGroup()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

#End Region

End Class
