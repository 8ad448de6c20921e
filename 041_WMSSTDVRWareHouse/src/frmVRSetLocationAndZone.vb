' Lets a user edit, in bulk, the locations of one warehouse, room and lock. The three properties
' filter which locations are loaded into the grid, and the zone and location type lists feed both
' the grid's combo columns and two combo boxes. Checkboxes and combo selections copy one value
' into a column of every grid row. Saving converts each row's cells into the data layer object and
' calls Update once per row. The properties must be set before the form loads, because Load reads
' them to select the locations.
Imports WMS_STD_MASTER.W_Language
Public Class frmVRSetLocationAndZone

   ''' <summary>
   ''' These are filter values passed to SelectLocation. They are set through the properties below
   ''' and read only when locations are selected, so they must hold their values before Load runs.
   ''' </summary>
   Dim _wareHouseIndex As String
   Dim _room As String
   Dim _lock As String

#Region "Properties"

   Public Property WhLock() As String
      Get
         Return _lock
      End Get
      Set(ByVal value As String)
         _lock = value
      End Set
   End Property

   Public Property WhRoom() As String
      Get
         Return _room
      End Get
      Set(ByVal value As String)
         _room = value
      End Set
   End Property

   Public Property WareHouseIndex() As String
      Get
         Return _wareHouseIndex
      End Get
      Set(ByVal value As String)
         _wareHouseIndex = value
      End Set
   End Property

#End Region

#Region "Form"

   Private Sub frmLocationType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Try
         ' This is turned off before binding so the grid shows only its designer columns. The
         ' handlers address those columns by name, such as col_MaxQty and col_Zone, rather than
         ' columns made from the table.
         grdLocationType.AutoGenerateColumns = False
         ' Any failure in the three loaders is rethrown to here and shown once as a message, and
         ' the loaders after the failing one are skipped.
         getLocation()
         setZoneToComboBox()
         setLocationToComboBox()
      Catch ex As Exception
         W_MSG_Error(ex.Message)
      End Try
   End Sub

#End Region

