Namespace Global.WMS_STD_CONFIGURATION
    ''' <summary>Shared configuration class that the module screens import (Imports WMS_STD_CONFIGURATION.CBase); they call none of its members.</summary>
    Public Class CBase
    End Class
End Namespace
