Namespace Global.WMS_STD_CONFIGURATION
    ''' <summary>Shared configuration class that the module screens import (Imports WMS_STD_CONFIGURATION.clsCheck_Condition); they call none of its members.</summary>
    Public Class clsCheck_Condition
    End Class
End Namespace