#Region "Method"

   Private Sub getLocation()
      Dim _msLocation As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Select_Information)
      Dim _msLocationType As New WMS_STD_Master_Datalayer.ms_LocationType
      Dim _msZone As New WMS_STD_Master_Datalayer.ms_Zone
      Dim _dt As New DataTable
      Dim _dtLocationType As New DataTable
      Dim _dtZone As New DataTable

      Try

         _msLocationType.GetAllAsDataTable()
         _msZone.GetAllAsDataTable()
         _msLocation.SelectLocation(WareHouseIndex, WhRoom, WhLock)

         _dtLocationType = _msLocationType.DataTable
         _dtZone = _msZone.DataTable
         _dt = _msLocation.DataTable

         ' The grid's zone and location type columns get their lists before the grid is bound, so
         ' each row's stored index is shown as the Description of the matching list entry.
         ' DataTable column names ignore case, so Zone_index here and Zone_Index in the combo box
         ' name the same column.
         With col_Zone
            .DisplayMember = "Description"
            .ValueMember = "Zone_index"
            .DataSource = _dtZone
         End With

         With col_LocationType
            .DisplayMember = "Description"
            .ValueMember = "LocationType_index"
            .DataSource = _dtLocationType
         End With

         grdLocationType.DataSource = _dt

      Catch ex As Exception
         Throw ex
      End Try
   End Sub

   Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
      Me.Close()
   End Sub

   Private Sub setLocationToComboBox()
      Dim _msLocationType As New WMS_STD_Master_Datalayer.ms_LocationType
      Dim _dt As New DataTable

      Try
         _msLocationType.GetAllAsDataTable()
         _dt = _msLocationType.DataTable

         cboLocationType.DataSource = _dt
         cboLocationType.DisplayMember = "Description"
         cboLocationType.ValueMember = "LocationType_Index"
      Catch ex As Exception
         Throw ex
      Finally
         _dt = Nothing
         _msLocationType = Nothing
      End Try
   End Sub

   Private Sub setZoneToComboBox()
      Dim _msZone As New WMS_STD_Master_Datalayer.ms_Zone
      Dim _dt As New DataTable

      Try
         ' The box is emptied before binding. This runs once from Load, when the box has no data
         ' source yet.
         cboZone.Items.Clear()
         _msZone.GetAllAsDataTable()
         _dt = _msZone.DataTable

         cboZone.DataSource = _dt
         cboZone.DisplayMember = "Description"
         cboZone.ValueMember = "Zone_Index"
      Catch ex As Exception
         Throw ex
      Finally
         _dt = Nothing
         _msZone = Nothing
      End Try
   End Sub

   Private Sub setLocationToGrd()
      Dim _msLocation As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Select_Information)
      Dim dt As New DataTable
      Try
         _msLocation.SelectLocation(WareHouseIndex, WhRoom, WhLock)
         dt = _msLocation.DataTable
         cboLocationType.DataSource = dt
      Catch ex As Exception
         Throw ex
      Finally
         dt = Nothing
         _msLocation = Nothing
      End Try
   End Sub

   Private Sub chbMax_Qty_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbMax_Qty.CheckedChanged
      Dim i As Integer = 0
      Try

         ' This runs only when the box becomes checked with text present. Unchecking does nothing,
         ' and a value typed after checking is not applied until the box is toggled again. For
         ' example, 12.5 sets col_MaxQty to 12.5 in every row, while abc makes isDoubel throw on
         ' the first row.
         If chbMax_Qty.Checked = True And txtMax_Qty.Text <> "" Then
            For i = 0 To grdLocationType.Rows.Count - 1
               grdLocationType.Rows(i).Cells("col_MaxQty").Value = isDoubel(txtMax_Qty.Text.ToString)
            Next
         End If

      Catch ex As Exception
         W_MSG_Error(ex.Message)
      End Try
   End Sub

   Private Sub chbMax_Weight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbMax_Weight.CheckedChanged
      Dim i As Integer = 0
      Try

         ' This follows the same rule as the quantity box, applied to col_MaxWeight.
         If chbMax_Weight.Checked = True And txtMax_Weight.Text <> "" Then
            For i = 0 To grdLocationType.Rows.Count - 1
               grdLocationType.Rows(i).Cells("col_MaxWeight").Value = isDoubel(txtMax_Weight.Text.ToString)
            Next
         End If

      Catch ex As Exception
         W_MSG_Error(ex.Message)
      End Try
   End Sub

   Private Sub chbMax_Volume_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbMax_Volume.CheckedChanged
      Dim i As Integer = 0
      Try

         ' This follows the same rule as the quantity box, applied to col_MaxVolume.
         If chbMax_Volume.Checked = True And txtMax_Volume.Text <> "" Then
            For i = 0 To grdLocationType.Rows.Count - 1
               grdLocationType.Rows(i).Cells("col_MaxVolume").Value = isDoubel(txtMax_Volume.Text.ToString)
            Next
         End If

      Catch ex As Exception
         W_MSG_Error(ex.Message)
      End Try
   End Sub

   Private Sub cboLocationType_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLocationType.SelectionChangeCommitted
      Dim i As Integer = 0
      Try
         ' The chosen entry's LocationType_Index is copied to every row only while chbLocationType
         ' is checked. Checking the box after choosing does not copy the current selection until
         ' the combo is committed again.
         If chbLocationType.Checked = True Then
            For i = 0 To grdLocationType.Rows.Count - 1
               grdLocationType.Rows(i).Cells("col_LocationType").Value = cboLocationType.SelectedValue.ToString
            Next
         End If
      Catch ex As Exception
         W_MSG_Error(ex.Message)
      End Try
   End Sub

   Private Sub cboZone_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboZone.SelectionChangeCommitted
      Dim i As Integer = 0
      Try
         ' This works like the location type combo: the chosen zone's Zone_Index goes into
         ' col_Zone of every row, but only while chbZone is checked.
         If chbZone.Checked = True Then
            For i = 0 To grdLocationType.Rows.Count - 1
               grdLocationType.Rows(i).Cells("col_Zone").Value = cboZone.SelectedValue.ToString
            Next
         End If
      Catch ex As Exception
         W_MSG_Error(ex.Message)
      End Try
   End Sub

   Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
      ' One data layer object in update mode is reused for all rows. Each pass overwrites all
      ' seven fields before Update, so no value from an earlier row carries over.
      Dim _msLocation As New WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Update_Information)
      Try
         Dim i As Integer
         Dim chkValue As Double
         ' Every max value is converted once before any Update, so an empty cell stops the save
         ' before any row is written.
         For i = 0 To grdLocationType.Rows.Count - 1
            chkValue = CDbl(grdLocationType.Rows(i).Cells("col_maxqty").Value)
            chkValue = CDbl(grdLocationType.Rows(i).Cells("col_maxweight").Value)
            chkValue = CDbl(grdLocationType.Rows(i).Cells("col_maxvolume").Value)
         Next
         For i = 0 To grdLocationType.Rows.Count - 1
            With _msLocation
               .Location_Index = CStr(grdLocationType.Rows(i).Cells("col_LocationIndex").Value)
               .Location_Alias = CStr(grdLocationType.Rows(i).Cells("col_Alias").Value)
               ' Column lookup by name ignores case, so "col_maxqty" finds col_MaxQty. An empty
               ' cell makes CDbl throw in the check loop above, before any row is written.
               .Max_Qty = CDbl(grdLocationType.Rows(i).Cells("col_maxqty").Value)
               .Max_Weight = CDbl(grdLocationType.Rows(i).Cells("col_maxweight").Value)
               .Max_Volume = CDbl(grdLocationType.Rows(i).Cells("col_maxvolume").Value)
               .LocationType_Index = CStr(grdLocationType.Rows(i).Cells("col_LocationType").Value)
               .Zone_Index = CStr(grdLocationType.Rows(i).Cells("col_Zone").Value)
               .Update()
            End With
         Next
         ' This message is shown only after every row's Update has returned. Any exception skips
         ' it and shows the exception's message instead.
         W_MSG_Information("บันทึกข้อมูลเรียบร้อยแล้ว")
      Catch ex As Exception
         W_MSG_Error(ex.Message)
      End Try
   End Sub

   ''' <summary>
   ''' On text that is not numeric this throws with a message, so the caller shows it once and
   ''' no row is changed.
   ''' </summary>
   Private Function isDoubel(ByVal pStr As String) As Double
      Try
         Return Convert.ToDouble(pStr)
      Catch ex As Exception
         ' The conversion error is replaced by this fixed message, so the user sees the same text
         ' for any input that cannot be read, including empty text.
         Throw New Exception("ข้อความต้องเป็นตัวเลขเท่านั้น")

      End Try
   End Function

#End Region

End Class
