Partial Public Class W_Language
    ''' <summary>
    ''' Screen numbers handed to SwitchLanguage / SW_Language_Column as Process_Id; -10 is its default, the
    ''' screen's own texts with no process of their own.
    ''' </summary>
    Public Enum Formname
        FrmPrintCharge = -10
    End Enum
End Class
