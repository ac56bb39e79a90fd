''' <summary>
''' Displays readings for two measurement cursors, left and right, each with a time, two power
''' values and their difference, plus energy and minimum, average and maximum power figures. Every
''' Double property uses its text box as its only storage: the setter formats the value through
''' Engineeringstring and adds a unit, and the getter parses the text back through Val, so a round
''' trip returns the displayed value rounded to five significant digits. The X and O properties
''' choose the left or right text box by XCursorIsLeft, whose setter also relabels both sides. That
''' flag is the only state the cursor accessors share.
''' </summary>
Public Class PowerBox
    ''' <summary>
    ''' Builds a mantissa from 1 up to below 1000 with five significant digits, a space and an SI
    ''' prefix from atto to tera. For example, 1234 gives "1.2340 k" and 0.5 gives "500.00 m".
    ''' </summary>
    Private Function Engineeringstring(ByVal Value As Double) As String
        Dim Value1 As Integer
        Dim tempString() As String
        Dim Exponent As Integer
        Dim RemainderExponent As Double
        Dim EngineSuffixes() As String
        Dim DigitCount As Integer

        ' This is returned whenever the Try block throws. That happens when Exponent + 6 falls
        ' outside EngineSuffixes, which means values below about 1e-18 or at 1e15 and above, or
        ' when NaN or infinity fails the conversion to Integer.
        Engineeringstring = "#####"

        ' setup multiplier prefixes
        EngineSuffixes = {"a", "f", "p", "n", "µ", "m", "", "k", "M", "G", "T"}
        ' Indexed by DigitCount, the number of digits before the point minus one, so each pattern
        ' prints five digits in total.
        tempString = {"0.0000", "00.000", "000.00"}
        DigitCount = 0

        ' now start
        Try

            ' find the exponent
            If Value < 0 Then
                ' Assigning a Double to an Integer rounds to nearest, with ties going to even.
                ' Subtracting just under 0.5 therefore acts as floor(log10). For 1000, log10 gives
                ' 3 and the result is 2.5000000000001, which rounds to 3. Subtracting exactly 0.5
                ' would give 2.5, which rounds to 2.
                Value1 = Math.Log10(-Value) - 0.4999999999999
            Else
                If Value > 0 Then
                    Value1 = Math.Log10(Value) - 0.4999999999999
                Else
                    ' Zero has no logarithm, so it is treated as decade 0 and formats as "0.0000 "
                    ' with no prefix.
                    Value1 = 0
                End If
            End If
            ' divide it out to get the power
            Exponent = (Value1 - 1) / 3
            ' find the remainder
            RemainderExponent = Value / (10 ^ (3 * Exponent))
            ' Exponent is (Value1 - 1) / 3 rounded to an Integer, which groups decades 0 to 2 as
            ' 0, 3 to 5 as 1, and -3 to -1 as -1. For 12345, Value1 is 4, Exponent is 1 and the
            ' remainder is 12.345.
            If RemainderExponent < 0 Then
                ' The same floor trick applied to the mantissa gives 0, 1 or 2. For 12.345 it
                ' gives 1, which selects "00.000" and yields "12.345 k". A negative mantissa uses
                ' its magnitude, and the sign is printed by ToString.
                DigitCount = Math.Log10(-RemainderExponent) - 0.4999999999999
            Else
                If RemainderExponent > 0 Then
                    DigitCount = Math.Log10(RemainderExponent) - 0.4999999999999
                Else
                    DigitCount = 0
                End If
            End If
            ' now create the string
            Engineeringstring = RemainderExponent.ToString(tempString(DigitCount)) & " " & EngineSuffixes(Exponent + 6)

        Catch ex As Exception
            ' After logging, the function still returns the "#####" placeholder rather than
            ' rethrowing.
            Form1.ProgramLogging(ex.ToString)
        End Try

    End Function

    ''' <summary>
    ''' Reads back text written by Engineeringstring, which has the same form as ValueBox's.
    ''' </summary>
    Private Shared Function Val(ByVal Text As String) As Double
        ' Because this member is named Val, unqualified Val calls inside this class bind here
        ' rather than to the Visual Basic runtime Val, so every getter parses through
        ' ValueBox.Val.
        Return ValueBox.Val(Text)
    End Function

    Public Property Title As String
        Get
            ' Visual Basic is case-insensitive, so title here is the property's own implicit
            ' return variable.
            title = Me.Text
        End Get
        Set(value As String)
            Me.Text = value
        End Set
    End Property

    Public Property TimeUnit As String
        Get
            ' Only the left label is read back. After XCursorIsLeft is set, this returns that
            ' setter's caption instead, because the setter overwrites both time labels.
            TimeUnit = LeftTimeLabel.Text
        End Get
        Set(value As String)
            ' Both sides get the same text. Setting XCursorIsLeft afterwards replaces it, so the
            ' order of these two calls decides which caption stays.
            LeftTimeLabel.Text = value
            RightTimeLabel.Text = value
        End Set
    End Property

    Public Property XCursorIsLeft() As Boolean
        Get
            Return _XCursorIsLeft
        End Get
        Set(ByVal value As Boolean)
            _XCursorIsLeft = value
            ' Only the captions swap here; the text boxes keep their contents, so X getters called
            ' after a change read whatever was written to the other side.
            If XCursorIsLeft Then
                LeftTimeLabel.Text = "X - t"
                LeftVoltageLabel.Text = "X-P1"
                LeftCurrentLabel.Text = "X-P2"
                LeftPowerLabel.Text = "X-ΔP"

                RightTimeLabel.Text = "O - t"
                RightVoltageLabel.Text = "O-P1"
                RightCurrentLabel.Text = "O-P2"
                RightPowerLabel.Text = "O-ΔP"
            Else
                LeftTimeLabel.Text = "O - t"
                LeftVoltageLabel.Text = "O-P1"
                LeftCurrentLabel.Text = "O-P2"
                LeftPowerLabel.Text = "O-ΔP"

                RightTimeLabel.Text = "X - t"
                RightVoltageLabel.Text = "X-P1"
                RightCurrentLabel.Text = "X-P2"
                RightPowerLabel.Text = "X-ΔP"
            End If
        End Set
    End Property

