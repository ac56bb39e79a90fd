Imports System.ComponentModel
Imports System.Environment
Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.Collections.Concurrent

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ASCIIEncoding turns any character outside 0-127 into '?', so text passed through it must be
    ''' plain ASCII.
    ''' </summary>
    Public ASCII As New System.Text.ASCIIEncoding()
    Private MaxProtocolLength As Integer = 64
    Private TORNETRA_Resources As New System.Collections.ObjectModel.Collection(Of String)
    Private DataLocations As New System.Collections.ObjectModel.Collection(Of String)
    Private SCPICommands As New System.Collections.ObjectModel.Collection(Of String)
    Private MaxSCPICommandsCount As Integer = 20

    ''' <summary>
    ''' Shared, so every Form1 instance uses this one value.
    ''' </summary>
    Private Shared LogFileName As String = ""

    Private StopTest As Boolean = False

    ''' <summary>
    ''' SRate and SRateString are paired by index: the rate at position i goes with the string at
    ''' the same position, so both must keep the same length and order. They start as copies of the
    ''' 16-entry old set.
    ''' </summary>
    Private SRate() As Double = {15, 30, 61, 122, 244, 488, 976, 1953, 3906, 7812, 15625, 31250, 62500, 125000, 250000, 500000}
    Private OldSRate() As Double = {15, 30, 61, 122, 244, 488, 976, 1953, 3906, 7812, 15625, 31250, 62500, 125000, 250000, 500000}
    ''' <summary>
    ''' The new set pairs by index in the same way, e.g. 10000 with "S010K". It has only 6 entries,
    ''' so an index valid for the old set can be out of range here.
    ''' </summary>
    Private NewSRate() As Double = {100, 1000, 10000, 50000, 250000, 500000}
    Private SRateString() As String = {"S15", "S30", "S61", "S122", "S244", "S488", "S976", "S1K953", "S3K906", "S7K812", "S15K625", "S31K25", "S62K5", "S125K", "S250K", "S500K"}
    Private OldSRateString() As String = {"S15", "S30", "S61", "S122", "S244", "S488", "S976", "S1K953", "S3K906", "S7K812", "S15K625", "S31K25", "S62K5", "S125K", "S250K", "S500K"}
    Private NewSRateString() As String = {"S100", "S001K", "S010K", "S050K", "S250K", "S500K"}
    Private SRateVersion As Byte = 0        'This variable is used to keep track of which version type reading/logging is done. 



    Private FLogDataOperationRunning As Boolean = False            'This is used to avoid re-starting the timer again - after it has been restarted
    Private FLogFileName As String = ""                             'This is valid when an FLog operation has been requested - either running or aborted, and where it may be continued from. Otherwise it the name is empty.
    Private LatestFLogFile As String = ""
    Private LatestLogFile As String = ""
    ''' <summary>
    ''' An upper bound of 1 gives two entries, indices 0 and 1. The other (1) arrays here are sized
    ''' the same way, and the (4) arrays hold five.
    ''' </summary>
    Private FLogCounter(1) As Integer

    Private CurrentSum As Double = 0.0
    Private CurrentSampleCount As Long = 0

    Private CurrentDrainRunning As Boolean = False
    Private CurrentPosition As Integer = 0

    Private AnnouncementBox As New AnnouncementForm
    Private CurrentOffset(1) As Double

    Private LogCh2 As Boolean = False
    Private LogCh3 As Boolean = False
    Private LogCh4 As Boolean = False

    ' ------------------------------------------------------------------------------
    '               Enum and properties for Data Decoding and Compression
    ' ------------------------------------------------------------------------------
    Private RSRollingChart(4) As RSMeasurementChart

    Private _PointCount(1) As Long


    ' This is for sending all commands automatic to each TORNETRA202 under test
    Private AllCommands As Boolean = True

    Private Prohibited As New System.Collections.ObjectModel.Collection(Of String)

    Private LINUD_Updating As Boolean = False
    ' Set up a delimiter for file reading and writing.
    '  This delimiter will be used for reading the header lines and the main data and writing the saved log files
    Private Separator As Char = ControlChars.Tab    '<Tab>

    ' For up to 5 channels
    Private CollectionOngoing(4) As Boolean
    Private DCChCheckBox(4) As CheckBox
    Private CollectionCount As Long = 0
    Private ChannelStartTime(4) As DateTime
    Private ChannelCollectionCount(4) As Long
    Private LogRunning(4) As Boolean
    Private DCChannelButton(4) As Button

    Private StartUp As Boolean = True
    '
    Private CurrentCarryOver(1) As List(Of Double)
    Private VoltageCarryOver(1) As List(Of Double)
    Private LiveStatistics(1) As ChannelStatistics
    Private LiveValueBox(1) As ValueBox

    ' This variable is used for logging and reading/deferred reading
    Private ActiveChannelCount As Byte = 0
    Private ChannelList As String = ""
    '

    Private _SampleCount(1) As Long

    Private _ShowCurrentHistogram As Boolean = False
    Private _ShowVoltageHistogram As Boolean = False
    Private _ShowPowerHistogram As Boolean = False
    Private _ShowPDF As Boolean = False
    Private _ShowCDF As Boolean = False
    Private _ShowCCDF As Boolean = False


    Private DirectReceive As Boolean = True

    ' This FIFO Buffer is used when acquiring data samples, where there are two approaches. 
    '  Either the data receiving task itself makes the calculations, etc. or it puts the data in the ReceiveBuffer.
    Private ReceiveBuffer(0) As ConcurrentQueue(Of SamplePair)
    Private Acquisition As Boolean = False
    ''' <summary>
    ''' ConcurrentQueue lets different threads add and remove items without extra locking, and items
    ''' come out in the order they were added.
    ''' </summary>
    Private SCPIProtocolFIFO As New ConcurrentQueue(Of String)

    Private FLogProgBarColor As ProgressBarColor = ProgressBarColor.Green

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing components throws.
        ' Components are only disposed when disposing is True.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
