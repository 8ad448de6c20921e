''' <summary>
''' Names shared by the report screens: the display languages, with the values of
''' W_Language.enmLanguage.
''' </summary>
Public Module Report_Modules
    Public Enum vbLanguage
        Thai = 0
        English = 1
    End Enum
End Module
