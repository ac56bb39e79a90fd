' Routes the measurement chart form's button, menu, resize and chart-object events to navigation,
' scaling, analysis and screenshot routines, and defines small result holders. Most handlers only
' forward a click; the press-and-hold buttons pair a MouseDown that starts an action with a
' MouseUp that clears the shared _Pressed flag. Moves of the X and O cursor objects copy their X
' position into two markers each, store it and, when enabled, raise XCursorMoved or OCursorMoved.
' The viewport handler compares the new X range with the range stored on its previous call, raises
' ViewportChanged with re-entry blocked, and decides whether the loaded samples still cover the
' view densely enough before handing that decision to SetXView. CalculationResults, PowerResults
' and PulseResults reset their fields in their constructors, while Histogram fixes its bin borders
' on construction and counts hits per bin.
Imports System.Drawing.Printing
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting
Imports NorteVan.Form1
Imports DordeNia
Imports System.Drawing
Imports System.Data.SqlClient
Imports System
Imports System.Data
Imports System.Windows.Forms
Imports System.ComponentModel

Partial Public Class RSMeasurementChart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Signature for a cursor-move event; the X and O cursor handlers below raise their events with
    ''' the position read from GetPosX.
    ''' </summary>
    Public Delegate Sub HCursor1MovedEventHandler(ByVal sender As Object, ByVal NewXPosition As Double)
    Public Delegate Sub HCursor2MovedEventHandler(ByVal sender As Object, ByVal NewXPosition As Double)
    Public Delegate Sub OCursorMovedEventHandler(ByVal sender As Object, ByVal NewXPosition As Double)
    Public Delegate Sub SectionChangedEventHandler(ByVal sender As Object, ByVal XLeft As Double, ByVal XRight As Double)
    ''' <summary>
    ''' The raise in the viewport handler passes the new X range together with GetZoomstate of the
    ''' primary coordinate system.
    ''' </summary>
    Public Delegate Sub ViewportChangedEventHandler(ByVal sender As Object, ByVal XViewMin As Double, ByVal XViewMax As Double, ByVal ZoomState As Boolean)
    Public Delegate Sub XCursorMovedEventHandler(ByVal sender As Object, ByVal NewXPosition As Double)
    Public Delegate Sub YAxisScalingChangedEventHandler(ByVal sender As Object)

    ''' <summary>
    ''' Integer-backed, so the three values can be stored or compared as 0, 1 and 2.
    ''' </summary>
    Public Enum TraceType As Integer
        Voltage = 0
        Current = 1
        Power = 2
    End Enum

#Region "Protected data items"

    
#End Region

#Region "Private data items"


#End Region

    Private Sub ShowHorizontalCursorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowHorizontalCursorsToolStripMenuItem.Click
        ' LineNumber 0 selects the first tuple of each cursor's data; YMin and YMax are filled by
        ' GetViewportY before they are used.
        Dim YMin As Double = 0, YMax As Double = 0, LineNumber As UInteger = 0
        ' Works as a toggle: when the item is checked both cursors are hidden, otherwise they are
        ' placed inside the current Y view and shown.
        If ShowHorizontalCursorsToolStripMenuItem.Checked = True Then
            HCursor1.SetVisible(False)
            HCursor2.SetVisible(False)
            ShowHorizontalCursorsToolStripMenuItem.Checked = False
        Else
            CurrentGuiCoordinateSystem.GetViewportY(YMin, YMax)
            HCursor1.SetVisible(True)
            HCursor2.SetVisible(True)
            ' Places the cursors 10% inside the top and bottom of the visible Y range, so both are
            ' visible and HCursor1 starts above HCursor2; e.g. a view of 0 to 50 gives 45 and 5.
            HCursor1.Data().SetTuple(FacTupleDataAxes.FTDA_XY, LineNumber, 1, YMax - 0.1 * (YMax - YMin))
            HCursor2.Data().SetTuple(FacTupleDataAxes.FTDA_XY, LineNumber, 1, YMin + 0.1 * (YMax - YMin))
            ShowHorizontalCursorsToolStripMenuItem.Checked = True
        End If
        ' Redraws in both branches so that showing or hiding appears at once.
        MyChartDisplay.Invalidate()
    End Sub

    ''' <summary>
    ''' Buttons and menu items forward to the same routines, so both entry points behave alike.
    ''' </summary>
    Private Sub ChangeScaleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeScaleButton.Click
        ChangeScale()
    End Sub

    Private Sub ShowAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowAllButton.Click
        ShowAll()
    End Sub

    Private Sub RestoreIntervalButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreIntervalButton.Click
        RestoreInterval()
    End Sub

    Private Sub BetweenCursorsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BetweenCursorsButton.Click
        BetweenCursors()
    End Sub

    Private Sub FastLeftButton_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FastLeftButton.MouseDown
        FastLeft()
    End Sub

    Private Sub FastLeftButton_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FastLeftButton.MouseUp
        ' MouseUp only clears _Pressed, the flag shared by every press-and-hold button and menu
        ' item in this file, whichever one started the action on MouseDown.
        _Pressed = False
    End Sub

    Private Sub LeftButton_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeftButton.MouseDown
        ToTheLeft()
    End Sub

    Private Sub LeftButton_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeftButton.MouseUp
        _Pressed = False
    End Sub

    Private Sub RightButton_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RightButton.MouseDown
        ToTheRight()
    End Sub

    Private Sub RightButton_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RightButton.MouseUp
        _Pressed = False
    End Sub

    Private Sub FastRightButton_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FastRightButton.MouseDown
        FastRight()
    End Sub

    Private Sub FastRightButton_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FastRightButton.MouseUp
        _Pressed = False
    End Sub

    Private Sub ShowXButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowXButton.Click
        ShowX()
    End Sub

    Private Sub ShowOButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowOButton.Click
        ShowO()
    End Sub

    Private Sub CenterXButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CenterXButton.Click
        CenterX()
    End Sub

    Private Sub CenterOButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CenterOButton.Click
        CenterO()
    End Sub

    Private Sub SetXPositionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetXPositionButton.Click
        SetX()
    End Sub

    Private Sub SetOPositionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetOPositionButton.Click
        SetO()
    End Sub

    Private Sub ShowLabelsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowLabelsButton.Click
        ToggleLabels()
    End Sub

    Private Sub CalculateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculateButton.Click
        DoCalc()
    End Sub

    Private Sub CalculateValuesToolStripMenuItem_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles CalculateValuesToolStripMenuItem.DragDrop
        DoCalc()
    End Sub

    ''' <summary>
    ''' The menu item and the button both call Rescan.
    ''' </summary>
    Private Sub RescanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RescanToolStripMenuItem.Click
        Rescan()
    End Sub

    Private Sub RescanButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RescanButton.Click
        Rescan()
    End Sub

    ''' <summary>
    ''' The copy entries pass a scale factor to CopyToClipboard: the plain and original-size entries
    ''' both use 1, the others 3, 6 and 12.
    ''' </summary>
    Private Sub CopyScreenshotToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyScreenshotToolStripMenuItem.Click
        MyChartDisplay.CopyToClipboard(1)
        System.Windows.Forms.MessageBox.Show("Screenshot has been copied to the clipboard.", _WindowTitle, MessageBoxButtons.OK)
    End Sub

    Private Sub CopyOriginalSizeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyOriginalSizeToolStripMenuItem1.Click
        MyChartDisplay.CopyToClipboard(1)
        System.Windows.Forms.MessageBox.Show("Screenshot has been copied to the clipboard.", _WindowTitle, MessageBoxButtons.OK)
    End Sub

    Private Sub Copyx3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Copyx3ToolStripMenuItem.Click
        MyChartDisplay.CopyToClipboard(3)
        System.Windows.Forms.MessageBox.Show("Screenshot has been copied to the clipboard.", _WindowTitle, MessageBoxButtons.OK)
    End Sub

    Private Sub Copyx6ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Copyx6ToolStripMenuItem.Click
        MyChartDisplay.CopyToClipboard(6)
        System.Windows.Forms.MessageBox.Show("Screenshot has been copied to the clipboard.", _WindowTitle, MessageBoxButtons.OK)
    End Sub

    Private Sub Copyx12ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Copyx12ToolStripMenuItem.Click
        MyChartDisplay.CopyToClipboard(12)
        System.Windows.Forms.MessageBox.Show("Screenshot has been copied to the clipboard.", _WindowTitle, MessageBoxButtons.OK)
    End Sub

    ''' <summary>
    ''' The save entries mirror the copy entries with the same factors, passed to SaveScreenshot.
    ''' </summary>
    Private Sub SaveScreenshotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveScreenshotToolStripMenuItem.Click
        SaveScreenshot(1)
    End Sub

    Private Sub SaveOriginalSizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveOriginalSizeToolStripMenuItem.Click
        SaveScreenshot(1)
    End Sub

    Private Sub Savex3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Savex3ToolStripMenuItem.Click
        SaveScreenshot(3)
    End Sub

    Private Sub Savex6ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Savex6ToolStripMenuItem.Click
        SaveScreenshot(6)
    End Sub

    Private Sub Savex12ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Savex12ToolStripMenuItem.Click
        SaveScreenshot(12)
    End Sub

    Private Sub DefineOperationModesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefineOperationModesToolStripMenuItem.Click
        ' Unlike the toggle, this always shows both horizontal cursors at the same 10% positions,
        ' and first records in VisibleBefore whether HCursor1 was visible.
        Dim YMin As Double = 0, YMax As Double = 0, LineNumber As UInteger = 0
        Try
            VisibleBefore = HCursor1.GetVisible
            CurrentGuiCoordinateSystem.GetViewportY(YMin, YMax)
            HCursor1.SetVisible(True)
            HCursor2.SetVisible(True)
            HCursor1.Data().SetTuple(FacTupleDataAxes.FTDA_XY, LineNumber, 1, YMax - 0.1 * (YMax - YMin))
            HCursor2.Data().SetTuple(FacTupleDataAxes.FTDA_XY, LineNumber, 1, YMin + 0.1 * (YMax - YMin))
            MyChartDisplay.Invalidate()
            ShowHorizontalCursorsToolStripMenuItem.Checked = True
            ' Cursors, redraw and menu check are set before DefineOperationModes runs, so it
            ' starts with both cursors visible inside the view.
            DefineOperationModes()
        Catch ex As Exception
            ProgramLogging(ex.ToString())
        End Try
    End Sub

    Private Sub HCursor1DisplayObject_PosChanged(ByVal sender As Object, ByVal e As DordeNia.DOPosChangedArgs) Handles HCursor1DisplayObject.PosChanged
        Try
            ' Editor cells are updated only while horizontal events are enabled and an
            ' operation-mode editor is open.
            If _DoHorizontalEvents AndAlso OpenOpModeEditor IsNot Nothing Then
                'Event driven screen update of OpModeEditor
                If HCursor2DisplayObject.GetPosY > HCursor1DisplayObject.GetPosY Then
                    OpenOpModeEditor.UpdateCells(HCursor1DisplayObject.GetPosY, HCursor2DisplayObject.GetPosY)
                Else
                    OpenOpModeEditor.UpdateCells(HCursor2DisplayObject.GetPosY, HCursor1DisplayObject.GetPosY)
                End If
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString())
        End Try
    End Sub

    Private Sub XCursorDisplayObject_PosChanged(ByVal sender As Object, ByVal e As DordeNia.DOPosChangedArgs) Handles XCursorDisplayObject.PosChanged
        Const TupleIndex As UInteger = 0
        Dim XPos As Double
        Try
            ' The markers follow the cursor, wherever the move came from (drag or code).
            XPos = XCursorDisplayObject.GetPosX
            ' Both markers take the cursor's X in tuple 0, with Y fixed at 1.0.
            XMarker1.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, XPos, 1.0)
            XMarker2.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, XPos, 1.0)
            ' The stored position is updated even when the event is suppressed, so it always
            ' matches the cursor object.
            _XCursorPosition = XPos
            ' Only moves made while events are enabled reach the listeners (a ChartContainer).
            If _XCursorEventEnable Then RaiseEvent XCursorMoved(Me, XPos)
            MyChartDisplay.Invalidate()
        Catch ex As Exception
            ProgramLogging(ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the X cursor handler for the O cursor: markers, stored position, optional
    ''' OCursorMoved and redraw.
    ''' </summary>
    Private Sub OCursorDisplayObject_PosChanged(ByVal sender As Object, ByVal e As DordeNia.DOPosChangedArgs) Handles OCursorDisplayObject.PosChanged
        Const TupleIndex As UInteger = 0
        Dim XPos As Double
        Try
            XPos = OCursorDisplayObject.GetPosX
            OMarker1.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, XPos, 1.0)
            OMarker2.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, XPos, 1.0)
            _OCursorPosition = XPos
            If _OCursorEventEnable Then RaiseEvent OCursorMoved(Me, XPos)
            MyChartDisplay.Invalidate()
        Catch ex As Exception
            ProgramLogging(ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same ordering as the HCursor1 handler, so a move of either cursor refreshes the
    ''' editor with the same range.
    ''' </summary>
    Private Sub HCursor2DisplayObject_PosChanged(ByVal sender As Object, ByVal e As DordeNia.DOPosChangedArgs) Handles HCursor2DisplayObject.PosChanged
        Try
            If _DoHorizontalEvents AndAlso OpenOpModeEditor IsNot Nothing Then
                'Event driven screen update of OpModeEditor
                If HCursor2DisplayObject.GetPosY > HCursor1DisplayObject.GetPosY Then
                    OpenOpModeEditor.UpdateCells(HCursor1DisplayObject.GetPosY, HCursor2DisplayObject.GetPosY)
                Else
                    OpenOpModeEditor.UpdateCells(HCursor2DisplayObject.GetPosY, HCursor1DisplayObject.GetPosY)
                End If
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Each analysis has an Entire and a Cursor menu entry, passing False and True respectively to
    ''' the same routine.
    ''' </summary>
    Private Sub AnalyzeEntireToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnalyzeEntireToolStripMenuItem.Click
        ModeAnalysis(False)
    End Sub

    Private Sub AnalyzeCursorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnalyzeCursorToolStripMenuItem.Click
        ModeAnalysis(True)
    End Sub

    Private Sub PulseEntireToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulseEntireToolStripMenuItem.Click
        PulseMeasurement(False)
    End Sub

    Private Sub PulseCursorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulseCursorToolStripMenuItem.Click
        PulseMeasurement(True)
    End Sub

    Private Sub HistEntireToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistEntireToolStripMenuItem1.Click
        ShowHistogram(False)
    End Sub

    Private Sub HistCursorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistCursorToolStripMenuItem.Click
        ShowHistogram(True)
    End Sub

    Private Sub SelectedEntireToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectedEntireToolStripMenuItem.Click
        ' Which histograms and distribution plots are drawn comes from the flags on the main
        ' form's default instance, read at click time.
        DoHist(My.Forms.Form1.ShowCurrentHistogram, My.Forms.Form1.ShowVoltageHistogram, My.Forms.Form1.ShowPowerHistogram, My.Forms.Form1.ShowPDF, My.Forms.Form1.ShowCDF, My.Forms.Form1.ShowCCDF, False)
    End Sub

    Private Sub SelectedCursorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectedCursorToolStripMenuItem.Click
        DoHist(My.Forms.Form1.ShowCurrentHistogram, My.Forms.Form1.ShowVoltageHistogram, My.Forms.Form1.ShowPowerHistogram, My.Forms.Form1.ShowPDF, My.Forms.Form1.ShowCDF, My.Forms.Form1.ShowCCDF, True)
    End Sub
    Private Sub RSMeasurementChart_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub

    Private Sub RSMeasurementChart_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Try
            ' A container sets Resizing while it places the chart; the layout must exist.
            If _Resizing Or Not LayoutMade Then Exit Sub
            ' Keeps the logo a fixed distance from the right edge, 95 pixels when _ShowVoltage is
            ' set and 35 otherwise; e.g. a width of 800 and a logo width of 100 give X 605 or 665.
            If _ShowVoltage Then
                LogoLabel.Location = New Point(Me.Width - LogoLabel.Width - 95, LogoLabel.Location.Y)
            Else
                LogoLabel.Location = New Point(Me.Width - LogoLabel.Width - 35, LogoLabel.Location.Y)
            End If
            ' The grid steps depend on the size in pixels.
            If (VoltTraceCount + CurrentTraceCount + PowerTraceCount) > 0 Then
                ' The axes are rebuilt only when at least one trace exists; UpdateSection runs
                ' after both axes are set, and only while the section is visible.
                SetXAxis()
                SetYAxes()
                If _SectionVisible Then UpdateSection()
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString())
        End Try
    End Sub

