Imports System.Windows.Forms
Imports WMS_Site_IXLANOR_RM

''' <summary>Part 007, the program: signing in, then the main menu the signed-in group may use.</summary>
<Collection("Database")>
Public Class Part007Tests
    Private Const AdminGroup As String = "0010000000000"

    <Fact>
    Public Sub Login_AcceptsTheSeededUser_AndHoldsItInW_Module()
        W_Module.WV_User_Index = ""
        Dim login As New frmLogin1
        Assert.True(login.CheckLogin("admin", "admin"))
        Assert.Equal("0010000000001", W_Module.WV_User_Index)
        Assert.Equal("admin", W_Module.WV_UserName)
        Assert.Equal(AdminGroup, W_Module.WV_GroupUser_Index)
    End Sub

    <Fact>
    Public Sub Login_RefusesAWrongPassword_AndLeavesW_ModuleAsItWas()
        W_Module.WV_User_Index = ""
        Dim login As New frmLogin1
        Assert.False(login.CheckLogin("admin", "wrong"))
        Assert.False(login.CheckLogin("nobody", "admin"))
        Assert.Equal("", W_Module.WV_User_Index)
    End Sub

    <Fact>
    Public Sub MainMenu_FollowsTheSignedInGroupsPermissions()
        Assert.True(New frmLogin1().CheckLogin("admin", "admin"))
        SetEnable("mnuReports", False)
        Try
            Dim reports As ToolStripItem = Nothing, job As ToolStripItem = Nothing
            ' frmMain's opening shows its errors in a message box: run it where a stop can't hold the tests.
            Dim opening As New Threading.Thread(
                Sub()
                    Using frm As New frmMain
                        GetType(Form).GetMethod("OnLoad", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {EventArgs.Empty})
                        reports = frm.MainMenuStrip.Items("mnuReports")
                        job = frm.MainMenuStrip.Items("mnuJob")
                    End Using
                End Sub) With {.IsBackground = True}
            opening.SetApartmentState(Threading.ApartmentState.STA)
            opening.Start()
            Assert.True(opening.Join(60000), "frmMain stopped opening (an error message?)")
            Assert.False(reports.Enabled)
            Assert.True(job.Enabled)
        Finally
            SetEnable("mnuReports", True)
        End Try
    End Sub

    Private Shared Sub SetEnable(menuName As String, enable As Boolean)
        Dim db As New DBType_SQLServer
        With db.SQLServerCommand.Parameters
            .Clear()
            .Add("@Enable", SqlDbType.Bit).Value = enable
            .Add("@group_index", SqlDbType.VarChar, 13).Value = AdminGroup
            .Add("@menuItem_Name", SqlDbType.VarChar, 255).Value = menuName
        End With
        db.SetSQLString = "UPDATE se_menuItem_Setting SET Enable = @Enable WHERE group_index = @group_index " &
                          "AND menuItem_index IN (SELECT menuItem_index FROM se_menuItem WHERE menuItem_Name = @menuItem_Name)"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub
End Class
