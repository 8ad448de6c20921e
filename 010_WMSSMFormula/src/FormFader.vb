''' <summary>
''' Gradually changes a form's opacity, refreshing it after each change so every step is drawn.
''' FadeIn shows a hidden form at opacity 0, raises it to 1 in FadeStep increments, and ends at
''' exactly 1. FadeOut does nothing for a hidden form; otherwise it lowers opacity from 1 toward 0.
''' Both loops run on the calling thread and share the _i counter field.
''' </summary>
Public Class FormFader

    Private _i As Double = 0
    Private _MinOpacity As Integer = 0
    Private _MaxOpacity As Integer = 1

    Public Sub FadeIn(ByVal TargetForm As Form, ByVal FadeStep As Double)
        If Not TargetForm.Visible Then
            TargetForm.Opacity = 0
            TargetForm.Visible = True
        End If
        For _i = 0 To _MaxOpacity Step FadeStep
            TargetForm.Opacity = _i
            TargetForm.Refresh()
        Next
        TargetForm.Opacity = _MaxOpacity
        TargetForm.Refresh()
    End Sub

    Public Sub FadeOut(ByVal TargetForm As Form, ByVal FadeStep As Double)
        If Not TargetForm.Visible Then Exit Sub
        For _i = 1 To _MinOpacity Step -FadeStep
            TargetForm.Opacity = _i
            TargetForm.Refresh()
        Next
    End Sub

End Class
