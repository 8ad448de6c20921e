Public Class FormFader

    ''' <summary>
    ''' Steps Opacity on the calling thread with no delay between steps, so the speed depends on
    ''' FadeStep and paint time. FadeStep must be positive.
    ''' </summary>
    Public Sub FadeIn(ByVal TargetForm As Form, ByVal FadeStep As Double)

        ' A hidden form is shown at opacity 0 so it does not appear at full opacity first.
        If TargetForm.Visible = False Then
            TargetForm.Opacity = 0
            TargetForm.Visible = True
        End If
        ' For example, FadeStep 0.25 sets 0, 0.25, 0.5, 0.75 and 1.
        For _i = 0 To _MaxOpacity Step FadeStep
            TargetForm.Opacity = _i
            TargetForm.Refresh()
        Next
        TargetForm.Opacity = _MaxOpacity
        TargetForm.Refresh()

    End Sub

    '  Summary
    '  Fade Out Form Opacity from 1 down to 0 by Step
    '  Paremeter
    '  TargetForm : Form Taget With Fade Out
    '  FadeStep : Fade Step 
    Public Sub FadeOut(ByVal TargetForm As Form, ByVal FadeStep As Double)
        ' A hidden form is left as it is. A visible form ends at opacity 0 but stays Visible.
        If TargetForm.Visible = False Then
 
        Else
            For _i = 1 To _MinOpacity Step -FadeStep
                TargetForm.Opacity = _i
                TargetForm.Refresh()
            Next
        End If
        
    End Sub

    Private _i As Double = 0.0

    Private _MinOpacity As Integer = 0

    Private _MaxOpacity As Integer = 1

End Class
