' Edits the problem record of one manifest item and reports the result back to the caller. Load
' binds the status list and selects Status_Manifest. It then reads all items of the manifest and
' fills the fields from the row whose index matches TransportManifestItem_Index. Save copies the
' fields into an item object, runs the update, sets Problem_Status from the Problem box and
' closes. Callers set the public indexes and Status_Manifest before ShowDialog, then read
' Problem_Status and cboStatusManifest.SelectedValue afterwards.
Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_Master

''' <summary>
''' Records the delivery problem of one manifest item (problem, solution, who is charged or paid,
''' damage, complaint) and hands the result back through Problem_Status and cboStatusManifest.
''' </summary>
Public Class frmTransportProblem
    Inherits System.Windows.Forms.Form

    Public Enum WithDraw_Mode
        ADD = 0
        EDIT = 1
    End Enum

    Private _Mode As WithDraw_Mode
    Public TransportManifest_Index As String = ""
    Public TransportManifestItem_Index As String = ""
    Public IsSubManifest As Integer = 0
    Public Status_Manifest As Integer = 0
    ''' <summary>
    ''' Stays False unless Save completes. A caller reading it after Exit or after a failed save
    ''' gets False.
    ''' </summary>
    Public Problem_Status As Boolean = False

    Friend WithEvents cboStatusManifest As System.Windows.Forms.ComboBox
    Friend WithEvents txtJobProblem_Desc As System.Windows.Forms.TextBox
    Friend WithEvents txtJobSolution_Desc As System.Windows.Forms.TextBox
    Friend WithEvents chkProblem As System.Windows.Forms.CheckBox
    Friend WithEvents chkTransportCharged As System.Windows.Forms.CheckBox
    Friend WithEvents chkTransportPaid As System.Windows.Forms.CheckBox
    Friend WithEvents chkDamage As System.Windows.Forms.CheckBox
    Friend WithEvents chkComplaint As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button

    Public Sub New(ByVal pMode As WithDraw_Mode)
        _Mode = pMode
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.cboStatusManifest = New ComboBox With {.Name = "cboStatusManifest", .DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(130, 12), .Width = 250}
        Me.txtJobProblem_Desc = New TextBox With {.Name = "txtJobProblem_Desc", .Multiline = True, .Location = New Point(130, 42), .Size = New Size(250, 50)}
        Me.txtJobSolution_Desc = New TextBox With {.Name = "txtJobSolution_Desc", .Multiline = True, .Location = New Point(130, 100), .Size = New Size(250, 50)}
        Me.chkProblem = New CheckBox With {.Name = "chkProblem", .Text = "Problem", .Location = New Point(12, 160), .AutoSize = True}
        Me.chkTransportCharged = New CheckBox With {.Name = "chkTransportCharged", .Text = "Transport charged", .Location = New Point(130, 160), .AutoSize = True}
        Me.chkTransportPaid = New CheckBox With {.Name = "chkTransportPaid", .Text = "Transport paid", .Location = New Point(270, 160), .AutoSize = True}
        Me.chkDamage = New CheckBox With {.Name = "chkDamage", .Text = "Damaged", .Location = New Point(130, 185), .AutoSize = True}
        Me.chkComplaint = New CheckBox With {.Name = "chkComplaint", .Text = "Complaint", .Location = New Point(270, 185), .AutoSize = True}
        Me.btnSave = New Button With {.Name = "btnSave", .Text = "Save", .Location = New Point(214, 220), .Size = New Size(80, 28)}
        Me.btnExit = New Button With {.Name = "btnExit", .Text = "Exit", .Location = New Point(300, 220), .Size = New Size(80, 28)}
        Me.Controls.Add(New Label With {.Name = "lblStatusManifest", .Text = "Status", .Location = New Point(12, 15), .AutoSize = True})
        Me.Controls.Add(New Label With {.Name = "lblJobProblem_Desc", .Text = "Problem", .Location = New Point(12, 45), .AutoSize = True})
        Me.Controls.Add(New Label With {.Name = "lblJobSolution_Desc", .Text = "Solution", .Location = New Point(12, 103), .AutoSize = True})
        Me.Controls.AddRange(New Control() {cboStatusManifest, txtJobProblem_Desc, txtJobSolution_Desc, chkProblem, chkTransportCharged, chkTransportPaid, chkDamage, chkComplaint, btnSave, btnExit})
        Me.Name = "frmTransportProblem"
        Me.Text = "Transport problem"
        Me.ClientSize = New Size(395, 260)
        Me.StartPosition = FormStartPosition.CenterParent
    End Sub

    Private Sub frmTransportProblem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim oStatus As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.READ_DELIVERY_RESULT)
            oStatus.getDeliveryResult_Status()
            With cboStatusManifest
                .DataSource = oStatus.DataTable
                .DisplayMember = "Description"
                .ValueMember = "Status"
            End With
            ' Status_Manifest is matched against the Status column of the list bound just above.
            cboStatusManifest.SelectedValue = Status_Manifest

            Dim oItem As New tb_TransportManifestItem(tb_TransportManifestItem.enuOperation_Type.SEARCH)
            oItem.GetAllAsDataTable_ByIndex(TransportManifest_Index)
            ' The manifest's items are filtered here in memory, with quotes doubled. With no match
            ' the fields stay empty and unchecked. With several matches the last one fills the
            ' fields.
            For Each dr As DataRow In oItem.DataTable.Select("TransportManifestItem_Index = '" & TransportManifestItem_Index.Replace("'", "''") & "'")
                txtJobProblem_Desc.Text = dr("JobProblem_Desc").ToString
                txtJobSolution_Desc.Text = dr("JobSolution_Desc").ToString
                chkProblem.Checked = IsTrue(dr("chk_Problem"))
                chkTransportCharged.Checked = IsTrue(dr("isTransportCharged"))
                chkTransportPaid.Checked = IsTrue(dr("isTransportPaid"))
                chkDamage.Checked = IsTrue(dr("IsDamage_Delivered"))
                chkComplaint.Checked = IsTrue(dr("IsComplaint_Delivered"))
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Shared Function IsTrue(ByVal pValue As Object) As Boolean
        ' DBNull reads as False, and any other value goes through CBool. For example, 0 gives
        ' False and 1 gives True. Text that is neither a Boolean nor a number throws, and Load
        ' shows the error.
        Return Not IsDBNull(pValue) AndAlso CBool(pValue)
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim oHeader As New tb_TransportManifestItem
            With oHeader
                .TransportManifest_Index = TransportManifest_Index
                .TransportManifestItem_Index = TransportManifestItem_Index
                .JobProblem_Desc = txtJobProblem_Desc.Text
                .JobSolution_Desc = txtJobSolution_Desc.Text
                .IsTransportCharged = chkTransportCharged.Checked
                .IsTransportPaid = chkTransportPaid.Checked
                .IsDamage_Delivered = chkDamage.Checked
                .IsComplaint_Delivered = chkComplaint.Checked
                .chk_Problem = chkProblem.Checked
            End With
            ' The UPDATE object is built from the filled item object.
            Dim oUpdate As New tb_TransportManifestItem(tb_TransportManifestItem.enuOperation_Type.UPDATE, oHeader)
            oUpdate.Update_JobPrblam()
            ' An exception in the update skips this line and Close, so the form stays open and
            ' Problem_Status keeps its old value.
            Problem_Status = chkProblem.Checked
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
