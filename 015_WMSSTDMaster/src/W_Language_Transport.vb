''' <summary>
''' Message and form numbers the transport screens (part 031) pass to W_MSG_Information_ByIndex
''' and SwitchLanguage. -10 is the shared "no own number" value, as in W_Module's form enums.
''' </summary>
Partial Public Class W_Language

    Public Enum W_MSG_INFORMATIONType
        MSG_I_NoDataToProcess = -10
        MSG_I_PleaseInput_EndCustomer = -10
        MSG_I_PleaseInput_Consignee = -10
    End Enum

    Public Enum ChangeLanguageWidthForm
        Manifest = -10
    End Enum

End Class
