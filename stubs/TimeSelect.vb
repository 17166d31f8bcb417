' Stand-in for MD.Options.TimeSelect, the options library's time chooser, which cannot be had here.
Namespace Global.MD.Options
    ''' <summary>
    ''' A label and boxes for minutes and seconds, with one for hours only where MaxHours is above
    ''' 0. Time is the TimeSpan they show; a change of any box raises TimeChanged.
    ''' </summary>
    Public Class TimeSelect
        Inherits UserControl

        Public Event TimeChanged(ByRef sender As TimeSelect, ByVal NewTime As TimeSpan)

        Private lblTime As New Label
        Private WithEvents udHours As New NumericUpDown
        Private WithEvents udMinutes As New NumericUpDown
        Private WithEvents udSeconds As New NumericUpDown

        Public Property LabelWidth As Long = 130
        Public Property BoxWidthHours As Long = 40
        Public Property BoxWidthMinutes As Long = 40
        Public Property BoxWidthSeconds As Long = 40

        Public Sub New()
            Controls.AddRange(New Control() {lblTime, udHours, udMinutes, udSeconds})
        End Sub

        Public Property TimeLabel() As String
            Get
                Return lblTime.Text
            End Get
            Set(ByVal value As String)
                lblTime.Text = value
            End Set
        End Property

        Public Property MaxHours() As Long
            Get
                Return udHours.Maximum
            End Get
            Set(ByVal value As Long)
                udHours.Maximum = value
                udHours.Visible = value > 0
                PerformLayout()
            End Set
        End Property

        Public Property MaxMinutes() As Long
            Get
                Return udMinutes.Maximum
            End Get
            Set(ByVal value As Long)
                udMinutes.Maximum = value
            End Set
        End Property

        Public Property MaxSeconds() As Decimal
            Get
                Return udSeconds.Maximum
            End Get
            Set(ByVal value As Decimal)
                udSeconds.Maximum = value
            End Set
        End Property

        ''' <summary>
        ''' Without an hours box, the minutes box takes the whole minutes.
        ''' </summary>
        Public Property Time() As TimeSpan
            Get
                Return New TimeSpan(udHours.Value, udMinutes.Value, udSeconds.Value)
            End Get
            Set(ByVal value As TimeSpan)
                udHours.Value = If(MaxHours > 0, Math.Floor(value.TotalHours), 0)
                udMinutes.Value = If(MaxHours > 0, value.Minutes, Math.Floor(value.TotalMinutes))
                udSeconds.Value = value.Seconds
            End Set
        End Property

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            lblTime.SetBounds(0, 3, LabelWidth, Height - 3)
            Dim Left As Integer = LabelWidth
            If MaxHours > 0 Then
                udHours.SetBounds(Left, 0, BoxWidthHours, Height)
                Left += BoxWidthHours
            End If
            udMinutes.SetBounds(Left, 0, BoxWidthMinutes, Height)
            udSeconds.SetBounds(Left + BoxWidthMinutes, 0, BoxWidthSeconds, Height)
        End Sub

        Private Sub Box_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udHours.ValueChanged, udMinutes.ValueChanged, udSeconds.ValueChanged
            RaiseEvent TimeChanged(Me, Time)
        End Sub
    End Class
End Namespace
