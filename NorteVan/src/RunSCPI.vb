''' <summary>
''' Protocol window of a SCPI script run: one row per command with time, command, response,
''' status and error text (TableCollection.SCPIProtocolTable).
''' </summary>
Public Class RunSCPI

    Public Property Title() As String
        Get
            Return Me.Text
        End Get
        Set(ByVal value As String)
            Me.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Adds a row and scrolls to it. The script runs on the UI thread, so the grid is painted here.
    ''' </summary>
    Public Sub AddRow(ByVal TimeStamp As String, ByVal Command As String, ByVal Response As String, ByVal Status As String, ByVal ErrorText As String)
        Try
            Me.TableCollection.SCPIProtocolTable.AddSCPIProtocolTableRow(TimeStamp, Command, Response, Status, ErrorText)
            If Me.ProtocolDataGridView.RowCount > 0 Then
                Me.ProtocolDataGridView.FirstDisplayedScrollingRowIndex = Me.ProtocolDataGridView.RowCount - 1
            End If
            If Me.Visible Then Me.ProtocolDataGridView.Refresh()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

End Class
