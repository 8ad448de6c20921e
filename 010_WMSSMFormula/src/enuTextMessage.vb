''' <summary>
''' Screen numbers handed to W_Language as Process_Id; -10 is its default, the screen's own
''' texts with no process of their own.
''' </summary>
Public Enum enuTextMessage
    frmMainDriver = -10
End Enum
