''' <summary>
''' Tracks a two-way language choice made with the rEng and rthai radio buttons, using an
''' ms_Language object whose Boolean Status is True when rthai is checked and False when rEng is
''' checked. When the checked button changes, both handlers run, and each writes the same value from
''' its own side, so Status agrees with the buttons whichever event fires last. Exceptions raised in
''' either handler are passed back to the caller.
''' </summary>
Public Class ucLanguage
    Private _process_Language_Object As New ms_Language()

    Public Property process_Language_Object() As ms_Language
        Get
            Return _process_Language_Object
        End Get
        Set(ByVal Value As ms_Language)
            _process_Language_Object = Value
        End Set
    End Property

    Private Sub ucLanguage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub rEng_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rEng.CheckedChanged
        Try
            If Not _process_Language_Object Is Nothing Then
                If rEng.Checked = True Then
                    process_Language_Object.Status = False
                Else
                    process_Language_Object.Status = True
                End If


            Else

                If rEng.Checked = True Then
                    process_Language_Object.Status = False
                Else
                    process_Language_Object.Status = True
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub rthai_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rthai.CheckedChanged
        Try
            ' This handler writes only when an object is present; when it is Nothing, nothing is
            ' written.
            If Not _process_Language_Object Is Nothing Then
                If rthai.Checked = True Then
                    process_Language_Object.Status = True
                Else
                    process_Language_Object.Status = False
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


End Class

Public Class ms_Language
    ''' <summary>
    ''' Defaults to False, which matches the rEng side until a button is changed.
    ''' </summary>
    Private _Status As Boolean
    Public Property Status() As Boolean
        Get
            Return _Status
        End Get
        Set(ByVal Value As Boolean)
            _Status = Value
        End Set
    End Property
End Class
