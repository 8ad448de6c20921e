Imports WMS_STD_CONFIGURATION

''' <summary>Part 040: the transfer-code settings dialog saves the captions and grid columns frmTransferCode shows.</summary>
<Collection("Database")>
Public Class Part040Tests

    Private Shared Sub Exec(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.EXEC_Command()
    End Sub

    Private Shared Function Load(sql As String) As DataTable
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.EXEC_DataAdapter()
        Return db.GetDataTable
    End Function

    <Fact>
    Public Sub SaveConfig_WritesTheEditedCaptionAndColumn_AndLeavesTheOthers()
        Dim column = "col_" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Exec("INSERT INTO config_DataGridColumn (Form_Name, DataGrid_Name, Column_Name, Column_Text_Th, Column_Text_Eng, IsUse, Seq) VALUES ('frmTransferCode', 'grdTransferCodeLocation', '" & column & "', 'a', 'A', 1, 0)")
        Exec("INSERT INTO config_DataGridColumn (Form_Name, DataGrid_Name, Column_Name, Column_Text_Th, Column_Text_Eng, IsUse, Seq) VALUES ('frmTransferCode', 'grdTransferCodeLocation', '" & column & "_kept', 'b', 'B', 1, 1)")
        Exec("INSERT INTO config_txtField (control_txt, control_name_th, control_name_eng, field_name) VALUES ('" & column & "', 'th', 'en', 'frmTransferCode')")

        Dim captions = Load("SELECT * FROM config_txtField WHERE field_name = 'frmTransferCode' AND control_txt = '" & column & "'")
        Dim columns = Load("SELECT * FROM config_DataGridColumn WHERE Form_Name = 'frmTransferCode' AND Column_Name LIKE '" & column & "%' ORDER BY Seq")
        captions.Rows(0)("control_name_eng") = "Quantity"
        columns.Rows(0)("Column_Text_Eng") = "Qty moved"
        columns.Rows(0)("IsUse") = False
        Using dialog As New frmConfigTransferCode
            dialog.SaveConfig(captions, columns)
        End Using

        Assert.Equal("Quantity", Load("SELECT control_name_eng FROM config_txtField WHERE control_txt = '" & column & "'").Rows(0)(0))
        Dim saved = Load("SELECT Column_Text_Eng, IsUse FROM config_DataGridColumn WHERE Column_Name LIKE '" & column & "%' ORDER BY Seq")
        Assert.Equal("Qty moved", saved.Rows(0)("Column_Text_Eng"))
        Assert.False(CBool(saved.Rows(0)("IsUse")))
        Assert.Equal("B", saved.Rows(1)("Column_Text_Eng"))
        Assert.True(CBool(saved.Rows(1)("IsUse")))
    End Sub
End Class
