' Shows the suggested locations stored for one customer and lets the user add, delete and save
' them. The caller must set Customer_Indexs, Customer_Id and Customer_Name before the form loads,
' because Load filters the query by Customer_Indexs and copies the other two into the header text
' boxes. The DataTable bound to grdSettingReservLocation is the shared working state: Add appends
' rows to it, Save inserts the ticked rows that have no Running_Index, and Delete removes rows
' from it and, for stored rows, from the database. The grid's row events keep the row-count label
' current.
Imports WMS_STD_Master
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Formula.W_Module.W_Formula
Imports WMS_STD_Master.ms_User_Detail
Imports WMS_STD_VRWareHouse

Public Class frmLocationStoredSet
    Dim _Customer_Indexs As String
    ''' <summary>
    ''' The value is placed unquoted into the search filter and is also set as Customer_Index on
    ''' every record that Save inserts.
    ''' </summary>
    Public Property Customer_Indexs() As String
        Get
            Return _Customer_Indexs
        End Get
        Set(ByVal value As String)
            _Customer_Indexs = value
        End Set
    End Property
    Dim _Customer_Name As String
    Public Property Customer_Id() As String
        Get
            Return _Customer_Id
        End Get
        Set(ByVal value As String)
            _Customer_Id = value
        End Set
    End Property

    Dim _Customer_Id As String

    Public Property Customer_Name() As String
        Get
            Return _Customer_Name
        End Get
        Set(ByVal value As String)
            _Customer_Name = value
        End Set
    End Property
    Dim _datatable As New DataTable
    Public Property DataTable() As DataTable
        Get
            Return _datatable
        End Get
        Set(ByVal value As DataTable)
            _datatable = value
        End Set
    End Property
    Public Enum enuOperation_Type As Integer
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        CANCEL
        [NULL]
    End Enum
    Dim objStatus As enuOperation_Type
   
    Private Sub frmLocationStoredSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim ObjLanguage As New W_Language
            ObjLanguage.SwitchLanguage(Me, -10)

            ' Binding the grid here also raises RowsAdded, so the count label is filled during
            ' load; ClearSelection then leaves no row highlighted.
            getLocationStoredSet()
            grdSettingReservLocation.ClearSelection()


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Using frm As New frmAddLocationStoredSet
            Try
                ' The dialog gets a copy, so the grid's table changes only through the append
                ' below. Rows come back by ItemArray, which needs the same column order in both
                ' tables. If the dialog returns no rows, the grid is left as it was.
                frm.DataTable = DirectCast(grdSettingReservLocation.DataSource, DataTable).Copy()
                frm.ShowDialog()
                If frm.DataTable.Rows.Count > 0 Then

                    Dim dt As DataTable = CType(grdSettingReservLocation.DataSource, DataTable)

                    For Each dr As DataRow In frm.DataTable.Rows
                        dt.Rows.Add(dr.ItemArray)
                    Next

                    grdSettingReservLocation.DataSource = dt

                End If

            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        End Using
    End Sub

    Private Sub getLocationStoredSet()
        Dim objds As ms_Customer_SugguestLocation
        Dim m_dt As DataTable

        objds = New ms_Customer_SugguestLocation(ms_Customer_SugguestLocation.enuOperation_Type.SEARCH)
        Try
            ' The condition is appended to the search as given, e.g. Customer_Indexs "5" gives
            ' "AND ms_Customer_SugguestLocation.Customer_Index = 5 ".
            objds.GetSettingReservLocation(String.Format("AND ms_Customer_SugguestLocation.Customer_Index = {0} ", _Customer_Indexs))
            m_dt = objds.DataTable
            txtCustomer_Index.Text = _Customer_Id
            txtCustomer_Name.Text = _Customer_Name
            Me.grdSettingReservLocation.DataSource = m_dt
        Catch ex As Exception
            Throw (ex)
        End Try
    End Sub
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim objDetails As New ms_Customer_SugguestLocation

        Dim objHeader As ms_Customer_SugguestLocation
        Dim ListDetail As New List(Of ms_Customer_SugguestLocation)
        ' Marks every row in the bound table as unchanged before the ticked rows are selected.
        CType(grdSettingReservLocation.DataSource, DataTable).AcceptChanges()

        ' A null Running_Index marks a row that is not yet stored, so only rows that were added
        ' and then ticked are inserted. Unticked new rows are not saved.
        Dim drFiter As DataRow() = CType(grdSettingReservLocation.DataSource, DataTable).Select("chkSelect = 1 AND Running_Index Is NULL ")
        Try
            If drFiter.Length > 0 Then

                For Each drow As DataRow In drFiter
                    objDetails = New ms_Customer_SugguestLocation(ms_Customer_SugguestLocation.enuOperation_Type.ADDNEW)
                    objDetails.Customer_Index = _Customer_Indexs
                    objDetails.Location_Index = drow.Item("Location_Index").ToString()
                    ' Each inserted location gets the same priority, "0".
                    objDetails.Priorty = "0"
                    ListDetail.Add(objDetails)
                Next

                ' All the detail records go into one header object, so a single Insert call writes
                ' the whole batch.
                objHeader = New ms_Customer_SugguestLocation(ms_Customer_SugguestLocation.enuOperation_Type.ADDNEW, ListDetail)

                objHeader.Insert_Customer_SugguestLocation()
                objHeader = Nothing
                W_Language.W_MSG_Information("บันทึกข้อมูลเรียบร้อย")
            End If
        Catch ex As Exception
            objDetails.Dispose()
            ListDetail = Nothing
            W_Language.W_MSG_Error(ex.Message)
        Finally
            objDetails.Dispose()
            ListDetail = Nothing

            Me.Close()
        End Try
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' An empty grid has nothing to delete, so no confirmation is shown.
        If grdSettingReservLocation.Rows.Count <= 0 Then
            Exit Sub
        End If

        If MessageBox.Show("ต้องการลบหรือไม่", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            Try
                Dim objdetail As ms_Customer_SugguestLocation
                objdetail = New ms_Customer_SugguestLocation
                Dim dt As DataTable = CType(grdSettingReservLocation.DataSource, DataTable)
                ' ถ้าเป็นการลบรายการที่บันทึกแล้ว
                Dim dr As DataRow()
                ' Rows with a Running_Index are already stored. Each one is deleted in the
                ' database by Customer_Index and Running_Index, then removed from the table.
                ' Select returns a separate array, so removing rows inside the loop does not
                ' affect the loop. If a database delete throws, the rows already handled stay
                ' removed and the rest remain.
                dr = dt.Select("chkSelect = true AND Running_Index Is NOT NULL")
                If dr.Length > 0 Then
                    For Each drw As DataRow In dr
                        objdetail.Delete_Master(drw("Customer_Index").ToString(), drw.Item("Running_Index").ToString())
                        dt.Rows.RemoveAt(dt.Rows.IndexOf(drw))
                    Next
                End If
                ' ถ้าเป็นการลบรายการที่ยังไม่ได้บันทึก
                Dim dr2 As DataRow()
                ' Unsaved ticked rows exist only in the table, so removing them from the table is
                ' enough.
                dr2 = dt.Select("chkSelect = true AND Running_Index Is NULL")
                If dr2.Length > 0 Then
                    For Each drw As DataRow In dr2
                        dt.Rows.RemoveAt(dt.Rows.IndexOf(drw))
                    Next
                End If
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        Dim i As Integer
        Try
            If grdSettingReservLocation.Rows.Count > 0 Then
                For i = 0 To grdSettingReservLocation.Rows.Count - 1
                    ' Writes the check state straight into each grid row's chkSelect cell, so the
                    ' next Save or Delete sees every row as ticked or as unticked.
                    grdSettingReservLocation.Rows(i).Cells("chkSelect").Value = chkAll.Checked
                Next
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Sub SetnumRows()
        Dim intTotal As Integer = 0
        Try
            intTotal = grdSettingReservLocation.Rows.Count
            If intTotal > 0 Then
                ' Builds the label from three message texts with the count placed twice. For 12
                ' rows it reads text 400028, a space, "12", text 400029, "12", then text 400030.
                Me.lblCountRows.Text = W_Language.GetMessage_Data("400028") & " " + CStr(intTotal) + W_Language.GetMessage_Data("400029") + CStr(intTotal) + W_Language.GetMessage_Data("400030")
            Else
                ' With no rows, one fixed message is shown.
                Me.lblCountRows.Text = W_Language.GetMessage_Data("400031")
            End If
        Catch ex As Exception
            Throw (ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for each binding or append of rows, keeping the count label in step with the grid.
    ''' </summary>
    Private Sub grdSettingReservLocation_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grdSettingReservLocation.RowsAdded
        Try

            SetnumRows()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for each row removed by Delete, so the label drops to the empty message when the last
    ''' row is removed.
    ''' </summary>
    Private Sub grdSettingReservLocation_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles grdSettingReservLocation.RowsRemoved
        Try
            SetnumRows()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


End Class
