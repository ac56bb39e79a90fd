' Computes and applies axis scales for the measurement charts: the horizontal axis of the primary
' chart, the vertical axes of the current, voltage and power charts, and the visible section of
' the horizontal range. Grid steps come from Next125, which picks 1, 1.25, 2, 2.5 or 5 times a
' power of ten from an axis span scaled to the form's pixel size. NextLower and NextHigher snap
' axis ends outward to that step, and NextInterval widens a step when two axes must agree. When
' current and voltage are shown together, SetYAxes reshapes both ranges so the zero line sits on
' the same grid line of both charts and both have equal division counts. SetXAxis and SetXView
' share the SettingXAxis flag so a view update is ignored while the axis itself is being set, and
' SetXView can ask RescanWithMargin to reload data around the visible window.
Imports DordeNia

Partial Public Class RSMeasurementChart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Waits at least DelayTime milliseconds while pumping the message loop with DoEvents, so the
    ''' window keeps painting and other event handlers, including ones that re-enter this form, can
    ''' run during the wait.
    ''' </summary>
    Private Sub Delay(ByVal DelayTime As Long)
        Dim Start As Long
        Start = System.Environment.TickCount
        Do
            System.Windows.Forms.Application.DoEvents()
        Loop Until System.Environment.TickCount - Start > DelayTime
    End Sub
    ''' <summary>
    ''' Expresses the visible horizontal window as fractions of the full data range, from 0 to 1,
    ''' and either reports them through SectionChanged or stores them in SectionLeft and
    ''' SectionRight. Nothing happens until the layout exists and at least one current, voltage or
    ''' power trace is present.
    ''' </summary>
    Private Sub UpdateSection()
        Dim SectionRangeValue As Double
        Dim SectionMinimumValue As Double
        Dim SectionMaximumValue As Double
        Dim CurrentValue As Double
        Dim LeftValue As Double
        Dim RightValue As Double
        Dim CurrentLeft As Double
        Dim CurrentRight As Double
        Try
            If LayoutMade And (CurrentTraceCount + VoltTraceCount + PowerTraceCount) > 0 Then
                Me.PrimaryGuiCoordinateSystem.GetViewportX(CurrentLeft, CurrentRight)
                PrimaryChart.GetScaleRange(FacScaleOrientation.FSO_HORIZONTAL, SectionMinimumValue, SectionMaximumValue, FacScaleType.FST_LIN, False)
                ' The full range is _XLowest.._XHighest when that pair is ordered; otherwise the
                ' primary chart's current horizontal scale is used as the full range.
                If _XLowest < _XHighest Then
                    SectionRangeValue = _XHighest - _XLowest
                    CurrentValue = _XLowest
                Else
                    SectionRangeValue = SectionMaximumValue - SectionMinimumValue
                    CurrentValue = SectionMinimumValue
                End If
                ' Example: full range 0..100 and viewport 20..150 give Right 1.5, clamped to 1,
                ' and Left 0.2.
                RightValue = (CurrentRight - CurrentValue) / SectionRangeValue
                If RightValue > 1 Then RightValue = 1
                LeftValue = (CurrentLeft - CurrentValue) / SectionRangeValue
                If LeftValue < 0 Then LeftValue = 0

                ' Parenthesising the arguments passes them as expressions, so a handler cannot
                ' write back into these locals even through ByRef parameters.
                If _IsContained Then
                    RaiseEvent SectionChanged(Me, (LeftValue), (RightValue))
                Else
                    SectionRight = RightValue
                    SectionLeft = LeftValue
                End If
            End If
        Catch er As Exception
            Form1.ProgramLogging(er.ToString)
        Finally

        End Try


    End Sub
    ''' <summary>
    ''' For a positive Target, returns the largest step from the series 1, 1.25, 2, 2.5, 5 times a
    ''' power of ten that does not exceed it, and writes through DecimalPlaces how many decimals
    ''' that power of ten needs. Example: Target 0.37 gives log10 -0.43, exponent -1, PowerValue 0.1
    ''' and ratio 3.7, so the result is 0.25 with DecimalPlaces 1.
    ''' </summary>
    Private Function Next125(ByVal Target As Double, ByRef DecimalPlaces As Integer) As Double
        Dim returnValue As Double = 1
        Try
            ' Zero returns a step of 1 at once and leaves DecimalPlaces as the caller passed it,
            ' because the clamp at the end is skipped.
            If Target = 0 Then
                Next125 = 1
                Exit Function

            End If
            ' Rounding x - 0.5 acts as a floor of log10|Target|, except at exact powers of ten,
            ' where midpoint-to-even rounding may pick either decade; both choices still give a
            ' step no larger than Target, for example 10 gives 5 and 100 gives 100.
            DecimalPlaces = -Math.Round(Math.Log10(Math.Abs(Target)) - 0.5)
            Dim PowerValue As Double = 10 ^ (0 - DecimalPlaces)
            ' For a negative Target every ratio is negative, so the chain falls through to the
            ' bare power of ten.
            If Target / PowerValue >= 5 Then
                returnValue = 5 * PowerValue
            ElseIf Target / PowerValue >= 2.5 Then
                returnValue = 2.5 * PowerValue
            ElseIf Target / PowerValue >= 2 Then
                returnValue = 2 * PowerValue
            ElseIf Target / PowerValue >= 1.25 Then
                returnValue = 1.25 * PowerValue
            Else
                returnValue = PowerValue
            End If
        Catch er As Exception
            Form1.ProgramLogging(er.ToString)
        Finally

        End Try

        ' Clamping keeps DecimalPlaces + 3, which callers use as a Math.Round digit count, at 3 or
        ' more.
        If DecimalPlaces < 0 Then DecimalPlaces = 0
        Next125 = returnValue
    End Function
    ''' <summary>
    ''' Snaps OriginalValue down to a multiple of Quantization, with Round(q - 0.5) working as a
    ''' floor. Example: 3.7 with step 0.5 gives 7.4 - 0.5 = 6.9, rounded to 7, so 3.5. On an exact
    ''' multiple midpoint-to-even rounding decides: 4 stays 4, but 3.5 drops to 3.
    ''' </summary>
    Private Function NextLower(ByVal OriginalValue As Double, ByVal Quantization As Double) As Double
        Try
            NextLower = Quantization * Math.Round(OriginalValue / Quantization - 0.5)
        Catch er As Exception
            Form1.ProgramLogging(er.ToString)
        Finally

        End Try

    End Function
    ''' <summary>
    ''' Snaps OriginalValue up to a multiple of Quantization by rounding q + 0.5. Example: 3.7 with
    ''' step 0.5 gives 7.9, rounded to 8, so 4. On an exact multiple 4 stays 4 because 8.5 rounds to
    ''' 8, but 3.5 rises to 4.
    ''' </summary>
    Private Function NextHigher(ByVal OriginalValue As Double, ByVal Quantization As Double) As Double
        Try
            NextHigher = Quantization * Math.Round(OriginalValue / Quantization + 0.5)
        Catch er As Exception
            Form1.ProgramLogging(er.ToString)
        Finally

        End Try

    End Function
    ''' <summary>
    ''' Returns the next larger step on the ladder 1, 1.25, 2, 2.5, 5, 10, 12.5 times a power of
    ''' ten; SetYAxes uses it to coarsen the grid of one axis. Each threshold sits just below its
    ''' ladder value, so a step carrying floating-point residue, such as 2.4999999, still counts as
    ''' 2.5.
    ''' </summary>
    Private Function NextInterval(ByVal OldInterval As Double) As Double
        Dim returnValue = OldInterval
        Dim DecimalPlaceIndex As Double

        Try
            ' Example: 0.25 gives index 0.1 and ratio 2.5, so the next step is 0.5. At an exact
            ' power of ten the index can land one decade low and give ratio 10; the 9.99 branch
            ' then returns 12.5, the step after 10.
            DecimalPlaceIndex = 10 ^ Math.Round(Math.Log10(OldInterval) - 0.5)
            If OldInterval / DecimalPlaceIndex >= 9.99 Then
                returnValue = 12.5 * DecimalPlaceIndex
            ElseIf OldInterval / DecimalPlaceIndex >= 4.99 Then
                returnValue = 10 * DecimalPlaceIndex
            ElseIf OldInterval / DecimalPlaceIndex >= 2.49 Then
                returnValue = 5 * DecimalPlaceIndex
            ElseIf OldInterval / DecimalPlaceIndex >= 1.99 Then
                returnValue = 2.5 * DecimalPlaceIndex
            ElseIf OldInterval / DecimalPlaceIndex >= 1.249 Then
                returnValue = 2 * DecimalPlaceIndex
            Else
                returnValue = 1.25 * DecimalPlaceIndex
            End If

        Catch er As Exception
            Form1.ProgramLogging(er.ToString)
        Finally

        End Try

        NextInterval = returnValue
    End Function
    ''' <summary>
    ''' Counts the digits after the decimal point by stripping the integer part and multiplying by
    ''' ten until no fraction remains. Example: 2.5 leaves 0.5 on the first pass and 0 on the
    ''' second, giving 1. A negative value leaves a fraction of zero or below on the first pass, so
    ''' it gives 0.
    ''' </summary>
    Private Function Decimals(ByVal Value As Double) As Integer
        Dim DecimalCount As Integer = -1
        Dim DecimalPart As Double

        Dim Temp As Double = Value
        Try
            Do
                DecimalPart = Temp - Math.Truncate(Temp)
                DecimalCount += 1
                Temp = Temp * 10
            Loop Until DecimalPart <= 0
            If DecimalCount < 0 Then DecimalCount = 0
        Catch er As Exception
            Form1.ProgramLogging(er.ToString)
        Finally

        End Try

        Decimals = DecimalCount
    End Function
    ''' <summary>
    ''' Sets the vertical scales and grid division counts of the current chart (index 0 of each
    ''' array, from _YAxisMin and _YAxisMax) and of the voltage chart (index 1, from _Y2AxisMin and
    ''' _Y2AxisMax). With both shown, the two ranges are first reshaped so their min/max ratios
    ''' match. They are then snapped to steps and padded with whole steps until both have the same
    ''' number of divisions above zero and below zero, which puts both zero lines on one shared grid
    ''' line. With a single chart shown, its range is only snapped to a step.
    ''' </summary>
    Public Sub SetYAxes()
        Dim DecimalPlaces(1) As Integer
        Dim Quantization(1) As Double
        Dim YaxisDivision(1) As Integer
        Dim Ymaximum(1) As Double
        Dim YaxisMaximum(1) As Double
        Dim YaxisMinimum(1) As Double
        Dim YNullPosMin(1) As Double
        Dim ZeroAlign(1) As Boolean
        Dim PositiveMax(1) As Boolean

        Try


            ' The viewport flag is cleared while scales change and its earlier value is restored
            ' afterwards rather than set to True, so a caller that had already cleared it keeps it
            ' cleared.
            Dim saveHandleProgVpEvents As Boolean
            saveHandleProgVpEvents = Me._ViewportEventEnable
            Me._ViewportEventEnable = False
            If _ShowCurrent Then
                If _ShowVoltage Then
                    ' Classifies the current range: ZeroAlign means it lies at or above zero (or
                    ' is empty at 0..0, with ratio 1), PositiveMax means its maximum is zero or
                    ' below, and neither flag means it straddles zero. YNullPosMin is min/max:
                    ' negative for a straddling range, -1 when symmetric, and left at 0 when the
                    ' maximum is 0.
                    If (_YAxisMax = 0) And (_YAxisMin = 0) Then
                        ZeroAlign(0) = True
                        YNullPosMin(0) = 1
                    Else
                        If (_YAxisMax <> 0) Then YNullPosMin(0) = _YAxisMin / _YAxisMax
                        If _YAxisMax > 0 Then
                            If _YAxisMin >= 0 Then
                                ZeroAlign(0) = True
                                PositiveMax(0) = False
                            Else
                                ZeroAlign(0) = False
                                PositiveMax(0) = False
                            End If
                        Else
                            ZeroAlign(0) = False
                            PositiveMax(0) = True
                        End If
                    End If
                    ' Same classification for the voltage range.
                    If (_Y2AxisMax = 0) And (_Y2AxisMin = 0) Then
                        ZeroAlign(1) = True
                        YNullPosMin(1) = 1
                    Else
                        If (_Y2AxisMax <> 0) Then YNullPosMin(1) = (_Y2AxisMin / _Y2AxisMax)
                        If _Y2AxisMax > 0 Then
                            If (_Y2AxisMin >= 0) Then
                                ZeroAlign(1) = True
                                PositiveMax(1) = False
                            Else
                                ZeroAlign(1) = False
                                PositiveMax(1) = False
                            End If
                        Else
                            PositiveMax(1) = True
                        End If
                    End If

                    ' Current at or above zero and voltage at or below it: both become symmetric
                    ' about zero, so zero sits at mid-height on each.
                    If ZeroAlign(0) And PositiveMax(1) Then
                        If (_YAxisMax = 0) And (_YAxisMin = 0) Then
                            ' An empty 0..0 range gets a tiny positive maximum so the span handed
                            ' to Next125 is not zero.
                            Ymaximum(0) = 0.000000001
                            YaxisMinimum(0) = 0
                        Else
                            Ymaximum(0) = _YAxisMax
                            YaxisMinimum(0) = -_YAxisMax
                        End If
                        Ymaximum(1) = -_Y2AxisMin
                        YaxisMinimum(1) = _Y2AxisMin
                    ElseIf PositiveMax(0) And ZeroAlign(1) Then
                        Ymaximum(0) = -_YAxisMin
                        YaxisMinimum(0) = _YAxisMin
                        If (_Y2AxisMax = 0) And (_Y2AxisMin = 0) Then
                            Ymaximum(1) = 0.000000001
                            YaxisMinimum(1) = 0
                        Else
                            Ymaximum(1) = _Y2AxisMax
                            YaxisMinimum(1) = -_Y2AxisMax
                        End If
                    ElseIf (ZeroAlign(0) And ZeroAlign(1)) Or (PositiveMax(0) And PositiveMax(1)) Or (ZeroAlign(0) And PositiveMax(1)) Or (PositiveMax(0) And ZeroAlign(1)) Then
                        If (YNullPosMin(0) > YNullPosMin(1)) Then
                            If (_YAxisMax > 0) Then
                                If ((_YAxisMin > 0) Or (Math.Abs(_YAxisMax) > Math.Abs(_YAxisMin))) Then
                                    YaxisMinimum(0) = _YAxisMax * YNullPosMin(1)
                                    Ymaximum(0) = _YAxisMax
                                Else
                                    YaxisMinimum(0) = _YAxisMin
                                    Ymaximum(0) = _YAxisMin / YNullPosMin(1)
                                End If
                            ElseIf (_YAxisMax = 0) And (_YAxisMin = 0) Then
                                Ymaximum(0) = 0.000000001
                                YaxisMinimum(0) = 0
                            Else
                                ' Both ranges lie below zero. The maximum rises to zero only when
                                ' the voltage range ends at zero; otherwise it stays, and the step
                                ' padding below aligns the zeros.
                                Ymaximum(0) = Math.Max(_YAxisMax, _YAxisMin * _Y2AxisMax / _Y2AxisMin)
                                YaxisMinimum(0) = _YAxisMin
                            End If
                            If (_Y2AxisMax = 0) And (_Y2AxisMin = 0) Then
                                Ymaximum(1) = 0.000000001
                                YaxisMinimum(1) = 0
                            Else
                                Ymaximum(1) = _Y2AxisMax
                                YaxisMinimum(1) = _Y2AxisMin
                            End If
                        Else
                            If _Y2AxisMax > 0 Then
                                If ((_YAxisMin > 0) Or ((Math.Abs(_YAxisMax) * Math.Abs(_Y2AxisMax)) > (Math.Abs(_YAxisMin) * Math.Abs(_Y2AxisMin)))) Then
                                    YaxisMinimum(1) = _Y2AxisMax * YNullPosMin(0)
                                    Ymaximum(1) = _Y2AxisMax
                                Else
                                    If (_Y2AxisMax = 0) And (_Y2AxisMin = 0) Then
                                        Ymaximum(1) = 0.000000001
                                        YaxisMinimum(1) = 0
                                    Else
                                        YaxisMinimum(1) = _Y2AxisMin
                                        Ymaximum(1) = _Y2AxisMin / YNullPosMin(0)
                                    End If
                                End If
                            Else
                                Ymaximum(1) = Math.Max(_Y2AxisMax, _Y2AxisMin * _YAxisMax / _YAxisMin)
                                YaxisMinimum(1) = _Y2AxisMin
                            End If
                            If (_YAxisMax = 0) And (_YAxisMin = 0) Then
                                Ymaximum(0) = 0.000000001
                                YaxisMinimum(0) = 0
                            Else
                                Ymaximum(0) = _YAxisMax
                                YaxisMinimum(0) = _YAxisMin
                            End If
                        End If
                        If ZeroAlign(0) And PositiveMax(1) Then
                            YaxisMinimum(0) = -Ymaximum(0)
                            Ymaximum(1) = -YaxisMinimum(1)
                        End If
                        If ZeroAlign(1) And PositiveMax(0) Then
                            YaxisMinimum(1) = -Ymaximum(1)
                            Ymaximum(0) = -YaxisMinimum(0)
                        End If

                    ElseIf ZeroAlign(0) Then
                        ' Current at or above zero, voltage straddling it. If the voltage's
                        ' negative side is the smaller one (ratio above -1), the current range is
                        ' extended below zero in the same proportion: voltage -2..10 (ratio -0.2)
                        ' turns current 0..5 into -1..5. Otherwise both become symmetric about
                        ' zero, the voltage on its larger magnitude.
                        If YNullPosMin(1) > -1 Then
                            Ymaximum(0) = _YAxisMax
                            YaxisMinimum(0) = _YAxisMax * YNullPosMin(1)
                            Ymaximum(1) = _Y2AxisMax
                            YaxisMinimum(1) = _Y2AxisMin
                        Else
                            If (Math.Abs(_Y2AxisMax) > Math.Abs(_Y2AxisMin)) Then
                                Ymaximum(1) = _Y2AxisMax
                                YaxisMinimum(1) = -_Y2AxisMax
                            Else
                                Ymaximum(1) = -_Y2AxisMin
                                YaxisMinimum(1) = _Y2AxisMin
                            End If

                            Ymaximum(0) = _YAxisMax
                            YaxisMinimum(0) = -_YAxisMax
                        End If
                    ElseIf PositiveMax(0) Then

                        ' Current at or below zero, voltage straddling: the current minimum stays
                        ' and its maximum is raised to match the voltage's ratio, e.g. current
                        ' minimum -4 with voltage ratio -0.5 gives a maximum of 8.
                        If YNullPosMin(1) > -1 Then
                            Ymaximum(0) = _YAxisMin / YNullPosMin(1)
                            YaxisMinimum(0) = _YAxisMin
                            Ymaximum(1) = _Y2AxisMax
                            YaxisMinimum(1) = _Y2AxisMin
                        Else
                            If (Math.Abs(_Y2AxisMax) > Math.Abs(_Y2AxisMin)) Then
                                Ymaximum(1) = _Y2AxisMax
                                YaxisMinimum(1) = -_Y2AxisMax
                            Else
                                Ymaximum(1) = -_Y2AxisMin
                                YaxisMinimum(1) = _Y2AxisMin
                            End If
                            Ymaximum(0) = -_YAxisMin
                            YaxisMinimum(0) = _YAxisMin
                        End If
                    ElseIf ZeroAlign(1) Then
                        ' This branch and the next mirror the two above, with current and voltage
                        ' swapped.
                        If (YNullPosMin(0) > -1) Then
                            Ymaximum(0) = _YAxisMax
                            YaxisMinimum(0) = _YAxisMin
                            Ymaximum(1) = _Y2AxisMax
                            YaxisMinimum(1) = _Y2AxisMax * YNullPosMin(0)
                        Else
                            If (Math.Abs(_YAxisMax) > Math.Abs(_YAxisMin)) Then
                                Ymaximum(0) = _YAxisMax
                                YaxisMinimum(0) = -_YAxisMax
                            Else
                                Ymaximum(0) = -_YAxisMin
                                YaxisMinimum(0) = _YAxisMin
                            End If
                            Ymaximum(1) = _Y2AxisMax
                            YaxisMinimum(1) = -_Y2AxisMax
                        End If

                    ElseIf PositiveMax(1) Then
                        If YNullPosMin(0) > -1 Then
                            Ymaximum(0) = _YAxisMax
                            YaxisMinimum(0) = _YAxisMin
                            Ymaximum(1) = _Y2AxisMin / YNullPosMin(0)
                            YaxisMinimum(1) = _Y2AxisMin
                        Else
                            If (Math.Abs(_YAxisMax) > Math.Abs(_YAxisMin)) Then
                                Ymaximum(0) = _YAxisMax
                                YaxisMinimum(0) = -_YAxisMax
                            Else
                                Ymaximum(0) = -_YAxisMin
                                YaxisMinimum(0) = _YAxisMin
                            End If
                            Ymaximum(1) = -_Y2AxisMin
                            YaxisMinimum(1) = _Y2AxisMin
                        End If

                    Else
                        ' Both ranges straddle zero. When both lean positive, the more negative
                        ' ratio sets the proportion: current -5..10 (-0.5) and voltage -1..10
                        ' (-0.1) move the voltage minimum to -5. When they lean opposite ways,
                        ' both become symmetric about zero.
                        If Math.Abs(_YAxisMax) > Math.Abs(_YAxisMin) Then
                            If Math.Abs(_Y2AxisMax) > Math.Abs(_Y2AxisMin) Then
                                If (YNullPosMin(0) < YNullPosMin(1)) Then
                                    Ymaximum(0) = _YAxisMax
                                    YaxisMinimum(0) = _YAxisMin
                                    Ymaximum(1) = _Y2AxisMax
                                    YaxisMinimum(1) = _Y2AxisMax * YNullPosMin(0)
                                Else
                                    Ymaximum(0) = _YAxisMax
                                    YaxisMinimum(0) = _YAxisMax * YNullPosMin(1)
                                    Ymaximum(1) = _Y2AxisMax
                                    YaxisMinimum(1) = _Y2AxisMin
                                End If

                            Else
                                Ymaximum(0) = _YAxisMax
                                YaxisMinimum(0) = -_YAxisMax
                                Ymaximum(1) = -_Y2AxisMin
                                YaxisMinimum(1) = _Y2AxisMin
                            End If
                        Else
                            If Math.Abs(_Y2AxisMax) > Math.Abs(_Y2AxisMin) Then
                                Ymaximum(0) = -_YAxisMin
                                YaxisMinimum(0) = _YAxisMin
                                Ymaximum(1) = _Y2AxisMax
                                YaxisMinimum(1) = -_Y2AxisMax

                            Else
                                ' Both lean negative: the ratio nearer -1 wins and the other
                                ' axis's maximum is scaled to it, e.g. current -10..5 (-2) and
                                ' voltage -8..2 (-4) give voltage -8..4.
                                If YNullPosMin(0) > YNullPosMin(1) Then
                                    Ymaximum(0) = _YAxisMax
                                    YaxisMinimum(0) = _YAxisMin
                                    Ymaximum(1) = _Y2AxisMin / YNullPosMin(0)
                                    YaxisMinimum(1) = _Y2AxisMin
                                Else
                                    Ymaximum(0) = _YAxisMin / YNullPosMin(1)
                                    YaxisMinimum(0) = _YAxisMin
                                    Ymaximum(1) = _Y2AxisMax
                                    YaxisMinimum(1) = _Y2AxisMin
                                End If

                            End If
                        End If
                    End If

                    ' Pads each end outward by 1% of its own magnitude: a negative maximum scaled
                    ' by 0.99 moves up and a negative minimum scaled by 1.01 moves down, while an
                    ' end at exactly zero stays at zero, so the alignment holds.
                    If Ymaximum(0) > 0 Then
                        Ymaximum(0) = 1.01 * Ymaximum(0)
                    Else
                        Ymaximum(0) = 0.99 * Ymaximum(0)
                    End If

                    If Ymaximum(1) > 0 Then
                        Ymaximum(1) = 1.01 * Ymaximum(1)
                    Else
                        Ymaximum(1) = 0.99 * Ymaximum(1)
                    End If

                    If YaxisMinimum(0) > 0 Then
                        YaxisMinimum(0) = 0.99 * YaxisMinimum(0)
                    Else
                        YaxisMinimum(0) = 1.01 * YaxisMinimum(0)
                    End If

                    If YaxisMinimum(1) > 0 Then
                        YaxisMinimum(1) = 0.99 * YaxisMinimum(1)
                    Else
                        YaxisMinimum(1) = 1.01 * YaxisMinimum(1)
                    End If

                    ' Each step targets roughly one division per 125 pixels of form height, and
                    ' Next125 rounds it down to a round value. Example: span 10 on a 500-pixel
                    ' form gives target 2.5 and step 2.5, so four divisions.
                    Quantization(0) = Next125((125 * (Ymaximum(0) - YaxisMinimum(0))) / Me.Height, DecimalPlaces(0))
                    Quantization(1) = Next125((125 * (Ymaximum(1) - YaxisMinimum(1))) / Me.Height, DecimalPlaces(1))
                    ' These counts run from zero up to each snapped maximum, so they compare only
                    ' the positive parts of the two axes.
                    YaxisMaximum(0) = NextHigher(Ymaximum(0), Quantization(0))
                    YaxisMaximum(1) = NextHigher(Ymaximum(1), Quantization(1))
                    YaxisDivision(0) = Math.Round(YaxisMaximum(0) / Quantization(0))
                    YaxisDivision(1) = Math.Round(YaxisMaximum(1) / Quantization(1))
                    ' While the positive division counts differ by more than 30% of the current
                    ' axis's count, the axis with more divisions gets the next coarser step and is
                    ' recounted; e.g. 8 against 4 differs by 4, which is above 2.4, so the current
                    ' step is widened.
                    While Math.Abs(YaxisDivision(0) - YaxisDivision(1)) > 0.3 * Math.Abs(YaxisDivision(0))
                        If Math.Abs(YaxisDivision(0)) > Math.Abs(YaxisDivision(1)) Then
                            Quantization(0) = NextInterval(Quantization(0))
                            YaxisMaximum(0) = NextHigher(Ymaximum(0), Quantization(0))
                            YaxisDivision(0) = Math.Round(YaxisMaximum(0) / Quantization(0))
                        Else
                            Quantization(1) = NextInterval(Quantization(1))
                            YaxisMaximum(1) = NextHigher(Ymaximum(1), Quantization(1))
                            YaxisDivision(1) = Math.Round(YaxisMaximum(1) / Quantization(1))

                        End If
                    End While
                    ' The axis with fewer positive divisions is then extended by whole steps until
                    ' both counts match.
                    If YaxisDivision(0) > YaxisDivision(1) Then
                        YaxisMaximum(1) += Quantization(1) * (YaxisDivision(0) - YaxisDivision(1))
                    ElseIf YaxisDivision(1) > YaxisDivision(0) Then
                        YaxisMaximum(0) += Quantization(0) * (YaxisDivision(1) - YaxisDivision(0))
                    End If
                    ' The same matching is done below zero: minima snap down and the shallower
                    ' axis is extended by whole steps, which leaves zero on the same grid line of
                    ' both charts.
                    YaxisMinimum(0) = NextLower(YaxisMinimum(0), Quantization(0))
                    YaxisMinimum(1) = NextLower(YaxisMinimum(1), Quantization(1))
                    YaxisDivision(0) = Math.Round(-YaxisMinimum(0) / Quantization(0))
                    YaxisDivision(1) = Math.Round(-YaxisMinimum(1) / Quantization(1))
                    If YaxisDivision(0) > YaxisDivision(1) Then
                        YaxisMinimum(1) -= Quantization(1) * (YaxisDivision(0) - YaxisDivision(1))
                    ElseIf YaxisDivision(1) > YaxisDivision(0) Then
                        YaxisMinimum(0) -= Quantization(0) * (YaxisDivision(1) - YaxisDivision(0))
                    End If

                    ' Rounding to the step's decimals plus three removes floating-point residue
                    ' left by the repeated step arithmetic without moving an end by a visible
                    ' amount.
                    YaxisMinimum(0) = Math.Round(YaxisMinimum(0), DecimalPlaces(0) + 3)
                    YaxisMinimum(1) = Math.Round(YaxisMinimum(1), DecimalPlaces(1) + 3)

                    YaxisMaximum(0) = Math.Round(YaxisMaximum(0), DecimalPlaces(0) + 3)
                    YaxisMaximum(1) = Math.Round(YaxisMaximum(1), DecimalPlaces(1) + 3)
                    ' Total divisions per chart; because the arrays hold Integers, the quotient is
                    ' rounded to a whole count.
                    YaxisDivision(0) = ((YaxisMaximum(0) - YaxisMinimum(0)) / Quantization(0))
                    YaxisDivision(1) = ((YaxisMaximum(1) - YaxisMinimum(1)) / Quantization(1))

                    CurrentChart.SetScaleRangeManually(FacScaleOrientation.FSO_VERTICAL, YaxisMinimum(0), YaxisMaximum(0), FacScaleType.FST_LIN)
                    VoltageChart.SetScaleRangeManually(FacScaleOrientation.FSO_VERTICAL, YaxisMinimum(1), YaxisMaximum(1), FacScaleType.FST_LIN)

                    CType(VerticalGrid(CurrentChart), CIGridCartesian).SetDivisionCount(YaxisDivision(0))
                    CType(VerticalGrid(VoltageChart), CIGridCartesian).SetDivisionCount(YaxisDivision(1))
                Else
                    ' Only current shown: the step from _YRange(0) targets about one division per
                    ' 200 pixels of height, and the ends are snapped outward to it with no
                    ' alignment.
                    Quantization(0) = Next125((200 * Me._YRange(0)) / Me.Height, DecimalPlaces(0))
                    YaxisMinimum(0) = NextLower(_YAxisMin, Quantization(0))
                    YaxisMaximum(0) = NextHigher(_YAxisMax, Quantization(0))
                    YaxisMinimum(0) = Math.Round(YaxisMinimum(0), DecimalPlaces(0) + 3)
                    YaxisMaximum(0) = Math.Round(YaxisMaximum(0), DecimalPlaces(0) + 3)
                    YaxisDivision(0) = (YaxisMaximum(0) - YaxisMinimum(0)) / Quantization(0)
                    CurrentChart.SetScaleRangeManually(FacScaleOrientation.FSO_VERTICAL, YaxisMinimum(0), YaxisMaximum(0), FacScaleType.FST_LIN)
                    CType(VerticalGrid(CurrentChart), CIGridCartesian).SetDivisionCount(YaxisDivision(0))
                End If
            ElseIf _ShowVoltage Then
                ' Only voltage shown: the same single-axis scaling, using _YRange(1) and the
                ' voltage limits.
                Quantization(1) = Next125((200 * _YRange(1)) / Me.Height, DecimalPlaces(1))
                YaxisMinimum(1) = NextLower(_Y2AxisMin, Quantization(1))
                YaxisMaximum(1) = NextHigher(_Y2AxisMax, Quantization(1))
                YaxisMinimum(1) = Math.Round(YaxisMinimum(1), DecimalPlaces(1) + 3)
                YaxisMaximum(1) = Math.Round(YaxisMaximum(1), DecimalPlaces(1) + 3)

                VoltageChart.SetScaleRangeManually(FacScaleOrientation.FSO_VERTICAL, YaxisMinimum(1), YaxisMaximum(1), FacScaleType.FST_LIN)

                YaxisDivision(1) = (YaxisMaximum(1) - YaxisMinimum(1)) / Quantization(1)
                CType(VerticalGrid(VoltageChart), CIGridCartesian).SetDivisionCount(YaxisDivision(1))
            End If
            Me._ViewportEventEnable = saveHandleProgVpEvents
        Catch er As Exception
            Form1.ProgramLogging(er.ToString)
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Scales the power chart like a single shown axis, taking the step from _YRange(0) and the
    ''' ends from _YAxisMin and _YAxisMax, the same fields the current axis uses, so those must hold
    ''' the power limits when this runs.
    ''' </summary>
    Public Sub SetPowerYAxis()
        Dim DecimalPlaces As Integer
        Dim Quantization As Double
        Dim YaxisDivision As Integer
        Dim YaxisMinimum As Double
        Dim YaxisMaximum As Double

        Try
            Quantization = Next125((200 * _YRange(0)) / Me.Height, DecimalPlaces)
            YaxisMinimum = NextLower(_YAxisMin, Quantization)
            YaxisMaximum = NextHigher(_YAxisMax, Quantization)

            YaxisMinimum = Math.Round(YaxisMinimum, DecimalPlaces + 3)
            YaxisMaximum = Math.Round(YaxisMaximum, DecimalPlaces + 3)

            PowerChart.SetScaleRangeManually(FacScaleOrientation.FSO_VERTICAL, YaxisMinimum, YaxisMaximum, FacScaleType.FST_LIN)
            YaxisDivision = (YaxisMaximum - YaxisMinimum) / Quantization
            CType(VerticalGrid(PowerChart), CIGridCartesian).SetDivisionCount(YaxisDivision)

        Catch er As Exception
            Form1.ProgramLogging(er.ToString)
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Applies _XAxisMin.._XAxisMax to the primary chart's horizontal scale with about one division
    ''' per 100 pixels of form width; e.g. a range of 50 on a 1000-pixel form gives a span of 5 per
    ''' division. SettingXAxis stays True throughout, so any SetXView call during this work returns
    ''' at once.
    ''' </summary>
    Public Sub SetXAxis()
        Dim Quantization As Double
        Dim DecimalPlaces As Integer
        Dim SaveEventValue As Boolean
        ' The step is derived from the form's size, so a minimized form is skipped.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        SaveEventValue = Me._ViewportEventEnable
        Me._ViewportEventEnable = False
        SettingXAxis = True
        ' With a zero or negative range, no scale change or redraw is attempted.
        If _XRange > 0 Then
            Quantization = Next125((100 * _XRange) / Me.Width, DecimalPlaces)
            If PrimaryChart IsNot Nothing Then
                PrimaryChart.SetScaleRangeManually(FacScaleOrientation.FSO_HORIZONTAL, _XAxisMin, _XAxisMax, FacScaleType.FST_LIN)
                CType(HorizontalGrid(PrimaryChart), CIGridCartesian).SetPerDivisionSpan(Quantization)
            End If
            MyChartDisplay.Invalidate()
        End If
        SettingXAxis = False
        Me._ViewportEventEnable = SaveEventValue
    End Sub
    ''' <summary>
    ''' Re-derives the horizontal division span from the primary chart's visible window and can ask
    ''' RescanWithMargin to reload data around that window. It does nothing while SetXAxis is
    ''' running or the form is minimized.
    ''' </summary>
    Public Sub SetXView(ByVal RescanRequest As Boolean)
        Dim Quantization As Double
        Dim DecimalPlaces As Integer
        Dim TraceXleft As Double
        Dim TraceXright As Double
        Dim XrangeValue As Double
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        If SettingXAxis Then Exit Sub
        Me._ViewportEventEnable = False
        Me.PrimaryGuiCoordinateSystem.GetViewportX(TraceXleft, TraceXright)
        XrangeValue = TraceXright - TraceXleft
        ' A window of zero or negative width leaves the previous division span in place.
        If XrangeValue > 0 Then
            Quantization = Next125((100 * XrangeValue) / Me.Width, DecimalPlaces)
            CType(HorizontalGrid(PrimaryChart), CIGridCartesian).SetPerDivisionSpan(Quantization)
        End If

        ' Enforce True makes the reload happen even when the loaded data already covers the
        ' window.
        If RescanRequest Then RescanWithMargin(TraceXleft, TraceXright, True)
        MyChartDisplay.Invalidate()

        Me._ViewportEventEnable = True
    End Sub
    ''' <summary>
    ''' When not live, reloads data around the visible window if the loaded trace no longer covers
    ''' it. Coverage is judged from the first curve only: its start plus delta times its sample
    ''' count gives the point where the loaded data ends.
    ''' </summary>
    Private Sub RescanWithMargin(ByVal LeftXValue As Double, ByVal RightXValue As Double, Optional ByVal Enforce As Boolean = False)
        Dim LeftXMargin As Double
        Dim RightXMargin As Double
        Dim TraceStart As Double
        Dim TraceEnd As Double

        Try
            If _Live = False Then
                Dim XData As WP_DataEquidistantD = New WP_DataEquidistantD(CType(AllCurves(0).GetSPCurveCartesian, CICurveCartesian).GetData(0), MyChartDisplay)
                Dim YData As WP_DataArrayD = New WP_DataArrayD(CType(AllCurves(0).GetSPCurveCartesian, CICurveCartesian).GetData(1), MyChartDisplay)
                TraceStart = XData.GetStart
                TraceEnd = TraceStart + CType(XData, CIDataEquidistant_double).GetDelta * (CType(YData, CIDataArray_double).GetCount())
                ' A reload is needed when the trace starts right of the window while earlier data
                ' exists, ends left of the window's right edge while later data exists, or the
                ' caller enforces it.
                If ((TraceStart > LeftXValue) And (TraceStart > _XLowest)) Or ((TraceEnd < RightXValue) And (TraceEnd < _XHighest)) Or Enforce Then
                    ' The reload asks for five window widths on each side, clamped to the full
                    ' range: window 100..110 requests 50..160, cut to 50..150 when _XHighest is
                    ' 150. Panning within those margins then needs no reload.
                    LeftXMargin = LeftXValue - 5 * (RightXValue - LeftXValue)
                    RightXMargin = RightXValue + 5 * (RightXValue - LeftXValue)
                    If LeftXMargin < _XLowest Then LeftXMargin = _XLowest
                    If RightXMargin > _XHighest Then RightXMargin = _XHighest
                    Rescan(LeftXMargin, RightXMargin)
                End If
            End If
        Catch er As Exception
            Form1.ProgramLogging(er.ToString)
        Finally

        End Try

    End Sub
End Class
