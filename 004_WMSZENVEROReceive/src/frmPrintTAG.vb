' Prints one tag: the tag report (frmTAG_Report) of the tag number Tag_NO.
Public Class frmPrintTAG
    Inherits frmTAG_Report

    Public Property Tag_NO As String
        Get
            Return TAG_No_Start
        End Get
        Set(ByVal value As String)
            TAG_No_Start = value
            TAG_NO_End = value
            StringWhere = " AND T.TAG_No = '" & Replace(value, "'", "''") & "'"
        End Set
    End Property

End Class
