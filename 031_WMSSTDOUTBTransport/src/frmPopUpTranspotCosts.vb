' Declares a form class whose Load handler is empty, so loading runs no custom setup.
Imports WMS_STD_Master.Master
Imports WMS_STD_Master_DataLayer
Imports WMS_STD_OUTB_Transport_Datalayer

Public Class frmPopUpTranspotCosts

    ''' <summary>
    ''' Handles the base Load event; the empty body means loading adds no custom work.
    ''' </summary>
    Private Sub frmPopUpTranspotCosts_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
