Option Strict Off
Option Explicit On

Partial Class dsPickingPerformance
    Partial Class VIEW_SHARP_PickingPerformanceDataTable

    End Class

End Class
