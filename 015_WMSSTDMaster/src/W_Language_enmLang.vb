''' <summary>
''' The language callers name when they switch a screen's captions (SwitchLanguage /
''' SW_Language_Column take it in place of the process): TH_lang is the screen's own captions.
''' </summary>
Partial Public Class W_Language

    Public Enum enmLang
        TH_lang = -10
    End Enum

End Class
