''' <summary>
''' Small window without a close box that tells the user what the program is busy with. It is
''' shown and hidden again (not closed), so one instance serves every announcement.
''' </summary>
Public Class AnnouncementForm

    Public Property InfoText() As String
        Get
            Return Me.InfoLabel.Text
        End Get
        Set(ByVal value As String)
            Me.InfoLabel.Text = value
            ' The caller goes on working on the UI thread, so paint now.
            If Me.Visible Then Me.Refresh()
        End Set
    End Property

    Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        MyBase.OnVisibleChanged(e)
        If Me.Visible Then Me.Refresh()
    End Sub

End Class
