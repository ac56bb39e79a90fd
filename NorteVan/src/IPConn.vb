Public Class IPConn
    ''' <summary>
    ''' Checks that IPString has the form TCPIP0::a.b.c.d::port::INSTR, where port is inst0 or
    ''' hislip0 depending on the radio button, and that each of the four address parts is one to
    ''' three digits from 0 to 255. It sets the validity label either way, and on success writes
    ''' back a rebuilt string.
    ''' </summary>
    Private Function ValidIPv4(ByRef IPString As String) As Boolean
        Dim LAN() As String
        Dim Port As String
        Dim socket As Integer
        Dim L As Integer
        Dim success As Boolean = False
        Try
            If VXIRadioButton.Checked = True Then
                Port = "inst0"
            Else
                Port = "hislip0"
            End If

            If IPString.StartsWith("TCPIP0::") And IPString.EndsWith("::" & Port & "::INSTR") Then
                LAN = IPString.Split(":")(2).Split(".")
                If LAN.Length = 4 Then
                    success = True
                    For L = 0 To 3
                        If LAN(L).Length < 1 Or LAN(L).Length > 3 Then
                            success = False
                        Else
                            ' Length is checked before trimming, so "007" becomes "7" and "000"
                            ' becomes "0", but "0007" is rejected.
                            LAN(L) = LAN(L).TrimStart("0")
                            If LAN(L) = "" Then LAN(L) = "0"
                            socket = CInt(Val(LAN(L)))
                            ' TryParse overwrites the value from Val and rejects text that is not
                            ' a plain number. The range check catches three-digit parts such as
                            ' "256" and signed ones such as "-1".
                            If Int32.TryParse(LAN(L), socket) Then
                                If socket < 0 Or socket > 255 Then
                                    success = False
                                End If
                            Else
                                success = False
                            End If
                        End If
                    Next
                End If
            End If

            If success Then
                ValidityLabel.Text = "√ Valid"
                ValidityLabel.ForeColor = Color.Green
                IPString = "TCPIP0::" & LAN(0) & "." & LAN(1) & "." & LAN(2) & "." & LAN(3) & "::" & Port & "::INSTR"
            Else
                ValidityLabel.Text = "X Invalid"
                ValidityLabel.ForeColor = Color.Red
            End If

        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
            success = False
            ValidityLabel.Text = "X Invalid"
            ValidityLabel.ForeColor = Color.Red
        End Try

        ' IPString is changed only on success, so an invalid string is left as the user typed it.
        ValidIPv4 = success
    End Function

    Property ResourceString As String
        Get
            ' This returns the text box contents whether or not they passed validation.
            Return ResourceTextBox.Text
        End Get

        Set(ByVal value As String)
            ' Set the radio button before the text: its CheckedChanged rebuilds the text from the
            ' old value, and the assignment below then overwrites that.
            If value.Contains("hislip0") Then
                HislipRadioButton.Checked = True
            Else
                VXIRadioButton.Checked = True
            End If
            ResourceTextBox.Text = value
        End Set
    End Property

    Private Sub CancButton_Click(sender As Object, e As EventArgs) Handles CancButton.Click
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ResourceTextBox_TextChanged(sender As Object, e As EventArgs) Handles ResourceTextBox.TextChanged
        ' VB copies a ByRef property argument back after the call, so the tidied string from
        ' ValidIPv4 lands in the text box.
        OkButton.Enabled = ValidIPv4(ResourceTextBox.Text)
    End Sub

    ''' <summary>
    ''' This also fires when VXI is unchecked, so it covers switching to HiSLIP.
    ''' </summary>
    Private Sub VXIRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles VXIRadioButton.CheckedChanged
        Try
            ' Indexes 0, 2 and 6 are the prefix, address and suffix in the seven-part split. Text
            ' with fewer parts throws, which is logged, and the text box is left unchanged.
            Dim ResourceSplit() As String = ResourceTextBox.Text.Split(":")
            If VXIRadioButton.Checked Then
                ' Setting the text raises TextChanged, so the new string is revalidated against
                ' the newly selected port.
                ResourceTextBox.Text = ResourceSplit(0) & "::" & ResourceSplit(2) & "::inst0::" & ResourceSplit(6)
            Else
                ResourceTextBox.Text = ResourceSplit(0) & "::" & ResourceSplit(2) & "::hislip0::" & ResourceSplit(6)
            End If

        Catch ex As Exception
            Form1.ProgramLogging(ex.ToString)
        End Try

    End Sub
End Class
