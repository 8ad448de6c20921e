Namespace Global.WMS_STD_CONFIGURATION
    ''' <summary>Shared configuration class that the module screens import (Imports WMS_STD_CONFIGURATION.clsFile); they call none of its members.</summary>
    Public Class clsFile
    End Class
End Namespace
