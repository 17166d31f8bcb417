' Stand-in for MD.Options.TextSelect, the options library's text field, which cannot be had here.
Namespace Global.MD.Options
    ''' <summary>
    ''' A label and a text box. Text is the box's text, and typing raises TextChanged.
    ''' </summary>
    Public Class TextSelect
        Inherits UserControl

        Private lblText As New Label
        Private WithEvents txtText As New TextBox

        Public Property LabelWidth As Long = 80
        Public Property BoxWidth As Long = 150

        Public Sub New()
            Controls.AddRange(New Control() {lblText, txtText})
        End Sub

        Public Property TextLabel() As String
            Get
                Return lblText.Text
            End Get
            Set(ByVal value As String)
                lblText.Text = value
            End Set
        End Property

        Public Property MaxLength() As Integer
            Get
                Return txtText.MaxLength
            End Get
            Set(ByVal value As Integer)
                txtText.MaxLength = value
            End Set
        End Property

        Public Overrides Property Text() As String
            Get
                Return txtText.Text
            End Get
            Set(ByVal value As String)
                txtText.Text = value
            End Set
        End Property

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            lblText.SetBounds(0, 3, LabelWidth, Height - 3)
            txtText.SetBounds(LabelWidth, 0, BoxWidth, Height)
        End Sub

        Private Sub txtText_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtText.TextChanged
            OnTextChanged(e)
        End Sub
    End Class
End Namespace
