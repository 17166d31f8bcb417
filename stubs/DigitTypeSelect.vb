' Stand-in for MD.Options.DigitTypeSelect, the options library's digit type chooser, which cannot
' be had here.
Namespace Global.MD.Options
    ''' <summary>
    ''' A label, a choice of MD.LED.LEDTypeEnum and, beside it, a sample digit DigitSize high.
    ''' </summary>
    Public Class DigitTypeSelect
        Inherits UserControl

        Public Event DigitTypeChanged(ByRef sender As DigitTypeSelect, ByVal NewSetting As MD.LED.LEDTypeEnum)

        Private lblDigitType As New Label
        Private WithEvents cboDigitType As New ComboBox
        Private WithEvents pnlSample As New Panel

        Public Property BoxWidth As Long = 120
        Public Property DigitSize As Long = 45

        Public Sub New()
            cboDigitType.DropDownStyle = ComboBoxStyle.DropDownList
            For Each Setting In [Enum].GetValues(GetType(MD.LED.LEDTypeEnum))
                cboDigitType.Items.Add(Setting)
            Next
            Controls.AddRange(New Control() {lblDigitType, cboDigitType, pnlSample})
        End Sub

        Public Property DigitTypeLabel() As String
            Get
                Return lblDigitType.Text
            End Get
            Set(ByVal value As String)
                lblDigitType.Text = value
            End Set
        End Property

        Public Property DigitTypeSetting() As MD.LED.LEDTypeEnum
            Get
                Return cboDigitType.SelectedItem
            End Get
            Set(ByVal value As MD.LED.LEDTypeEnum)
                cboDigitType.SelectedItem = value
            End Set
        End Property

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            lblDigitType.SetBounds(0, 0, BoxWidth, 14)
            cboDigitType.SetBounds(0, 17, BoxWidth, 21)
            pnlSample.SetBounds(BoxWidth + 4, 0, DigitSize, DigitSize)
        End Sub

        Private Sub cboDigitType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboDigitType.SelectedIndexChanged
            pnlSample.Invalidate()
            RaiseEvent DigitTypeChanged(Me, DigitTypeSetting)
        End Sub

        ''' <summary>
        ''' An 8 on a grid of 5 by 7 cells: square cells for Segments, round ones for Dots.
        ''' </summary>
        Private Sub pnlSample_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles pnlSample.Paint
            Dim Rows() As String = {" ### ", "#   #", "#   #", " ### ", "#   #", "#   #", " ### "}
            Dim Cell As Single = DigitSize / 7
            For Row = 0 To 6
                For Column = 0 To 4
                    If Rows(Row)(Column) <> " "c Then
                        If DigitTypeSetting = MD.LED.LEDTypeEnum.Segments Then
                            e.Graphics.FillRectangle(Brushes.Red, Column * Cell, Row * Cell, Cell, Cell)
                        Else
                            e.Graphics.FillEllipse(Brushes.Red, Column * Cell, Row * Cell, Cell, Cell)
                        End If
                    End If
                Next
            Next
        End Sub
    End Class
End Namespace
