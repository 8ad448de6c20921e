Namespace Global.WMS_STD_CONFIGURATION
    ''' <summary>Shared configuration class that the module screens import (Imports WMS_STD_CONFIGURATION.clsProfile_BL); they call none of its members.</summary>
    Public Class clsProfile_BL
    End Class
End Namespace
