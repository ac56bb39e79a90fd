''' <summary>
''' Shows operation-mode results as a formatted grid and two charts, and exports them as text or
''' image files or to the clipboard. Assigning ModeResults drives everything: it keeps the raw table
''' for SaveData, builds a string table for the grid, resizes the form to fit the rows, and binds
''' charge and energy shares to the first chart and time shares to the second. The menu handlers
''' call SaveData, SaveImage and CopyImage, and the image routines draw every child control into one
''' bitmap at its form position. SaveImage, SaveData, CopyImage, AdjustTableHeight and the resize
''' handler catch exceptions and pass them to Form1.ProgramLogging instead of raising them.
''' </summary>
Public Class ModeBox

    ''' <summary>
    ''' Raw results as last assigned; SaveData reads this table, so it must be set before saving.
    ''' </summary>
    Private _ModeResults As TableCollection.OperationModeResultsDataTable
    Private ModeResultsDisplay As TableCollection.OperationModeResultsDisplayDataTable        'Tabelle für Datagridview Einträge
    Private ChargeSeries As DataVisualization.Charting.Series
    Private EnergySeries As DataVisualization.Charting.Series

#Region "Properties"

    ''' <summary>
    ''' Maps straight onto the form caption.
    ''' </summary>
    Public Property Title As String
        Get
            Return Me.Text
        End Get
        Set(value As String)
            Me.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The setter puts the same background image on both charts, but the getter reads only Chart1.
    ''' </summary>
    Public Property Logo As String
        Get
            Return Chart1.ChartAreas(0).BackImage
        End Get
        Set(value As String)
            Chart1.ChartAreas(0).BackImage = value
            Chart2.ChartAreas(0).BackImage = value
        End Set
    End Property

    Public Property ModeResults As TableCollection.OperationModeResultsDataTable
        Get
            Return _ModeResults
        End Get
        Set(value As TableCollection.OperationModeResultsDataTable)
            Dim ChargeShares() As Double
            Dim EnergyShares() As Double
            Dim Time() As Double
            Dim Index1 As Integer
            Dim ModeNames() As String
            Dim ResultsRow As DataRow
            Dim ShareValue As Double

            ' The raw table is kept unchanged, and a new display table replaces the old one on
            ' every assignment, so earlier grid rows never accumulate.
            _ModeResults = value
            ModeResultsDisplay = New TableCollection.OperationModeResultsDisplayDataTable
            ' With an empty table these bounds become 0 To -1, which gives zero-length arrays and
            ' an empty loop.
            ReDim ModeNames(0 To _ModeResults.Rows.Count - 1)
            ReDim ChargeShares(0 To _ModeResults.Rows.Count - 1)
            ReDim EnergyShares(0 To _ModeResults.Rows.Count - 1)
            ReDim Time(0 To _ModeResults.Rows.Count - 1)

            For Index1 = 0 To _ModeResults.Rows.Count - 1
                ' The three share columns go to the chart arrays as fractions; only the grid copy
                ' is scaled to percent.
                ModeNames(Index1) = _ModeResults.Rows.Item(Index1).Item("ModeName")
                ChargeShares(Index1) = _ModeResults.Rows.Item(Index1).Item("CapacityShare")
                EnergyShares(Index1) = _ModeResults.Rows.Item(Index1).Item("EnergyShare")
                Time(Index1) = _ModeResults.Rows.Item(Index1).Item("TimeShare")

                ResultsRow = ModeResultsDisplay.NewRow
                ResultsRow.Item("ModeName") = _ModeResults.Rows.Item(Index1).Item("ModeName")
                ' Quantities pass through Form1.SIString and get a unit suffix appended: A for
                ' currents, s for time, As for charge and Ws for energy.
                ResultsRow.Item("MinValue") = Form1.SIString(_ModeResults.Rows.Item(Index1).Item("MinValue")) & "A"
                ResultsRow.Item("MaxValue") = Form1.SIString(_ModeResults.Rows.Item(Index1).Item("MaxValue")) & "A"
                ResultsRow.Item("Time") = Form1.SIString(_ModeResults.Rows.Item(Index1).Item("Time")) & "s"
                ' A fraction is scaled to percent and given two decimals, so 0.25 is shown as
                ' 25.00 followed by a space and a percent sign.
                ShareValue = 100 * _ModeResults.Rows.Item(Index1).Item("TimeShare")
                ResultsRow.Item("TimeShare") = ShareValue.ToString("F2") & " %"
                ResultsRow.Item("AverageCurrent") = Form1.SIString(_ModeResults.Rows.Item(Index1).Item("AverageCurrent")) & "A"
                ResultsRow.Item("UsedCapacity") = Form1.SIString(_ModeResults.Rows.Item(Index1).Item("UsedCapacity")) & "As"
                ShareValue = 100 * _ModeResults.Rows.Item(Index1).Item("CapacityShare")
                ResultsRow.Item("CapacityShare") = ShareValue.ToString("F2") & " %"
                ResultsRow.Item("UsedEnergy") = Form1.SIString(_ModeResults.Rows.Item(Index1).Item("UsedEnergy")) & "Ws"
                ShareValue = 100 * _ModeResults.Rows.Item(Index1).Item("EnergyShare")
                ResultsRow.Item("EnergyShare") = ShareValue.ToString("F2") & " %"
                ModeResultsDisplay.Rows.Add(ResultsRow)
            Next

            ' The grid gets its rows before AdjustTableHeight runs, because that routine measures
            ' the rows already bound.
            DataGridView1.DataSource = ModeResultsDisplay
            AdjustTableHeight()
            ' The Y values are passed as an array that holds one array, so each mode name becomes
            ' one point with a single Y value; the names and values line up by index.
            Chart1.Series(0).Points.DataBindXY(ModeNames, {ChargeShares})
            Chart1.Series(1).Points.DataBindXY(ModeNames, {EnergyShares})
            Chart2.Series(0).Points.DataBindXY(ModeNames, {Time})
        End Set
    End Property

