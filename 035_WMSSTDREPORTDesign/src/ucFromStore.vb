' Lets a report user pick a source warehouse and one of its rooms, and keeps both picks in a
' ucFromStore_Class holder that callers read through ucFromStore_Object. Set_cbFromStore fills the
' store list, and Set_cbFromRoom fills rooms for the store currently selected, so the store list
' must be loaded and a store selected first. Each combo's selection event copies its value and
' text into the holder, which is changed in place. The checkbox turns both combos on or off
' together.
Imports WMS_STD_Master_Datalayer
Public Class ucFromStore

#Region "Method"

	''' <summary>
	''' Created with the control, so it is never Nothing unless a caller assigns Nothing; the
	''' selection handlers write into whichever holder is current at the time.
	''' </summary>
	Private _ucFromStore_Object As New ucFromStore_Class

	Public Property ucFromStore_Object() As ucFromStore_Class
		Get
			Return _ucFromStore_Object
		End Get
		Set(ByVal Value As ucFromStore_Class)
			_ucFromStore_Object = Value
		End Set
	End Property

	Private Sub chkFromStore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFromStore.CheckedChanged
		' Only enables or disables the two combos; the indexes and descriptions already stored in
		' the holder are kept as they were.
		If chkFromStore.Checked = True Then
			Me.cboFromStore.Enabled = True
			Me.cboFromRoom.Enabled = True
		Else
			Me.cboFromStore.Enabled = False
			Me.cboFromRoom.Enabled = False
		End If
	End Sub

#End Region

	Public Sub Set_cbFromStore()
		Dim obj As New ms_Warehouse(ms_Warehouse.enuOperation_Type.SEARCH)
		Dim dt As New DataTable
		Try
			'Call the method
			obj.SearchData_Click("", "")
			dt = obj.DataTable

			'Set all the parameter
			If dt.Rows.Count > 0 Then
				' DisplayMember and ValueMember are set before DataSource, so the first
				' SelectedIndexChanged raised by binding already gets Warehouse_Index as
				' SelectedValue.
				cboFromStore.DisplayMember = "Description"
				cboFromStore.ValueMember = "Warehouse_Index"
				cboFromStore.DataSource = dt
			Else
				cboFromStore.Refresh()
			End If
		Catch ex As Exception
			MessageBox.Show(ex.Message)
		Finally
			obj = Nothing
			dt = Nothing
		End Try
	End Sub

	Public Sub Set_cbFromRoom()
		Dim obj As New ms_Room(ms_Room.enuOperation_Type.SEARCH)
		Dim dt As New DataTable
		Try
			'Call the method

			obj.SelectByWareHouse(Me.cboFromStore.SelectedValue.ToString)
			dt = obj.DataTable

			'Set all the parameter
			If dt.Rows.Count > 0 Then
				cboFromRoom.DisplayMember = "Description"
				cboFromRoom.ValueMember = "Room_Index"
				cboFromRoom.DataSource = dt
			Else
				cboFromRoom.Refresh()
			End If
		Catch ex As Exception
			MessageBox.Show(ex.Message)
		Finally
			obj = Nothing
			dt = Nothing
		End Try
	End Sub


	Private Sub cboFromStore_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromStore.SelectedIndexChanged
		Try
			' CStr turns the bound index into a string; any conversion error is shown in a message
			' box rather than leaving the handler.
			Me._ucFromStore_Object.Warehouse_Index = CStr(Me.cboFromStore.SelectedValue)
			Me._ucFromStore_Object.Warehouse_Desc = Me.cboFromStore.Text
		Catch ex As Exception
			MessageBox.Show(ex.Message)
		End Try
	End Sub

	Private Sub cboFromRoom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromRoom.SelectedIndexChanged
		Try
			Me._ucFromStore_Object.Room_Index = CStr(Me.cboFromRoom.SelectedValue)
			Me._ucFromStore_Object.Room_Desc = Me.cboFromRoom.Text
		Catch ex As Exception
			MessageBox.Show(ex.Message)
		End Try
	End Sub

	Private Sub ucFromStore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

	End Sub
End Class

Public Class ucFromStore_Class
	''' <summary>
	''' All four values start as empty strings, so a holder read before any selection returns ""
	''' rather than Nothing.
	''' </summary>
	Private _Warehouse_Index As String = ""
	Private _Warehouse_Desc As String = ""
	Private _Room_Index As String = ""
	Private _Room_Desc As String = ""

	Public Property Warehouse_Index() As String
		Get
			Return _Warehouse_Index
		End Get
		Set(ByVal Value As String)
			_Warehouse_Index = Value
		End Set
	End Property

	Public Property Warehouse_Desc() As String
		Get
			Return _Warehouse_Desc
		End Get
		Set(ByVal Value As String)
			_Warehouse_Desc = Value
		End Set
	End Property

	Public Property Room_Index() As String
		Get
			Return _Room_Index
		End Get
		Set(ByVal Value As String)
			_Room_Index = Value
		End Set
	End Property

	Public Property Room_Desc() As String
		Get
			Return _Room_Desc
		End Get
		Set(ByVal Value As String)
			_Room_Desc = Value
		End Set
	End Property

End Class
