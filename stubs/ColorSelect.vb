' Stand-in for MD.Options.ColorSelect, the options library's colour chooser, which cannot be had
' here.
Namespace Global.MD.Options
    ''' <summary>
    ''' A label, a swatch of SelectedColor and a button that opens a colour dialog.
    ''' </summary>
    Public Class ColorSelect
        Inherits UserControl

        Public Event SelectedColorChanged(ByRef sender As ColorSelect, ByVal NewColor As Color)

        Private lblColor As New Label
        Private pnlSwatch As New Panel
        Private WithEvents btnChange As New Button

        Public Sub New()
            lblColor.SetBounds(0, 0, 200, 14)
            pnlSwatch.SetBounds(0, 16, 20, 23)
            pnlSwatch.BorderStyle = BorderStyle.FixedSingle
            btnChange.SetBounds(24, 16, 60, 23)
            Controls.AddRange(New Control() {lblColor, pnlSwatch, btnChange})
        End Sub

        Public Property ColorLabel() As String
            Get
                Return lblColor.Text
            End Get
            Set(ByVal value As String)
                lblColor.Text = value
            End Set
        End Property

        Public Property ChangeButtonText() As String
            Get
                Return btnChange.Text
            End Get
            Set(ByVal value As String)
                btnChange.Text = value
            End Set
        End Property

        ''' <summary>
        ''' Setting it shows the colour and raises SelectedColorChanged.
        ''' </summary>
        Public Property SelectedColor() As Color
            Get
                Return pnlSwatch.BackColor
            End Get
            Set(ByVal value As Color)
                pnlSwatch.BackColor = value
                RaiseEvent SelectedColorChanged(Me, value)
            End Set
        End Property

        Private Sub btnChange_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChange.Click
            Using Dialog As New ColorDialog
                Dialog.Color = SelectedColor
                If Dialog.ShowDialog(Me) = DialogResult.OK Then SelectedColor = Dialog.Color
            End Using
        End Sub
    End Class
End Namespace
