''' <summary>
''' Displays oscilloscope-style measurements: time, voltage, current and power at two cursors and
''' their deltas, plus energy, charge and the minimum, maximum, average, RMS and AC RMS statistics.
''' Each numeric setter passes its value through Engineeringstring to get a mantissa and an SI
''' prefix, adds a unit, and writes the result into a text box. Each getter parses that text back
''' with Val. The text boxes are therefore the only storage, and a read returns the rounded value
''' that is displayed. The X and O properties choose the left or right column through
''' _XCursorIsLeft, while ShowCursors and RMSVisible rearrange which controls are shown.
''' </summary>
Public Class ValueBox
    ''' <summary>
    ''' InitializeComponent creates the labels and text boxes that every property touches, so no
    ''' property may be set before this constructor has run.
    ''' </summary>
    Public Sub New()
        MyBase.New
        InitializeComponent
    End Sub

    Private _TimeFormatString As String = "F6"
    Private _VoltageFormatString As String = "0.000e+0"
    Private _CurrentFormatString As String = "0.000e+0"
    Private _PowerFormatString As String = "0.000e+0"
    Private _EnergyFormatString As String = "0.000e+0"
    Private _ChargeFormatString As String = "0.000e+0"


    ''' <summary>
    ''' Picks a power of 1000 so that the mantissa lies in 1 to under 1000, then formats it with
    ''' five significant digits. Assigning a Double to an Integer rounds to the nearest whole
    ''' number, so subtracting just under 0.5 from each Log10 turns that rounding into a floor.
    ''' </summary>
    Private Function Engineeringstring(ByVal Value As Double) As String
        ' This placeholder is returned when any step throws. Setters then append a unit, giving
        ' for example "#####V", which Val reads as 0 because the text has no space.
        Dim ESV As String = "#####"
        Try
            Dim Exponent As Integer
            Dim EngExponent As Integer
            ' The array is indexed by EngExponent + 6, so only exponents -6 to 4 (atto to tera)
            ' are valid. For example, 1e15 gives EngExponent 5 and index 11, which throws and
            ' falls through to the placeholder.
            Dim Unit() As String = {"a", "f", "p", "n", "µ", "m", "", "k", "M", "G", "T"}
            Dim aValue As Double
            ' Offset (0, 1 or 2) selects the pattern with that many extra integer digits, so
            ' 1.2340, 12.345 and 123.46 all show five significant digits.
            Dim BasisValuestring() As String = {"0.0000", "00.000", "000.00"}
            Dim Offset As Integer = 0
            If Value < 0 Then
                ' Negative values use their magnitude. An infinite value makes the Integer
                ' conversion overflow, and the resulting exception leaves the placeholder. For
                ' example, 1234 gives 3.0913 - 0.4999… = 2.59, which rounds to 3.
                Exponent = Math.Log10(-Value) - 0.4999999999999
            ElseIf Value > 0 Then
                Exponent = Math.Log10(Value) - 0.4999999999999
            Else
                ' Zero gets exponent 0, so it formats as "0.0000" with the empty prefix.
                Exponent = 0
            End If
            ' The division is floating point and the assignment rounds, so Exponent 0 to 2 maps to
            ' 0, 3 to 5 maps to 1, 6 maps to 2, and -1 to -3 maps to -1. For 1234 this gives (3 -
            ' 1) / 3 = 0.667, which rounds to 1.
            EngExponent = (Exponent - 1) / 3
            ' This scales by the chosen power of 1000. For example, 1234 becomes 1.234, 0.05
            ' becomes 50 (EngExponent -1), and 0.5 becomes 500, which displays as "500.00 m"
            ' rather than a value below 1.
            aValue = Value / (10 ^ (3 * EngExponent))
            If aValue < 0 Then
                ' Offset is the number of integer digits minus one. For 1.234 it is 0, so the
                ' result is "1.2340 k". For 123456, aValue is 123.456 and Offset is 2, so the
                ' result is "123.46 k".
                Offset = Math.Log10(-aValue) - 0.4999999999999
            ElseIf aValue > 0 Then
                Offset = Math.Log10(aValue) - 0.4999999999999
            Else
                Offset = 0
            End If
            ' ToString uses the current culture's decimal separator, which Val in the getters reads
            ' with the same culture.
            ESV = (aValue.ToString(BasisValuestring(Offset))) & " " & Unit(EngExponent + 6)
        Catch ex As Exception
            ' The exception text goes to Form1.ProgramLogging, and the method still returns
            ' normally with the placeholder, so callers never see the exception.
            Form1.ProgramLogging(ex.ToString)
        End Try
        Return ESV
    End Function

    ''' <summary>
    ''' Reads text written by Engineeringstring back as a number, applying the SI prefix. Text that
    ''' is not in that form, such as "#####", gives 0.
    ''' </summary>
    Friend Shared Function Val(ByVal Text As String) As Double
        ' The text must hold exactly one space. Text without a space, or with extra spaces,
        ' produces a part count other than two, and Val returns 0.
        Dim Parts() As String = Text.Split(" "c)
        Dim Mantissa As Double
        ' The mantissa is parsed with the current culture, which matches the culture
        ' Engineeringstring formatted it with. Only the first character of the unit part is used
        ' afterwards.
        If Parts.Length <> 2 OrElse Not Double.TryParse(Parts(0), Globalization.NumberStyles.Float, Globalization.CultureInfo.CurrentCulture, Mantissa) Then Return 0
        ' Positions in this string match the Unit array in Engineeringstring, with position 6 for
        ' no prefix. For example, 'k' is at 7 and gives ×1000, and 'm' is at 5 and gives ×0.001.
        Dim Prefix As Integer = If(Parts(1).Length > 0, "afpnµm kMGT".IndexOf(Parts(1)(0)), -1)
        ' Unit letters that are not prefixes, such as V, A, W or s, and an empty unit part all
        ' scale by 1.
        If Prefix < 0 Then Prefix = 6
        ' For example, "500.00 mV" gives 500 × 10^-3 = 0.5. Because the display rounds, writing
        ' 123456 and reading it back gives 123460.
        Return Mantissa * 10 ^ (3 * (Prefix - 6))
    End Function

    ''' <summary>
    ''' With the default True, X values are written to the left column and O values to the right.
    ''' </summary>
    Private _XCursorIsLeft As Boolean = True
    Private _ShowCursors As Boolean = True
    ''' <summary>
    ''' Holds the nine anchors saved when the cursor rows were hidden. Nothing means no layout has
    ''' been saved.
    ''' </summary>
    Private _ShowCursorsAnchors() As AnchorStyles
    ''' <summary>
    ''' Setting False hides the time row, pins the lower controls to the bottom and shrinks the form
    ''' to 242. Setting True sets the height to 350, shows the time row and restores the anchors.
    ''' </summary>
    Public Property ShowCursors() As Boolean
        Get
            Return _ShowCursors
        End Get
        Set(ByVal Value As Boolean)
            _ShowCursors = Value
            ' Growing the form while the controls are still anchored only to the bottom moves them
            ' down by the added height. The saved anchors are restored only after that move, so
            ' the order of these steps matters.
            If _ShowCursors Then
                Me.Size = New Size(Me.Width, 350)
                ' Setting True while the rows are already shown finds nothing saved and only
                ' reapplies the height of 350.
                If _ShowCursorsAnchors IsNot Nothing Then
                    MinimumGroupBox.Anchor = _ShowCursorsAnchors(0)
                    MaximumGroupBox.Anchor = _ShowCursorsAnchors(1)
                    AverageGroupBox.Anchor = _ShowCursorsAnchors(2)
                    RMSGroupBox.Anchor = _ShowCursorsAnchors(3)
                    AcRMSGroupBox.Anchor = _ShowCursorsAnchors(4)
                    ELabel.Anchor = _ShowCursorsAnchors(5)
                    QLabel.Anchor = _ShowCursorsAnchors(6)
                    EnergyTextBox.Anchor = _ShowCursorsAnchors(7)
                    ChargeTextBox.Anchor = _ShowCursorsAnchors(8)
                    ' Clearing the array lets the next hide capture whatever anchors are current
                    ' at that time.
                    _ShowCursorsAnchors = Nothing
                End If
                LeftTimeLabel.Visible = True
                LeftTimeTextBox.Visible = True
                DeltaTimeLabel.Visible = True
                DeltaTimeTextBox.Visible = True
                RightTimeLabel.Visible = True
                RightTimeTextBox.Visible = True
            Else
                ' Anchors are captured only once, so hiding twice does not save the bottom-only
                ' anchors over the originals. The index order 0 to 8 here must match the restore
                ' order above.
                If _ShowCursorsAnchors Is Nothing Then
                    _ShowCursorsAnchors = {MinimumGroupBox.Anchor, MaximumGroupBox.Anchor, AverageGroupBox.Anchor,
                        RMSGroupBox.Anchor, AcRMSGroupBox.Anchor, ELabel.Anchor, QLabel.Anchor,
                        EnergyTextBox.Anchor, ChargeTextBox.Anchor}
                End If
                ' These controls are anchored only to the bottom before the form shrinks, so they
                ' move up with the bottom edge by the lost height, which is 108 when coming from
                ' 350.
                MinimumGroupBox.Anchor = AnchorStyles.Bottom
                MaximumGroupBox.Anchor = AnchorStyles.Bottom
                AverageGroupBox.Anchor = AnchorStyles.Bottom
                RMSGroupBox.Anchor = AnchorStyles.Bottom
                AcRMSGroupBox.Anchor = AnchorStyles.Bottom
                ELabel.Anchor = AnchorStyles.Bottom
                QLabel.Anchor = AnchorStyles.Bottom
                EnergyTextBox.Anchor = AnchorStyles.Bottom
                ChargeTextBox.Anchor = AnchorStyles.Bottom
                Me.Size = New Size(Me.Width, 242)
                LeftTimeLabel.Visible = False
                LeftTimeTextBox.Visible = False
                DeltaTimeLabel.Visible = False
                DeltaTimeTextBox.Visible = False
                RightTimeLabel.Visible = False
                RightTimeTextBox.Visible = False
            End If
        End Set

    End Property

    ''' <summary>
    ''' Title is the window caption.
    ''' </summary>
    Public Property Title() As String
        Get
            Return Me.Text
        End Get
        Set(ByVal Value As String)
            Me.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Both time labels are written here, but the XCursorIsLeft setter also overwrites them, so
    ''' whichever is set last decides their text. The getter reads only the left label.
    ''' </summary>
    Public Property TimeUnit() As String
        Get
            Return LeftTimeLabel.Text
        End Get
        Set(ByVal Value As String)
            LeftTimeLabel.Text = Value
            RightTimeLabel.Text = Value
        End Set
    End Property

    Public Property XCursorIsLeft() As Boolean
        Get
            Return _XCursorIsLeft
        End Get
        Set(ByVal Value As Boolean)
            ' Only the labels are swapped. Values stay in their boxes, so flipping the flag after
            ' a write makes XTime return what was written as OTime.
            _XCursorIsLeft = Value
            If _XCursorIsLeft Then
                LeftTimeLabel.Text = "X - t"
                LeftVoltageLabel.Text = "X - U"
                LeftCurrentLabel.Text = "X - I"
                LeftPowerLabel.Text = "X - P"
                RightTimeLabel.Text = "O - t"
                RightVoltageLabel.Text = "O - U"
                RightCurrentLabel.Text = "O - I"
                RightPowerLabel.Text = "O - P"
            Else
                LeftTimeLabel.Text = "O - t"
                LeftVoltageLabel.Text = "O - U"
                LeftCurrentLabel.Text = "O - I"
                LeftPowerLabel.Text = "O - P"
                RightTimeLabel.Text = "X - t"
                RightVoltageLabel.Text = "X - U"
                RightCurrentLabel.Text = "X - I"
                RightPowerLabel.Text = "X - P"

            End If

        End Set
    End Property

    ''' <summary>
    ''' The Left and Right properties address their column directly and ignore _XCursorIsLeft.
    ''' </summary>
    Public Property LeftTime() As Double
        Get
            ' Val applies the prefix, so "1.2340 kV" reads back as 1234, and "#####" reads back
            ' as 0.
            LeftTime = Val(LeftTimeTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            LeftTimeTextBox.Text = Engineeringstring(Value) & "s"
        End Set
    End Property

    ''' <summary>
    ''' True routes X to the left box and False to the right box. OTime always takes the other box,
    ''' so X and O never share a box.
    ''' </summary>
    Public Property XTime() As Double
        Get
            If _XCursorIsLeft Then
                XTime = Val(LeftTimeTextBox.Text)
            Else
                XTime = Val(RightTimeTextBox.Text)
            End If
        End Get
        Set(ByVal Value As Double)
            If _XCursorIsLeft Then
                LeftTimeTextBox.Text = Engineeringstring(Value) & "s"
            Else
                RightTimeTextBox.Text = Engineeringstring(Value) & "s"
            End If
        End Set
    End Property
    ''' <summary>
    ''' This mirrors XTime, taking whichever column XTime does not.
    ''' </summary>
    Public Property OTime() As Double
        Get
            If _XCursorIsLeft Then
                OTime = Val(RightTimeTextBox.Text)
            Else
                OTime = Val(LeftTimeTextBox.Text)
            End If
        End Get
        Set(ByVal Value As Double)
            If _XCursorIsLeft Then
                RightTimeTextBox.Text = Engineeringstring(Value) & "s"
            Else
                LeftTimeTextBox.Text = Engineeringstring(Value) & "s"
            End If
        End Set
    End Property
    ''' <summary>
    ''' Voltage follows the same Left, X and O pattern as time, with the unit "V" in place of "s".
    ''' </summary>
    Public Property LeftVoltage() As Double
        Get
            LeftVoltage = Val(LeftVoltageTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            LeftVoltageTextBox.Text = Engineeringstring(Value) & "V"
        End Set
    End Property
    Public Property XVoltage() As Double
        Get
            If _XCursorIsLeft Then
                XVoltage = Val(LeftVoltageTextBox.Text)
            Else
                XVoltage = Val(RightVoltageTextBox.Text)
            End If
        End Get
        Set(ByVal Value As Double)
            If _XCursorIsLeft Then
                LeftVoltageTextBox.Text = Engineeringstring(Value) & "V"
            Else
                RightVoltageTextBox.Text = Engineeringstring(Value) & "V"
            End If
        End Set
    End Property

    Public Property OVoltage() As Double
        Get
            If _XCursorIsLeft Then
                OVoltage = Val(RightVoltageTextBox.Text)
            Else
                OVoltage = Val(LeftVoltageTextBox.Text)
            End If
        End Get
        Set(ByVal Value As Double)
            If _XCursorIsLeft Then
                RightVoltageTextBox.Text = Engineeringstring(Value) & "V"
            Else
                LeftVoltageTextBox.Text = Engineeringstring(Value) & "V"
            End If
        End Set
    End Property

    Public Property LeftCurrent() As Double
        Get
            LeftCurrent = Val(LeftCurrentTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            LeftCurrentTextBox.Text = Engineeringstring(Value) & "A"
        End Set
    End Property
    ''' <summary>
    ''' Current follows the same routing pattern, with the unit "A".
    ''' </summary>
    Public Property XCurrent() As Double
        Get
            If _XCursorIsLeft Then
                XCurrent = Val(LeftCurrentTextBox.Text)
            Else
                XCurrent = Val(RightCurrentTextBox.Text)
            End If
        End Get
        Set(ByVal Value As Double)
            If _XCursorIsLeft Then
                LeftCurrentTextBox.Text = Engineeringstring(Value) & "A"
            Else
                RightCurrentTextBox.Text = Engineeringstring(Value) & "A"
            End If
        End Set
    End Property
    Public Property OCurrent() As Double
        Get
            If _XCursorIsLeft Then
                OCurrent = Val(RightCurrentTextBox.Text)
            Else
                OCurrent = Val(LeftCurrentTextBox.Text)
            End If
        End Get
        Set(ByVal Value As Double)
            If _XCursorIsLeft Then
                RightCurrentTextBox.Text = Engineeringstring(Value) & "A"
            Else
                LeftCurrentTextBox.Text = Engineeringstring(Value) & "A"
            End If
        End Set
    End Property

    Public Property LeftPower() As Double
        Get
            LeftPower = Val(LeftPowerTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            LeftPowerTextBox.Text = Engineeringstring(Value) & "W"
        End Set
    End Property
    ''' <summary>
    ''' Power follows the same routing pattern, with the unit "W".
    ''' </summary>
    Public Property XPower() As Double
        Get
            If _XCursorIsLeft Then
                XPower = Val(LeftPowerTextBox.Text)
            Else
                XPower = Val(RightPowerTextBox.Text)
            End If
        End Get
        Set(ByVal Value As Double)
            If _XCursorIsLeft Then
                LeftPowerTextBox.Text = Engineeringstring(Value) & "W"
            Else
                RightPowerTextBox.Text = Engineeringstring(Value) & "W"
            End If
        End Set
    End Property
    Public Property OPower() As Double
        Get
            If _XCursorIsLeft Then
                OPower = Val(RightPowerTextBox.Text)
            Else
                OPower = Val(LeftPowerTextBox.Text)
            End If
        End Get
        Set(ByVal Value As Double)
            If _XCursorIsLeft Then
                RightPowerTextBox.Text = Engineeringstring(Value) & "W"
            Else
                LeftPowerTextBox.Text = Engineeringstring(Value) & "W"
            End If
        End Set
    End Property


    ''' <summary>
    ''' The delta boxes are not routed by _XCursorIsLeft. The caller writes the difference it
    ''' computed, and it is stored as shown.
    ''' </summary>
    Public Property DeltaTime() As Double
        Get
            DeltaTime = Val(DeltaTimeTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            DeltaTimeTextBox.Text = Engineeringstring(Value) & "s"
        End Set
    End Property
    Public Property DeltaVoltage() As Double
        Get
            DeltaVoltage = Val(DeltaVoltageTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            DeltaVoltageTextBox.Text = Engineeringstring(Value) & "V"
        End Set
    End Property
    Public Property DeltaCurrent() As Double
        Get
            DeltaCurrent = Val(DeltaCurrentTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            DeltaCurrentTextBox.Text = Engineeringstring(Value) & "A"
        End Set
    End Property
    Public Property DeltaPower() As Double
        Get
            DeltaPower = Val(DeltaPowerTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            DeltaPowerTextBox.Text = Engineeringstring(Value) & "W"
        End Set
    End Property


    ''' <summary>
    ''' The Right properties always address the right column, whatever cursor letter its labels
    ''' show.
    ''' </summary>
    Public Property RightTime() As Double
        Get
            RightTime = Val(RightTimeTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            RightTimeTextBox.Text = Engineeringstring(Value) & "s"
        End Set
    End Property
    Public Property RightVoltage() As Double
        Get
            RightVoltage = Val(RightVoltageTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            RightVoltageTextBox.Text = Engineeringstring(Value) & "V"
        End Set
    End Property
    Public Property RightCurrent() As Double
        Get
            RightCurrent = Val(RightCurrentTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            RightCurrentTextBox.Text = Engineeringstring(Value) & "A"
        End Set
    End Property
    Public Property RightPower() As Double
        Get
            RightPower = Val(RightPowerTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            RightPowerTextBox.Text = Engineeringstring(Value) & "W"
        End Set
    End Property

    ''' <summary>
    ''' The value goes into both energy boxes, because RMSVisible shows only one of the two. The
    ''' getter reads only the first box. The unit "Ws" starts with W, which is not a prefix, so Val
    ''' scales by 1.
    ''' </summary>
    Public Property Energy() As Double
        Get
            Energy = Val(EnergyTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            EnergyTextBox.Text = Engineeringstring(Value) & "Ws"
            EnergyTextBox2.Text = Engineeringstring(Value) & "Ws"
        End Set
    End Property
    ''' <summary>
    ''' Charge is written into both boxes for the same reason. The unit "As" starts with A, which is
    ''' not a prefix, so Val scales by 1.
    ''' </summary>
    Public Property Charge() As Double
        Get
            Charge = Val(ChargeTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            ChargeTextBox.Text = Engineeringstring(Value) & "As"
            ChargeTextBox2.Text = Engineeringstring(Value) & "As"
        End Set
    End Property

    ''' <summary>
    ''' The Minimum, Average and Maximum properties below each hold one displayed statistic per
    ''' quantity, with no check between them.
    ''' </summary>
    Public Property MinimumCurrent() As Double
        Get
            MinimumCurrent = Val(MinimumCurrentTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            MinimumCurrentTextBox.Text = Engineeringstring(Value) & "A"
        End Set
    End Property
    Public Property MinimumVoltage() As Double
        Get
            MinimumVoltage = Val(MinimumVoltageTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            MinimumVoltageTextBox.Text = Engineeringstring(Value) & "V"
        End Set
    End Property
    Public Property MinimumPower() As Double
        Get
            MinimumPower = Val(MinimumPowerTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            MinimumPowerTextBox.Text = Engineeringstring(Value) & "W"
        End Set
    End Property


    Public Property AverageCurrent() As Double
        Get
            AverageCurrent = Val(AverageCurrentTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            AverageCurrentTextBox.Text = Engineeringstring(Value) & "A"
        End Set
    End Property
    Public Property AverageVoltage() As Double
        Get
            AverageVoltage = Val(AverageVoltageTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            AverageVoltageTextBox.Text = Engineeringstring(Value) & "V"
        End Set
    End Property
    Public Property AveragePower() As Double
        Get
            AveragePower = Val(AveragePowerTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            AveragePowerTextBox.Text = Engineeringstring(Value) & "W"
        End Set
    End Property


    Public Property MaximumCurrent() As Double
        Get
            MaximumCurrent = Val(MaximumCurrentTextBox.Text)
        End Get
        Set(ByVal Value As Double)

            MaximumCurrentTextBox.Text = Engineeringstring(Value) & "A"
        End Set
    End Property
    Public Property MaximumVoltage() As Double
        Get
            MaximumVoltage = Val(MaximumVoltageTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            MaximumVoltageTextBox.Text = Engineeringstring(Value) & "V"
        End Set
    End Property
    Public Property MaximumPower() As Double
        Get
            MaximumPower = Val(MaximumPowerTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            MaximumPowerTextBox.Text = Engineeringstring(Value) & "W"
        End Set
    End Property


    ''' <summary>
    ''' RMS values share the same round-trip precision limit as every other property: five
    ''' significant digits.
    ''' </summary>
    Public Property RMSCurrent() As Double
        Get
            RMSCurrent = Val(RMSCurrentTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            RMSCurrentTextBox.Text = Engineeringstring(Value) & "A"
        End Set
    End Property
    Public Property RMSVoltage() As Double
        Get
            RMSVoltage = Val(RMSVoltageTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            RMSVoltageTextBox.Text = Engineeringstring(Value) & "V"
        End Set
    End Property

    Public Property AcRMSCurrent() As Double
        Get
            AcRMSCurrent = Val(AcRMSCurrentTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            AcRMSCurrentTextBox.Text = Engineeringstring(Value) & "A"
        End Set
    End Property
    Public Property AcRMSVoltage() As Double
        Get
            AcRMSVoltage = Val(AcRMSVoltageTextBox.Text)
        End Get
        Set(ByVal Value As Double)
            AcRMSVoltageTextBox.Text = Engineeringstring(Value) & "V"
        End Set
    End Property
    ''' <summary>
    ''' True shows the RMS group and the first energy and charge pair and hides the second pair.
    ''' False does the reverse, so exactly one pair is visible.
    ''' </summary>
    Public Property RMSVisible() As Boolean
        Get
            ' Control.Visible reads False while the form itself is not shown, even after it has
            ' been set to True.
            RMSVisible = RMSGroupBox.Visible
        End Get
        Set(ByVal Value As Boolean)
            RMSGroupBox.Visible = Value
            QLabel.Visible = Value
            ChargeTextBox.Visible = Value
            ELabel.Visible = Value
            EnergyTextBox.Visible = Value
            QLabel2.Visible = Not Value
            ChargeTextBox2.Visible = Not Value
            ELabel2.Visible = Not Value
            EnergyTextBox2.Visible = Not Value
        End Set
    End Property

    ''' <summary>
    ''' Only the AC RMS group is toggled here. The energy and charge boxes are left unchanged.
    ''' </summary>
    Public Property AcRMSVisible() As Boolean
        Get
            AcRMSVisible = AcRMSGroupBox.Visible
        End Get
        Set(ByVal Value As Boolean)
            AcRMSGroupBox.Visible = Value

        End Set
    End Property


End Class
