' The status and save-type numbers the billing screens test by name; the values are the ones the data layer
' (part 020) writes and the screens' own Select Case branches test.

Partial Public Class frmInvoice
    ''' <summary>SaveType as frmInvoice reads it: 0 adds a new invoice, 1 edits the one in Invoice_index.</summary>
    Public Enum enuSaveType
        Save = 0
        Edit = 1
    End Enum

    ''' <summary>tb_Invoice.Status: -1 cancelled (tb_Invoice.Delete), 1 new (InvTransaction), 2 confirmed/billed
    ''' (confirm), 3 fully paid (frmPayment).</summary>
    Public Enum InvStatus
        Cancel = -1
        Planing = 1
        Billed = 2
        Complete = 3
    End Enum
End Class

Partial Public Class frmMemoMain
    ''' <summary>SaveType as frmMemoView hands it on: 0 imports (adds) a memo, 1 updates the memo in Memo_Index.</summary>
    Public Enum MemoMainSaveType
        นำเข้า = 0
        ปรับปรุง = 1
    End Enum

    ''' <summary>tb_MemoHeader.status_id: 0 not saved yet, 1 saved (MemoTransaction), 3 ready to invoice
    ''' (tb_MemoHeader.Get_Memo), 4 taken into an invoice (InvTransaction), -1 cancelled.</summary>
    Public Enum enuStatus
        Cancel = -1
        Create = 0
        Confirm = 1
        Allocate = 2
        WaitingForApprove = 3
        Complete = 4
    End Enum

    ''' <summary>The screen number the memo screens hand to W_Language (getDocumentType(201), SwitchLanguage(Me, 201)).</summary>
    Public Enum enuFormName
        FORM_BILLINGMEMO_MAIN = 201
    End Enum
End Class

Partial Public Class frmInvoieSummary
    ''' <summary>Screen number handed to W_Language; -10 is its default, the screen's own texts.</summary>
    Public Enum enumResource_form
        InvoiceSummary_Report = -10
    End Enum

    ''' <summary>ms_DocumentType.Process_Id of invoices (frmInvoice's getDocumentType(21)).</summary>
    Public Enum enumReference
        Invoice = 21
    End Enum
End Class