#End Region 'Properties

#Region "Subs and Functions"

    ''' <summary>
    ''' Exceptions, including one from Image.Save, are only logged, and the caller gets no sign of
    ''' failure.
    ''' </summary>
    Public Sub SaveImage(ImageFileName As String, Extension As String, Restore As Boolean)
        Try
            Dim g As Graphics = Me.CreateGraphics()
            ' The bitmap covers both charts side by side with the grid below them; each control
            ' draws itself into it at its place on the form.
            Dim Image As New Bitmap(Chart1.Width + Chart2.Width, Chart1.Height + DataGridView1.Height, g)
            Dim gr As Graphics = Graphics.FromImage(Image)
            Dim hdc As IntPtr = g.GetHdc()
            Dim hMemDC As IntPtr = gr.GetHdc()

            g.ReleaseHdc(hdc)
            gr.ReleaseHdc(hMemDC)
            ' Each control draws at its own Bounds, so anything lying outside the bitmap size is
            ' clipped.
            For Each Part As Control In Me.Controls : Part.DrawToBitmap(Image, Part.Bounds) : Next

            ' An extension not listed here writes no file; ".jpeg" and ".tiff" end in PEG and IFF.
            Select Case UCase(Extension)
                Case "PNG"
                    Image.Save(ImageFileName, System.Drawing.Imaging.ImageFormat.Png)
                Case "BMP"
                    Image.Save(ImageFileName, System.Drawing.Imaging.ImageFormat.Bmp)
                Case "JPG", "PEG"
                    Image.Save(ImageFileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                Case "GIF"
                    Image.Save(ImageFileName, System.Drawing.Imaging.ImageFormat.Gif)
                Case "TIF", "IFF"
                    Image.Save(ImageFileName, System.Drawing.Imaging.ImageFormat.Tiff)
                Case "WMF"
                    Image.Save(ImageFileName, System.Drawing.Imaging.ImageFormat.Wmf)
            End Select

        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The user picks the file. The output is a title line, a header line, and then one line per
    ''' result row.
    ''' </summary>
    Public Sub SaveData()
        Dim CharacterDelimiter As Char
        Dim DataValue As Double
        Dim FileCSV As Boolean
        Dim FileName As String
        Dim Index1 As Integer
        Dim Index2 As Integer
        Dim LineString As String
        Const TitleString As String = "1GP122 OperationMode Data"

        Try
            With SaveFileDialog1
                .InitialDirectory = Form1.DataDirectory
                .Title = "Save data as"
                .Filter = "Comma-separated values (*.csv)|*.csv|Tab-separated text (*.txt)|*.txt"
                If .ShowDialog = DialogResult.OK Then
                    FileName = .FileName
                    ' The extension test compares the last three characters and is case-sensitive,
                    ' so only a lowercase csv ending gives commas; every other name is written
                    ' with tabs.
                    FileCSV = FileName.Substring(FileName.Length - 3) = "csv"
                    If FileCSV Then
                        CharacterDelimiter = ","
                    Else
                        CharacterDelimiter = ControlChars.Tab
                    End If
                    FileOpen(19, FileName, OpenMode.Output)
                    PrintLine(19, TitleString)

                    LineString = "Operation Mode" & CharacterDelimiter & "Minimum Current" _
                        & CharacterDelimiter & "Maximum Current" _
                        & CharacterDelimiter & "Average Current" _
                        & CharacterDelimiter & "Consumed Charge" _
                        & CharacterDelimiter & "Charge Share" _
                        & CharacterDelimiter & "Consumed Energy" _
                        & CharacterDelimiter & "Energy Share" _
                        & CharacterDelimiter & "Time" _
                        & CharacterDelimiter & "Time Share"
                    PrintLine(19, LineString)

                    For Index1 = 0 To _ModeResults.Rows.Count - 1
                        ' The first column is written as it is. Every later column must convert to
                        ' Double, or the conversion throws and the rest of the file is not
                        ' written.
                        LineString = _ModeResults.Rows.Item(Index1).Item(0)
                        For Index2 = 1 To _ModeResults.Columns.Count - 1
                            DataValue = _ModeResults.Rows.Item(Index1).Item(Index2)
                            ' E6 gives scientific notation with six decimals, so 0.0125 is written
                            ' as 1.250000E-002.
                            LineString = LineString & CharacterDelimiter & DataValue.ToString("E6")
                        Next
                        PrintLine(19, LineString)
                    Next

                End If
            End With

        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try

        ' File number 19 is closed outside the Try, so the file is also released when writing
        ' stopped on an exception.
        FileClose(19)

    End Sub

    ''' <summary>
    ''' Sizes the grid and the form to the bound rows, so the grid needs no vertical scrolling for
    ''' the current results.
    ''' </summary>
    Private Sub AdjustTableHeight()
        Dim DataTableHeight As Integer = 0

        Try
            ' The height is the sum of the visible rows plus two extra first-row heights. With 4
            ' rows of 22 pixels that gives 88 + 44 = 132. If the grid has no row, Item(0) throws
            ' and the sizes stay as they were.
            DataTableHeight = DataGridView1.Rows.GetRowsHeight(DataGridViewElementStates.Visible) + 2 * DataGridView1.Rows.Item(0).Height
            ' The form height is the table height plus a fixed 362 pixels for the rest of the
            ' layout, so the example above gives 494.
            Me.Size = New Size(Me.Width, DataTableHeight + 362)
            DataGridView1.Size = New Size(DataGridView1.Width, DataTableHeight)

        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the same composite bitmap as SaveImage but puts it on the clipboard instead of
    ''' writing a file.
    ''' </summary>
    Private Sub CopyImage()
        Try
            Dim g As Graphics = Me.CreateGraphics()
            Dim Image As New Bitmap(Chart1.Width + Chart2.Width, Chart1.Height + DataGridView1.Height, g)
            Dim gr As Graphics = Graphics.FromImage(Image)
            Dim hdc As IntPtr = g.GetHdc()
            Dim hMemDC As IntPtr = gr.GetHdc()

            g.ReleaseHdc(hdc)
            gr.ReleaseHdc(hMemDC)
            For Each Part As Control In Me.Controls : Part.DrawToBitmap(Image, Part.Bounds) : Next
            Clipboard.SetImage(Image)

        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try

    End Sub

#End Region 'Subs and Functions

#Region "Event Handlers"

    Private Sub SaveDataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveDataToolStripMenuItem.Click
        SaveData()
    End Sub

    Private Sub SaveScreenshotToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveScreenshotToolStripMenuItem.Click
        Dim Extension As String
        Dim FileName As String

        With SaveFileDialog1
            .Title = "Save screenshot as"
            .Filter = "(*.PNG)|*.PNG|(*.WMF)|*.WMF|Bitmap (*.BMP)|*.BMP|Jpeg (*.JPG)|*.JPG|TIFF (*.TIF)|*.TIF|GIF (*.GIF)|*.GIF"
            If .ShowDialog = DialogResult.OK Then
                FileName = .FileName
                ' The last three characters of the chosen name are used as the format key, which
                ' SaveImage matches without regard to case.
                Extension = FileName.Substring(FileName.Length - 3)
                SaveImage(FileName, Extension, True)
            End If
        End With
    End Sub

    Private Sub ModeBox_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

        Try
            Dim ColumnWidth As Integer
            ' The form width minus 175 pixels is shared among grid columns 1 to 9, and column 0
            ' keeps its width. A width of 1075 gives 900 / 9 = 100 each, and the assignment to an
            ' Integer rounds fractional results.
            ColumnWidth = (Me.Width - 175) / 9
            For Index As Integer = 1 To 9
                ' This loop needs at least ten grid columns; with fewer, the index throws and the
                ' exception is logged before Chart1 is resized.
                DataGridView1.Columns(Index).Width = ColumnWidth
            Next
            Chart1.Width = Me.Width / 2

        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try

    End Sub

    Private Sub CopyScreenshotToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyScreenshotToolStripMenuItem.Click
        CopyImage()
        ' The message is shown even when CopyImage failed, because CopyImage logs its errors
        ' instead of reporting them.
        MessageBox.Show("Screenshot has been copied to the clipboard.", Me.Text, MessageBoxButtons.OK)
    End Sub

#End Region 'Event Handlers

#Region "Win API functions"

    Friend Const SRCCOPY As Integer = &HCC0020
    Friend Declare Function BitBlt Lib "gdi32" (ByVal hDestDC As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hSrcDC As IntPtr, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal dwRop As Integer) As Integer

#End Region 'Win API functions

End Class
