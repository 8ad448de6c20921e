' Declares part of a Windows Forms form class: the grid columns, buttons, check boxes, combo
' boxes, labels and other controls that the rest of the class reaches by name, plus two form-level
' Double values. Each control field is WithEvents, so Handles clauses in the class attach to
' whatever object the field currently holds, and reassigning a field moves those handlers to the
' new object. Option Strict Off applies to every line of this file and permits implicit narrowing
' conversions and late binding, so type errors in code here surface at run time rather than at
' compile time. The Imports let members of the listed namespaces, types and modules be named
' without qualification.
Option Strict Off
Imports WMS_STD_Formula.cls_Formula
Imports BelvaLia_Datalayer.config_Invoice
Imports BelvaLia_Datalayer.config_Invoice_Detail
Imports BelvaLia_Datalayer.DataSet_StandardTableAdapters
Imports BelvaLia_Datalayer.DataList
Imports WMS_STD_CONFIGURATION.language

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmServiceCharge_Config
    Inherits System.Windows.Forms.Form

#Region "Field"
    ''' <summary>
    ''' Declared as the interface so that any IContainer can be assigned. It stays Nothing until
    ''' something assigns it, so code that disposes it must test for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Unless its ValueType is set, a text box column keeps what the user types as a String, so
    ''' with Option Strict Off any arithmetic on these cell values converts implicitly and throws
    ''' InvalidCastException on text that is not a number.
    ''' </summary>
    Friend WithEvents Col_rateFix As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SvIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ServiceChargeGroup_Index_Fix As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColHandling_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_currencyindex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ProductType_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Because the field is WithEvents, setting it to Nothing detaches its handlers, and clicks on
    ''' the old button no longer reach them.
    ''' </summary>
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    ''' <summary>
    ''' Its two panels are separate parents, so radio buttons placed in one panel are not grouped
    ''' with radio buttons in the other.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lbCountRows As System.Windows.Forms.Label
    Friend WithEvents btnClearHandling As System.Windows.Forms.Button
    Friend WithEvents btnEditStorageCharge As System.Windows.Forms.Button
    Friend WithEvents btnEditHandling As System.Windows.Forms.Button
    Friend WithEvents chkActiveGroup As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Text property is always a String; converting it to a number under Option Strict Off
    ''' succeeds only for numeric text and throws otherwise.
    ''' </summary>
    Friend WithEvents txtFreeDay As System.Windows.Forms.TextBox
    Friend WithEvents lblFreeDay As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons sharing a parent container clear each other automatically, so one switch
    ''' raises CheckedChanged twice, once for the button being cleared and once for the one being
    ''' set.
    ''' </summary>
    Friend WithEvents radStorageCharge_Package As System.Windows.Forms.RadioButton
    Friend WithEvents btnDeleteStorageCharge As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    ''' <summary>
    ''' With nothing chosen, SelectedIndex is -1 and SelectedItem is Nothing, so code reading the
    ''' choice must allow for that case.
    ''' </summary>
    Friend WithEvents cboSkuType_Storage As System.Windows.Forms.ComboBox
    Friend WithEvents col_ServiceChargeGroupStorageFee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNumBeginStorageFee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNumEndStorageFee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTypeSkuStorage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUnitStorageFee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUnitStorageFee_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRateStorageFee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMiniMumRateStorageFee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_StorageDay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_FreeDay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_StorageChargeGroup_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIndexStorageFee As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' CheckedChanged is raised when Checked is set from code as well as by a click, so its
    ''' handlers also run while values are loaded programmatically.
    ''' </summary>
    Friend WithEvents chkHandling As System.Windows.Forms.CheckBox
    Friend WithEvents cboHandlingType As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Check box cells in a new or unbound row can hold Nothing or DBNull instead of a Boolean.
    ''' Convert them with that in mind. A click is committed only when the cell leaves edit mode, so
    ''' a value-changed event fires late unless the edit is committed first.
    ''' </summary>
    Friend WithEvents chkActive As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents chkAuto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents chkOverflow As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents chkFraction As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents chkHandlingType As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColServiceCharge_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ServiceChargeGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DoctypeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUnitType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUnitName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRate As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A field named Type hides System.Type inside this class, so the bare name Type here means
    ''' this column and references to the framework type need full qualification.
    ''' </summary>
    Friend WithEvents Type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Type_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Type_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_HandlingType_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMinimumrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_add_By As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_add_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CurrencyName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Procees_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DocRef As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DocType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Type_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ServiceChargeGroup_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUnitIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Cntr_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Truck_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Currency_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Handling_Index As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region

#Region "Form Variable"

    ''' <summary>
    ''' A class-level Dim is Private, so only code of this class reads or writes it; it starts at 0
    ''' and keeps its value between handler calls for as long as the form instance lives.
    ''' </summary>
    Dim Max As Double
    ''' <summary>
    ''' This Double and Boolean follow the same default rules as the pair declared above, starting
    ''' at 0 and False.
    ''' </summary>
    Dim Max2 As Double

    '========form Data Variable=================
#End Region

#Region " Constant "
    ''''''''''''''''''''''''''''''''''''
    '' Purpose : Appstatus of form

#End Region

End Class
