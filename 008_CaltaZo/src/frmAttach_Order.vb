' Attaches files to a single attachment item and keeps the list of them in a grid. On load, the
' public fields the caller fills are copied into the header text boxes, the storage folder is
' resolved, and the item's stored attachments are loaded into the grid. Browse adds a picked file
' as a pending row, marked by col_status 1, while stored rows carry 0 and their Attach_Index. Save
' copies each pending file into the storage folder when one is set, inserts its record, and marks
' the row as stored. Delete removes the current row, and for a stored row it also deletes the
' record.
Imports GarteMex
Imports BELLENEX_Formula
Imports System.Data.SqlClient

Public Class frmAttach_Order
    ''' <summary>
    ''' These public fields must be set by the caller before the form loads, because the Load
    ''' handler copies them into the text boxes and Save writes them into every new record.
    ''' </summary>
    Public strPLOT As String = ""
    Public StrAttachmentID As String = ""
    Public strRef1 As String = ""
    Public strRef2 As String = ""
    Public strAttachmentItem As String = ""
    Public strSkuIndex As String = ""
    Public strSkuName As String = ""
    Public strSupplierIndex As String = ""
    Public strSupplierName As String = ""
    Public _CurrentAttach_Index As String = ""
    Public _Attach_Index As String = ""
    Public _Mfg_Date As String = ""
    Public _Exp_Date As String = ""
    Enum enmOperation_Type
        ADDNEW
        UPDATE
        NULL
    End Enum
    Private _DEFAULT_Attach_Path As String = ""
    Public _Status As enmOperation_Type
    ''' <summary>
    ''' Setting this before the form is shown has no lasting effect, because the Load handler calls
    ''' SetAttach_Path, which overwrites the backing field.
    ''' </summary>
    Public Property DEFAULT_Attach_Path() As String
        Get
            Return _DEFAULT_Attach_Path
        End Get
        Set(ByVal value As String)
            _DEFAULT_Attach_Path = value
        End Set
    End Property
    Public Property Status() As enmOperation_Type
        Get
            Return _Status
        End Get
        Set(ByVal value As enmOperation_Type)
            _Status = value
        End Set
    End Property
    ''' <summary>
    ''' Resolves the storage folder from one of two sources, chosen by the UseLocalPath app setting.
    ''' If neither source gives a value, the folder stays empty, and Save then stores each file's
    ''' original path without copying it.
    ''' </summary>
    Public Sub SetAttach_Path()
        Dim Config_Path As New config_CustomSetting
        Dim DT_Path As New DataTable
        Dim UseLocalPath As String
        Try
            UseLocalPath = System.Configuration.ConfigurationSettings.AppSettings("UseLocalPath").ToString
            ' The string setting is compared numerically, so a value of "0" selects the
            ' ATTACH_PATH app setting, and any other number selects the DEFAULT_Attach_Path config
            ' row.
            If (UseLocalPath) = 0 Then
                _DEFAULT_Attach_Path = System.Configuration.ConfigurationSettings.AppSettings("ATTACH_PATH").ToString
            Else
                Config_Path.GetConfig_Value("DEFAULT_Attach_Path", "")
                DT_Path = Config_Path.DataTable
                If DT_Path.Rows.Count > 0 Then
                    ' Only the first matching config row is used.
                    _DEFAULT_Attach_Path = DT_Path.Rows(0).Item("Config_Value").ToString
                Else
                    _DEFAULT_Attach_Path = ""
                End If
            End If
        Catch ex As Exception
            Throw ex
        Finally
            DT_Path = Nothing
            Config_Path = Nothing
        End Try
    End Sub

    Private Sub frmAttach_Receive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim FrmW_Language As New W_Language(W_Language.enmLanguage.Thai)
            FrmW_Language.SwitchLanguage(Me)
            FrmW_Language.SW_Language_Column(Me, grdAttach_Order)
            Dim Attach_ItemName = strAttachmentItem
            txtDocument_No.Text = StrAttachmentID
            txtPLOT.Text = strPLOT
            txtSKU_ID.Text = strSkuName
            txtSupplier_Id.Text = strSupplierName
            txtRefNo1.Text = strRef1
            txtRefNo2.Text = strRef2
            txtMfg_Date.Text = _Mfg_Date
            txtExp_Date.Text = _Exp_Date
            ' The storage folder must be resolved before any Save, which needs
            ' _DEFAULT_Attach_Path to decide whether files are copied.
            SetAttach_Path()
            _Attach_Index = _CurrentAttach_Index
            getAttach_Receive(strAttachmentItem)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtFileName.Text = OpenFileDialog1.FileName
            End If
            ' PicOrder also runs when the dialog is cancelled, but it adds nothing then, because
            ' the file name box is empty.
            PicOrder()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Appends a pending row for the file named in txtFileName, then clears the box, so the same
    ''' pick is never added twice.
    ''' </summary>
    Public Sub PicOrder()
        Dim Row_Receive As Integer
        Try
            If txtFileName.Text <> "" Then
                Row_Receive = grdAttach_Order.Rows.Add()
                ' The order number is the new row's zero-based position plus one, so the fourth
                ' row shows 4.
                grdAttach_Order.Rows(Row_Receive).Cells("Col_Order").Value = grdAttach_Order.Rows(Row_Receive).Index + 1
                grdAttach_Order.Rows(Row_Receive).Cells("Col_FileName").Value = txtFileName.Text
                ' Status 1 marks the row as not yet saved, and Save processes only rows with this
                ' status.
                grdAttach_Order.Rows(Row_Receive).Cells("col_status").Value = 1
            End If
            txtFileName.Text = ""
        Catch ex As Exception
            Throw ex
        Finally

        End Try
    End Sub

    Private Sub grdAttach_Order_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAttach_Order.CellDoubleClick
        ' Opens the file with the program the shell associates with it, using the stored path or
        ' the picked local path.
        System.Diagnostics.Process.Start(grdAttach_Order.CurrentRow.Cells("Col_FileName").Value)
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the stored attachment records of the given item, replacing every row
    ''' that is shown.
    ''' </summary>
    Private Sub getAttach_Receive(ByVal Attach_Item_Index As String)
        Dim TbAttachment As New BELLENEX_DataLayer.tb_Attachment
        Dim DtSource As New DataTable
        Dim RowReceive As Integer
        Try
            TbAttachment.getAttach_ReceiveDetail(Attach_Item_Index)
            DtSource = TbAttachment.DataTable
            grdAttach_Order.DataSource = Nothing
            ' Clearing first means that loaded rows start at index 0, so RowReceive addresses the
            ' row that was just added.
            grdAttach_Order.Rows.Clear()
            For RowReceive = 0 To DtSource.Rows.Count - 1
                With grdAttach_Order
                    grdAttach_Order.Rows.Add()
                    .Rows(RowReceive).Cells("Col_FileName").Value = DtSource.Rows(RowReceive).Item("Attach_FileName").ToString
                    ' The last row is the one just added, so with three records the order numbers
                    ' come out as 1, 2 and 3.
                    .Rows(RowReceive).Cells("Col_Order").Value = grdAttach_Order.Rows.Item(grdAttach_Order.Rows.Count - 1).Index + 1
                    ' Status 0 with a Col_Index marks a row as already stored, so Save skips it
                    ' and Delete removes its record.
                    .Rows(RowReceive).Cells("col_status").Value = 0
                    .Rows(RowReceive).Cells("Col_Index").Value = DtSource.Rows(RowReceive).Item("Attach_Index").ToString
                End With
            Next RowReceive
            Exit Sub
        Catch ex As Exception
            Throw ex
        Finally
            TbAttachment = Nothing
            DtSource = Nothing
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If grdAttach_Order.Rows.Count > 0 Then
            Dim Attach_Order As frmImage_Attach
            Dim dt As New DataTable
            Dim Db As New tb_Attachment
            Attach_Order = New frmImage_Attach
            ' The preview form is given the current row's file name, shown modally, and disposed
            ' once it is closed.
            Attach_Order.Parameter_Image = CType(grdAttach_Order.CurrentRow.Cells("Col_FileName").Value, String)
            Attach_Order.ShowDialog()
            Attach_Order.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Stores the rows added on this screen (status 1): each file is copied into the attach folder
    ''' when one is set, and a tb_Attachment row is written for the attachment item.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            For Each Row As DataGridViewRow In grdAttach_Order.Rows
                ' Appending "" turns an empty cell into "", which Val reads as 0, so rows with no
                ' status are skipped too.
                If Val(Row.Cells("col_status").Value & "") <> 1 Then Continue For
                Dim TbAttachment As New tb_Attachment
                Dim objAutoNumber As New Sy_AutoNumber
                Dim strFileName As String = Row.Cells("Col_FileName").Value.ToString
                If _DEFAULT_Attach_Path <> "" Then
                    Dim strTarget As String = System.IO.Path.Combine(_DEFAULT_Attach_Path, System.IO.Path.GetFileName(strFileName))
                    ' The copy keeps the file name and overwrites any file of that name in the
                    ' folder, so C:\scan\a.jpg becomes <folder>\a.jpg. The record then stores the
                    ' copied path.
                    System.IO.File.Copy(strFileName, strTarget, True)
                    strFileName = strTarget
                End If
                With TbAttachment
                    ' A new key is drawn for each file, before the insert.
                    .Attach_Index = objAutoNumber.getSys_Value("Attach_Index")
                    .Attach_Item_Index = strAttachmentItem
                    .Attach_Id = StrAttachmentID
                    .Sku_Index = strSkuIndex
                    .Supplier_Index = strSupplierIndex
                    .PLot = strPLOT
                    .Ref_No1 = strRef1
                    .Ref_No2 = strRef2
                    .Attach_FileName = strFileName
                    .Insert()
                    Row.Cells("Col_FileName").Value = strFileName
                    Row.Cells("Col_Index").Value = .Attach_Index
                    ' Resetting the status means that a second Save does not insert the row again.
                    ' If a row throws, the rows before it stay saved and marked 0, and the later
                    ' rows stay pending.
                    Row.Cells("col_status").Value = 0
                End With
            Next
            W_Language.W_MSG_Information_ByIndex(1)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim Attach_Index As String
        Dim TbAttachment As tb_Attachment
        If grdAttach_Order.Rows.Count = 0 Then
            Exit Sub
        End If
        Try
            Attach_Index = ""
            If W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                TbAttachment = New tb_Attachment
                ' Pending rows have no Col_Index, so for them only the grid row is removed, and no
                ' record is touched.
                If grdAttach_Order.Rows(grdAttach_Order.CurrentRow.Index).Cells("Col_Index").Value IsNot Nothing Then
                    Attach_Index = grdAttach_Order.Rows(grdAttach_Order.CurrentRow.Index).Cells("Col_Index").Value.ToString
                    TbAttachment.Delete_Attach(Attach_Index)
                End If
                ' For a stored row, the grid row is removed only after Delete_Attach returns. If it
                ' throws, the row stays and the error is shown.
                grdAttach_Order.Rows.RemoveAt(grdAttach_Order.CurrentRow.Index)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
