''' <summary>
''' Creates or edits a single product-type record made of an ID, a description and a lifetime split
''' into years, months and days. The caller sets SaveType, and for an edit also ProductType_Index,
''' before the form loads, because Load reads both to decide whether to fill the fields. In edit
''' mode, Load fetches the record through ms_ProductType and remembers its ID in ProductType_ID_Old.
''' The Save click validates the text boxes and then calls saveProductType, which checks the ID for
''' duplicates, writes through SaveData and closes the form on success.
''' </summary>
Public Class frmProducttype
    ''' <summary>
    ''' 0 means a new record and 1 means edit. Any other value makes Load leave the fields empty and
    ''' makes saveProductType write nothing and show no message.
    ''' </summary>
    Public SaveType As Integer = 0
    ''' <summary>
    ''' Holds the ID as loaded in edit mode, so that saving can tell whether the user changed it.
    ''' </summary>
    Public Property ProductType_ID_Old() As String
        Get
            Return _ProductType_ID_Old
        End Get
        Set(ByVal value As String)
            _ProductType_ID_Old = value
        End Set
    End Property
    Dim _ProductType_ID_Old As String = ""
    Public Property ProductType_Index() As String
        Get
            Return _ProductType_Index
        End Get
        Set(ByVal value As String)
            _ProductType_Index = value
        End Set
    End Property
    Dim _ProductType_Index As String = ""
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub frmProductType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim xLan As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.Eng)
            xLan.SwitchLanguage(Me, -10)

            Select Case SaveType
                Case 0 'New


                Case 1 'Edit
                    Dim vSearch As New WMS_STD_Master_Datalayer.ms_ProductType(WMS_STD_Master_Datalayer.ms_ProductType.enuOperation_Type.Search)
                    ' Searches by index only, with the other two filters empty. Only the first
                    ' returned row is used, and no match leaves the fields blank.
                    vSearch.SearchProducttype("", "", ProductType_Index)
                    Dim vDT As New DataTable
                    vDT = vSearch.DataTable
                    If vDT.Rows.Count > 0 Then
                        With vDT.Rows(0)
                            ProductType_ID_Old = .Item("ProductType_ID").ToString
                            ' Replaces the caller's index with the value stored in the row, so the
                            ' later update uses the database's form of it.
                            ProductType_Index = .Item("ProductType_Index").ToString
                            txtID.Text = .Item("ProductType_ID").ToString
                            txtDes.Text = .Item("description").ToString
                            txtLifeTime_y.Text = .Item("ItemLife_y").ToString
                            txtLifeTime_m.Text = .Item("ItemLife_m").ToString
                            txtLifeTime_d.Text = .Item("ItemLife_d").ToString
                        End With
                    End If

            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            '========== Ver 27/08/2554 ชนิดเพิ่ม
            If txtID.Text.Trim = "" And SaveType = 1 Then
                W_Language.W_MSG_Information_ByIndex(74)
                txtID.Focus()
                Exit Sub
            End If
            If txtDes.Text.Trim = "" Then
                W_Language.W_MSG_Information_ByIndex(75)
                txtDes.Focus()
                Exit Sub
            End If
            ' IsNumeric accepts decimals such as "2.5". CInt later rounds that to 2 (banker's
            ' rounding), and a value beyond Integer range throws there, which the Catch reports.
            If txtLifeTime_y.Text.Trim = "" Or Not IsNumeric(txtLifeTime_y.Text) Then
                W_Language.W_MSG_Information("กรุณาป้อนข้อมูล ปี เป็นตัวเลขเท่านั้น")
                txtLifeTime_y.Focus()
                Exit Sub
            End If
            If txtLifeTime_m.Text.Trim = "" Or Not IsNumeric(txtLifeTime_m.Text) Then
                W_Language.W_MSG_Information("กรุณาป้อนข้อมูล เดือน เป็นตัวเลขเท่านั้น")
                txtLifeTime_m.Focus()
                Exit Sub
            End If
            If txtLifeTime_d.Text.Trim = "" Or Not IsNumeric(txtLifeTime_d.Text) Then
                W_Language.W_MSG_Information("กรุณาป้อนข้อมูล วัน เป็นตัวเลขเท่านั้น")
                txtLifeTime_d.Focus()
                Exit Sub
            End If
            'Save
            saveProductType(ProductType_Index, txtID.Text.Trim, txtDes.Text.Trim)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Public Sub saveProductType(ByVal Index As String, ByVal ID As String, ByVal Description As String)
        Try
            Select Case SaveType
                Case 0 'New
                    Dim vClsProductType As New WMS_STD_Master_Datalayer.ms_ProductType(WMS_STD_Master_Datalayer.ms_ProductType.enuOperation_Type.Search)
                    'เช็คข้อมูลซ้ำ
                    Dim vCheckID As Boolean
                    ' A duplicate ID stops the insert with message 45 and keeps the form open.
                    vCheckID = vClsProductType.isChckID(txtID.Text.Trim)

                    If vCheckID = True Then
                        Call W_Language.W_MSG_Information_ByIndex(45)
                        btnSave.Enabled = True
                        Exit Sub
                    End If

                    Dim xClsProductType As New WMS_STD_Master_Datalayer.ms_ProductType(WMS_STD_Master_Datalayer.ms_ProductType.enuOperation_Type.Save)
                    Dim xAutoN As New WMS_STD_Formula.Sy_AutoNumber
                    ' The new record's index comes from the auto-number source keyed
                    ' "ProductType_Index", not from the Index argument. The form closes only after
                    ' SaveData returns without throwing.
                    xClsProductType.SaveData(xAutoN.getSys_Value("ProductType_Index"), txtID.Text.Trim.ToString, txtDes.Text.Trim.ToString, CInt(txtLifeTime_y.Text.Trim.ToString), CInt(txtLifeTime_m.Text.Trim.ToString), CInt(txtLifeTime_d.Text.Trim.ToString))
                    W_Language.W_MSG_Information_ByIndex(1) 'Save
                    Me.Close()

                Case 1 'Edit
                    Dim xClsProductType As New WMS_STD_Master_Datalayer.ms_ProductType(WMS_STD_Master_Datalayer.ms_ProductType.enuOperation_Type.Update)
                    'เช็คก่อนว่าเปลี่ยนรหัส
                    If ProductType_ID_Old <> Me.txtID.Text.Trim Then
                        'เช็ครหัสซ้ำ
                        If xClsProductType.isExistID(Me.txtID.Text.Trim) = True Then
                            Call W_Language.W_MSG_Information_ByIndex(67)
                            Exit Sub
                        Else
                            ' Updates the row identified by ProductType_Index, writing the new ID
                            ' together with the other fields.
                            xClsProductType.SaveData(ProductType_Index, txtID.Text.Trim.ToString, txtDes.Text.Trim.ToString, CInt(txtLifeTime_y.Text.Trim.ToString), CInt(txtLifeTime_m.Text.Trim.ToString), CInt(txtLifeTime_d.Text.Trim.ToString))
                            Call W_Language.W_MSG_Information_ByIndex(1) 'Save
                            Me.Close()
                        End If
                    Else
                        xClsProductType.SaveData(ProductType_Index, txtID.Text.Trim.ToString, txtDes.Text.Trim.ToString, CInt(txtLifeTime_y.Text.Trim.ToString), CInt(txtLifeTime_m.Text.Trim.ToString), CInt(txtLifeTime_d.Text.Trim.ToString))
                        Call W_Language.W_MSG_Information_ByIndex(1) 'Save
                        Me.Close()
                    End If

            End Select
        Catch ex As Exception
            ' Passes the error up to btnSave_Click, whose Catch shows it, so a failed save leaves
            ' the form open.
            Throw ex

        End Try
    End Sub
End Class
