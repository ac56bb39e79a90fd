''' <summary>
''' Lets the user pick an instrument connection on the GPIB, TCPIP or USB bus from per-bus combo
''' boxes, or fall back to the RadioButton3 choice whenever a bus has nothing to offer. The caller
''' must set InstrumentDesc first, then each address array, then the matching ident array. The ident
''' setter filters the idents by description substrings and fills the combo box with "description  |
''' address" items. The SelectedXAddress getters split those items on "|" to recover the address,
''' and ConnectionType and CMWRemote report which radio button is checked. The address setters
''' search existing items and record hits in the shared _Found flag, which they never clear
''' themselves.
''' </summary>
Public Class InstConn
    Dim _GPIBAddresses() As String
    Dim _GBIBIdentStrings() As String
    Dim _TCPIPAddresses() As String
    Dim _TCPIPIdentStrings() As String
    Dim _USBAddresses() As String
    Dim _USBIdentStrings() As String
    Dim _CMWRemote As Boolean
    Dim _ConnectionType As String
    Dim _Found As Boolean = False
    Dim _InstrumentDesc() As String

    ''' <summary>
    ''' Builds a short label from a comma-separated ident: the second field plus the text after the
    ''' first "/" in the third field. For example, "A,B,C/D,E" gives "B  D". Input with fewer than
    ''' three fields, or with no "/" in the third field, is returned unchanged, and so is the input
    ''' when an exception is logged.
    ''' </summary>
    Private Function DescriptionString(ByVal Complete As String) As String
        Dim Ret As String = Complete
        Try
            Dim Splitted() As String = Complete.Split(",")
            If Splitted.Length > 2 Then
                Dim Splitted2() As String = Splitted(2).Split("/")
                If Splitted2.Length > 1 Then
                    Ret = Splitted(1) & "  " & Splitted2(1)
                End If
            End If
        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString())
        End Try

        Return Ret
    End Function

    Property CMWRemote() As Boolean
        Get
            ' The getter ignores _CMWRemote and reads only the radio button, so the result is True
            ' whenever RadioButton3 is unchecked.
            Return Not (RadioButton3.Checked)
        End Get
        Set(ByVal value As Boolean)
            _CMWRemote = value
            ' Setting True changes nothing on screen; only False forces RadioButton3 on.
            If value = False Then
                RadioButton3.Checked = True
            End If
        End Set
    End Property

    Property ConnectionType() As String
        Get
            ' These checks run in order, so the last checked button wins. When none of the three
            ' is checked, the previously stored value is returned unchanged.
            If RadioButton1.Checked Then _ConnectionType = "GPIB"
            If RadioButton2.Checked Then _ConnectionType = "TCPIP"
            If RadioButton4.Checked Then _ConnectionType = "USB"
            Return _ConnectionType
        End Get
        Set(ByVal value As String)
            _ConnectionType = value
            ' A requested bus is checked only if its combo box already has items, so this must be
            ' set after the ident setters have run. Otherwise the form falls back to RadioButton3
            ' and disables Button2. A value other than these three strings is only stored.
            If value = "GPIB" Then
                If ComboBox1.Items.Count > 0 Then
                    RadioButton1.Checked = True
                Else
                    RadioButton3.Checked = True
                    Button2.Enabled = False
                End If
            End If

            If value = "TCPIP" Then
                If ComboBox2.Items.Count > 0 Then
                    RadioButton2.Checked = True
                Else
                    RadioButton3.Checked = True
                    Button2.Enabled = False
                End If
            End If

            If value = "USB" Then
                If ComboBox3.Items.Count > 0 Then
                    RadioButton4.Checked = True
                Else
                    RadioButton3.Checked = True
                    Button2.Enabled = False
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' The address arrays are parallel to the ident arrays and are indexed with the same i. Each
    ''' must be set before its ident array and be at least as long, or the ident setter goes out of
    ''' range.
    ''' </summary>
    Property GPIBAddresses() As String()
        Get
            Return _GPIBAddresses
        End Get
        Set(ByVal Value As String())
            _GPIBAddresses = Value
        End Set
    End Property

    Property TCPIPAddresses() As String()
        Get
            Return _TCPIPAddresses
        End Get
        Set(ByVal Value As String())
            _TCPIPAddresses = Value
        End Set
    End Property

    Property USBAddresses() As String()
        Get
            Return _USBAddresses
        End Get
        Set(ByVal Value As String())
            _USBAddresses = Value
        End Set
    End Property


    Property GBIBIdentStrings() As String()
        Get
            Return _GBIBIdentStrings
        End Get
        Set(ByVal Value As String())

            _GBIBIdentStrings = Value
            ' The radio button starts disabled and is enabled only if at least one ident matches a
            ' description.
            RadioButton1.Enabled = False
            For i = 0 To _GBIBIdentStrings.Length - 1
                ' VB compares strings to Nothing as empty strings, so both null and "" entries are
                ' skipped. _InstrumentDesc must already be set, or the inner loop fails.
                If GPIBAddresses(i) <> Nothing And _GBIBIdentStrings(i) <> Nothing Then
                    For k = 0 To _InstrumentDesc.Length - 1
                        ' An ident containing several descriptions is added once per matching
                        ' description.
                        If _GBIBIdentStrings(i).Contains(_InstrumentDesc(k)) Then
                            ' The item looks like "B  D  |  GPIB0::20" for address "20".
                            ' SelectedGPIBAddress depends on the "|" separator.
                            ComboBox1.Items.Add(DescriptionString(_GBIBIdentStrings(i)) & "  |  " & "GPIB0::" & GPIBAddresses(i).ToString)
                            RadioButton1.Enabled = True
                        End If
                    Next
                End If
            Next
            ' Disabling a radio button does not uncheck it, so a checked bus that lost all its
            ' entries is switched to RadioButton3 here.
            If RadioButton1.Enabled = False And RadioButton1.Checked = True Then
                RadioButton3.Checked = True
            End If
            ' A nonzero Count is treated as True. Selecting index 0 raises SelectedIndexChanged,
            ' which checks RadioButton1, so the last populated bus ends up checked.
            If ComboBox1.Items.Count Then
                ComboBox1.Enabled = True
                ComboBox1.SelectedIndex = 0
            End If
        End Set
    End Property

    Property TCPIPIdentStrings() As String()
        Get
            Return _TCPIPIdentStrings
        End Get
        Set(ByVal Value As String())

            _TCPIPIdentStrings = Value
            RadioButton2.Enabled = False
            For i = 0 To _TCPIPIdentStrings.Length - 1
                If _TCPIPIdentStrings(i) <> Nothing And _TCPIPAddresses(i) <> Nothing Then
                    For k = 0 To _InstrumentDesc.Length - 1
                        If _TCPIPIdentStrings(i).Contains(_InstrumentDesc(k)) Then
                            ' This is the same filtering as GPIB, with the address prefixed by
                            ' "TCPIP0::".
                            ComboBox2.Items.Add(DescriptionString(_TCPIPIdentStrings(i)) & "  |  " & "TCPIP0::" & TCPIPAddresses(i))
                            RadioButton2.Enabled = True
                        End If
                    Next
                End If
            Next
            If RadioButton2.Enabled = False And RadioButton2.Checked = True Then
                RadioButton3.Checked = True
            End If
            If ComboBox2.Items.Count Then
                ComboBox2.Enabled = True
                ComboBox2.SelectedIndex = 0
            End If
        End Set
    End Property

    Property USBIdentStrings() As String()
        Get
            Return _USBIdentStrings
        End Get
        Set(ByVal Value As String())
            _USBIdentStrings = Value
            RadioButton4.Enabled = False
            For i = 0 To _USBIdentStrings.Length - 1
                If _USBIdentStrings(i) <> Nothing And _USBAddresses(i) <> Nothing Then
                    For k = 0 To _InstrumentDesc.Length - 1
                        If _USBIdentStrings(i).Contains(_InstrumentDesc(k)) Then
                            ' USB items carry the address exactly as supplied, with no bus prefix.
                            ComboBox3.Items.Add(DescriptionString(_USBIdentStrings(i)) & "  |  " & USBAddresses(i))
                            RadioButton4.Enabled = True
                        End If
                    Next
                End If
            Next
            If RadioButton4.Enabled = False And RadioButton4.Checked = True Then
                RadioButton3.Checked = True
            End If
            If ComboBox3.Items.Count Then
                ComboBox3.Enabled = True
                ComboBox3.SelectedIndex = 0
            End If
        End Set
    End Property

    Property SelectedGPIBIndex() As Integer
        Get
            Return ComboBox1.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            ' Only the upper bound is checked. -1 clears the selection, and any lower value makes
            ' the ComboBox throw ArgumentOutOfRangeException.
            If value < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = value
        End Set
    End Property

    Property SelectedGPIBAddress() As String
        Get
            Dim delimStr As String = " "
            Dim delimiter As Char() = delimStr.ToCharArray()
            ' For "B  D  |  GPIB0::20", the second part trimmed of spaces gives "GPIB0::20". Items
            ' added through addGPIB without a "|" are returned whole.
            Dim SelectedIdent As String() = CStr(ComboBox1.SelectedItem).Split("|")
            If SelectedIdent.Length > 1 Then
                Return SelectedIdent(1).Trim(delimiter)
            Else
                Return SelectedIdent(0)
            End If
        End Get
        Set(ByVal value As String)
            ' selects the description string for the address
            If ComboBox1.Items.Count > 0 Then
                For i = 0 To ComboBox1.Items.Count - 1
                    ' This is a late-bound substring match, so the last matching item is the one
                    ' left selected. A miss adds nothing and leaves _Found as it was.
                    If ComboBox1.Items(i).Contains(value) Then
                        ComboBox1.SelectedIndex = i
                        _Found = True
                    End If
                Next
            End If
        End Set
    End Property

    ''' <summary>
    ''' Adds the text as a raw item and selects it, which through SelectedIndexChanged also checks
    ''' RadioButton1.
    ''' </summary>
    Sub addGPIB(ByVal ident As String)
        ComboBox1.Items.Add(ident)
        RadioButton1.Enabled = True
        ComboBox1.Enabled = True
        ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1
    End Sub

    Property SelectedTCPIPIndex() As Integer
        Get
            Return ComboBox2.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            If value < ComboBox2.Items.Count Then ComboBox2.SelectedIndex = value
        End Set
    End Property

    Property SelectedTCPIPAddress() As String
        Get
            Dim delimStr As String = " "
            Dim delimiter As Char() = delimStr.ToCharArray()
            Dim SelectedIdent As String() = CStr(ComboBox2.SelectedItem).Split("|")
            If SelectedIdent.Length > 1 Then
                Return SelectedIdent(1).Trim(delimiter)
            Else
                Return SelectedIdent(0)
            End If

        End Get
        Set(ByVal value As String)
            ' Only an item equal to value, or whose address part after "|" equals value, selects;
            ' any other value is added as a new item.
            Dim idx As Integer = -1
            For i = 0 To ComboBox2.Items.Count - 1
                Dim parts As String() = CStr(ComboBox2.Items(i)).Split("|")
                ' Matching is exact, on either the whole item or its trimmed part after the last
                ' "|". For example, "TCPIP0::host" matches "X  |  TCPIP0::host", and the last
                ' match wins.
                If CStr(ComboBox2.Items(i)) = value OrElse parts(parts.Length - 1).Trim() = value Then idx = i
            Next
            If idx <> -1 Then
                ComboBox2.SelectedIndex = idx
                _Found = True
            Else
                ' On a miss the value is added as a raw item and selected, and _Found keeps its
                ' earlier value.
                addTCPIP(value)
            End If
        End Set
    End Property

    Sub addTCPIP(ByVal ident As String)
        ComboBox2.Items.Add(ident)
        RadioButton2.Enabled = True
        ComboBox2.Enabled = True
        ComboBox2.SelectedIndex = ComboBox2.Items.Count - 1
    End Sub

    Property SelectedUSBIndex() As Integer
        Get
            Return ComboBox3.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            If value < ComboBox3.Items.Count Then ComboBox3.SelectedIndex = value
        End Set
    End Property

    Property SelectedUSBAddress() As String
        Get
            Dim delimStr As String = " "
            Dim delimiter As Char() = delimStr.ToCharArray()
            Dim SelectedIdent As String() = CStr(ComboBox3.SelectedItem).Split("|")
            If SelectedIdent.Length > 1 Then
                Return SelectedIdent(1).Trim(delimiter)
            Else
                Return SelectedIdent(0)
            End If
        End Get
        Set(ByVal value As String)
            ' selects the description string for the address
            If ComboBox3.Items.Count > 0 Then
                For i = 0 To ComboBox3.Items.Count - 1
                    ' This is a substring match, so the last item containing the value stays
                    ' selected.
                    If ComboBox3.Items(i).Contains(value) Then
                        ComboBox3.SelectedIndex = i
                        _Found = True
                    End If
                Next
            End If
            ' Because _Found is shared and never reset here, an earlier hit from any setter
            ' suppresses this add. Callers should clear Found first.
            If Not _Found Then
                addUSB(value)
            End If
        End Set
    End Property

    Property InstrumentDesc() As String()
        Get
            Return _InstrumentDesc
        End Get
        Set(ByVal value As String())
            _InstrumentDesc = value
            ' Builds the caption, so {"A","B"} gives "A & B Remote Connection". An empty array
            ' fails at value(0).
            Text = value(0)
            If value.Length > 1 Then
                For i = 1 To value.Length - 1
                    Text &= " & " & value(i)
                Next
            End If
            Text &= " Remote Connection"
        End Set
    End Property

    Sub addUSB(ByVal ident As String)
        ComboBox3.Items.Add(ident)
        RadioButton4.Enabled = True
        ComboBox3.Enabled = True
        ComboBox3.SelectedIndex = ComboBox3.Items.Count - 1
    End Sub

    'Parameter whether the given address was found
    Property Found() As Boolean
        Get
            Return _Found
        End Get
        Set(ByVal value As Boolean)
            ' Setting this to False before an address setter lets the caller read afterwards
            ' whether that setter matched an existing item.
            _Found = value
        End Set
    End Property


    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Any new selection re-enables and checks this bus's button. A cleared selection (-1)
        ' leaves the checked state alone.
        RadioButton1.Enabled = True
        If ComboBox1.SelectedIndex <> -1 Then RadioButton1.Checked = True
    End Sub


    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        RadioButton2.Enabled = True
        If ComboBox2.SelectedIndex <> -1 Then RadioButton2.Checked = True
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        RadioButton4.Enabled = True
        If ComboBox3.SelectedIndex <> -1 Then RadioButton4.Checked = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim dlg As New Form2 'Open dialog
        dlg = New Form2
        ' Form2 collects free text through Textstring. Only on OK is that text added unchecked as
        ' a raw TCPIP item and selected.
        dlg.Text = "enter IP address"
        dlg.Textstring = ""
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            addTCPIP(dlg.Textstring)
        End If

        ' The dialog is closed and disposed whatever result it returned.
        dlg.Close()
        dlg.Dispose()
        dlg = Nothing
    End Sub

End Class
