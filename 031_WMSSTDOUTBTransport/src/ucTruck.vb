''' <summary>
''' A user control shows one truck's load figures: its number, type, driver, bill total, and volume
''' and weight totals, remainders and percentages. Each string property reads its label's text, and
''' each setter adds the new value to the end of that text instead of replacing it, so calling a
''' setter twice joins both values. Truct_Index is the only property kept in a private field rather
''' than a label.
''' </summary>
Public Class ucTruck

    ''' <summary>
    ''' Not linked to any label, so setting Truct_Index changes nothing on screen.
    ''' </summary>
    Private _Truct_Index As String

    Public Property Truct_Index() As String
        Get
            Return Me._Truct_Index
        End Get
        Set(ByVal value As String)
            ' Each set stores the value itself, replacing any earlier index.
            Me._Truct_Index = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the label's whole text, including anything it showed before the setter
    ''' ran; for example, label text "W: " and a set of "80" read back as "W: 80".
    ''' </summary>
    Property Percent_Weight() As String
        Get
            Return Me.lblPercent_Weight.Text
        End Get
        Set(ByVal value As String)
            ' The value is joined onto the current text, so setting "80" again makes "W: 8080".
            Me.lblPercent_Weight.Text = Me.lblPercent_Weight.Text + value
        End Set
    End Property

    Property Percent_Volume() As String
        Get
            Return Me.lblPercent_Volume.Text
        End Get
        Set(ByVal value As String)
            Me.lblPercent_Volume.Text = Me.lblPercent_Volume.Text + value
        End Set
    End Property

    Property Truck_No() As String
        Get
            Return Me.lblTruck_No.Text
        End Get
        Set(ByVal value As String)
            Me.lblTruck_No.Text = Me.lblTruck_No.Text + value
        End Set
    End Property

    Property Tuck_Type() As String
        Get
            Return Me.lblType.Text
        End Get
        Set(ByVal value As String)
            Me.lblType.Text = Me.lblType.Text + value
        End Set
    End Property

    Property Driver_Name() As String
        Get
            Return Me.lblDriver_Name.Text
        End Get

        Set(ByVal value As String)
            Me.lblDriver_Name.Text = Me.lblDriver_Name.Text + value
        End Set
    End Property


    ''' <summary>
    ''' Qty_Bill reads and writes lblBill_Total, so the property name and the label name differ.
    ''' </summary>
    Property Qty_Bill() As String
        Get
            Return Me.lblBill_Total.Text
        End Get
        Set(ByVal value As String)
            Me.lblBill_Total.Text = Me.lblBill_Total.Text + value
        End Set
    End Property

    Property Volume_Total() As String
        Get
            Return Me.lblVolume_Total.Text
        End Get
        Set(ByVal value As String)
            Me.lblVolume_Total.Text = Me.lblVolume_Total.Text + value
        End Set
    End Property

    Property Weight_Total() As String
        Get
            Return Me.lblWeight_Total.Text
        End Get
        Set(ByVal value As String)
            Me.lblWeight_Total.Text = Me.lblWeight_Total.Text + value
        End Set
    End Property

    Property Volume_Remain() As String
        Get
            Return Me.lblVolume_Remain.Text
        End Get
        Set(ByVal value As String)
            Me.lblVolume_Remain.Text = Me.lblVolume_Remain.Text + value
        End Set
    End Property

    ''' <summary>
    ''' Like every label-backed property here, the setter adds to the end of the label's text.
    ''' </summary>
    Property Weight_Remain() As String
        Get
            Return Me.lblWeight_Remain.Text
        End Get
        Set(ByVal value As String)
            Me.lblWeight_Remain.Text = Me.lblWeight_Remain.Text + value
        End Set
    End Property

    Private Sub RectangleShape_Area_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RectangleShape_Area.Click

    End Sub
End Class
