' The partial chart form's property layer. Most setters keep private fields in step with three
' chart objects (CurrentChart, VoltageChart and PowerChart), the shared coordinate system, buttons
' and panels. The X and Y axis setters push a linear range to the charts, reset zoom-stack entry
' 0, and raise the _XZoomingOut or _YZoomingOut flag only while they run. ModeAnalysis takes an X
' interval, either between the two cursors or from the stored _XLowest/_XHighest pair, and passes
' it to CalculateMode with Form1.ModesTable. DefineOperationModes opens an editor on that same
' table. ClearTraces empties the display and the trace bookkeeping.
Option Strict Off
Imports DordeNia
Imports NorteVan.TableCollection
Imports System.Data.Common
Partial Public Class RSMeasurementChart
    Inherits System.Windows.Forms.Form


#Region "Event declarations"

#End Region 'Event declarations

#Region "Function and Sub declarations"
#End Region 'Function Subs

#Region "Events"

#End Region 'Events

#Region "Control Variables in Properties"

#Region "Properties"

    'Zooming data for the zoom "stack"

    'Autorescan falls unused from rescanning it self if it falls in the latest period
    ' (for 1GP122, we decided that only autorescan's can fall into that category)

#End Region 'Properties

#End Region 'Control Variables in Properties

#Region "Functions and Subs"

    ''' <summary>
    ''' Finds an X interval and, when CalculateMode returns True, shows its results in a new
    ''' ModeBox. With CursorMode True the interval runs between the hot spots of the X and O
    ''' cursors, whichever lies lower. Otherwise it uses the stored _XLowest/_XHighest pair.
    ''' Exceptions are logged through Form1.ProgramLogging and not raised. DebuggerStepThrough makes
    ''' the debugger step over this method.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub ModeAnalysis(CursorMode As Boolean)

#Disable Warning IDE0059 ' Wert der Zuweisung an "oXHighest" ist unnötig.
        ' Every path below overwrites these zero starting values before they are read, which is
        ' what the suppressed IDE0059 warnings refer to.
        Dim oXHighest As Double = 0.0
#Disable Warning IDE0059 ' Wert der Zuweisung an "oXLowest" ist unnötig.
        Dim oXLowest As Double = 0.0
#Enable Warning IDE0059 ' Wert der Zuweisung an "oXLowest" ist unnötig.
#Enable Warning IDE0059 ' Wert der Zuweisung an "oXHighest" ist unnötig.
#Disable Warning IDE0059 ' Wert der Zuweisung an "y" ist unnötig.
        Dim y As Double = 0.0
#Disable Warning IDE0059 ' Wert der Zuweisung an "x" ist unnötig.
        Dim x As Double = 0.0
#Enable Warning IDE0059 ' Wert der Zuweisung an "x" ist unnötig.
#Enable Warning IDE0059 ' Wert der Zuweisung an "y" ist unnötig.
#Disable Warning IDE0059 ' Wert der Zuweisung an "Z" ist unnötig.
        Dim Z As Double = 0.0
