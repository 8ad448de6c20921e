' Provides a dialog for adding or editing one shipping cost record, which has an ID, a name and a
' price. The caller sets SaveType (0 adds a record, 1 edits one) and, for an edit,
' ShippingCost_Index before the form loads. Load then fills the text boxes from the matching
' record. btnSave checks that the name is filled in and hands off to saveShippingCost, which
' rejects a clashing ID, then inserts or updates the record and closes the form.
Imports WMS_STD_OUTB_Transport_Datalayer
Public Class frmShippingCosts

    '== ประกาศคุณสมบัติที่จะใช้สำหรับการรับค่าจาก Form อื่น == '
    Public SaveType As Integer = 0
    Private _ShippingCost_Index As String = String.Empty
    ''' <summary>
    ''' Holds the ID as loaded, so an edit can tell whether the user changed it.
    ''' </summary>
    Private _ShippingCost_Id_Old As String
    ''= END =''

    '=========== Constructor Properties ===========
    Public Property ShippingCost_Id_Old() As String
        Get
            Return _ShippingCost_Id_Old
        End Get
        Set(ByVal Value As String)
            _ShippingCost_Id_Old = Value
        End Set
    End Property
    Public Property ShippingCost_Index() As String
        Get
            Return _ShippingCost_Index
        End Get
        Set(ByVal Value As String)
            _ShippingCost_Index = Value
        End Set
    End Property
    '=========== End Constructor Properties ===========

    Private Sub frmColour_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            '== เรียกใช้งาน Class W_Language for Programming ==
            Dim sf_language As New WMS_STD_Master.W_Language(CType(0, WMS_STD_Formula.W_Module.enmLanguage))
            sf_language.SwitchLanguage(Me, -10)
            '== END ==

            Select Case SaveType
                Case 0
                Case 1
                    Dim ms_ShippingCosts As New ms_ShippingCosts
                    ' Single quotes in the index are doubled so the value stays inside the quoted
                    ' SQL literal.
                    ms_ShippingCosts.GetAllData(" and ShippingCosts_Index='" & Replace(ShippingCost_Index, "'", "''") & "'")
                    Dim dt As New DataTable
                    dt = ms_ShippingCosts.DataTable

                    ' If no row matches, the boxes stay empty and ShippingCost_Id_Old is left
                    ' unset.
                    If dt.Rows.Count > 0 Then
                        With dt.Rows(0)
                            ShippingCost_Id_Old = .Item("ShippingCosts_ID").ToString
                            ShippingCost_Index = .Item("ShippingCosts_Index").ToString
                            txtId.Text = .Item("ShippingCosts_ID").ToString
                            txtDes.Text = .Item("ShippingCosts_Name").ToString
                            ' Shows the price with two decimals, so a stored 5 appears as 5.00.
                            txtPrice.Text = FormatNumber(.Item("Price").ToString, 2)
                        End With

                    End If

            End Select
        Catch ex As Exception
            ' Any load failure is only shown as a message, and the form stays open.
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If txtDes.Text.Trim = String.Empty Then
                WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(CStr(75))
                txtDes.Focus()
                Exit Sub
            Else
                ' CDbl throws on an empty or non-numeric price; the Catch below reports it and
                ' nothing is saved.
                saveShippingCost(ShippingCost_Index, txtId.Text, txtDes.Text, CDbl(txtPrice.Text))
            End If
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
        ' The dialog is closed by saveShippingCost only after a successful save.


    End Sub
    ''' <summary>
    ''' Reads the ID, name and price from the text boxes and the index from ShippingCost_Index, not
    ''' from its arguments.
    ''' </summary>
    Public Sub saveShippingCost(ByVal Index As String, ByVal ID As String, ByVal Description As String, ByVal Price As Double)
        Try
            Select Case SaveType
                Case 0
                    Dim InsertShippingCosts As New ms_ShippingCosts
                    ' An ID that already exists stops the insert, and the user gets message 45.
                    Dim ByIndex As Boolean = InsertShippingCosts.isChckID(txtId.Text)
                    Select Case ByIndex
                        Case True
                            WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(CStr(45))
                            btnSave.Enabled = True
                            Exit Sub
                    End Select
                    Dim ms_ShippingCosts As New ms_ShippingCosts
                    Dim SyAuto As New WMS_STD_Formula.Sy_AutoNumber
                    ' A new record takes its index from the system auto-number key
                    ' "ShippingCost_Index" rather than from the form.
                    ms_ShippingCosts.ShippingCosts_Index = SyAuto.getSys_Value("ShippingCost_Index")
                    ms_ShippingCosts.ShippingCosts_ID = txtId.Text.Trim
                    ms_ShippingCosts.ShippingCosts_Name = txtDes.Text.Trim
                    ' The price is rounded to two decimals before saving, matching what the box
                    ' shows.
                    ms_ShippingCosts.Price = CDbl(FormatNumber(txtPrice.Text.Trim, 2))
                    ms_ShippingCosts.InsertData()
                    WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(CStr(1))
                    Me.Close()
                Case 1
                    Dim UpdateShippingCosts As New ms_ShippingCosts
                    ' The duplicate check runs only when the ID differs from the loaded one, so
                    ' keeping a record's own ID does not count as a clash.
                    Select Case ShippingCost_Id_Old <> txtId.Text.Trim
                        Case True
                            If UpdateShippingCosts.isExistID(txtId.Text) Then
                                WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(CStr(67))
                                Exit Sub
                            End If
                    End Select
                    UpdateShippingCosts.ShippingCosts_Index = ShippingCost_Index
                    UpdateShippingCosts.ShippingCosts_ID = txtId.Text.Trim
                    UpdateShippingCosts.ShippingCosts_Name = txtDes.Text.Trim
                    UpdateShippingCosts.Price = CDbl(FormatNumber(txtPrice.Text.Trim, 2))
                    UpdateShippingCosts.UpdateData()
                    WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(CStr(1))
                    Me.Close()
            End Select
        Catch ex As Exception
            ' Passes the error up to btnSave_Click, whose Catch shows it.
            Throw ex
        End Try
    End Sub

    Private Sub txtPrice_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.LostFocus
        ' Non-numeric text is left as typed, so the CDbl in btnSave_Click rejects it on save.
        If IsNumeric(txtPrice.Text) Then
            txtPrice.Text = FormatNumber(txtPrice.Text, 2)
        End If
    End Sub

    Private Sub txtPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrice.TextChanged

    End Sub
End Class
