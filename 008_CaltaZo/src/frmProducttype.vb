' A form for adding or editing one product type record, which holds an ID, a description and an
' item life in years, months and days. The caller sets SaveType and, for an edit,
' ProductType_Index before the form is shown. Load then looks the record up by that index and
' fills the text boxes. btnSave_Click checks the boxes and hands off to saveProductType, which
' checks the ID for duplicates, writes through ms_ProductType and closes the form once the write
' returns. Errors from saving are shown by the click handler's Catch, and errors from loading by
' Load's own Catch.
Imports GarteMex
Imports WMS_STD_Master_Datalayer.ms_ProductType
Imports BELLENEX_Formula.W_Language
Imports BELLENEX_Formula
Public Class frmProducttype
    ''' <summary>
    ''' 0 adds a new product type and 1 edits an existing one; any other value makes Load and Save
    ''' do nothing.
    ''' </summary>
    Public SaveType As Integer = 0
    ''' <summary>
    ''' Holds the ID the record had when it was opened. In edit mode saveProductType compares the
    ''' typed ID with it to decide whether a duplicate lookup is needed.
    ''' </summary>
    Private _ProductType_ID_Old As String = ""
    ''' <summary>
    ''' Identifies the record to edit. Load searches by it and the edit save writes back to it, so
    ''' it must be set before the form loads with SaveType 1.
    ''' </summary>
    Private _ProductType_Index As String = ""
    ''' <summary>
    ''' เอาไว้ดึง ID ของชนิดสินค้าที่เคยใช้ ไปใช้ในการประกาศตัวแปร SEARCH อย่าลืมประกาศ New Instance ตลอดด้วย
    ''' </summary>
    Public Property ProductType_Index() As String
        Get
            Return _ProductType_Index
        End Get
        Set(ByVal Value As String)
            _ProductType_Index = Value
        End Set
    End Property
    ''' <summary>
    ''' The caller may set this, but Load replaces it whenever the lookup returns a row. If no row
    ''' comes back, the value set here stays and the text boxes stay empty.
    ''' </summary>
    Public Property ProductType_ID_Old() As String
        Get
            Return _ProductType_ID_Old
        End Get
        Set(ByVal Value As String)
            _ProductType_ID_Old = Value
        End Set
    End Property

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmProductType_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim Language As New W_Language(enmLanguage.Thai)
            Language.SwitchLanguage(Me)

            Select Case SaveType

                ' Adding needs no lookup, so the text boxes keep their starting contents.
                Case 0

                Case 1 'แก้ไข
                    Dim objProducttype As New ms_ProductType(enuOperation_Type.ForSearchingUI)
                    ' Only the first row of the result is read, so the index is expected to match
                    ' at most one record.
                    objProducttype.SearchProducttype("", "", _ProductType_Index)

                    Dim dt As New DataTable
                    dt = objProducttype.DataTable
                    ' ถ้าไม่ว่าง
                    If dt.Rows.Count > 0 Then
                        With dt.Rows(0)
                            ' Reloaded from the stored row, so the check in saveProductType
                            ' compares against the saved ID rather than the one passed in.
                            _ProductType_ID_Old = .Item("ProductType_ID").ToString
                            _ProductType_Index = .Item("ProductType_Index").ToString
                            txtID.Text = .Item("ProductType_ID").ToString
                            txtDes.Text = .Item("description").ToString
                            txtLifeTime_y.Text = .Item("ItemLife_y").ToString
                            txtLifeTime_m.Text = .Item("ItemLife_m").ToString
                            txtLifeTime_d.Text = .Item("ItemLife_d").ToString
                        End With
                    End If
            End Select


        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' A blank ID is rejected here only in edit mode.
            If txtID.Text.Trim = "" And SaveType = 1 Then
                W_MSG_Information_ByIndex(74)
                txtID.Focus()
                Exit Sub
            ElseIf txtDes.Text.Trim = "" Then
                W_MSG_Information_ByIndex(75)
                txtDes.Focus()
                Exit Sub
            ElseIf txtLifeTime_y.Text.Trim = "" Or Not IsNumeric(txtLifeTime_y.Text) Then
                W_MSG_Information("กรุณาป้อนข้อมูล ปี เป็นตัวเลขเท่านั้น")
                txtLifeTime_y.Focus()
                Exit Sub
            ElseIf txtLifeTime_m.Text.Trim = "" Or Not IsNumeric(txtLifeTime_m.Text) Then
                W_MSG_Information("กรุณาป้อนข้อมูล เดือน เป็นตัวเลขเท่านั้น")
                txtLifeTime_m.Focus()
                Exit Sub
            ElseIf txtLifeTime_d.Text.Trim = "" Or Not IsNumeric(txtLifeTime_d.Text) Then
                W_MSG_Information("กรุณาป้อนข้อมูล วัน เป็นตัวเลขเท่านั้น")
                txtLifeTime_d.Focus()
                Exit Sub
            Else
                ' The trimmed ID and description are passed in, but the write in saveProductType
                ' reads the text boxes again.
                Call saveProductType(_ProductType_Index, txtID.Text.Trim, txtDes.Text.Trim)
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub saveProductType(ByVal Index As String, ByVal ID As String, ByVal Description As String)
        Try
            Select Case SaveType
                Case 0
                    Dim objProducttype As New ms_ProductType(enuOperation_Type.ForSearchingUI)
                    ' In add mode both the duplicate check and the write use txtID.Text as typed,
                    ' not the trimmed ID argument.
                    Dim ch As Boolean = objProducttype.isChckID(txtID.Text)
                    If ch = True Then
                        W_MSG_Information_ByIndex(45)
                        btnSave.Enabled = True
                        Exit Sub
                    Else
                        Dim objSave As New ms_ProductType(enuOperation_Type.ForSaveData)
                        Dim sysAutoNumber As New Sy_AutoNumber
                        ' A new record takes its index from the auto number, not from the Index
                        ' argument.
                        objSave.SaveData(sysAutoNumber.getSys_Value("ProductType_Index"), txtID.Text.ToString, txtDes.Text.Trim.ToString, CInt(txtLifeTime_y.Text.Trim.ToString), CInt(txtLifeTime_m.Text.Trim.ToString), CInt(txtLifeTime_d.Text.Trim.ToString))
                        W_MSG_Information_ByIndex(1)
                        ' The form closes only after SaveData returns. If it throws, the Catch
                        ' rethrows and the form stays open with its values intact.
                        Me.Close()
                    End If
                Case 1
                    ' One update object serves both the duplicate lookup and the write.
                    Dim objSave As New ms_ProductType(enuOperation_Type.ForUpdata)
                    ' The duplicate lookup runs only when the ID was changed, so saving a record
                    ' under its own ID is not rejected.
                    If _ProductType_ID_Old <> txtID.Text.Trim Then
                        If objSave.isExistID(txtID.Text) = True Then
                            W_MSG_Information_ByIndex(67)
                            Exit Sub
                        End If
                    End If

                    ' The record is written back under the index loaded in Load, with the ID,
                    ' description and three life values taken from the text boxes.
                    objSave.SaveData(_ProductType_Index, txtID.Text.ToString, txtDes.Text.Trim.ToString, CInt(txtLifeTime_y.Text.Trim.ToString), CInt(txtLifeTime_m.Text.Trim.ToString), CInt(txtLifeTime_d.Text.Trim.ToString))
                    W_MSG_Information_ByIndex(1)
                    Me.Close()
            End Select
        Catch ex As Exception
            ' Rethrown so the Catch in btnSave_Click shows the error.
            Throw ex
        End Try

    End Sub


End Class
