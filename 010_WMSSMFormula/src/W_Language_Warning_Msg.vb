''' <summary>
''' The indexes of the warning messages (message table rows) that callers show through
''' W_MSG_Information_ByIndex by name.
''' </summary>
Partial Public Class W_Language

    Public Enum Warning_Msg
        Msg_500004 = 500004
        Msg_500008 = 500008
    End Enum

End Class