#Enable Warning IDE0059 ' Wert der Zuweisung an "Z" ist unnötig.
        ' Index 0 selects the first point of each cursor, the one whose hot spot is read.
        Dim pntIndex As UInteger = 0

        Try

            If CursorMode Then
                'Get Marker Coordinates
                XCursor.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(pntIndex, x, y, Z)
                ' The O cursor's X goes straight into oXHighest as a scratch slot. The y and Z
                ' outputs from both calls are discarded.
                OCursor.GetSPMarkerExt.DisplayObject.GetPhysicalHotSpotPosition3D(pntIndex, oXHighest, y, Z)
                ' Orders the two X values. Example: X cursor at 5.0 and O cursor at 2.0 take the
                ' Else branch and give the interval 2.0 to 5.0. Equal positions also take the Else
                ' branch and give a zero-width interval.
                If oXHighest > x Then
                    oXLowest = x
                    oXHighest = oXHighest
                Else
                    oXLowest = oXHighest
                    oXHighest = x
                End If
            Else
                ' The stored interval, which the Live setter resets to 0 to XAxisMax when live
                ' mode ends.
                oXLowest = _XLowest
                oXHighest = _XHighest
            End If

            Dim oModeResults As OperationModeResultsDataTable

            ' A new, empty result table is made on each call, so results from earlier analyses
            ' never carry over.
            oModeResults = New OperationModeResultsDataTable

            ' CalculateMode gets the ordered interval, the shared mode definitions and the empty
            ' result table. A False return ends the method with nothing shown.
            If CalculateMode(oXLowest, oXHighest, Form1.ModesTable, oModeResults) Then
                Dim oModeBox As New ModeBox
                ' DPI scaling against a 96-dpi base lets the box scale with the screen's DPI
                ' setting.
                oModeBox.AutoScaleMode = Windows.Forms.AutoScaleMode.Dpi
                oModeBox.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
                oModeBox.Title = _WindowTitle
                ' The logo path is built under the Program Files folder. This method does not
                ' check that the file exists.
                oModeBox.Logo = System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) &
                                "\VelreFen\1GP122\SELTEZO_Bildmarke_32x32_Rand.png"
                ' Places the box 20 pixels right of and below the chart's top-left corner. Show is
                ' modeless, so each successful call opens another box.
                oModeBox.Location = New System.Drawing.Point(Me.Location.X + 20, Me.Location.Y + 20)
                oModeBox.ModeResults = oModeResults  'ModeResultsTable
                oModeBox.Show()
            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try

    End Sub

    'Opening a Mode Definition Dialog in order to show existing Modes and create new ones

    Private Sub DefineOperationModes()

        Try

            ' A new editor is made on every call, replacing any reference the OpenOpModeEditor
            ' field held before.
            OpenOpModeEditor = New OperationModeEditor    'Create an instance of the Form (this allows to set the properties)

            With OpenOpModeEditor
                ' Hands over the same Form1.ModesTable object that ModeAnalysis passes to
                ' CalculateMode.
                .ModesDefinitionTable = Form1.ModesTable  'Link the local Mode Collection to the Mode Definition Collection
                .Chart = Me                 'Link the Mode Definition to the Chart Object
                ' Modeless: the method returns while the editor stays open.
                .Show()                     'Open the Mode Editor dialog
            End With

        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try


    End Sub

#End Region

