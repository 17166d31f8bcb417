' Stand-in for MD.Options.SoundSelect, the options library's sound file chooser, which cannot be
' had here.
Namespace Global.MD.Options
    ''' <summary>
    ''' A label, the sound's file name and three buttons: Change picks a sound file, Clear empties
    ''' it, Default raises DefaultClicked.
    ''' </summary>
    Public Class SoundSelect
        Inherits UserControl

        Public Event SoundChanged(ByRef sender As SoundSelect, ByVal NewSound As String)
        Public Event DefaultClicked(ByRef sender As SoundSelect)

        Private lblSound As New Label
        Private txtFileName As New TextBox
        Private WithEvents btnChange As New Button
        Private WithEvents btnClear As New Button
        Private WithEvents btnDefault As New Button
        Private mSound As String

        Public Property FileNameWidth As Long = 100

        Public Sub New()
            txtFileName.ReadOnly = True
            Controls.AddRange(New Control() {lblSound, txtFileName, btnChange, btnClear, btnDefault})
        End Sub

        Public Property SoundLabel() As String
            Get
                Return lblSound.Text
            End Get
            Set(ByVal value As String)
                lblSound.Text = value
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

        Public Property ClearButtonText() As String
            Get
                Return btnClear.Text
            End Get
            Set(ByVal value As String)
                btnClear.Text = value
            End Set
        End Property

        Public Property DefaultButtonText() As String
            Get
                Return btnDefault.Text
            End Get
            Set(ByVal value As String)
                btnDefault.Text = value
            End Set
        End Property

        ''' <summary>
        ''' The sound file. Setting it, from code too, shows its name and raises SoundChanged.
        ''' </summary>
        Public Property Sound() As String
            Get
                Return mSound
            End Get
            Set(ByVal value As String)
                mSound = value
                txtFileName.Text = IO.Path.GetFileName(value)
                RaiseEvent SoundChanged(Me, value)
            End Set
        End Property

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            lblSound.SetBounds(0, 0, Width, 14)
            txtFileName.SetBounds(0, 17, FileNameWidth, 20)
            btnChange.SetBounds(FileNameWidth + 6, 16, 75, 23)
            btnClear.SetBounds(FileNameWidth + 84, 16, 75, 23)
            btnDefault.SetBounds(FileNameWidth + 162, 16, 75, 23)
        End Sub

        Private Sub btnChange_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChange.Click
            Using Dialog As New OpenFileDialog
                Dialog.Filter = "Sound files (*.wav)|*.wav|All files (*.*)|*.*"
                If Dialog.ShowDialog(Me) = DialogResult.OK Then Sound = Dialog.FileName
            End Using
        End Sub

        Private Sub btnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.Click
            Sound = ""
        End Sub

        Private Sub btnDefault_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDefault.Click
            RaiseEvent DefaultClicked(Me)
        End Sub
    End Class
End Namespace
