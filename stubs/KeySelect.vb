' Stand-in for MD.Options.KeySelect, the options library's key chooser, which cannot be had here.
Namespace Global.MD.Options
    ''' <summary>
    ''' A label and a key box showing the key's name. A click makes the box active, and the next
    ''' key pressed becomes KeyCode.
    ''' </summary>
    Public Class KeySelect
        Inherits UserControl

        Public Event KeyCodeChanged(ByRef sender As KeySelect, ByVal NewKeyCode As Keys)

        Private lblKey As New Label
        Private WithEvents txtKey As New TextBox
        Private mKeyCode As Keys
        Private Active As Boolean

        Public Property LabelWidth As Long = 120
        Public Property BoxWidth As Long = 100
        Public Property BackColorActive As Color = Color.Yellow
        ''' <summary>The name of the action the key starts.</summary>
        Public Property KeyName As String

        Public Sub New()
            txtKey.ReadOnly = True
            SetActive(False)
            Controls.Add(lblKey)
            Controls.Add(txtKey)
        End Sub

        Public Property KeyLabel() As String
            Get
                Return lblKey.Text
            End Get
            Set(ByVal value As String)
                lblKey.Text = value
            End Set
        End Property

        ''' <summary>
        ''' Setting it shows the key and raises KeyCodeChanged.
        ''' </summary>
        Public Property KeyCode() As Keys
            Get
                Return mKeyCode
            End Get
            Set(ByVal value As Keys)
                mKeyCode = value
                txtKey.Text = value.ToString()
                RaiseEvent KeyCodeChanged(Me, value)
            End Set
        End Property

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            lblKey.SetBounds(0, 3, LabelWidth, Height - 3)
            txtKey.SetBounds(LabelWidth, 0, BoxWidth, Height)
        End Sub

        Private Sub SetActive(ByVal Value As Boolean)
            Active = Value
            txtKey.BackColor = If(Value, BackColorActive, SystemColors.Window)
        End Sub

        Private Sub txtKey_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txtKey.Click
            SetActive(True)
        End Sub

        Private Sub txtKey_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtKey.Leave
            SetActive(False)
        End Sub

        Private Sub txtKey_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtKey.KeyDown
            If Active Then
                KeyCode = e.KeyCode
                SetActive(False)
                e.SuppressKeyPress = True
            End If
        End Sub
    End Class
End Namespace
