' Edits one report configuration record. Load binds the process list, then in UPDATE mode reads
' the record named by Report_Name into the controls. Save checks Seq, copies the trimmed control
' values into a config_Report and inserts or updates it according to objStatus. The caller sets
' objStatus and Report_Name before the form loads.
#Region "Option"
Option Explicit On
 
#End Region
Public Class frmConfigReport

#Region "Property"
    ''' <summary>
    ''' In UPDATE mode this is the key passed to GetDataConfigReport, so it must be set before Load
    ''' runs.
    ''' </summary>
    Private _report_Name As String
    Property Report_Name() As String
        Get
            Return _report_Name
        End Get
        Set(ByVal value As String)
            _report_Name = value
        End Set
    End Property

    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        CHECK_BALANCE = 4
        NULL = 5
    End Enum
    ''' <summary>
    ''' Only ADDNEW and UPDATE have any effect here. With any other value the form loads blank and
    ''' Save runs its checks but writes nothing. Unset, it is ADDNEW (0).
    ''' </summary>
    Public objStatus As enuOperation_Type
#End Region

#Region "frmConfigReport_Load"
    Private Sub frmConfigReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo must be bound before the record sets SelectedValue, so the stored Process_Id
        ' has an item to match.
        Call GetmsProcess()

        Select Case objStatus
            Case enuOperation_Type.UPDATE
                Dim objConfigReport As New config_Report
                Dim dtConfig As New DataTable
                ' Only the first returned row is used, and no rows leaves the controls empty.
                objConfigReport.GetDataConfigReport(_report_Name, "")
                dtConfig = objConfigReport.DataTable
                If dtConfig.Rows.Count > 0 Then
                    txtReportName.Text = dtConfig.Rows(0).Item("Report_Name").ToString
                    txtReportGroup.Text = dtConfig.Rows(0).Item("Report_Group").ToString
                    txtSeq.Text = dtConfig.Rows(0).Item("Seq").ToString
                    txtDataSetName.Text = dtConfig.Rows(0).Item("DataSet_Name").ToString
                    txtDataTableName.Text = dtConfig.Rows(0).Item("DataTable_Name").ToString
                    txtViewName.Text = dtConfig.Rows(0).Item("View_Name").ToString
                    txtReportPath.Text = dtConfig.Rows(0).Item("Report_Path").ToString
                    txtDescription.Text = dtConfig.Rows(0).Item("Description").ToString
                    cboProcessId.SelectedValue = dtConfig.Rows(0).Item("Process_Id").ToString
                    ' Only a value of 1 checks the box; any other value unchecks it.
                    If dtConfig.Rows(0).Item("IsVisible") = 1 Then
                        chkIsVisible.Checked = True
                    Else
                        chkIsVisible.Checked = False
                    End If
                End If
        End Select
    End Sub
#End Region

#Region "GetmsProcess"
    Private Sub GetmsProcess()
        Try
            Dim objConfigReport As New config_Report
            Dim dtProcess As New DataTable
            objConfigReport.GetDatamsProcess()
            dtProcess = objConfigReport.DataTable
            With cboProcessId
                .DataSource = dtProcess
                .ValueMember = "Process_Id"
                .DisplayMember = "Process_Name"
            End With
        Catch ex As Exception
            ' On failure the combo stays unbound, so Save later reads no selection.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "btnSave_Click"
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Stored as 1 or 0, the same form Load reads back.
            Dim _IsVisiable As Integer
            If chkIsVisible.Checked = True Then
                _IsVisiable = 1
            Else
                _IsVisiable = 0
            End If

            ' IsNumeric accepts decimals, which CInt then rounds: "3.5" is saved as 4 and "2.5" as
            ' 2.
            If IsNumeric(txtSeq.Text.Trim) = False Then
                W_Language.W_MSG_Information("Seq ระบุเป็นตัวเลข")
                Exit Sub
            End If

            Dim objConfigReport As New config_Report

            With objConfigReport
                .Report_Name = txtReportName.Text.Trim
                .Report_Group = txtReportGroup.Text.Trim
                .Seq = CInt(txtSeq.Text.Trim)
                .DataSet_Name = txtDataSetName.Text.Trim
                .DataTable_Name = txtDataTableName.Text.Trim
                .View_Name = txtViewName.Text.Trim
                .Report_Path = txtReportPath.Text.Trim
                .Description = txtDescription.Text.Trim
                ' With no selection, SelectedValue is Nothing and CInt gives 0.
                .Process_Id = CInt(cboProcessId.SelectedValue)
                .IsVisible = _IsVisiable
            End With

            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' Insert has no result to check, so message 1 is always shown.
                    objConfigReport.Insert()
                    W_Language.W_MSG_Information_ByIndex(1)
                Case enuOperation_Type.UPDATE
                    ' True shows message 1 and False shows message 2.
                    Dim blnResult As Boolean = objConfigReport.Update()
                    If blnResult = True Then
                        W_Language.W_MSG_Information_ByIndex(1)
                    Else
                        W_Language.W_MSG_Information_ByIndex(2)
                    End If
            End Select

        Catch ex As Exception
            ' Conversion or data errors are shown as a message, and the form stays open.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "btnExit_Click"
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Closes without saving any edits.
        Me.Close()
    End Sub
#End Region

End Class
