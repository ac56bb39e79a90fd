Imports System.Threading
Imports NorteVan.RSMeasurementChart

Public Class ChartContainer
    Private RSChartElements As New Collections.ObjectModel.Collection(Of RSMeasurementChart) 'RS charts in this collection

    Private _ChartCount As Integer = 0 'Count of the number of charts in the collection

    Private Sub Delay(ByVal DelayTime As Long) 'short delay to clear the message loop
        Dim StartTime As Long
        StartTime = Environment.TickCount
        Do
            Application.DoEvents()
        Loop While Environment.TickCount - StartTime <= DelayTime
    End Sub

    Private Sub ChartContainer_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        For Each Chart As RSMeasurementChart In RSChartElements
            Chart.Close()
            Chart.Dispose()
        Next
    End Sub 

    Public Property WindowTitle() As String
        Set(ByVal value As String)
            Me.Text = value
        End Set
        Get
            Return Me.Text
        End Get
    End Property

    Public Property ChartCount() As Integer
        Get
            Return _ChartCount
        End Get
        Set(ByVal value As Integer)
            _ChartCount = value
        End Set
    End Property

    Private Sub ShowAll()
        For Each SingleChart In RSChartElements
            SingleChart.ShowAll()
        Next
    End Sub

    Private Sub RestoreInterval()
        For Each SingleChart In RSChartElements
            SingleChart.RestoreInterval()
        Next
    End Sub

    Private Sub BetweenCursors()
        For Each SingleChart In RSChartElements
            SingleChart.BetweenCursors()
        Next
    End Sub

    Private _Pressed As Boolean = False

    Private CursorsChanging As Boolean = False
    Private ViewportChanging As Boolean = False
    Private CursorEventHandling As Boolean = False
    Private ViewportEventHandling As Boolean = False
    Private Busy As Boolean = False

    Private SingleChart As RSMeasurementChart

    Private _XVisible As Boolean = False
    Private _OVisible As Boolean = False
    Private _SectionVisible As Boolean = False

    Private _ViewXMin As Double
    Private _ViewXMax As Double

    Private Sub ShowX()
        CursorsChanging = True
        _XVisible = Not _XVisible
        For Each SingleChart In RSChartElements
            SingleChart.XCursorEventEnable = False
            SingleChart.ShowX(_XVisible)
        Next
        For Each SingleChart In RSChartElements
            SingleChart.XCursorEventEnable = True
        Next
        CenterXButton.Enabled = _XVisible
        XToStartButton.Enabled = _XVisible
        SetXPositionButton.Enabled = _XVisible
        ShowLabelsButton.Enabled = (_XVisible Or _OVisible)
        CalculateButton.Enabled = (_XVisible And _OVisible)

        If _XVisible Then
            ShowXButton.BackColor = Color.LightGreen
        Else
            ShowXButton.BackColor = SystemColors.Control
        End If
        CursorsChanging = False
    End Sub

    Private Sub ShowO()
        CursorsChanging = True
        _OVisible = Not _OVisible
        For Each SingleChart In RSChartElements
            SingleChart.OCursorEventEnable = False
            SingleChart.ShowO(_OVisible)
        Next
        For Each SingleChart In RSChartElements
            SingleChart.OCursorEventEnable = True
        Next
        CenterOButton.Enabled = _OVisible
        OToEndButton.Enabled = _OVisible
        SetOPositionButton.Enabled = _OVisible
        ShowLabelsButton.Enabled = (_XVisible Or _OVisible)
        CalculateButton.Enabled = (_XVisible And _OVisible)

        If _OVisible Then
            ShowOButton.BackColor = Color.LightGreen
        Else
            ShowOButton.BackColor = SystemColors.Control
        End If
        CursorsChanging = False
    End Sub


    Private Sub CenterX()
        CursorsChanging = True
        For Each SingleChart In RSChartElements
            SingleChart.XCursorEventEnable = False
            SingleChart.CenterX()
        Next
        For Each SingleChart In RSChartElements
            SingleChart.XCursorEventEnable = True
        Next
        CursorsChanging = False
    End Sub

    Private Sub XToLeft()
        CursorsChanging = True
        For Each SingleChart In RSChartElements
            SingleChart.XCursorEventEnable = False
            SingleChart.XToLeft()
        Next
        For Each SingleChart In RSChartElements
            SingleChart.XCursorEventEnable = True
        Next
        CursorsChanging = False
    End Sub

    Private Sub CenterO()
        CursorsChanging = True
        For Each SingleChart In RSChartElements
            SingleChart.OCursorEventEnable = False
            SingleChart.CenterO()
        Next
        For Each SingleChart In RSChartElements
            SingleChart.OCursorEventEnable = True
        Next
        CursorsChanging = False
    End Sub

    Private Sub OToRight()
        CursorsChanging = True
        For Each SingleChart In RSChartElements
            SingleChart.OCursorEventEnable = False
            SingleChart.OToRight()
        Next
        For Each SingleChart In RSChartElements
            SingleChart.OCursorEventEnable = True
        Next
        CursorsChanging = False
    End Sub

    Private Sub SetX()
        Try
            CursorsChanging = True

            Dim DecPlaces As Integer = Convert.ToInt32(3 - Math.Round(Math.Log10(RSChartElements.Item(0).XRange)))
            If DecPlaces < 0 Then
                DecPlaces = 0
            End If
            Dim ValueForm As New ValueEntry
            ValueForm.AutoScaleMode = AutoScaleMode.Dpi
            ValueForm.AutoScaleDimensions = New SizeF(96.0!, 96.0!)
            ValueForm.Location = New Point(Me.Location.X + 0.5 * (Me.Width - ValueForm.Width), Me.Location.Y + 0.5 * (Me.Height - ValueForm.Height))
            ValueForm.DecimalPlaces = DecPlaces
            ValueForm.Caption = "X Cursor Position"
            ValueForm.Unit = "s"
            ValueForm.Value = RSChartElements.Item(0).XCursorPosition
            If ValueForm.ShowDialog = DialogResult.OK Then
                For Each SingleChart In RSChartElements
                    SingleChart.XCursorEventEnable = False
                    SingleChart.XCursorPosition = ValueForm.Value
                Next
                For Each SingleChart In RSChartElements
                    SingleChart.XCursorEventEnable = True
                Next
            End If
            ValueForm = Nothing
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        CursorsChanging = False
    End Sub

    Private Sub SetO()
        Try
            CursorsChanging = True
            Dim DecPlaces As Integer = Convert.ToInt32(3 - Math.Round(Math.Log10(RSChartElements.Item(0).XRange)))
            If DecPlaces < 0 Then
                DecPlaces = 0
            End If
            Dim ValueForm As New ValueEntry
            ValueForm.AutoScaleMode = AutoScaleMode.Dpi
            ValueForm.AutoScaleDimensions = New SizeF(96.0!, 96.0!)
            ValueForm.Location = New Point(Me.Location.X + 0.5 * (Me.Width - ValueForm.Width), Me.Location.Y + 0.5 * (Me.Height - ValueForm.Height))
            ValueForm.DecimalPlaces = DecPlaces
            ValueForm.Caption = "O Cursor Position"
            ValueForm.Unit = "s"
            ValueForm.Value = RSChartElements.Item(0).OCursorPosition
            If ValueForm.ShowDialog = DialogResult.OK Then
                For Each SingleChart In RSChartElements
                    SingleChart.OCursorEventEnable = False
                    SingleChart.OCursorPosition = ValueForm.Value
                Next
                For Each SingleChart In RSChartElements
                    SingleChart.OCursorEventEnable = True
                Next
            End If
            ValueForm = Nothing
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        CursorsChanging = False
    End Sub

    Private Sub ToggleLabels()
        For Each SingleChart In RSChartElements
            SingleChart.ToggleLabels()
        Next
    End Sub

    Private Sub DoCalc()
        For Each SingleChart In RSChartElements
            SingleChart.DoCalc()
        Next
    End Sub

    Private _SectionLeft As Double
    Private _SectionRight As Double

    Private Sub UpdateSection()
        Try
            'after change of viewport we update the section marker position
            If RSChartElements.Count > 0 Then
                Dim XRange As Double  'we must decide if we have Live data or not
                Dim XStart As Double  'to compute the marker positions

                If RSChartElements.Item(0).Live Then 'in Live case use axis values, they are always defined
                    XRange = RSChartElements.Item(0).XAxisMax - RSChartElements.Item(0).XAxisMin
                    XStart = RSChartElements.Item(0).XAxisMin
                Else 'in non-Live case use data extremes
                    Dim LowestX As Double = RSChartElements.Item(0).XLowest
                    Dim HighestX As Double = RSChartElements.Item(0).XHighest
                    'during loading and processing first point may be from an intermediate chunk, while the last point is not yet read
                    'in this case axis values must be used
                    If LowestX < HighestX Then 'normal data extremes
                        XRange = HighestX - LowestX
                        XStart = LowestX
                    Else 'wrong data extremes
                        XRange = RSChartElements.Item(0).XAxisMax - RSChartElements.Item(0).XAxisMin
                        XStart = RSChartElements.Item(0).XAxisMin
                    End If
                End If

                Dim RightBorder As Double = (RSChartElements.Item(0).ViewXMax - XStart) / XRange
                Dim LeftBorder As Double = (RSChartElements.Item(0).ViewXMin - XStart) / XRange

                If RightBorder < 1 Then
                    SectionRight = RightBorder
                Else
                    SectionRight = 1
                End If

                If LeftBorder > 0 Then
                    SectionLeft = LeftBorder
                Else
                    SectionLeft = 0
                End If
            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    Public Property SectionVisible() As Boolean
        Get
            Return _SectionVisible
        End Get
        Set(ByVal value As Boolean)
            _SectionVisible = value
            SectionPanel.Visible = _SectionVisible
            If _SectionVisible Then UpdateSection()
        End Set
    End Property

    Public Property SectionLeft() As Double
        Get
            Return _SectionLeft
        End Get
        Set(ByVal value As Double)
            _SectionLeft = value
            If _SectionVisible Then
                LeftTextBox.Width = Convert.ToInt32(SectionPanel.Width * _SectionLeft)
            End If
        End Set
    End Property

    Public Property SectionRight() As Double
        Get
            Return _SectionRight
        End Get
        Set(ByVal value As Double)
            If value <> _SectionRight Then
                _SectionRight = value
                If _SectionVisible Then
                    RightTextBox.Width = Convert.ToInt32(SectionPanel.Width * (1 - _SectionRight))
                End If
            End If
        End Set
    End Property

    Public Property Live() As Boolean
        Get
            Return RSChartElements.Item(0).Live
        End Get
        Set(ByVal value As Boolean)
            For Each SingleChart In RSChartElements
                SingleChart.Live = value
            Next
            RescanButton.Visible = (Not value) And (Not _AutoRescan)
        End Set
    End Property

    Private _AutoRescan As Boolean = False

    Public Property AutoRescan() As Boolean
        Get
            Return _AutoRescan
        End Get
        Set(ByVal value As Boolean)
            _AutoRescan = value
            RescanButton.Visible = (Not value) And (Not Live)
        End Set
    End Property


    Public Sub ClearElements()
        RSChartElements.Clear()
    End Sub

    Public Sub AlignOrdinates()
        Dim LeftLabelWidths(RSChartElements.Count - 1) As Integer
        Dim MaxLeftLabelWidth As Integer = -1
        Dim RightLabelWidths(RSChartElements.Count - 1) As Integer
        Dim MaxRightLabelWidth As Integer = -1
        Try
            For i = 0 To RSChartElements.Count - 1
                LeftLabelWidths(i) = RSChartElements.Item(i).LeftLabelWidth
                If LeftLabelWidths(i) > MaxLeftLabelWidth Then
                    MaxLeftLabelWidth = LeftLabelWidths(i)
                End If
                RightLabelWidths(i) = RSChartElements.Item(i).RightLabelWidth
                If RightLabelWidths(i) > MaxRightLabelWidth Then
                    MaxRightLabelWidth = RightLabelWidths(i)
                End If
            Next
            For i = 0 To RSChartElements.Count - 1
                If MaxLeftLabelWidth > LeftLabelWidths(i) Then
                    RSChartElements.Item(i).LeftLabelIndent = MaxLeftLabelWidth - LeftLabelWidths(i)
                Else
                    RSChartElements.Item(i).LeftLabelIndent = 0
                End If
                If MaxRightLabelWidth > RightLabelWidths(i) Then
                    RSChartElements.Item(i).RightLabelIndent = MaxRightLabelWidth - RightLabelWidths(i)
                Else
                    RSChartElements.Item(i).RightLabelIndent = 0
                End If

            Next
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    Public Sub MakeLayout()
        Try
            If Me.WindowState <> FormWindowState.Minimized Then
                If RSChartElements.Count > 1 Then 'make own layout, the charts are not docked
                    If RSChartElements.Count = 2 Then
                        RSChartElements.Item(0).Dock = DockStyle.Top
                        RSChartElements.Item(0).Height = ChartsPanel.Height * 0.5
                        RSChartElements.Item(1).BringToFront()
                        RSChartElements.Item(1).Dock = DockStyle.Fill
                    Else
                        Dim i As Integer
                        For i = 0 To RSChartElements.Count - 1
                            If RSChartElements.Count > 0 Then
                                RSChartElements.Item(i).Dock = DockStyle.None
                                Dim XCursorVisible As Boolean = RSChartElements.Item(i).XCursorEventEnable
                                Dim OCursorVisible As Boolean = RSChartElements.Item(i).OCursorEventEnable
                                RSChartElements.Item(i).XCursorEventEnable = False
                                RSChartElements.Item(i).OCursorEventEnable = False
                                RSChartElements.Item(i).Height = ChartsPanel.Height / RSChartElements.Count
                                RSChartElements.Item(i).Width = Me.Width - 15
                                RSChartElements.Item(i).Location = New Point(0, i * CInt(ChartsPanel.Height / RSChartElements.Count))
                                RSChartElements.Item(i).BringToFront()
                                RSChartElements.Item(i).XCursorEventEnable = XCursorVisible
                                RSChartElements.Item(i).OCursorEventEnable = OCursorVisible
                            End If
                        Next
                    End If
                    AlignOrdinates()
                    If _SectionVisible AndAlso Not RSChartElements.Item(0).Live Then UpdateSection()
                End If
            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    Public Sub AddElement(ByRef ChartToAdd As RSMeasurementChart)
        Try
            While Busy
                Thread.Sleep(50)
            End While
            Busy = True
            AddHandler ChartToAdd.XCursorMoved, AddressOf AnyXCursorMoved
            AddHandler ChartToAdd.OCursorMoved, AddressOf AnyOCursorMoved
            AddHandler ChartToAdd.ViewportChanged, AddressOf AnyViewportChanged
            AddHandler ChartToAdd.SectionChanged, AddressOf AnySectionChanged
            AddHandler ChartToAdd.YAxisScalingChanged, AddressOf AnyYaxisScalingChanged
            RSChartElements.Add(ChartToAdd)
            ChartToAdd.Visible = False
            ChartToAdd.Resizing = True
            ChartToAdd.TopLevel = False
            ChartToAdd.Parent = ChartsPanel
            ChartToAdd.SectionVisible = False
            ChartToAdd.IsContained = True
            ChartToAdd.HideControls()
            If ChartCount = 1 Then
                ChartToAdd.Dock = DockStyle.Fill
                RescanButton.Visible = (Not ChartToAdd.AutoRescan)
            Else
                ChartToAdd.Dock = DockStyle.None
                ChartToAdd.Height = (Me.Height - 50) / ChartCount
                ChartToAdd.Width = Me.Width - 15
                ChartToAdd.Location = New Point(0, (RSChartElements.Count - 1) * CInt(ChartsPanel.Height / ChartCount))

                ChartToAdd.Visible = True
                ChartToAdd.BringToFront()
            End If
            ChartToAdd.Resizing = False
            MakeLayout()
            Busy = False
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    Private Sub ChartContainer_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        MakeLayout()
        ControlsPanel.Refresh()
    End Sub

    Public Sub ShowControls()
        ControlsPanel.Size = New Size(ControlsPanel.Width, 49)
        ControlsPanel.Visible = True
        MakeLayout()
    End Sub

    Public Sub AlignViews()
        Dim MinXMax As Double = 1000000000 'give high value for init
        Dim MaxXMin As Double = -1000000000 'give low value for init
        Try
            If Not ViewportChanging AndAlso Not ViewportEventHandling Then
                ViewportChanging = True
                If RSChartElements.Count > 1 Then
                    Dim ZoomState As Boolean = RSChartElements.Item(0).ZoomState
                    For i = 0 To RSChartElements.Count - 1
                        If RSChartElements.Item(i).XViewMax < MinXMax Then
                            MinXMax = RSChartElements.Item(i).XViewMax
                        End If
                        If RSChartElements.Item(i).XViewMin > MaxXMin Then
                            MaxXMin = RSChartElements.Item(i).XViewMin
                        End If
                    Next
                    For i = 0 To RSChartElements.Count - 1
                        RSChartElements.Item(i).ChangeViewport(MaxXMin, MinXMax, ZoomState)
                    Next
                    If _SectionVisible Then UpdateSection()
                End If
            End If
            ViewportChanging = False
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    Private Sub AnyXCursorMoved(ByVal sender As Object, ByVal XPosition As Double)
        If Not CursorsChanging AndAlso Not CursorEventHandling Then
            CursorEventHandling = True
            For i = 0 To RSChartElements.Count - 1
                If Not sender Is RSChartElements.Item(i) Then
                    RSChartElements.Item(i).MoveXCursor(XPosition)
                Else
                    'Don't move twice!!
                End If
            Next
            CursorEventHandling = False
        End If
    End Sub

    Private Sub AnyOCursorMoved(ByVal sender As Object, ByVal XPosition As Double)
        If Not CursorsChanging AndAlso Not CursorEventHandling Then
            CursorEventHandling = True
            For i = 0 To RSChartElements.Count - 1
                If Not sender Is RSChartElements.Item(i) Then
                    RSChartElements.Item(i).MoveOCursor(XPosition)
                Else
                    'don't move twice!!
                End If
            Next
            CursorEventHandling = False
        End If
    End Sub

    Private Sub AnyViewportChanged(ByVal sender As Object, ByVal ViewXMin As Double, ByVal ViewXMax As Double, ByVal ZoomState As Boolean)
        If Not ViewportChanging AndAlso Not ViewportEventHandling Then
            ViewportEventHandling = True
            _ViewXMin = ViewXMin
            _ViewXMax = ViewXMax
            For i = 0 To RSChartElements.Count - 1
                If Not sender Is RSChartElements.Item(i) Then
                    RSChartElements.Item(i).ChangeViewport(ViewXMin, ViewXMax, ZoomState)
                    Application.DoEvents()
                Else
                    'do not change twice
                End If
            Next
            ViewportEventHandling = False

            If _SectionVisible Then
                UpdateSection()
            End If
        End If
    End Sub

    Private Sub AnySectionChanged(ByVal sender As Object, ByVal XLeft As Double, ByVal XRight As Double)
        If sender Is RSChartElements.Item(0) Then
            SectionLeft = XLeft
            SectionRight = XRight
        End If
    End Sub

    Private Sub AnyYaxisScalingChanged(ByVal Sender As Object)
        AlignOrdinates()
    End Sub

    Private Sub ChangeScaleButton_Click(sender As Object, e As EventArgs) Handles ChangeScaleButton.Click
        ViewportChanging = True
        ViewportChanging = False
    End Sub

    Private Sub ShowAllButton_Click(sender As Object, e As EventArgs) Handles ShowAllButton.Click
        ViewportChanging = True
        ShowAll()
        If SectionVisible Then
            UpdateSection()
        End If
        ViewportChanging = False
    End Sub

    Private Sub RestoreIntervalButton_Click(sender As Object, e As EventArgs) Handles RestoreIntervalButton.Click
        ViewportChanging = True
        RestoreInterval()
        If SectionVisible Then
            UpdateSection()
        End If
        ViewportChanging = False
    End Sub

    Private Sub BetweenCursorsButton_Click(sender As Object, e As EventArgs) Handles BetweenCursorsButton.Click
        ViewportChanging = True
        BetweenCursors()
        If SectionVisible Then
            UpdateSection()
        End If
        ViewportChanging = False
    End Sub

    Private Sub FastLeftButton_MouseDown(sender As Object, e As EventArgs) Handles FastLeftButton.MouseDown
        ViewportChanging = True
        _Pressed = True
        Do While (_Pressed)
            For Each SingleChart In RSChartElements
                SingleChart.FastLeftStep()
            Next
            If SectionVisible Then
                UpdateSection()
            End If
            Delay(50)
        Loop
        For Each SingleChart In RSChartElements
            SingleChart.SetXView(True)
        Next
        ViewportChanging = False
    End Sub

    Private Sub FastLeftButton_MouseUp(sender As Object, e As EventArgs) Handles FastLeftButton.MouseUp
        _Pressed = False
    End Sub

    Private Sub LeftButton_MouseDown(sender As Object, e As EventArgs) Handles LeftButton.MouseDown
        ViewportChanging = True
        _Pressed = True
        Do While (_Pressed)
            For Each SingleChart In RSChartElements
                SingleChart.ToTheLeftStep()
            Next
            If SectionVisible Then
                UpdateSection()
            End If
            Delay(50)
        Loop
        For Each SingleChart In RSChartElements
            SingleChart.SetXView(True)
        Next
        ViewportChanging = False
    End Sub

    Private Sub LeftButton_MouseUp(sender As Object, e As EventArgs) Handles LeftButton.MouseUp
        _Pressed = False
    End Sub

    Private Sub RightButton_MouseDown(sender As Object, e As EventArgs) Handles RightButton.MouseDown
        ViewportChanging = True
        _Pressed = True
        Do While (_Pressed)
            For Each SingleChart In RSChartElements
                SingleChart.ToTheRightStep()
            Next
            If SectionVisible Then
                UpdateSection()
            End If
            Delay(50)
        Loop
        For Each SingleChart In RSChartElements
            SingleChart.SetXView(True)
        Next
        ViewportChanging = False
    End Sub

    Private Sub RightButton_MouseUp(sender As Object, e As EventArgs) Handles RightButton.MouseUp
        _Pressed = False
    End Sub

    Private Sub FastRightButton_MouseDown(sender As Object, e As EventArgs) Handles FastRightButton.MouseDown
        ViewportChanging = True
        _Pressed = True
        Do While (_Pressed)
            For Each SingleChart In RSChartElements
                SingleChart.FastRightStep()
            Next
            If SectionVisible Then
                UpdateSection()
            End If
            Delay(50)
        Loop
        For Each SingleChart In RSChartElements
            SingleChart.SetXView(True)
        Next
        ViewportChanging = False
    End Sub

    Private Sub FastRightButton_MouseUp(sender As Object, e As EventArgs) Handles FastRightButton.MouseUp
        _Pressed = False
    End Sub


    Private Sub ShowXButton_Click(sender As Object, e As EventArgs) Handles ShowXButton.Click
        CursorsChanging = True
        ShowX()
        CursorsChanging = False
    End Sub

    Private Sub ShowOButton_Click(sender As Object, e As EventArgs) Handles ShowOButton.Click
        CursorsChanging = True
        ShowO()
        CursorsChanging = False
    End Sub

    Private Sub CenterXButton_Click(sender As Object, e As EventArgs) Handles CenterXButton.Click
        CursorsChanging = True
        CenterX()
        CursorsChanging = False
    End Sub

    Private Sub CenterOButton_Click(sender As Object, e As EventArgs) Handles CenterOButton.Click
        CursorsChanging = True
        CenterO()
        CursorsChanging = False
    End Sub

    Private Sub SetXPositionButton_Click(sender As Object, e As EventArgs) Handles SetXPositionButton.Click
        CursorsChanging = True
        SetX()
        CursorsChanging = False
    End Sub

    Private Sub SetOPositionButton_Click(sender As Object, e As EventArgs) Handles SetOPositionButton.Click
        CursorsChanging = True
        SetO()
        CursorsChanging = False
    End Sub

    Private Sub ShowLabelsButton_Click(sender As Object, e As EventArgs) Handles ShowLabelsButton.Click
        ToggleLabels()
    End Sub

    Private Sub CalculateButton_Click(sender As Object, e As EventArgs) Handles CalculateButton.Click
        DoCalc()
    End Sub

    Private Sub ControlsPanel_VisibleChanged(sender As Object, e As EventArgs) Handles ControlsPanel.VisibleChanged
    End Sub

    Private Sub XToStartButton_Click(sender As Object, e As EventArgs) Handles XToStartButton.Click
        XToLeft()
    End Sub

    Private Sub OToEndButton_Click(sender As Object, e As EventArgs) Handles OToEndButton.Click
        OToRight()
    End Sub

    Private Sub ZoomInButton_MouseDown(sender As Object, e As MouseEventArgs) Handles ZoomInButton.MouseDown
        ViewportChanging = True
        _Pressed = True
        Do While (_Pressed)
            For Each SingleChart In RSChartElements
                SingleChart.EnlargeStep()
            Next
            If SectionVisible Then
                UpdateSection()
            End If
            Delay(50)
        Loop
        For Each SingleChart In RSChartElements
            SingleChart.SetXView(_AutoRescan)
        Next
        ViewportChanging = False
    End Sub

    Private Sub ZoomInButton_MouseUp(sender As Object, e As MouseEventArgs) Handles ZoomInButton.MouseUp
        _Pressed = False
    End Sub

    Private Sub ZoomOutButton_MouseDown(sender As Object, e As MouseEventArgs) Handles ZoomOutButton.MouseDown
        ViewportChanging = True
        _Pressed = True
        Do While (_Pressed)
            For Each SingleChart In RSChartElements
                SingleChart.ShrinkStep()
            Next
            If SectionVisible Then
                UpdateSection()
            End If
            Delay(50)
        Loop
        For Each SingleChart In RSChartElements
            SingleChart.SetXView(True)
        Next
        ViewportChanging = False
    End Sub

    Private Sub ZoomOutButton_MouseUp(sender As Object, e As MouseEventArgs) Handles ZoomOutButton.MouseUp
        _Pressed = False
    End Sub

    Private Sub RescanButton_Click(sender As Object, e As EventArgs) Handles RescanButton.Click
        Dim XStart As Double = RSChartElements.Item(0).XViewMin
        Dim XStop As Double = RSChartElements.Item(0).XViewMax
        For Each SingleChart In RSChartElements
            SingleChart.Rescan()
        Next
    End Sub

    Private Sub GoToStartButton_Click(sender As Object, e As EventArgs) Handles GoToStartButton.Click
        ViewportChanging = True
        For Each SingleChart In RSChartElements
            SingleChart.ToLeftEnd()
        Next
        For Each SingleChart In RSChartElements
            SingleChart.SetXView(True)
        Next
        If SectionVisible Then
            UpdateSection()
        End If
        ViewportChanging = False
    End Sub

    Private Sub GoToEndButton_Click(sender As Object, e As EventArgs) Handles GoToEndButton.Click
        ViewportChanging = True
        For Each SingleChart In RSChartElements
            SingleChart.ToRightEnd()
        Next
        For Each SingleChart In RSChartElements
            SingleChart.SetXView(True)
        Next
        If SectionVisible Then
            UpdateSection()
        End If
        ViewportChanging = False
    End Sub

    Private Sub ControlsPanel_MouseEnter(sender As Object, e As EventArgs) Handles ControlsPanel.MouseEnter
        ControlsPanel.UseWaitCursor = False
    End Sub
End Class
