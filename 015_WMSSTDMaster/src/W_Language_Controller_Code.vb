''' <summary>
''' The process ids of the modules' screens as their callers name them when they switch a screen's
''' captions (SwitchLanguage / SW_Language_Column take it as Process_Id).
''' </summary>
Partial Public Class W_Language

    Public Enum WMS_Controller_Code
        Inbound_Advance_Ship_Notice = 16
    End Enum

End Class
