' Manages two vertical chart cursors, X and O, each paired with two marker objects that follow its
' horizontal position. The cursors can be shown and hidden, centred, moved to a scale edge, typed
' in through a dialog, and have their labels toggled. _XCursorPosition and _OCursorPosition hold
' the last position, so hiding and showing a cursor restores it. Each routine first clears the
' matching _XCursorEventEnable or _OCursorEventEnable flag, then rewrites the tuples and calls
' MyChartDisplay.Invalidate to redraw. Each routine also catches every exception and sends it to
' Form1.ProgramLogging instead of passing it on.
Imports System.Windows.Forms
Imports System.Math
Imports System
Imports System.Drawing
Imports Microsoft.VisualBasic
Imports DordeNia

Partial Public Class RSMeasurementChart
    Inherits System.Windows.Forms.Form

    'form global variables


#Region "Cursor Functions"
    ''' <summary>
    ''' Hides or shows the X cursor. Hiding saves the cursor's current X so a later show can put it
    ''' back. Showing reuses that saved X only if it lies strictly inside the visible range;
    ''' otherwise it places the cursor at the centre of that range. Both branches then sync the
    ''' menus and buttons and apply the current label setting.
    ''' </summary>
    Public Sub ShowX(Visible As Boolean)
        Const TupleIndex As UInteger = 0
        Dim X As Double
        Const TextIndex As UInteger = 0
        Const ValuesTextIndex As UInteger = 0
        Dim OldPos As New CPoint_double
        Dim NewPos As New CPoint_double
        Try
            ' Cleared before any tuple is rewritten; nothing in this file sets the flag back to
            ' True.
            _XCursorEventEnable = False
            If Visible = False Then

                ' Read from the display object, not from _XCursorPosition, so the saved value is
                ' where the cursor actually sits, including any dragging.
                _XCursorPosition = XCursorDisplayObject.GetPosX()
                XCursor.SetVisible(False)
                XMarker1.SetVisible(False)
                XMarker2.SetVisible(False)

                XCursorToolStripMenuItem.Checked = False
                ShowXToolStripMenuItem.Text = "Show"

                ' Hiding either cursor disables the between-cursor, calculation, histogram, pulse
                ' and analyze commands; the show branch below does not turn them back on itself.
                BetweenCursorsButton.Enabled = False
                BetweenCursorsToolStripMenuItem.Enabled = False
                CalculateButton.Enabled = False
                SelectedCursorToolStripMenuItem.Enabled = False
                CalculateValuesToolStripMenuItem.Enabled = False
                HistCursorToolStripMenuItem.Enabled = False
                PulseCursorToolStripMenuItem.Enabled = False
                AnalyzeCursorToolStripMenuItem.Enabled = False

                CenterXToolStripMenuItem.Enabled = False
                ValueXToolStripMenuItem.Enabled = False

                XToStartButton.Enabled = False
                SetXPositionButton.Enabled = False
                CenterXButton.Enabled = False

                ShowXButton.BackColor = Color.FromKnownColor(KnownColor.Control)
                ' The labels button stays usable only while the O cursor is still visible.
                ShowLabelsButton.Enabled = OCursor.GetVisible
                ShowXToolStripMenuItem.Checked = False
            Else
                ' GetViewportScaled fills OldPos and NewPos with opposite corners of the visible
                ' area; only their X values are used below.
                With PrimaryChart.GetSPCoordinateSystem.coordinateSystem
                    .GetViewportScaled(OldPos, NewPos, AxisType.AT_YAXIS, AxisType.AT_YAXIS)
                End With

                ' Centre fallback: if OldPos.X is 2 and NewPos.X is 8, X is 5.
                X = 0.5 * (NewPos.X + OldPos.X)

                ' The comparison is strict, so a saved position on a viewport edge, or outside it,
                ' falls back to the centre. For example, with a range of 0 to 10 and a saved 12,
                ' the cursor goes to 5.
                If _XCursorPosition > OldPos.X And _XCursorPosition < NewPos.X Then

                    ' Only the X of the tuple carries meaning for the cursor here; Y is always
                    ' written as 1.0.
                    XCursor.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, _XCursorPosition, 1.0)

                    XMarker1.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, _XCursorPosition, 1.0)
                    XMarker1.SetVisible(True)
                    XMarker1.SetSymbolVisible(True)
                    ' The second marker is positioned and shown only when voltage and current are
                    ' both displayed, or when there is more than one power trace. Otherwise
                    ' XMarker2 stays hidden from the earlier hide.
                    If (_ShowVoltage And _ShowCurrent) Or PowerTraceCount > 1 Then
                        XMarker2.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, _XCursorPosition, 1.0)
                        XMarker2.SetVisible(True)
                        XMarker2.SetSymbolVisible(True)
                    End If


                Else
                    XCursor.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, X, 1.0)

                    XMarker1.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, X, 1.0)
                    XMarker1.SetVisible(True)
                    XMarker1.SetSymbolVisible(True)
                    If (_ShowVoltage And _ShowCurrent) Or PowerTraceCount > 1 Then
                        XMarker2.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, X, 1.0)
                        XMarker2.SetVisible(True)
                        XMarker2.SetSymbolVisible(True)
                    End If
                End If

                XCursor.SetVisible(True)

                XCursorToolStripMenuItem.Checked = True
                ShowXToolStripMenuItem.Text = "Hide"
                CenterXToolStripMenuItem.Enabled = True
                ValueXToolStripMenuItem.Enabled = True

                XToStartButton.Enabled = True
                SetXPositionButton.Enabled = True
                CenterXButton.Enabled = True
                ShowLabelsButton.Enabled = True

                ShowXButton.BackColor = Color.LightGreen
                ShowXToolStripMenuItem.Checked = True
                ' Label visibility follows the form-wide _ShowLabels flag that ToggleLabels
                ' maintains, so a cursor shown after a toggle matches the other cursors.
                If _ShowLabels = True Then
                    XCursor.SetTextVisible(TextIndex, True)
                    XMarker1.SetTextVisible(ValuesTextIndex, True)
                    If (_ShowVoltage And _ShowCurrent) Or PowerTraceCount > 1 Then
                        XMarker2.SetTextVisible(ValuesTextIndex, True)
                    End If
                Else
                    XCursor.SetTextVisible(TextIndex, False)
                    XMarker1.SetTextVisible(ValuesTextIndex, False)
                    If (_ShowVoltage And _ShowCurrent) Or PowerTraceCount > 1 Then
                        XMarker2.SetTextVisible(ValuesTextIndex, False)
                    End If
                End If
            End If

            ' Runs in both branches, after all the individual control states above have been set.
            SetMenuItemsVisible()
            MyChartDisplay.Invalidate()
        Catch ex As Exception
            ' A failure partway through leaves some controls updated and others not; the exception
            ' is only logged.
            Form1.ProgramLogging(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Menu click handler that flips the O cursor based on whether it is visible now.
    ''' </summary>
    Private Sub ShowO() Handles ShowOToolStripMenuItem.Click

        If OCursor.GetVisible() = True Then
            ShowO(False)
        Else
            ShowO(True)
        End If

    End Sub

    ''' <summary>
    ''' Works the same way as ShowX but for the O cursor and its markers. The differences are that
    ''' hiding O checks the X cursor for the labels button, and that SetMenuItemsVisible is called
    ''' only in the show branch.
    ''' </summary>
    Public Sub ShowO(Visible As Boolean)
        Const TupleIndex As UInteger = 0
        Dim X As Double
        Const TextIndex As UInteger = 0
        Const ValuesTextIndex As UInteger = 0
        Dim OldPos As New CPoint_double
        Dim NewPos As New CPoint_double
        Try
            _OCursorEventEnable = False
            If Visible = False Then
                ' Saves the O cursor's displayed X so the next show can restore it when it is
                ' still inside the viewport.
                _OCursorPosition = OCursorDisplayObject.GetPosX()
                OCursor.SetVisible(False)
                OMarker1.SetVisible(False)
                OMarker2.SetVisible(False)

                OCursorToolStripMenuItem.Checked = False
                ShowOToolStripMenuItem.Text = "Show"

                BetweenCursorsButton.Enabled = False
                BetweenCursorsToolStripMenuItem.Enabled = False
                CalculateButton.Enabled = False
                SelectedCursorToolStripMenuItem.Enabled = False
                CalculateValuesToolStripMenuItem.Enabled = False
                HistCursorToolStripMenuItem.Enabled = False
                PulseCursorToolStripMenuItem.Enabled = False
                AnalyzeCursorToolStripMenuItem.Enabled = False

                CenterOToolStripMenuItem.Enabled = False
                ValueOToolStripMenuItem.Enabled = False
                OToEndButton.Enabled = False
                SetOPositionButton.Enabled = False
                CenterOButton.Enabled = False
                ' The labels button stays usable only while the X cursor is still visible.
                ShowLabelsButton.Enabled = XCursor.GetVisible

                ShowOButton.BackColor = Color.FromKnownColor(KnownColor.Control)
                ShowOToolStripMenuItem.Checked = False
            Else


                With PrimaryChart.GetSPCoordinateSystem.coordinateSystem
                    .GetViewportScaled(OldPos, NewPos, AxisType.AT_YAXIS, AxisType.AT_YAXIS)
                End With

                ' Midpoint fallback, used when the saved O position is not strictly inside the
                ' viewport.
                X = 0.5 * (NewPos.X + OldPos.X)


                If _OCursorPosition > OldPos.X And _OCursorPosition < NewPos.X Then

                    OCursor.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, _OCursorPosition, 1.0)

                    OMarker1.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, _OCursorPosition, 1.0)
                    OMarker1.SetVisible(True)
                    OMarker1.SetSymbolVisible(True)
                    ' The same two-traces condition as ShowX decides whether OMarker2 is used.
                    If (_ShowVoltage And _ShowCurrent) Or PowerTraceCount > 1 Then
                        OMarker2.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, _OCursorPosition, 1.0)
                        OMarker2.SetVisible(True)
                        OMarker2.SetSymbolVisible(True)
                    End If

                Else
                    OCursor.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, X, 1.0)

                    OMarker1.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, X, 1.0)
                    OMarker1.SetVisible(True)
                    OMarker1.SetSymbolVisible(True)
                    If (_ShowVoltage And _ShowCurrent) Or PowerTraceCount > 1 Then
                        OMarker2.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, X, 1.0)
                        OMarker2.SetVisible(True)
                        OMarker2.SetSymbolVisible(True)
                    End If

                End If

                OCursor.SetVisible(True)
                ' Called right after the cursor is made visible and before the O-specific menu
                ' states below are set.
                SetMenuItemsVisible()
                OCursorToolStripMenuItem.Checked = True
                ShowOToolStripMenuItem.Text = "Hide"
                CenterOToolStripMenuItem.Enabled = True
                ValueOToolStripMenuItem.Enabled = True
                OToEndButton.Enabled = True
                SetOPositionButton.Enabled = True
                If _ShowLabels = True Then
                    OCursor.SetTextVisible(TextIndex, True)
                    OMarker1.SetTextVisible(ValuesTextIndex, True)
                    If (_ShowVoltage And _ShowCurrent) Or PowerTraceCount > 1 Then
                        OMarker2.SetTextVisible(ValuesTextIndex, True)
                    End If
                Else
                    OCursor.SetTextVisible(TextIndex, False)
                    OMarker1.SetTextVisible(ValuesTextIndex, False)
                    If (_ShowVoltage And _ShowCurrent) Or PowerTraceCount > 1 Then
                        OMarker2.SetTextVisible(ValuesTextIndex, False)
                    End If
                End If

                CenterOButton.Enabled = True
                ShowLabelsButton.Enabled = True
                ShowOButton.BackColor = Color.LightGreen
                ShowOToolStripMenuItem.Checked = True
                If _ShowLabels = True Then
                    OCursor.SetTextVisible(TextIndex, True)
                    OMarker1.SetTextVisible(ValuesTextIndex, True)
                    If (_ShowVoltage And _ShowCurrent) Or PowerTraceCount > 1 Then
                        OMarker2.SetTextVisible(ValuesTextIndex, True)
                    End If
                Else
                    OCursor.SetTextVisible(TextIndex, False)
                    OMarker1.SetTextVisible(ValuesTextIndex, False)
                    If (_ShowVoltage And _ShowCurrent) Or PowerTraceCount > 1 Then
                        OMarker2.SetTextVisible(ValuesTextIndex, False)
                    End If
                End If

            End If
            MyChartDisplay.Invalidate()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Moves the X cursor and both its markers to the middle of the current X viewport, whatever
    ''' the old position was. Marker visibility is left unchanged. The new position is stored so
    ''' that a later hide and show keeps it.
    ''' </summary>
    Public Sub CenterX() Handles CenterXToolStripMenuItem.Click
        Const TupleIndex As UInteger = 0
        Dim XMin As Double
        Dim XMax As Double
        Dim XPos As Double

        Try
            _XCursorEventEnable = False

            ' GetViewportX returns the visible X bounds through its two arguments.
            PrimaryGuiCoordinateSystem.GetViewportX(XMin, XMax)

            ' For example, a viewport of 4 to 6 puts the cursor at 5.
            XPos = 0.5 * (XMax + XMin)

            XCursor.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, XPos, 1)

            XMarker1.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, XPos, 1)
            ' XMarker2 is moved even when it is not displayed, so its position stays in step with
            ' the cursor.
            XMarker2.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, XPos, 1)

            _XCursorPosition = XPos
            MyChartDisplay.Invalidate()

        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Same as CenterX but for the O cursor and its markers, updating _OCursorPosition.
    ''' </summary>
    Public Sub CenterO() Handles CenterOToolStripMenuItem.Click
        Const TupleIndex As UInteger = 0
        Dim XMin As Double
        Dim XMax As Double
        Dim XPos As Double
        Try
            _OCursorEventEnable = False
            PrimaryGuiCoordinateSystem.GetViewportX(XMin, XMax)

            XPos = 0.5 * (XMax + XMin)

            OCursor.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, XPos, 1)

            OMarker1.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, XPos, 1)
            OMarker2.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, XPos, 1)

            _OCursorPosition = XPos
            MyChartDisplay.Invalidate()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Puts the X cursor at the minimum of the chart's horizontal scale range. This range comes
    ''' from GetScaleRange, not from the viewport, so the new position can lie outside a zoomed
    ''' view. In that case a later hide and show of the cursor will recentre it.
    ''' </summary>
    Public Sub XToLeft()
        Const TupleIndex As UInteger = 0
        Dim XMin As Double
        Dim XMax As Double
        Dim ScaleType As FacScaleType
        Dim Inverted As Boolean
        Dim XPos As Double

        Try
            _XCursorEventEnable = False
            ' ScaleType and Inverted only receive GetScaleRange's extra outputs. XMin is used
            ' whether or not the scale is inverted.
            PrimaryChart.GetScaleRange(FacScaleOrientation.FSO_HORIZONTAL, XMin, XMax, ScaleType, Inverted)

            XPos = XMin

            XCursor.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, XPos, 1)

            XMarker1.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, XPos, 1)
            XMarker2.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, XPos, 1)

            _XCursorPosition = XPos
            MyChartDisplay.Invalidate()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Puts the O cursor at the maximum of the horizontal scale range. The same viewport caveat as
    ''' XToLeft applies.
    ''' </summary>
    Public Sub OToRight()
        Const TupleIndex As UInteger = 0
        Dim XMin As Double
        Dim XMax As Double
        Dim ScaleType As FacScaleType
        Dim Inverted As Boolean
        Dim XPos As Double

        Try
            _OCursorEventEnable = False
            PrimaryChart.GetScaleRange(FacScaleOrientation.FSO_HORIZONTAL, XMin, XMax, ScaleType, Inverted)

            XPos = XMax

            OCursor.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, XPos, 1)

            OMarker1.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, XPos, 1)
            OMarker2.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, XPos, 1)

            _OCursorPosition = XPos
            MyChartDisplay.Invalidate()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Opens a modal ValueEntry dialog, centred on this form, to type an exact X cursor position in
    ''' seconds. On OK it moves the cursor and both markers there; on any other result nothing
    ''' moves.
    ''' </summary>
    Public Sub SetX() Handles ValueXToolStripMenuItem.Click
        Dim DecimalPlaces As Integer
        Const TupleIndex As UInteger = 0
        Try
            _XCursorEventEnable = False
            ' The decimal places grow as the range shrinks. With _XRange at 0.002, Log10 is about
            ' -2.7, which rounds to -3, giving 6 places. With 10 it gives 2 places. With 5000,
            ' Log10 rounds to 4, giving -1, which is clamped to 0. A zero or negative _XRange
            ' makes Log10 return -Infinity or NaN; Convert.ToInt32 then throws, the error is
            ' logged and no dialog opens.
            DecimalPlaces = Convert.ToInt32(3 - System.Math.Round(System.Math.Log10(_XRange)))
            If DecimalPlaces < 0 Then DecimalPlaces = 0

            Dim NewEntry As ValueEntry = New ValueEntry
            NewEntry.AutoScaleMode = AutoScaleMode.Dpi
            NewEntry.AutoScaleDimensions = New SizeF(96.0F, 96.0F)
            ' Centres the dialog over this form. For example, a form at X 100 with width 800 and a
            ' dialog width of 300 gives a dialog X of 100 + 0.5 × 500 = 350.
            NewEntry.Location = New Point(CInt(Location.X + 0.5 * (Width - NewEntry.Width)), CInt(Location.Y + 0.5 * (Height - NewEntry.Height)))
            NewEntry.DecimalPlaces = DecimalPlaces
            NewEntry.Caption = "X Cursor Position"
            NewEntry.Unit = "s"

            ' Pre-filled from the display object, so the dialog shows where the cursor is drawn
            ' now.
            NewEntry.Value = XCursorDisplayObject.GetPosX
            If NewEntry.ShowDialog() = DialogResult.OK Then
                ' The entered value is applied as given, including values outside the current
                ' viewport.
                XCursor.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, NewEntry.Value, 1.0)
                XMarker1.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, NewEntry.Value, 1.0)
                XMarker2.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, NewEntry.Value, 1.0)
                _XCursorPosition = NewEntry.Value
                MyChartDisplay.Invalidate()
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' explicitly.
            NewEntry.Dispose()
            NewEntry = Nothing
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Same as SetX but for the O cursor, taking its pre-fill from OCursorDisplayObject and
    ''' updating _OCursorPosition.
    ''' </summary>
    Public Sub SetO() Handles ValueOToolStripMenuItem.Click
        Dim DecimalPlaces As Integer
        Const TupleIndex As UInteger = 0
        Try
            _OCursorEventEnable = False
            ' Uses the same _XRange-based precision rule as SetX, since both cursors sit on the
            ' same time axis.
            DecimalPlaces = Convert.ToInt32(3 - System.Math.Round(System.Math.Log10(_XRange)))
            If DecimalPlaces < 0 Then DecimalPlaces = 0

            Dim NewEntry As ValueEntry = New ValueEntry
            NewEntry.AutoScaleMode = AutoScaleMode.Dpi
            NewEntry.AutoScaleDimensions = New SizeF(96.0F, 96.0F)
            NewEntry.Location = New Point(CInt(Location.X + 0.5 * (Width - NewEntry.Width)), CInt(Location.Y + 0.5 * (Height - NewEntry.Height)))
            NewEntry.DecimalPlaces = DecimalPlaces
            NewEntry.Caption = "O Cursor Position"
            NewEntry.Unit = "s"

            NewEntry.Value = OCursorDisplayObject.GetPosX()
            If NewEntry.ShowDialog() = DialogResult.OK Then
                OCursor.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, NewEntry.Value, 1.0)
                OMarker1.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, NewEntry.Value, 1.0)
                OMarker2.Data.SetTuple(FacTupleDataAxes.FTDA_XY, TupleIndex, NewEntry.Value, 1.0)
                _OCursorPosition = NewEntry.Value
                MyChartDisplay.Invalidate()
            End If
            NewEntry.Dispose()
            NewEntry = Nothing
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Flips _ShowLabels and sets text index 0 on X, O, both first markers, HCursor1 and HCursor2
    ''' to match. Text visibility is changed even on hidden cursors; ShowX and ShowO apply
    ''' _ShowLabels again whenever a cursor is shown.
    ''' </summary>
    Public Sub ToggleLabels()
        Try
            If _ShowLabels = True Then
                _ShowLabels = False
                XCursor.SetTextVisible(0, False)
                OCursor.SetTextVisible(0, False)
                XMarker1.SetTextVisible(0, False)
                OMarker1.SetTextVisible(0, False)
                HCursor1.SetTextVisible(0, False)
                HCursor2.SetTextVisible(0, False)

                ' The second markers' labels are changed only under the same two-traces condition
                ' that decides whether those markers are used at all.
                If (_ShowVoltage And _ShowCurrent) Or PowerTraceCount > 1 Then
                    XMarker2.SetTextVisible(0, False)
                    OMarker2.SetTextVisible(0, False)
                End If
                ' The button colour mirrors the flag: LightGreen while labels are on, the default
                ' Control colour while they are off.
                ShowLabelsButton.BackColor = Color.FromKnownColor(KnownColor.Control)
            Else
                XCursor.SetTextVisible(0, True)
                OCursor.SetTextVisible(0, True)
                XMarker1.SetTextVisible(0, True)
                OMarker1.SetTextVisible(0, True)
                HCursor1.SetTextVisible(0, True)
                HCursor2.SetTextVisible(0, True)

                If (_ShowVoltage And _ShowCurrent) Or PowerTraceCount > 1 Then
                    XMarker2.SetTextVisible(0, True)
                    OMarker2.SetTextVisible(0, True)
                End If
                ShowLabelsButton.BackColor = Color.LightGreen
                _ShowLabels = True
            End If
            MyChartDisplay.Invalidate()
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try


    End Sub

#End Region

End Class
