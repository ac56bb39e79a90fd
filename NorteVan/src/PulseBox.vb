''' <summary>
''' Shows one set of pulse measurements in a window whose title is exposed as Title. Assigning Pulse
''' stores the results and fills eight text boxes with the voltage and current levels. Each level is
''' formatted by Engineeringstring as a mantissa plus an SI prefix.
''' </summary>
Public Class PulseBox
    Private _VoltageFormatString As String = "0.000e+0"
    Private _CurrentFormatString As String = "0.000e+0"
    Private _Pulse As PulseResults

    Private Function Engineeringstring(ByVal Value As Double) As String
        ' This placeholder is returned if any step throws, for example when a value lies outside
        ' the atto-to-tera prefix range.
        Dim Engineering_String As String = "#####"
        Dim Exponent As Integer
        Dim PowOfThree As Integer
        Dim MultipliersOfThree As String() = {"a", "f", "p", "n", "µ", "m", "", "k", "M", "G", "T"}
        Dim Dividend As Double
        Dim DecimalPlaces As String() = {"0.0000", "00.000", "000.00"}
        Dim Idx As Integer = 0
        Try
            If Value < 0.0 Then
                ' Subtracting just under 0.5 before CInt rounds gives the floor of Log10, e.g.
                ' 4700 gives 3.672 − 0.5 = 3.172, which rounds to 3.
                Exponent = CInt(Math.Log10(-Value) - 0.4999999999999)
            ElseIf Value > 0.0 Then
                Exponent = CInt(Math.Log10(Value) - 0.4999999999999)
            Else
                Exponent = 0
            End If

            'Calculate the power of three
            PowOfThree = CInt((Exponent - 1) / 3)
            ' The power of three is chosen so the mantissa lands in 1 to 999, e.g. Exponent 3
            ' gives CInt(2/3) = 1, so the mantissa is 4.7; Exponent −2 gives −1, so 0.05 becomes
            ' 50.
            Dividend = Value / (10 ^ (3 * PowOfThree))

            'Get the index to the decimal places
            If Dividend < 0.0 Then
                Idx = CInt(Math.Log10(-Dividend) - 0.4999999999999)
            ElseIf Dividend > 0.0 Then
                Idx = CInt(Math.Log10(Dividend) - 0.4999999999999)
            Else
                Idx = 0
            End If

            ' Idx picks a format with five significant digits, and the offset of 6 maps a power of
            ' 0 to no prefix, so 4700 gives "4.7000 k".
            Engineering_String = Dividend.ToString(DecimalPlaces(Idx)) & " " & MultipliersOfThree(6 + PowOfThree)
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try
        Return Engineering_String
    End Function

    Public Property Title() As String
        Get
            Title = Me.Text
        End Get
        Set(ByVal ThisTitle As String)
            Me.Text = ThisTitle
        End Set
    End Property

    Public Property Pulse() As PulseResults
        Get
            Pulse = _Pulse
        End Get
        Set(ByVal PulseData As PulseResults)
            ' The result is kept for the getter before the eight boxes are refreshed.
            _Pulse = PulseData
            With PulseData
                MaximumVoltageTextBox.Text = Engineeringstring(.VMax) & "V"
                HighVoltageTextBox.Text = Engineeringstring(.VHigh) & "V"
                LowVoltageTextBox.Text = Engineeringstring(.VLow) & "V"
                MinimumVoltageTextBox.Text = Engineeringstring(.VMin) & "V"
                MaximumCurrentTextBox.Text = Engineeringstring(.IMax) & "A"
                HighCurrentTextBox.Text = Engineeringstring(.IHigh) & "A"
                LowCurrentTextBox.Text = Engineeringstring(.ILow) & "A"
                MinimumCurrentTextBox.Text = Engineeringstring(.IMin) & "A"
            End With

        End Set
    End Property
End Class
