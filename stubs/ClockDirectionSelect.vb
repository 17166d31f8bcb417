' Stand-in for MD.Options.ClockDirectionSelect, the options library's clock direction chooser,
' which cannot be had here.
Namespace Global.MD.Options
    ''' <summary>
    ''' A label and a choice of MD.Timing.TimeKeeper.CountDirectionEnum, Up or Down.
    ''' </summary>
    Public Class ClockDirectionSelect
        Inherits UserControl

        Public Event ClockDirectionChanged(ByRef sender As ClockDirectionSelect, ByVal NewSetting As MD.Timing.TimeKeeper.CountDirectionEnum)

        Private lblClockDirection As New Label
        Private WithEvents cboClockDirection As New ComboBox

        Public Property LabelWidth As Long = 100
        Public Property BoxWidth As Long = 70

        Public Sub New()
            cboClockDirection.DropDownStyle = ComboBoxStyle.DropDownList
            For Each Setting In [Enum].GetValues(GetType(MD.Timing.TimeKeeper.CountDirectionEnum))
                cboClockDirection.Items.Add(Setting)
            Next
            Controls.AddRange(New Control() {lblClockDirection, cboClockDirection})
        End Sub

        Public Property ClockDirectionLabel() As String
            Get
                Return lblClockDirection.Text
            End Get
            Set(ByVal value As String)
                lblClockDirection.Text = value
            End Set
        End Property

        Public Property ClockDirectionSetting() As MD.Timing.TimeKeeper.CountDirectionEnum
            Get
                Return cboClockDirection.SelectedItem
            End Get
            Set(ByVal value As MD.Timing.TimeKeeper.CountDirectionEnum)
                cboClockDirection.SelectedItem = value
            End Set
        End Property

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            lblClockDirection.SetBounds(0, 3, LabelWidth, Height - 3)
            cboClockDirection.SetBounds(LabelWidth, 0, BoxWidth, Height)
        End Sub

        Private Sub cboClockDirection_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboClockDirection.SelectedIndexChanged
            RaiseEvent ClockDirectionChanged(Me, ClockDirectionSetting)
        End Sub
    End Class
End Namespace
