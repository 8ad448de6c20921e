' Each class below derives from the Crystal Reports engine's ReportClass and overrides only
' ResourceName, whose getter returns a fixed .rpt file name. A caller creates the class that
' matches the report it wants. Everything else, such as loading the layout, setting data and
' exporting, comes from ReportClass. The classes share no state and need no call order beyond what
' the base class itself needs.
Imports CrystalDecisions.CrystalReports.Engine

' Typed wrappers for the report layouts frmReportViewerMain_Graph opens by name. The .rpt
' layout files themselves are not in the project; each wrapper only names its layout.

Public Class rptInventory_StockOnHand_Aging
    Inherits ReportClass

    ''' <summary>
    ''' The getter is the only place the layout name comes from. The empty setter discards any
    ''' assigned value, so the name cannot be changed from outside.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "rptInventory_StockOnHand_Aging.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

''' <summary>
''' Differs from rptInventory_StockOnHand_Aging only in the file name it returns, and the same holds
''' for the other _Eng, _TH and _TH2 variants below.
''' </summary>
Public Class rptInventory_StockOnHand_Aging_Eng
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptInventory_StockOnHand_Aging_Eng.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class rptInventoryByProductGroup
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptInventoryByProductGroup.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class rptInventoryByGrade
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptInventoryByGrade.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

''' <summary>
''' The group and grade space-utilization wrappers, like the inventory ones above, are separate
''' classes only because they name separate layout files.
''' </summary>
Public Class rptSpaceUtilizationbyProductGroup
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptSpaceUtilizationbyProductGroup.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class rptSpaceUtilizationbyProductGrade
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptSpaceUtilizationbyProductGrade.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class rptSpaceUtilization_By_LocationRack_TH
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptSpaceUtilization_By_LocationRack_TH.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

''' <summary>
''' TH and TH2 are separate layouts. Which one opens depends on which class the caller creates, not
''' on anything in these classes.
''' </summary>
Public Class rptSpaceUtilization_By_LocationRack_TH2
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptSpaceUtilization_By_LocationRack_TH2.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class rptSpaceUtilization_By_LocationRack_Eng
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptSpaceUtilization_By_LocationRack_Eng.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class rptNoReceivingItemSummary_Eng
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptNoReceivingItemSummary_Eng.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class rptNoReceivingItemSummary_TH
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptNoReceivingItemSummary_TH.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

''' <summary>
''' Like every wrapper here, it adds no members of its own, so the caller sets any parameters or
''' data source through the ReportClass instance.
''' </summary>
Public Class rptPickingPerformance
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptPickingPerformance.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class