#Region "Left Cursor Properties"
    ''' <summary>
    ''' The Left properties always address the left boxes, whatever cursor they currently hold.
    ''' </summary>
    Public Property LeftTime() As Double
        Get
            Return Val(LeftTimeTextBox.Text)
        End Get
        Set(ByVal value As Double)
            ' A value outside the formatter's range shows as "#####s".
            LeftTimeTextBox.Text = Engineeringstring(value) & "s"
        End Set
    End Property

    ''' <summary>
    ''' X maps to the left boxes while XCursorIsLeft is True and to the right ones otherwise. O
    ''' properties use the opposite mapping, so X and O never address the same box.
    ''' </summary>
    Public Property XTime() As Double
        Get
            If XCursorIsLeft Then
                Return Val(LeftTimeTextBox.Text)
            Else
                Return Val(RightTimeTextBox.Text)
            End If
        End Get
        Set(ByVal value As Double)
            If XCursorIsLeft Then
                LeftTimeTextBox.Text = Engineeringstring(value) & "s"
            Else

                RightTimeTextBox.Text = Engineeringstring(value) & "s"
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mirrors XTime, so setting XTime and then OTime fills both time boxes regardless of the flag.
    ''' </summary>
    Public Property OTime() As Double
        Get
            If XCursorIsLeft Then
                Return Val(RightTimeTextBox.Text)
            Else
                Return Val(LeftTimeTextBox.Text)
            End If
        End Get
        Set(ByVal value As Double)
            If XCursorIsLeft Then
                RightTimeTextBox.Text = Engineeringstring(value) & "s"
            Else
                LeftTimeTextBox.Text = Engineeringstring(value) & "s"
            End If
        End Set
    End Property

    ''' <summary>
    ''' Power values carry the unit "W" after the prefix, for example 0.0025 becomes "2.5000 mW".
    ''' </summary>
    Public Property LeftPower1() As Double
        Get
            Return Val(LeftPower1TextBox.Text)
        End Get
        Set(ByVal value As Double)
            LeftPower1TextBox.Text = Engineeringstring(value) & "W"
        End Set
    End Property

    Public Property XPower1() As Double
        Get
            If XCursorIsLeft Then
                Return Val(LeftPower1TextBox.Text)
            Else
                Return Val(RightPower1TextBox.Text)
            End If
        End Get
        Set(ByVal value As Double)
            If XCursorIsLeft Then
                LeftPower1TextBox.Text = Engineeringstring(value) & "W"
            Else
                RightPower1TextBox.Text = Engineeringstring(value) & "W"
            End If
        End Set
    End Property

    Public Property OPower1() As Double
        Get
            If XCursorIsLeft Then
                Return Val(RightPower1TextBox.Text)
            Else
                Return Val(LeftPower1TextBox.Text)
            End If
        End Get
        Set(ByVal value As Double)
            If XCursorIsLeft Then
                RightPower1TextBox.Text = Engineeringstring(value) & "W"
            Else
                LeftPower1TextBox.Text = Engineeringstring(value) & "W"
            End If
        End Set
    End Property

    Public Property LeftPower2() As Double
        Get
            Return Val(LeftPower2TextBox.Text)
        End Get
        Set(ByVal value As Double)
            LeftPower2TextBox.Text = Engineeringstring(value) & "W"
        End Set
    End Property

    Public Property XPower2() As Double
        Get
            If XCursorIsLeft Then
                Return Val(LeftPower2TextBox.Text)
            Else
                Return Val(RightPower2TextBox.Text)
            End If
        End Get
        Set(ByVal value As Double)
            If XCursorIsLeft Then
                LeftPower2TextBox.Text = Engineeringstring(value) & "W"
            Else
                RightPower2TextBox.Text = Engineeringstring(value) & "W"
            End If
        End Set
    End Property

    Public Property OPower2() As Double
        Get
            If XCursorIsLeft Then
                Return Val(RightPower2TextBox.Text)
            Else
                Return Val(LeftPower2TextBox.Text)
            End If
        End Get
        Set(ByVal value As Double)
            If XCursorIsLeft Then
                RightPower2TextBox.Text = Engineeringstring(value) & "W"
            Else
                LeftPower2TextBox.Text = Engineeringstring(value) & "W"
            End If
        End Set
    End Property

    ''' <summary>
    ''' Holds a power difference. The value is stored as given, and nothing in this class computes
    ''' it from Power1 and Power2.
    ''' </summary>
    Public Property LeftDeltaPower() As Double
        Get
            Return Val(LeftDeltaPowerTextBox.Text)
        End Get
        Set(ByVal value As Double)
            LeftDeltaPowerTextBox.Text = Engineeringstring(value) & "W"
        End Set
    End Property

    Public Property XDeltaPower() As Double
        Get
            If XCursorIsLeft Then
                Return Val(LeftDeltaPowerTextBox.Text)
            Else
                Return Val(RightDeltaPowerTextBox.Text)
            End If
        End Get
        Set(ByVal value As Double)
            If XCursorIsLeft Then
                LeftDeltaPowerTextBox.Text = Engineeringstring(value) & "W"
            Else
                RightDeltaPowerTextBox.Text = Engineeringstring(value) & "W"
            End If
        End Set
    End Property

    Public Property ODeltaPower() As Double
        Get
            If XCursorIsLeft Then
                Return Val(RightDeltaPowerTextBox.Text)
            Else
                Return Val(LeftDeltaPowerTextBox.Text)
            End If
        End Get
        Set(ByVal value As Double)
            If XCursorIsLeft Then
                RightDeltaPowerTextBox.Text = Engineeringstring(value) & "W"
            Else
                LeftDeltaPowerTextBox.Text = Engineeringstring(value) & "W"
            End If
        End Set
    End Property

    ''' <summary>
    ''' A single box with no left or right variant, so it does not depend on XCursorIsLeft.
    ''' </summary>
    Public Property DeltaDeltaPower() As Double
        Get
            Return Val(DeltaDeltaPowerTextBox.Text)
        End Get
        Set(ByVal value As Double)
            DeltaDeltaPowerTextBox.Text = Engineeringstring(value) & "W"
        End Set
    End Property
