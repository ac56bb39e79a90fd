Imports System.IO
Imports System.ComponentModel
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Collections.Concurrent
Imports System.Windows.Forms.DataVisualization


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BrowseScriptButton As Button
    Friend WithEvents ScriptFileTextBox As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Label30 As Label
    Friend WithEvents FTPButton As Button
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents VNCButton As Button
    Friend WithEvents LXIButton As Button
    Friend WithEvents AutoRangeSettingsButton As Button
    Friend WithEvents Current2ARangeRadioButton As RadioButton
    Friend WithEvents Button2 As Button
    Friend WithEvents DCCh5CheckBox As CheckBox
    Friend WithEvents DCCh5Button As Button
    Friend WithEvents Ch5DataCheckBox As CheckBox
    Friend WithEvents LoggingCh5CheckBox As CheckBox

    ' Declare the SendMessage function (For FastLogTimer.)
    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Public Shared Function SendMessage(ByVal hWnd As System.IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function

#Region "Private Constants, Declarations, Variables, Settings"

    ''' <summary>
    ''' As a Const, this value is compiled into every place that uses it, so changing it means
    ''' rebuilding those places.
    ''' </summary>
    Private Const MaxBufferCapacity As Integer = 2000000
    ''' <summary>
    ''' This .NET custom format always gives six decimals and a signed exponent of at least two
    ''' digits, so 0.0123 becomes 1.230000E-02 and 1234.5 becomes 1.234500E+03. Without an explicit
    ''' culture, ToString uses the current culture's decimal separator, which can be a comma.
    ''' </summary>
    Private Const ValueFormatString As String = "0.000000E+00"

    Private ProgramFolder As String     'The folder where the program has been launched (Executable location) 
    Private WorkingFolder As String     'The folder where the log files, SCPI sripts will be saved
    Private DataFolder As String        'The folder where data/Settings will be saved
    Private FileSourceFolder As String  'This is the original location where the data came from

    Private NGx As InstrumentConnection

    'Properties for the Sample Rate control

    Private SampleRate As Integer                                               'The current sample rate of the TORNETRA

    Private FLogStartTime As Date                                               'Declaration of a variable to note when a FLog started

    Private FLogDuration As Double                                              'The duration of the FLog

    Private LogDuration As Double                                               'The duration of the Log
    Private LogStartTime As Date                                                'Declaration of a variable to note when the Log was started

    Private RSLiveChartContainer As ChartContainer                              'May in future post live chart for power, voltage, current at different times

    Private LiveChartLength As Double                                           'The x-axis scale of the data.  The time measured in the data passed to the chart. 
    Private LiveChartCompressionFactor As Integer                               'The compression factor applied when chart updating is visible. 

    Private ActiveChannelNumber() As Byte                                       'An array containing the respective channels #  (A map to the live chart, live data, etc) 

    Private AutorangeSettings As NGUAutorangeSettings

    ''' <summary>
    ''' A thread started without IsBackground set to True keeps the process running after the form
    ''' closes, until its method returns.
    ''' </summary>
    Private FastLogAcquisitionThread As Thread

#End Region

    Private TORNETRAResource As String = ""

    Private LoggingProgress As Double

End Class
