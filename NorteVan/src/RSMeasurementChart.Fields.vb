' Stores the private state of a chart window form: curve arrays for current, voltage and power,
' colour palettes, axis limits, single-slot zoom arrays, trace channel slots, cursor positions and
' many Boolean flags. Every field is initialised where it is declared, so each new instance starts
' from the same defaults before the constructor runs. The constructor only calls
' InitializeComponent, and Dispose releases the components container before passing control to the
' base Form.
Imports DordeNia
Imports System.ComponentModel

Partial Public Class RSMeasurementChart
    Inherits Form

    Private labelLegend As New Label

    ''' <summary>
    ''' Starts as an empty array rather than Nothing, so Length is 0 and a For Each over it does
    ''' nothing until curves are assigned; the voltage and power arrays below follow the same rule.
    ''' </summary>
    Private CurrentCurveData As WP_FacDataCurve() = {}
    Private VoltageCurveData As WP_FacDataCurve() = {}
    Private PowerCurveData As WP_FacDataCurve() = {}

    ''' <summary>
    ''' General palette of ten colours; each per-quantity palette below holds four entries.
    ''' </summary>
    Private PlotColor As Color() = {Color.DarkGreen, Color.DarkGoldenrod, Color.DarkBlue, Color.DarkOrange, Color.DarkTurquoise, Color.DarkViolet, Color.GreenYellow, Color.DeepPink, Color.DarkGray, Color.DarkSalmon}
    Private VoltagePlotColor As Color() = {Color.DarkGreen, Color.DarkSeaGreen, Color.Turquoise, Color.DarkBlue}
    Private CurrentPlotColor As Color() = {Color.Red, Color.DarkRed, Color.DarkSalmon, Color.DarkOrange}
    Private PowerPlotColor As Color() = {Color.DarkViolet, Color.DeepPink, Color.Brown, Color.Goldenrod}
    ''' <summary>
    ''' Default X range is 0 to 10, while both Y axes default to a symmetric range of minus to plus
    ''' 1,000,000.
    ''' </summary>
    Private _XAxisMax As Double = 10
    Private _XAxisMin As Double = 0
    Private _YAxisMax As Double = 1000000
    Private _YAxisMin As Double = -1000000
    Private _Y2AxisMax As Double = 1000000
    Private _Y2AxisMin As Double = -1000000
    ''' <summary>
    ''' Declared with upper bound 0, so this array and the two like it below hold one element, index
    ''' 0, starting at 0 or False.
    ''' </summary>
    Private _ZoomXLeft(0) As Double
    Private _ZoomXRight(0) As Double
    Private _XZoomingOut As Boolean = False
    Private _YZoomingOut As Boolean = False
    Private _Rezoomable(0) As Boolean

    Private ProgressWindow As New RescanProgress
    Private _ShowCurrent As Boolean = False
    Private _ShowVoltage As Boolean = False
    Private _ShowPower As Boolean = False


    Private _AutoRescan As Boolean = False 'When enabled, XAxisLocked is active
    '                                           and rescans automatically when window expands the ends of the X axis

    'Variables holding number of traces in chart (the higher of the two numbers, if there are two for some reason, is what is used.)
    Private VoltTraceCount As Byte = 0
    Private CurrentTraceCount As Byte = 0
    Private PowerTraceCount As Byte = 0

    ''' <summary>
    ''' Voltage and current each get two channel slots and power gets four, all starting at -1.
    ''' </summary>
    Private VoltTraceChannel As Integer() = {-1, -1}
    Private CurrentTraceChannel As Integer() = {-1, -1}
    Private PowerTraceChannel As Integer() = {-1, -1, -1, -1}

    Private _SectionVisible As Boolean = False
    Private _YRange(2) As Double 'YRange for y (volt), y2 (current), and y3(power) axes

    Private XCursorMoving As Boolean = False
    Private OCursorMoving As Boolean = False

    Private _IsNew As Boolean = True
    Private _Pressed As Boolean = False 'Is used for detecting maximizes for the purposes of zooming
    Private _Cursor2Visible As Boolean = False

    Private _ShowLabels As Boolean = False
    Private _Live As Boolean = False
    Private _Rescanning As Boolean = False
    Private _Rescannable As Boolean = True
    Private _NoRescan As Boolean = False

    ''' <summary>
    ''' Both cursor positions start at -1, outside the default X range of 0 to 10.
    ''' </summary>
    Private _XCursorPosition As Double = -1

    Private _OCursorPosition As Double = -1

    Private _KeepCursorPosition As Boolean = False
    Private _AutoYAxesEnabled As Boolean = True
    Private _LegendVisible As Boolean = True
    ''' <summary>
    ''' Char literal, so the separator is exactly one comma character, not a string.
    ''' </summary>
    Private _ValueSeparator As Char = ","c
    Private _MaxLength As Double = 1000000
    Private _IsContained As Boolean = False


    Private _FileType As String = ""

    Private _DoHorizontalEvents As Boolean = False
    Private Dragging As Boolean = False
    Private Handling As Boolean = False
    Private LayoutMade As Boolean = False

    Private VisibleBefore As Boolean = False

    Private AllCurves As WP_FacCurve() = {}
    Private AllNames As String() = {}
    Private AutoRescanning As Boolean = False
    Private SettingXAxis As Boolean = False

    Private _XInterval As Double = -1

    Private _XCursorEventEnable As Boolean = False
    Private _OCursorEventEnable As Boolean = False
    Private _HCursor1EventEnable As Boolean = False
    Private _HCursor2EventEnable As Boolean = False
    Private _XCursorMoving As Boolean = False
    Private _OCursorMoving As Boolean = False
    Private _Resizing As Boolean = False
    Private _ViewportEventEnable As Boolean = False
    Private _ViewportChanging As Boolean = False
    Private _WindowTitle As String = ""


    Private _HandlingZoomstateChanged As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if releasing the components throws.
        Try
            ' AndAlso short-circuits, so components is neither checked nor disposed when disposing
            ' is False, and Dispose is skipped when components is Nothing.
            If disposing AndAlso (components IsNot Nothing) Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
