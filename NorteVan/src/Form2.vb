''' <summary>
''' Small text-edit dialog. Setting Textstring fills TextBox1; Button1 copies the edited text back
''' and ends the dialog with OK, while Button2 ends it with Ignore and leaves Textstring unchanged.
''' </summary>
Public Class Form2

    Public Sub New()
        InitializeComponent()
    End Sub

    Private _Textstring As String

    Public Property Textstring() As String
        Get
            Return _Textstring
        End Get
        Set(ByVal value As String)
            _Textstring = value
            TextBox1.Text = value
        End Set
    End Property

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        _Textstring = TextBox1.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Ignore
    End Sub

End Class
