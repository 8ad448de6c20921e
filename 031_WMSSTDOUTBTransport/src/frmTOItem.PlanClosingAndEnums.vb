Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_Master_Datalayer

Partial Public Class frmTOItem
    Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Re-runs getDue_Date each time the district selection changes. Any exception is shown as an
   ''' error message instead of leaving the event handler.
   ''' </summary>
   Private Sub cboDistrict_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDistrict.SelectedIndexChanged
      Try

         getDue_Date()

      Catch ex As Exception
         WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
      End Try

   End Sub

   Private Sub btnSeachDepartment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSeachDepartment.Click
      Try

         Dim _frmDepartment_Popup As New WMS_STD_Master.frmDepartment_Popup
         _frmDepartment_Popup.ShowDialog()

         ' Once the modal popup closes, an empty Department_index means no department was chosen.
         ' In that case the stored index and both text boxes are cleared; otherwise all three are
         ' copied from the popup.
         If _frmDepartment_Popup.Department_index = "" Then
            _Department_Index = ""
            txtDepartment_Id.Text = ""
            txtDepartment_Name.Text = ""
         Else
            _Department_Index = _frmDepartment_Popup.Department_index
            txtDepartment_Id.Text = _frmDepartment_Popup.Department_ID
            txtDepartment_Name.Text = _frmDepartment_Popup.Department_Name
         End If


      Catch ex As Exception
         WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
      End Try
   End Sub

   Private Sub btnAddPlan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddPlan.Click
      Try
         ' A customer must be chosen before a plan can be added. Without one, message 8 is shown
         ' and the plan dialog never opens.
         If _Customer_Index = "" Then
            WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(8)
            Exit Sub
         End If

         Dim _WithDraw_Plan As New WMS_STD_OUTB.frmWithDraw_Plan
         _WithDraw_Plan.ShowDialog()

         Dim dt As New DataTable
         dt = _WithDraw_Plan.DataTable
         ' A Nothing table from the plan dialog ends the handler with the form unchanged.
         If dt Is Nothing Then Exit Sub

         Dim dr As DataRow

         Dim ObjCheck As New TOTransaction(TOTransaction.enuOperation_Type.CheckCount)

         ' Every selected document passes CheckCountItemSo before any is loaded. One failure stops
         ' the whole add, so a partly valid selection loads no header or detail at all.
         For Each dr In dt.Rows
            If Not ObjCheck.CheckCountItemSo(dr("Document_Index").ToString()) Then
               WMS_STD_Master.W_Language.W_MSG_Information("SO ไม่สามารถใช้งานได้")
               Exit Sub
            End If

         Next

         ' Each row loads its header and detail in turn. The reserve number box keeps the last
         ' row's Document_No and its Tag keeps that row's Document_Index, so with two rows the
         ' second row's values remain.
         For Each dr In dt.Rows

            getSOHeader(dr("Document_Index").ToString(), True)
            getSODetail_INTO(dr("Document_Index").ToString(), True)
            txtReserve_NO.Text = dr("Document_No").ToString()
            txtReserve_NO.Tag = dr("Document_Index").ToString()
            dtpSO_Date.Value = Now
            txtSO_No.Text = ""

            btnAddPlan.Enabled = False
         Next


      Catch ex As Exception
         WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
      End Try
   End Sub

   Private Sub frmTOItem_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
      Try

         Dim ObjTO As New TOTransaction(TOTransaction.enuOperation_Type.UPDATE)

         ' Edit, summit and the value 6 leave the grid rows untouched on closing. Any other
         ' status, unless _isSAVETO is True, passes each row with a nonempty Col_TOItem_Index to
         ' SetItemSOisUSETO with "0".
         Select Case Status
            Case LoadStatus.Edit

            Case LoadStatus.summit

            Case 6

            Case Else
               With grdSOItem
                  If _isSAVETO = True Then Exit Select

                  For i As Integer = 0 To .Rows.Count - 1
                     If .Rows(i).Cells("Col_TOItem_Index").Value <> "" Then
                        ObjTO.SetItemSOisUSETO(.Rows(i).Cells("Col_TOItem_Index").Value, "0")
                     End If
                  Next

               End With

         End Select


      Catch ex As Exception
         WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
      End Try
   End Sub

   ''' <summary>
   ''' Sums Col_Qty over the grid rows, and an empty or non-numeric cell adds zero. For example,
   ''' quantities 2, "abc" and 3.5 give 5.5.
   ''' </summary>
   Private Function CalcTotal() As Double
      Try

         If grdSOItem.Rows.Count = 0 Then
            Return 0
         End If

         Dim total As Double = 0
         With grdSOItem

            For i As Integer = 0 To .Rows.Count - 1
               If .Rows(i).Cells("Col_Qty").Value <> Nothing Then
                  If IsNumeric(.Rows(i).Cells("Col_Qty").Value) Then
                     total += .Rows(i).Cells("Col_Qty").Value
                  Else
                     total += 0
                  End If
               Else
                  total += 0
               End If
            Next

            Return total

         End With

      Catch ex As Exception
         WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
      End Try
   End Function

   ''' <summary>
   ''' Binds cbo_ItemStatus to the item statuses of the selected document type, then sets the given
   ''' row's status cell. When no statuses are found, a message is shown and both the combo and the
   ''' row stay unchanged.
   ''' </summary>
   Public Sub getDocumentType_Itemstatus(ByVal RowIndex As Integer)

      Dim ObjItemStatus As New ms_DocumentType_ItemStatus(ms_DocumentType_ItemStatus.enuOperation_Type.SEARCH)
      Dim ObjDocType As New ms_DocumentType(ms_DocumentType.enuOperation_Type.SEARCH)

      Try
         ObjItemStatus.SearchDocumentType("", "", cboDocumentType.SelectedValue)

         Dim dt As New DataTable
         dt = ObjItemStatus.DataTable

         If dt.Rows.Count = 0 Then
            WMS_STD_Master.W_Language.W_MSG_Information("ไม่มีการกำหนดสถานะสินค้าในการรับ ประเภทการรับนี้ ")
            Exit Sub
         End If

         With cbo_ItemStatus
            .DisplayMember = "ItemStatusDes"
            .ValueMember = "ItemStatus_Index"
            .DataSource = dt
         End With

         ' The document type's own record supplies the status index that is written to the row's
         ' cell last.
         ObjDocType.SearchDocumentType(cboDocumentType.SelectedValue)

         Dim dtDocType As New DataTable
         dtDocType = ObjDocType.DataTable

         grdSOItem.Rows(RowIndex).Cells("cbo_ItemStatus").Value = dt.Rows(0).Item("ItemStatus_Index").ToString()

         grdSOItem.Rows(RowIndex).Cells("cbo_ItemStatus").Value = dtDocType.Rows(0).Item("ItemStatus_Index").ToString()

      Catch ex As Exception
         ' Errors are rethrown to the caller here, whereas the event handlers show them as
         ' messages.
         Throw ex
      Finally
         ObjItemStatus = Nothing
      End Try
   End Sub

   ''' <summary>
   ''' The form's load mode, read when the form closes: Edit and summit skip the closing row update.
   ''' </summary>
   Public Enum LoadStatus As Integer
      Defalt = 0
      Edit = 1
      summit = 2
   End Enum

   ''' <summary>
   ''' Create and Add share ADDNEW's value 0, and Modify and Edit share UPDATE's value 1, so either
   ''' name of a pair compares equal.
   ''' </summary>
   Public Enum enuOperation_Type As Integer
      ADDNEW = 0
      UPDATE = 1
      DELETE = 2
      SEARCH = 3
      CANCEL = 4
      NULL = 5
      Create = ADDNEW
      Add = ADDNEW
      Modify = UPDATE
      Edit = UPDATE
   End Enum

End Class
