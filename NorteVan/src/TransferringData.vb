''' <summary>
''' Wait window shown while a log file is transferred from the instrument. It has no close box;
''' the transfer closes it.
''' </summary>
Public Class TransferringData

    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        MyBase.OnShown(e)
        Me.Refresh()
    End Sub

End Class
