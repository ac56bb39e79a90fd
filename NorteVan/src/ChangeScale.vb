''' <summary>
''' A settings dialog for editing the display ranges of a chart: a time range, a primary pair of
''' limits that holds either current or power, and a secondary voltage pair. The caller sets the
''' range properties before showing the form. Each setter fills its spin boxes, reveals the matching
''' controls and, once both a primary and a secondary pair are shown, locks the form to 240 by 240.
''' Load clears the rescan flag, so only time-range edits made while the dialog is open set it.
''' After closing, the caller reads DialogResult, the edited values and Rescan.
''' </summary>
Public Class ChangeScale

    ''' <summary>
    ''' These three flags record which value groups a setter has revealed; they are never cleared,
    ''' and the resize checks rely on them.
    ''' </summary>
    Private _ShowCurrent As Boolean = False
    Private _ShowVoltage As Boolean = False
    Private _ShowPower As Boolean = False
    ''' <summary>
    ''' Set to True by edits to the time range; the caller reads it through Rescan.
    ''' </summary>
    Private _Rescan As Boolean = False


    ''' <summary>
    ''' Values pass between Double and the Decimal Value of the spin box, and a value outside the
    ''' control's Minimum and Maximum raises ArgumentOutOfRangeException.
    ''' </summary>
    Public Property Xmin() As Double
        Get
            Return TMinNumericUpDown.Value
        End Get
        Set(ByVal Value As Double)
            TMinNumericUpDown.Value = Value
        End Set
    End Property

    Public Property Xmax() As Double
        Get
            Return TMaxNumericUpDown.Value
        End Get
        Set(ByVal Value As Double)
            TMaxNumericUpDown.Value = Value
        End Set
    End Property
    Public Property Imin() As Double
        Get
            Return IMinNumericUpDown.Value
        End Get
        Set(ByVal Value As Double)
            IMinNumericUpDown.Value = Value
            ' Current and power share the primary spin boxes, so this caption is the only sign of
            ' which quantity they hold; the last setter called decides it.
            PrimaryMinLabel.Text = "Min.Current"
            IMinNumericUpDown.Visible = True
            IMaxNumericUpDown.Visible = True
            PrimaryMinLabel.Visible = True
            PrimaryMaxLabel.Visible = True
            _ShowCurrent = True
            ' The form is resized only when the voltage pair is already shown. For example,
            ' setting VMin and then Imin fixes the size at 240 by 240, while Imin alone leaves the
            ' designer size.
            If _ShowVoltage = True Then
                ' Setting MaximumSize, Size and MinimumSize to the same value keeps the user from
                ' resizing the form.
                Me.MaximumSize = New System.Drawing.Size(240, 240)
                Me.Size = New System.Drawing.Size(240, 240)
                Me.MinimumSize = New System.Drawing.Size(240, 240)
            End If
        End Set
    End Property
    Public Property Imax() As Double
        Get
            Return IMaxNumericUpDown.Value
        End Get
        Set(ByVal Value As Double)
            IMaxNumericUpDown.Value = Value
            PrimaryMaxLabel.Text = "Max.Current"
            IMinNumericUpDown.Visible = True
            IMaxNumericUpDown.Visible = True
            PrimaryMinLabel.Visible = True
            PrimaryMaxLabel.Visible = True
            _ShowCurrent = True
            If _ShowVoltage = True Then
                Me.MaximumSize = New System.Drawing.Size(240, 240)
                Me.Size = New System.Drawing.Size(240, 240)
                Me.MinimumSize = New System.Drawing.Size(240, 240)
            End If
        End Set
    End Property
    Public Property VMin() As Double
        Get
            Return VMinNumericUpDown.Value
        End Get
        Set(ByVal Value As Double)
            VMinNumericUpDown.Value = Value
            VMinNumericUpDown.Visible = True
            VMaxNumericUpDown.Visible = True
            SecondaryMinLabel.Visible = True
            SecondaryMaxLabel.Visible = True
            _ShowVoltage = True

            ' The voltage setters resize when either primary use is active, so the result is the
            ' same whichever group is set first.
            If _ShowCurrent = True Or _ShowPower = True Then
                Me.MaximumSize = New System.Drawing.Size(240, 240)
                Me.Size = New System.Drawing.Size(240, 240)
                Me.MinimumSize = New System.Drawing.Size(240, 240)

            End If
        End Set
    End Property
    Public Property VMax() As Double
        Get
            Return VMaxNumericUpDown.Value
        End Get
        Set(ByVal Value As Double)
            VMaxNumericUpDown.Value = Value
            VMinNumericUpDown.Visible = True
            VMaxNumericUpDown.Visible = True
            SecondaryMinLabel.Visible = True
            SecondaryMaxLabel.Visible = True

            _ShowVoltage = True
            If _ShowCurrent = True Or _ShowPower = True Then
                Me.MaximumSize = New System.Drawing.Size(240, 240)
                Me.Size = New System.Drawing.Size(240, 240)
                Me.MinimumSize = New System.Drawing.Size(240, 240)
            End If

        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the same controls as Imin and Imax; only the caption and the _ShowPower
    ''' flag differ.
    ''' </summary>
    Public Property PMin() As Double
        Get
            Return IMinNumericUpDown.Value
        End Get
        Set(ByVal Value As Double)
            IMinNumericUpDown.Value = Value
            PrimaryMinLabel.Text = "Min.Power"
            IMinNumericUpDown.Visible = True
            IMaxNumericUpDown.Visible = True
            PrimaryMinLabel.Visible = True
            PrimaryMaxLabel.Visible = True
            _ShowPower = True
            If _ShowVoltage = True Then
                Me.MaximumSize = New System.Drawing.Size(240, 240)
                Me.Size = New System.Drawing.Size(240, 240)
                Me.MinimumSize = New System.Drawing.Size(240, 240)
            End If
        End Set
    End Property
    Public Property PMax() As Double
        Get
            Return IMaxNumericUpDown.Value
        End Get
        Set(ByVal Value As Double)
            IMaxNumericUpDown.Value = Value
            PrimaryMaxLabel.Text = "Max.Power"
            IMinNumericUpDown.Visible = True
            IMaxNumericUpDown.Visible = True
            PrimaryMinLabel.Visible = True
            PrimaryMaxLabel.Visible = True
            _ShowPower = True
            If _ShowVoltage = True Then
                Me.MaximumSize = New System.Drawing.Size(240, 240)
                Me.Size = New System.Drawing.Size(240, 240)
                Me.MinimumSize = New System.Drawing.Size(240, 240)
            End If
        End Set
    End Property
    Public Property TimeDecimalPlaces() As Integer
        Get
            ' Only the minimum box is read, because the setter keeps both boxes at the same value.
            Return TMinNumericUpDown.DecimalPlaces
        End Get

        Set(ByVal Value As Integer)
            ' Only 0 to 10 decimal places are accepted. Any other value, such as 12 or -1, is
            ' ignored without error, and the old setting stays.
            If Value > -1 And Value < 11 Then
                TMinNumericUpDown.DecimalPlaces = Value
                TMaxNumericUpDown.DecimalPlaces = Value
            End If
        End Set
    End Property
    Public Property PrimaryDecimalPlaces() As Integer
        Get
            Return IMinNumericUpDown.DecimalPlaces
        End Get

        Set(ByVal Value As Integer)
            If Value > -1 And Value < 11 Then
                IMinNumericUpDown.DecimalPlaces = Value
                IMaxNumericUpDown.DecimalPlaces = Value
            End If
        End Set
    End Property
    Public Property SecondaryDecimalPlaces() As Integer
        Get
            Return VMinNumericUpDown.DecimalPlaces
        End Get

        Set(ByVal Value As Integer)
            If Value > -1 And Value < 11 Then
                VMinNumericUpDown.DecimalPlaces = Value
                VMaxNumericUpDown.DecimalPlaces = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Tells the caller whether the time range changed while the dialog was open.
    ''' </summary>
    Public Property Rescan() As Boolean
        Get
            Return _Rescan
        End Get
        Set(ByVal Value As Boolean)
            _Rescan = Value
        End Set
    End Property

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The caller tells Cancel from OK by reading DialogResult after the form closes.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub TMaxNumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TMaxNumericUpDown.ValueChanged
        ' Any change to either time bound raises this flag, including changes made through Xmin or
        ' Xmax. Load clears those earlier changes.
        _Rescan = True
    End Sub

    Private Sub TMinNumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TMinNumericUpDown.ValueChanged
        _Rescan = True
    End Sub

    Private Sub ChangeScale_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs after the caller has set the properties, so values set from code do not count
        ' as user edits.
        _Rescan = False
    End Sub
End Class