#Region "Properties"
#Region "Getter/Setter"
    'These properties are not auto. - they have onw getter and setter
    'code sections to influence the chart.
    Property Live() As Boolean
        Get
            Return _Live
        End Get
        Set(ByVal Value As Boolean)
            ' Viewport events are enabled only while the chart is not live.
            _ViewportEventEnable = Not (Value)
            ' Reads the old _Live before the assignment below, so the analysis interval is reset
            ' to 0 to XAxisMax only on a True-to-False change. Setting False while already False
            ' keeps the interval.
            If _Live And Not Value Then
                _XLowest = 0.0
                _XHighest = XAxisMax
            End If
            Me._Live = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting True hides the control box and clears the caption. Setting False later does not
    ''' restore them.
    ''' </summary>
    Property IsContained() As Boolean
        Get
            Return _IsContained
        End Get
        Set(ByVal Value As Boolean)
            _IsContained = Value
            If Value Then
                ControlBox = False
                Text = ""
            End If
        End Set
    End Property
    Property logo() As System.Drawing.Image
        Get
            Return LogoLabel.Image
        End Get
        Set(ByVal value As System.Drawing.Image)
            LogoLabel.Image = value
        End Set
    End Property
    ''' <summary>
    ''' The title is always stored, and ModeAnalysis uses it for the ModeBox title, but it becomes
    ''' the caption only when the form is not contained.
    ''' </summary>
    Property WindowTitle() As String
        Get
            Return _WindowTitle
        End Get
        Set(ByVal Value As String)
            _WindowTitle = Value
            If _IsContained Then
                Text = ""
            Else
                Text = Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' GetAxisTitle returns both the title and the scale type. The setter reads the current scale
    ''' type first so it is written back unchanged with the new title.
    ''' </summary>
    Property XAxisTitle() As String
        Get
            Dim tempTitle As String = ""
            Dim tempScaleType As String = ""
            CurrentChart.GetAxisTitle(tempTitle, tempScaleType)
            Return tempTitle
        End Get
        Set(ByVal Value As String)
            Dim tempTitle As String = ""
            Dim tempScaleType As String = ""
            CurrentChart.GetAxisTitle(tempTitle, tempScaleType)
            CurrentChart.SetAxisTitle(Value, tempScaleType)
        End Set
    End Property
    ''' <summary>
    ''' Stores the new minimum, recomputes _XRange and applies the same linear horizontal range to
    ''' each of the three charts that exists. Example: min 10 with max 110 gives _XRange 100.
    ''' Zoom-stack entry 0 then takes the new left edge and is marked not rezoomable.
    ''' </summary>
    Property XAxisMin() As Double
        Get
            Return _XAxisMin
        End Get
        Set(ByVal Value As Double)
            _XAxisMin = Value
            _XRange = _XAxisMax - _XAxisMin
            ' _XZoomingOut is True only while the chart scales are being changed and is set back
            ' to False at the end of the setter.
            _XZoomingOut = True
            If Not CurrentChart Is Nothing Then
                CurrentChart.SetScaleRangeManually(DordeNia.FacScaleOrientation.FSO_HORIZONTAL, _XAxisMin, _XAxisMax,
                                                       DordeNia.FacScaleType.FST_LIN)
            End If
            If Not VoltageChart Is Nothing Then
                VoltageChart.SetScaleRangeManually(DordeNia.FacScaleOrientation.FSO_HORIZONTAL, _XAxisMin, _XAxisMax,
                                                       DordeNia.FacScaleType.FST_LIN)
            End If
            If Not PowerChart Is Nothing Then
                PowerChart.SetScaleRangeManually(DordeNia.FacScaleOrientation.FSO_HORIZONTAL, _XAxisMin, _XAxisMax,
                                                       DordeNia.FacScaleType.FST_LIN)
            End If

            _ZoomXLeft(0) = Value
            _Rezoomable(0) = False
            _XZoomingOut = False
        End Set
    End Property
    ''' <summary>
    ''' Mirrors XAxisMin for the upper edge: _XRange is recomputed, all existing charts are
    ''' rescaled, and zoom-stack entry 0 takes the new right edge.
    ''' </summary>
    Property XAxisMax() As Double
        Get
            Return _XAxisMax
        End Get
        Set(ByVal Value As Double)
            _XAxisMax = Value
            _XRange = _XAxisMax - _XAxisMin
            _XZoomingOut = True

            If Not CurrentChart Is Nothing Then
                CurrentChart.SetScaleRangeManually(DordeNia.FacScaleOrientation.FSO_HORIZONTAL, _XAxisMin, _XAxisMax,
                                                       DordeNia.FacScaleType.FST_LIN)
            End If
            If Not VoltageChart Is Nothing Then
                VoltageChart.SetScaleRangeManually(DordeNia.FacScaleOrientation.FSO_HORIZONTAL, _XAxisMin, _XAxisMax,
                                                       DordeNia.FacScaleType.FST_LIN)
            End If
            If Not PowerChart Is Nothing Then
                PowerChart.SetScaleRangeManually(DordeNia.FacScaleOrientation.FSO_HORIZONTAL, _XAxisMin, _XAxisMax,
                                                       DordeNia.FacScaleType.FST_LIN)
            End If

            _ZoomXRight(0) = Value
            _Rezoomable(0) = False
            _XZoomingOut = False
        End Set
    End Property
    ''' <summary>
    ''' The axis limits are set first and then passed to GetViewportX to receive the visible span.
    ''' If that call throws, the exception is logged and _XAxisMin is returned.
    ''' </summary>
    ReadOnly Property XViewMin() As Double
        Get
            Dim tempMin As Double
            Dim tempMax As Double

            tempMin = _XAxisMin
            tempMax = _XAxisMax

            Try
                PrimaryGuiCoordinateSystem.GetViewportX(tempMin, tempMax)
            Catch ex As Exception
                Form1.ProgramLogging(ex.ToString)
            End Try
            Return tempMin
        End Get

    End Property
    ''' <summary>
    ''' The getter returns the upper edge of the visible X span, or _XAxisMax if the viewport query
    ''' throws.
    ''' </summary>
    Property XViewMax() As Double
        Get
            Dim tempMin As Double
            Dim tempMax As Double

            tempMin = _XAxisMin
            tempMax = _XAxisMax

            Try
                PrimaryGuiCoordinateSystem.GetViewportX(tempMin, tempMax)
            Catch ex As Exception
                Form1.ProgramLogging(ex.ToString)
            End Try
            Return tempMax
        End Get
        Set(ByVal Value As Double)
            Dim tempMin As Double
            Dim tempMax As Double

            tempMin = _XAxisMin
            tempMax = _XAxisMax

            Try
                PrimaryGuiCoordinateSystem.GetViewportX(tempMin, tempMax)
            Catch ex As Exception
                Form1.ProgramLogging(ex.ToString)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Untyped, so the value is Object under Option Strict Off. The setter converts it with CDbl,
    ''' so a value that cannot convert raises InvalidCastException.
    ''' </summary>
    Property MaxLength()
        Get
            Return _MaxLength
        End Get
        Set(ByVal value)
            _MaxLength = CDbl(value)
        End Set
    End Property
    ReadOnly Property XRange() As Double
        Get
            Return _XRange
        End Get
    End Property
    ''' <summary>
    ''' Setting any value, zero included, enables RestoreIntervalButton.
    ''' </summary>
    Property DefaultXRange() As Double
        Get
            Return _DefaultXRange
        End Get
        Set(ByVal Value As Double)
            _DefaultXRange = Value
            RestoreIntervalButton.Enabled = True
        End Set
    End Property
    ''' <summary>
    ''' The new minimum is always stored. _YRange(0) and the CurrentChart scale change only when max
    ''' is strictly greater than min. Example: with max 5, setting min 5 stores it but leaves the
    ''' chart scale as it was. CurrentChart is used without a Nothing check.
    ''' </summary>
    Property YAxisMin() As Double
        Get
            Return _YAxisMin
        End Get
        Set(ByVal Value As Double)
            _YZoomingOut = True
            _YAxisMin = Value
            If _YAxisMax > _YAxisMin Then
                _YRange(0) = _YAxisMax - _YAxisMin
                CurrentChart.SetScaleRangeManually(DordeNia.FacScaleOrientation.FSO_VERTICAL, _YAxisMin, _YAxisMax,
                                                       DordeNia.FacScaleType.FST_LIN)
            End If
            If _YRange(0) > 0.0 And _YRange(1) > 0.0 Then
                If _AutoYAxesEnabled = True Then
                End If
            End If
            _Rezoomable(0) = False
            _YZoomingOut = False
        End Set
    End Property
    ''' <summary>
    ''' Same rule as YAxisMin from the other side: the chart and _YRange(0) are updated only while
    ''' max is strictly greater than min.
    ''' </summary>
    Property YAxisMax() As Double
        Get
            Return _YAxisMax
        End Get
        Set(ByVal Value As Double)
            _YZoomingOut = True
            _YAxisMax = Value

            If _YAxisMax > _YAxisMin Then
                _YRange(0) = _YAxisMax - _YAxisMin
                CurrentChart.SetScaleRangeManually(DordeNia.FacScaleOrientation.FSO_VERTICAL, _YAxisMin, _YAxisMax,
                                                       DordeNia.FacScaleType.FST_LIN)
            Else

            End If

            _Rezoomable(0) = False
            _YZoomingOut = False
        End Set
    End Property
    ''' <summary>
    ''' If the new minimum equals the current maximum, it is moved down by 10% of its magnitude to
    ''' keep the span open. Example: max 12, set 12 gives min 10.8 and _YRange(1) of 1.2. When both
    ''' are 0, the span stays 0. VoltageChart is rescaled every time, with no ordering check.
    ''' </summary>
    Property Y2AxisMin() As Double
        Get
            Return _Y2AxisMin
        End Get
        Set(ByVal Value As Double)
            _YZoomingOut = True
            If _Y2AxisMax = Value Then
                _Y2AxisMin = Value - 0.1 * System.Math.Abs(Value)
            Else
                _Y2AxisMin = Value
            End If

            _YRange(1) = _Y2AxisMax - _Y2AxisMin
            VoltageChart.SetScaleRangeManually(DordeNia.FacScaleOrientation.FSO_VERTICAL, _Y2AxisMin, _Y2AxisMax,
                                                   DordeNia.FacScaleType.FST_LIN)
            If _YRange(0) > 0.0 And _YRange(1) > 0.0 Then
                If _AutoYAxesEnabled = True Then
                End If
            End If
            _Rezoomable(0) = False

            _YZoomingOut = False
        End Set
    End Property
    ''' <summary>
    ''' Mirrors Y2AxisMin: a value equal to the current minimum is raised by 10% of its magnitude.
    ''' Example: min 12, set 12 gives max 13.2.
    ''' </summary>
    Property Y2AxisMax() As Double
        Get
            Return _Y2AxisMax
        End Get
        Set(ByVal Value As Double)
            _YZoomingOut = True
            If _Y2AxisMin = Value Then
                _Y2AxisMax = Value + 0.1 * System.Math.Abs(Value)
            Else
                _Y2AxisMax = Value
            End If

            _YRange(1) = _Y2AxisMax - _Y2AxisMin
            VoltageChart.SetScaleRangeManually(DordeNia.FacScaleOrientation.FSO_VERTICAL, _Y2AxisMin, _Y2AxisMax,
                                                   DordeNia.FacScaleType.FST_LIN)
            If _YRange(0) > 0.0 And _YRange(1) > 0.0 Then
                If _AutoYAxesEnabled = True Then
                End If
            End If
            _Rezoomable(0) = False

            _YZoomingOut = False
        End Set
    End Property
    ''' <summary>
    ''' CompressionFactor through Period only store and return their fields. Nothing in this class
    ''' part reads them.
    ''' </summary>
    Property CompressionFactor() As Integer
        Get
            Return _CompressionFactor
        End Get
        Set(ByVal Value As Integer)
            _CompressionFactor = Value
        End Set
    End Property
    Property FileCount() As Integer
        Get
            Return _FileCount
        End Get
        Set(ByVal Value As Integer)
            _FileCount = Value
        End Set
    End Property
    Property CoreFileName() As String
        Get
            Return _CoreFileName
        End Get
        Set(ByVal Value As String)
            _CoreFileName = Value
        End Set
    End Property
    Property ValueCount() As Integer
        Get
            Return _ValueCount
        End Get
        Set(ByVal Value As Integer)
            _ValueCount = Value
        End Set
    End Property
    Property Period() As Double
        Get
            Return _Period
        End Get
        Set(ByVal Value As Double)
            _Period = Value
        End Set
    End Property
    ''' <summary>
    ''' Renders MyChartDisplay into a new bitmap of its current size. If DrawToBitmap fails, the
    ''' blank bitmap is still returned. Each read allocates a new Bitmap and nothing here keeps a
    ''' reference to it.
    ''' </summary>
    ReadOnly Property Image() As System.Drawing.Image
        Get

            Dim screenRect As New System.Drawing.Rectangle(System.Drawing.Point.Empty, MyChartDisplay.Size)
            Dim bitMapSize As New System.Drawing.Bitmap(MyChartDisplay.Width, MyChartDisplay.Height)

            Try
                MyChartDisplay.DrawToBitmap(bitMapSize, screenRect)
            Catch ex As Exception
                Form1.ProgramLogging(ex.ToString)
            End Try
            Return bitMapSize
        End Get
    End Property


    ''' <summary>
    ''' The rescan button is shown only when the chart is rescannable, auto-rescan is off and the
    ''' chart is not live. This visibility is worked out only in this setter and in Rescannable, not
    ''' when Live changes.
    ''' </summary>
    Property AutoRescan() As Boolean
        Get
            Return _AutoRescan
        End Get
        Set(ByVal Value As Boolean)
            _AutoRescan = Value
            If _Rescannable And Not Value And Not _Live Then
                RescanButton.Visible = True
            Else
                RescanButton.Visible = False
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same visibility rule as AutoRescan, checked from this side.
    ''' </summary>
    Property Rescannable() As Boolean
        Get
            Return _Rescannable
        End Get
        Set(ByVal Value As Boolean)
            _Rescannable = Value
            If Value And Not _AutoRescan And Not _Live Then
                RescanButton.Visible = True
            Else
                RescanButton.Visible = False
            End If
        End Set
    End Property
    ReadOnly Property IsNew() As Boolean
        Get
            Return _IsNew
        End Get
    End Property
    ''' <summary>
    ''' Shows or hides the section panel. UpdateSection runs only when the panel is turned on.
    ''' </summary>
    Property SectionVisible() As Boolean
        Get
            Return _SectionVisible
        End Get
        Set(ByVal Value As Boolean)
            _SectionVisible = Value
            SectionPanel.Visible = _SectionVisible
            If _SectionVisible Then
                UpdateSection()
            End If
        End Set
    End Property
    ''' <summary>
    ''' A fraction of the panel width. Example: panel width 400 and 0.25 give LeftTextBox width 100.
    ''' The value is always stored, but the box is resized only while the section is visible.
    ''' </summary>
    Property SectionLeft() As Double
        Get
            Return _SectionLeft
        End Get
        Set(ByVal Value As Double)
            _SectionLeft = Value
            If _SectionVisible Then
                LeftTextBox.Width = Convert.ToInt32(SectionPanel.Width * _SectionLeft)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Measured from the right: panel width 400 and 0.75 give RightTextBox width 400 × 0.25 = 100.
    ''' </summary>
    Property SectionRight() As Double
        Get
            Return _SectionRight
        End Get
        Set(ByVal Value As Double)
            _SectionRight = Value
            If _SectionVisible Then
                RightTextBox.Width = Convert.ToInt32(SectionPanel.Width * (1.0 - _SectionRight))
            End If
        End Set
    End Property
    Property ChannelNumber() As Integer
        Get
            Return _ChannelNumber
        End Get
        Set(ByVal Value As Integer)
            _ChannelNumber = Value
        End Set
    End Property
    ''' <summary>
    ''' The left axis counts as visible when current or power traces are shown.
    ''' </summary>
    ReadOnly Property YAxisIsVisible() As Boolean
        Get
            Return _ShowCurrent Or _ShowPower
        End Get
    End Property
    ReadOnly Property Y2AxisIsVisible() As Boolean
        Get
            Return _ShowVoltage
        End Get
    End Property
    ''' <summary>
    ''' The getter asks the legend directly. _LegendVisible only records the last value set.
    ''' </summary>
    Property LegendVisible() As Boolean
        Get
            Return Legend1.GetVisible
        End Get
        Set(ByVal value As Boolean)
            _LegendVisible = value
            Legend1.SetVisible(value)
        End Set
    End Property
    Property ValueSeparator() As Char
        Get
            Return _ValueSeparator
        End Get
        Set(ByVal value As Char)
            _ValueSeparator = value
        End Set
    End Property
    Property FileType() As String
        Get
            Return _FileType
        End Get
        Set(ByVal value As String)
            _FileType = value
        End Set
    End Property
    Property StartTime() As Date
        Get
            Return _StartTime
        End Get
        Set(ByVal value As Date)
            _StartTime = value
        End Set
    End Property
    Public Property XCursorEventEnable() As Boolean
        Get
            Return _XCursorEventEnable
        End Get
        Set(ByVal value As Boolean)
            _XCursorEventEnable = value
        End Set
    End Property
    Public Property OCursorEventEnable() As Boolean
        Get
            Return _OCursorEventEnable
        End Get
        Set(ByVal value As Boolean)
            _OCursorEventEnable = value
        End Set
    End Property
    Public Property Resizing() As Boolean
        Get
            Return _Resizing
        End Get
        Set(ByVal Value As Boolean)
            _Resizing = Value
        End Set
    End Property
    ''' <summary>
    ''' The getter reads the cursor display object's X. The setter moves the cursor and both of its
    ''' markers to the same X, with Y 1.0 at point 0, records the value and repaints. If a SetTuple
    ''' call throws, the objects already moved stay moved and _XCursorPosition is left unchanged.
    ''' </summary>
    Public Property XCursorPosition() As Double
        Get
            Return XCursorDisplayObject.GetPosX
        End Get
        Set(ByVal Value As Double)
            Dim PntIdx As UInteger

            Try
                PntIdx = 0
                XCursor.Data().SetTuple(DordeNia.FacTupleDataAxes.FTDA_XY, PntIdx, Value, 1.0)
                XMarker1.Data().SetTuple(DordeNia.FacTupleDataAxes.FTDA_XY, PntIdx, Value, 1.0)
                XMarker2.Data().SetTuple(DordeNia.FacTupleDataAxes.FTDA_XY, PntIdx, Value, 1.0)
                _XCursorPosition = Value
                MyChartDisplay.Invalidate()
            Catch ex As Exception
                Form1.ProgramLogging(ex.ToString)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Same as XCursorPosition for the O cursor and its two markers.
    ''' </summary>
    Public Property OCursorPosition() As Double
        Get
            Return OCursorDisplayObject.GetPosX
        End Get
        Set(ByVal Value As Double)
            Dim PntIdx As UInteger

            Try
                PntIdx = 0
                OCursor.Data().SetTuple(DordeNia.FacTupleDataAxes.FTDA_XY, PntIdx, Value, 1.0)
                OMarker1.Data().SetTuple(DordeNia.FacTupleDataAxes.FTDA_XY, PntIdx, Value, 1.0)
                OMarker2.Data().SetTuple(DordeNia.FacTupleDataAxes.FTDA_XY, PntIdx, Value, 1.0)
                _OCursorPosition = Value
                MyChartDisplay.Invalidate()
            Catch ex As Exception
                Form1.ProgramLogging(ex.ToString)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Measures the content width of the vertical axis label on PowerChart when power is shown, and
    ''' on CurrentChart otherwise. There is no Try here, so a failure is raised to the caller.
    ''' </summary>
    Public ReadOnly Property LeftLabelWidth() As Integer
        Get
            Dim tempwidth As Integer
            Dim tempheight As Integer
            If _ShowPower Then
                CType(PowerChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).LayoutableObject, CILayoutableObject).GetContentSize(tempwidth, tempheight)
            Else
                CType(CurrentChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).LayoutableObject, CILayoutableObject).GetContentSize(tempwidth, tempheight)
            End If
            Return tempwidth
        End Get
    End Property
    ''' <summary>
    ''' Content width of VoltageChart's vertical axis label, with the same unguarded call.
    ''' </summary>
    Public ReadOnly Property RightLabelWidth() As Integer
        Get
            Dim tempwidth As Integer
            Dim tempheight As Integer
            CType(VoltageChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).LayoutableObject, CILayoutableObject).GetContentSize(tempwidth, tempheight)
            Return tempwidth
        End Get
    End Property
    ''' <summary>
    ''' Works on the first of the four label indents, on the same chart LeftLabelWidth chooses. The
    ''' getter returns 0 if reading fails. The setter reads all four indents, changes only the first
    ''' and writes all four back, so the other three keep their values.
    ''' </summary>
    Public Property LeftLabelIndent() As Integer
        Get
            Dim tempQuantity As New CQuantity
            Dim tempQuantity1 As New CQuantity
            Dim tempQuantity2 As New CQuantity
            Dim tempQuantity3 As New CQuantity
            Dim tempvalue As Integer = 0

            Try
                If _ShowPower Then
                    CType(PowerChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).LayoutableObject, CILayoutableObject).GetIndents(tempQuantity, tempQuantity1, tempQuantity2, tempQuantity3)
                Else
                    CType(CurrentChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).LayoutableObject, CILayoutableObject).GetIndents(tempQuantity, tempQuantity1, tempQuantity2, tempQuantity3)
                End If
                tempvalue = CInt(tempQuantity.GetValue)

            Catch ex As Exception
                Form1.ProgramLogging(ex.ToString)

            End Try
            Return tempvalue
        End Get
        Set(ByVal value As Integer)
            Dim tempQuantity As New CQuantity
            Dim tempQuantity1 As New CQuantity
            Dim tempQuantity2 As New CQuantity
            Dim tempQuantity3 As New CQuantity

            Try
                If _ShowPower Then
                    CType(PowerChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).LayoutableObject, CILayoutableObject).GetIndents(tempQuantity, tempQuantity1, tempQuantity2, tempQuantity3)
                    tempQuantity.SetValue(value)
                    CType(PowerChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).LayoutableObject, CILayoutableObject).SetIndents(tempQuantity, tempQuantity1, tempQuantity2, tempQuantity3)
                Else
                    CType(CurrentChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).LayoutableObject, CILayoutableObject).GetIndents(tempQuantity, tempQuantity1, tempQuantity2, tempQuantity3)
                    tempQuantity.SetValue(value)
                    CType(CurrentChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).LayoutableObject, CILayoutableObject).SetIndents(tempQuantity, tempQuantity1, tempQuantity2, tempQuantity3)
                End If

            Catch ex As Exception
                Form1.ProgramLogging(ex.ToString)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Uses the third of VoltageChart's four label indents and keeps the others on write. Unlike
    ''' the setter, the getter has no Try, so its exceptions reach the caller.
    ''' </summary>
    Public Property RightLabelIndent() As Integer
        Get
            Dim tempQuantity As New CQuantity
            Dim tempQuantity1 As New CQuantity
            Dim tempQuantity2 As New CQuantity
            Dim tempQuantity3 As New CQuantity

            CType(VoltageChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).LayoutableObject, CILayoutableObject).GetIndents(tempQuantity, tempQuantity1, tempQuantity2, tempQuantity3)
            Return CInt(tempQuantity2.GetValue)

        End Get
        Set(ByVal value As Integer)
            Dim tempQuantity As New CQuantity
            Dim tempQuantity1 As New CQuantity
            Dim tempQuantity2 As New CQuantity
            Dim tempQuantity3 As New CQuantity

            Try
                CType(VoltageChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).LayoutableObject, CILayoutableObject).GetIndents(tempQuantity, tempQuantity1, tempQuantity2, tempQuantity3)
                tempQuantity2.SetValue(value)
                CType(VoltageChart.GetSPAxisLabel(DordeNia.FacScaleOrientation.FSO_VERTICAL).LayoutableObject, CILayoutableObject).SetIndents(tempQuantity, tempQuantity1, tempQuantity2, tempQuantity3)
            Catch ex As Exception

                Form1.ProgramLogging(ex.ToString)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Passes straight through to the shared coordinate system's zoom state.
    ''' </summary>
    Property ZoomState() As Boolean
        Get
            Return PrimaryGuiCoordinateSystem.GetZoomstate
        End Get
        Set(ByVal value As Boolean)
            PrimaryGuiCoordinateSystem.SetZoomstate(value)
        End Set
    End Property

    ReadOnly Property XLowest() As Double
        Get
            Return _XLowest
        End Get
    End Property
    ReadOnly Property XHighest() As Double
        Get
            Return _XHighest
        End Get
    End Property
    ''' <summary>
    ''' Unlike XViewMin, no axis limits are set first and nothing is caught, so a failing
    ''' GetViewportX call raises to the caller.
    ''' </summary>
    ReadOnly Property ViewXMin() As Double
        Get
            Dim min As Double
            Dim max As Double

            PrimaryGuiCoordinateSystem.GetViewportX(min, max)
            Return min
        End Get
    End Property
    ReadOnly Property ViewXMax() As Double
        Get
            Dim min As Double
            Dim max As Double

            PrimaryGuiCoordinateSystem.GetViewportX(min, max)
            Return max
        End Get
    End Property

    Property NoRescan() As Boolean
        Get
            Return _NoRescan
        End Get
        Set(value As Boolean)
            _NoRescan = value
        End Set
    End Property


    Public Sub ClearTraces()
        ' Removes every trace and its data objects from the display, so the chart can be filled
        ' anew (AddTrace/StartTrace reuse the ids from index 0). Cursors and markers stay.
        Try
            ' Display objects are destroyed only once the layout exists. The field resets after
            ' the Try block run in every case, even after a logged exception.
            If LayoutMade Then
                For Each Curve As WP_FacCurve In AllCurves
                    MyChartDisplay.DestroyObject(Curve.Id)
                Next
                For Each KindName As String In New String() {"Voltage", "Current", "Power"}
                    ' Data object names are the kind name, XData or YData, and an index. Every
                    ' kind is walked up to the largest of the three trace counts. Example: 2
                    ' voltage, 3 current and 0 power traces give indices 0 to 2 for Voltage,
                    ' Current and Power alike.
                    For Index As Integer = 0 To Math.Max(Math.Max(VoltTraceCount, CurrentTraceCount), PowerTraceCount) - 1
                        MyChartDisplay.DestroyObject(KindName & "XData" & Index.ToString)
                        MyChartDisplay.DestroyObject(KindName & "YData" & Index.ToString)
                    Next
                Next
                ' All three charts are hidden after their traces are removed.
                CurrentChart.SetVisible(False)
                VoltageChart.SetVisible(False)
                PowerChart.SetVisible(False)
                MyChartDisplay.Invalidate()
            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        ' Empty arrays are assigned, not Nothing, so code that loops over them after clearing sees
        ' zero entries.
        AllCurves = New WP_FacCurve() {}
        AllNames = New String() {}
        VoltTraceCount = 0
        CurrentTraceCount = 0
        PowerTraceCount = 0
        _ShowVoltage = False
        _ShowCurrent = False
        _ShowPower = False
        ' _XInterval is set to -1, and _IsNew is set so IsNew reports True after clearing.
        _XInterval = -1
        _IsNew = True
    End Sub

#End Region 'Properties
#End Region 'Properties

End Class
