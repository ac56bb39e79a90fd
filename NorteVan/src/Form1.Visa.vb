Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.Globalization
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "VISA library (VISA C API)"

    ' The classic VISA C API as the VISA library exports it. Sessions, find lists and the
    ' resource manager are 32-bit handles; a negative status is an error.
    Private Declare Ansi Function viOpenDefaultRM Lib "visa32.dll" (ByRef sesn As Integer) As Integer
    Private Declare Ansi Function viOpen Lib "visa32.dll" (ByVal sesn As Integer, ByVal rsrcName As String, ByVal accessMode As Integer, ByVal openTimeout As Integer, ByRef vi As Integer) As Integer
    Private Declare Ansi Function viClose Lib "visa32.dll" (ByVal vi As Integer) As Integer
    Private Declare Ansi Function viWrite Lib "visa32.dll" (ByVal vi As Integer, <[In]()> ByVal buf() As Byte, ByVal count As Integer, ByRef retCount As Integer) As Integer
    Private Declare Ansi Function viRead Lib "visa32.dll" (ByVal vi As Integer, <[In](), Out()> ByVal buf() As Byte, ByVal count As Integer, ByRef retCount As Integer) As Integer
    Private Declare Ansi Function viSetAttribute Lib "visa32.dll" (ByVal vi As Integer, ByVal attrName As Integer, ByVal attrValue As Integer) As Integer
    Private Declare Ansi Function viFindRsrc Lib "visa32.dll" (ByVal sesn As Integer, ByVal expr As String, ByRef findList As Integer, ByRef retCount As Integer, ByVal desc As StringBuilder) As Integer
    Private Declare Ansi Function viFindNext Lib "visa32.dll" (ByVal findList As Integer, ByVal desc As StringBuilder) As Integer

    Private Const VI_SUCCESS As Integer = 0
    Private Const VI_SUCCESS_TERM_CHAR As Integer = &H3FFF0005
    Private Const VI_SUCCESS_MAX_CNT As Integer = &H3FFF0006
    Private Const VI_ERROR_TMO As Integer = &HBFFF0015
    Private Const VI_ERROR_RSRC_NFOUND As Integer = &HBFFF0011
    Private Const VI_ATTR_TMO_VALUE As Integer = &H3FFF001A
    Private Const VI_ATTR_TERMCHAR As Integer = &H3FFF0018
    Private Const VI_ATTR_TERMCHAR_EN As Integer = &H3FFF0038
    Private Const VI_FIND_BUFLEN As Integer = 256
    Private Const VISAReadChunk As Integer = 4096
    ''' <summary>
    ''' How long a multi-line text read waits for more data after the end of a line.
    ''' </summary>
    Private Const VISAGraceMs As Integer = 100

    ''' <summary>
    ''' One resource manager session for the whole program, opened on first use.
    ''' </summary>
    Private Shared VISADefaultRM As Integer = 0
    Private Shared ReadOnly VISALock As New Object
    ''' <summary>
    ''' The resource whose identity (*IDN?, *OPT?) is shown; the GUI is set up again only when this
    ''' or the identity changes.
    ''' </summary>
    Private IdentifiedResource As String = ""

    ''' <summary>
    ''' Latin-1 keeps every received byte as one character.
    ''' </summary>
    Private Shared ReadOnly VISAEncoding As Encoding = Encoding.GetEncoding(28591)

#End Region

#Region "Program log"

    Private Shared ReadOnly ProgramLogLock As New Object

    ''' <summary>
    ''' Appends one time-stamped line to the program log. Callable from any thread and from the
    ''' other forms; it never throws.
    ''' </summary>
    Public Shared Sub ProgramLogging(ByVal LogText As String)
        Dim Line As String = Date.Now.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture) & ControlChars.Tab & LogText
        Try
            Trace.WriteLine(Line)
            If Not String.IsNullOrEmpty(LogFileName) Then
                SyncLock ProgramLogLock
                    File.AppendAllText(LogFileName, Line & Environment.NewLine)
                End SyncLock
            End If
        Catch ex As Exception
            Trace.WriteLine("ProgramLogging: " & ex.Message)
        End Try
    End Sub

#End Region

#Region "VISA layer"

    Private Shared Function OpenDefaultRM() As Boolean
        SyncLock VISALock
            If VISADefaultRM = 0 Then
                Dim RM As Integer = 0
                Dim Status As Integer = viOpenDefaultRM(RM)
                If Status < VI_SUCCESS Then
                    ProgramLogging("viOpenDefaultRM failed, status 0x" & Status.ToString("X8"))
                    Return False
                End If
                VISADefaultRM = RM
            End If
        End SyncLock
        Return True
    End Function

    ''' <summary>
    ''' Opens a session to the resource, sets the timeout and the LF termination character and
    ''' asks for the identity. A changed identity (or resource) fills IDString, InstalledOptions,
    ''' SwVersion and VersionString and sets up the GUI for that instrument. Returns False (and
    ''' logs why) when the resource is empty, cannot be opened, or gives no answer to *IDN?.
    ''' </summary>
    Private Function OpenVISA(ByVal Instrument As InstrumentConnection, ByVal Resource As String, ByVal TimeoutMs As Integer) As Boolean
        Dim Session As Integer = 0
        Dim IDN As String = ""

        If Resource Is Nothing Then Resource = ""
        Resource = Resource.Trim()
        Try
            If Instrument.IsOpen Then
                If Instrument.Resource = Resource Then Return True
                VISAClose(Instrument)
            End If
            If Resource = "" Then
                ProgramLogging("OpenVISA: no resource given.")
                Return False
            End If
            If Not OpenDefaultRM() Then Return False

            Instrument.Status = viOpen(VISADefaultRM, Resource, 0, TimeoutMs, Session)
            If Instrument.Status < VI_SUCCESS Then
                ProgramLogging("OpenVISA: viOpen('" & Resource & "') failed, status 0x" & Instrument.Status.ToString("X8"))
                Return False
            End If
            Instrument.InstrumentHandle = Session
            Instrument.IsOpen = True
            Instrument.Resource = Resource
            SetSessionTimeout(Session, TimeoutMs)
            viSetAttribute(Session, VI_ATTR_TERMCHAR, 10)
            viSetAttribute(Session, VI_ATTR_TERMCHAR_EN, 1)

            ' Every new session asks who answers, so a changed instrument is noticed.
            IDN = VISAQuery(Instrument, "*IDN?")
            If IDN = "" Then
                ProgramLogging("OpenVISA: no answer to *IDN? from '" & Resource & "'.")
                VISAClose(Instrument)
                Return False
            End If
            If IDN <> Instrument.IDString OrElse Resource <> IdentifiedResource Then
                Instrument.IDString = IDN
                Instrument.InstalledOptions = VISAQuery(Instrument, "*OPT?")
                Dim Fields() As String = IDN.Split(","c)
                If Fields.Length > 3 Then
                    Instrument.VersionString = Fields(3).Trim()
                Else
                    Instrument.VersionString = ""
                End If
                Instrument.FwVersionString = Instrument.VersionString
                Instrument.SwVersion = VersionNumber(Instrument.VersionString)
                IdentifiedResource = Resource
                ProgramLogging("Connected to " & IDN & " at " & Resource & ", options '" & Instrument.InstalledOptions & "'")
                If Instrument Is NGx Then RunOnUIThread(AddressOf ShowInstrumentIdentity)
            End If
            If Instrument Is NGx Then RunOnUIThread(AddressOf ShowConnectionButtons)
            Return True
        Catch ex As Exception
            ' Also a missing VISA library (DllNotFoundException) ends here.
            ProgramLogging(ex.ToString)
            If Instrument.IsOpen Then
                Try
                    VISAClose(Instrument)
                Catch ex2 As Exception
                    ProgramLogging(ex2.ToString)
                End Try
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' "3.000.030" or "03.000.030.000" gives 3000030000: up to four dot-separated groups of three
    ''' decimal digits.
    ''' </summary>
    Private Shared Function VersionNumber(ByVal Version As String) As Long
        Dim Result As Long = 0
        Dim Weight As Long = 1000000000L
        Try
            For Each Part As String In Version.Split("."c)
                If Weight = 0 Then Exit For
                Result += CLng(Val(Part)) * Weight
                Weight \= 1000
            Next
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
        Return Result
    End Function

    Private Sub VISAClose(ByVal Instrument As InstrumentConnection)
        Try
            If Instrument.IsOpen Then
                SyncLock Instrument
                    Instrument.Status = viClose(Instrument.InstrumentHandle)
                End SyncLock
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
        Instrument.IsOpen = False
        Instrument.InstrumentHandle = 0
        If Instrument Is NGx Then RunOnUIThread(AddressOf ShowConnectionButtons)
    End Sub

    Private Sub SetVISATimeout(ByVal Instrument As InstrumentConnection, ByVal TimeoutMs As Integer)
        Try
            If Instrument.IsOpen Then
                SetSessionTimeout(Instrument.InstrumentHandle, TimeoutMs)
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the text as it is (the caller adds the LF). True when every byte went out.
    ''' </summary>
    Private Function VISAWrite(ByVal Instrument As InstrumentConnection, ByVal Text As String) As Boolean
        Dim Buffer() As Byte = ASCII.GetBytes(Text)
        Dim Written As Integer = 0
        Try
            If Not Instrument.IsOpen Then Return False
            SyncLock Instrument
                Instrument.Status = viWrite(Instrument.InstrumentHandle, Buffer, Buffer.Length, Written)
            End SyncLock
            If Instrument.Status < VI_SUCCESS Then
                ProgramLogging("VISAWrite: status 0x" & Instrument.Status.ToString("X8") & " sending '" & Text.TrimEnd(ControlChars.Lf) & "'")
                Return False
            End If
            Return Written = Buffer.Length
        Catch ex As Exception
            ProgramLogging(ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads up to Count bytes into Data. Reading goes on past a termination character while
    ''' more of the message follows, and stops at the message end, at Count bytes, or on an
    ''' error. False on a timeout or error; Data then holds what did arrive.
    ''' </summary>
    Private Function VISARead(ByVal Instrument As InstrumentConnection, ByVal Count As Integer, ByRef Data As String) As Boolean
        Dim Bytes() As Byte = {}
        Dim Result As Boolean = ReadBytes(Instrument, Count, Bytes, True)
        Data = VISAEncoding.GetString(Bytes)
        Return Result
    End Function

    ''' <summary>
    ''' Reads exactly Count bytes of binary data (e.g. 8-byte FLOG records, which may contain the
    ''' LF byte). On a timeout Data holds the bytes that arrived and False is returned.
    ''' </summary>
    Private Function VISAByteRead(ByVal Instrument As InstrumentConnection, ByVal Count As Integer, ByRef Data() As Byte) As Boolean
        Return ReadBytes(Instrument, Count, Data, False)
    End Function

    Private Function ReadBytes(ByVal Instrument As InstrumentConnection, ByVal Count As Integer, ByRef Data() As Byte, ByVal StopAtEnd As Boolean) As Boolean
        Dim Buffer(Math.Max(Count, 1) - 1) As Byte
        Dim Total As Integer = 0
        Dim Received As Integer
        Dim Chunk() As Byte
        Dim Status As Integer = VI_SUCCESS
        Dim Grace As Boolean = False
        Try
            If Instrument.IsOpen Then
                SyncLock Instrument
                    Do While Total < Count
                        ReDim Chunk(Count - Total - 1)
                        Received = 0
                        Status = viRead(Instrument.InstrumentHandle, Chunk, Chunk.Length, Received)
                        If Received > 0 Then
                            Array.Copy(Chunk, 0, Buffer, Total, Math.Min(Received, Count - Total))
                            Total += Math.Min(Received, Count - Total)
                        End If
                        If Grace AndAlso Status = VI_ERROR_TMO Then
                            ' Nothing followed the end of the last line: the message is complete.
                            Status = VI_SUCCESS
                            Exit Do
                        End If
                        If Status < VI_SUCCESS Then Exit Do
                        ' Text may span several lines (a log file): after the end of a line the
                        ' read goes on as long as more data follows at once.
                        If StopAtEnd AndAlso Not Grace AndAlso (Status = VI_SUCCESS OrElse Status = VI_SUCCESS_TERM_CHAR) AndAlso Total < Count Then
                            Grace = True
                            viSetAttribute(Instrument.InstrumentHandle, VI_ATTR_TMO_VALUE, VISAGraceMs)
                        End If
                    Loop
                    If Grace Then viSetAttribute(Instrument.InstrumentHandle, VI_ATTR_TMO_VALUE, SessionTimeout(Instrument.InstrumentHandle))
                End SyncLock
            Else
                Status = VI_ERROR_RSRC_NFOUND
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString)
            Status = -1
        End Try
        Instrument.Status = Status
        ReDim Preserve Buffer(Total - 1)
        Data = Buffer
        If Status < VI_SUCCESS AndAlso Status <> VI_ERROR_TMO Then
            ProgramLogging("VISA read: status 0x" & Status.ToString("X8"))
        End If
        Return Status >= VI_SUCCESS
    End Function

    ''' <summary>
    ''' The timeout set on each open session (for restoring it after a short wait).
    ''' </summary>
    Private Shared ReadOnly SessionTimeouts As New Dictionary(Of Integer, Integer)

    Private Shared Sub SetSessionTimeout(ByVal Session As Integer, ByVal TimeoutMs As Integer)
        SyncLock SessionTimeouts
            SessionTimeouts(Session) = TimeoutMs
        End SyncLock
        viSetAttribute(Session, VI_ATTR_TMO_VALUE, TimeoutMs)
    End Sub

    Private Shared Function SessionTimeout(ByVal Session As Integer) As Integer
        SyncLock SessionTimeouts
            If SessionTimeouts.ContainsKey(Session) Then Return SessionTimeouts(Session)
        End SyncLock
        Return 2000
    End Function

    ''' <summary>
    ''' Reads one reply (up to the termination character or message end) without the trailing
    ''' CR/LF. False on a timeout or error.
    ''' </summary>
    Private Function VISAReadLine(ByVal Instrument As InstrumentConnection, ByRef Reply As String) As Boolean
        Dim Chunk(VISAReadChunk - 1) As Byte
        Dim Received As Integer
        Dim Answer As New StringBuilder
        Dim Status As Integer = VI_SUCCESS
        Try
            If Not Instrument.IsOpen Then
                Reply = ""
                Return False
            End If
            SyncLock Instrument
                Do
                    Received = 0
                    Status = viRead(Instrument.InstrumentHandle, Chunk, Chunk.Length, Received)
                    If Received > 0 Then Answer.Append(VISAEncoding.GetString(Chunk, 0, Received))
                Loop While Status = VI_SUCCESS_MAX_CNT
            End SyncLock
        Catch ex As Exception
            ProgramLogging(ex.ToString)
            Status = -1
        End Try
        Instrument.Status = Status
        Reply = Answer.ToString.TrimEnd(ControlChars.Lf, ControlChars.Cr)
        Return Status >= VI_SUCCESS
    End Function

    ''' <summary>
    ''' Sends a query and returns the reply; an empty string when nothing came back in time.
    ''' </summary>
    Private Function VISAQuery(ByVal Instrument As InstrumentConnection, ByVal Query As String) As String
        Dim Reply As String = ""
        SyncLock Instrument
            If VISAWrite(Instrument, Query & ControlChars.Lf) Then
                If Not VISAReadLine(Instrument, Reply) Then
                    ProgramLogging("VISAQuery: no answer to '" & Query & "' (status 0x" & Instrument.Status.ToString("X8") & ")")
                End If
            End If
        End SyncLock
        Return Reply
    End Function

    Private Shared Function IsErrorQuery(ByVal Command As String) As Boolean
        Dim Cmd As String = Command.Trim().TrimStart(":"c).ToUpperInvariant()
        Return Cmd.StartsWith("SYST") AndAlso Cmd.Contains(":ERR") AndAlso Cmd.Contains("?")
    End Function

    ''' <summary>
    ''' Writes a command, logs it in the remote protocol and checks SYST:ERR?: a code other than 0
    ''' throws SCPIException with the error text; a broken link throws AbortException.
    ''' </summary>
    Private Sub SCPIWrite(ByVal Instrument As InstrumentConnection, ByVal Command As String)
        LogSCPI(Command)
        If Not VISAWrite(Instrument, Command & ControlChars.Lf) Then
            Throw New AbortException("Could not send '" & Command & "' to the " & Instrument.Description & ".")
        End If
        CheckSCPIError(Instrument, Command)
    End Sub

    ''' <summary>
    ''' Sends a query and returns its reply in Response, then checks SYST:ERR? as SCPIWrite does
    ''' (not for an error query itself). No reply and no error: AbortException (timeout).
    ''' </summary>
    Private Sub SCPIQuery(ByVal Instrument As InstrumentConnection, ByVal Query As String, ByRef Response As String)
        Dim Answered As Boolean
        Response = ""
        If Not VISAWrite(Instrument, Query & ControlChars.Lf) Then
            LogSCPI(Query & "  (not sent)")
            Throw New AbortException("Could not send '" & Query & "' to the " & Instrument.Description & ".")
        End If
        Answered = VISAReadLine(Instrument, Response)
        LogSCPI(Query & "  -> " & If(Answered, Response, "(no answer)"))
        If Not IsErrorQuery(Query) Then CheckSCPIError(Instrument, Query)
        If Not Answered Then
            Throw New AbortException("Timeout: no answer to '" & Query & "' from the " & Instrument.Description & ".")
        End If
    End Sub

    Private Sub CheckSCPIError(ByVal Instrument As InstrumentConnection, ByVal Command As String)
        Dim ErrorReply As String = VISAQuery(Instrument, "SYST:ERR?")
        If ErrorReply = "" Then
            Throw New AbortException("Timeout: no answer to 'SYST:ERR?' after '" & Command & "'.")
        End If
        If Val(ErrorReply) <> 0 Then
            LogSCPI("SYST:ERR?  -> " & ErrorReply)
            ProgramLogging("SCPI error after '" & Command & "': " & ErrorReply)
            Throw New SCPIException(ErrorReply)
        End If
    End Sub

    ''' <summary>
    ''' Write without the error check, for the fast-logging paths (also on the acquisition
    ''' thread). A broken link throws AbortException.
    ''' </summary>
    Private Sub SCPIWriteNC(ByVal Instrument As InstrumentConnection, ByVal Command As String)
        LogSCPI(Command)
        If Not VISAWrite(Instrument, Command & ControlChars.Lf) Then
            Throw New AbortException("Could not send '" & Command & "' to the " & Instrument.Description & ".")
        End If
    End Sub

    ''' <summary>
    ''' Query without the error check; returns the reply, or an empty string on a timeout.
    ''' </summary>
    Private Function SCPIQueryNC(ByVal Instrument As InstrumentConnection, ByVal Query As String) As String
        Dim Response As String = ""
        If Not VISAWrite(Instrument, Query & ControlChars.Lf) Then
            LogSCPI(Query & "  (not sent)")
            Throw New AbortException("Could not send '" & Query & "' to the " & Instrument.Description & ".")
        End If
        LogSCPI(Query & "  -> " & If(VISAReadLine(Instrument, Response), Response, "(no answer)"))
        Return Response
    End Function

    ''' <summary>
    ''' The remote protocol box belongs to the UI thread: other threads queue their lines, which
    ''' CheckLiveChartUpdate moves into the box.
    ''' </summary>
    Private Sub LogSCPI(ByVal ProtocolString As String)
        Try
            If Thread.CurrentThread.ManagedThreadId <> UIThreadId Then
                EnqueueSCPIProtocol(ProtocolString)
            Else
                UpdateRemoteProtocol(ProtocolString)
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The thread that made the form, i.e. the UI thread.
    ''' </summary>
    Private ReadOnly UIThreadId As Integer = Thread.CurrentThread.ManagedThreadId

    Private Sub RunOnUIThread(ByVal Job As MethodInvoker)
        Try
            If InvokeRequired Then
                BeginInvoke(Job)
            Else
                Job()
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the instrument fields from the identity and sets up the channel, logging-mode and
    ''' sample-rate controls for it.
    ''' </summary>
    Private Sub ShowInstrumentIdentity()
        Try
            Dim Fields() As String = NGx.IDString.Split(","c)
            InstrumentTypeTextBox.Text = NGx.Type
            If Fields.Length > 2 Then
                OrderNoTextBox.Text = Fields(2).Split("/"c)(0).Trim()
            Else
                OrderNoTextBox.Text = ""
            End If
            SerialTextBox.Text = NGx.Serial
            SoftwareTextBox.Text = NGx.VersionString
            OptionsTextBox.Text = NGx.InstalledOptions
            InterfaceTextBox.Text = InterfaceName(NGx.Resource)
            If Not TORNETRA_Resources.Contains(NGx.Resource) Then
                TORNETRA_Resources.Add(NGx.Resource)
                TORNETRAResourceComboBox.Items.Add(NGx.Resource)
            End If
            CheckTORNETRAChannels()
            CheckNGLNGM()
            CheckSampleRates()
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
    End Sub

    Private Shared Function InterfaceName(ByVal Resource As String) As String
        Dim Upper As String = If(Resource, "").ToUpperInvariant()
        If Upper.StartsWith("TCPIP") Then
            If Upper.Contains("HISLIP") Then Return "LAN HiSLIP"
            If Upper.EndsWith("::SOCKET") Then Return "LAN Socket"
            Return "LAN VXI-11"
        ElseIf Upper.StartsWith("GPIB") Then
            Return "GPIB"
        ElseIf Upper.StartsWith("USB") Then
            Return "USB"
        ElseIf Upper.StartsWith("ASRL") Then
            Return "Serial"
        End If
        Return Upper.Split(":"c)(0)
    End Function

    ''' <summary>
    ''' Disconnect needs an open session; web page, VNC and FTP need an identified LAN instrument.
    ''' </summary>
    Private Sub ShowConnectionButtons()
        Try
            Dim LAN As Boolean = NGx.IDString <> "" AndAlso NGx.Resource IsNot Nothing AndAlso NGx.Resource.StartsWith("TCP")
            DisconnectButton.Enabled = NGx.IsOpen
            VNCButton.Enabled = LAN
            LXIButton.Enabled = LAN
            FTPButton.Enabled = LAN
            UpdateNGMVISAStatusLabel()
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the VISA resources, asks each for *IDN?, offers the instruments whose identity holds
    ''' one of the descriptions in the InstConn dialog and connects to the chosen one.
    ''' </summary>
    Private Sub FindInstrument(ByVal Instrument As InstrumentConnection, ByVal Descriptions() As String)
        Dim Finder As New InstConn
        Dim GPIBAddresses As New List(Of String), GPIBIdents As New List(Of String)
        Dim TCPIPAddresses As New List(Of String), TCPIPIdents As New List(Of String)
        Dim USBAddresses As New List(Of String), USBIdents As New List(Of String)
        Dim Resource As String = ""

        Try
            EnableControls(False)
            Cursor = Cursors.WaitCursor
            If Instrument.IsOpen Then VISAClose(Instrument)
            For Each Found As String In FindVISAResources("?*INSTR")
                Dim Ident As String = IdentifyResource(Found)
                If Ident = "" Then Continue For
                Dim Upper As String = Found.ToUpperInvariant()
                ' InstConn puts "GPIB0::" / "TCPIP0::" in front of the address part itself.
                If Upper.StartsWith("GPIB") Then
                    GPIBAddresses.Add(Found.Substring(Found.IndexOf("::") + 2))
                    GPIBIdents.Add(Ident)
                ElseIf Upper.StartsWith("TCPIP") Then
                    TCPIPAddresses.Add(Found.Substring(Found.IndexOf("::") + 2))
                    TCPIPIdents.Add(Ident)
                Else
                    USBAddresses.Add(Found)
                    USBIdents.Add(Ident)
                End If
            Next
            Cursor = Cursors.Default

            With Finder
                .AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
                .AutoScaleDimensions = New SizeF(96.0!, 96.0!)
                .InstrumentDesc = Descriptions
                .GPIBAddresses = GPIBAddresses.ToArray
                .GBIBIdentStrings = GPIBIdents.ToArray
                .TCPIPAddresses = TCPIPAddresses.ToArray
                .TCPIPIdentStrings = TCPIPIdents.ToArray
                .USBAddresses = USBAddresses.ToArray
                .USBIdentStrings = USBIdents.ToArray
                ' The LAN box (with "Enter..." for a typed address) sits below the dialog's
                ' visible area; move it under the USB box and make room for it.
                .GroupBox3.Location = New Point(.GroupBox4.Left, .GroupBox4.Bottom + 6)
                .ClientSize = New Size(.ClientSize.Width, .ClientSize.Height + .GroupBox3.Height + 6)
                .GroupBox3.Visible = True
                .RadioButton2.Visible = True
                ' Preselect the interface of the current resource when it found something.
                Dim Current As String = TORNETRAResourceComboBox.Text.ToUpperInvariant()
                If Current.StartsWith("GPIB") AndAlso GPIBIdents.Count > 0 Then
                    .ConnectionType = "GPIB"
                ElseIf Current.StartsWith("USB") AndAlso USBIdents.Count > 0 Then
                    .ConnectionType = "USB"
                ElseIf .ComboBox2.Items.Count > 0 Then
                    .ConnectionType = "TCPIP"
                ElseIf .ComboBox1.Items.Count > 0 Then
                    .ConnectionType = "GPIB"
                ElseIf .ComboBox3.Items.Count > 0 Then
                    .ConnectionType = "USB"
                End If
                .StartPosition = FormStartPosition.Manual
                .Location = CenterWindow(Me, Finder)
                If .ShowDialog(Me) = DialogResult.OK AndAlso .CMWRemote Then
                    Select Case .ConnectionType
                        Case "GPIB"
                            Resource = .SelectedGPIBAddress
                        Case "TCPIP"
                            Resource = .SelectedTCPIPAddress
                        Case "USB"
                            Resource = .SelectedUSBAddress
                    End Select
                End If
            End With
            Finder.Dispose()

            If Resource IsNot Nothing AndAlso Resource.Trim() <> "" Then
                Resource = Resource.Trim()
                ' A typed host name or address becomes a VXI-11 resource.
                If Not Resource.Contains("::") Then Resource = "TCPIP0::" & Resource & "::inst0::INSTR"
                TORNETRAResourceComboBox.Text = Resource
                TORNETRAResource = Resource
                EnableControls(True)
                NGMIDQuery()
                UpdateNGMVISAStatusLabel()
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString)
            MessageBox.Show("Error while searching for instruments:" & vbNewLine & ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Cursor = Cursors.Default
        EnableControls(True)
    End Sub

    ''' <summary>
    ''' The resources the VISA library reports for the expression (viFindRsrc / viFindNext).
    ''' </summary>
    Private Shared Function FindVISAResources(ByVal Expression As String) As List(Of String)
        Dim Resources As New List(Of String)
        Dim FindList As Integer = 0
        Dim Count As Integer = 0
        Dim Description As New StringBuilder(VI_FIND_BUFLEN)
        Dim Status As Integer

        Try
            If Not OpenDefaultRM() Then Return Resources
            Status = viFindRsrc(VISADefaultRM, Expression, FindList, Count, Description)
            If Status < VI_SUCCESS Then
                If Status <> VI_ERROR_RSRC_NFOUND Then ProgramLogging("viFindRsrc: status 0x" & Status.ToString("X8"))
                Return Resources
            End If
            If Count > 0 Then Resources.Add(Description.ToString)
            For Index As Integer = 2 To Count
                Description = New StringBuilder(VI_FIND_BUFLEN)
                If viFindNext(FindList, Description) < VI_SUCCESS Then Exit For
                Resources.Add(Description.ToString)
            Next
            viClose(FindList)
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
        Return Resources
    End Function

    ''' <summary>
    ''' *IDN? of a resource in a session of its own; empty when it does not answer.
    ''' </summary>
    Private Function IdentifyResource(ByVal Resource As String) As String
        Dim Probe As New InstrumentConnection("Instrument", Nothing)
        Dim Ident As String = ""
        Try
            If Not OpenDefaultRM() Then Return ""
            Probe.Status = viOpen(VISADefaultRM, Resource, 0, 1000, Probe.InstrumentHandle)
            If Probe.Status >= VI_SUCCESS Then
                Probe.IsOpen = True
                Probe.Resource = Resource
                SetSessionTimeout(Probe.InstrumentHandle, 1000)
                viSetAttribute(Probe.InstrumentHandle, VI_ATTR_TERMCHAR, 10)
                viSetAttribute(Probe.InstrumentHandle, VI_ATTR_TERMCHAR_EN, 1)
                Ident = VISAQuery(Probe, "*IDN?")
            Else
                ProgramLogging("Find: cannot open '" & Resource & "', status 0x" & Probe.Status.ToString("X8"))
            End If
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
        VISAClose(Probe)
        Return Ident
    End Function

#End Region

#Region "Helpers"

    ''' <summary>
    ''' True when the start time lies ahead; otherwise the user is told and False comes back.
    ''' </summary>
    Private Function CheckStartTime(ByVal StartTime As Date) As Boolean
        If StartTime > Date.Now Then Return True
        MessageBox.Show("The start time " & StartTime.ToString & " has already passed." & vbNewLine & "Choose a start time in the future!", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Return False
    End Function

    ''' <summary>
    ''' Auto-range settings used until settings.sup or the instrument gives others.
    ''' </summary>
    Private Sub DefaultAutorangeSettings()
        With AutorangeSettings
            .UpshiftApproach = NGUUpshiftApproach.Top
            .UpshiftThreshold = 0.0001
            .DownshiftThreshold = 0.01
            .SmallestRange = NGUSmallestRange.uA10
            .DeadTime = 0.0
            .InterpolationType = "PAR"
        End With
    End Sub

    ''' <summary>
    ''' Waits DelayTime ms while the window keeps responding.
    ''' </summary>
    Private Sub Delay(ByVal DelayTime As Long)
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            If Watch.ElapsedMilliseconds < DelayTime Then Thread.Sleep(CInt(Math.Min(10, DelayTime - Watch.ElapsedMilliseconds)))
        Loop Until Watch.ElapsedMilliseconds >= DelayTime
    End Sub

    Private Sub ErrorMessage(ByVal Message As String, ByVal Consequence As String)
        ProgramLogging(Message & " " & Consequence)
        MessageBox.Show(Message & vbNewLine & Consequence, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' The location that centres Child over Parent.
    ''' </summary>
    Public Shared Function CenterWindow(ByVal Parent As Control, ByVal Child As Control) As Point
        Return New Point(Parent.Left + (Parent.Width - Child.Width) \ 2, Parent.Top + (Parent.Height - Child.Height) \ 2)
    End Function

    ''' <summary>
    ''' Five significant digits and an SI prefix, followed by a space for the unit:
    ''' 0.0123 gives "12.300 m", 1234.5 gives "1.2345 k", 0 gives "0.0000 ".
    ''' </summary>
    Public Shared Function SIString(ByVal Value As Double) As String
        Dim Prefixes() As String = {"a", "f", "p", "n", "µ", "m", "", "k", "M", "G", "T"}
        Dim Formats() As String = {"0.0000", "00.000", "000.00"}
        Dim Exponent As Integer = 0
        Dim Mantissa As Double
        Dim Digits As Integer

        Try
            If Double.IsNaN(Value) OrElse Double.IsInfinity(Value) Then Return Value.ToString(CultureInfo.InvariantCulture) & " "
            If Value <> 0 Then Exponent = CInt(Math.Floor(Math.Log10(Math.Abs(Value)) / 3))
            Exponent = Math.Max(-6, Math.Min(4, Exponent))
            Mantissa = Value / 10 ^ (3 * Exponent)
            Digits = If(Mantissa = 0, 1, Math.Max(1, Math.Min(3, CInt(Math.Floor(Math.Log10(Math.Abs(Mantissa)))) + 1)))
            ' Rounding may carry 999.995 over to the next prefix.
            If Math.Abs(Math.Round(Mantissa, 5 - Digits)) >= 1000 AndAlso Exponent < 4 Then
                Exponent += 1
                Mantissa = Value / 10 ^ (3 * Exponent)
                Digits = 1
            End If
            Return Mantissa.ToString(Formats(Digits - 1), CultureInfo.InvariantCulture) & " " & Prefixes(Exponent + 6)
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
        Return "#####"
    End Function

#End Region

End Class