#Region "CursorNavigationMethods"

    Private Sub XToStartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToStartButton.Click
        XToLeft()
    End Sub

    Private Sub OToEndButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OToEndButton.Click
        OToRight()
    End Sub

    Private Sub GoToStartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoToStartButton.Click
        ToLeftEnd()
    End Sub

    Private Sub GoToEndButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoToEndButton.Click
        ToRightEnd()
    End Sub

    ''' <summary>
    ''' The zoom buttons use the same press and release pairing as the move buttons.
    ''' </summary>
    Private Sub ZoomInButton_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ZoomInButton.MouseDown
        Enlarge()
    End Sub

    Private Sub ZoomInButton_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ZoomInButton.MouseUp
        _Pressed = False
    End Sub

    Private Sub ZoomOutButton_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ZoomOutButton.MouseDown
        Shrink()
    End Sub

    Private Sub ZoomOutButton_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ZoomOutButton.MouseUp
        _Pressed = False
    End Sub

    Private Sub ChangeScaleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeScaleToolStripMenuItem.Click
        ChangeScale()
    End Sub

    Private Sub ToLeftToolStripMenuItem_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToLeftToolStripMenuItem.MouseDown
        ToTheLeft()
    End Sub

    Private Sub ToLeftToolStripMenuItem_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToLeftToolStripMenuItem.MouseUp
        _Pressed = False
    End Sub

    Private Sub ToRightToolStripMenuItem_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToRightToolStripMenuItem.MouseDown
        ToTheRight()
    End Sub

    Private Sub ToRightToolStripMenuItem_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToRightToolStripMenuItem.MouseUp
        _Pressed = False
    End Sub

    Private Sub FastLeftToolStripMenuItem_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FastLeftToolStripMenuItem.MouseDown
        FastLeft()
    End Sub

    Private Sub FastLeftToolStripMenuItem_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FastLeftToolStripMenuItem.MouseUp
        _Pressed = False
    End Sub

    Private Sub FastRightToolStripMenuItem_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FastRightToolStripMenuItem.MouseDown
        FastRight()
    End Sub

    Private Sub FastRightToolStripMenuItem_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FastRightToolStripMenuItem.MouseUp
        _Pressed = False
    End Sub

    Private Sub ToStartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToStartToolStripMenuItem.Click
        ToLeftEnd()
    End Sub

    Private Sub ToEndToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToEndToolStripMenuItem.Click
        ToRightEnd()
    End Sub

    Private Sub EnlargeToolStripMenuItem_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles EnlargeToolStripMenuItem.MouseDown
        Enlarge()
    End Sub

    Private Sub EnlargeToolStripMenuItem_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles EnlargeToolStripMenuItem.MouseUp
        _Pressed = False
    End Sub

    Private Sub ShrinkToolStripMenuItem_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ShrinkToolStripMenuItem.MouseDown
        Shrink()
    End Sub

    Private Sub ShrinkToolStripMenuItem_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ShrinkToolStripMenuItem.MouseUp
        _Pressed = False
    End Sub

    Private Sub ShowAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowAllToolStripMenuItem.Click
        ShowAll()
    End Sub

    Private Sub BetweenCursorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BetweenCursorsToolStripMenuItem.Click
        BetweenCursors()
    End Sub

    ''' <summary>
    ''' Tests whether the two values differ only by rounding at the decimal scale of their
    ''' difference. Each value is rounded to a power-of-ten step near Diff and compared with the
    ''' other; equal inputs return False at once, and on an exception the error is logged and the
    ''' result set so far is returned.
    ''' </summary>
    Private Function IsRounded(ByVal OriginalValue As Double, ByVal NewValue As Double) As Boolean
        Dim ResultValue As Double
        Dim Exp As Integer
        Dim Diff As Double

        IsRounded = False
        Try
            Diff = Math.Abs(OriginalValue - NewValue)

            If Diff = 0 Then
                IsRounded = False
                Exit Function
            End If

            ' Picks the step from Diff; e.g. Diff 34 gives Log10 1.53, minus 0.5 is 1.03, and CInt
            ' makes Exp 1.
            Exp = CInt(Math.Log10(Diff) - 0.5)

            ResultValue = (10 ^ Exp) * Math.Round(OriginalValue / (10 ^ Exp))

            ' True if rounding the old value to that step gives exactly the new one; e.g. 1234 and
            ' 1200 give 10 * Round(123.4) = 1230, so False here.
            IsRounded = NewValue = ResultValue

            ResultValue = (10 ^ Exp) * Math.Round(NewValue / (10 ^ Exp))

            ' The same test the other way round; for 1200 against 1234 it gives 1200, so the
            ' result stays False. Both comparisons are exact on Doubles.
            IsRounded = IsRounded Or OriginalValue = ResultValue

        Catch ex As Exception
            ProgramLogging(ex.ToString())
        End Try

    End Function

#End Region

#Region "Setting of Y-viewport and related cursors"
    ' In this method, care must be taken that endless recursive calls are avoided!!!

    Private Sub PrimaryGuiCoordinateSystem_ViewportChanged(ByVal sender As Object, ByVal e As DordeNia.ViewportChangedArgs) Handles PrimaryGuiCoordinateSystem.ViewportChanged
        ' _ViewportChanging and _HandlingZoomstateChanged are set around ConfirmZoomPan and
        ' SetXView, so a nested call of this handler made during them skips the zoom and pan
        ' branch.
        Dim XViewMin, XViewMax As Double
        Dim SingleSamplePerPixel As Double
        Dim XmaxData As Double, XMinData As Double
        Dim NoOfValues As Integer
        Dim Data As WP_DataArrayD
        Dim TriggerRescan As Boolean = False

        Try

            ' The section is refreshed on every call, before any branch is chosen.
            If _SectionVisible Then
                UpdateSection()
            End If

            PrimaryGuiCoordinateSystem.GetViewportX(XViewMin, XViewMax)

            ' _OldXViewMin and _OldXViewMax hold the range from the previous call, so an unchanged
            ' range means no zoom or pan. A change that IsRounded attributes to rounding is
            ' confirmed only when auto rescan is off. A real change is processed only when the
            ' chart is not live, not already changing and not rescanning.
            If _OldXViewMin = XViewMin And _OldXViewMax = XViewMax Then
                'There is no zoom event
                If Not _ViewportChanging And _AutoRescan Then
                    'Event handler is called, but there is no pending Rescan.
                    ConfirmZoomPan()
                End If
            ElseIf IsRounded(_OldXViewMin, XViewMin) Or IsRounded(_OldXViewMax, XViewMax) Then
                'An attempt has been made to set the view between samples.
                'Avoid feeding the processor with events
                If Not _ViewportChanging And Not _AutoRescan Then
                    'Event handler is only called in order to handle events resulting from rounding.
                    ConfirmZoomPan()
                End If
            ElseIf Not _Live And Not _ViewportChanging And Not _Rescanning Then
                ' _ViewportEventEnable is cleared while listeners run, so a listener that changes
                ' the viewport cannot make this handler raise ViewportChanged again; the event is
                ' also skipped while _Resizing is set.
                If _ViewportEventEnable AndAlso Not _Resizing Then
                    _ViewportEventEnable = False
                    RaiseEvent ViewportChanged(Me, XViewMin, XViewMax, PrimaryGuiCoordinateSystem.GetZoomstate)
                    _ViewportEventEnable = True
                End If

                'Checking if rescan is required
                Dim DataStart As WP_DataEquidistantD
                Dim ViewTolerance As Double

                ' Curve 0 is the reference: its equidistant X data give the start and the step,
                ' and its Y data give the sample count.
                DataStart = New WP_DataEquidistantD(AllCurves(0).GetSPCurveCartesian.GetData(0UI), MyChartDisplay) ' for equidistant trace type 0 is x data
                Data = New WP_DataArrayD(AllCurves(0).GetSPCurveCartesian.GetData(1UI), MyChartDisplay) ' get current data set

                XMinData = DataStart.GetStart
                SingleSamplePerPixel = DataStart.GetDelta
                NoOfValues = Data.GetCount
                ' End of the loaded data; e.g. start 0, step 0.01 and 1000 values give XmaxData
                ' 10.
                XmaxData = XMinData + NoOfValues * SingleSamplePerPixel

                ' Two pixels expressed in X units; e.g. a view from 0 to 1000 on a form 500 pixels
                ' wide gives 4.
                ViewTolerance = 2 * (XViewMax - XViewMin) / Width

                ' And binds tighter than Or, so CompressionFactor only gates the density test. A
                ' rescan is needed when the view leaves the data by more than the tolerance, or
                ' when twice the visible sample count is below the width in pixels; e.g. 1000
                ' values over 0 to 10 with a view 1 wide give 2*1000*1/10 = 200, which is below a
                ' width of 500.
                If XViewMin < XMinData - ViewTolerance Or XViewMax > XmaxData + ViewTolerance Or 2 * NoOfValues * (XViewMax - XViewMin) / (XmaxData - XMinData) < Width And CompressionFactor > 1 Then
                    'View has gone outside the boundaries or detailed data are needed to be displayed
                    TriggerRescan = True
                End If

                ' No rescan in live mode or when Period is not positive.
                TriggerRescan = TriggerRescan And Not _Live
                TriggerRescan = TriggerRescan And Period > 0

                ' With auto rescan the handler confirms and applies the view itself, guarded
                ' against re-entry; otherwise SetXView still runs and the Rescan button is enabled
                ' so the user can trigger it.
                If _AutoRescan Then
                    If Not _HandlingZoomstateChanged Then
                        _HandlingZoomstateChanged = True
                        _ViewportChanging = True
                        ConfirmZoomPan()
                        SetXView(TriggerRescan)
                        _ViewportChanging = False
                        _HandlingZoomstateChanged = False
                    End If
                Else
                    'Let the user trigger Rescan
                    SetXView(TriggerRescan)
                    RescanButton.Enabled = True
                End If

                'The viewport may have changed inside Setxview
                PrimaryGuiCoordinateSystem.GetViewportX(XViewMin, XViewMax)


            End If
            ' Stored on every path, including the unchanged and rounding branches, so the next
            ' call compares against this range; after SetXView it is the range re-read from the
            ' coordinate system.
            _OldXViewMin = XViewMin
            _OldXViewMax = XViewMax
        Catch ex As Exception
            ProgramLogging(ex.ToString())
        End Try

    End Sub

    Private Sub CalculateValuesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculateValuesToolStripMenuItem.Click
        DoCalc()
    End Sub
#End Region

    Private Sub PrimaryGuiCoordinateSystem_ZoomstateChanged(ByVal sender As Object, ByVal e As DordeNia.ZoomstateChangedArgs) Handles PrimaryGuiCoordinateSystem.ZoomstateChanged

    End Sub

End Class

#Region "Results calculation classes"

''' <summary>
''' Holds extrema, averages, RMS values, charge and energy; the constructor calls Reset, so a new
''' instance starts with Valid False.
''' </summary>
Public Class CalculationResults
    'Class for storing the results of some calculations
    Public IMax As Double
    Public VMax As Double
    Public PMax As Double
    Public IMin As Double
    Public VMin As Double
    Public PMin As Double
    Public IAvg As Double
    Public VAvg As Double
    Public PAVg As Double
    Public IRms As Double
    Public VRms As Double


    Public IAcRms As Double
    Public VAcRms As Double


    Public Charge As Double
    Public Energy As Double
    Public Valid As Boolean
    Public Sub Reset()
        'This sub reset all field to default values
        IMax = -1.0E+06
        VMax = -1.0E+06
        PMax = -1.0E+06
        IMin = 1.0E+06
        VMin = 1.0E+06
        PMin = 1.0E+06
        IAvg = 0.0
        VAvg = 0.0
        PAVg = 0.0
        IRms = 0.0
        VRms = 0.0

        IAcRms = 0.0
        VAcRms = 0.0


        Charge = 0.0
        Energy = 0.0
        Valid = False

    End Sub
    Public Sub New()
        Reset()
    End Sub
End Class

''' <summary>
''' Each array has four slots, indices 0 to 3, because VB array bounds are inclusive.
''' </summary>
Public Class PowerResults
    'This class stores the results of the cumulated power calculations
    Public PMax(3) As Double
    Public PMin(3) As Double
    Public PAvg(3) As Double
    Public Energy(3) As Double
    Public Valid As Boolean
    Public Sub Reset()
        For n As Integer = 0 To 3
            ' Extrema and averages start as NaN, unlike the 1e6 sentinels in CalculationResults,
            ' while Energy starts at 0.
            PMax(n) = Double.NaN
            PMin(n) = Double.NaN
            PAvg(n) = Double.NaN
            Energy(n) = 0.0
        Next
        Valid = False
    End Sub
    Public Sub New()
        Reset()
    End Sub

