''' <summary>SaveType of an edit screen: 0 adds a record, 1 edits the one the caller named.</summary>
Public Enum ACTION_STATE
    Add = 0
    Edit = 1
End Enum

''' <summary>SaveType of frmItemStatus: 0 adds a record, 1 edits the one the caller named.</summary>
Public Enum enuOpretion_Type
    Add = 0
    Update = 1
End Enum

''' <summary>
''' Message numbers (config_Msg) that W_Language.W_MSG_Information_ByIndex shows: saved, code
''' required, code already used.
''' </summary>
Public Enum MSG_INFORMATION
    S0001 = 1
    R0002 = 6
    S0004 = 45
End Enum

''' <summary>
''' Message numbers (config_Msg) of the consignee screen: saved / not saved, code already used,
''' code empty, name, district and province required.
''' </summary>
Public Enum ms_MSG_Information
    mc_str_Save_Success = 1
    mc_str_Save_Fail = 2
    mc_str_Enter_City = 20
    mc_str_Enter_District = 22
    mc_str_Enter_Province = 23
    mc_str_Already_ID = 45
    mc_str_Data_Empty = 74
End Enum
