''' <summary>
''' Which program a screen's captions and grid columns are switched for (W_Language.SwitchLanguage /
''' SW_Language_Column, as their Process_Id). BackOffice is this desktop program: it keeps the rows
''' that carry no process (-10, those methods' own default).
''' </summary>
Public Enum enuOption
    BackOffice = -10
End Enum
