''' <summary>
''' Exposes the ImportProgressBar's maximum and value, and the class's Text, as properties, so
''' callers set MaxProgress first and then advance ProgressValue.
''' </summary>
Public Class RescanProgress
    Public Property MaxProgress() As Integer
        Get
            Return Me.ImportProgressBar.Maximum
        End Get
        Set(ByVal value As Integer)
            Me.ImportProgressBar.Maximum = value
        End Set
    End Property

    Public Property ProgressValue() As Integer
        Get
            Return Me.ImportProgressBar.Value
        End Get
        Set(ByVal value As Integer)
            ' Out-of-range values are silently dropped, not clamped: with a maximum of 100,
            ' setting 150 leaves the bar unchanged, so MaxProgress must be raised before larger
            ' values are set.
            If value >= Me.ImportProgressBar.Minimum And value <= Me.ImportProgressBar.Maximum Then
                Me.ImportProgressBar.Value = value
            End If
        End Set
    End Property

    Public Property Title() As Object
        Get
            Return Me.Text
        End Get
        Set(ByVal value As Object)
            Me.Text = value
        End Set
    End Property

End Class
