Partial Class dsAudit_Log
End Class

Partial Class dsAudit_Log
    Partial Class VIEW_Audit_LogDataTable

    End Class

End Class
