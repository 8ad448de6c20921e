''' <summary>
''' The report lists and the session language that the production-order screens name.
''' </summary>
Public Module mdlLanguage

    ''' <summary>config_Report.Process_Id of the reports a screen lists (the pallet slips: 203).</summary>
    Public Enum Report_Master_Action
        frmPallet_Slip_Main = 203
    End Enum

End Module

Public Module Language_module

    ''' <summary>The language this session runs in (W_Module.WV_Language).</summary>
    Public ReadOnly Property Session() As WMS_SM_Formula.W_Module.enmLanguage
        Get
            Return WMS_SM_Formula.W_Module.WV_Language.Current_Language
        End Get
    End Property

End Module
