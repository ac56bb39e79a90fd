' Edits the operation-mode table in a grid dialog and mirrors the current row's columns 1 and 2 on
' the chart as a pair of horizontal lines. The grid is bound directly to the table, so grid edits,
' row deletions, XML loads and XML saves all work on the same object that callers read back
' through ModesDefinitionTable. The UpdateRunning flag keeps the cell event handlers from drawing
' on the chart until the form has been shown, and while UpdateCells writes limits in code. Every
' way of closing the dialog ends in Closing, which calls Chart.EndEditOperationModes.
Imports System.ComponentModel

Public Class OperationModeEditor
    ''' <summary>
    ''' Created empty here, so the grid has a table even if a caller never assigns
    ''' ModesDefinitionTable.
    ''' </summary>
    Private _ModesDefinitionTable As New TableCollection.OperationModesDataTable
    Private _Chart As RSMeasurementChart
    ''' <summary>
    ''' Starts True so the grid events raised while the form builds and binds do not touch Chart.
    ''' Shown then sets it False.
    ''' </summary>
    Private UpdateRunning As Boolean = True

    Public Property ModesDefinitionTable As TableCollection.OperationModesDataTable
        Get
            Return _ModesDefinitionTable
        End Get
        Set(value As TableCollection.OperationModesDataTable)
            _ModesDefinitionTable = value
            ' As soon as the table definition has been assigned to the DataGridView, it will automatically
            ' be updated when changes are made on the datagridview.
            OperationModesDataGridView.DataSource = _ModesDefinitionTable
        End Set
    End Property

    Public Property Chart As RSMeasurementChart
        Get
            Return _Chart
        End Get
        Set(value As RSMeasurementChart)
            _Chart = value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes column 1 of the current row. UpdateCells writes MinValue into the same
    ''' column. There is no null check, so the grid must have a current row.
    ''' </summary>
    Public Property CurrentLowerLimit As Double
        Get
            Return OperationModesDataGridView.CurrentRow.Cells(1).Value
        End Get
        Set(value As Double)
            OperationModesDataGridView.CurrentRow.Cells(1).Value = value
        End Set
    End Property

    Public Property CurrentUpperLimit As Double
        Get
            Return OperationModesDataGridView.CurrentRow.Cells(2).Value
        End Get
        Set(value As Double)
            OperationModesDataGridView.CurrentRow.Cells(2).Value = value
        End Set
    End Property
    ''' <summary>
    ''' Writes both limits into the current row, for example from a chart selection. UpdateRunning
    ''' is True during the writes, so the cell handlers do not redraw the lines. Nothing happens
    ''' when no row is current.
    ''' </summary>
    Public Sub UpdateCells(ByVal MinValue As Double, ByVal MaxValue As Double)
        Try
            If (OperationModesDataGridView.CurrentRow IsNot Nothing) Then
                UpdateRunning = True
                OperationModesDataGridView.CurrentRow.Cells(1).Value = MinValue
                OperationModesDataGridView.CurrentRow.Cells(2).Value = MaxValue
                UpdateRunning = False
            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    ' Make sure that all rows that were inserted by the user are actually complete (no empty cell values)
    Private Function CheckForIncompleteRows() As Boolean
        Dim AllComplete As Boolean = False
        Try
            ' Checks columns 0 to 2 of every row and stops at the first DBNull. The row and column
            ' shown in the message are zero-based.
            For i As Integer = 0 To _ModesDefinitionTable.Rows.Count - 1
                For j As Integer = 0 To 2
                    If IsDBNull(_ModesDefinitionTable(i)(j)) Then
                        Dim result As DialogResult = MessageBox.Show("Empty cell at row " & i.ToString & " column " & j.ToString & "." & Chr(13) & Chr(10) & "Delete incomplete row?",
                           Me.Text, MessageBoxButtons.YesNo)
                        If (result = DialogResult.Yes) Then
                            _ModesDefinitionTable.Rows.RemoveAt(i)
                        End If
                        ' Returns False even when the user deleted the row. The caller therefore
                        ' stops, and the user must press the button again to check the remaining
                        ' rows.
                        Return False
                    End If
                Next
            Next
            AllComplete = True
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        Return AllComplete
    End Function

    ' Output only two digits after the comma
    Private Sub OperationModesDataGridView_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles OperationModesDataGridView.CellFormatting
        Try
            If (e.ColumnIndex > 0) AndAlso (e.ColumnIndex < 3) AndAlso (e.Value IsNot Nothing) Then
                ' Exponential format with two decimals only for columns 1 and 2. For example,
                ' 1234.5 is shown as 1.23e+003.
                e.CellStyle.Format = "e2"
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OperationModesDataGridView_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs) Handles OperationModesDataGridView.CellValuePushed
        Try
            ' Column 1 goes to ShowHorizontalLines as the first argument and column 2 as the
            ' second. If either is NaN, the lines are hidden.
            If UpdateRunning = False Then
                ' No event handling while we programmatially update the limits
                If (Not Double.IsNaN(OperationModesDataGridView.CurrentRow.Cells(1).Value) And Not Double.IsNaN(OperationModesDataGridView.CurrentRow.Cells(2).Value)) Then
                    Chart.ShowHorizontalLines(OperationModesDataGridView.CurrentRow.Cells(1).Value, OperationModesDataGridView.CurrentRow.Cells(2).Value)
                Else
                    Chart.HideHorizontalLines()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub OperationModesDataGridView_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles OperationModesDataGridView.DataError
        ' Shown instead of the grid's default error dialog when the typed text cannot be converted
        ' to the column's type.
        MessageBox.Show("This is not a valid number." & Chr(13) & Chr(10) & "Please enter a valid floating point number!")
    End Sub


    Private Sub OperationModesDataGridView_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles OperationModesDataGridView.CellLeave
    End Sub

    ' OK button
    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        ' Commits the cell being edited, so an unfinished entry is included in the completeness
        ' check.
        OperationModesDataGridView.EndEdit()
        If CheckForIncompleteRows() Then
            ' The lines are hidden only on a successful close. With incomplete rows, the dialog
            ' and the lines stay.
            Chart.HideHorizontalLines()
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
        ' When incomplete rows exist, keep the Dialog open
    End Sub

    ' Cancel button
    Private Sub DeclineButton_Click(sender As Object, e As EventArgs) Handles DeclineButton.Click
        ' Cancel does not undo edits. The rows are already in the bound table the caller holds.
        Chart.HideHorizontalLines()
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ' Delete row from context menu of DataGridView
    Private Sub DeleteRowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteRowToolStripMenuItem.Click
        OperationModesDataGridView.EndEdit()
        ' The grid's placeholder row for new entries has no DataRow to remove, so it is skipped.
        If Not OperationModesDataGridView.CurrentRow.IsNewRow Then
            ' The current grid row is mapped back through its DataRowView to the underlying
            ' DataRow, which is then removed from the table itself.
            _ModesDefinitionTable.Rows.Remove(DirectCast(OperationModesDataGridView.CurrentRow.DataBoundItem, DataRowView).Row) ' Remove current row
        End If
    End Sub

    ' Save content of DataGridView table into XML file
    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            OperationModesDataGridView.EndEdit() ' Make sure table contains current cell content
            If CheckForIncompleteRows() Then
                With SaveFileDialog1
                    .InitialDirectory = Form1.DataDirectory
                    .Filter = "Operation Mode Files (*.xml)|*.xml"
                    If .ShowDialog = DialogResult.OK Then
                        ' Any existing file is deleted before writing, so the chosen file holds
                        ' only this table.
                        If IO.File.Exists(.FileName) Then
                            IO.File.Delete(.FileName)
                        End If
                        ' The schema is written along with the data, so ReadXml in
                        ' LoadButton_Click can restore the column types.
                        _ModesDefinitionTable.WriteXml(.FileName, XmlWriteMode.WriteSchema)
                    End If
                End With
            Else
                MessageBox.Show("Operation modes table not saved.")
            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    ' Load table from XML file into DataGridView
    Private Sub LoadButton_Click(sender As Object, e As EventArgs) Handles LoadButton.Click
        Try
            With OpenFileDialog1
                .InitialDirectory = Form1.DataDirectory
                .Filter = "Operation Mode Files (*.xml)|*.xml"
                If .ShowDialog = DialogResult.OK Then
                    ' Clearing first replaces the rows instead of adding the file's rows to them.
                    ' The grid refreshes because it is bound to this same table object.
                    _ModesDefinitionTable.Clear()
                    _ModesDefinitionTable.ReadXml(.FileName)
                End If
            End With
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    Private Sub OperationModesDataGridView_CurrentCellChanged(sender As Object, e As EventArgs) Handles OperationModesDataGridView.CurrentCellChanged
        Try
            If UpdateRunning = False Then
                ' Both DBNull checks must pass before the NaN tests convert the values. When
                ' either cell is empty, the chart is left unchanged.
                If (Not IsDBNull(OperationModesDataGridView.CurrentRow.Cells(1).Value) And Not IsDBNull(OperationModesDataGridView.CurrentRow.Cells(2).Value)) Then
                    If (Not Double.IsNaN(OperationModesDataGridView.CurrentRow.Cells(1).Value) And Not Double.IsNaN(OperationModesDataGridView.CurrentRow.Cells(2).Value)) Then
                        Chart.ShowHorizontalLines(OperationModesDataGridView.CurrentRow.Cells(1).Value, OperationModesDataGridView.CurrentRow.Cells(2).Value)
                    Else
                        Chart.HideHorizontalLines()
                    End If
                End If
            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    Private Sub OperationModeEditor_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Runs for OK, Cancel and any other close, because each of these ends in Close.
        Chart.EndEditOperationModes()
    End Sub

    Private Sub OperationModeEditor_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            ' From here on, the cell handlers update the chart. Lines for the row that is current
            ' when the dialog opens are drawn right away.
            UpdateRunning = False
            If OperationModesDataGridView.CurrentRow IsNot Nothing Then
                If Not Double.IsNaN(OperationModesDataGridView.CurrentRow.Cells(1).Value) AndAlso Not Double.IsNaN(OperationModesDataGridView.CurrentRow.Cells(2).Value) Then
                    Chart.ShowHorizontalLines(OperationModesDataGridView.CurrentRow.Cells(1).Value, OperationModesDataGridView.CurrentRow.Cells(2).Value)
                End If
            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    Private Sub OperationModeEditor_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Set again on Load, so handlers stay inactive until Shown even if the form is shown more
        ' than once.
        UpdateRunning = True
    End Sub
End Class
