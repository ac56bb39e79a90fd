' Builds the result windows for the measurement chart from the positions of the X and O cursors.
' DoCalc reads the cursor times and the marker values on up to two traces. It fills a ValueBox
' when current or voltage is shown, or a PowerBox when only power is shown, adding interval
' statistics from CalculateIU. ShowHistogram collects histogram options in a modal SelectData
' dialog, stores them on Form1 and passes them to DoHist, which bins the data and opens cascaded
' PDF, CDF and CCDF chart windows. PulseMeasurement uses the same interval choice to show a
' PulseBox from CalculatePulse, and DoCalc, DoHist and PulseMeasurement log exceptions through
' Form1.ProgramLogging instead of letting them propagate.
Imports DordeNia
Partial Public Class RSMeasurementChart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens one modeless result window for the span between the cursors. The branch is chosen from
    ''' the display flags: current or voltage shown gives a ValueBox, otherwise power shown gives a
    ''' PowerBox, and with none of the three set no window opens. Every reading uses hot spot 0 of a
    ''' marker. The cursors supply its X coordinate and the markers its Y coordinate.
    ''' </summary>
    Public Sub DoCalc()
        ' Results object filled in place by CalculateIU; its figures reach the box only when that
        ' call returns True and the object reports itself valid.
        Dim R As New CalculationResults
        ' XLeft and XRight are the cursor positions in ascending order, whichever cursor is
        ' further right, because CalculateIU takes the interval as left bound then right bound.
        Dim XLeft As Double
        Dim XRight As Double
        Dim XValue As Double
        Dim OValue As Double
        ' First-trace (Marker1) readings at the X and O cursors: current when current is shown,
        ' otherwise voltage.
        Dim XIValue As Double
        Dim OIValue As Double
        ' Second-trace (Marker2) readings: voltage when both current and voltage are shown,
        ' otherwise power.
        Dim XUValue As Double
        Dim OUValue As Double
        Try
            ' Receives the coordinates that each GetPhysicalHotSpotPosition3D call does not need;
            ' its value is never read.
            Dim Temp As Double
            If _ShowCurrent Or _ShowVoltage Then
                ' Only the X coordinate of each cursor is kept; these are the two time positions
                ' the interval is built from.
                XCursor.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(0, XValue, Temp, Temp)
                OCursor.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(0, OValue, Temp, Temp)
                ' The box opens 20 pixels right of and below this form. XCursorIsLeft is True only
                ' when O lies strictly right of X, so for equal positions the Else branches run,
                ' which give zero deltas either way.
                Dim VB As New ValueBox With {
                    .AutoScaleMode = AutoScaleMode.Dpi,
                    .AutoScaleDimensions = New SizeF(96.0F, 96.0F),
                    .Title = _WindowTitle,
                    .Location = New Point(Location.X + 20, Location.Y + 20),
                    .XCursorIsLeft = OValue > XValue
                }
                ' Example: X at 3.0 and O at 1.5 give XCursorIsLeft False, XLeft 1.5 and XRight
                ' 3.0.
                If VB.XCursorIsLeft Then
                    XLeft = XValue
                    XRight = OValue
                Else
                    XLeft = OValue
                    XRight = XValue
                End If
                ' XTime and OTime keep each cursor's own position unordered; only XLeft and XRight
                ' are sorted.
                VB.XTime = XValue
                VB.OTime = OValue
                ' With current shown, Marker1 carries current, so the first-trace readings become
                ' the current fields.
                If _ShowCurrent Then
                    XMarker1.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(0, Temp, XIValue, Temp)
                    OMarker1.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(0, Temp, OIValue, Temp)
                    VB.XCurrent = XIValue
                    VB.OCurrent = OIValue
                End If
                ' Voltage sits on Marker2 when current is also shown and on Marker1 when it is
                ' shown alone; the two reads below follow that layout.
                If _ShowVoltage Then
                    If _ShowCurrent Then
                        XMarker2.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(0, Temp, XUValue, Temp)
                        OMarker2.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(0, Temp, OUValue, Temp)
                        VB.XVoltage = XUValue
                        VB.OVoltage = OUValue
                        ' With both traces present, power at each cursor is derived as current
                        ' times voltage. Example: 2 A and 5 V at X give XPower 10.
                        VB.XPower = XIValue * XUValue
                        VB.OPower = OIValue * OUValue
                    Else
                        ' Voltage alone is read into the first-trace variables, and the delta
                        ' block below then treats those variables as voltage as well.
                        XMarker1.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(0, Temp, XIValue, Temp)
                        OMarker1.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(0, Temp, OIValue, Temp)
                        VB.XVoltage = XIValue
                        VB.OVoltage = OIValue
                    End If
                End If
                ' This block runs after the current and voltage blocks. With only one of them
                ' shown, power is the second trace on Marker2; with both, the product above is kept.
                If _ShowPower And Not (_ShowCurrent And _ShowVoltage) Then
                    XMarker2.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(0, Temp, XUValue, Temp)
                    OMarker2.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(0, Temp, OUValue, Temp)
                    VB.XPower = XUValue
                    VB.OPower = OUValue
                End If

                ' Every delta is the right cursor minus the left cursor, so DeltaTime is never
                ' negative. Example: X at 1.0 and O at 4.0 give 3.0, and X at 4.0 with O at 1.0
                ' also give 3.0.
                If VB.XCursorIsLeft Then
                    VB.DeltaTime = OValue - XValue
                    If _ShowCurrent Then VB.DeltaCurrent = OIValue - XIValue
                    If _ShowVoltage Then
                        If _ShowCurrent Then
                            VB.DeltaVoltage = OUValue - XUValue
                            ' DeltaPower is the difference of the per-cursor products, not
                            ' DeltaCurrent times DeltaVoltage. Example: 1 A and 2 V at the left
                            ' cursor (2 W), then 3 A and 4 V at the right cursor (12 W), give 10
                            ' W, while 2 A times 2 V would give 4.
                            VB.DeltaPower = OIValue * OUValue - XIValue * XUValue
                        Else
                            VB.DeltaVoltage = OIValue - XIValue
                        End If
                    End If
                    ' The product form above runs only when both current and voltage are shown,
                    ' and this form only when they are not, so the two DeltaPower assignments
                    ' never overlap.
                    If _ShowPower And Not (_ShowCurrent And _ShowVoltage) Then
                        VB.DeltaPower = OUValue - XUValue
                    End If
                Else
                    VB.DeltaTime = XValue - OValue
                    If _ShowCurrent Then VB.DeltaCurrent = XIValue - OIValue
                    If _ShowVoltage Then
                        If _ShowCurrent Then
                            VB.DeltaVoltage = XUValue - OUValue
                            VB.DeltaPower = XIValue * XUValue - OIValue * OUValue
                        Else
                            VB.DeltaVoltage = XIValue - OIValue
                        End If
                    End If
                    If _ShowPower And Not (_ShowCurrent And _ShowVoltage) Then
                        VB.DeltaPower = XUValue - OUValue
                    End If
                End If
                ' CalculateIU evaluates the data between XLeft and XRight; if it returns False or
                ' marks its results invalid, the statistics fields of the box stay unset.
                If CalculateIU(XLeft, XRight, R) Then
                    If R.Valid Then
                        ' Energy, charge, and the minimum, average and maximum of current, voltage
                        ' and power are all copied, whichever traces are currently shown.
                        VB.Energy = R.Energy
                        VB.Charge = R.Charge
                        VB.MinimumCurrent = R.IMin
                        VB.MinimumVoltage = R.VMin
                        VB.MinimumPower = R.PMin
                        VB.AverageCurrent = R.IAvg
                        VB.AverageVoltage = R.VAvg
                        VB.AveragePower = R.PAVg
                        VB.MaximumCurrent = R.IMax
                        VB.MaximumVoltage = R.VMax
                        VB.MaximumPower = R.PMax
                        ' The RMS rows appear only if at least one of the four RMS figures is
                        ' positive; if all four are zero or negative, both the RMS and AC RMS rows
                        ' are hidden together.
                        If R.IRms > 0 Or R.VRms > 0 Or R.IAcRms > 0 Or R.VAcRms > 0 Then
                            VB.RMSVisible = True
                            VB.AcRMSVisible = True
                            VB.RMSCurrent = R.IRms
                            VB.RMSVoltage = R.VRms
                            VB.AcRMSCurrent = R.IAcRms
                            VB.AcRMSVoltage = R.VAcRms
                        Else
                            VB.RMSVisible = False
                            VB.AcRMSVisible = False
                        End If
                    End If
                End If
                ' Show is modeless, so the box stays open as its own form; setting the variable to
                ' Nothing only drops this method's reference.
                VB.Show()
                VB = Nothing
            ElseIf _ShowPower Then
                XCursor.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(0, XValue, Temp, Temp)
                OCursor.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(0, OValue, Temp, Temp)
                Dim PB As New PowerBox With {
                    .AutoScaleMode = AutoScaleMode.Dpi,
                    .AutoScaleDimensions = New SizeF(96.0F, 96.0F),
                    .Title = _WindowTitle,
                    .Location = New Point(Location.X + 20, Location.Y + 20),
                    .XCursorIsLeft = OValue > XValue
                }
                If PB.XCursorIsLeft Then
                    XLeft = XValue
                    XRight = OValue
                Else
                    XLeft = OValue
                    XRight = XValue
                End If
                PB.XTime = XValue
                PB.OTime = OValue
                ' The first power trace is on Marker1.
                XMarker1.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(0, Temp, XIValue, Temp)
                OMarker1.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(0, Temp, OIValue, Temp)
                PB.XPower1 = XIValue
                PB.OPower1 = OIValue
                ' A second power trace is read only when PowerTraceCount is above 1; with a single
                ' trace, the second-trace and difference fields of the box stay unset.
                If PowerTraceCount > 1 Then
                    XMarker2.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(0, Temp, XUValue, Temp)
                    OMarker2.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(0, Temp, OUValue, Temp)
                    PB.XPower2 = XUValue
                    PB.OPower2 = OUValue
                    ' Per-cursor difference between the two power traces, trace 1 minus trace 2.
                    ' Example: 7 W and 4 W at X give XDeltaPower 3.
                    Dim XDeltaPower1 As Double = XIValue - XUValue
                    Dim ODeltaPower1 As Double = OIValue - OUValue
                    PB.XDeltaPower = XDeltaPower1
                    PB.ODeltaPower = ODeltaPower1
                    ' Change of that difference across the interval, taken right cursor minus left
                    ' as in the other deltas. Example: a difference of 3 at X (t=1) and 5 at O
                    ' (t=2) gives DeltaDeltaPower 2.
                    If OValue > XValue Then
                        PB.DeltaDeltaPower = ODeltaPower1 - XDeltaPower1
                    Else
                        PB.DeltaDeltaPower = XDeltaPower1 - ODeltaPower1
                    End If
                End If
                PB.Show()
                PB = Nothing
            End If
        Catch ex As Exception
            ' An exception anywhere before Show is logged and swallowed, so no box appears and the
            ' caller sees no error.
            Form1.ProgramLogging(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Seeds a modal SelectData dialog from the histogram settings kept on Form1, writes the
    ''' choices back only on OK and then draws with them, so Cancel leaves both the settings and the
    ''' charts unchanged. CursorMode is passed through to DoHist, where it picks the cursor interval
    ''' or the whole X range.
    ''' </summary>
    Private Sub ShowHistogram(ByVal CursorMode As Boolean)
        Dim SD As New SelectData With {
            .AutoScaleMode = AutoScaleMode.Dpi,
            .AutoScaleDimensions = New SizeF(96.0F, 96.0F),
            .CurrentChecked = Form1.ShowCurrentHistogram,
            .VoltageChecked = Form1.ShowVoltageHistogram,
            .PowerChecked = Form1.ShowPowerHistogram,
            .PDFChecked = Form1.ShowPDF,
            .CDFChecked = Form1.ShowCDF,
            .CCDFChecked = Form1.ShowCCDF
        }

        ' The settings are saved to Form1 before drawing, so the next dialog opens with these
        ' choices even if DoHist fails.
        If SD.ShowDialog() = DialogResult.OK Then
            Form1.ShowCurrentHistogram = SD.CurrentChecked
            Form1.ShowVoltageHistogram = SD.VoltageChecked
            Form1.ShowPowerHistogram = SD.PowerChecked
            Form1.ShowPDF = SD.PDFChecked
            Form1.ShowCDF = SD.CDFChecked
            Form1.ShowCCDF = SD.CCDFChecked

            DoHist(
                Form1.ShowCurrentHistogram, Form1.ShowVoltageHistogram, Form1.ShowPowerHistogram,
                Form1.ShowPDF, Form1.ShowCDF, Form1.ShowCCDF, CursorMode)
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here on
        ' both the OK and Cancel paths.
        SD.Dispose()
        SD = Nothing
    End Sub



    ''' <summary>
    ''' Fills three 1000-bin histograms over one X interval with a single CalculateHistogram call.
    ''' It then opens up to nine chart windows: for each requested quantity whose histogram is
    ''' valid, one window for each of PDF, CDF and CCDF. PDFs use StatisticsChart; CDF and CCDF use
    ''' DistributionChart with Complementary False or True.
    ''' </summary>
    Private Sub DoHist(ByVal ShowCurrent As Boolean, ByVal ShowVoltage As Boolean, ByVal ShowPower As Boolean, ByVal ShowPDF As Boolean, ByVal ShowCDF As Boolean, ByVal ShowCCDF As Boolean, ByVal CursorMode As Boolean)


        ' The histogram plotted as voltage spans the secondary Y axis range, and the one plotted
        ' as current spans the primary Y axis range.
        Dim HV As New Histogram(_Y2AxisMin, _Y2AxisMax, 1000)
        Dim HI As New Histogram(_YAxisMin, _YAxisMax, 1000)
        ' The power range is the product of the two axes' limits. Example: current 0 to 2 and
        ' voltage 0 to 5 give 0 to 10.
        Dim HP As New Histogram(_YAxisMin * _Y2AxisMin, _YAxisMax * Y2AxisMax, 1000)

        Dim PDF_Mean As Double
        Dim PDF_Variance As Double
        Dim PDF_StdDev As Double
        Dim CDF_Median As Double
        Dim PDF_Skew As Double
        Dim PDF_Kurt As Double

        Dim L As Double
        Dim H As Double
        ' Index is raised before each chart and sets its offset at 10 pixels per step, so the
        ' first window sits 20 pixels from this form, the next 30, and so on in a cascade.
        Dim Index As Integer = 1
        Dim XA As Double
        Dim XB As Double
        Dim TempTime As Double
        Dim HotSpotIndex As UInteger = 0

        Try

            ' Nothing is computed unless a quantity is requested; the PDF, CDF and CCDF flags
            ' alone open no window.
            If ShowCurrent Or ShowVoltage Or ShowPower Then
                ' Cursor mode bins only the span between the X and O cursors, in ascending order;
                ' otherwise the range from _XLowest to _XHighest is used.
                If CursorMode Then
                    XCursor.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(HotSpotIndex, XA, TempTime, TempTime)
                    OCursor.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(HotSpotIndex, XB, TempTime, TempTime)
                    If XB > XA Then
                        L = XA
                        H = XB
                    Else
                        L = XB
                        H = XA
                    End If
                Else
                    L = _XLowest
                    H = _XHighest
                End If
                ' A False result skips every chart. Each quantity is then gated by its own Valid
                ' flag, so one invalid histogram does not suppress the others.
                If CalculateHistogram(L, H, HI, HV, HP, PDF_Mean, PDF_Variance, PDF_StdDev, CDF_Median, PDF_Skew, PDF_Kurt) Then
                    If ShowCurrent And HI.Valid Then
                        If ShowPDF Then
                            Index = Index + 1
                            ' Log stays False while the plot is set up and is switched to True
                            ' only after AddHistogramPlot; the CDF and CCDF windows keep it False.
                            Dim PDF_Chart As New StatisticsChart With {
                                .AutoScaleMode = AutoScaleMode.Dpi,
                                .AutoScaleDimensions = New SizeF(96.0F, 96.0F),
                                .Title = _WindowTitle,
                                .Logo = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Bellefen-Prisator\1GP122\SELTEZO_Bildmarke_32x32_Rand.png",
                                .Log = False,
                                .XTitle = "Current",
                                .YTitle = "Occurrence / %",
                                .ShowLegend = True,
                                .StartPosition = FormStartPosition.Manual
                            }
                            ' StartPosition Manual is set above so that this Location takes effect
                            ' instead of the form's default placement.
                            PDF_Chart.Location = New Point(
                                Location.X + 10 * Index,
                                Location.Y + 10 * Index
                                )
                            PDF_Chart.ClearPlots()
                            PDF_Chart.XUnit = "A"
                            PDF_Chart.ShowPct = True
                            ' The X axis covers the histogram's own Lo to Hi, with both tick
                            ' spacings at its Interval. The Y axis starts at 0 in percent, and no
                            ' YMax is set, unlike the CDF windows, which fix it at 100.
                            PDF_Chart.XMin = HI.Lo
                            PDF_Chart.XMax = HI.Hi
                            PDF_Chart.YMin = 0
                            PDF_Chart.YMajorInterval = 100
                            PDF_Chart.YMinorInterval = 10
                            PDF_Chart.XMajorInterval = HI.Interval
                            PDF_Chart.XMinorInterval = HI.Interval
                            PDF_Chart.AddHistogramPlot(HI, "Current")
                            PDF_Chart.Log = True
                            PDF_Chart.Show()
                        End If
                        If ShowCDF Then
                            Index = Index + 1
                            ' Cumulative curve for current; the CCDF window below differs only in
                            ' Complementary True and its Y title.
                            Dim CDF_Chart As New DistributionChart With {
                                .AutoScaleMode = AutoScaleMode.Dpi,
                                .AutoScaleDimensions = New SizeF(96.0F, 96.0F),
                                .Title = _WindowTitle,
                                .Logo = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Bellefen-Prisator\1GP122\SELTEZO_Bildmarke_32x32_Rand.png",
                                .Log = False,
                                .Complementary = False,
                                .XTitle = "Current",
                                .YTitle = "CDF / %",
                                .ShowLegend = True,
                                .StartPosition = FormStartPosition.Manual
                            }

                            CDF_Chart.Location = New Point(
                                Location.X + 10 * Index,
                                Location.Y + 10 * Index
                                )
                            CDF_Chart.ClearPlots()
                            CDF_Chart.XUnit = "A"
                            CDF_Chart.ShowPct = True
                            CDF_Chart.XMin = HI.Lo
                            CDF_Chart.XMax = HI.Hi
                            CDF_Chart.YMin = 0
                            ' A cumulative percentage tops out at 100, so the Y axis is fixed to 0
                            ' through 100 here.
                            CDF_Chart.YMax = 100
                            CDF_Chart.YMajorInterval = 100
                            CDF_Chart.YMinorInterval = 10
                            CDF_Chart.XMajorInterval = HI.Interval
                            CDF_Chart.XMinorInterval = HI.Interval
                            CDF_Chart.AddHistogramPlot(HI, "Current")
                            CDF_Chart.Show()
                        End If
                        If ShowCCDF Then
                            Index = Index + 1
                            ' Complementary True draws the complementary cumulative curve from the
                            ' same current histogram.
                            Dim CDF_Chart As New DistributionChart With {
                                .AutoScaleMode = AutoScaleMode.Dpi,
                                .AutoScaleDimensions = New SizeF(96.0F, 96.0F),
                                .Title = _WindowTitle,
                                .Logo = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Bellefen-Prisator\1GP122\SELTEZO_Bildmarke_32x32_Rand.png",
                                .Log = False,
                                .Complementary = True,
                                .XTitle = "Current",
                                .YTitle = "CCDF / %",
                                .ShowLegend = True,
                                .StartPosition = FormStartPosition.Manual
                            }

                            CDF_Chart.Location = New Point(
                                Location.X + 10 * Index,
                                Location.Y + 10 * Index
                                )
                            CDF_Chart.ClearPlots()
                            CDF_Chart.XUnit = "A"
                            CDF_Chart.ShowPct = True
                            CDF_Chart.XMin = HI.Lo
                            CDF_Chart.XMax = HI.Hi
                            CDF_Chart.YMin = 0
                            CDF_Chart.YMax = 100
                            CDF_Chart.YMajorInterval = 100
                            CDF_Chart.YMinorInterval = 10
                            CDF_Chart.XMajorInterval = HI.Interval
                            CDF_Chart.XMinorInterval = HI.Interval
                            CDF_Chart.AddHistogramPlot(HI, "Current")
                            CDF_Chart.Show()
                        End If
                    End If

                    ' The voltage charts repeat the current set with the voltage histogram, unit V
                    ' and their own titles. Index keeps counting, so they cascade after any
                    ' current windows.
                    If ShowVoltage And HV.Valid Then
                        If ShowPDF Then
                            Index = Index + 1
                            Dim PDF_Chart As New StatisticsChart With {
                                .AutoScaleMode = AutoScaleMode.Dpi,
                                .AutoScaleDimensions = New SizeF(96.0F, 96.0F),
                                .Title = _WindowTitle,
                                .Log = False,
                                .Logo = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Bellefen-Prisator\1GP122\SELTEZO_Bildmarke_32x32_Rand.png",
                                .XTitle = "Voltage",
                                .YTitle = "Occurrence / %",
                                .ShowLegend = True,
                                .StartPosition = FormStartPosition.Manual
                            }

                            PDF_Chart.Location = New Point(
                                Location.X + 10 * Index,
                                Location.Y + 10 * Index
                                )
                            PDF_Chart.ClearPlots()
                            PDF_Chart.XUnit = "V"
                            PDF_Chart.ShowPct = True
                            PDF_Chart.XMin = HV.Lo
                            PDF_Chart.XMax = HV.Hi
                            PDF_Chart.YMin = 0
                            PDF_Chart.YMajorInterval = 100
                            PDF_Chart.YMinorInterval = 10
                            PDF_Chart.XMajorInterval = HV.Interval
                            PDF_Chart.XMinorInterval = HV.Interval
                            PDF_Chart.AddHistogramPlot(HV, "Voltage")
                            PDF_Chart.Log = True
                            PDF_Chart.Show()
                        End If

                        If ShowCDF Then
                            Index = Index + 1
                            Dim CDF_Chart As New DistributionChart With {
                                .AutoScaleMode = AutoScaleMode.Dpi,
                                .AutoScaleDimensions = New SizeF(96.0F, 96.0F),
                                .Title = _WindowTitle,
                                .Log = False,
                                .Logo = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Bellefen-Prisator\1GP122\SELTEZO_Bildmarke_32x32_Rand.png",
                                .Complementary = False,
                                .XTitle = "Voltage",
                                .YTitle = "CDF / %",
                                .ShowLegend = True,
                                .StartPosition = FormStartPosition.Manual
                            }

                            CDF_Chart.Location = New Point(
                                Location.X + 10 * Index,
                                Location.Y + 10 * Index
                                )
                            CDF_Chart.ClearPlots()
                            CDF_Chart.XUnit = "V"
                            CDF_Chart.ShowPct = True
                            CDF_Chart.XMin = HV.Lo
                            CDF_Chart.XMax = HV.Hi
                            CDF_Chart.YMin = 0
                            CDF_Chart.YMax = 100
                            CDF_Chart.YMajorInterval = 100
                            CDF_Chart.YMinorInterval = 10
                            CDF_Chart.XMajorInterval = HV.Interval
                            CDF_Chart.XMinorInterval = HV.Interval
                            CDF_Chart.AddHistogramPlot(HV, "Voltage")
                            CDF_Chart.Show()
                        End If
                        If ShowCCDF Then
                            Index = Index + 1
                            Dim CDF_Chart As New DistributionChart With {
                                .AutoScaleMode = AutoScaleMode.Dpi,
                                .AutoScaleDimensions = New SizeF(96.0F, 96.0F),
                                .Title = _WindowTitle,
                                .Log = False,
                                .Logo = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Bellefen-Prisator\1GP122\SELTEZO_Bildmarke_32x32_Rand.png",
                                .Complementary = True,
                                .XTitle = "Voltage",
                                .YTitle = "CCDF / %",
                                .ShowLegend = True,
                                .StartPosition = FormStartPosition.Manual
                            }

                            CDF_Chart.Location = New Point(
                                Location.X + 10 * Index,
                                Location.Y + 10 * Index
                                )
                            CDF_Chart.ClearPlots()
                            CDF_Chart.XUnit = "V"
                            CDF_Chart.ShowPct = True
                            CDF_Chart.XMin = HV.Lo
                            CDF_Chart.XMax = HV.Hi
                            CDF_Chart.YMin = 0
                            CDF_Chart.YMax = 100
                            CDF_Chart.YMajorInterval = 100
                            CDF_Chart.YMinorInterval = 10
                            CDF_Chart.XMajorInterval = HV.Interval
                            CDF_Chart.XMinorInterval = HV.Interval
                            CDF_Chart.AddHistogramPlot(HV, "Voltage")
                            CDF_Chart.Show()
                        End If

                    End If
                    ' The power charts follow with the power histogram and unit W. With all three
                    ' quantities and all three kinds requested, Index ends at 10, so the last
                    ' window sits 100 pixels from this form.
                    If ShowPower And HP.Valid Then
                        If ShowPDF Then
                            Index = Index + 1
                            Dim PDF_Chart As New StatisticsChart With {
                                .AutoScaleMode = AutoScaleMode.Dpi,
                                .AutoScaleDimensions = New SizeF(96.0F, 96.0F),
                                .Title = _WindowTitle,
                                .Logo = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Bellefen-Prisator\1GP122\SELTEZO_Bildmarke_32x32_Rand.png",
                                .Log = False,
                                .XTitle = "Power",
                                .YTitle = "Occurrence / %",
                                .ShowLegend = True,
                                .StartPosition = FormStartPosition.Manual
                            }

                            PDF_Chart.Location = New Point(
                                Location.X + 10 * Index,
                                Location.Y + 10 * Index
                                )
                            PDF_Chart.ClearPlots()
                            PDF_Chart.XUnit = "W"
                            PDF_Chart.ShowPct = True
                            PDF_Chart.XMin = HP.Lo
                            PDF_Chart.XMax = HP.Hi
                            PDF_Chart.YMin = 0
                            PDF_Chart.YMajorInterval = 100
                            PDF_Chart.YMinorInterval = 10
                            PDF_Chart.XMajorInterval = HP.Interval
                            PDF_Chart.XMinorInterval = HP.Interval
                            PDF_Chart.AddHistogramPlot(HP, "Power")
                            PDF_Chart.Log = True
                            PDF_Chart.Show()
                        End If
                        If ShowCDF Then
                            Index = Index + 1
                            Dim CDF_Chart As New DistributionChart With {
                                .AutoScaleMode = AutoScaleMode.Dpi,
                                .AutoScaleDimensions = New SizeF(96.0F, 96.0F),
                                .Title = _WindowTitle,
                                .Logo = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Bellefen-Prisator\1GP122\SELTEZO_Bildmarke_32x32_Rand.png",
                                .Log = False,
                                .Complementary = False,
                                .XTitle = "Power",
                                .YTitle = "CDF / %",
                                .ShowLegend = True,
                                .StartPosition = FormStartPosition.Manual
                            }

                            CDF_Chart.Location = New Point(
                                Location.X + 10 * Index,
                                Location.Y + 10 * Index
                                )
                            CDF_Chart.ClearPlots()
                            CDF_Chart.XUnit = "W"
                            CDF_Chart.ShowPct = True
                            CDF_Chart.XMin = HP.Lo
                            CDF_Chart.XMax = HP.Hi
                            CDF_Chart.YMin = 0
                            CDF_Chart.YMax = 100
                            CDF_Chart.YMajorInterval = 100
                            CDF_Chart.YMinorInterval = 10
                            CDF_Chart.XMajorInterval = HP.Interval
                            CDF_Chart.XMinorInterval = HP.Interval
                            CDF_Chart.AddHistogramPlot(HP, "Power")
                            CDF_Chart.Show()
                        End If
                        If ShowCCDF Then
                            Index = Index + 1
                            Dim CDF_Chart As New DistributionChart With {
                                .AutoScaleMode = AutoScaleMode.Dpi,
                                .AutoScaleDimensions = New SizeF(96.0F, 96.0F),
                                .Title = _WindowTitle,
                                .Logo = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Bellefen-Prisator\1GP122\SELTEZO_Bildmarke_32x32_Rand.png",
                                .Log = False,
                                .Complementary = True,
                                .XTitle = "Power",
                                .YTitle = "CCDF / %",
                                .ShowLegend = True,
                                .StartPosition = FormStartPosition.Manual
                            }

                            CDF_Chart.Location = New Point(
                                Location.X + 10 * Index,
                                Location.Y + 10 * Index
                                )
                            CDF_Chart.ClearPlots()
                            CDF_Chart.XUnit = "W"
                            CDF_Chart.ShowPct = True
                            CDF_Chart.XMin = HP.Lo
                            CDF_Chart.XMax = HP.Hi
                            CDF_Chart.YMin = 0
                            CDF_Chart.YMax = 100
                            CDF_Chart.YMajorInterval = 100
                            CDF_Chart.YMinorInterval = 10
                            CDF_Chart.XMajorInterval = HP.Interval
                            CDF_Chart.XMinorInterval = HP.Interval
                            CDF_Chart.AddHistogramPlot(HP, "Power")
                            CDF_Chart.Show()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' A failure part-way leaves the windows already shown open, skips the rest and logs
            ' the exception.
            Form1.ProgramLogging(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Chooses the interval as DoHist does and runs CalculatePulse over it. When the call succeeds
    ''' and its results are valid, a PulseBox is shown with the whole results object. Otherwise no
    ''' window opens and nothing is reported.
    ''' </summary>
    Private Sub PulseMeasurement(ByVal CursorMode As Boolean)
        Dim L As Double
        Dim H As Double
        Dim R As New PulseResults

        Dim XA As Double
        Dim XB As Double
        Dim TempTime As Double
        Dim HotSpotIndex As UInteger = 0

        Try


            If CursorMode Then
                XCursor.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(HotSpotIndex, XA, TempTime, TempTime)
                OCursor.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(HotSpotIndex, XB, TempTime, TempTime)
                ' Sorts the cursors so that L is not greater than H; equal positions give L equal
                ' to H.
                If XB > XA Then
                    L = XA
                    H = XB
                Else
                    L = XB
                    H = XA
                End If
            Else
                L = _XLowest
                H = _XHighest
            End If
            ' CalculatePulse fills the results object in place; both its True return and the Valid
            ' flag must hold before a window is built.
            If CalculatePulse(L, H, R) Then
                If R.Valid Then
                    ' The box receives the results object itself through Pulse, instead of the
                    ' separate fields that DoCalc sets.
                    Dim PB As New PulseBox With {
                        .AutoScaleMode = AutoScaleMode.Dpi,
                        .AutoScaleDimensions = New SizeF(96.0F, 96.0F),
                        .Title = _WindowTitle,
                        .Location = New Point(
                    Location.X + 20,
                    Location.Y + 20
                    ),
                        .Pulse = R
                    }
                    PB.Show()
                End If
            End If
        Catch ex As Exception
            ' Exceptions from the cursor reads, the calculation or the box are logged and
            ' swallowed, so the caller sees no error.
            Form1.ProgramLogging(ex.ToString)
        End Try

    End Sub


End Class