End Class

Public Class PulseResults
    'Class storing pulse analysis results
    Public IMax As Double
    Public VMax As Double
    Public IMin As Double
    Public VMin As Double
    Public IHigh As Double
    Public VHigh As Double
    Public ILow As Double
    Public VLow As Double
    Public IHist() As Double
    Public VHist() As Double
    Public Valid As Boolean
    Public Sub Reset()
        IMax = -1.0E+06
        VMax = -1.0E+06
        IMin = 1.0E+06
        VMin = 1.0E+06
        IHigh = Double.NaN
        VHigh = Double.NaN
        ILow = Double.NaN
        VLow = Double.NaN
        ' ReDim with bound 15 gives 16 zeroed slots per array and replaces any previous arrays.
        ReDim IHist(15)
        ReDim VHist(15)
        Valid = False
    End Sub
    Public Sub New()
        Reset()
    End Sub
End Class
''' <summary>
''' Fixed-count histogram over Lo to Hi in which bin n ends at UpperBorders(n) = Lo +
''' (n+1)*Interval. Increment only counts hits; MaxIncidence and ValueCount are kept by callers
''' through their setters.
''' </summary>
Public Class Histogram
    'This class stores the value of the histogram.
    Private _Hi As Double
    Private _Lo As Double
    Private _BinCount As Integer
    Private _Interval As Double
    Private _Incidence() As Integer
    Private _UpperBorders() As Double
    Private _Valid As Boolean
    Private _MaxIncidence As Integer
    Private _ValueCount As Integer
    Public Sub New(ByVal Lo As Double, ByVal Hi As Double, ByVal BinCount As Integer)
        Dim n As Integer
        _Lo = Lo
        _Hi = Hi
        _BinCount = BinCount
        ' Valid starts False in both constructors; only Reset(Lo, Hi) or the Valid setter changes
        ' it.
        _Valid = False
        ' E.g. Lo 0, Hi 10 and BinCount 4 give an Interval of 2.5 and borders 2.5, 5, 7.5 and 10;
        ' a BinCount of 0 leaves empty arrays and a non-finite Interval.
        _Interval = (Hi - Lo) / BinCount
        _MaxIncidence = 0
        _ValueCount = 0
        ReDim _Incidence(BinCount - 1)
        ReDim _UpperBorders(BinCount - 1)
        For n = 0 To BinCount - 1
            _Incidence(n) = 0
            _UpperBorders(n) = Lo + (n + 1) * _Interval
        Next
    End Sub
    Public Sub New(ByVal Lo As Double, ByVal BinCount As Integer, ByVal Interval As Double)
        Dim n As Integer
        _Lo = Lo
        _BinCount = BinCount
        _Interval = Interval
        _Valid = False
        ' This constructor derives Hi from the step; e.g. Lo 0, BinCount 4 and Interval 2.5 give
        ' Hi 10.
        _Hi = Lo + BinCount * Interval
        _MaxIncidence = 0
        _ValueCount = 0

        ReDim _Incidence(BinCount - 1)
        ReDim _UpperBorders(BinCount - 1)
        For n = 0 To BinCount - 1
            _Incidence(n) = 0
            _UpperBorders(n) = Lo + (n + 1) * _Interval
        Next
    End Sub
    ''' <summary>
    ''' Zeroes the counts only; borders, limits, Valid, MaxIncidence and ValueCount keep their
    ''' values.
    ''' </summary>
    Public Sub Reset()
        'Sub resetting histogram
        Dim n As Integer
        For n = 0 To BinCount - 1
            _Incidence(n) = 0
        Next
    End Sub
    Public Sub Reset(ByVal Lo As Double, ByVal Hi As Double)
        Dim n As Integer
        ' Re-ranges the histogram with the existing bin count: Valid becomes True only when Hi >
        ' Lo, and MaxIncidence and ValueCount restart at 0.
        _Valid = Hi > Lo
        _Lo = Lo
        _Hi = Hi
        _Interval = (Hi - Lo) / BinCount
        _MaxIncidence = 0
        _ValueCount = 0

        For n = 0 To BinCount - 1
            _Incidence(n) = 0
            _UpperBorders(n) = Lo + (n + 1) * _Interval
        Next

    End Sub
    Public Sub Increment(ByVal Bin As Integer)
        ' Out-of-range bins, including -1, are ignored without error, so mapping a value to its
        ' bin is left to the caller.
        If Bin > -1 And Bin < BinCount Then
            _Incidence(Bin) += 1
        End If

    End Sub
    Public ReadOnly Property Hi() As Double
        Get
            Return _Hi
        End Get
    End Property

    Public ReadOnly Property Lo() As Double
        Get
            Return _Lo
        End Get
    End Property
    Public ReadOnly Property BinCount() As Integer
        Get
            Return _BinCount
        End Get
    End Property
    Public ReadOnly Property Interval() As Double
        Get
            Return _Interval
        End Get
    End Property
    Public ReadOnly Property UpperBorders() As Double()
        Get
            ' Returns the internal array itself, so a caller that writes into it changes the
            ' stored borders.
            Return _UpperBorders
        End Get
    End Property
    ''' <summary>
    ''' Default indexer: reads outside 0 to length-1 return 0, and writes there are dropped.
    ''' </summary>
    Default Public Property IncidenceValue(ByVal Index As Integer) As Integer
        Get
            If Index > -1 And Index < _Incidence.Length Then
                Return _Incidence(Index)
            Else
                Return 0
            End If
        End Get
        Set(ByVal Value As Integer)
            If Index > -1 And Index < _Incidence.Length Then
                _Incidence(Index) = Value
            End If
        End Set
    End Property
    Public Property Valid As Boolean
        Get
            Return _Valid
        End Get
        Set(ByVal Value As Boolean)
            _Valid = Value
        End Set
    End Property
    Public Property MaxIncidence As Integer
        Get
            Return _MaxIncidence
        End Get
        Set(ByVal Value As Integer)
            _MaxIncidence = Value
        End Set
    End Property
    Public Property ValueCount As Integer
        Get
            Return _ValueCount
        End Get
        Set(ByVal Value As Integer)
            _ValueCount = Value
        End Set
    End Property

End Class
#End Region