#End Region

#Region "Delta Power Box"
    ''' <summary>
    ''' Energy uses the unit "Ws", so a value of 1500 shows as "1.5000 kWs".
    ''' </summary>
    Public Property Energy1() As Double
        Get
            Return Val(Energy1TextBox.Text)
        End Get
        Set(ByVal value As Double)
            Energy1TextBox.Text = Engineeringstring(value) & "Ws"
        End Set
    End Property

    Public Property Energy2() As Double
        Get
            Return Val(Energy2TextBox.Text)
        End Get
        Set(ByVal value As Double)
            Energy2TextBox.Text = Engineeringstring(value) & "Ws"
        End Set
    End Property

    Public Property DeltaEnergy() As Double
        Get
            Return Val(DeltaEnergyTextBox.Text)
        End Get
        Set(ByVal value As Double)
            DeltaEnergyTextBox.Text = Engineeringstring(value) & "Ws"
        End Set
    End Property

    ''' <summary>
    ''' The minimum, average and maximum properties each own one fixed box. Their values are set
    ''' from outside, not derived here.
    ''' </summary>
    Public Property MinimumPower1() As Double
        Get
            Return Val(MinimumPower1TextBox.Text)
        End Get
        Set(ByVal value As Double)
            MinimumPower1TextBox.Text = Engineeringstring(value) & "W"
        End Set
    End Property

    Public Property MinimumPower2() As Double
        Get
            Return Val(MinimumPower2TextBox.Text)
        End Get
        Set(ByVal value As Double)
            MinimumPower2TextBox.Text = Engineeringstring(value) & "W"
        End Set
    End Property

    Public Property MinimumDeltaPower() As Double
        Get
            Return Val(MinimumDeltaPowerTextBox.Text)
        End Get
        Set(ByVal value As Double)
            MinimumDeltaPowerTextBox.Text = Engineeringstring(value) & "W"
        End Set
    End Property

    Public Property AveragePower1() As Double
        Get
            Return Val(AveragePower1TextBox.Text)
        End Get
        Set(ByVal value As Double)
            AveragePower1TextBox.Text = Engineeringstring(value) & "W"
        End Set
    End Property

    Public Property AveragePower2() As Double
        Get
            Return Val(AveragePower2TextBox.Text)
        End Get
        Set(ByVal value As Double)
            AveragePower2TextBox.Text = Engineeringstring(value) & "W"
        End Set
    End Property

    Public Property AverageDeltaPower() As Double
        Get
            Return Val(AverageDeltaPowerTextBox.Text)
        End Get
        Set(ByVal value As Double)
            AverageDeltaPowerTextBox.Text = Engineeringstring(value) & "W"
        End Set
    End Property

    Public Property MaximumPower1() As Double
        Get
            Return Val(MaximumPower1TextBox.Text)
        End Get
        Set(ByVal value As Double)
            MaximumPower1TextBox.Text = Engineeringstring(value) & "W"
        End Set
    End Property

    Public Property MaximumPower2() As Double
        Get
            Return Val(MaximumPower2TextBox.Text)
        End Get
        Set(ByVal value As Double)
            MaximumPower2TextBox.Text = Engineeringstring(value) & "W"
        End Set
    End Property

    Public Property MaximumDeltaPower() As Double
        Get
            Return Val(MaximumDeltaPowerTextBox.Text)
        End Get
        Set(ByVal value As Double)
            MaximumDeltaPowerTextBox.Text = Engineeringstring(value) & "W"
        End Set
    End Property
#End Region

    Private _TimeFormatString As String = "F6"
    Private _VoltageFormatString As String = "0.000e+0"
    Private _CurrentFormatString As String = "0.000e+0"
    Private _PowerFormatString As String = "0.000e+0"
    Private _EnergyFormatString As String = "0.000e+0"
    Private _ChargeFormatString As String = "0.000e+0"

    ''' <summary>
    ''' Starts True, but the label captions change only when the XCursorIsLeft setter runs.
    ''' </summary>
    Private _XCursorIsLeft As Boolean = True

End Class
