''' <summary>
''' Dialog listing chart series by name with a check box each; the checked ones are to be shown.
''' </summary>
Public Class SelectVisibleSeries

    ''' <summary>
    ''' Adds one series to the list, checked when it is shown now. Series keep the order in which
    ''' they are added.
    ''' </summary>
    Public Sub AddSeries(ByVal SeriesName As String, ByVal Enabled As Boolean)
        SeriesCheckedListBox.Items.Add(SeriesName, Enabled)
    End Sub

    ''' <summary>
    ''' True when the series added at this position (from 0) is checked.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As Boolean
        Get
            Return SeriesCheckedListBox.GetItemChecked(Index)
        End Get
    End Property

End Class
