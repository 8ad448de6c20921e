''' <summary>
''' Lets a user pick a process and a document plan number, shows the rows returned for assignment in
''' grdAssignJob and the existing assignment details in grdAssignData, and assigns checked rows to a
''' user chosen from the pnlUser pop-up panel. On load, setData turns the caller's Process_ID into a
''' cboProcess index and, if a document number was given, fills both grids. The user is picked in
''' two steps: btnAssignJob opens the panel, then btnSelectPnl stores the chosen user and priority
''' in the _pnl fields and AssignJobToGrid copies them into the checked rows. Nothing reaches the
''' database until btnSaveAssignJob inserts the rows that now carry a User_Index, or btnDelAssignJob
''' deletes the checked detail rows. Both actions then reload the grids. setData and
''' getDataForAssign hold mirror-image mappings between process IDs and cboProcess indexes, so the
''' two must be changed together.
''' </summary>
Public Class frmAssignJobItem

    ' Call Form No.    10

    Dim _chk_bool As Boolean = False

    ''' <summary>
    ''' Set by the caller through Process_ID, then overwritten from cboProcess by every
    ''' getDataForAssign call; it feeds both queries and every insert.
    ''' </summary>
    Dim _Process_ID As Integer = 0
    Dim _DocumentPlan_Index As String = ""
    Dim _DocumentPlan_No As String = ""


    ''' <summary>
    ''' Filled by btnSelectPnl_Click and copied into checked rows by AssignJobToGrid; priority
    ''' defaults to 1.
    ''' </summary>
    Dim _pnlUser_Index As String = ""
    Dim _pnlUser_Name As String = ""
    Dim _pnlPriority As Integer = 1

    Dim gGroup_Index As String = "0010000000011"

    Public Property DocumentPlan_Index() As String
        Get
            Return _DocumentPlan_Index
        End Get
        Set(ByVal value As String)
            _DocumentPlan_Index = value
        End Set
    End Property

    Public Property DocumentPlan_No() As String
        Get
            Return _DocumentPlan_No
        End Get
        Set(ByVal value As String)
            _DocumentPlan_No = value
        End Set
    End Property


    Public Property Process_ID() As Integer
        Get
            Return _Process_ID
        End Get
        Set(ByVal value As Integer)
            _Process_ID = value
        End Set
    End Property

    Private Sub ShowGroupUser()

        Try

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub frmAssignJobItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AutoGenerateColumns is off so the grids show only their designer columns; errors
        ' rethrown by the helpers end up in the message box here.
        Try
            pnlUser.Visible = False
            grdUser.AutoGenerateColumns = False
            grdAssignJob.AutoGenerateColumns = False
            grdAssignData.AutoGenerateColumns = False
            Call ShowGroupUser()
            LoadUser()
            setData()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub LoadUser()
        Dim tb As New WMS_STD_Master_Datalayer.tb_AssignJobItem
        Try
            grdUser.DataSource = tb.GetUserData("")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub setData()
        Try
            ' Resetting first means a Process_ID with no case below, e.g. 3, leaves index 0, which
            ' getDataForAssign then turns into process 1.
            cboProcess.SelectedIndex = 0
            cboPriority2.SelectedIndex = 0

            Select Case Process_ID
                Case 1
                    cboProcess.SelectedIndex = 0
                Case 2
                    cboProcess.SelectedIndex = 1
                Case 5
                    cboProcess.SelectedIndex = 2
                Case 202
                    cboProcess.SelectedIndex = 3
                Case 4
                    cboProcess.SelectedIndex = 4
            End Select
            txtDoc.Text = DocumentPlan_No

            ' The grids are filled automatically only when the caller supplied a document number.
            If txtDoc.Text.Trim <> "" Then
                Call getDataForAssign()
                Call GetDataAssignJobDetail()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Public Sub GetDataAssignJobDetail()

        Dim tb As New WMS_STD_Master_Datalayer.tb_AssignJobItem
        Try
            ' Uses _Process_ID as last set by getDataForAssign, so callers run that method first;
            ' errors are shown here rather than rethrown.
            grdAssignData.DataSource = tb.GetDataAssignJobDetail(txtDoc.Text, _Process_ID)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnAssignJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssignJob.Click

        Try
            '    ''ตรวจสอบการเลือกรายการ
            If grdAssignJob.Rows.Count < 1 Then
                Return
            End If


            ' The panel only appears when there are rows to assign; the assignment itself happens
            ' when a user is confirmed in the panel.
            pnlUser.Visible = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try



    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            getDataForAssign()
            GetDataAssignJobDetail()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub getDataForAssign()

        Try


            ' Reverse of the setData mapping, e.g. index 3 gives 202; an index with no case, such
            ' as -1, keeps the previous _Process_ID.
            Select Case cboProcess.SelectedIndex
                Case 0
                    _Process_ID = 1
                Case 1
                    _Process_ID = 2
                Case 2
                    _Process_ID = 5
                Case 3
                    _Process_ID = 202
                Case 4
                    _Process_ID = 4
            End Select

            ' Condition text passed to the data layer; single quotes are doubled so a number like
            ' A'1 becomes A''1 inside the literal.
            Dim IsDoc As String = " And DocumentPlan_No ='" & txtDoc.Text.Replace("'", "''") & "'"

            Dim tb As New WMS_STD_Master_Datalayer.tb_AssignJobItem
            grdAssignJob.DataSource = tb.GetDataForAssign(_Process_ID, IsDoc)
        Catch ex As Exception
            Throw ex
        End Try


    End Sub

    Private Sub btnSelectPnl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectPnl.Click
        Try
            _pnlUser_Index = grdUser.CurrentRow.Cells("Col2_User_Index").Value.ToString
            ' Priority is the combo position plus one, so the first entry gives 1.
            _pnlPriority = cboPriority2.SelectedIndex + 1
            _pnlUser_Name = grdUser.CurrentRow.Cells("Col2_UserName").Value.ToString

            Call AssignJobToGrid()

            pnlUser.Visible = False

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnClosepnl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClosepnl.Click
        pnlUser.Visible = False
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Changes grid cells only, so nothing is saved yet; a row that is checked again later is
    ''' overwritten with the newer user and priority.
    ''' </summary>
    Public Sub AssignJobToGrid()

        Try

            ''ตรวจสอบการเลือกรายการ
            If grdAssignJob.Rows.Count < 1 Then
                Return
            End If

            'Loop เลือกรายการ
            For i = 0 To grdAssignJob.Rows.Count - 1

                'ตรวจสอบจากการ Check grid
                If grdAssignJob.Rows(i).Cells("Col_ChkSelect").Value = True Then
                    ' The save step reads User_Index from the bound DataTable, so the assignment
                    ' reaches the database only if this column is bound to that field.
                    grdAssignJob.Rows(i).Cells("Col_User_Index").Value = _pnlUser_Index
                    grdAssignJob.Rows(i).Cells("Col_Priority").Value = _pnlPriority
                    grdAssignJob.Rows(i).Cells("Col_UserName").Value = _pnlUser_Name
                End If

            Next

        Catch ex As Exception
            Throw ex
        End Try


    End Sub

    Private Sub btnSaveAssignJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAssignJob.Click

        Try

            Dim dt As New DataTable
            ' Expects grdAssignJob to be bound to a DataTable by getDataForAssign; AcceptChanges
            ' marks all rows unchanged before filtering.
            dt = grdAssignJob.DataSource
            dt.AcceptChanges()

            ' Keeps only rows given a user; rows whose User_Index is null also fail this
            ' comparison and are skipped.
            Dim strFil As String = " User_Index <> '' "

            Dim Dr As DataRow() = dt.Select(strFil)

            Dim tb As New WMS_STD_Master_Datalayer.tb_AssignJobItem
            If Dr.Length < 1 Then Return

            For Each d As DataRow In Dr

                ' Priority is state on the data-layer object, so it must be set before each insert
                ' that reads it.
                tb.Priority = d("Priority")

                tb.InsertAssignJobByOne(d("User_Index"), _Process_ID, d("Documentplan_No").ToString, d("DocumentPlan_Index").ToString, d("DocumentPlanItem_Index").ToString, d("Sku_Index").ToString, d("Package_Index").ToString, _
                                        d("Qty"), d("Total_Qty"), d("Weight"), d("Volume"), d("Location_Index").ToString, d("Tag_No").ToString, d("TAG_Index").ToString, d("Plot").ToString)

                ' Runs once per inserted row, so a user given three rows is updated three times.
                tb.UpdateUserJobCount(d("User_Index"))

            Next

            MsgBox("มอบหมายงานเรียบร้อย")

            ' Reloads both grids so they show the data after the save.
            Call getDataForAssign()
            Call GetDataAssignJobDetail()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        Try
            Call CheckAll()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Copies chkAll's state to every row, so unchecking chkAll also clears every row.
    ''' </summary>
    Public Sub CheckAll()

        Try

            ''ตรวจสอบการเลือกรายการ
            If grdAssignJob.Rows.Count < 1 Then
                Return
            End If

            'Loop เลือกรายการ

            For i = 0 To grdAssignJob.Rows.Count - 1

                grdAssignJob.Rows(i).Cells("Col_ChkSelect").Value = chkAll.Checked

            Next

        Catch ex As Exception
            Throw ex
        End Try


    End Sub


    Private Sub btnDelAssignJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAssignJob.Click
        Call deleteAssignJobData()
    End Sub

    Public Sub deleteAssignJobData()

        Try

            Dim tb As New WMS_STD_Master_Datalayer.tb_AssignJobItem

            Dim dt As New DataTable
            dt = grdAssignData.DataSource
            dt.AcceptChanges()

            ' Selects the ticked detail rows; each one is deleted by its AssignJob_Index and
            ' AssignJobItem_Index pair.
            Dim strFil As String = " chkSelect <> false "
            Dim Dr As DataRow() = dt.Select(strFil)

            ''ตรวจสอบการเลือกรายการ
            If Dr.Length < 1 Then
                Return
            End If

            'Loop Delete Data
            For Each d As DataRow In Dr

                tb.DeleteAssignJobData(d("AssignJob_Index").ToString, d("AssignJobItem_Index").ToString)

            Next

            ' Reloads both grids after deleting.
            Call getDataForAssign()
            Call GetDataAssignJobDetail()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub chk2All_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk2All.CheckedChanged

        Call CheckAll2()

    End Sub


    Public Sub CheckAll2()

        Try

            ''ตรวจสอบการเลือกรายการ
            If grdAssignData.Rows.Count < 1 Then
                Return
            End If

            'Loop เลือกรายการ

            For i = 0 To grdAssignData.Rows.Count - 1

                ' Same as CheckAll, but for the assignment detail grid and chk2All.
                grdAssignData.Rows(i).Cells("Col3_ChkSelect").Value = chk2All.Checked

            Next

        Catch ex As Exception
            Throw ex
        End Try


    End Sub

    Private Sub grdUser_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdUser.DoubleClick
        ' A double-click picks the user the same way as the select button, using the grid's
        ' current row.
        btnSelectPnl_Click(sender, e)
    End Sub
End Class
