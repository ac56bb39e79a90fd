' Navigation and scaling commands for the measurement chart form: a dialog for axis ranges,
' screenshot export, rescans, and zooming and panning of the shared X viewport. Every navigation
' method reads the X viewport from PrimaryGuiCoordinateSystem, computes new limits, writes them
' back with SetViewportX, refreshes the section if it is visible, and invalidates MyChartDisplay.
' While a method runs, _KeepCursorPosition is True, and several methods also switch off
' _ViewportEventEnable; both are restored after the Try block, so they are reset even when an
' exception has been logged. The press-and-hold variants loop while _Pressed stays True, with
' _NoRescan set so that Rescan and RescanWithMargin do nothing mid-loop, and clear it before the
' final rescan. The Step variants move once and never rescan.
Partial Public Class RSMeasurementChart
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Lets the user set the axis ranges of the charts in a dialog box.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ChangeScale()
        ' One slot for each entry of _YRange, but only slot 0 (primary axis) and slot 1 (secondary
        ' axis) are filled below.
        Dim DecimalPlaces(0 To _YRange.Length - 1) As Integer
        Dim TimeDecimalPlaces As Integer
        Try
            ' Both flags stay set until after SetYAxes has run with the ranges from the dialog,
            ' and they are reset after the Try block whether or not an exception was logged.
            _KeepCursorPosition = True
            _AutoYAxesEnabled = False

            ConfirmZoomPan()

            ' Decimal places come from the order of magnitude of the visible time span. A span of
            ' 0.5 gives Log10 = -0.30, which rounds to 0, so 3 places. A span of 2000 gives 3.30,
            ' which rounds to 3, so 0 places.
            TimeDecimalPlaces = Convert.ToInt32(3 - Math.Round(Math.Log10(XViewMax - XViewMin)))
            ' Wide spans give a negative count, for example a span of 50000 gives 3 - 5 = -2, so
            ' the value is clamped to zero.
            If TimeDecimalPlaces < 0 Then TimeDecimalPlaces = 0

            Dim CS As New ChangeScale
            ' The dialog is designed at 96 DPI and scales relative to that on screens with other
            ' DPI settings.
            CS.AutoScaleMode = Windows.Forms.AutoScaleMode.Dpi
            CS.AutoScaleDimensions = New SizeF(96, 96)
            CS.Xmin = XViewMin
            CS.Xmax = XViewMax
            CS.TimeDecimalPlaces = TimeDecimalPlaces
            ' Current and power share the primary axis. When both are shown, only Imin/Imax are
            ' filled from the axis; PMin/PMax read the same dialog fields, so PowerChart gets the
            ' same range on OK.
            If _ShowCurrent Or _ShowPower Then
                ''# set decimal places for primary axis
                DecimalPlaces(0) = Convert.ToInt32(3 - Math.Round(Math.Log10(_YRange(0))))
                ' Same rule as the time axis, using the primary Y range: _YRange(0) = 0.02 gives
                ' Log10 = -1.70, which rounds to -2, so 5 decimal places. Ranges of 10000 or more
                ' clamp to 0.
                If DecimalPlaces(0) < 0 Then DecimalPlaces(0) = 0

                CS.PrimaryDecimalPlaces = DecimalPlaces(0)

                ' When only power is shown, the current fields are left unset and the primary axis
                ' limits go into PMin/PMax instead.
                If _ShowCurrent = True Then
                    CS.Imin = YAxisMin
                    CS.Imax = YAxisMax
                Else
                    CS.PMin = YAxisMin
                    CS.PMax = YAxisMax
                End If
            End If
            If _ShowVoltage = True Then
                ''# set decimal places for secondary axis
                DecimalPlaces(1) = Convert.ToInt32(3 - Math.Round(Math.Log10(_YRange(1))))
                ' Same clamp as the primary axis, applied to the secondary range in _YRange(1).
                If DecimalPlaces(1) < 0 Then DecimalPlaces(1) = 0

                CS.SecondaryDecimalPlaces = DecimalPlaces(1)

                ' Voltage is scaled on the secondary Y axis, so its limits come from
                ' Y2AxisMin/Y2AxisMax rather than from YAxisMin/YAxisMax.
                CS.VMin = Y2AxisMin
                CS.VMax = Y2AxisMax
            End If

            ' Centres the dialog over this form. A form at X = 100 with width 800 and a dialog
            ' width of 400 gives X = 100 + 0.5 * 400 = 300.
            CS.Location = New System.Drawing.Point(CInt(Location.X + 0.5 * (Width - CS.Width)), _
                                                   CInt(Location.Y + 0.5 * (Height - CS.Height)))
            ' Chart ranges change only on OK. The section update, SetYAxes and the optional rescan
            ' below also run after Cancel.
            If CS.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If _ShowCurrent = True Then
                    ' Every visible chart gets the same horizontal range from the dialog, so the
                    ' time axes stay aligned. Each chart takes its vertical range from its own
                    ' pair of fields.
                    CurrentChart.SetScaleRangeManually(DordeNia.FacScaleOrientation.FSO_VERTICAL, CS.Imin, _
                                                       CS.Imax)
                    CurrentChart.SetScaleRangeManually(DordeNia.FacScaleOrientation.FSO_HORIZONTAL, CS.Xmin, _
                                                       CS.Xmax)

                End If
                If _ShowPower = True Then
                    PowerChart.SetScaleRangeManually(DordeNia.FacScaleOrientation.FSO_VERTICAL, CS.PMin, CS.PMax)
                    PowerChart.SetScaleRangeManually(DordeNia.FacScaleOrientation.FSO_HORIZONTAL, CS.Xmin, CS.Xmax)

                End If
                If _ShowVoltage = True Then
                    VoltageChart.SetScaleRangeManually(DordeNia.FacScaleOrientation.FSO_VERTICAL, CS.VMin, CS.VMax)
                    VoltageChart.SetScaleRangeManually(DordeNia.FacScaleOrientation.FSO_HORIZONTAL, CS.Xmin, CS.Xmax)
                End If
            End If
            ' Runs after the dialog closes, so the section and the Y axes reflect whatever ranges
            ' the charts now have.
            If _SectionVisible = True Then UpdateSection()
            SetYAxes()
            CS.Dispose()
            ' With AutoRescan on, data is reloaded over the X range taken from the dialog. False
            ' is the same third argument that RescanWithMargin() passes.
            If AutoRescan = True Then RescanWithMargin(CS.Xmin, CS.Xmax, False)
            CS = Nothing
            MyChartDisplay.Invalidate()
        Catch ex As Exception
            ' Errors are logged and swallowed, so the caller never sees them. Execution continues
            ' with the flag reset below.
            Form1.ProgramLogging(ex.ToString)
        End Try
        ' These resets are outside the Try, so they run on both the normal path and the error
        ' path.
        _KeepCursorPosition = False
        _AutoYAxesEnabled = True
    End Sub

    ''' <summary>
    ''' lets the user pick a .png file name and saves the current chart screen to it
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveScreenshot(ByVal ScaleFactor As Integer)
        Dim SFD As SaveFileDialog
        Try
            ' The form's own SaveFileDialog1 is reused, and its filter and start folder are set
            ' again on each call.
            SFD = SaveFileDialog1
            'add a file extention
            SFD.Filter = "Portable network graphics (*.png)|*.png"
            'set initial directory
            SFD.InitialDirectory = Form1.ScreenshotFolder
            'Open the SaveFiledialog for the user to pick a file name
            If SFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' ScaleFactor is passed unchanged to ExportToFile.
                MyChartDisplay.ExportToFile(SFD.FileName, ScaleFactor)

                ' The chosen folder is remembered only after OK, so the next screenshot dialog
                ' opens there. Cancel leaves Form1.ScreenshotFolder unchanged.
                Form1.ScreenshotFolder = System.IO.Path.GetDirectoryName(SFD.FileName)
            End If
            SFD = Nothing
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the X range currently on screen as the new axis range, reloads data for it, then
    ''' refreshes the Y axes, the event listeners and the X axis. Does nothing while _NoRescan is
    ''' True, which the press-and-hold loops set for their duration.
    ''' </summary>
    Public Sub Rescan()
        Dim Min As Double
        Dim Max As Double
        Try
            If _NoRescan = False Then
                ' The viewport is read before ConfirmZoomPan, so the stored axis range is the one
                ' on screen at the moment of the call.
                PrimaryGuiCoordinateSystem.GetViewportX(Min, Max)
                ConfirmZoomPan()
                _XAxisMin = Min
                _XAxisMax = Max
                ' _XRange is kept equal to the width of the new axis range.
                _XRange = _XAxisMax - _XAxisMin
                Rescan(_XAxisMin, _XAxisMax)
                If _SectionVisible = True Then UpdateSection()

                ' SetYAxes runs before YAxisScalingChanged is raised, so handlers see the new Y
                ' scaling.
                SetYAxes()
                RaiseEvent YAxisScalingChanged(Me)

                SetXAxis()
                ' The button is disabled once the shown range has been rescanned. Nothing in this
                ' method enables it again.
                RescanButton.Enabled = False
                'add events and wait to ensure we don't queue up another zoom action
                Application.DoEvents()
            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as Rescan, except that data is reloaded through the three-argument
    ''' RescanWithMargin overload with False.
    ''' </summary>
    Public Sub RescanWithMargin()
        Dim Min As Double
        Dim Max As Double
        Try
            If _NoRescan = False Then
                PrimaryGuiCoordinateSystem.GetViewportX(Min, Max)
                ConfirmZoomPan()
                _XAxisMin = Min
                _XAxisMax = Max
                _XRange = _XAxisMax - _XAxisMin
                ' Passes the freshly stored axis limits, not the raw viewport values, although
                ' both are equal at this point.
                RescanWithMargin(_XAxisMin, _XAxisMax, False)
                If _SectionVisible = True Then UpdateSection()

                SetYAxes()
                RaiseEvent YAxisScalingChanged(Me)

                SetXAxis()
                RescanButton.Enabled = False
                'add events and wait to ensure we don't queue up another zoom action
                Application.DoEvents()
            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' move viewport to interval defined by both markers
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub BetweenCursors()
        Dim XPosition1 As Double
        Dim XPosition2 As Double
        Dim Dummy As Double


        ' Hot spot index 0 of each cursor marker supplies its X position.
        Dim TracePoint As UInteger = 0
        Dim MinX As Double
        Dim MaxX As Double

        Try
            ' Only the X coordinate is used. Dummy receives the Y and Z values and is overwritten
            ' by the second call.
            DirectCast(XCursor.GetSPMarkerExt.DisplayObject, DordeNia.CIDisplayObject).GetPhysicalHotSpotPosition3D( _
                CInt(TracePoint), XPosition1, Dummy, Dummy)
            DirectCast(OCursor.GetSPMarkerExt.DisplayObject, DordeNia.CIDisplayObject).GetPhysicalHotSpotPosition3D( _
                CInt(TracePoint), XPosition2, Dummy, Dummy)

            ' The viewport is read only for the comparisons below. Every branch overwrites both
            ' MinX and MaxX.
            PrimaryGuiCoordinateSystem.GetViewportX(MinX, MaxX)
            _KeepCursorPosition = True
            'find the minimum and maximum values of both X cursors
            If XPosition2 > XPosition1 Then
                If XPosition1 < MaxX Then
                    MinX = XPosition1 - 0.02 * (XPosition2 - XPosition1)
                    MaxX = XPosition2 + 0.02 * (XPosition2 - XPosition1)
                Else
                    MaxX = XPosition2 + 0.02 * (XPosition2 - XPosition1)
                    MinX = XPosition1 - 0.02 * (XPosition2 - XPosition1)
                End If
            Else
                ' Mirror case for the O cursor lying left of the X cursor. X at 7 and O at 3 give
                ' the same 2.92 to 7.08.
                If XPosition2 < MaxX Then
                    MinX = XPosition2 - 0.02 * (XPosition1 - XPosition2)
                    MaxX = XPosition1 + 0.02 * (XPosition1 - XPosition2)
                Else
                    MaxX = XPosition1 + 0.02 * (XPosition1 - XPosition2)
                    MinX = XPosition2 - 0.02 * (XPosition1 - XPosition2)
                End If
            End If

            PrimaryGuiCoordinateSystem.SetViewportX(MinX, MaxX)

            'add events and wait to ensure we don't queue up another zoom action
            Application.DoEvents()

            If _SectionVisible = True Then UpdateSection()
            ' Applies the new viewport to the X view through SetXView with True.
            SetXView(True)
            MyChartDisplay.Invalidate()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _KeepCursorPosition = False
    End Sub


    ''' <summary>
    ''' Re-centres the view on the middle of the current viewport, with width _DefaultXRange.
    ''' </summary>
    Public Sub RestoreInterval()
        Dim CenterX As Double
        Dim MinX As Double
        Dim MaxX As Double

        Try
            PrimaryGuiCoordinateSystem.GetViewportX(MinX, MaxX)
            _KeepCursorPosition = True

            ' A viewport of 10 to 20 with _DefaultXRange = 4 gives a centre of 15, so the new view
            ' is 13 to 17.
            CenterX = 0.5 * (MaxX + MinX)
            If CenterX - 0.5 * _DefaultXRange < MaxX Then
                MinX = CenterX - 0.5 * _DefaultXRange
                MaxX = CenterX + 0.5 * _DefaultXRange
            Else
                If CenterX + 0.5 * _DefaultXRange > MinX Then
                    MaxX = CenterX + 0.5 * _DefaultXRange
                    MinX = CenterX - 0.5 * _DefaultXRange
                End If
            End If
            PrimaryGuiCoordinateSystem.SetViewportX(MinX, MaxX)

            If _SectionVisible = True Then UpdateSection()
            MyChartDisplay.Invalidate()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _KeepCursorPosition = False
    End Sub


    ''' <summary>
    ''' Zooms in around a fixed centre for as long as the button is held.
    ''' </summary>
    Public Sub Enlarge()
        Dim Xmin As Double
        Dim Xmax As Double

        Dim CenterX As Double
        Dim SpanX As Double
        Try
            _KeepCursorPosition = True
            ' Blocks rescans, which Rescan and RescanWithMargin check, until zooming ends.
            _NoRescan = True
            _Pressed = True
            PrimaryGuiCoordinateSystem.GetViewportX(Xmin, Xmax)
            ' The centre is taken once, so repeated zoom steps never drift sideways.
            CenterX = 0.5 * (Xmin + Xmax)
            SpanX = Xmax - Xmin

            While _Pressed = True
                ' Each pass shrinks the span to 98 %. A span of 10 becomes 9.8, then 9.604, and so
                ' on.
                SpanX = 0.98 * SpanX
                Xmin = CenterX - 0.5 * SpanX
                Xmax = CenterX + 0.5 * SpanX
                PrimaryGuiCoordinateSystem.SetViewportX(Xmin, Xmax)
                If _SectionVisible = True Then UpdateSection()
                MyChartDisplay.Invalidate()
                ' Spaces the steps about 50 ms apart. The loop ends only when _Pressed becomes
                ' False.
                Delay(50)
            End While
            ' Must be cleared before the rescan, otherwise RescanWithMargin would see _NoRescan
            ' and skip.
            _NoRescan = False
            ' Zooming in rescans only when AutoRescan is on, whereas Shrink always rescans.
            If AutoRescan = True Then RescanWithMargin()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _KeepCursorPosition = False
    End Sub


    ''' <summary>
    ''' One 2 % zoom-in step around the viewport centre, with no rescan and no delay.
    ''' </summary>
    Public Sub EnlargeStep()
        Dim Xmin As Double
        Dim Xmax As Double

        Dim CenterX As Double
        Dim SpanX As Double
        Try
            _KeepCursorPosition = True
            PrimaryGuiCoordinateSystem.GetViewportX(Xmin, Xmax)
            CenterX = 0.5 * (Xmin + Xmax)
            SpanX = Xmax - Xmin
            SpanX = 0.98 * SpanX
            Xmin = CenterX - 0.5 * SpanX
            Xmax = CenterX + 0.5 * SpanX
            PrimaryGuiCoordinateSystem.SetViewportX(Xmin, Xmax)
            If _SectionVisible = True Then UpdateSection()
            MyChartDisplay.Invalidate()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _KeepCursorPosition = False
    End Sub


    ''' <summary>
    ''' Zooms out around a fixed centre for as long as the button is held, then rescans.
    ''' </summary>
    Public Sub Shrink()
        Dim Xmin As Double
        Dim Xmax As Double

        Dim CenterX As Double
        Dim SpanX As Double

        Dim ZoomState As Boolean = False
        Try
            _KeepCursorPosition = True
            _NoRescan = True

            ' The zoom state is read once before the loop, so every step uses the state from the
            ' start of the gesture.
            ZoomState = PrimaryGuiCoordinateSystem.GetZoomstate

            _Pressed = True
            PrimaryGuiCoordinateSystem.GetViewportX(Xmin, Xmax)
            CenterX = 0.5 * (Xmin + Xmax)
            SpanX = Xmax - Xmin

            While _Pressed = True
                ' Each pass grows the span by 2 %: 10 becomes 10.2, then 10.404. This is not the
                ' exact inverse of Enlarge, since 10 * 0.98 * 1.02 = 9.996.
                SpanX = 1.02 * SpanX

                Xmin = CenterX - 0.5 * SpanX
                Xmax = CenterX + 0.5 * SpanX

                PrimaryGuiCoordinateSystem.SetViewportX(Xmin, Xmax)

                If ZoomState = False Then ConfirmZoomPan()

                Delay(50)
                If _SectionVisible = True Then UpdateSection()

                MyChartDisplay.Invalidate()
            End While
            _NoRescan = False
            ' Runs regardless of AutoRescan, because zooming out can reveal X ranges that have not
            ' been loaded.
            RescanWithMargin()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _KeepCursorPosition = False
    End Sub


    ''' <summary>
    ''' One 2 % zoom-out step. Unlike EnlargeStep, it confirms the zoom when the zoom state was off
    ''' and waits 50 ms.
    ''' </summary>
    Public Sub ShrinkStep()
        Dim Xmin As Double
        Dim Xmax As Double

        Dim CenterX As Double
        Dim SpanX As Double
        Dim ZoomState As Boolean
        Try
            _KeepCursorPosition = True
            ZoomState = PrimaryGuiCoordinateSystem.GetZoomstate
            PrimaryGuiCoordinateSystem.GetViewportX(Xmin, Xmax)
            CenterX = 0.5 * (Xmin + Xmax)
            SpanX = Xmax - Xmin
            SpanX = 1.02 * SpanX

            Xmin = CenterX - 0.5 * SpanX
            Xmax = CenterX + 0.5 * SpanX
            PrimaryGuiCoordinateSystem.SetViewportX(Xmin, Xmax)

            If ZoomState = False Then ConfirmZoomPan()
            Delay(50)
            If _SectionVisible = True Then UpdateSection()
            MyChartDisplay.Invalidate()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _KeepCursorPosition = False
    End Sub


    ''' <summary>
    ''' Sets the X axis to the whole recorded range, with viewport events suppressed while it does
    ''' so.
    ''' </summary>
    Public Sub ShowAll()
        Dim CursorState As Boolean
        Try
            ' The previous event setting is saved and put back after the Try, instead of being
            ' forced to True.
            CursorState = _ViewportEventEnable
            _ViewportEventEnable = False

            _KeepCursorPosition = True
            ConfirmZoomPan()

            ' In live mode the view always starts at 0. Otherwise it spans _XLowest to _XHighest.
            If _Live = True Then

                XAxisMin = 0
                XAxisMax = _XHighest
            Else
                ' If _XLowest is not below _XHighest, for example when both are equal, the axis
                ' limits are left as they are, but SetXAxis still runs.
                If _XLowest < _XHighest Then
                    XAxisMin = _XLowest
                    XAxisMax = _XHighest

                End If
            End If
            SetXAxis()

            If _SectionVisible = True Then UpdateSection()

            MyChartDisplay.Invalidate()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _KeepCursorPosition = False
        _ViewportEventEnable = CursorState
    End Sub

    ''' <summary>
    ''' Keeps the current view width and moves the view so that its right edge sits at _XHighest.
    ''' </summary>
    Public Sub ToRightEnd()
        Dim Xmin As Double
        Dim Xmax As Double
        Dim Range As Double
        Dim CursorState As Boolean

        Try
            CursorState = _ViewportEventEnable
            _ViewportEventEnable = False
            _KeepCursorPosition = True
            PrimaryGuiCoordinateSystem.GetViewportX(Xmin, Xmax)
            Range = Xmax - Xmin
            _XAxisMax = _XHighest
            ' A viewport of 0 to 10 with _XHighest = 100 gives a new view of 90 to 100.
            _XAxisMin = _XAxisMax - Range


            PrimaryGuiCoordinateSystem.SetViewportX(XAxisMin, XAxisMax)

            If _SectionVisible = True Then UpdateSection()

            ' With AutoRescan on, the zoom state is cleared after the jump.
            If AutoRescan = True Then PrimaryGuiCoordinateSystem.SetZoomstate(False)

            MyChartDisplay.Invalidate()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _KeepCursorPosition = False
        _ViewportEventEnable = CursorState
    End Sub

    ''' <summary>
    ''' Pans right by 2 % of the starting span per pass while the button is held, then rescans.
    ''' </summary>
    Public Sub FastRight()
        Dim Xmin As Double
        Dim Xmax As Double
        Dim XStep As Double
        Dim ZoomState As Boolean = False
        Dim CursorState As Boolean

        Try
            CursorState = _ViewportEventEnable
            _NoRescan = True
            _ViewportEventEnable = False
            _KeepCursorPosition = True

            ZoomState = PrimaryGuiCoordinateSystem.GetZoomstate

            _Pressed = True
            PrimaryGuiCoordinateSystem.GetViewportX(Xmin, Xmax)

            ' The step is fixed from the span at the start. A span of 10 moves 0.2 per pass, so
            ' 1.0 after five passes.
            XStep = 0.02 * (Xmax - Xmin)

            While _Pressed = True

                Xmax = Xmax + XStep
                Xmin = Xmin + XStep

                PrimaryGuiCoordinateSystem.SetViewportX(Xmin, Xmax)
                'restore former zoom state 
                If ZoomState = False Then ConfirmZoomPan()

                'include wait time to ensure that zooming events have time to complete before 
                'more actions are added to the queue
                Delay(50)
                ' The section update follows the delay, so it sees the viewport after pending
                ' events have been handled.
                If _SectionVisible = True Then UpdateSection()
                MyChartDisplay.Invalidate()

            End While

            _NoRescan = False
            ' Always rescans after panning, regardless of AutoRescan.
            RescanWithMargin()

        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _KeepCursorPosition = False
        _ViewportEventEnable = CursorState
    End Sub

    ''' <summary>
    ''' One 2 % pan step to the right, without a delay and without a rescan.
    ''' </summary>
    Public Sub FastRightStep()
        Dim Xmin As Double
        Dim Xmax As Double
        Dim XStep As Double
        Dim ZoomState As Boolean
        Dim CursorState As Boolean


        Try
            CursorState = _ViewportEventEnable
            _ViewportEventEnable = False
            _KeepCursorPosition = True

            ZoomState = PrimaryGuiCoordinateSystem.GetZoomstate

            PrimaryGuiCoordinateSystem.GetViewportX(Xmin, Xmax)

            XStep = 0.02 * (Xmax - Xmin)

            Xmax = Xmax + XStep
            Xmin = Xmin + XStep

            PrimaryGuiCoordinateSystem.SetViewportX(Xmin, Xmax)
            'restore former zoom state 
            If ZoomState = False Then ConfirmZoomPan()

            If _SectionVisible = True Then UpdateSection()

            MyChartDisplay.Invalidate()


        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _KeepCursorPosition = False
        _ViewportEventEnable = CursorState
    End Sub

    ''' <summary>
    ''' Slow variant of FastRight. The step is 0.5 % of the span, a quarter of the fast step, so a
    ''' span of 10 moves 0.05 per pass.
    ''' </summary>
    Public Sub ToTheRight()
        Dim Xmin As Double
        Dim Xmax As Double
        Dim XStep As Double
        Dim ZoomState As Boolean = False
        Dim CursorState As Boolean

        Try
            _NoRescan = True
            CursorState = _ViewportEventEnable
            _ViewportEventEnable = False
            _KeepCursorPosition = True

            ZoomState = PrimaryGuiCoordinateSystem.GetZoomstate

            _Pressed = True
            PrimaryGuiCoordinateSystem.GetViewportX(Xmin, Xmax)

            XStep = 0.005 * (Xmax - Xmin)

            While _Pressed = True

                Xmax = Xmax + XStep
                Xmin = Xmin + XStep
                PrimaryGuiCoordinateSystem.SetViewportX(Xmin, Xmax)
                'restore former zoom state 
                If ZoomState = False Then ConfirmZoomPan()

                'include wait time to ensure that zooming events have time to complete before 
                'more actions are added to the queue
                Delay(50)
                If _SectionVisible = True Then UpdateSection()
                MyChartDisplay.Invalidate()
            End While
            _NoRescan = False
            RescanWithMargin()

        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _KeepCursorPosition = False
        _ViewportEventEnable = CursorState
    End Sub

    ''' <summary>
    ''' One 0.5 % pan step to the right, without a rescan.
    ''' </summary>
    Public Sub ToTheRightStep()
        Dim Xmin As Double
        Dim Xmax As Double
        Dim XStep As Double
        Dim ZoomState As Boolean
        Dim CursorState As Boolean


        Try
            CursorState = _ViewportEventEnable
            _ViewportEventEnable = False
            _KeepCursorPosition = True

            ZoomState = PrimaryGuiCoordinateSystem.GetZoomstate

            PrimaryGuiCoordinateSystem.GetViewportX(Xmin, Xmax)

            XStep = 0.005 * (Xmax - Xmin)

            Xmax = Xmax + XStep
            Xmin = Xmin + XStep

            PrimaryGuiCoordinateSystem.SetViewportX(Xmin, Xmax)
            'restore former zoom state 
            If ZoomState = False Then ConfirmZoomPan()

            If _SectionVisible = True Then UpdateSection()

            MyChartDisplay.Invalidate()


        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _KeepCursorPosition = False
        _ViewportEventEnable = CursorState
    End Sub

    ''' <summary>
    ''' Mirror of ToTheRight: each pass subtracts 0.5 % of the starting span from both limits while
    ''' the button is held.
    ''' </summary>
    Public Sub ToTheLeft()
        Dim Xmin As Double
        Dim Xmax As Double
        Dim XStep As Double
        Dim ZoomState As Boolean = False
        Dim CursorState As Boolean

        Try
            CursorState = _ViewportEventEnable
            _NoRescan = True
            _ViewportEventEnable = False
            _KeepCursorPosition = True

            ZoomState = PrimaryGuiCoordinateSystem.GetZoomstate

            _Pressed = True
            PrimaryGuiCoordinateSystem.GetViewportX(Xmin, Xmax)

            XStep = 0.005 * (Xmax - Xmin)

            While _Pressed = True

                Xmax = Xmax - XStep
                Xmin = Xmin - XStep
                PrimaryGuiCoordinateSystem.SetViewportX(Xmin, Xmax)
                'restore former zoom state 
                If ZoomState = False Then ConfirmZoomPan()

                'include wait time to ensure that zooming events have time to complete before 
                'more actions are added to the queue
                Delay(50)
                If _SectionVisible = True Then UpdateSection()
                MyChartDisplay.Invalidate()
            End While
            _NoRescan = False
            RescanWithMargin()

        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _KeepCursorPosition = False
        _ViewportEventEnable = CursorState
    End Sub

    ''' <summary>
    ''' One 0.5 % pan step to the left, without a rescan.
    ''' </summary>
    Public Sub ToTheLeftStep()
        Dim Xmin As Double
        Dim Xmax As Double
        Dim XStep As Double
        Dim ZoomState As Boolean
        Dim CursorState As Boolean


        Try
            CursorState = _ViewportEventEnable
            _ViewportEventEnable = False
            _KeepCursorPosition = True

            ZoomState = PrimaryGuiCoordinateSystem.GetZoomstate

            PrimaryGuiCoordinateSystem.GetViewportX(Xmin, Xmax)

            XStep = 0.005 * (Xmax - Xmin)

            Xmax = Xmax - XStep
            Xmin = Xmin - XStep

            PrimaryGuiCoordinateSystem.SetViewportX(Xmin, Xmax)
            'restore former zoom state 
            If ZoomState = False Then ConfirmZoomPan()

            If _SectionVisible = True Then UpdateSection()

            MyChartDisplay.Invalidate()


        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _KeepCursorPosition = False
        _ViewportEventEnable = CursorState
    End Sub

    ''' <summary>
    ''' Mirror of FastRight: each pass moves 2 % of the starting span to the left, and the method
    ''' rescans when the button is released.
    ''' </summary>
    Public Sub FastLeft()
        Dim Xmin As Double
        Dim Xmax As Double
        Dim XStep As Double
        Dim ZoomState As Boolean = False
        Dim CursorState As Boolean

        Try
            CursorState = _ViewportEventEnable
            _NoRescan = True
            _ViewportEventEnable = False
            _KeepCursorPosition = True

            ZoomState = PrimaryGuiCoordinateSystem.GetZoomstate

            _Pressed = True
            PrimaryGuiCoordinateSystem.GetViewportX(Xmin, Xmax)

            XStep = 0.02 * (Xmax - Xmin)

            While _Pressed = True

                Xmax = Xmax - XStep
                Xmin = Xmin - XStep

                PrimaryGuiCoordinateSystem.SetViewportX(Xmin, Xmax)
                'restore former zoom state 
                If ZoomState = False Then ConfirmZoomPan()

                'include wait time to ensure that zooming events have time to complete before 
                'more actions are added to the queue
                Delay(50)
                If _SectionVisible = True Then UpdateSection()
                MyChartDisplay.Invalidate()

            End While

            _NoRescan = False
            RescanWithMargin()

        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _KeepCursorPosition = False
        _ViewportEventEnable = CursorState
    End Sub

    ''' <summary>
    ''' One 2 % pan step to the left, without a rescan.
    ''' </summary>
    Public Sub FastLeftStep()
        Dim Xmin As Double
        Dim Xmax As Double
        Dim XStep As Double
        Dim ZoomState As Boolean
        Dim CursorState As Boolean

        Try
            CursorState = _ViewportEventEnable
            _ViewportEventEnable = False
            _KeepCursorPosition = True

            ZoomState = PrimaryGuiCoordinateSystem.GetZoomstate

            PrimaryGuiCoordinateSystem.GetViewportX(Xmin, Xmax)

            XStep = 0.02 * (Xmax - Xmin)

            Xmax = Xmax - XStep
            Xmin = Xmin - XStep

            PrimaryGuiCoordinateSystem.SetViewportX(Xmin, Xmax)
            'restore former zoom state 
            If ZoomState = False Then ConfirmZoomPan()

            If _SectionVisible = True Then UpdateSection()

            MyChartDisplay.Invalidate()


        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _KeepCursorPosition = False
        _ViewportEventEnable = CursorState
    End Sub

    ''' <summary>
    ''' Keeps the current view width and places the left edge at _XLowest. A width of 10 with
    ''' _XLowest = 5 gives a view of 5 to 15.
    ''' </summary>
    Public Sub ToLeftEnd()
        Dim Xmin As Double
        Dim Xmax As Double
        Dim Range As Double
        Dim CursorState As Boolean

        Try
            CursorState = _ViewportEventEnable
            _ViewportEventEnable = False
            _KeepCursorPosition = True

            PrimaryGuiCoordinateSystem.GetViewportX(Xmin, Xmax)
            Range = Xmax - Xmin
            _XAxisMin = _XLowest
            _XAxisMax = _XAxisMin + Range

            PrimaryGuiCoordinateSystem.SetViewportX(XAxisMin, XAxisMax)

            If _SectionVisible = True Then UpdateSection()
            ' Unlike ToRightEnd, this method also calls SetXView, with False.
            SetXView(False)

            If AutoRescan = True Then PrimaryGuiCoordinateSystem.SetZoomstate(False)

            MyChartDisplay.Invalidate()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        _KeepCursorPosition = False
        _ViewportEventEnable = CursorState

    End Sub

    Private Sub SetMenuItemsVisible()
        Dim CheckValue As Boolean

        ' VB's And evaluates both sides, so both cursors are queried every time. The result is
        ' True only when both cursors are visible.
        CheckValue = XCursor.GetVisible And OCursor.GetVisible

        BetweenCursorsButton.Enabled = CheckValue
        BetweenCursorsToolStripMenuItem.Enabled = CheckValue

        ' Calculation also needs at least one voltage or current trace. The other cursor-based
        ' items need only the two visible cursors.
        CalculateButton.Enabled = CheckValue And (VoltTraceCount > 0 Or CurrentTraceCount > 0)
        SelectedCursorToolStripMenuItem.Enabled = CheckValue
        HistCursorToolStripMenuItem.Enabled = CheckValue
        PulseCursorToolStripMenuItem.Enabled = CheckValue
        AnalyzeCursorToolStripMenuItem.Enabled = CheckValue
        CalculateValuesToolStripMenuItem.Enabled = CheckValue And (VoltTraceCount > 0 Or CurrentTraceCount > 0)
    End Sub

    ''' <summary>
    '''  toggles the visibility of the X cursor
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShowX() Handles ShowXToolStripMenuItem.Click
        ' Toggles visibility by passing the opposite of the current state to the Boolean overload
        ' of ShowX.
        If XCursor.GetVisible = True Then
            ShowX(False)

        Else
            ShowX(True)


        End If
    End Sub

End Class
