' A plain stand-in for Crystal Reports' CrystalDecisions.Shared types, for this program.
' Only the members the program calls are here.

Namespace CrystalDecisions.Shared

    ''' <summary>A report parameter as the typed report classes hand it out.</summary>
    Public Interface IParameterField
        ReadOnly Property Name As String
    End Interface

    Public Enum PaperSize
        DefaultPaperSize = 0
    End Enum

    Public Enum PaperOrientation
        DefaultPaperOrientation = 0
        Portrait = 1
        Landscape = 2
    End Enum

    ''' <summary>Export settings; the program only names the type (for a toolbox bitmap).</summary>
    Public Class ExportOptions
    End Class

    ''' <summary>The request a cached report is built for.</summary>
    Public Class RequestContext
    End Class

End Namespace
