''' <summary>
''' Dialog for one number, e.g. a cursor position. The value is shown with DecimalPlaces decimals
''' in the current culture; Ok closes the dialog only when the text is a number.
''' </summary>
Public Class ValueEntry

    Private _DecimalPlaces As Integer = 3
    Private _Value As Double = 0

    Public Property DecimalPlaces() As Integer
        Get
            Return _DecimalPlaces
        End Get
        Set(ByVal Value As Integer)
            ' Negative counts are taken as 0; the shown value is reformatted.
            If Value < 0 Then Value = 0
            _DecimalPlaces = Value
            ValueTextBox.Text = _Value.ToString("F" & _DecimalPlaces.ToString)
        End Set
    End Property

    ''' <summary>
    ''' Names the value, in the window title and above the entry field.
    ''' </summary>
    Public Property Caption() As String
        Get
            Return CaptionLabel.Text
        End Get
        Set(ByVal Value As String)
            CaptionLabel.Text = Value
            Me.Text = Value
        End Set
    End Property

    Public Property Unit() As String
        Get
            Return UnitLabel.Text
        End Get
        Set(ByVal Value As String)
            UnitLabel.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' The value last set, or the one entered when the dialog was closed with Ok.
    ''' </summary>
    Public Property Value() As Double
        Get
            Return _Value
        End Get
        Set(ByVal Value As Double)
            _Value = Value
            ValueTextBox.Text = _Value.ToString("F" & _DecimalPlaces.ToString)
        End Set
    End Property

    ''' <summary>
    ''' Reads the entry field into Value. False (and Value unchanged) when the text is empty or no
    ''' number in the current culture.
    ''' </summary>
    Public Function TakeEntry() As Boolean
        Dim Entry As Double
        If Double.TryParse(ValueTextBox.Text.Trim, Globalization.NumberStyles.Float, Globalization.CultureInfo.CurrentCulture, Entry) Then
            _Value = Entry
            Return True
        End If
        Return False
    End Function

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        If TakeEntry() Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            ' The dialog stays open so the entry can be corrected.
            MessageBox.Show("This is not a valid number." & Chr(13) & Chr(10) & "Please enter a valid floating point number!", Me.Text)
            ValueTextBox.Focus()
        End If
    End Sub

    Private Sub ValueEntry_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ValueTextBox.SelectAll()
        ValueTextBox.Focus()
    End Sub

End Class
