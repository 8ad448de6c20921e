Namespace Global.WMS_STD_CONFIGURATION

    ''' <summary>
    ''' Settings of the borrow screen (Ctrl+Shift+C when USE_WINDOWNS_CONFIG is on): one row of
    ''' config_Borrow per grid column (Controls_Name). A column whose IsUse is cleared is hidden on
    ''' frmBorrow's item grid (tb_BorrowLocation.getFieldConfig reads IsUse = 0).
    ''' </summary>
    Public Class frmConfigBorrow
        Inherits frmConfigIsUse

        Public Sub New()
            MyBase.New("config_Borrow", "Controls_Name", "frmConfigBorrow", "Borrow settings")
        End Sub

    End Class

    ''' <summary>
    ''' Settings of the return screen: the same dialog over config_BorrowReturn, whose IsUse = 0 rows
    ''' hide columns of frmBorrowReturn's item grid (tb_BorrowReturnLocation.getFieldConfig).
    ''' </summary>
    Public Class frmConfigBorrowReturn
        Inherits frmConfigIsUse

        Public Sub New()
            MyBase.New("config_BorrowReturn", "Controls_Name", "frmConfigBorrowReturn", "Borrow return settings")
        End Sub

    End Class

End Namespace
