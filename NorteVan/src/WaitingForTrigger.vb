''' <summary>
''' Shown (not modal) while a triggered log waits for its trigger. The waiting loop polls the
''' instrument and reads Cancelled, which Cancel (or Escape) sets.
''' </summary>
Public Class WaitingForTrigger

    Public Sub New()
        InitializeComponent()
    End Sub

    Private _Cancelled As Boolean = False

    Public ReadOnly Property Cancelled() As Boolean
        Get
            Return _Cancelled
        End Get
    End Property

    Private Sub CancelWaitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelWaitButton.Click
        _Cancelled = True
        InfoLabel.Text = "Cancelling ..."
    End Sub

    ''' <summary>
    ''' Closing the window by any other way while waiting counts as Cancel too.
    ''' </summary>
    Private Sub WaitingForTrigger_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then _Cancelled = True
    End Sub

End Class
