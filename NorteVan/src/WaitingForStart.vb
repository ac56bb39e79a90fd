''' <summary>
''' Modal wait for a start time in the future. ShowDialog gives OK when the start time is reached
''' (or Start now is pressed) and Cancel when the user cancels.
''' </summary>
Public Class WaitingForStart

    Public Sub New()
        InitializeComponent()
    End Sub

    Private _StartDateTime As Date = Date.Now

    Public Property StartDateTime() As Date
        Get
            Return _StartDateTime
        End Get
        Set(ByVal value As Date)
            _StartDateTime = value
            StartTimeLabel.Text = value.ToString
            ShowRemainingTime()
        End Set
    End Property

    Public Property WindowCaption() As String
        Get
            Return Text
        End Get
        Set(ByVal value As String)
            Text = value
        End Set
    End Property

    Public Property StartTimeCaption() As String
        Get
            Return StartTimeCaptionLabel.Text
        End Get
        Set(ByVal value As String)
            StartTimeCaptionLabel.Text = value
        End Set
    End Property

    Public Property StartNowButtonVisible() As Boolean
        Get
            Return StartNowButton.Visible
        End Get
        Set(ByVal value As Boolean)
            StartNowButton.Visible = value
        End Set
    End Property

    Private Sub WaitingForStart_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ShowRemainingTime()
        CountdownTimer.Start()
    End Sub

    Private Sub CountdownTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CountdownTimer.Tick
        If Date.Now >= _StartDateTime Then
            CountdownTimer.Stop()
            DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            ShowRemainingTime()
        End If
    End Sub

    ''' <summary>
    ''' Remaining time as days.hh:mm:ss, rounded up to the next full second.
    ''' </summary>
    Private Sub ShowRemainingTime()
        Dim Remaining As TimeSpan = _StartDateTime.Subtract(Date.Now)
        If Remaining < TimeSpan.Zero Then Remaining = TimeSpan.Zero
        Remaining = TimeSpan.FromSeconds(Math.Ceiling(Remaining.TotalSeconds))
        RemainingLabel.Text = "Remaining: " & Remaining.ToString
    End Sub

    Private Sub StartNowButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartNowButton.Click
        CountdownTimer.Stop()
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub CancelWaitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelWaitButton.Click
        CountdownTimer.Stop()
        DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

End Class
