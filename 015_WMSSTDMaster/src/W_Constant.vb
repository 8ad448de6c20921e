''' <summary>
''' Message numbers (config_Msg.Msg_Index) and modes that the master screens name instead of
''' writing the number.
''' </summary>
Public Enum WMS_MSG_Information_ID
    W_MSG_Information_ID_SaveComplete = 1
    W_MSG_Information_ID_SavePalletType_Inf0 = 45
    W_MSG_Information_ID_SavePalletType_Inf1 = 45
    W_MSG_Information_ID_IDIsEmpty = 74
    W_MSG_Information_ID_DesIsEmpty = 75
End Enum

Public Class W_Constant_Clss
    ''' <summary>0 adds a record, 1 edits the chosen one.</summary>
    Public Enum Save_Type
        savNew = 0
        savModify = 1
    End Enum
    Public Enum Msg_Information
        msgSaveCompleted = 1
    End Enum
End Class

Public Enum W_Message
    M_Confirm_For_Delete = 5
End Enum

Public Enum MsgConfirm
    Msg_Confirm_Del = 5
End Enum

Public Enum MsgInfo
    Msg_Information_Del = 1
    Msg_Information_DelFalse = 2
End Enum

Public Enum DebtorMaster_Error
    NoData_Delete = 76
End Enum

''' <summary>Process_Id handed to W_Language.SwitchLanguage: -10 is a plain form.</summary>
Public Enum enmSystemObject
    Form = -10
End Enum
