' Sets up the main window and controls which menu commands the logged-in user can reach. On load
' it fixes the thread culture and the window captions, then reads the menu and report rights of
' the user's group. These are kept in the shared tables godtMenu_Permission and
' godtReport_Permission. It then walks the whole menu tree to enable or hide each item from those
' rows. The language handlers reuse the same menu table for captions, so they depend on Load
' having filled it first. The remaining functions read single keys from config_CustomSetting,
' which decide the alerts started at load and other feature switches.
Imports System.Globalization
Imports System.Threading


Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_Report
Imports WMS_STD_VRWareHouse
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_TMM_TransferStatus
Imports WMS_STD_TMM_TransferCode
Imports WMS_STD_TMM_BorrowReturn
Imports WMS_STD_INB_ASN
Imports WMS_STD_INB_PO
Imports WMS_STD_INB_Receive
Imports WMS_STD_INB_Barcode
Imports WMS_STD_OUTB
Imports WMS_STD_OUTB_Report
Imports WMS_STD_CONFIGURATION
Imports WMS_STD_RENLARIA_Adjust
Imports WMS_STD_RENLARIA_INVENTORY
Imports BelvaLia
Imports WMS_STD_RENLARIA_Packing
Imports WMS_STD_OUTB_Reserv
Imports WMS_STD_OUTB_Transport
Imports WMS_STD_TMM_Report


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend Shared Agesum As Double = 0

    ''' <summary>
    ''' Only a Yes answer lets the window close; any other answer sets Cancel and keeps it open. If
    ''' an exception occurs, the message is shown and e.Cancel is left as it was, so the close goes
    ''' ahead.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim f As New W_Function(W_Function.enmChkException.Chk)
            If f.CHK_EXCEPTION_ERROR = True Then
                If W_MSG_Confirm("ท่านต้องการออกจากโปรแกรม ใช่หรือไม่") = Windows.Forms.DialogResult.Yes Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                If W_MSG_Confirm("ท่านต้องการออกจากโปรแกรม ใช่หรือไม่") = Windows.Forms.DialogResult.Yes Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objClassMenu As se_menuItem_Setting
        Dim objClassReport As se_reportItem_Setting
        Try
            ' Date and number formatting on this thread follow en-GB (day/month/year) from here
            ' on, whatever the machine's regional setting is.
            System.Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("en-GB")
            frm_Icon = Me.Icon
            Me.Text = "โปรแกรมบริหารคลังสินค้า - Dalrovel WMS Version : " + Me.ProductVersion
            tsmi_Username.Text = "user: " + W_Module.WV_UserFullName
            lbUser_Rbar.Text = W_Module.WV_UserName

            ' The group index of the logged-in user is the only key used for both permission
            ' queries below.
            Dim stHDIndex As String = W_Module.WV_GroupUser_Index
            objClassMenu = New se_menuItem_Setting(se_menuItem_Setting.enuOperation_Type.SEARCH)
            objClassReport = New se_reportItem_Setting(se_reportItem_Setting.enuOperation_Type.SEARCH)
            objClassMenu.SelectAllMenuByGroup(stHDIndex)
            ' Later menu lookups filter this table by menuItem_Name, so it must be filled before
            ' Enable_Menu runs and before any language switch.
            godtMenu_Permission = objClassMenu.GetDataTable
            objClassReport.SelectAllJoinByGroupAndWhereIndex(stHDIndex, 1)
            godtReport_Permission = objClassReport.GetDataTable

            ' The loop variable is typed, so every top-level item must be a ToolStripMenuItem; any
            ' other item type raises an invalid cast, which is caught below and skips the rest of
            ' the load steps.
            For Each oMenu As ToolStripMenuItem In MainMenuStrip.Items
                Enable_Menu(oMenu)
            Next


            'Clear Permission
            If stHDIndex = "0010000000000" Then
                mnuSetting.Enabled = True
                mnuSetting.Visible = True
                mnuSetting_UserManagement.Enabled = True
                mnuSetting_UserManagement.Visible = True
                mnuSetting_Permission.Enabled = True
                mnuSetting_Permission.Visible = True
            End If
            ' Each alert runs only when its own config key allows it, so either, both or neither
            ' may start.
            If True = IsDisplayAlert() Then
                getCheckAge()
            End If
            If True = IsDisplayAlert_Online() Then
                getOnlineData()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the first matching row's Config_Value as text, or "0" when the key has no row;
    ''' lookup errors go to the caller.
    ''' </summary>
    Function GetUSE_WAREHOUSE_NEW_VERSION() As String
        Dim str_Class As New config_CustomSetting
        Dim odt As New DataTable
        Try


            str_Class.GetConfig_Value("USE_WAREHOUSE_NEW_VERSION", "")
            odt = str_Class.DataTable

            If odt.Rows.Count > 0 Then
                Return odt.Rows(0).Item("Config_Value").ToString
            Else
                Return "0"
            End If
        Catch ex As Exception
            Throw ex
        Finally
            odt = Nothing
            str_Class = Nothing
        End Try
    End Function

    Private Sub Timer_frmMain_Tick(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' The extra filter keeps a row only when Config_Value is 1, so a stored value of 1 returns 1,
    ''' while 0, 2 or a missing key all return 0.
    ''' </summary>
    Private Function SetWITHDRAW_NEW_VERSION() As Integer
        Dim str_Class As New config_CustomSetting
        Dim odt As New DataTable
        Try
            str_Class.GetConfig_Value("USE_WITHDRAW_NEW_VERSION", " AND Config_Value = 1 ")
            odt = str_Class.DataTable
            Dim BOOLIS As Integer = 0
            If odt.Rows.Count > 0 Then
                BOOLIS = 1

            Else
                BOOLIS = 0

            End If
            Return BOOLIS
        Catch ex As Exception
            Throw ex
        Finally
            odt = Nothing
            str_Class = Nothing
        End Try
    End Function


    ''' <summary>
    ''' A failed lookup is shown to the user in the inner Catch, and the method then returns an
    ''' empty string instead of throwing.
    ''' </summary>
    Function GetStartExpDate() As String
        Try
            Dim config As New WMS_STD_Formula.config_CustomSetting
            Dim dt As New DataTable
            Dim STR_START As String = ""
            Try
                STR_START = config.getConfig_Key_USE("EXPIRE_DATE_START")
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            Finally
                dt = Nothing
                config = Nothing
            End Try
            Return STR_START
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' The result of getConfig_Key_USE is converted to Boolean. If the lookup fails, the error is
    ''' shown and False comes back, so Load skips getOnlineData.
    ''' </summary>
    Function IsDisplayAlert_Online() As Boolean
        Try
            Dim config As New WMS_STD_Formula.config_CustomSetting
            Dim dt As New DataTable
            Dim Str_use As Boolean = False
            Try
                Str_use = config.getConfig_Key_USE("USE_ALERT_ONLINE")
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            Finally
                dt = Nothing
                config = Nothing
            End Try
            Return Str_use
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns the first row's Config_Value, or an empty string when the key has no row; exceptions
    ''' pass to the caller.
    ''' </summary>
    Function GetEndExpDate() As String
        Dim config As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Dim STR_START As String = ""
        Try
            config.GetConfig_Value("EXPIRE_DATE_END", "")
            dt = config.DataTable
            If dt.Rows.Count > 0 Then
                STR_START = dt.Rows(0).Item("Config_Value").ToString
            End If

        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            config = Nothing
        End Try
        Return STR_START
    End Function


#Region "ToolStripContainer: Shortcut Menu"
    Private Sub tsmi_ShortcutMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_ShortcutMenu.Click
        Try
            ' Each click flips the shortcut panel between shown and hidden.
            ToolStripContainer_main.Visible = Not ToolStripContainer_main.Visible
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:btnLogOff_Click"
    ''' <summary>True while the log-off button closes the window: frmLogin1 then opens again instead of the program ending.</summary>
    Friend IsLogOff As Boolean = False
    ''' <summary>
    ''' Close raises FormClosing before it returns, so the flag is true while the closing handlers
    ''' run and false again afterwards.
    ''' </summary>
    Private Sub btnLogOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogOff.Click
        Try
            IsLogOff = True
            Me.Close()
            IsLogOff = False

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' MdiChildren returns an array, so closing children inside the loop does not disturb the loop.
    ''' A child that throws stops the loop, and the exception goes to the caller.
    ''' </summary>
    Private Sub CloseAllChildForm()
        Try
            For Each f As Form In Me.MdiChildren
                f.Close()
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#Region " Language "

    ''' <summary>
    ''' The language every form takes from here on (W_Module.WV_Language); the main window switches now.
    ''' </summary>
    Private Sub mnuSetting_Language_Thai_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetting_Language_Thai.Click
        Try
            W_Module.WV_Language.Current_Language = WMS_SM_Formula.W_Language.enmLanguage.Thai
            W_Module.WV_Language.SwitchLanguage(Me)
            ' This runs after SwitchLanguage, so any non-blank caption stored in the permission
            ' table overrides the text that SwitchLanguage gave the menu.
            SetMenuText(MainMenuStrip.Items, "menuItem_Th")
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub mnuSetting_Language_Eng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetting_Language_Eng.Click
        Try
            W_Module.WV_Language.Current_Language = WMS_SM_Formula.W_Language.enmLanguage.English
            W_Module.WV_Language.SwitchLanguage(Me)
            SetMenuText(MainMenuStrip.Items, "menuItem_Eng")
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>Each menu item's caption in the chosen language, from its se_menuItem row (menuItem_Th / menuItem_Eng, read with the rights).</summary>
    Private Sub SetMenuText(ByVal pItems As ToolStripItemCollection, ByVal pstrColumn As String)
        ' Items with no row, or with a blank caption in the chosen column, keep their current
        ' text. Separators are looked up but are not recursed into, since only ToolStripMenuItem
        ' has DropDownItems. Only the first matching row is used.
        For Each oItem As ToolStripItem In pItems
            Dim doRow() As DataRow = godtMenu_Permission.Select("menuItem_Name = '" & oItem.Name & "'")
            If doRow.Length > 0 AndAlso doRow(0).Item(pstrColumn).ToString <> "" Then oItem.Text = doRow(0).Item(pstrColumn).ToString
            If TypeOf oItem Is ToolStripMenuItem Then SetMenuText(CType(oItem, ToolStripMenuItem).DropDownItems, pstrColumn)
        Next
    End Sub

    Public Sub config_txtField(ByVal dtLanguage As DataTable)
        Try
            Dim iCountLan As Integer = 0
            Dim strLanName As String
            Dim strLanText As String

            For iCountLan = 0 To dtLanguage.Rows.Count - 1

                strLanName = dtLanguage.Rows(iCountLan).Item("Name").ToString
                strLanText = dtLanguage.Rows(iCountLan).Item("txt").ToString

                ' Only rows whose Name starts with "tsmi" are applied to the menu.
                If strLanName.StartsWith("tsmi") Then
                    ' Only top-level items of MenuStrip1 are searched by name. A tsmi name with no
                    ' such item gives Nothing, and the resulting exception is passed to the
                    ' caller.
                    MenuStrip1.Items(strLanName).Text = strLanText

                End If
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


#End Region

#Region "Menu Check Permission"
    ''' <summary>
    ''' Enable is compared with the number 1, so "1" enables the item, "0" disables it, and a
    ''' non-numeric value raises a conversion error. An item with no row is disabled, but its
    ''' visibility is left unchanged.
    ''' </summary>
    Private Sub Internal_Enable_Menu(ByVal poMenu As ToolStripMenuItem)
        Dim doRow() As DataRow

        doRow = godtMenu_Permission.Select("menuItem_Name = '" & poMenu.Name & "'")
        If doRow.Length > 0 Then
            If doRow(0).Item("Enable").ToString = 1 Then
                poMenu.Enabled = True
            Else
                poMenu.Enabled = False
            End If
            ' The Visible column is converted straight to Boolean, so it must hold a value that
            ' converts, such as True/False or 1/0. It is the item's own se_menuItem.Visible (mi.* comes
            ' first; the setting's copy, saved with it by the permission screen, is named Visible1).
            poMenu.Visible = doRow(0).Item("Visible")

        Else
            poMenu.Enabled = False
        End If
        ' The comparison is made in lowercase, so designer names match whatever their casing.
        ' These three items end up enabled even when their row disables them or no row exists.
        Select Case poMenu.Name.ToLower
            Case "tsmi_username", "tsmi_timer", "tsmi_shortcutmenu"           '<== Show Always
                poMenu.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Works depth-first: each parent is set before its children. A disabled parent does not stop
    ''' its children being evaluated, and separators are skipped. Any other non-menu drop-down item
    ''' would still be passed in and raise an invalid cast, which goes up to frmMain_Load.
    ''' </summary>
    Private Sub Enable_Menu(ByVal poMenu As ToolStripMenuItem)
        Try
            Dim i As Integer
            Dim strMenuType As String

            If poMenu.DropDownItems.Count > 0 Then
                Internal_Enable_Menu(poMenu)
                For i = 0 To poMenu.DropDownItems.Count - 1
                    strMenuType = poMenu.DropDownItems(i).GetType().FullName.ToUpper
                    If strMenuType = "System.Windows.Forms.ToolStripSeparator".ToUpper Then
                    Else
                        Enable_Menu(poMenu.DropDownItems(i))
                    End If
                Next
            Else
                Internal_Enable_Menu(poMenu)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Takes the next menuItem_index key from Sy_AutoNumber and saves the item's name with its
    ''' current Text given twice. The shared counter iCount rises by one for each saved item, giving
    ''' the saved order. The three always-enabled items are never saved.
    ''' </summary>
    Private Sub AutoInsertMenuToDB(ByVal poMenu As ToolStripMenuItem)
        Try
            Dim objAutoNumber As New Sy_AutoNumber
            Dim str_Class As New se_menuItem(se_menuItem.enuOperation_Type.ADDNEW)
            Dim sstKeyMenuItem As String
            sstKeyMenuItem = objAutoNumber.getSys_Value("menuItem_index")
            Select Case poMenu.Name.ToLower
                Case "tsmi_username", "tsmi_timer", "tsmi_shortcutmenu"   '<== Show Always
                    Exit Sub
            End Select
            With str_Class
                iCount += 1
                .SaveData(sstKeyMenuItem, iCount, poMenu.Name.ToString, poMenu.Text, poMenu.Text)
            End With

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when USE_ALERT_EXPIRED has a row whose Config_Value is 1. For example, a
    ''' value of 0 gives False, so Load does not call getCheckAge.
    ''' </summary>
    Private Function IsDisplayAlert() As Boolean
        Dim strCls As New config_CustomSetting
        Dim odt As New DataTable
        Try

            strCls.GetConfig_Value("USE_ALERT_EXPIRED", " AND Config_Value = 1 ")
            odt = strCls.DataTable
            Dim bResult As Boolean = False
            If odt.Rows.Count > 0 Then
                bResult = True
            Else
                bResult = False
            End If

            Return bResult
        Catch ex As Exception
            Throw ex
        Finally
            odt = Nothing
            strCls = Nothing
        End Try
    End Function
#End Region


End Class
