Option Strict Off
Option Explicit On

Partial Public Class dsReserveHeader
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub VIEW_RPT_ReserveHeaderRowChangeEventHandler(ByVal sender As Object, ByVal e As VIEW_RPT_ReserveHeaderRowChangeEvent)
    
    Public Delegate Sub VIEW_RPT_ReserveItemRowChangeEventHandler(ByVal sender As Object, ByVal e As VIEW_RPT_ReserveItemRowChangeEvent)
    
    Partial Public Class VIEW_RPT_ReserveItemRowChangeEvent
        Inherits Global.System.EventArgs
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
