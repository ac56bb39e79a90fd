Option Explicit On
Option Strict On

Imports System.Drawing.Graphics
Imports System.ObjectModel
Imports DordeNia
Imports DordeNia.WChartDisplay
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RSMeasurementChart
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents FastLeftButton As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OToEndButton As System.Windows.Forms.Button
    Friend WithEvents SetOPositionButton As System.Windows.Forms.Button
    Friend WithEvents CenterOButton As System.Windows.Forms.Button
    Friend WithEvents ShowOButton As System.Windows.Forms.Button
    Friend WithEvents SetXPositionButton As System.Windows.Forms.Button
    Friend WithEvents XToStartButton As System.Windows.Forms.Button
    Friend WithEvents CenterXButton As System.Windows.Forms.Button
    Friend WithEvents ShowXButton As System.Windows.Forms.Button
    Friend WithEvents CalculateButton As System.Windows.Forms.Button
    Friend WithEvents RescanButton As System.Windows.Forms.Button
    Friend WithEvents ShowLabelsButton As System.Windows.Forms.Button
    Friend WithEvents CalculateValuesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RescanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Copyx3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Copyx6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Copyx12ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Savex3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Savex6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Savex12ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToLeftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToRightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FastLeftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToStartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToEndToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnlargeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShrinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BetweenCursorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FastRightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveOriginalSizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyOriginalSizeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

    Private CurrentChart As WP_FacChartCartesian
    Private VoltageChart As WP_FacChartCartesian
    Private PowerChart As WP_FacChartCartesian
    Private PrimaryChart As WP_FacChartCartesian

    Private _CompressionFactor As Integer   'how many points were combined into one average
    Private _FileCount As Integer           'how many files were necessary to extract the group
    Private _CoreFileName As String         'base name of measurement file (w/o index and extension)

    Private _ValueCount As Integer     'number of points

    Private _Period As Double                    'period in seconds of the time sequence 

    Private _XAxisViewSize As Double      'number of indices in the x-axis view
    Private _YAxisViewSize As Double      'number of indices in the y-axis view
    Private _Y2AxisViewSize As Double      'number of indices in the y-axis view

    ''' <summary>
    ''' Starts as TimeSpan.Zero until assigned.
    ''' </summary>
    Dim NewInterval As TimeSpan

    Private _SectionLeft As Double            'left coordinate of section
    Private _SectionRight As Double           'right coordinate of section
    Private ZoomCount As Integer
    Private _XRange As Double  'the data range set aside as the x axis

    'this section handles the X, O, and Marker cursors for each of the primary charts------------------
    Private _DefaultXRange As Double  ' default XAxis range which will be displayed with all data points visible


    ''' <summary>
    ''' Each cursor, marker and H-cursor group pairs a plain marker and data reference with one
    ''' WithEvents display object; only the display object can be bound with Handles, so click
    ''' responses belong on it.
    ''' </summary>
    Private XCursor As WP_FacMarker                       'instance variable used in referencing to the marker
    Private XCursorData As WP_FacDataMarker
    ''' <summary>
    ''' Compile-time constant, inlined wherever it is used; each group's id is a distinct string.
    ''' </summary>
    Private Const XCursorId As String = "XCursor"


    Private OCursor As WP_FacMarker                       'instance variable used in referencing to the marker
    Private OCursorData As WP_FacDataMarker
    Private Const OCursorId As String = "OCursor"


    Private XMarker1 As WP_FacMarker              'X-begin marker in Define Operation Mode chart
    Private XMarker1Data As WP_FacDataMarker
    Private Const XMarker1Id As String = "XMarker1"

    Private XMarker2 As WP_FacMarker              'X-end marker in Define Operation Mode chart
    Private XMarker2Data As WP_FacDataMarker
    Private Const XMarker2Id As String = "XMarker2"


    Private OMarker1 As WP_FacMarker              'O-begin marker in Define Operation Mode chart
    Private OMarker1Data As WP_FacDataMarker
    Private Const OMarker1Id As String = "OMarker1"


    Private OMarker2 As WP_FacMarker              'O-end marker in Define Operation Mode chart
    Private OMarker2Data As WP_FacDataMarker
    Private Const OMarker2Id As String = "OMarker2"

    Private HCursor1 As WP_FacMarker              'H-cursor1 marker in Pulse Measurment Mode
    Private HCursor1Data As WP_FacDataMarker
    Private Const HCursor1Id As String = "HCursor1"

    Private HCursor2 As WP_FacMarker              'H-cursor2 marker in Pulse Measurement Mode
    Private HCursor2Data As WP_FacDataMarker
    Private Const HCursor2Id As String = "HCursor2"


    Private LogoSymbol As WP_HotSpotSymbol 'reference to the logo

    Private _XLowest As Double                      'most left pointing to left edge of data
    Private _XHighest As Double                     'most right pointing to right edge of data
    ''' <summary>
    ''' Starts at 0 until assigned, which is neither of the two values named here, so code that
    ''' branches on 1 or 2 must treat 0 as unset.
    ''' </summary>
    Private _ChannelNumber As Integer              '1 contains all odd channels; 2 contains all even channels

    ''' <summary>
    ''' Starts as DateTime.MinValue until assigned.
    ''' </summary>
    Private _StartTime As DateTime                  'the time the test was started
    ''' <summary>
    ''' Private through Dim; Nothing until an editor is assigned.
    ''' </summary>
    Dim OpenOpModeEditor As OperationModeEditor 'reference to the operation mode editor maintained by the Mode menu


    'define the charts that are used in this class

    'used to reference each of the data curves
    Private Legend1 As WP_FacLegend
    Private Const CurrentChartId As String = "CurrentChart"
    Private Const VoltageChartId As String = "VoltageChart"
    Private Const PowerChartId As String = "PowerChart"
    Private Const CurrentCurveId As String = "CurrentCurve"
    Private Const VoltageCurveId As String = "VoltageCurve"
    Private Const PowerCurveId As String = "PowerCurve"
    Private Const m_sLegend As String = "MyLegend"
    Private CurveStyles As IStyleResourceTable       ' serves as the base of the Postscript
    '********* by using colors from this table ensures that the plot colors match the screen colors
    Private VoltageCoordinateSystem As CSmartPtr_CCoordinateSystem_ICoordinateSystem ' used in the default layout
    Private CurrentCoordinateSystem As CSmartPtr_CCoordinateSystem_ICoordinateSystem ' used in the default layout
    Private PowerCoordinateSystem As CSmartPtr_CCoordinateSystem_ICoordinateSystem ' used in the default layout
    Private ZoomRectangle As WP_ZoomRect
    Private _OldXViewMin As Double
    Private _OldXViewMax As Double

    ''' <summary>
    ''' RaiseEvent on any of these does nothing when no handler is attached, so the form works with
    ''' no listeners; handlers must match the named delegate types.
    ''' </summary>
    Public Event XCursorMoved As XCursorMovedEventHandler
    Public Event OCursorMoved As OCursorMovedEventHandler
    Public Event HCursor1Moved As HCursor1MovedEventHandler
    Public Event HCursor2Moved As HCursor2MovedEventHandler
    Public Event ViewportChanged As ViewportChangedEventHandler
    Public Event SectionChanged As SectionChangedEventHandler
    Public Event YAxisScalingChanged As YAxisScalingChangedEventHandler
End Class
