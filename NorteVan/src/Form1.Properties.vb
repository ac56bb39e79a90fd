' Reads the instrument's current autorange and logging settings over VISA into a caller-supplied
' structure, and exposes form settings as properties. The query method checks that the device is
' an NGU, opens the session only when it is not already open, and then issues a fixed sequence of
' queries. The properties in the serialization region are untyped and forward directly to backing
' fields.
Imports NorteVan.TableCollection
Partial Public Class Form1
#Region "Declares"
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills AllSettings in place. It returns True whenever no exception occurs, including when the
    ''' device is not an NGU or cannot be opened, in which case AllSettings is left untouched. It
    ''' returns False only after an exception has been logged.
    ''' </summary>
    Public Function GetNGUAutorangeSettings(ByRef AllSettings As NGUAutorangeSettings) As Boolean
        GetNGUAutorangeSettings = False
        Try
            Dim Dummy As String
            If NGx.IsNGU() Then
                ' OrElse skips OpenVISA when the session is already open; the resource name comes
                ' from the combo box text.
                If NGx.IsOpen OrElse OpenVISA(NGx, TORNETRAResourceComboBox.Text, 1000) Then
                    Dummy = VISAQuery(NGx, "SENS:CURR:RANG:AUTO:UP:APPR?")
                    ' Any reply not starting with TOP in any letter case, including an empty
                    ' reply, maps to Stepwise.
                    If Dummy.ToUpper.StartsWith("TOP") Then
                        AllSettings.UpshiftApproach = NGUUpshiftApproach.Top
                    Else
                        AllSettings.UpshiftApproach = NGUUpshiftApproach.Stepwise
                    End If
                    Dummy = VISAQuery(NGx, "SENS:CURR:RANG:AUTO:UP:THR?")
                    ' Val parses the leading number of the reply and gives 0 for non-numeric text.
                    AllSettings.UpshiftThreshold = Val(Dummy)
                    Dummy = VISAQuery(NGx, "SENS:CURR:RANG:AUTO:DOWN:THR?")
                    AllSettings.DownshiftThreshold = Val(Dummy)
                    Dummy = VISAQuery(NGx, "SENS:CURR:RANG:AUTO:DOWN:MIN?")
                    ' Buckets the minimum range reply: 0.001 is below 0.002, so it gives mA1, and
                    ' 0.05 gives mA100. A reply that Val reads as 0 gives uA10.
                    Select Case Val(Dummy)
                        Case Is < 0.0001
                            AllSettings.SmallestRange = NGUSmallestRange.uA10
                        Case Is < 0.002
                            AllSettings.SmallestRange = NGUSmallestRange.mA1
                        Case Is < 0.02
                            AllSettings.SmallestRange = NGUSmallestRange.mA10
                        Case Else
                            AllSettings.SmallestRange = NGUSmallestRange.mA100
                    End Select
                    Dummy = VISAQuery(NGx, "FLOG:DTIME?")
                    AllSettings.DeadTime = Val(Dummy)
                    Dummy = VISAQuery(NGx, "FLOG:INT?")
                    ' Stored as the raw reply text, without parsing.
                    AllSettings.InterpolationType = Dummy

                End If
            End If
            GetNGUAutorangeSettings = True
        Catch ex As Exception
            ProgramLogging(ex.ToString)
        End Try
    End Function
    Property DataCompression As CompressionMode = CompressionMode.PosPeak

    Public Property ScreenshotFolder As String

#Region "Serialization hooks"
    ''' <summary>
    ''' These properties are declared without a type, so they are Object; their setters store the
    ''' value with no conversion or validation.
    ''' </summary>
    Property DataDirectory
        Get
            Return DataFolder
        End Get
        Set(ByVal value)
            DataFolder = value
        End Set
    End Property
    Property ShowCurrentHistogram
        Get
            Return _ShowCurrentHistogram
        End Get
        Set(ByVal value)
            _ShowCurrentHistogram = value
        End Set
    End Property
    Property ShowVoltageHistogram
        Get
            Return _ShowVoltageHistogram
        End Get
        Set(ByVal value)
            _ShowVoltageHistogram = value
        End Set
    End Property

    Property ShowPowerHistogram
        Get
            Return _ShowPowerHistogram
        End Get
        Set(ByVal value)
            _ShowPowerHistogram = value
        End Set
    End Property
    Property ShowPDF
        Get
            Return _ShowPDF
        End Get
        Set(ByVal value)
            _ShowPDF = value
        End Set
    End Property

    Property ShowCDF
        Get
            Return _ShowCDF
        End Get
        Set(ByVal value)
            _ShowCDF = value
        End Set
    End Property
    Property ShowCCDF
        Get
            Return _ShowCCDF
        End Get
        Set(ByVal value)
            _ShowCCDF = value
        End Set
    End Property
    Public Property ModesTable As New TableCollection.OperationModesDataTable
#End Region

#End Region


End Class
